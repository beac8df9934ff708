' Lets the user pick a barcode report and a printer, then close with one of three actions. On
' load, report files matching barcode*.rpt in the startup folder fill ListBox1, and installed
' printers fill Printers_CMB. Each button writes its action code into ActionTakenLBL and then
' closes the form.
Imports System.Drawing.Printing
Imports System.IO

Public Class BarcodeOptions
    Private Sub BarcodeOptions_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim mDocument As String = ""
        Dim di As New DirectoryInfo(Application.StartupPath)
        Dim aryFi As FileInfo() = di.GetFiles("barcode*.rpt")
        Dim fi As FileInfo
        For Each fi In aryFi
            ' Drops the four-character extension, so barcode1.rpt is listed as barcode1.
            ListBox1.Items.Add(Mid(fi.Name, 1, Len(fi.Name) - 4))
        Next
        If (ListBox1.Items.Count > 0) Then ListBox1.SelectedIndex = 0
        SetLang(g_Lang)
        Try
            For Each sPrint As String In PrinterSettings.InstalledPrinters
                Printers_CMB.Items.Add(sPrint)
            Next
            ' With no printers installed, setting this index throws, and the empty Catch leaves
            ' the list blank.
            Printers_CMB.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetLang(pLang As String)
        If pLang = "eng" Then
            ShowBTN.Text = "Show Barcode"
            PrintBTN.Text = "Print Barcode"
            BackBTN.Text = "Exit"
        Else
            ShowBTN.Text = "عرض الباركود"
            PrintBTN.Text = "طباعة الباركود"
            BackBTN.Text = "أغلق"
        End If
    End Sub

    Private Sub BackBTN_Click(sender As Object, e As EventArgs) Handles BackBTN.Click
        ' Action codes are 1 for exit, 2 for show and 3 for print.
        ActionTakenLBL.Text = "1"
        Me.Close()
    End Sub

    Private Sub ShowBTN_Click(sender As Object, e As EventArgs) Handles ShowBTN.Click
        ActionTakenLBL.Text = "2"
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles PrintBTN.Click
        ActionTakenLBL.Text = "3"
        Me.Close()
    End Sub
End Class
