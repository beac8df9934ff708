''' <summary>
''' Records cash payment vouchers and lists the ones already saved. Each voucher has a debit
''' (expense) head, picked from the whole chart of accounts, and a credit head, limited to the
''' current store's cash account. Load fills both pickers first and then the voucher list, applies
''' the language labels, and in simple mode selects the debit head from a setting. Saving writes one
''' rps_gl header row and two rps_gldetail lines of equal amount, then prints the new voucher. The
''' second tab lists the debit lines of CPV vouchers in a date range and prints the selected one;
''' every method opens the shared g_RPSCon on demand.
''' </summary>
Public Class frmCPV

    Private Sub frmCPV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The pickers must be filled before the Try below reads Debit_CMB.DataSource. SetLang runs
        ' after Populate_CPV even though Populate_CPV ends with it, so the labels are still set
        ' when that query fails and its Catch skips the call.
        Populate_DebitHeads()
        Populate_CreditHeads()
        Populate_CPV()
        SetLang(g_Lang)
        Try
            ' Any value other than "0" hides both account pickers: the cash head is the store's
            ' cash account and the setting holds the expense head's account code. With no account
            ' of that code none is selected and SaveMe refuses the voucher.
            CashHead_PNL.Visible = (My.Settings.CPVSimple = "0")
            ExpenseHead_PNL.Visible = (My.Settings.CPVSimple = "0")
            ' Single quotes in the setting are doubled so it stays one literal in the Select
            ' filter, e.g. 5101 becomes ch_code = '5101'. If the debit list failed to load,
            ' DataSource is Nothing, Select throws and the empty Catch leaves the panels as set
            ' above.
            Dim simpleHead() As DataRow = CType(Debit_CMB.DataSource, DataTable).Select("ch_code = '" & Replace(My.Settings.CPVSimple, "'", "''") & "'")
            ' Rows.IndexOf gives the combo position because the combo lists the table's rows in
            ' their own order, which is ch_desc order from the query.
            If My.Settings.CPVSimple <> "0" Then Debit_CMB.SelectedIndex = If(simpleHead.Length = 0, -1, CType(Debit_CMB.DataSource, DataTable).Rows.IndexOf(simpleHead(0)))
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' "eng" gives English text and any other value, including empty, gives the Arabic text. Column
    ''' indexes 0 to 3 and 6 to 9 follow Populate_CPV's SELECT order. If the grid has no columns,
    ''' the first Columns.Item throws after the labels and tab titles are already set.
    ''' </summary>
    Private Sub SetLang(ByVal p_lang As String)
        Try
            If p_lang = "eng" Then
                Label1.Text = "Bank or Cash in Hand"
                Label2.Text = "Expense Head"
                Label3.Text = "Narration"
                Label5.Text = "Amount"
                Date_LBL.Text = "Voucher Date"
                Exit_BTN.Text = "Exit"
                Save_BTN.Text = "Save"
                PrintVch_BTN.Text = "Print"
                Me.Text = "Cash Payment Voucher"
                TabControl1.TabPages.Item(0).Text = "New Voucher"
                TabControl1.TabPages.Item(1).Text = "All Vouchers"
                CPV_DGV.Columns.Item(0).HeaderText = "V# (L)"
                CPV_DGV.Columns.Item(1).HeaderText = "V #"
                CPV_DGV.Columns.Item(2).HeaderText = "Type"
                CPV_DGV.Columns.Item(3).HeaderText = "Date"
                CPV_DGV.Columns.Item(6).HeaderText = "A/C Title"
                CPV_DGV.Columns.Item(7).HeaderText = "Narration"
                CPV_DGV.Columns.Item(8).HeaderText = "Debit"
                CPV_DGV.Columns.Item(9).HeaderText = "Credit"
                VchFrom_LBL.Text = "From"
                VchTo_LBL.Text = "To"
                ShowVch_BTN.Text = "Show Vouchers"
            Else

                Label1.Text = "البنك أو النقدية في متناول اليد"
                Label2.Text = "رئيس نفقة"
                Label3.Text = "رواية"
                Label5.Text = "كمية"
                Date_LBL.Text = "قسيمة التسجيل"
                Exit_BTN.Text = "خروج"
                Save_BTN.Text = "حفظ"
                PrintVch_BTN.Text = "طباعة"
                Me.Text = "الدفع نقدا قسيمة"
                TabControl1.TabPages.Item(0).Text = "جديد قسيمة"
                TabControl1.TabPages.Item(1).Text = "جميع قسائم"
                CPV_DGV.Columns.Item(0).HeaderText = "رقم القسيمة"
                CPV_DGV.Columns.Item(1).HeaderText = "رقم القسيمة"
                CPV_DGV.Columns.Item(2).HeaderText = "فئة"
                CPV_DGV.Columns.Item(3).HeaderText = "التاريخ"
                CPV_DGV.Columns.Item(6).HeaderText = "عنوان الحساب"
                CPV_DGV.Columns.Item(7).HeaderText = "رواية"
                CPV_DGV.Columns.Item(8).HeaderText = "مدين"
                CPV_DGV.Columns.Item(9).HeaderText = "ائتمان"
                VchFrom_LBL.Text = "من عند"
                VchTo_LBL.Text = "إلى"
                ShowVch_BTN.Text = "مشاهدة قسائم"


            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Populate_CreditHeads()
        Try
            ' The join keeps only accounts whose ch_code equals this store's store_cashaccount, so
            ' the credit list holds the store's cash account and nothing else.
            Dim stp As String = " Select c.ch_pk, c.ch_code, c.ch_desc  from rps_chartofaccount as c inner join rps_store as s on c.ch_code = s.store_cashaccount " _
             & " where s.store_id = @p_StoreID order by ch_desc "
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            Dim da As New OleDb.OleDbDataAdapter
            da.SelectCommand = New OleDb.OleDbCommand(stp, g_RPSCon)
            ' OleDb binds parameters by their position in the text, so this single value fills
            ' @p_StoreID.
            da.SelectCommand.Parameters.AddWithValue("p_StoreID", g_Store_ID)
            Dim ds As New DataSet
            Dim bs As New BindingSource
            da.Fill(ds, "ChartTBL")
            bs.DataSource = ds
            bs.DataMember = "chartTBL"
            ' ValueMember ch_pk makes SelectedValue the account key that SaveMe tests with
            ' IsNumeric and writes into rps_gldetail.
            Credit_CMB.DataSource = ds.Tables(0)
            Credit_CMB.ValueMember = "ch_pk"
            Credit_CMB.DisplayMember = "ch_desc"
            Credit_CMB.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Credit_CMB.AutoCompleteSource = AutoCompleteSource.ListItems

        Catch ex As Exception
            MsgBox("Problem with Account codes  ! " & ex.Message)
        End Try
    End Sub
    Private Sub Populate_DebitHeads()
        Try
            ' The debit list covers the whole chart with no filter, sorted by description.
            Dim stp As String = "select ch_pk, ch_code, ch_desc from rps_chartofaccount " _
             & " order by ch_desc"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            Dim da As New OleDb.OleDbDataAdapter
            da.SelectCommand = New OleDb.OleDbCommand(stp, g_RPSCon)
            Dim ds As New DataSet
            Dim bs As New BindingSource
            da.Fill(ds, "ChartTBL")
            bs.DataSource = ds
            bs.DataMember = "chartTBL"
            Debit_CMB.DataSource = ds.Tables(0)
            Debit_CMB.ValueMember = "ch_pk"
            Debit_CMB.DisplayMember = "ch_desc"
            Debit_CMB.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Debit_CMB.AutoCompleteSource = AutoCompleteSource.ListItems

        Catch ex As Exception
            MsgBox("Problem with Account codes  ! " & ex.Message)
        End Try
    End Sub
    Private Sub Populate_CPV()
        Try
            CPV_DGV.DataSource = Nothing
        Catch ex As Exception

        End Try
        Try
            Dim da As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim bs As New BindingSource
            Dim pfilter As String = VchFrom_DTP.Value.Year.ToString

            Dim strSQL As String = " SELECT vch_pk, vch_num, vchtype_id, vch_date, ch_Code, ch_pk, ch_desc, gld_desc, gld_dr, gld_cr " _
                                & " FROM dbo.rps_gl_N_vu where vch_date between '" + VchFrom_DTP.Value.ToShortDateString + "' and '" + VchTo_DTP.Value.ToShortDateString + "' and gld_dr > 0 and vchtype_id = 'CPV' " _
                                & " order by 4 desc, 1 desc "
            ' Only debit lines (gld_dr > 0) of CPV vouchers are listed, so each voucher shows
            ' once, as its expense line, and its cash credit line is left out. Order 4 desc, 1
            ' desc puts the newest vch_date first and then the higher vch_pk.
            strSQL = " SELECT gl.vch_pk, gl.vch_num, gl.vchtype_id, gl.vch_date, ch.ch_Code, gld.ch_pk, ch.ch_desc, gld.gld_desc, gld.gld_dr, gld.gld_cr  " _
                            & " FROM ((rps_gl as gl " _
                            & "       inner join rps_gldetail       as gld on gl.vch_pk = gld.vch_pk) " _
                            & "       inner join rps_chartofaccount as ch  on ch.ch_pk  = gld.ch_pk ) " _
                            & " where gl.vch_date >= @p_FromDate and vch_date <= @p_ToDate and " _
                            & "       gld_dr > 0 and " _
                            & "       vchtype_id = 'CPV'  order by 4 desc, 1 desc "
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            Dim cmd = New OleDb.OleDbCommand(strSQL, g_RPSCon)
            ' The two values bind in order of appearance, from date then to date. Value.Date drops
            ' the picker's time part.
            cmd.Parameters.AddWithValue("p_Fromdate", VchFrom_DTP.Value.Date)
            cmd.Parameters.AddWithValue("p_Todate", VchTo_DTP.Value.Date)
            da.SelectCommand = cmd
            da.Fill(ds, "cpvTBL")
            CPV_DGV.DataSource = Nothing
            bs.DataSource = ds
            bs.DataMember = "cpvTBL"
            CPV_DGV.DataSource = bs
            ' Positions follow the SELECT list. Column 0 (vch_pk) stays visible because
            ' PrintVch_BTN reads Cells(0) as the voucher key. Columns 1, 2, 4, 5 and 9 are hidden,
            ' and gld_cr is 0 on every listed line.
            CPV_DGV.Columns(0).Width = 60
            CPV_DGV.Columns(1).Width = 60
            CPV_DGV.Columns(2).Width = 60
            CPV_DGV.Columns(1).Visible = False
            CPV_DGV.Columns(2).Visible = False
            CPV_DGV.Columns.Item(4).Visible = False
            CPV_DGV.Columns.Item(5).Visible = False
            CPV_DGV.Columns.Item(9).Visible = False
            ' These English headers are replaced by SetLang at the end, which sets the headers for
            ' the current language.
            CPV_DGV.Columns.Item("vch_pk").HeaderText = "V# (L)"
            CPV_DGV.Columns.Item("vch_num").HeaderText = "V#"
            CPV_DGV.Columns.Item("vchtype_id").HeaderText = "Type"
            CPV_DGV.Columns.Item("vch_date").HeaderText = "Date"
            CPV_DGV.Columns.Item("ch_desc").HeaderText = "A/C Title"
            CPV_DGV.Columns.Item("gld_desc").HeaderText = "Narration"
            CPV_DGV.Columns.Item("gld_dr").HeaderText = "Debit"
            CPV_DGV.Columns.Item("gld_cr").HeaderText = "Credit"
            CPV_DGV.Columns.Item("ch_desc").MinimumWidth = 150
            CPV_DGV.Columns.Item("ch_desc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            CPV_DGV.Columns.Item("gld_desc").MinimumWidth = 150
            CPV_DGV.Columns.Item("gld_desc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' SetLang is called again here because binding a new data source rebuilt the grid's
            ' columns.
            SetLang(g_Lang)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Exit_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Save_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_BTN.Click
        Dim x As Long
        ' SaveMe returns 0 both when a check refuses the input and when an error is logged. A
        ' refused input therefore shows its own message and then this one. A non-zero result is
        ' the new vch_pk, which is passed to PrintVch with True.
        x = SaveMe()
        If x = 0 Then
            MsgBox("Error while saving CPV")
        Else
            MsgBox(IIf(g_Lang = "eng", "Voucher Saved", "تم الحفظ"))
            PrintVch(x, "cpv", True)

        End If
    End Sub
    Private Function SaveMe() As Long
        Try
            Dim CurrentVchPK As Long = 0
            ' SelectedValue is Nothing when no head is selected, e.g. in simple mode with no
            ' account matching the setting, so the check fails and nothing is written.
            If Not IsNumeric(Debit_CMB.SelectedValue) Then
                MsgBox(IIf(g_Lang = "eng", "Please select proper Debit account code", "يرجى اختيار حساب المدين الصحيح"))
                Return CurrentVchPK
            End If
            If Not IsNumeric(Credit_CMB.SelectedValue) Then
                MsgBox(IIf(g_Lang = "eng", "Please select proper Credit account code", "يرجى اختيار حساب الدائن الصحيح"))
                Return CurrentVchPK
            End If
            If Not IsNumeric(Amt_TXT.Text) Then
                MsgBox(IIf(g_Lang = "eng", "Please enter a valid amount", "يرجى إدخال مبلغ صالح"))
                Return CurrentVchPK
            End If

            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            ' The header is written first because its generated key, read back below, links both
            ' detail lines to it. vch_id is stored as 0 and the date has no time part.
            mQ = "insert into rps_gl (vch_id, vch_date, vchtype_ID, u_loginname) values (0, @vch_Date, 'CPV', @u_loginname) "
            Using cmd As New OleDb.OleDbCommand(mQ, g_RPSCon)
                Dim vDate As New DateTime
                vDate = VchDate_DTP.Value.Date
                Dim p1 As New OleDb.OleDbParameter("@vch_date", OleDb.OleDbType.Date)
                p1.Value = vDate
                cmd.Parameters.Add(p1)
                cmd.Parameters.AddWithValue("@u_loginname", g_User_LoginName & "")
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                ' The query runs on the same connection right after the insert, so it returns the
                ' key just generated for the header row; ExecuteScalar's Object result is
                ' converted to Long.
                cmd.CommandText = " select @@identity"
                CurrentVchPK = cmd.ExecuteScalar

            End Using
            Dim mQ1 As String = "insert into rps_gldetail (vch_pk, ch_pk,   gld_desc, gld_dr, gld_cr) "
            mQ1 = mQ1 & " values ({0}, {1}, @gld_desc, @gld_amt, 0) "
            ' Only {0} and {1} occur in the text, so only the voucher key and the debit ch_pk are
            ' placed in it. Both are numbers, a Long and a value that passed IsNumeric. The
            ' narration and amount go in as parameters.
            mQ1 = String.Format(mQ1, CurrentVchPK, Debit_CMB.SelectedValue.ToString, VchDesc_TXT.Text, Amt_TXT.Text, CurrentVchPK, Credit_CMB.SelectedValue.ToString, VchDesc_TXT.Text, Amt_TXT.Text)
            Dim mQ2 As String = "insert into rps_gldetail (vch_pk, ch_pk, gld_desc, gld_dr, gld_cr) "
            mQ2 = mQ2 & " values ({0}, {1}, @gld_desc, 0, @gld_amt) "
            mQ2 = String.Format(mQ2, CurrentVchPK, Credit_CMB.SelectedValue.ToString, VchDesc_TXT.Text, Amt_TXT.Text)
            Using cmd2 As New OleDb.OleDbCommand(mQ1, g_RPSCon)
                cmd2.Parameters.AddWithValue("@gld_desc", VchDesc_TXT.Text)
                cmd2.Parameters.AddWithValue("@gld_amt", CDec(Amt_TXT.Text))
                cmd2.ExecuteNonQuery()
                ' The second insert reuses both parameters in the same order (@gld_desc, then
                ' @gld_amt), so the voucher balances. An amount of 250 gives debit 250 on the
                ' expense head and credit 250 on the cash head.
                cmd2.CommandText = mQ2
                cmd2.ExecuteNonQuery()
            End Using
            ' Only the narration, amount and date are reset. Both heads stay selected for the next
            ' voucher.
            ClearForm()
            Return CurrentVchPK
        Catch ex As Exception
            ' The error text goes only to the log. The caller sees 0 and shows a generic message.
            WriteLog("some error while saving voucher.           " & ex.Message)
            Return 0
        End Try
    End Function
    Private Sub ClearForm()
        VchDesc_TXT.Text = ""
        Amt_TXT.Text = ""
        ' Now carries the time of day, but SaveMe stores only VchDate_DTP.Value.Date.
        VchDate_DTP.Value = Now
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows the selected credit ch_pk, or a notice when it is not numeric, followed by the
        ' combo's SelectedText.
        MsgBox(IIf(IsNumeric(Credit_CMB.SelectedValue), Credit_CMB.SelectedValue, "not a valid account selected") & "         " & Credit_CMB.SelectedText)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sets the credit selection by treating the amount box text as a ch_pk.
        Credit_CMB.SelectedValue = Amt_TXT.Text
    End Sub

    Private Sub Amt_TXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Amt_TXT.TextChanged
        ' Save is enabled only while the amount parses as numeric. "12.5" enables it, while "" or
        ' "12a" disables it, and SaveMe checks again before writing.
        If IsNumeric(Amt_TXT.Text) Then
            Save_BTN.Enabled = Len(Amt_TXT.Text) > 0
        Else
            Save_BTN.Enabled = False
        End If
    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab index 1 is the voucher list. Showing it reloads the list and swaps Save for Print,
        ' and any other tab swaps them back.
        If TabControl1.SelectedIndex = 1 Then
            Try
                CPV_DGV.DataSource = Nothing
            Catch ex As Exception

            End Try
            Populate_CPV()
            Save_BTN.Visible = False
            PrintVch_BTN.Visible = True
        Else
            Save_BTN.Visible = True
            PrintVch_BTN.Visible = False

        End If
    End Sub

    Private Sub ShowVch_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowVch_BTN.Click
        ' Reloads the list with the current From and To dates.
        Populate_CPV()
    End Sub

    Private Sub PrintVch_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintVch_BTN.Click
        Try
            ' Cell 0 of the first selected row is vch_pk. False is passed here, unlike the True
            ' used after a save. With no row selected, SelectedRows(0) throws and the empty Catch
            ' leaves nothing printed.
            PrintVch(CPV_DGV.SelectedRows(0).Cells(0).Value, "cpv", False)
        Catch ex As Exception

        End Try
    End Sub
End Class
