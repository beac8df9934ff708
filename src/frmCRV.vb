' Records cash receipt vouchers and lists them. The debit combo holds the cash account tied to the
' current store and the credit combo holds every chart-of-account entry. On save, the form writes
' one rps_gl header and two rps_gldetail rows for the same amount, one on each side. A second tab
' lists posted CRV debit lines for a date range, and a selected voucher can be printed from there.
' Every database step uses the global connection g_RPSCon, opening it only when it is not open and
' never closing it. SetLang relies on the grid columns, so it runs again after each grid rebuild,
' because a rebind regenerates columns with raw field names as headers.
Option Explicit On

Imports System.Data.OleDb

Public Class frmCRV
    Private CPV_Adapter As New OleDbDataAdapter
    Private CPV_DS As New DataSet
    Private bsCPV As New BindingSource

    ''' <summary>
    ''' Loads all chart-of-account rows into Credit_CMB, sorted by description. SelectedValue yields
    ''' ch_pk while the user sees ch_desc, and suggest-append autocomplete matches typed text
    ''' against those descriptions. On failure it shows a message and leaves the combo unchanged.
    ''' </summary>
    Private Sub Populate_CreditHeads()
        Try
            Dim SQls As String
            SQls = "select ch_pk, ch_code, ch_desc from rps_chartofaccount order by ch_desc"

            ' Reuses the shared connection if it is already open; otherwise it opens it and leaves
            ' it open.
            If g_RPSCon.State = ConnectionState.Open Then
            Else
                g_RPSCon.Open()
            End If

            Dim staffDS As New DataSet
            Dim staffBS As New BindingSource
            Dim staffDA As New OleDbDataAdapter
            staffDA.SelectCommand = New OleDbCommand(SQls, g_RPSCon)

            staffDA.Fill(staffDS, "ChartTBL")
            staffBS.DataSource = staffDS
            staffBS.DataMember = "chartTBL"
            ' Binds straight to the filled table; ValueMember makes SelectedValue return ch_pk,
            ' the key SaveMe later validates with IsNumeric.
            Credit_CMB.DataSource = staffDS.Tables(0)
            Credit_CMB.ValueMember = "ch_pk"

            Credit_CMB.DisplayMember = "ch_desc"
            Credit_CMB.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Credit_CMB.AutoCompleteSource = AutoCompleteSource.ListItems

        Catch ex As Exception
            MsgBox("Problem with Account codes  ! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills Debit_CMB only with accounts whose ch_code equals the cash account configured for
    ''' store g_Store_ID. If no account matches, the combo is empty and SaveMe rejects the save
    ''' because SelectedValue is not numeric.
    ''' </summary>
    Private Sub Populate_DebitHeads()
        Try
            Dim SQls As String
            SQls = " Select c.ch_pk, c.ch_code, c.ch_desc " & _
            " from rps_chartofaccount as c inner join rps_store as s on c.ch_code = s.store_cashaccount " & _
            " where s.store_id = " & g_Store_ID.ToString & " order by ch_desc "


            If g_RPSCon.State = ConnectionState.Open Then
            Else
                g_RPSCon.Open()
            End If

            Dim staffDS As New DataSet
            Dim staffBS As New BindingSource
            Dim staffDA As New OleDbDataAdapter
            staffDA.SelectCommand = New OleDbCommand(SQls, g_RPSCon)

            staffDA.Fill(staffDS, "ChartTBL")
            staffBS.DataSource = staffDS
            staffBS.DataMember = "chartTBL"
            Debit_CMB.DataSource = staffDS.Tables(0)
            Debit_CMB.ValueMember = "ch_pk"

            Debit_CMB.DisplayMember = "ch_desc"
            Debit_CMB.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Debit_CMB.AutoCompleteSource = AutoCompleteSource.ListItems

        Catch ex As Exception
            MsgBox("Problem with Account codes  ! " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from voucher headers joined to their detail lines and account titles. It
    ''' keeps only CRV lines with gld_dr &gt; 0 dated within the From/To pickers, ordered by date
    ''' then vch_pk, both descending. Any error is swallowed, leaving the grid empty.
    ''' </summary>
    Private Sub Populate_CRV()
        Try
            CPV_DGV.DataSource = Nothing
        Catch ex As Exception

        End Try
        Try
            Dim CPV_DGV_DA As New OleDbDataAdapter
            Dim CPV_DGV_DS As New DataSet
            Dim CPV_DGV_BS As New BindingSource

            Dim curfinyear As String
            curfinyear = VchFrom_DTP.Value.Year.ToString

            Dim SQls As String

            SQls = " SELECT vch_pk, vch_num, vchtype_id, vch_date, ch_Code, " & _
            "ch_pk, ch_desc, gld_desc, gld_dr, gld_cr " & _
            " FROM dbo.rps_gl_N_vu " & _
            "where vch_date between '" & VchFrom_DTP.Value.ToShortDateString & "' and '" & VchTo_DTP.Value.ToShortDateString & "' and gld_dr > 0 and " & _
            "vchtype_id = 'CPV' " & _
            "order by 4 desc, 1 desc "

            ' OleDb matches parameters by position, not by name, so the two values added below
            ' must follow the order of the date markers in this text.
            SQls = " SELECT gl.vch_pk, gl.vch_num, gl.vchtype_id, gl.vch_date, ch.ch_Code, " & _
            "gld.ch_pk, ch.ch_desc, gld.gld_desc, gld.gld_dr, gld.gld_cr " & _
            " FROM ((rps_gl as gl   " & _
            "    inner join rps_gldetail       as gld on gl.vch_pk = gld.vch_pk) " & _
            "      inner join rps_chartofaccount as ch  on ch.ch_pk  = gld.ch_pk ) " & _
            "where gl.vch_date >= @p_FromDate and vch_date <= @p_ToDate and " & _
            "       gld_dr > 0 and " & _
            "       vchtype_id = 'CRV'  order by 4 desc, 1 desc "

            If g_RPSCon.State = ConnectionState.Open Then
            Else
                g_RPSCon.Open()
            End If

            Dim command As OleDb.OleDbCommand = New OleDbCommand(SQls, g_RPSCon)
            ' Date drops the time of day, so each bound is midnight of the chosen day.
            command.Parameters.AddWithValue("p_Fromdate", VchFrom_DTP.Value.Date)
            command.Parameters.AddWithValue("p_Todate", VchTo_DTP.Value.Date)

            CPV_DGV_DA.SelectCommand = command
            CPV_DGV_DA.Fill(CPV_DGV_DS, "cpvTBL")

            CPV_DGV.DataSource = Nothing
            CPV_DGV_BS.DataSource = CPV_DGV_DS
            CPV_DGV_BS.DataMember = "cpvTBL"
            CPV_DGV.DataSource = CPV_DGV_BS

            ' Indexes follow the SELECT order: 0 vch_pk, 1 vch_num, 2 vchtype_id, 3 vch_date, 4
            ' ch_Code, 5 ch_pk, 6 ch_desc, 7 gld_desc, 8 gld_dr, 9 gld_cr. Hiding 1, 2, 4, 5 and 9
            ' leaves key, date, account, narration and debit visible. PrintVch_BTN reads cell 0,
            ' so vch_pk must stay first.
            CPV_DGV.Columns(0).Width = 60
            CPV_DGV.Columns(1).Width = 60
            CPV_DGV.Columns(2).Width = 60

            CPV_DGV.Columns(1).Visible = False
            CPV_DGV.Columns(2).Visible = False

            CPV_DGV.Columns(4).Visible = False
            CPV_DGV.Columns(5).Visible = False

            CPV_DGV.Columns(9).Visible = False

            CPV_DGV.Columns("ch_desc").MinimumWidth = 150
            CPV_DGV.Columns("ch_desc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            CPV_DGV.Columns("gld_desc").MinimumWidth = 150
            CPV_DGV.Columns("gld_desc").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' Reapplies the headers, since the columns regenerated by the rebind carry raw field
            ' names.
            SetLang(g_Lang)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' SaveMe returns 0 on any validation failure or error, and otherwise the new vch_pk, which
    ''' goes straight to PrintVch.
    ''' </summary>
    Private Sub Save_BTN_Click(sender As Object, e As EventArgs) Handles Save_BTN.Click
        Dim vch_pk As Long = SaveMe()

        If vch_pk = 0 Then
            MsgBox("Error while saving CRV")
        Else
            MsgBox(IIf(g_Lang = "eng", "Voucher Saved", "تم الحفظ"))
            PrintVch(vch_pk, "crv", True)
        End If

    End Sub

    ''' <summary>
    ''' Validates both account selections and the amount, then inserts the header and reads its
    ''' identity back. It then inserts a debit line for the Debit_CMB account and a credit line for
    ''' the Credit_CMB account, with the same narration and amount. Every failure path returns 0.
    ''' </summary>
    Private Function SaveMe() As Long
        Try
            'Check Debit Input
            If IsNumeric(Debit_CMB.SelectedValue) = False Then
                MsgBox(IIf(g_Lang = "eng", "Please select proper Debit account code", "يرجى اختيار حساب المدين الصحيح"))
                Return 0
            End If

            'Check Credit Input
            If IsNumeric(Credit_CMB.SelectedValue) = False Then
                MsgBox(IIf(g_Lang = "eng", "Please select proper Credit account code", "يرجى اختيار حساب الدائن الصحيح"))
                Return 0
            End If

            ' IsNumeric only checks that the text converts, so zero and negative amounts pass;
            ' CDbl below converts the same text.
            If IsNumeric(Amt_TXT.Text) = False Then
                MsgBox(IIf(g_Lang = "eng", "Please enter a valid amount", "يرجى إدخال مبلغ صالح"))
                Return 0
            End If


            If g_RPSCon.State = ConnectionState.Open Then
            Else
                g_RPSCon.Open()
            End If


            'Insert the gl record
            Dim vch_pk As Long = 0
            ' vch_id is written as 0; the voucher's key is the identity value read back after the
            ' insert.
            mQ = "insert into rps_gl" & _
            " (vch_id, vch_date, vchtype_ID, u_loginname) " & _
            "values (0, @vch_date, 'CRV', @u_loginname) "
            Using cmd As New OleDbCommand(mQ, g_RPSCon)
                Dim vdate As New DateTime
                vdate = VchDate_DTP.Value.Date
                Dim prmDate As New OleDb.OleDbParameter("@vch_date", OleDb.OleDbType.[Date])
                prmDate.Value = vdate
                cmd.Parameters.Add(prmDate)
                cmd.Parameters.AddWithValue("@u_loginname", g_User_LoginName)

                cmd.ExecuteNonQuery()
                ' The parameters are cleared so the reused command runs the identity query without
                ' them. @@identity returns the last identity generated on this connection, so it
                ' must run here, right after the header insert.
                cmd.Parameters.Clear()

                cmd.CommandText = " select @@identity"
                vch_pk = CLng(cmd.ExecuteScalar())
            End Using


            'Insert the gl detail for Debit
            Dim strSQlDr As String
            ' vch_pk is formatted into the text as a number, while the other values stay
            ' parameters. For example, an amount of 250 gives gld_dr 250, gld_cr 0 for the debit
            ' account and gld_dr 0, gld_cr 250 for the credit account.
            strSQlDr = "insert into rps_gldetail" & _
            " (vch_pk, ch_pk,   gld_desc, gld_dr, gld_cr) " & _
            "values ({0}, @ch_pk, @gld_desc, @gld_amt, 0) "
            strSQlDr = String.Format(strSQlDr, vch_pk)

            'Insert the gl detail for Credit
            Dim strSQlCr As String
            strSQlCr = "insert into rps_gldetail" & _
            " (vch_pk, ch_pk, gld_desc, gld_dr, gld_cr) " & _
            "values ({0}, @ch_pk, @gld_desc, 0, @gld_amt) "
            strSQlCr = String.Format(strSQlCr, vch_pk)

            ' Parameters are added in the order of the VALUES markers, because OleDb binds them by
            ' position.
            Using cmd As New OleDbCommand(strSQlDr, g_RPSCon)
                cmd.Parameters.AddWithValue("@ch_pk", Debit_CMB.SelectedValue)
                cmd.Parameters.AddWithValue("@gld_desc", VchDesc_TXT.Text)
                cmd.Parameters.AddWithValue("@gld_amt", CDbl(Amt_TXT.Text))
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                cmd.CommandText = strSQlCr
                cmd.Parameters.AddWithValue("@ch_pk", Credit_CMB.SelectedValue)
                cmd.Parameters.AddWithValue("@gld_desc", VchDesc_TXT.Text)
                cmd.Parameters.AddWithValue("@gld_amt", CDbl(Amt_TXT.Text))
                cmd.ExecuteNonQuery()
            End Using

            ' Clears the entries only after both lines are inserted; the account selections stay
            ' for the next voucher.
            ClearForm()


            Return vch_pk


        Catch ex As Exception
            MsgBox("some error while saving voucher")
            WriteLog("some error while saving voucher. " & "          " & ex.Message)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Resets narration, amount and date. Emptying Amt_TXT fires TextChanged, which disables Save
    ''' until a numeric amount is entered again.
    ''' </summary>
    Private Sub ClearForm()
        VchDesc_TXT.Text = ""
        Amt_TXT.Text = ""
        VchDate_DTP.Value = Now

    End Sub

    ''' <summary>
    ''' Shows Credit_CMB's selected key, or a notice when the key is not numeric, together with its
    ''' SelectedText.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        MsgBox(IIf(IsNumeric(Credit_CMB.SelectedValue), Credit_CMB.SelectedValue, "not a valid account selected") & "         " & Credit_CMB.SelectedText)
    End Sub

    ''' <summary>
    ''' Tries to select the credit account whose ch_pk equals the amount text.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Credit_CMB.SelectedValue = Amt_TXT.Text

    End Sub

    ''' <summary>
    ''' Loads the combos first, then the grid, then the labels; SetLang needs the grid columns,
    ''' which exist only after Populate_CRV binds.
    ''' </summary>
    Private Sub frmCRV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Populate_DebitHeads()
        Populate_CreditHeads()
        Populate_CRV()
        SetLang(g_Lang)
    End Sub

    ''' <summary>
    ''' Any value other than "eng" selects the Arabic texts. If the grid is unbound, indexing
    ''' Columns throws and the error is swallowed, so only the texts set before that point change.
    ''' </summary>
    Private Sub SetLang(ByVal p_lang As String)
        Try
            If p_lang = "eng" Then
                Label1.Text = "Bank or Cash in Hand"
                Label2.Text = "Received From"
                Label3.Text = "Narration"
                Label5.Text = "Amount"

                Date_LBL.Text = "Voucher Date"

                Exit_BTN.Text = "Exit"
                Save_BTN.Text = "Save"
                PrintVch_BTN.Text = "Print"
                Me.Text = "Cash Receipt Voucher"

                TabControl1.TabPages(0).Text = "New Voucher"
                TabControl1.TabPages(1).Text = "All Vouchers"

                CPV_DGV.Columns(0).HeaderText = "V# (L)"
                CPV_DGV.Columns(1).HeaderText = "V #"
                CPV_DGV.Columns(2).HeaderText = "Type"
                CPV_DGV.Columns(3).HeaderText = "Date"
                CPV_DGV.Columns(6).HeaderText = "A/C Title"
                CPV_DGV.Columns(7).HeaderText = "Narration"

                CPV_DGV.Columns(8).HeaderText = "Debit"
                CPV_DGV.Columns(9).HeaderText = "Credit"

                VchFrom_LBL.Text = "From"
                VchTo_LBL.Text = "To"

                ShowVch_BTN.Text = "Show Vouchers"

            Else
                Label1.Text = "البنك أو النقدية في متناول اليد"
                Label2.Text = "استلمت من"
                Label3.Text = "رواية"
                Label5.Text = "كمية"

                Date_LBL.Text = "قسيمة التسجيل"

                Exit_BTN.Text = "خروج"
                Save_BTN.Text = "حفظ"
                PrintVch_BTN.Text = "طباعة"
                Me.Text = "سند القبض"

                TabControl1.TabPages(0).Text = "جديد قسيمة"
                TabControl1.TabPages(1).Text = "جميع قسائم"

                CPV_DGV.Columns(0).HeaderText = "رقم القسيمة"
                CPV_DGV.Columns(1).HeaderText = "رقم القسيمة"
                CPV_DGV.Columns(2).HeaderText = "فئة"
                CPV_DGV.Columns(3).HeaderText = "التاريخ"

                CPV_DGV.Columns(6).HeaderText = "عنوان الحساب"
                CPV_DGV.Columns(7).HeaderText = "رواية"

                CPV_DGV.Columns(8).HeaderText = "مدين"
                CPV_DGV.Columns(9).HeaderText = "ائتمان"


                VchFrom_LBL.Text = "من عند"
                VchTo_LBL.Text = "إلى"

                ShowVch_BTN.Text = "مشاهدة قسائم"

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enables Save only for numeric amount text; IsNumeric already rejects empty text, so the Len
    ''' test is always true here.
    ''' </summary>
    Private Sub Amt_TXT_TextChanged(sender As Object, e As EventArgs) Handles Amt_TXT.TextChanged
        If IsNumeric(Amt_TXT.Text) = True Then
            Save_BTN.Enabled = (Len(Amt_TXT.Text) > 0)
        Else
            Save_BTN.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Tab 1 reloads the grid and swaps Save for Print; any other tab restores Save and hides
    ''' Print.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 1 Then
            Try
                CPV_DGV.DataSource = Nothing
            Catch ex As Exception

            End Try
            Populate_CRV()
            Save_BTN.Visible = False
            PrintVch_BTN.Visible = True

        Else
            Save_BTN.Visible = True
            PrintVch_BTN.Visible = False
        End If
    End Sub

    Private Sub ShowVch_BTN_Click(sender As Object, e As EventArgs) Handles ShowVch_BTN.Click
        Populate_CRV()
    End Sub

    ''' <summary>
    ''' Prints the voucher whose vch_pk is in cell 0 of the first selected row. With no row
    ''' selected, the index throws and the error is ignored, so nothing prints.
    ''' </summary>
    Private Sub PrintVch_BTN_Click(sender As Object, e As EventArgs) Handles PrintVch_BTN.Click
        Try
            PrintVch(CLng(CPV_DGV.SelectedRows(0).Cells(0).Value), "crv", True)

        Catch ex As Exception

        End Try
    End Sub
End Class
