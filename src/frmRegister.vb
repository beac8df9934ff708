''' <summary>
''' Registration form that shows a generated number on load, and on register closes only when the
''' user retypes that number exactly and all eight text fields are non-empty.
''' </summary>
Public Class frmRegister

    Private Sub frmRegister_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Rnd lies in [0,1), so the label shows 10000 to 109999; for example, 0.5 gives 49999.5,
        ' which rounds up to 50000 and becomes 60000.
        Rand_LBL.Text = CStr(CInt(Math.Ceiling(Rnd() * 99999)) + 10000)

    End Sub

    Private Sub Register_BTN_Click(sender As Object, e As EventArgs) Handles Register_BTN.Click

        Dim done As Int64 = 0

        If Rand_LBL.Text <> Rand_TXT.Text Then
            MsgBox("Invalid Key Entered")
            done = 1
        End If

        ' A field holding only spaces still passes these length checks.
        If Len(CmpName_TXT.Text) < 1 Then done = 1
        If Len(OwnerName_TXT.Text) < 1 Then done = 1
        If Len(Address_TXT.Text) < 1 Then done = 1
        If Len(City_TXT.Text) < 1 Then done = 1
        If Len(Cell_TXT.Text) < 1 Then done = 1
        If Len(Email_TXT.Text) < 1 Then done = 1
        If Len(user_TXT.Text) < 1 Then done = 1
        If Len(Pass_TXT.Text) < 1 Then done = 1

        If done = 0 Then
            Me.Close()
            Dispose()
            Exit Sub
        Else
            MsgBox("Please fill all the fields")
        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Dispose()
        Exit Sub
    End Sub
End Class
