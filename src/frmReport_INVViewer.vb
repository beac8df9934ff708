''' <summary>
''' Preview for the reports run from frmReport_INV: one report viewer, crvMain, filling the form.
''' </summary>
Public Class frmReport_INVViewer

End Class
