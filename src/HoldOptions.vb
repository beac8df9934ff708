''' <summary>
''' A modal dialog that collects a customer for a held sale and leaves its result in controls the
''' caller can read after it closes. Leaving the cell number field looks the number up in
''' rps_chartofaccount and ticks AddCustCHK when no account matches. The two hold buttons validate,
''' then call AddOrSelectCust, which either adopts the matching account or creates one through
''' SaveCustBasic. CustomerBTN instead picks an account from custFrm. In each path the account key
''' goes to CustomerLL.Tag and its name to CustomerLL.Text.
''' </summary>
Public Class HoldOptions

    Private mHold As Short = 0
    Private Sub CloseBTN_Click(sender As Object, e As EventArgs) Handles CloseBTN.Click
        ActionTaken.Text = "0"
        Me.Close()
    End Sub

    Private Sub HoldBTN_Click(sender As Object, e As EventArgs) Handles HoldBTN.Click

        ' The name and cell checks apply only when a new customer is to be added. With the box
        ' unticked, empty fields pass and AddOrSelectCust still looks up whatever cell number is
        ' present.
        If AddCustCHK.Checked And (NameTXT.Text.Length() < 1 Or CellNumTXT.Text.Length() < 1) Then
            MsgBox(IIf(g_Lang = "ar", "يجب إدخال اسم العميل ورقم الجوال المحمول", "Customer Name and Cell number must be entered"))
            Exit Sub
        End If

        ' AddOrSelectCust logs its own errors and returns nothing, so this handler sets "1" and
        ' closes whether or not a customer was found or saved.
        AddOrSelectCust(NameTXT.Text.ToString(), CellNumTXT.Text.ToString())

        ' "1" means hold. Closing a dialog only hides it, so ActionTaken stays readable after
        ' ShowDialog returns (Hide would leave the sale screen disabled under Mono). "0" means
        ' close and "2" means hold and print.
        ActionTaken.Text = "1"
        Me.Close()

    End Sub

    ''' <summary>
    ''' This is the hold-and-print button. It runs the same validation and customer step as HoldBTN
    ''' and differs only in the code it leaves in ActionTaken.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If AddCustCHK.Checked And (NameTXT.Text.Length() < 1 Or CellNumTXT.Text.Length() < 1) Then
            MsgBox(IIf(g_Lang = "ar", "يجب إدخال اسم العميل ورقم الجوال المحمول", "Customer Name and Cell number must be entered"))
            Exit Sub
        End If

        AddOrSelectCust(NameTXT.Text.ToString(), CellNumTXT.Text.ToString())

        ActionTaken.Text = "2"
        Me.Close()
    End Sub

    Private Sub HoldOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' The theme image is optional. If the file is missing or unreadable, the exception is
            ' discarded and the button keeps its designer background.
            CustomerBTN.BackgroundImage = Image.FromFile(Application.StartupPath() + "\theme\t2_cust.png")

        Catch ex As Exception

        End Try

        SetLang(g_Lang)

        ' Focus starts on the cell number, so its LostFocus lookup runs before the user reaches
        ' the name field.
        CellNumTXT.Focus()
    End Sub
    Private Sub SetLang(pLang As String)
        ' Only "eng" selects English. Any other value, including an unset language, applies the
        ' Arabic texts and also renames the three buttons, which otherwise keep their designer
        ' captions.
        If pLang = "eng" Then
            CellNumLBL.Text = "Cell #"
            NameLBL.Text = "Name"
            Label3.Text = "Instructions/remarks"

        Else
            CellNumLBL.Text = "ورقم الجوال"
            NameLBL.Text = "الاسم"
            Label3.Text = "سجل المدني"
            CloseBTN.Text = "أغلق"
            HoldBTN.Text = "أمسك"
            Button1.Text = "أمسك وطباعة"
        End If
    End Sub


    Private Sub CustomerBTN_Click(sender As Object, e As EventArgs) Handles CustomerBTN.Click

        Using custFrm As New custFrm
            custFrm.ShowDialog()
            ' Columns are read by index from the first selected row: 0 is the key, 2 and 3 are
            ' joined on two lines as the display name, and 4 is the cell number. Unticking
            ' AddCustCHK makes the hold buttons only look this account up, not create a new one.
            If custFrm.ActionTXT.Text = "1" Then

                CustomerLL.Text = custFrm.CustDGV.SelectedRows(0).Cells(2).Value & vbNewLine & custFrm.CustDGV.SelectedRows(0).Cells(3).Value
                CustomerLL.Tag = custFrm.CustDGV.SelectedRows(0).Cells(0).Value.ToString()
                NameTXT.Text = CustomerLL.Text
                CellNumTXT.Text = custFrm.CustDGV.SelectedRows(0).Cells(4).Value.ToString()
                AddCustCHK.Checked = False

            End If
        End Using
    End Sub
    Private Sub AddOrSelectCust(pName As String, pCell As String)
        Try

            ' OleDb binds ? placeholders by position, so the "@p" names are ignored and the cell
            ' number is passed twice to match either mobile column. If several accounts share the
            ' number, TOP 1 returns just one of them.
            Using myCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("select top 1 ch_pk, ch_desc, ch_desc_ar from rps_chartofaccount where ch_mobile = ? or ch_mobile_ar = ?", g_RPSCon)
                myCmd.Parameters.AddWithValue("@p1", pCell)
                myCmd.Parameters.AddWithValue("@p2", pCell)
                Using Dr As OleDb.OleDbDataReader = myCmd.ExecuteReader
                    If Dr.HasRows Then

                        Dr.Read()

                        CustomerLL.Text = Dr.Item("ch_desc").ToString()
                        CustomerLL.Tag = Dr.Item("ch_pk").ToString()

                    Else
                        If AddCustCHK.Checked = True Then
                            If NameTXT.Text.ToString().Length < 1 Then
                                MsgBox(IIf(g_Lang = "ar", "يجب إدخال اسم العميل", "Customer Name must be entered"))
                                NameTXT.Focus()
                                Exit Sub
                            End If
                            ' A result of zero is treated as a failed save and leaves CustomerLL
                            ' unchanged.
                            Dim res As ULong = SaveCustBasic(pName, pCell)
                            If res > 0 Then
                                CustomerLL.Text = NameTXT.Text.ToString()
                                CustomerLL.Tag = res
                            End If


                        End If
                    End If
                End Using
            End Using

        Catch ex As Exception
            WriteLog("!!! AddOrSelectCust:1:" & ex.Message)
        End Try
    End Sub

    Private Sub CellNumTXT_LostFocus(sender As Object, e As EventArgs) Handles CellNumTXT.LostFocus
        Try
            If CellNumTXT.Text.Length > 0 Then
                Using myCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("select top 1 ch_pk, ch_desc, ch_desc_ar from rps_chartofaccount where ch_mobile = ? or ch_mobile_ar = ?", g_RPSCon)
                    myCmd.Parameters.AddWithValue("@p1", CellNumTXT.Text.ToString())
                    myCmd.Parameters.AddWithValue("@p2", CellNumTXT.Text.ToString())
                    Using Dr As OleDb.OleDbDataReader = myCmd.ExecuteReader
                        If Dr.HasRows Then

                            ' Because of TOP 1, this loop assigns from at most one row.
                            While Dr.Read()
                                CustomerLL.Text = Dr.Item("ch_desc").ToString()
                                CustomerLL.Tag = Dr.Item("ch_pk").ToString()
                            End While
                            AddCustCHK.Checked = False
                        Else
                            ' An unknown number clears any earlier match and marks the entry as a
                            ' new customer, so the hold buttons will then require a name.
                            CustomerLL.Text = ""
                            CustomerLL.Tag = ""
                            AddCustCHK.Checked = True
                        End If
                    End Using
                End Using
            Else
                ' With an empty field there is nothing to add, but CustomerLL keeps any account
                ' matched earlier.
                AddCustCHK.Checked = False
            End If
        Catch ex As Exception
            WriteLog("!!! AddOrSelectCust:2:" & ex.Message)
        End Try
    End Sub
End Class
