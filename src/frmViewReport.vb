''' <summary>
''' Report preview: one report viewer filling the form. Callers set
''' CrystalReportViewer.ReportSource and Show the form.
''' </summary>
Public Class frmViewReport

End Class
