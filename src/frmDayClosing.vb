' Records the cash closing for one business day. For a chosen date it loads the count of each
' currency note, the expenses and the sale totals, recalculates the available cash as the user
' edits, and saves, closes or prints the closing. ShowData fills the header controls and both
' grids and then calls ShowTotal, which every edit path also calls. SaveData updates the closing
' when DC_Id holds an id and inserts one otherwise, then rewrites its rows and reloads. Closing
' the day needs SaveData to succeed first; afterwards the working date moves on, all through the
' shared connection g_RPSCon.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Public Class frmDayClosing
    Private sAdapter As New OleDbDataAdapter
    Private sAdapter2 As New OleDbDataAdapter
    Private DS As New DataSet ' Dataset
    Private BS As New BindingSource
    Dim DS2 As New DataSet
    Dim BS2 As New BindingSource


    ''' <summary>
    ''' Setting the picker raises ValueChanged, which also calls ShowData when the value actually
    ''' changes, so the date can load twice; the explicit call covers the case where the picker
    ''' already held g_SaleDate.
    ''' </summary>
    Private Sub frmDayClosing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PopulateDates()
        DCDate_DTP.Value = g_SaleDate
        ShowData(DCDate_DTP.Value.Date)

    End Sub

    ''' <summary>
    ''' Appends every saved closing date, newest first, to ListView1, with the date in both the item
    ''' and its subitem; the list is not cleared first, and any error just leaves the list as far as
    ''' it got.
    ''' </summary>
    Private Sub PopulateDates()
        Try
            ' "order by 1" sorts on the first selected column, dc_date.
            Using command As OleDbCommand = New OleDbCommand("select dc_date from rps_dayclosing order by 1 desc ", g_RPSCon)
                Using reader As OleDbDataReader = command.ExecuteReader()
                    Dim itm As ListViewItem

                    While reader.Read()
                        itm = New ListViewItem(reader("dc_date").ToString)
                        itm.SubItems.Add(reader("dc_date").ToString)
                        ListView1.Items.Add(itm)
                    End While
                End Using
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads everything shown for one date: sale totals into the labels, one DayEndDGV row per
    ''' currency note, the closing header fields, and that closing's expenses, then recomputes the
    ''' totals.
    ''' </summary>
    Private Sub ShowData(pDate As Date)
        Try
            DayEndDGV.Rows.Clear()
            ExpenseDGV.Rows.Clear()
            ' The outer join returns every currency note once, ordered by denomination, whether or
            ' not it was counted. Example: with three notes defined and details saved for two,
            ' three rows come back and one has null closing columns; a date with no closing gives
            ' nulls in every closing column.
            Dim command As String _
                = "SELECT dc.dc_id, dc.dc_closed, dc.dc_openingcash, dc.dc_date, dc.dc_datetime, dc.dc_num, " _
                & "dc.dc_remarks, cn.cn_id, cn.cn_amount, dc.cn_count, dc.dcd_amount  " _
                & "FROM rps_currencynote cn       " _
                & "left outer join (select dc.dc_id, dc.dc_closed, dc.dc_openingcash, dc_date, dc.dc_datetime, dc.dc_num, dc.dc_remarks, " _
                & " cn_id, cn_amount, cn_count, dcd_amount " _
                & "                        from rps_dayclosing as dc inner join rps_dayclosingd as dcd on dc.dc_id = dcd.dc_id " _
                & "                       WHERE dc.dc_date = @dcdate ) as dc on cn.cn_id = dc.cn_id " _
                & " ORDER BY cn.cn_amount  "
            ' The other queries in this form run on g_RPSCon without opening it, so they rely on
            ' it already being open.
            If Not g_RPSCon.State = ConnectionState.Open Then g_RPSCon.Open()
            ' Two parameter objects carry the same date because an OleDbParameter can belong to
            ' only one command's collection at a time; OLE DB binds by position, so the name need
            ' not match the placeholder text.
            Dim p2 As New OleDb.OleDbParameter
            p2.ParameterName = "@dcdate"
            p2.Value = pDate
            p2.OleDbType = OleDbType.DBDate
            Dim p As New OleDb.OleDbParameter
            p.ParameterName = "@dcdate"
            p.Value = pDate
            p.OleDbType = OleDbType.DBDate

            Using sale_tot_command As OleDbCommand _
                = New OleDbCommand("select sum(sale_paidcash) as  _paidcash, sum(sale_paidcard) as  _paidcard, sum(sale_paidvoucher) as  _paidcoupon " _
                                   & "from rps_sale where sale_date = @sale_date ", g_RPSCon)
                sale_tot_command.Parameters.Add(p)
                Dim _paid_cash As Decimal = 0
                Dim _paid_card As Decimal = 0
                Dim _paid_coupon As Decimal = 0
                ' The aggregate query yields a single row; on a date with no sales the sums are
                ' DBNull, and Val turns them into 0.
                Using sale_tot_reader As OleDbDataReader = sale_tot_command.ExecuteReader()
                    While sale_tot_reader.Read()
                        _paid_cash = _paid_cash + Val(sale_tot_reader("_paidcash").ToString)
                        _paid_card = _paid_card + Val(sale_tot_reader("_paidcard").ToString)
                        _paid_coupon = _paid_coupon + Val(sale_tot_reader("_paidcoupon").ToString)
                    End While
                    CashSaleLBL.Text = _paid_cash.ToString
                    CardSaleLBL.Text = _paid_card.ToString
                    CouponSaleLBL.Text = _paid_coupon.ToString
                    TotalSaleLBL.Text = CStr(_paid_cash + _paid_card + _paid_coupon)
                End Using
            End Using


            Dim curr_tot As ULong = 0
            Dim curr_cnt As ULong = 0
            Dim curr_amt As ULong = 0
            Dim saledetailcount As Short = 0

            Using Cmd2 As OleDbCommand = New OleDbCommand(command, g_RPSCon)

                Cmd2.Parameters.Add(p2)
                DayEndDGV.Rows.Clear()

                Using Reader2 As OleDbDataReader = Cmd2.ExecuteReader()
                    If Reader2.HasRows Then
                        While Reader2.Read()
                            ' The header columns repeat on every joined row, so only the first row
                            ' is used for them. For a date with no closing they are DBNull, DC_Id
                            ' becomes blank, and SaveData will then insert instead of update.
                            If saledetailcount = 0 Then
                                saledetailcount += 1 ' ensure that the Sale_Header is done once.
                                DC_Id.Text = Reader2("dc_id").ToString
                                DcClosedTXT.Text = Reader2("dc_closed").ToString
                                DC_Num.Text = Reader2("dc_num").ToString
                                DCDateTimeLBL.Text = CStr(IIf(IsDBNull(Reader2("dc_datetime")), "", Reader2("dc_datetime")))
                                DCRemarksTXT.Text = CStr(IIf(IsDBNull(Reader2("dc_remarks").ToString), "", Reader2("dc_remarks").ToString))
                                ' Fills ExpenseDGV with the expenses of this closing.
                                Populate_Expenses(Val(Reader2("dc_id").ToString))
                                OpeningCashTXT.Text = Reader2("dc_openingcash").ToString
                            End If
                            ' Grid columns are note id, denomination, count and line amount;
                            ' curr_tot holds the saved count and curr_cnt the saved line amount,
                            ' and a missing value shows as 0. Example: a 500 note counted 4 times
                            ' gives the row {id, 500, 4, 2000}.
                            curr_amt = CULng(Val(Reader2("cn_amount")))
                            curr_cnt = CULng(Val(CStr(IIf(IsDBNull(Reader2("dcd_amount")), "0", Reader2("dcd_amount").ToString))))
                            curr_tot = CULng(Val(CStr(IIf(IsDBNull(Reader2("cn_count")), "0", Reader2("cn_count").ToString))))
                            DayEndDGV.Rows.Add(New String() {CStr(Reader2("cn_id")), curr_amt, curr_tot, curr_cnt})
                        End While
                    End If
                End Using
            End Using
            ' Totals come from the grid just filled, so this must follow the reading loop.
            ShowTotal()
        Catch ex As Exception
            MsgBox("Problem with ShowData ! " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Puts each expense's description and amount into columns 2 and 3 and leaves the first two
    ''' columns blank; ordering by exp_id keeps the order of entry. On an error the grid stays
    ''' cleared.
    ''' </summary>
    Private Sub Populate_Expenses(pDC_id As UShort)
        Dim command As String _
            = "select exp_desc, exp_amt from rps_expense where dc_id = " & pDC_id.ToString & " order by exp_id "
        Try
            ExpenseDGV.Rows.Clear()
            Using com = New OleDb.OleDbCommand(command, g_RPSCon)
                Using reader As OleDbDataReader = com.ExecuteReader()
                    If reader.HasRows Then
                        While reader.Read()
                            ExpenseDGV.Rows.Add(New String() {
                                                "", "",
                                                reader("exp_desc").ToString, reader("exp_amt").ToString
                                                })
                        End While
                    End If
                End Using
            End Using
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ShowData(DCDate_DTP.Value.Date)
    End Sub

    Private Sub DayEndDGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DayEndDGV.CellContentClick

    End Sub

    ''' <summary>
    ''' Editing the count (column 2) recomputes the line amount as denomination times count.
    ''' Example: 100 × 7 gives 700. An edit to any column refreshes the totals.
    ''' </summary>
    Private Sub DayEndDGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DayEndDGV.CellEndEdit
        If e.ColumnIndex = 2 Then
            DayEndDGV.Rows.Item(e.RowIndex).Cells(3).Value = Val(DayEndDGV.Rows.Item(e.RowIndex).Cells(1).Value.ToString) * Val(DayEndDGV.Rows.Item(e.RowIndex).Cells(2).Value)

        End If
        ShowTotal()
    End Sub

    ''' <summary>
    ''' Available cash is opening cash plus the counted notes minus the expenses. Example: opening
    ''' 1000, notes 2700 and expenses 200 give 3500. Any exception stops the update and leaves the
    ''' labels with their earlier values.
    ''' </summary>
    Private Sub ShowTotal()
        Try
            Dim _tot As UInt32 = 0
            Dim _expense_total As Decimal = 0
            Dim _openingcash As Decimal = 0
            ' The opening cash comes from the numeric control; if reading it fails, it counts as
            ' 0.
            Try
                _openingcash = OpeningCashTXT.Value
            Catch ex As Exception
            End Try
            ' The note total is recomputed from denomination × count, not from the stored column
            ' 3.
            For i As Integer = 0 To DayEndDGV.Rows.Count - 1
                _tot += CUInt(Val(DayEndDGV.Rows.Item(i).Cells(1).Value.ToString) * Val(DayEndDGV.Rows.Item(i).Cells(2).Value))
            Next
            TotalAmtLBL.Text = (_tot).ToString
            For i As Integer = 0 To ExpenseDGV.Rows.Count - 1
                ' Rows with no amount, such as the grid's new-entry row, are skipped.
                If Not String.IsNullOrEmpty(ExpenseDGV.Rows.Item(i).Cells(3).Value) Then _expense_total += CDec(Val(ExpenseDGV.Rows.Item(i).Cells(3).Value.ToString))
            Next i

            ExpenseTotalLBL.Text = CStr(_expense_total)
            AvailableCashLBL.Text = CStr((_openingcash + _tot) - _expense_total)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles SaveBTN.Click
        SaveData()
    End Sub

    ' Returns False when the closing was not saved; the error has been shown.
    Private Function SaveData() As Boolean
        Dim command As String
        Dim detailsCmd As String
        Dim pDayClosing_Id As ULong
        Dim pDayClosing_Num As UShort
        ' The opening cash is read from the control's text and stored as a whole number, then
        ' placed directly into the SQL text of both the update and the insert.
        Dim p_open_cash As Integer = 0
        Try
            p_open_cash = Val((OpeningCashTXT.Text.ToString))
        Catch ex As Exception

        End Try


        ' Only the prefix is kept here; the closing id and the parameter placeholders are appended
        ' for each row once the id is known.
        detailsCmd _
          = "insert into rps_dayclosingd (dc_id, cn_id, cn_amount, cn_count, dcd_amount) values ("
        Try
            ' A non-blank DC_Id, set by ShowData from the saved closing, selects the update path.
            If DC_Id.Text.ToString.Length > 0 Then ' assume it's an update ( there is a dc_id )
                pDayClosing_Id = CULng(Val(DC_Id.Text))
                ' The header is updated, then its note and expense rows are deleted so that the
                ' insert loops below write the grids as the complete new set.
                command = "update rps_dayclosing set " _
                   & "   dc_remarks=@dc_remarks, dc_openingcash = " & p_open_cash & " " _
                   & " where dc_id = " & pDayClosing_Id.ToString
                Using g As New OleDbCommand(command, g_RPSCon)
                    g.Parameters.AddWithValue("dc_remarks", DCRemarksTXT.Text)
                    g.ExecuteNonQuery()
                    g.CommandText = "delete from rps_dayclosingd where dc_id = " & pDayClosing_Id.ToString
                    g.ExecuteNonQuery()
                    g.CommandText = "delete from rps_expense where dc_id = " & pDayClosing_Id.ToString
                    g.ExecuteNonQuery()
                End Using
            Else
                command _
            = "Insert into rps_dayclosing (dc_date, dc_num, dc_datetime, dc_remarks, user_loginname, dc_openingcash) " _
            + "values(@dc_date, @dc_num, @dc_datetime, @dc_remarks, @user_loginname, " & p_open_cash.ToString & "  )"
                Using btnCmd As OleDbCommand _
                           = New OleDbCommand("select max(dc_num)  from rps_dayclosing", g_RPSCon)
                    ' The next closing number is the highest existing one plus 1, so 41 gives 42;
                    ' when no closings exist the maximum is DBNull and the number becomes 1.
                    pDayClosing_Num = CUShort(Val(btnCmd.ExecuteScalar.ToString()) + 1)
                    '== Insert into rps_DayClosing table

                    btnCmd.CommandText = command
                    ' The parameters are added in the same order as the placeholders because OLE
                    ' DB binds them by position, not by name.
                    btnCmd.Parameters.Add(New OleDbParameter("dc_date", OleDbType.Date))
                    btnCmd.Parameters("dc_date").Value = DCDate_DTP.Value.Date
                    btnCmd.Parameters.AddWithValue("dc_num", pDayClosing_Num)
                    btnCmd.Parameters.Add(New OleDbParameter("dc_datetime", OleDbType.Date))
                    btnCmd.Parameters("dc_datetime").Value = Date.Now
                    btnCmd.Parameters.AddWithValue("dc_remarks", DCRemarksTXT.Text.ToString)
                    btnCmd.Parameters.AddWithValue("user_loginname", g_User_LoginName)
                    btnCmd.ExecuteNonQuery()
                    ' Retrieve the auto-generated primary key
                    btnCmd.CommandText = "select @@identity "
                    ' @@identity is read on the same connection right after the insert, so it
                    ' returns the key of the row just added.
                    pDayClosing_Id = CULng(btnCmd.ExecuteScalar())
                End Using
            End If

            ' One command is reused for every row, which is why the parameters are cleared before
            ' each row; otherwise they would pile up.
            Using d As New OleDbCommand
                d.Connection = g_RPSCon

                ' Every denomination row is written, including those with a count of 0.
                For row As Integer = 0 To DayEndDGV.Rows.Count() - 1
                    d.CommandText = detailsCmd & pDayClosing_Id.ToString & ", @cn_id, @cn_amount, @cn_count, @dcd_amount) "
                    d.Parameters.Clear()
                    d.Parameters.AddWithValue("cn_id", DayEndDGV.Rows(row).Cells(0).Value.ToString)
                    d.Parameters.AddWithValue("cn_amount", DayEndDGV.Rows(row).Cells(1).Value.ToString)
                    d.Parameters.AddWithValue("cn_count", DayEndDGV.Rows(row).Cells(2).Value.ToString)
                    d.Parameters.AddWithValue("dcd_amount", DayEndDGV.Rows(row).Cells(3).Value.ToString)
                    d.ExecuteNonQuery()
                Next row
                Dim expensecmd As String =
                    "insert into rps_expense (dc_id, exp_date, exp_desc, exp_amt) " _
                  & "values (" & pDayClosing_Id.ToString & ", @exp_date, @exp_desc, @exp_amt) "

                ' Only expenses with an amount above 0 are stored, dated with the closing date. A
                ' row that throws, such as a blank one, is skipped by its own Try, so the other
                ' rows still get saved.
                With ExpenseDGV
                    For row As Integer = 0 To .Rows.Count() - 1

                        Try
                            If Val(.Rows(row).Cells(3).Value.ToString) > 0 Then
                                d.CommandText = expensecmd
                                d.Parameters.Clear()
                                d.Parameters.Add(New OleDbParameter("exp_date", OleDbType.Date))
                                d.Parameters("exp_date").Value = DCDate_DTP.Value.Date
                                d.Parameters.AddWithValue("exp_desc", .Rows(row).Cells(2).Value.ToString)
                                d.Parameters.AddWithValue("exp_amt", .Rows(row).Cells(3).Value.ToString)
                                d.ExecuteNonQuery()
                            End If
                        Catch ex As Exception

                        End Try

                    Next row
                End With

            End Using
            ' clear the grid and controls, then reload the saved closing so that a second Save
            ' updates it instead of adding another closing for the date
            DC_Id.Text = ""
            DCRemarksTXT.Text = ""
            DC_Num.Text = ""
            DayEndDGV.Rows.Clear()
            ExpenseDGV.Rows.Clear()
            ' Reloading fills DC_Id with the id just saved.
            ShowData(DCDate_DTP.Value.Date)
            Return True
        Catch ex As Exception
            ' Returning False lets CloseDayBTN_Click stop before it marks the day closed.
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Changing the date reloads the whole form for that date, including the header and expenses.
    ''' </summary>
    Private Sub DCDate_DTP_ValueChanged(sender As Object, e As EventArgs) Handles DCDate_DTP.ValueChanged
        ShowData(DCDate_DTP.Value.Date)
    End Sub

    Private Sub ExpenseDGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ExpenseDGV.CellContentClick

    End Sub

    Private Sub ExpenseDGV_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles ExpenseDGV.CellEndEdit
        ShowTotal()
    End Sub

    Private Sub RunReport()

    End Sub

    ''' <summary>
    ''' Loads DayClosing.rpt from g_SystemFiles, points every table of the report and of each
    ''' subreport at the connection described by ConInfo, passes the selected date as p_FromDate,
    ''' and shows the result in a new frmViewReport. If loading fails here it is only logged and the
    ''' code carries on.
    ''' </summary>
    Private Sub PrintBTN_Click(sender As Object, e As EventArgs) Handles PrintBTN.Click
        Dim rptDoc As ReportDocument = New ReportDocument()
        Dim rptDS As DataSet = New DataSet()
        Dim reportPath As String

        Dim CrInfo As TableLogOnInfo
        Dim ConInfo As ConnectionInfo

        Try
            reportPath = g_SystemFiles & "\DayClosing.rpt"

            Try
                rptDoc.Load(reportPath)
            Catch ex As Exception
                WriteLog("print2-SRep-1c")
            End Try

            ConInfo = New CrystalDecisions.Shared.ConnectionInfo()
            With ConInfo
                ' The server name is the application's startup folder joined with RPOSDLL.
                .ServerName = Application.StartupPath & "\" & "RPOSDLL"
                .UserID = "Admin"
                .Password = ""
                .IntegratedSecurity = False
                .AllowCustomConnection = False
                .Type = ConnectionInfoType.CRQE
            End With
            Dim I As Short
            I = 0
            ' Logon details are applied to the tables of the report and of its subreports.
            For Each CrTable As Table In rptDoc.Database.Tables
                CrInfo = CrTable.LogOnInfo
                CrInfo.ConnectionInfo = ConInfo
                CrTable.ApplyLogOnInfo(CrInfo)
            Next
            For i2 As Integer = 0 To rptDoc.Subreports.Count - 1
                For Each CrTable As Table In rptDoc.Subreports(i2).Database.Tables
                    CrTable.LogOnInfo.ConnectionInfo = ConInfo
                    CrInfo = CrTable.LogOnInfo
                    CrInfo.ReportName = reportPath
                    CrInfo.TableName = CrTable.Name
                    CrTable.ApplyLogOnInfo(CrInfo)
                    ' TestConnectivity raises on a subreport table that cannot connect, and the
                    ' outer Catch reports that.
                    CrTable.TestConnectivity()
                Next
            Next i2

            rptDoc.Refresh()

            Dim frm As frmViewReport = New frmViewReport()
            rptDoc.SetParameterValue("p_FromDate", DCDate_DTP.Value.Date)
            frm.CrystalReportViewer.ReportSource = rptDoc
            frm.Show()
            rptDS.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("printS-x-0")
        End Try

    End Sub

    ''' <summary>
    ''' A change to the opening cash updates the available-cash figure.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles OpeningCashTXT.ValueChanged
        ShowTotal()
    End Sub

    Private Sub dc_closedLBL_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' A closed day (flag 1) locks Save and Close and allows only Print. Any other value, including
    ''' the blank shown for a date with no closing, allows Save and Close and disables Print.
    ''' </summary>
    Private Sub DcClosedTXT_TextChanged(sender As Object, e As EventArgs) Handles DcClosedTXT.TextChanged
        If Val(DcClosedTXT.Text.ToString) = 1 Then
            SaveBTN.Enabled = False
            CloseDayBTN.Enabled = False
            PrintBTN.Enabled = True
        Else
            SaveBTN.Enabled = True
            CloseDayBTN.Enabled = True
            PrintBTN.Enabled = False

        End If
    End Sub

    Private Sub CloseDayBTN_Click(sender As Object, e As EventArgs) Handles CloseDayBTN.Click
        Dim ans As MsgBoxResult
        ans = MsgBox("Do you want to close the day, " & WeekdayName(Weekday(DCDate_DTP.Value.Date)) & "  " & DCDate_DTP.Value.Date.ToShortDateString & " ?", MsgBoxStyle.YesNoCancel)
        If ans = MsgBoxResult.Yes Then
            ' SaveData runs first so a closing row exists for this date before the update below
            ' marks it closed; a closing that was not saved is not closed.
            If Not SaveData() Then Exit Sub
            Dim current_dayclosing As Date = DCDate_DTP.Value.Date
            Try
                ' Every closing row with this date is marked closed and given the current time as
                ' its closing time.
                Using command As New OleDbCommand("update rps_dayclosing set dc_closed = 1, dc_datetime=@dc_datetime where dc_date = @dc_date", g_RPSCon)
                    command.Parameters.Add(New OleDbParameter("dc_datetime", OleDbType.Date))
                    command.Parameters("dc_datetime").Value = Date.Now
                    command.Parameters.Add(New OleDbParameter("dc_date", OleDbType.Date))
                    command.Parameters("dc_date").Value = DCDate_DTP.Value.Date
                    command.ExecuteNonQuery()

                    ' The reload sets DcClosedTXT to 1, which disables Save and Close through
                    ' DcClosedTXT_TextChanged.
                    ShowData(DCDate_DTP.Value.Date)
                    command.Parameters.Clear()
                    ' This update has no where clause, so every rps_config row gets the new
                    ' transaction date.
                    command.CommandText = "update rps_config set cfg_trndate = @trndate"
                    command.Parameters.Add(New OleDbParameter("trndate", OleDbType.Date))
                    ' The new working date is the day after the closed date.
                    current_dayclosing = DateAdd(DateInterval.Day, 1, current_dayclosing)
                    command.Parameters("trndate").Value = current_dayclosing
                    command.ExecuteNonQuery()
                End Using
                ' g_SaleDate moves forward only when both updates succeed; on any error the catch
                ' shows nothing and the working date stays as it was.
                g_SaleDate = current_dayclosing
                MsgBox("Day closed." & vbNewLine _
                        & "New working day is " _
                        & WeekdayName(Weekday(g_SaleDate)) & " " _
                        & g_SaleDate.ToString("dd/MM/yyyy"))
            Catch ex As Exception

            End Try
        Else
            ' Both No and Cancel end up here.
            MsgBox("Not closed")
        End If

    End Sub
End Class
