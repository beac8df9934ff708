''' <summary>
''' Preview for the reports run from frmReport_INV: the report preview form, whose viewer
''' frmReport_INV calls crvMain.
''' </summary>
Public Class frmReport_INVViewer
    Inherits frmViewReport

    Public Sub New()
        Text = "Report"
    End Sub

    Friend ReadOnly Property crvMain As CrystalDecisions.Windows.Forms.CrystalReportViewer
        Get
            Return CrystalReportViewer
        End Get
    End Property
End Class
