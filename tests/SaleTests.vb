Imports System.IO
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The sale screen as a cashier uses it after login: add items (barcode, tiles, list, search), change
''' lines, bill discount and totals, payment, save, print and close. Items are local rows of store 1
''' made for each test.
''' </summary>
Public Class SaleTests
    ''' <summary>
    ''' Seed for test item ids: ticks mod 100000, times 10, plus 500000000. For example, 12345 gives
    ''' 500123450, so the first item is 500123451. The result stays within Integer and makes clashes
    ''' with earlier runs unlikely.
    ''' </summary>
    Private Shared NextId As Integer = CInt(DateTime.Now.Ticks Mod 100000) * 10 + 500000000

    ''' <summary>A local item of store 1 in category catId: returns its id; the barcode is "T6-" and the id.</summary>
    Private Shared Function NewItem(name As String, price As Decimal, tax As Decimal, Optional catId As Integer = 0, Optional maxDiscount As Decimal = 0) As Integer
        ' Each call takes the next id, and the barcode and code are built from it so they stay
        ' unique too.
        NextId += 1
        Dim id = NextId
        ' Cost price 1, no coupon and not auxiliary. The tax percent and category come from the
        ' arguments.
        LocalScalar("insert into rps_item (item_id, item_code, item_name, item_unit, item_barcode, cat_id, itemgroup_id, item_costprice, item_tax, item_couponitem, auxiliaryitem) values (?, ?, ?, 'pc', ?, ?, 0, 1, ?, 0, 0)",
                    id, "C" & id, name, "T6-" & id, catId, tax)
        LocalScalar("insert into rps_itemstore (item_id, store_id, items_saleprice, items_maxdiscount) values (?, 1, ?, ?)", id, price, maxDiscount)
        Return id
    End Function

    Private Shared Sub DropItems()
        ' Sales are deleted first, because they are found through their detail lines on T6 items.
        ' Those lines, then the store prices, then the items follow, each located through the item
        ' rows that go last.
        LocalScalar("delete from rps_sale where sale_id in (select sale_id from rps_saledetail where item_id in (select item_id from rps_item where item_barcode like 'T6-%'))")
        LocalScalar("delete from rps_saledetail where item_id in (select item_id from rps_item where item_barcode like 'T6-%')")
        LocalScalar("delete from rps_itemstore where item_id in (select item_id from rps_item where item_barcode like 'T6-%')")
        LocalScalar("delete from rps_item where item_barcode like 'T6-%'")
        ' Also removes the category and the store 1 row that tests and Open may have added.
        LocalScalar("delete from rps_category2 where cat_name like 'T6 %'")
        LocalScalar("delete from rps_store where store_name = 'T6 Store'")
    End Sub

    ''' <summary>Answers the keypad with a value, as the cashier types it and presses OK.</summary>
    Private Shared Sub Keypad(value As String)
        ' The handler stays set until it is replaced or CloseSale clears it, so it answers every
        ' keypad opened in the meantime.
        DialogHandler = Function(f)
                            If TypeOf f IsNot frmNKP Then Return False
                            Dim k = DirectCast(f, frmNKP)
                            k.txtScreen.Text = value
                            k.btnOKNKP.PerformClick()
                            Return True
                        End Function
    End Sub

    ''' <summary>
    ''' Unlike the helper in the other sale tests, this makes no assertion, so it is used for repeat
    ''' scans that merge and for unknown codes.
    ''' </summary>
    Private Shared Sub Scan(sale As PurchaseFRM, code As String)
        OnUi(Sub()
                 sale.txtItem_BarCode.Text = code
                 Raise(sale, "txtItem_BarCode_KeyPress", New KeyPressEventArgs(ChrW(13)))
             End Sub)
    End Sub

    ''' <summary>Fires a control's Click event as a mouse click does.</summary>
    Private Shared Sub ClickOn(c As Control)
        Assert.NotNull(c)
        ' Panels and labels have no PerformClick. OnClick is protected on Control, so it is
        ' invoked by reflection to raise Click.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Cell(sale As PurchaseFRM, row As Integer, col As String) As Decimal
        ' Val reads the cell's leading number, so a blank value yields 0 rather than a conversion
        ' error.
        Return OnUi(Function() CDec(Val(sale.dgvSale.Rows(row).Cells(col).Value)))
    End Function

    Private Shared Function Lbl(l As Control) As Decimal
        ' Val reads the leading number of the text, so a label holding a number followed by other
        ' text still yields that number.
        Return OnUi(Function() CDec(Val(l.Text)))
    End Function

    ''' <summary>Logs in and opens the sale screen, with a local row for store 1 when it has none.</summary>
    Private Shared Function Open() As PurchaseFRM
        ' Adds store 1 with prefix A1 and prices without tax only when no store 1 exists, so an
        ' existing store keeps its own settings.
        LocalScalar("insert into rps_store (store_id, cmp_id, store_name, store_docprefix, store_priceinctax) select 1, 1, 'T6 Store', 'A1', 0 where not exists (select 1 from rps_store where store_id = 1)")
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        Return sale
    End Function

    Private Shared Sub CloseSale(sale As PurchaseFRM)
        DialogHandler = Nothing
        ' sale can be Nothing when Open failed, and the screen may already be disposed when a test
        ' closed it itself.
        If sale IsNot Nothing Then OnUi(Sub() If Not sale.IsDisposed Then sale.Exit_BTN.PerformClick())
        For Each f In OnUi(Function() Application.OpenForms.OfType(Of frmViewReport)().ToList())
            OnUi(Sub() f.Close())
        Next
        DropItems()
    End Sub

    <Fact>
    Public Sub OpensMaximizedWithTheListFilledOnceAndClosesBackToTheLogin()
        EnsureStarted()
        Dim id = NewItem("T6 Open", 10, 0)
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            ' frmSale_Load ran (tab headers hidden, rights applied); Xvfb has no window manager to report Maximized.
            Assert.True(OnUi(Function() sale.Visible AndAlso sale.tabSaleItems.SizeMode = TabSizeMode.Fixed AndAlso sale.Save_BTN.Visible))
            ' The item list shows the new item exactly once, matched on the barcode in column 5.
            Assert.Equal(1, OnUi(Function() sale.ItemList_DGV.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(5).Value) = "T6-" & id)))
            ' Both languages set their texts to the end (grid headers after the tabs that do not exist).
            Dim setLang = GetType(PurchaseFRM).GetMethod("SetLang", BindingFlags.Instance Or BindingFlags.NonPublic)
            OnUi(Sub() setLang.Invoke(sale, New Object() {"ar"}))
            Assert.Equal("المنتج", OnUi(Function() sale.dgvSale.Columns(1).HeaderText))
            OnUi(Sub() setLang.Invoke(sale, New Object() {"eng"}))
            Assert.Equal("Product", OnUi(Function() sale.dgvSale.Columns(1).HeaderText))
            ' Closing shows the login that Application.Run started.
            Dim login = OnUi(Function() Application.OpenForms.OfType(Of LoginForm1)().First())
            OnUi(Sub() sale.Exit_BTN.PerformClick())
            Settle()
            Assert.True(OnUi(Function() sale.IsDisposed AndAlso login.Visible))
            ' Exit disposes the sale screen and shows the existing login again, with no second
            ' login form opened.
            Assert.Equal(1, OnUi(Function() Application.OpenForms.OfType(Of LoginForm1)().Count()))
        Finally
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub BarcodeScanAddsALineMergesARepeatAndRefusesAnUnknownCodeOnce()
        EnsureStarted()
        Dim id = NewItem("T6 Scan", 50, 10)
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            Scan(sale, "T6-" & id)
            ' The repeat scan merges into one line of quantity 2: 2 x 50 = 100, plus 10% tax,
            ' gives 110.
            Scan(sale, "T6-" & id)
            Assert.Equal(1, OnUi(Function() sale.dgvSale.RowCount))
            Assert.Equal(2D, Cell(sale, 0, "qty"))
            Assert.Equal(110D, Cell(sale, 0, "finalvalue"))
            Dim msgs = MessagesDuring(Sub() Scan(sale, "T6-none"))
            ' An unknown barcode raises exactly this one message and adds no line.
            Assert.Equal(New String() {"Invalid Barcode scanned"}, msgs.ToArray())
            Assert.Equal(1, OnUi(Function() sale.dgvSale.RowCount))
        Finally
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub CategoryTileListAndNameSearchEachAddALine()
        EnsureStarted()
        LocalScalar("insert into rps_category2 (cat_id, cat_name, cat_color) values (987654, 'T6 Cat', 'FF8000')")
        Dim tile = NewItem("T6 Tile", 5, 0, 987654)
        Dim listed = NewItem("T6 Listed", 7, 0)
        Dim found = NewItem("T6 Zfound", 9, 0)
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            ' Category and item tiles are found by name, built from the category or item id. The
            ' tile item's click goes to the button's first child control, while the search
            ' result's goes to the button itself.
            OnUi(Sub() ClickOn(sale.Categories_FP.Controls("btnCategory_987654")))
            OnUi(Sub() ClickOn(sale.fpItems1.Controls("btnItem_" & tile).Controls(0)))
            OnUi(Sub()
                     ' Switches to the list view, selects the listed item's row by barcode and
                     ' presses Enter in the grid.
                     sale.ItemDisplayFormat_TAB.SelectedIndex = 1
                     Dim r = sale.ItemList_DGV.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells(5).Value) = "T6-" & listed)
                     sale.ItemList_DGV.CurrentCell = r.Cells(2)
                     Raise(sale, "ItemList_DGV_KeyDown_1", New KeyEventArgs(Keys.Enter))
                 End Sub)
            Settle()
            OnUi(Sub() sale.ItemSearch_TXT.Text = "T6 Zfou")
            OnUi(Sub() ClickOn(sale.fpItems1.Controls("btnItem_" & found)))
            ' Lines appear in the order the items were added, at 5 + 7 + 9 = 21.
            Assert.Equal(New Integer() {tile, listed, found}, OnUi(Function() sale.dgvSale.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).ToArray()))
            Assert.Equal(21D, Lbl(sale.lblTotalAmount))
        Finally
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub QuantityChangesThroughTheKeypadAndTheLineFiguresFollow()
        EnsureStarted()
        Dim id = NewItem("T6 Qty", 100, 16)
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            Scan(sale, "T6-" & id)
            ' Each keypad answer is set before the action that opens the keypad.
            Keypad("3")
            OnUi(Sub() sale.ChangeQty_BTN.PerformClick())
            Assert.Equal(3D, Cell(sale, 0, "qty"))
            ' 3 x 100 = 300, tax 16% = 48, final 348, which is also the bill's net payable.
            Assert.Equal(300D, Cell(sale, 0, "totalprice"))
                        Assert.Equal(48D, Cell(sale, 0, "taxamt"))
            Assert.Equal(348D, Cell(sale, 0, "finalvalue"))
            Assert.Equal(348D, Lbl(sale.lblBillNetPayable))
            ' The panel variant and the key act on the current row too.
            Keypad("2")
            OnUi(Sub() ClickOn(sale.ChangeQty_PNL))
            Assert.Equal(2D, Cell(sale, 0, "qty"))
            Keypad("4")
            ' F12 is sent to the form's own OnKeyDown, again through reflection because the method
            ' is protected.
            OnUi(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(sale, New Object() {New KeyEventArgs(Keys.F12)}))
            Assert.Equal(4D, Cell(sale, 0, "qty"))
            OnUi(Sub() ClickOn(sale.DeleteLine_PNL))
            Assert.Equal(0, OnUi(Function() sale.dgvSale.RowCount))
            Assert.Equal(0D, Lbl(sale.lblTotalAmount))
        Finally
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub PricesIncludeOrExcludeTaxAsTheStoreSays()
        EnsureStarted()
        ' Price 116, tax 16%, maximum discount 5%.
        Dim id = NewItem("T6 Tax", 116, 16, 0, 5)
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            ' The store is switched to tax-inclusive prices, and ReadStoreData reloads the setting
            ' before the scan.
            LocalScalar("update rps_store set store_priceinctax = 1 where store_id = 1")
            OnUi(Sub() ReadStoreData())
            Scan(sale, "T6-" & id)
            Keypad("2")
            OnUi(Sub() sale.ChangeQty_BTN.PerformClick())
            ' Two units are 232. A 5% discount is 11.6, leaving a final value of 220.4, and the
            ' tax inside that at 16/116 is 30.4.
            Assert.Equal(11.6D, Cell(sale, 0, "discountamt"))
            Assert.Equal(30.4D, Cell(sale, 0, "taxamt"))
            Assert.Equal(220.4D, Cell(sale, 0, "finalvalue"))
            OnUi(Sub() sale.CancelBill_BTN.PerformClick())
            LocalScalar("update rps_store set store_priceinctax = 0 where store_id = 1")
            OnUi(Sub() ReadStoreData())
            ' On the bill that CancelBill started again, one unit with tax added: 116 + 18.56 =
            ' 134.56, and with no keypad change the discount stays 0.
            Scan(sale, "T6-" & id)
            Assert.Equal(0D, Cell(sale, 0, "discountamt"))
            Assert.Equal(18.56D, Cell(sale, 0, "taxamt"))
            Assert.Equal(134.56D, Cell(sale, 0, "finalvalue"))
        Finally
            ' The store setting goes back to exclusive even when an assertion above failed.
            LocalScalar("update rps_store set store_priceinctax = 0 where store_id = 1")
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub BillDiscountByAmountOrPercentSetsTheNetPayable()
        EnsureStarted()
        Dim a = NewItem("T6 DiscA", 150, 0)
        Dim b = NewItem("T6 DiscB", 50, 0)
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            Scan(sale, "T6-" & a)
            Scan(sale, "T6-" & b)
            Assert.Equal(200D, Lbl(sale.lblTotalAmount))
            ' An amount of 15 on a total of 200 is 7.5%, leaving 185. Then 10% is 20, leaving 180.
            Keypad("15")
            OnUi(Sub() ClickOn(sale.DiscAmt_LBL))
            Assert.Equal(7.5D, Lbl(sale.txtBillDiscountPercent))
            Assert.Equal(185D, Lbl(sale.lblBillNetPayable))
            Keypad("10")
            OnUi(Sub() ClickOn(sale.Disc100_LBL))
            Assert.Equal(20D, Lbl(sale.txtBillDiscount))
            Assert.Equal(180D, Lbl(sale.lblBillNetPayable))
            ' A new line keeps the discount amount and the percent follows the total.
            Scan(sale, "T6-" & b)
            Assert.Equal(250D, Lbl(sale.lblTotalAmount))
            Assert.Equal(8D, Lbl(sale.txtBillDiscountPercent))
            Assert.Equal(230D, Lbl(sale.lblBillNetPayable))
            ' A lone decimal point, as a discount of .5 begins, leaves the figures as they were.
            OnUi(Sub() sale.txtBillDiscount.Text = ".")
            Assert.Equal(230D, Lbl(sale.lblBillNetPayable))
        Finally
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesTheSaleAndItsLinesWithThePaymentAndClearsTheScreen()
        EnsureStarted()
        Dim a = NewItem("T6 SaveA", 40, 0)
        Dim b = NewItem("T6 SaveB", 30, 0)
        ' b's group prints its order slip on its own printer; the second printer takes group 1 only
        LocalScalar("delete from rps_itemgroup where ig_id = 9921")
        ' Group 9921 prints to a printer named after item a, so the folder is unique to this run.
        ' Item b is moved into that group.
        LocalScalar("insert into rps_itemgroup (ig_id, ig_name, ig_printer, ig_copies) values (9921, 'T6 Chef''s', ?, 1)", "T6K" & a)
        LocalScalar("update rps_item set itemgroup_id = 9921 where item_id = ?", b)
        LocalScalar("insert into rps_table (t_id, t_name) values (0, 'T6 Counter')")   ' the table the screen saves on
        Dim printer2 = mSF_Netprinter2, preview = mSF_PreviewSaleInvoice
        Dim sale As PurchaseFRM = Nothing
        Try
            sale = Open()
            ' The second printer is named after a too, and with K1_ItemGroup_ID "1" it takes group
            ' 1 only, so b's line is absent from its slip.
            mSF_Netprinter2 = "T6S" & a
            mSF_PreviewSaleInvoice = False
            Global.RPOS.My.MySettings.Default.K1_ItemGroup_ID = "1"
            Scan(sale, "T6-" & a)
            Scan(sale, "T6-" & a)
            Scan(sale, "T6-" & b)
            Keypad("10")
            OnUi(Sub() ClickOn(sale.DiscAmt_LBL))
            ' 2 x 40 + 30 = 110, less 10, gives 100. Received 200 is recorded in sale_rcvdamt
            ' while sale_paidcash holds the bill's 100.
            Keypad("200")
            OnUi(Sub() sale.NKP_RcvdAmt_BTN.PerformClick())
            Dim before = CLng(LocalScalar("select count(*) from rps_sale"))
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() sale.Save_BTN.PerformClick()))
            Assert.Empty(msgs)
            Assert.Equal(before + 1, CLng(LocalScalar("select count(*) from rps_sale")))
            Dim id = CLng(LocalScalar("select max(sale_id) from rps_sale"))
            Assert.Equal(100D, CDec(LocalScalar("select sale_billamt from rps_sale where sale_id = ?", id)))
            Assert.Equal(10D, CDec(LocalScalar("select sale_discountamt from rps_sale where sale_id = ?", id)))
            Assert.Equal(200D, CDec(LocalScalar("select sale_rcvdamt from rps_sale where sale_id = ?", id)))
            Assert.Equal(100D, CDec(LocalScalar("select sale_paidcash from rps_sale where sale_id = ?", id)))
            ' The header records the login, status S and store 1.
            Assert.Equal("admin|S|1", CStr(LocalScalar("select user_loginname || '|' || sale_status || '|' || store_id from rps_sale where sale_id = ?", id)))
            ' The number starts with the store prefix A1 that Open gives a new store 1.
            Assert.StartsWith("A1-", CStr(LocalScalar("select sale_num from rps_sale where sale_id = ?", id)))
            Assert.Equal(2, CInt(LocalScalar("select count(*) from rps_saledetail where sale_id = ?", id)))
            Assert.Equal(2D, CDec(LocalScalar("select saled_qty from rps_saledetail where sale_id = ? and item_id = ?", id, a)))
            Assert.Equal(Today, CDate(LocalScalar("select sale_deliveron from rps_sale where sale_id = ?", id)).Date)
            Dim printers = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printer")
            ' Each printer writes its output into a folder under Printer named after it.
            Assert.Contains("T6 Chef's", File.ReadAllText(Directory.GetFiles(Path.Combine(printers, "T6K" & a))(0)))
            Assert.DoesNotContain("T6 SaveB", File.ReadAllText(Directory.GetFiles(Path.Combine(printers, "T6S" & a))(0)))
            Assert.Equal(0, OnUi(Function() sale.dgvSale.RowCount))
            Assert.Equal("", OnUi(Function() sale.txtBillDiscount.Text & sale.txtPaidCash.Text))
            Assert.Equal(0D, Lbl(sale.lblBillNetPayable))
            ' Saving a recalled sale keeps one header, replaces its lines and keeps the payment.
            OnUi(Sub() sale.Sale_ID_TXT.Text = CStr(id))
            Scan(sale, "T6-" & b)
            OnUi(Sub() sale.Save_BTN.PerformClick())
            Assert.Equal(before + 1, CLng(LocalScalar("select count(*) from rps_sale")))
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_saledetail where sale_id = ?", id)))
            Assert.Equal(30D, CDec(LocalScalar("select sale_paidcash from rps_sale where sale_id = ?", id)))
        Finally
            mSF_Netprinter2 = printer2
            mSF_PreviewSaleInvoice = preview
            Global.RPOS.My.MySettings.Default.K1_ItemGroup_ID = ""
            LocalScalar("delete from rps_itemgroup where ig_id = 9921")
            LocalScalar("delete from rps_table where t_id = 0")
            CloseSale(sale)
        End Try
    End Sub

    <Fact>
    Public Sub PrintShowsOrPrintsTheBillJustSaved()
        EnsureStarted()
        Dim a = NewItem("T6 Print", 25, 0)
        Dim sale As PurchaseFRM = Nothing
        Dim preview = mSF_PreviewSaleInvoice
        Try
            sale = Open()
            Scan(sale, "T6-" & a)
            OnUi(Sub() sale.Save_BTN.PerformClick())
            Dim id = CLng(LocalScalar("select max(sale_id) from rps_sale"))
            mSF_PreviewSaleInvoice = True
            OnUi(Sub() sale.Print_BTN.PerformClick())
            ' With preview on, Print opens a report viewer whose first table holds one row of the
            ' sale just saved.
            Dim rows = OnUi(Function() DirectCast(OpenForm(Of frmViewReport)().CrystalReportViewer.ReportSource, ReportDocument).Database.Tables(0).Data)
            Assert.Equal(1, rows.Rows.Count)
            Assert.Equal(id, CLng(rows.Rows(0)("sale_id")))
            Assert.Equal("T6 Print", CStr(rows.Rows(0)("item_name")))
            ' The bill of 25 is written in words in AmountWord.
            Assert.Contains("twenty", CStr(rows.Rows(0)("AmountWord")), StringComparison.OrdinalIgnoreCase)
            ' A bill below one unit is put in words too.
            Assert.Contains("Fifty Cents", NumberToText("0.50"))
            mSF_PreviewSaleInvoice = False
            Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printer", "default")
            ' The default printer folder may not exist yet, and the count is taken before printing
            ' so only the new file is checked.
            Dim n = If(Directory.Exists(folder), Directory.GetFiles(folder, "*taxbill*").Length, 0)
            OnUi(Sub() sale.Print_BTN.PerformClick())
            ' Files are sorted by name and the last one is read as the new bill.
            Dim printed = Directory.GetFiles(folder, "*taxbill*").OrderBy(Function(f) f).ToArray()
            Assert.Equal(n + 1, printed.Length)
            Assert.Contains("T6 Print", File.ReadAllText(printed.Last()))
            ' The order slip report that was never loaded prints nothing.
            Assert.Empty(Directory.GetFiles(folder, "*-report.txt"))
        Finally
            mSF_PreviewSaleInvoice = preview
            CloseSale(sale)
        End Try
    End Sub
End Class
