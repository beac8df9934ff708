''' <summary>
''' Form whose only handler, for Label1 clicks, has an empty body.
''' </summary>
Public Class ButtonLabel

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
