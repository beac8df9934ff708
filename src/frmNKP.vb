''' <summary>
''' On-screen numeric keypad. The caller reads txtScreen after ShowDialog; mCancelled is 1 when the
''' keypad was cancelled or closed, 0 when OK was pressed.
''' </summary>
Public Class frmNKP
    Public mCancelled As Integer = 0

    Private Sub frmNKP_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            mCancelled = 1
            txtScreen.Focus()
        End If
    End Sub

    Private Sub btnDOTNKP_Click(sender As Object, e As EventArgs) Handles btnDOTNKP.Click, btn0NKP.Click, btn1NKP.Click, btn2NKP.Click, btn3NKP.Click, btn4NKP.Click, btn5NKP.Click, btn6NKP.Click, btn7NKP.Click, btn8NKP.Click, btn9NKP.Click
        If CType(sender, Button).Tag = "." AndAlso txtScreen.Text.Contains(".") Then Exit Sub
        txtScreen.Text &= CType(sender, Button).Tag
    End Sub

    Private Sub btnCLRNKP_Click(sender As Object, e As EventArgs) Handles btnCLRNKP.Click
        txtScreen.Text = ""
    End Sub

    Private Sub btnOKNKP_Click(sender As Object, e As EventArgs) Handles btnOKNKP.Click
        mCancelled = 0
        Me.Close()
    End Sub

    Private Sub btnCancelNKP_Click(sender As Object, e As EventArgs) Handles btnCancelNKP.Click
        mCancelled = 1
        Me.Close()
    End Sub
End Class
