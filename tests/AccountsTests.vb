Imports System.IO

''' <summary>
''' Vouchers, day closing, opening cash, reports, user sales and the account/employee pick lists,
''' driven through their forms after login; rows and printed files are read back.
''' </summary>
Public Class AccountsTests
    Implements IDisposable

    ''' <summary>
    ''' A fixed past day shared by the closing, opening-cash and report tests. It lies before the
    ''' cutoff that Dispose deletes closings below, and so do the later days built from it (+10,
    ''' +20).
    ''' </summary>
    Private Shared ReadOnly DayH10 As Date = New Date(2001, 2, 3)
    ''' <summary>
    ''' Stays Nothing unless SetUpAccounts ran in this instance, and Dispose skips the account
    ''' cleanup in that case. xUnit makes a new instance per test, so the value never carries over.
    ''' DBNull.Value stands for a store that had no cash account, so that case is still restored.
    ''' </summary>
    Private oldCashAccount As Object = Nothing
    ''' <summary>
    ''' Set by SetUpAccounts when store g_Store_ID had no row and one was inserted. Dispose then
    ''' removes that row instead of leaving it behind.
    ''' </summary>
    Private addedStore As Boolean

    ''' <summary>Puts back what the tests changed: store 1's cash account, the test accounts and closings.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The account cleanup runs only when SetUpAccounts recorded the old cash account.
        If oldCashAccount IsNot Nothing Then
            ' The old value is written back first, possibly DBNull, which clears the column. This
            ' happens before the test accounts it may point to are deleted.
            LocalScalar("update rps_store set store_cashaccount = ? where store_id = ?", oldCashAccount, CInt(g_Store_ID))
            ' A subquery for the keys of both test accounts, reused by the deletes that follow.
            Const H10 As String = "(select ch_pk from rps_chartofaccount where ch_code in ('H10E', 'H10C'))"
            ' Voucher headers are deleted before their detail lines, because this subquery finds
            ' them through rps_gldetail. With the details gone first, the headers could no longer
            ' be found.
            LocalScalar("delete from rps_gl where vch_pk in (select vch_pk from rps_gldetail where ch_pk in " & H10 & ")")
            LocalScalar("delete from rps_gldetail where ch_pk in " & H10)
            ' Accounts go last, once no voucher line refers to them.
            LocalScalar("delete from rps_chartofaccount where ch_code in ('H10E', 'H10C')")
            ' The store row is dropped only when the test inserted it.
            If addedStore Then LocalScalar("delete from rps_store where store_id = ?", CInt(g_Store_ID))
        End If
        ' Closing details and expenses are deleted before the closings themselves, since the
        ' subquery reads dc_id from rps_dayclosing. The year cutoff catches every test day derived
        ' from DayH10.
        For Each t In {"rps_dayclosingd", "rps_expense"}
            LocalScalar("delete from " & t & " where dc_id in (select dc_id from rps_dayclosing where dc_date < ?)", New Date(2002, 1, 1))
        Next
        LocalScalar("delete from rps_dayclosing where dc_date < ?", New Date(2002, 1, 1))
        ' Sales made by the day-closing and report tests all carry the H10D- prefix.
        LocalScalar("delete from rps_sale where sale_num like 'H10D-%'")
    End Sub

    ''' <summary>Two accounts (expense H10E, cash H10C) with H10C as store 1's cash account.</summary>
    Private Function SetUpAccounts() As Long()
        ' Every test that builds accounts needs a logged-in admin before any form opens.
        Assert.NotNull(LogIn("admin", "admin123"))
        ' Leftovers from an interrupted run are removed first, so each code has exactly one row
        ' and the ch_pk lookups below return a single key.
        LocalScalar("delete from rps_chartofaccount where ch_code in ('H10E', 'H10C')")
        LocalScalar("insert into rps_chartofaccount (ch_code, ch_desc, ch_type) values ('H10E', 'H10 Fuel', 'E')")
        LocalScalar("insert into rps_chartofaccount (ch_code, ch_desc, ch_type) values ('H10C', 'H10 Cash', 'A')")
        ' True when no store row exists for g_Store_ID, in which case one is created so the
        ' cash-account update has a row to change.
        addedStore = CInt(LocalScalar("select count(*) from rps_store where store_id = ?", CInt(g_Store_ID))) = 0
        If addedStore Then LocalScalar("insert into rps_store (store_id, store_name) values (?, 'Store')", CInt(g_Store_ID))
        ' The If maps a Nothing result to DBNull.Value, so oldCashAccount is never Nothing after
        ' this line and Dispose always restores.
        oldCashAccount = If(LocalScalar("select store_cashaccount from rps_store where store_id = ?", CInt(g_Store_ID)), DBNull.Value)
        ' Makes H10C the cash side of vouchers. The voucher tests expect the cash line on pk(1).
        LocalScalar("update rps_store set store_cashaccount = 'H10C' where store_id = ?", CInt(g_Store_ID))
        ' The result is ordered {expense key, cash key}; the tests index it as pk(0) and pk(1).
        Return {CLng(LocalScalar("select ch_pk from rps_chartofaccount where ch_code = 'H10E'")), CLng(LocalScalar("select ch_pk from rps_chartofaccount where ch_code = 'H10C'"))}
    End Function

    ''' <summary>
    ''' Printed output lands as .txt files in Printer\&lt;printer&gt; under the program's startup
    ''' folder, which is read on the UI thread. A missing folder gives an empty list, so a snapshot
    ''' taken before the first print still works.
    ''' </summary>
    Private Shared Function PrintedFiles(printer As String) As String()
        Dim d = Path.Combine(OnUi(Function() Application.StartupPath), "Printer", printer)
        Return If(Directory.Exists(d), Directory.GetFiles(d, "*.txt"), New String() {})
    End Function

    ''' <summary>
    ''' Finds the file that appeared since the before snapshot and whose name ends with name plus
    ''' .txt, then returns its text. For example, if the snapshot held a.txt and saving added
    ''' x_TST_cpv.txt, NewPrint(…, "TST_cpv") returns the text of x_TST_cpv.txt.
    ''' </summary>
    Private Shared Function NewPrint(printer As String, before As String(), name As String) As String
        Dim f = PrintedFiles(printer).Except(before).Where(Function(x) x.EndsWith(name & ".txt")).ToArray()
        ' Fails when the step printed nothing or printed more than one matching file.
        Assert.Single(f)
        Return File.ReadAllText(f(0))
    End Function

    ''' <summary>Runs a step that asks a Yes/No question and answers Yes. The answering timer starts in
    ''' an earlier step than the question so that it fires before the harness closes the box.</summary>
    Private Shared Sub AnsweringYes(a As Action)
        ' The timer is made on the UI thread so its Tick runs there. That includes while a modal
        ' message box pumps its own loop.
        Dim t As System.Windows.Forms.Timer = Nothing
        OnUi(Sub()
                 ' A 1 ms interval makes the timer tick on the next pass of whichever message loop
                 ' is running, including the question box's.
                 t = New System.Windows.Forms.Timer With {.Interval = 1}
                 AddHandler t.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                                            ' The box is matched by type name, and its non-public
                                            ' YesClick handler is invoked through reflection, as a
                                            ' Yes click would.
                                            If f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                                                ' The timer is stopped before answering, so only the
                                                ' first question in the step gets Yes.
                                                t.Stop()
                                                f.GetType().GetMethod("YesClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
                                                Exit For
                                            End If
                                        Next
                                    End Sub
                 t.Start()
             End Sub)
        Try
            ' The step runs on the UI thread. Its question blocks here until the timer answers it.
            OnUi(a)
        Finally
            ' Disposing in Finally means a timer whose question never came cannot answer a box in
            ' a later test.
            OnUi(Sub() t.Dispose())
        End Try
        Settle()
    End Sub

    ''' <summary>
    ''' Flattens the report viewer's first child into text. A grid becomes its rows, with cells
    ''' joined by "|" and rows by line feeds; any other control gives its Text. This is why
    ''' assertions such as "100|2|200" match one grid row.
    ''' </summary>
    Private Shared Function ReportText(f As Form) As String
        Dim v = f.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().First()
        Return String.Join(vbLf, v.Controls(0).Controls.Cast(Of Control)().Select(Function(c) If(TypeOf c Is DataGridView,
            String.Join(vbLf, CType(c, DataGridView).Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(x) Convert.ToString(x.Value))))), c.Text)))
    End Function

    <Fact>
    Public Sub CashPaymentVoucherSavesTwoLinesListsAndPrints()
        ' pk(0) is the expense account and pk(1) is the cash account.
        Dim pk = SetUpAccounts()
        Dim f As frmCPV = Nothing
        ' The printer folder is snapshotted before saving, so NewPrint can find the voucher print.
        Dim before = PrintedFiles("default")
        Try
            ' MessagesDuring gathers the message texts shown while the form is filled and saved on
            ' the UI thread.
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f = New frmCPV
                                                     f.Show()
                                                     ' The debit account is chosen by its display text,
                                                     ' the way a user picks it.
                                                     f.Debit_CMB.SelectedIndex = f.Debit_CMB.FindStringExact("H10 Fuel")
                                                     f.VchDesc_TXT.Text = "h10 diesel"
                                                     f.Amt_TXT.Text = "125"
                                                     f.Save_BTN.PerformClick()
                                                 End Sub))
            Assert.Contains("Voucher Saved", msgs)
            ' The newest CPV voucher is the one just saved.
            Dim vch = CLng(LocalScalar("select max(vch_pk) from rps_gl where vchtype_id = 'CPV'"))
            ' The expense account is debited 125 on a line with no credit, and the cash account is
            ' credited the same 125.
            Assert.Equal(125D, CDec(LocalScalar("select gld_dr from rps_gldetail where vch_pk = ? and ch_pk = ? and gld_cr = 0", vch, pk(0))))
            Assert.Equal(125D, CDec(LocalScalar("select gld_cr from rps_gldetail where vch_pk = ? and ch_pk = ? and gld_dr = 0", vch, pk(1))))
            ' A cash payment is exactly two lines, one debit and one credit.
            Assert.Equal(2, CInt(LocalScalar("select count(*) from rps_gldetail where vch_pk = ?", vch)))
            ' Saving prints the voucher (pPrint) with the expense line and its account code.
            Dim printed = NewPrint("default", before, "TST_cpv")
            Assert.Contains("h10 diesel", printed)
            Assert.Contains("H10E", printed)
            Assert.Contains("H10 Fuel", printed)
            ' The list shows it with the account's code and title; Print there previews it.
            OnUi(Sub()
                     ' The second tab holds the voucher list, which ShowVch_BTN fills.
                     f.TabControl1.SelectedIndex = 1
                     f.ShowVch_BTN.PerformClick()
                 End Sub)
            ' The voucher's row is found by its key in the first cell. Column 4 carries the
            ' account code.
            Dim row = OnUi(Function() f.CPV_DGV.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells(0).Value) = vch))
            Assert.Equal("H10E", OnUi(Function() row.Cells(4).Value))
            Assert.Equal("A/C Title", OnUi(Function() f.CPV_DGV.Columns("ch_desc").HeaderText))
            Assert.True(OnUi(Function() f.CPV_DGV.Columns("ch_desc").Visible))
            Assert.Equal("Credit", OnUi(Function() f.CPV_DGV.Columns("gld_cr").HeaderText))
            OnUi(Sub()
                     ' Only this row is left selected, so Print previews this voucher and no
                     ' other.
                     f.CPV_DGV.ClearSelection()
                     row.Selected = True
                     f.PrintVch_BTN.PerformClick()
                 End Sub)
            Settle()
            ' The preview opens as a separate frmViewReport, read after the UI settles.
            Dim preview = OnUi(Function() ReportText(OpenForm(Of frmViewReport)()))
            Assert.Contains("h10 diesel", preview)
            Assert.Contains("H10E", preview)
        Finally
            ' The voucher form and any previews are closed even on failure, so later tests start
            ' without stray forms.
            OnUi(Sub()
                     If f IsNot Nothing Then f.Close()
                     For Each v In Application.OpenForms.OfType(Of frmViewReport)().ToArray()
                         v.Close()
                     Next
                 End Sub)
        End Try
    End Sub

    ''' <summary>The program's My.Settings.CPVSimple (its settings class is Friend).</summary>
    Private Shared Sub SetCpvSimple(v As String)
        ' The settings class is Friend, so it is found by name in the program's assembly. Default
        ' is read with NonPublic included.
        Dim t = GetType(frmCPV).Assembly.GetType("RPOS.My.MySettings")
        Dim s = CType(t.GetProperty("Default", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(Nothing), Configuration.ApplicationSettingsBase)
        ' This sets the value in memory through the ApplicationSettingsBase indexer; nothing here
        ' saves it.
        s("CPVSimple") = v
    End Sub

    <Fact>
    Public Sub SimpleVoucherUsesTheAccountOfTheSettingsCodeOrRefuses()
        Dim pk = SetUpAccounts()
        Dim f As frmCPV = Nothing
        Try
            ' With a valid code, the form runs in simple mode: the expense panel is hidden and the
            ' debit account is preset.
            SetCpvSimple("H10E")
            OnUi(Sub()
                     f = New frmCPV
                     f.Show()
                 End Sub)
            Assert.False(OnUi(Function() f.ExpenseHead_PNL.Visible))
            Assert.Equal(pk(0), CLng(OnUi(Function() f.Debit_CMB.SelectedValue)))
            OnUi(Sub() f.Close())
            SetCpvSimple("NO-SUCH-CODE")
            ' The voucher count is taken before the refused save, to prove nothing was written.
            Dim n = CInt(LocalScalar("select count(*) from rps_gl"))
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f = New frmCPV
                                                     f.Show()
                                                     f.Amt_TXT.Text = "10"
                                                     f.Save_BTN.PerformClick()
                                                 End Sub))
            ' An unknown code leaves no debit account, so the save is refused with this message.
            Assert.Contains("Please select proper Debit account code", msgs)
            Assert.Equal(n, CInt(LocalScalar("select count(*) from rps_gl")))
        Finally
            ' "0" is put back because the settings test expects "0" after a reload and shows both
            ' panels only then.
            SetCpvSimple("0")
            OnUi(Sub() If f IsNot Nothing Then f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub SettingsSavedWithoutReadingCPVSimpleKeepItSoTheVoucherShowsItsAccounts()
        ' As on a new install (see tests/run.sh, Mono keeps the runner's settings under .NET Foundation):
        ' no saved settings, none of them read yet.
        Dim saved = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), ".NET Foundation")
        ' Deletes the test runner's saved user settings, so the program starts as on a first run
        ' with none stored.
        For Each d In If(Directory.Exists(saved), Directory.GetDirectories(saved, "xunit.console.exe_*"), New String() {})
            Directory.Delete(d, True)
        Next
        ' Reload drops in-memory values, such as a CPVSimple set by an earlier test, and reads the
        ' now-empty store, which gives the defaults.
        Global.RPOS.My.MySettings.Default.Reload()
        SetUpAccounts()
        ' The sale screen's Exit saves the settings (S_CloseForm); the next start reads them back.
        OnUi(Sub() OpenForm(Of PurchaseFRM)().Exit_BTN.PerformClick())
        ' Reloading reads what was saved. CPVSimple must come back as "0" and not as an empty or
        ' missing value.
        Global.RPOS.My.MySettings.Default.Reload()
        Assert.Equal("0", Global.RPOS.My.MySettings.Default.CPVSimple)
        Dim f As frmCPV = Nothing
        Try
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f = New frmCPV
                                                     f.Show()
                                                     ' With CPVSimple at "0", both the cash and expense
                                                     ' panels show, so the user picks the debit account.
                                                     Assert.True(f.CashHead_PNL.Visible AndAlso f.ExpenseHead_PNL.Visible)
                                                     f.Debit_CMB.SelectedIndex = f.Debit_CMB.FindStringExact("H10 Fuel")
                                                     f.Amt_TXT.Text = "5"
                                                     f.Save_BTN.PerformClick()
                                                 End Sub))
            Assert.Contains("Voucher Saved", msgs)
        Finally
            OnUi(Sub() If f IsNot Nothing Then f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub CashReceiptVoucherSavesListsAndPrintsItsCashLine()
        Dim pk = SetUpAccounts()
        Dim f As frmCRV = Nothing
        Dim before = PrintedFiles("default")
        Try
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f = New frmCRV
                                                     f.Show()
                                                     ' In a receipt, the chosen account is the credited
                                                     ' one and the store's cash account is debited.
                                                     f.Credit_CMB.SelectedIndex = f.Credit_CMB.FindStringExact("H10 Fuel")
                                                     f.VchDesc_TXT.Text = "h10 refund"
                                                     f.Amt_TXT.Text = "40"
                                                     f.Save_BTN.PerformClick()
                                                 End Sub))
            Assert.Contains("Voucher Saved", msgs)
            Assert.Equal("Received From", OnUi(Function() f.Label2.Text))
            Dim vch = CLng(LocalScalar("select max(vch_pk) from rps_gl where vchtype_id = 'CRV'"))
            ' The cash account (pk(1)) is debited 40 and the expense account (pk(0)) is credited
            ' 40.
            Assert.Equal(40D, CDec(LocalScalar("select gld_dr from rps_gldetail where vch_pk = ? and ch_pk = ?", vch, pk(1))))
            Assert.Equal(40D, CDec(LocalScalar("select gld_cr from rps_gldetail where vch_pk = ? and ch_pk = ?", vch, pk(0))))
            Dim printed = NewPrint("default", before, "TST_crv")
            Assert.Contains("h10 refund", printed)
            Assert.Contains("H10 Fuel", printed)
            OnUi(Sub() f.TabControl1.SelectedIndex = 1)
            ' The receipt list shows the cash code H10C in column 4, where the payment list showed
            ' the expense code.
            Assert.Equal("H10C", OnUi(Function() f.CPV_DGV.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells(0).Value) = vch).Cells(4).Value))
        Finally
            OnUi(Sub() If f IsNot Nothing Then f.Close())
        End Try
    End Sub

    ''' <summary>
    ''' Writes a sale and one detail line for item 1 in store 1. mfactor 1 gives status "S";
    ''' anything else gives "SR". The line value is cash + card + coupon, so 100, 50 and 20 give
    ''' 170.
    ''' </summary>
    Private Shared Sub InsertSale(num As String, day As Date, cash As Decimal, card As Decimal, coupon As Decimal, user As String, Optional mfactor As Integer = 1)
        LocalScalar("insert into rps_sale (sale_num, sale_date, sale_datetime, store_id, sale_status, sale_paidcash, sale_paidcard, sale_paidvoucher, sale_mfactor, user_loginname) values (?, ?, ?, 1, ?, ?, ?, ?, ?, ?)",
                    num, day.Date, day, If(mfactor = 1, "S", "SR"), cash, card, coupon, mfactor, user)
        ' sale_id is looked up by sale number, so numbers must be unique. The tests delete their
        ' prefix before inserting.
        LocalScalar("insert into rps_saledetail (sale_id, item_id, saled_qty, saled_finalvalue) values (?, 1, 1, ?)",
                    CLng(LocalScalar("select sale_id from rps_sale where sale_num = ?", num)), cash + card + coupon)
    End Sub

    ''' <summary>
    ''' Opens the closing form on the UI thread and sets its date after Show. The caller must close
    ''' the form.
    ''' </summary>
    Private Shared Function OpenDayClosing(day As Date) As frmDayClosing
        Return OnUi(Function()
                        Dim f As New frmDayClosing
                        f.Show()
                        f.DCDate_DTP.Value = day
                        Return f
                    End Function)
    End Function

    <Fact>
    Public Sub DayClosingShowsTheDaySavesItOnceAndKeepsExpenseAmounts()
        Assert.NotNull(LogIn("admin", "admin123"))
        Dim day = DayH10
        ' Old H10D sales would change the day's totals checked below.
        LocalScalar("delete from rps_sale where sale_num like 'H10D-%'")
        InsertSale("H10D-1", day.AddHours(10), 100, 50, 20, "admin")
        InsertSale("H10D-2", day.AddHours(11), 30, 0, 0, "admin")
        Dim f = OpenDayClosing(day)
        Try
            ' Two sales give cash 100 + 30 = 130, card 50, coupon 20, and total 130 + 50 + 20 =
            ' 200.
            Assert.Equal({"130", "50", "20", "200"}, OnUi(Function() {f.CashSaleLBL.Text, f.CardSaleLBL.Text, f.CouponSaleLBL.Text, f.TotalSaleLBL.Text}))
            OnUi(Sub()
                     ' The 100 note row is found by its value in column 1, and 3 notes go in
                     ' column 2. Setting a cell's Value in code does not fire CellEndEdit, so the
                     ' handler is raised directly.
                     Dim note = f.DayEndDGV.Rows.Cast(Of DataGridViewRow)().First(Function(x) Val(x.Cells(1).Value) = 100)
                     note.Cells(2).Value = "3"
                     Raise(f, "DayEndDGV_CellEndEdit", New DataGridViewCellEventArgs(2, note.Index))
                     f.OpeningCashTXT.Value = 1000
                     ' An expense row is added and its description then edited, with the end-edit
                     ' handler raised for that cell.
                     f.ExpenseDGV.Rows.Add(New String() {"", "", "taxi", "30"})
                     f.ExpenseDGV.Rows(0).Cells(2).Value = "taxi fare"
                     Raise(f, "ExpenseDGV_CellEndEdit", New DataGridViewCellEventArgs(2, 0))
                 End Sub)
            ' Available cash = opening + counted notes - expenses = 1000 + 300 - 30.
            Assert.Equal({"300", "30", "1270"}, OnUi(Function() {f.TotalAmtLBL.Text, f.ExpenseTotalLBL.Text, f.AvailableCashLBL.Text}))
            OnUi(Sub() f.SaveBTN.PerformClick())
            ' The closing is found by date; the next three checks read what Save wrote under it.
            Dim dc = LocalScalar("select dc_id from rps_dayclosing where dc_date = ?", day)
            Assert.Equal(1000D, CDec(LocalScalar("select dc_openingcash from rps_dayclosing where dc_id = ?", dc)))
            Assert.Equal(300D, CDec(LocalScalar("select dcd_amount from rps_dayclosingd where dc_id = ? and cn_amount = 100", dc)))
            Assert.Equal(30D, CDec(LocalScalar("select exp_amt from rps_expense where dc_id = ? and exp_desc = 'taxi fare'", dc)))
            ' The saved closing is shown again; saving again updates it.
            Assert.Equal(CStr(dc), OnUi(Function() f.DC_Id.Text))
            OnUi(Sub()
                     ' Raising the expense to 45 and saving again updates the same closing: 1000 +
                     ' 300 - 45 = 1255, and the day still has one closing row.
                     f.ExpenseDGV.Rows(0).Cells(3).Value = "45"
                     f.SaveBTN.PerformClick()
                 End Sub)
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_dayclosing where dc_date = ?", day)))
            Assert.Equal(45D, CDec(LocalScalar("select sum(exp_amt) from rps_expense where dc_id = ?", dc)))
            Assert.Equal("1255", OnUi(Function() f.AvailableCashLBL.Text))
        Finally
            OnUi(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheDayMovesTheWorkingDayOnceAndPrintsTheClosing()
        Assert.NotNull(LogIn("admin", "admin123"))
        ' Ten days after DayH10 keeps this closing apart from the other test's day and still
        ' before Dispose's cutoff.
        Dim day = DayH10.AddDays(10)
        ' The working day, in the global and in rps_config, is saved here and restored in Finally,
        ' because closing the day moves it forward.
        Dim oldSaleDate = g_SaleDate
        Dim oldTrn = LocalScalar("select cfg_trndate from rps_config")
        InsertSale("H10D-3", day.AddHours(9), 40, 0, 0, "admin")
        Dim f = OpenDayClosing(day)
        Try
            OnUi(Sub()
                     f.OpeningCashTXT.Value = 500
                     Dim note = f.DayEndDGV.Rows.Cast(Of DataGridViewRow)().First(Function(x) Val(x.Cells(1).Value) = 100)
                     note.Cells(2).Value = "2"
                     Raise(f, "DayEndDGV_CellEndEdit", New DataGridViewCellEventArgs(2, note.Index))
                     f.ExpenseDGV.Rows.Add(New String() {"", "", "taxi", "25"})
                 End Sub)
            ' The close asks a Yes/No question. AnsweringYes confirms it while MessagesDuring
            ' gathers the messages that follow.
            Dim ms = MessagesDuring(Sub() AnsweringYes(Sub() f.CloseDayBTN.PerformClick()))
            Assert.Contains("Day closed." & vbCrLf & "New working day is Wednesday 14/02/2001", ms)
            ' Closing moves the working day to the day after the closed one, in the global and in
            ' rps_config alike.
            Assert.Equal(day.AddDays(1), g_SaleDate)
            Assert.Equal(day.AddDays(1), CDate(LocalScalar("select cfg_trndate from rps_config")))
            Assert.Equal(1, CInt(LocalScalar("select dc_closed from rps_dayclosing where dc_date = ?", day)))
            ' A closed day can be neither saved nor closed again from the form.
            Assert.False(OnUi(Function() f.CloseDayBTN.Enabled Or f.SaveBTN.Enabled))
            ' Closing the same day again keeps one closing and the same next day.
            AnsweringYes(Sub() Raise(f, "CloseDayBTN_Click"))
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_dayclosing where dc_date = ?", day)))
            Assert.Equal(day.AddDays(1), g_SaleDate)
            ' The closed day prints its sales, notes, expenses and available cash (500 + 200 - 25).
            OnUi(Sub() f.PrintBTN.PerformClick())
            Settle()
            Dim preview = OnUi(Function() ReportText(OpenForm(Of frmViewReport)()))
            Assert.Contains("p_FromDate = " & day.ToString(), preview)
            ' Expected rows: opening 500, notes 200, expenses 25, available 675; sales of cash 40,
            ' card 0, coupon 0, total 40; the 100 note counted twice for 200; the taxi expense of
            ' 25.
            For Each figure In {"|500|200|25|675", "40|0|0|40", "100|2|200", "taxi|25"}
                Assert.Contains(figure, preview)
            Next
        Finally
            ' The globals and config are restored before the forms close, even when an assertion
            ' failed.
            g_SaleDate = oldSaleDate
            LocalScalar("update rps_config set cfg_trndate = ?", oldTrn)
            OnUi(Sub()
                     f.Close()
                     For Each v In Application.OpenForms.OfType(Of frmViewReport)().ToArray()
                         v.Close()
                     Next
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub OpeningCashListsAndSavesThroughItsAdapter()
        Assert.NotNull(LogIn("admin", "admin123"))
        ' The test owns the whole opening-cash table: it empties it here and again in Finally.
        LocalScalar("delete from rps_openingcash")
        LocalScalar("insert into rps_openingcash (opc_date, opc_cash) values (?, 100)", DayH10)
        LocalScalar("insert into rps_openingcash (opc_date, opc_cash) values (?, 120)", DayH10.AddDays(-1))
        Dim f As frmOPCash = Nothing
        Try
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f = New frmOPCash
                                                     f.Show()
                                                 End Sub))
            ' Opening the form must raise no message.
            Assert.Empty(msgs)
            OnUi(Sub()
                     Dim g = f.Design_DGV
                     Assert.Equal(2, g.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                     ' Row 0 is DayH10's row, as the later check of 150 for DayH10 shows.
                     g.Rows(0).Cells(1).Value = 150
                     ' two days typed into the grid's new row, one after the other
                     For d = 1 To 2
                         ' The date goes into the grid's new row. That row then becomes a real row
                         ' at NewRowIndex - 1, which receives the cash. With two existing rows,
                         ' for example, the date goes in row 2, a new row appears at 3, and the
                         ' cash goes in row 2.
                         TypeIn(g, g.NewRowIndex, "opc_date", DayH10.AddDays(d).ToShortDateString())
                         TypeIn(g, g.NewRowIndex - 1, "opc_cash", CStr(200 + d))
                     Next
                     f.SaveL_BTN.PerformClick()
                 End Sub)
            Assert.Equal(150D, CDec(LocalScalar("select opc_cash from rps_openingcash where opc_date = ?", DayH10)))
            ' The rows after DayH10 in date order must read 201 then 202.
            Assert.Equal("201|202", CStr(LocalScalar("select group_concat(opc_cash, '|') from (select opc_cash from rps_openingcash where opc_date > ? order by opc_date)", DayH10)))
            ' Two existing rows plus two typed ones make four.
            Assert.Equal(4L, CLng(LocalScalar("select count(*) from rps_openingcash")))
        Finally
            OnUi(Sub() If f IsNot Nothing Then f.Close())
            LocalScalar("delete from rps_openingcash")
        End Try
    End Sub

    <Fact>
    Public Sub ReportsShowTheirFiltersAndRunToTheViewerOrThePrinter()
        SetUpAccounts()
        LocalScalar("delete from rps_rep where rep_id = 990")
        ' Report 990's parameter string holds every filter token, so selecting it shows every
        ' filter group.
        LocalScalar("insert into rps_rep (rep_id, rep_name, rep_file, rep_param, rep_lang, rep_active, rep_showorder) values (990, 'H10 All Filters', 'h10all.rpt', '+D++S++I++C++SN++Q++JN++JS+', 'eng', 1, 99)")
        LocalScalar("delete from rps_item where item_name = 'H10 Widget'")
        LocalScalar("insert into rps_item (item_name, item_barcode) values ('H10 Widget', 'H10W')")
        Dim itemPk = CLng(LocalScalar("select item_pk from rps_item where item_name = 'H10 Widget'"))
        Dim f As frmReport_INV = Nothing
        Dim viewed As String = Nothing
        ' This snapshot covers the direct print, the sale report and the list run below.
        Dim before = PrintedFiles("H10Printer")
        Try
            OnUi(Sub()
                     f = New frmReport_INV
                     f.Show()
                     ' the first report (Day Closing, +D+) shows the dates only
                     Assert.True(f.gbDate.Visible)
                     Assert.False(f.gbItem.Visible Or f.gbStore.Visible)
                     ' Selecting report 990 must show all seven filter groups.
                     f.lbReports.SelectedValue = 990
                     Assert.True(f.gbDate.Visible And f.gbStore.Visible And f.gbItem.Visible And f.gbAccountsDates.Visible And f.gbSaleNum.Visible And f.gbQty.Visible And f.gbStatus.Visible)
                     f.dtpFromDate.Value = DayH10
                     f.txtFromCustomer.Text = "77"
                     f.txtFromSale.Text = "A1-5"
                     f.JobStatus_CMB.SelectedIndex = 1
                     f.cmbStoreID.SelectedValue = CInt(g_Store_ID)
                 End Sub)
            ' Answers the dialogs that btnRunReport and btnItem open. The item list picks the
            ' widget and presses OK. The viewer records the report name and its "key = value"
            ' parameters, then closes. Other dialogs are refused with False.
            DialogHandler = Function(d)
                                If TypeOf d Is frmLOVItem Then
                                    Dim g = CType(d, frmLOVItem).LOVDataGridView
                                    g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "H10 Widget").Cells(1)
                                    CType(d, frmLOVItem).OKbtn.PerformClick()
                                    Return True
                                ElseIf TypeOf d Is frmReport_INVViewer Then
                                    Dim rep = CType(d, frmReport_INVViewer).crvMain.Report
                                    viewed = rep.Name & vbLf & String.Join(vbLf, rep.ParameterValues.Select(Function(p) p.Key & " = " & Convert.ToString(p.Value)))
                                    d.Close()
                                    Return True
                                End If
                                Return False
                            End Function
            ' The item filter is first typed by key; btnItem is tested further down.
            OnUi(Sub() f.txtFromItem.Text = CStr(itemPk))
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() f.btnRunReport.PerformClick()))
            Assert.Empty(msgs)
            Assert.Contains("h10all", viewed)
            Assert.Contains("p_FromDate = " & DayH10.ToString(), viewed)
            Assert.Contains("p_FromItem = " & itemPk, viewed)
            ' straight to the chosen printer, with the margins in twips
            OnUi(Sub()
                     ' The printer is added to the list so it can be chosen. Its output lands
                     ' under Printer\H10Printer.
                     f.Printers_CMB.Items.Add("H10Printer")
                     f.Printers_CMB.SelectedItem = "H10Printer"
                     f.PrintDirectly_CHK.Checked = True
                     f.Margin_CHK.Checked = True
                     ' The expected 567 twips equals 10 mm at 1440 twips per inch.
                     f.LeftM_NUD.Value = 10
                     f.btnRunReport.PerformClick()
                 End Sub)
            Dim printed = NewPrint("H10Printer", before, "h10all")
            ' An empty to-filter takes its from-value (item, customer), and an empty to-sale takes
            ' the "ZZZZZZZZZZZZ" upper bound. Job status index 1 prints as Completed.
            For Each p In {"p_StoreID = " & g_Store_ID, "p_ToItem = " & itemPk, "FromCustomer = 77", "ToCustomer = 77", "FromSale = A1-5", "ToSale = ZZZZZZZZZZZZ", "p_Qty = 2", "p_JobStatus = Completed", "Margins (twips): left 567"}
                Assert.Contains(p, printed)
            Next
            ' the item filter is picked from the item list
            OnUi(Sub() f.txtFromItem.Text = "")
            ' The list dialog is answered by DialogHandler, which writes the picked item's key
            ' back into txtFromItem.
            OnUi(Sub() f.btnItem.PerformClick())
            Settle()
            Assert.Equal(CStr(itemPk), OnUi(Function() f.txtFromItem.Text))
            ' a report of the list prints the figures of the day's sales
            InsertSale("H10D-R", DayH10.AddDays(20).AddHours(9), 75, 0, 0, "admin")
            OnUi(Sub()
                     ' Report 2 prints to H10Printer as rpt_Sale_N1, limited to DayH10 + 20, the
                     ' day of the H10D-R sale.
                     f.lbReports.SelectedValue = 2
                     f.dtpFromDate.Value = DayH10.AddDays(20)
                     f.dtpToDate.Value = DayH10.AddDays(20)
                     f.btnRunReport.PerformClick()
                 End Sub)
            Dim sales = NewPrint("H10Printer", before, "rpt_Sale_N1")
            Assert.Contains("H10D-R", sales)
            ' The regex skips two lines after the Totals line and then expects the columns 1, 0
            ' and 75. Carriage returns are stripped first, so "." cannot run past a line end.
            Assert.Matches("Totals[^\n]*\n.*\n.*\n *1 +\| +0 +\| 75 ", sales.Replace(vbCr, ""))
            ' a listed report whose row is gone runs with no file and no filters
            OnUi(Sub() f.lbReports.SelectedValue = 990)
            ' The row goes after the report is selected. The run that follows is checked only for
            ' returning.
            LocalScalar("delete from rps_rep where rep_id = 990")
            OnUi(Sub() f.btnRunReport.PerformClick())
        Finally
            ' Clearing the handler keeps later tests' dialogs from being answered by this one.
            DialogHandler = Nothing
            OnUi(Sub() If f IsNot Nothing Then f.Close())
            LocalScalar("delete from rps_rep where rep_id = 990")
            LocalScalar("delete from rps_item where item_name = 'H10 Widget'")
        End Try
    End Sub

    <Fact>
    Public Sub UserSalesListsUnpaidSalesWithTotalsAndMarksTickedOnesPaid()
        Assert.NotNull(LogIn("admin", "admin123"))
        LocalScalar("delete from rps_sale where sale_num like 'H10U-%'")
        ' The window is 09:00 to 10:00 today. H10U-4, five hours later, falls outside it.
        Dim t0 = Today.AddHours(9)
        InsertSale("H10U-1", t0.AddMinutes(5), 100, 0, 0, "h10cashier")
        InsertSale("H10U-2", t0.AddMinutes(10), 20, 30, 0, "h10cashier")
        ' mfactor -1 makes H10U-3 a return.
        InsertSale("H10U-3", t0.AddMinutes(15), 10, 0, 0, "h10cashier", -1)
        InsertSale("H10U-4", t0.AddHours(5), 999, 0, 0, "h10cashier")
        InsertSale("H10U-5", t0.AddMinutes(1), 0, 5, 0, "h10cashier")
        ' H10U-5 has no cash value at all, only card.
        LocalScalar("update rps_sale set sale_paidcash = null where sale_num = 'H10U-5'")
        Dim f As UserSalesFRM = Nothing
        Try
            OnUi(Sub()
                     f = New UserSalesFRM
                     f.Show()
                     f.ComboBox1.SelectedItem = "h10cashier"
                     f.dtpFromDate.Value = Today
                     f.dtpToDate.Value = Today
                     f.dtpFromTime.Value = t0
                     f.dtpToTime.Value = t0.AddHours(1)
                     f.Show_SS_BTN.PerformClick()
                 End Sub)
            ' Rows come newest first: 09:15, 09:10, 09:05, then 09:01.
            Assert.Equal({"H10U-3", "H10U-2", "H10U-1", "H10U-5"}, OnUi(Function() f.Sale_DGV.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(2).Value)).ToArray()))
            ' Total 100 + 50 - 10 + 5 = 145. Cash 100 + 20 - 10 + 0 = 110, with the return
            ' negative and the missing cash counted as 0. Card 30 + 5 = 35.
            Assert.Equal({"Total: 145", "Cash: 110", "Card: 35", "Entries: 4"}, OnUi(Function() {f.TotalSale_SS1_LBL.Text, f.CashSale_SS1_LBL.Text, f.CardSale_SS1_LBL.Text, f.Entries_SS1_LBL.Text}))
            ' The return's amount shows as -10.
            Assert.Equal(-10D, OnUi(Function() CDec(f.Sale_DGV.Rows(0).Cells(4).Value)))
            ' Row 2 is H10U-1 in the order above; only that sale is ticked.
            OnUi(Sub() f.Sale_DGV.Rows(2).Cells(1).Value = True)
            AnsweringYes(Sub() f.Paid_BTN.PerformClick())
            Assert.Equal(1, CInt(LocalScalar("select sale_cashierpaid from rps_sale where sale_num = 'H10U-1'")))
            Assert.Equal(0, CInt(LocalScalar("select sale_cashierpaid from rps_sale where sale_num = 'H10U-2'")))
            ' The paid sale drops out of the list, leaving three rows.
            Assert.Equal(3, OnUi(Function() f.Sale_DGV.Rows.Count))
        Finally
            OnUi(Sub() If f IsNot Nothing Then f.Close())
            LocalScalar("delete from rps_sale where sale_num like 'H10U-%'")
        End Try
    End Sub

    ''' <summary>
    ''' The grid's new row is skipped, so only real rows count.
    ''' </summary>
    Private Shared Function GridColumn(g As DataGridView, col As Integer) As String()
        Return OnUi(Function() g.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(col).Value)).ToArray())
    End Function

    <Fact>
    Public Sub PickListsListFilterAndReturnThePick()
        SetUpAccounts()
        LocalScalar("delete from rps_emp where emp_id in (9101, 9102)")
        LocalScalar("insert into rps_emp (emp_id, emp_code, emp_name) values (9101, 'E91', 'Huda'), (9102, 'E92', 'Omar')")
        Dim c As frmLOVChart = Nothing
        Dim e As frmLOVemp = Nothing
        Try
            OnUi(Sub()
                     c = New frmLOVChart
                     c.Show()
                 End Sub)
            ' Column 1 of the chart list holds account codes.
            Assert.Contains("H10C", GridColumn(c.Rps_ChartOfAccountDataGridView, 1))
            OnUi(Sub() c.FindChCodeTextBox.Text = "H10E")
            Settle()
            ' Typing a code filters the list down to that one account.
            Assert.Equal({"H10E"}, GridColumn(c.Rps_ChartOfAccountDataGridView, 1))
            OnUi(Sub() c.OKbtn.PerformClick())
            ' OK keeps the picked code and description, sets the user action to 1 and hides the
            ' form.
            Assert.Equal({"H10E", "H10 Fuel", "1", "False"}, OnUi(Function() {c.ch_Code_LOV, c.ch_Desc_LOV, CStr(c.mUserAction), CStr(c.Visible)}))
            ' A typed wildcard is looked for as text.
            OnUi(Sub() c.FindChCodeTextBox.Text = "H10*")
            Assert.Empty(GridColumn(c.Rps_ChartOfAccountDataGridView, 1))
            OnUi(Sub()
                     e = New frmLOVemp
                     e.Show()
                 End Sub)
            ' Intersect keeps only the two test employees, in the grid's order, since other
            ' employees may exist.
            Assert.Equal({"Huda", "Omar"}, GridColumn(e.Rps_EmpDataGridView, 0).Intersect({"Huda", "Omar"}).ToArray())
            ' A lowercase fragment of the second name finds it, so the name filter matches part of
            ' the name regardless of case.
            OnUi(Sub() e.FindChDescTextBox.Text = "oma")
            Settle()
            Assert.Equal({"Omar"}, GridColumn(e.Rps_EmpDataGridView, 0))
            ' The code filter gives the first employee even with the name text still in its box,
            ' so the two filters are not combined.
            OnUi(Sub() e.FindChCodeTextBox.Text = "E91")
            Settle()
            Assert.Equal({"Huda"}, GridColumn(e.Rps_EmpDataGridView, 0))
            OnUi(Sub() e.OKbtn.PerformClick())
            ' The pick returns the employee's id and name, with the user action set to 1 and the
            ' form hidden.
            Assert.Equal({"9101", "Huda", "1", "False"}, OnUi(Function() {e.Emp_ID_LOV, e.Emp_Name_LOV, CStr(e.UserAction_LOV), CStr(e.Visible)}))
        Finally
            OnUi(Sub()
                     If c IsNot Nothing Then c.Close()
                     If e IsNot Nothing Then e.Close()
                 End Sub)
            ' The test employees are deleted even when an assertion failed.
            LocalScalar("delete from rps_emp where emp_id in (9101, 9102)")
        End Try
    End Sub
End Class
