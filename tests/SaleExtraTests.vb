Imports System.IO

''' <summary>
''' The sale screen's further jobs (issue 7): customers, sale return, recalling a sale, promotions,
''' coupons and holding a bill, through the screen's own controls; plus the promotion rule.
''' </summary>
Public Class SaleExtraTests
    Private Const ItemA As Long = 970001   ' H7A, 10.00
    Private Const ItemB As Long = 970002   ' H7B, 10.00
    Private Const ItemC As Long = 970003   ' H7C, 50.00, a coupon item

    ''' <summary>
    ''' Returns a logged-in sale screen with the three test items in store 1 and a cleared bill.
    ''' Each object array holds id, code (also used as name suffix and barcode), sale price and
    ''' coupon flag. Items are inserted only when their id is missing, so a run that left rows
    ''' behind does not fail on a duplicate key.
    ''' </summary>
    Private Shared Function OpenScreen() As PurchaseFRM
        EnsureStarted()
        Dim s = LogIn("admin", "admin123")
        Assert.NotNull(s)
        For Each it In {New Object() {ItemA, "H7A", 10, 0}, New Object() {ItemB, "H7B", 10, 0}, New Object() {ItemC, "H7C", 50, 1}}
            If CInt(LocalScalar("select count(*) from rps_item where item_id = ?", it(0))) = 0 Then
                LocalScalar("insert into rps_item (item_id, item_code, item_name, item_unit, item_barcode, item_tax, item_couponitem, cat_id, itemgroup_id) values (?, ?, ?, 'pc', ?, 0, ?, 0, 0)", it(0), it(1), "Item " & it(1), it(1), it(3))
                LocalScalar("insert into rps_itemstore (item_id, store_id, items_saleprice) values (?, 1, ?)", it(0), it(2))
            End If
        Next
        ' Empties the grid and the recalled sale id, and sets the return button's tag to "S", so
        ' every test starts on a new plain sale whatever the last test left.
        OnUi(Sub()
                 s.dgvSale.Rows.Clear()
                 s.Sale_ID_TXT.Text = ""
                 s.SaleReturn_BTN.Tag = "S"
             End Sub)
        Return s
    End Function

    ''' <summary>Leaves the screen by its Exit button, with the previews it opened and the test items.</summary>
    Private Shared Sub CloseScreen(s As PurchaseFRM)
        ' Clears any dialog answer first, so a handler set by a test cannot act on dialogs raised
        ' while the screen closes.
        DialogHandler = Nothing
        OnUi(Sub() If Not s.IsDisposed Then s.Exit_BTN.PerformClick())
        ' Report previews are collected into a list before closing, because closing a form changes
        ' Application.OpenForms while it is being enumerated.
        For Each f In OnUi(Function() Application.OpenForms.OfType(Of frmViewReport)().ToList())
            OnUi(Sub() f.Close())
        Next
        ' rps_itemstore rows go before their rps_item rows, which they refer to by item_id.
        LocalScalar("delete from rps_itemstore where item_id in (?, ?, ?)", ItemA, ItemB, ItemC)
        LocalScalar("delete from rps_item where item_id in (?, ?, ?)", ItemA, ItemB, ItemC)
    End Sub

    ''' <summary>
    ''' Scans a barcode and requires no message and exactly one new grid row. A repeat scan of an
    ''' item already on the bill would fail here, so each test scans an item at most once per bill.
    ''' </summary>
    Private Shared Sub Scan(s As PurchaseFRM, barcode As String)
        Dim n = OnUi(Function() s.dgvSale.Rows.Count)
        Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                 s.txtItem_BarCode.Text = barcode
                                                 Raise(s, "txtItem_BarCode_KeyPress", New KeyPressEventArgs(ChrW(13)))
                                             End Sub))
        Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
        Assert.Equal(n + 1, OnUi(Function() s.dgvSale.Rows.Count))
    End Sub

    ''' <summary>
    ''' Saves through the Save button and returns the new sale's id, found as the highest sale_id.
    ''' On an empty table max() is DBNull and counts as 0, so the first sale (id 1 when ids start at
    ''' 1) still passes the after &gt; before check. A recalled sale keeps its id, so this helper
    ''' cannot be used to save one.
    ''' </summary>
    Private Shared Function SaveBill(s As PurchaseFRM) As Long
        Dim before = CLng(If(TypeOf LocalScalar("select max(sale_id) from rps_sale") Is DBNull, 0, LocalScalar("select max(sale_id) from rps_sale")))
        Dim msgs = MessagesDuring(Sub() OnUi(Sub() s.Save_BTN.PerformClick()))
        Dim after = CLng(If(TypeOf LocalScalar("select max(sale_id) from rps_sale") Is DBNull, 0, LocalScalar("select max(sale_id) from rps_sale")))
        Assert.True(after > before, "no rps_sale row was saved: " & String.Join(" | ", msgs))
        Assert.Empty(msgs)
        Return after
    End Function

    ''' <summary>
    ''' Lists printer output files matching the pattern anywhere under the Printer folder. A missing
    ''' folder gives an empty array, so a count taken before the first print is 0.
    ''' </summary>
    Private Shared Function Printed(pattern As String) As String()
        Dim dir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printer")
        If Not Directory.Exists(dir) Then Return New String() {}
        Return Directory.GetFiles(dir, pattern, SearchOption.AllDirectories)
    End Function

    ''' <summary>
    ''' Adds an enabled store 1 promotion valid from fromDay to fromDay + 2 days around today. The
    ''' default -1 runs from yesterday to tomorrow, while fromDay 3 starts three days ahead. The
    ''' promo row is found again by max(promo_id), and its item row stores boughtItem in
    ''' promo_item_id and givenItem in item_id.
    ''' </summary>
    Private Shared Sub AddPromo(code As String, buy As Integer, getQty As Integer, same As String, rate As Decimal, boughtItem As Long, givenItem As Long, Optional store As Integer = 1, Optional enabled As Integer = 1, Optional fromDay As Integer = -1)
        LocalScalar("insert into rps_promo (promo_code, promo_name, store_id, promo_enabled, promo_startdate, promo_enddate, promo_buy, promo_get, promo_getsame, promo_getrate) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                    code, code, store, enabled, Today.AddDays(fromDay), Today.AddDays(fromDay + 2), buy, getQty, same, rate)
        LocalScalar("insert into rps_promoitem (promo_id, promo_item_id, item_id) values (?, ?, ?)", CLng(LocalScalar("select max(promo_id) from rps_promo")), boughtItem, givenItem)
    End Sub

    ''' <summary>
    ''' Promo items are deleted before their promotions, since they are found through the H7 promo
    ''' codes.
    ''' </summary>
    Private Shared Sub DropPromos()
        LocalScalar("delete from rps_promoitem where promo_id in (select promo_id from rps_promo where promo_code like 'H7%')")
        LocalScalar("delete from rps_promo where promo_code like 'H7%'")
    End Sub

    <Fact>
    Public Sub CustomerPickedInTheListOrTheSearchIsSavedWithTheBill()
        Dim s = OpenScreen()
        ' Inserted after the screen opened, so the customer list is filled again below to include
        ' it.
        LocalScalar("insert into rps_chartofaccount (ch_desc, ch_mobile, ch_address, ch_type2) values ('H7 Picked Customer', '0597000001', 'Street 7', 'cust')")
        Try
            OnUi(Sub()
                     s.Populate_Customer()
                     s.Customer_BTN.PerformClick()
                 End Sub)
            ' Layer2_PNL is the customer layer the customer button opens.
            Assert.True(OnUi(Function() s.Layer2_PNL.Visible))
            ' The picked customer's boxes and the search button are not under the grid.
            Assert.False(OnUi(Function() s.Cust_DGV.Bounds.IntersectsWith(s.Panel13.Bounds)))
            ' The name filter narrows what the grid shows; entering the row fills the bill's customer.
            OnUi(Sub() s.CustNameFilter_TXT.Text = "H7 Picked")
            ' The new-row placeholder is excluded from the count, so exactly one customer matches
            ' the name filter.
            Assert.Equal(1, OnUi(Function() s.Cust_DGV.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)))
            OnUi(Sub()
                     s.Cust_DGV.CurrentCell = s.Cust_DGV.Rows(0).Cells(1)
                     s.SelectCustomer_BTN.PerformClick()
                 End Sub)
            ' Entering the row fills the bill's cell number and closes the customer layer.
            Assert.Equal("0597000001", OnUi(Function() s.CustCell_TXT.Text))
            Assert.False(OnUi(Function() s.Layer2_PNL.Visible))
            Scan(s, "H7A")
            Dim id = SaveBill(s)
            ' The saved sale carries the customer's name and cell number, and cust_id holds the
            ' account's ch_pk.
            Assert.Equal("H7 Picked Customer", LocalScalar("select cust_name from rps_sale where sale_id = ?", id))
            Assert.Equal("0597000001", LocalScalar("select cust_cell from rps_sale where sale_id = ?", id))
            Assert.Equal(LocalScalar("select ch_pk from rps_chartofaccount where ch_mobile = '0597000001'"), LocalScalar("select cust_id from rps_sale where sale_id = ?", id))

            ' The search dialog: Select picks the filtered row; closing it again with X picks nothing.
            OnUi(Sub()
                     ' The filter is cleared so the full list is back before the search button is
                     ' used.
                     s.CustNameFilter_TXT.Text = ""
                     s.Customer_BTN.PerformClick()
                     s.Cust_DGV.CurrentCell = s.Cust_DGV.Rows(s.Cust_DGV.Rows.Count - 1).Cells(1)
                 End Sub)
            ' The handler answers only frmPartySearch and returns False for any other form. It
            ' presses Select only when the cell number narrows the result to one row.
            DialogHandler = Function(f)
                                If TypeOf f IsNot frmPartySearch Then Return False
                                Dim p = CType(f, frmPartySearch)
                                p.txtPhoneCell.Text = "0597000001"
                                If p.Rps_CustomerDataGridView.Rows.Count <> 1 Then Return False
                                p.btn_SelectItem.PerformClick()
                                Return True
                            End Function
            OnUi(Sub() s.btn_SearchCust.PerformClick())
            Assert.Equal("H7 Picked Customer", OnUi(Function() s.CustName_TXT.Text))
            ' This time a different customer is made current but the dialog is closed rather than
            ' selected, so the bill must keep the earlier customer and no message may appear.
            DialogHandler = Function(f)
                                If TypeOf f IsNot frmPartySearch Then Return False
                                Dim p = CType(f, frmPartySearch)
                                p.txtPhoneCell.Text = ""
                                p.Rps_CustomerDataGridView.CurrentCell = p.Rps_CustomerDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) <> "H7 Picked Customer").Cells(2)
                                f.Close()
                                Return True
                            End Function
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() s.btn_SearchCust.PerformClick()))
            Assert.Empty(msgs)
            Assert.Equal("H7 Picked Customer", OnUi(Function() s.CustName_TXT.Text))
        Finally
            DialogHandler = Nothing
            ' The layer is hidden before Exit, whatever state an assertion failure left it in.
            OnUi(Sub() s.Layer2_PNL.Visible = False)
            LocalScalar("delete from rps_chartofaccount where ch_mobile = '0597000001'")
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub NewCustomerTabAddsTheCustomerOncePerCellNumber()
        Dim s = OpenScreen()
        Try
            OnUi(Sub()
                     s.Customer_BTN.PerformClick()
                     s.NewCust_BTN.PerformClick()
                 End Sub)
            ' The new-customer button switches to the second tab, where Save stays disabled until
            ' the fields are filled.
            Assert.Equal(1, OnUi(Function() s.Customer_TAB.SelectedIndex))
            Assert.False(OnUi(Function() s.SaveCustTab_BTN.Enabled))
            Assert.Equal("Save", OnUi(Function() s.SaveCustTab_BTN.Text))
            ' Save is pressed twice with the same cell number, and the count below must still be
            ' 1.
            For i = 1 To 2
                OnUi(Sub()
                         s.txtCust_Name.Text = "H7 New Customer"
                         s.txtCust_PhoneCell.Text = "0597000002"
                         s.txtCust_Address.Text = "Road 2"
                         s.SaveCustTab_BTN.PerformClick()
                     End Sub)
            Next
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_chartofaccount where ch_type2 = 'cust' and ch_mobile = '0597000002' and ch_desc = 'H7 New Customer' and ch_address = 'Road 2'")))
            ' A save returns to the list tab, and the list already shows the new customer.
            Assert.Equal(0, OnUi(Function() s.Customer_TAB.SelectedIndex))
            Assert.Contains("H7 New Customer", OnUi(Function() s.Cust_DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()))
        Finally
            OnUi(Sub() s.Layer2_PNL.Visible = False)
            LocalScalar("delete from rps_chartofaccount where ch_mobile = '0597000002'")
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub ReturnIsSavedAsSrWithMinusFactorAndPrintsTheReturnSlip()
        Dim s = OpenScreen()
        ' The global print and preview flags are kept here and restored in Finally, since other
        ' tests read them.
        Dim print = mSF_PrintSaleInvoice, preview = mSF_PreviewSaleInvoice
        Try
            mSF_PrintSaleInvoice = True
            mSF_PreviewSaleInvoice = False
            OnUi(Sub() s.SaleReturn_BTN.PerformClick())
            Assert.Equal("SR", OnUi(Function() CStr(s.SaleReturn_BTN.Tag)))
            ' The count taken before saving lets the check below pass even when earlier runs left
            ' slips behind.
            Dim slips = Printed("*salereturn*").Length
            Scan(s, "H7B")
            Dim id = SaveBill(s)
            Assert.Equal("SR", LocalScalar("select sale_status from rps_sale where sale_id = ?", id))
            ' A return is stored with multiplication factor -1, whereas the plain sale inserted in
            ' the recall test uses 1.
            Assert.Equal(-1, CInt(LocalScalar("select sale_mfactor from rps_sale where sale_id = ?", id)))
            Assert.True(Printed("*salereturn*").Length > slips)
            OnUi(Sub() s.SaleReturn_BTN.PerformClick())
            Assert.Equal("S", OnUi(Function() CStr(s.SaleReturn_BTN.Tag)))
        Finally
            mSF_PrintSaleInvoice = print
            mSF_PreviewSaleInvoice = preview
            OnUi(Sub() s.SaleReturn_BTN.Tag = "S")
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub RecalledSaleIsEditedAndSavedOverItsOwnLines()
        Dim s = OpenScreen()
        ' A plain sale with a bill discount of 5 and no payment, found again by its unique number.
        LocalScalar("insert into rps_sale (sale_num, sale_date, store_id, sale_status, sale_discountamt, sale_paidcash, sale_paidcard, sale_paidvoucher, sale_rcvdamt, sale_mfactor) values ('H7-EDIT', ?, 1, 'S', 5, 0, 0, 0, 0, 1)", Today)
        Dim id = CLng(LocalScalar("select sale_id from rps_sale where sale_num = 'H7-EDIT'"))
        ' Opens the sales list and recalls the sale by typing its id and pressing Enter. OnKeyDown
        ' is protected on Control, so reflection raises KeyDown as a real key press would. The
        ' recall must switch to the Purchases tab and put the id in the sale id box.
        Dim recall = Sub()
                         ' Screens → Sales List, then the sale's id and Enter in its box.
                         OnUi(Sub()
                                  s.SalesList_MI.PerformClick()
                                  s.EditSale_TXT.Text = id.ToString
                                  GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(s.EditSale_TXT, New Object() {New KeyEventArgs(Keys.Enter)})
                              End Sub)
                         Assert.Same(s.Purchases, OnUi(Function() s.tabSaleItems.SelectedTab))
                         Assert.Equal(id.ToString, OnUi(Function() s.Sale_ID_TXT.Text))
                     End Sub
        Try
            LocalScalar("insert into rps_saledetail (sale_id, item_id, saled_qty, saled_rate, saled_value, saled_discountamt, promo_id, saled_taxpercent, saled_taxamt, saled_finalvalue, saled_extra, saled_parent_item, itemgroup_id) values (?, ?, 2, 10, 20, 0, 0, 0, 0, 20, 0, 0, 0)", id, ItemA)
            LocalScalar("insert into rps_saledetail (sale_id, item_id, saled_qty, saled_rate, saled_value, saled_discountamt, promo_id, saled_taxpercent, saled_taxamt, saled_finalvalue, saled_extra, saled_parent_item, itemgroup_id) values (?, ?, 1, 50, 50, 0, 0, 0, 0, 50, 0, 0, 0)", id, ItemC)
            ' Both lines count, less the bill discount; saved unchanged, the sale keeps that amount.
            recall()
            Assert.Equal({"2", "65"}, OnUi(Function() {CStr(s.dgvSale.Rows.Count), s.lblBillNetPayable.Text}))
            ' Save is pressed directly because SaveBill expects a new sale_id, and a recalled sale
            ' keeps its own.
            OnUi(Sub() s.Save_BTN.PerformClick())
            Settle()
            Assert.Equal(65D, CDec(LocalScalar("select sale_billamt from rps_sale where sale_id = ?", id)))
            recall()
            Scan(s, "H7B")
            OnUi(Sub() s.Save_BTN.PerformClick())
            Settle()
            ' The two original lines plus the scanned H7B line give three detail rows under the
            ' same sale, with no second header row.
            Assert.Equal(3, CInt(LocalScalar("select count(*) from rps_saledetail where sale_id = ?", id)))
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_saledetail where sale_id = ? and item_id = ?", id, ItemB)))
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_sale where sale_num = 'H7-EDIT'")))
            ' After saving the recalled sale the grid is empty again.
            Assert.Equal(0, OnUi(Function() s.dgvSale.Rows.Count))
        Finally
            LocalScalar("delete from rps_saledetail where sale_id = ?", id)
            LocalScalar("delete from rps_sale where sale_id = ?", id)
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub PromotionIsAppliedWhenTheQuantityIsChangedOnTheKeypad()
        Dim s = OpenScreen()
        ' Buy 2 get 1 of item A at rate 0: the third unit is free.
        AddPromo("H7BUY2GET1", 2, 1, "Y", 0, ItemA, ItemA)
        Try
            Scan(s, "H7A")
            ' The keypad answer types 3 and presses OK when the quantity button opens frmNKP.
            DialogHandler = Function(f)
                                If TypeOf f IsNot frmNKP Then Return False
                                CType(f, frmNKP).txtScreen.Text = "3"
                                CType(f, frmNKP).btnOKNKP.PerformClick()
                                Return True
                            End Function
            OnUi(Sub() s.ChangeQty_BTN.PerformClick())
            Settle()
            ' One of the 3 units is free: the line's discount and final value, and the bill's promotion.
            Assert.Equal(10D, OnUi(Function() CDec(s.dgvSale.Rows(0).Cells(7).Value)))
            ' Three units of 10 are 30. One free unit gives a discount of 10 in cell 7 and a final
            ' value of 20 in cell 10, and cell 11 records the promotion's id.
            Assert.Equal(20D, OnUi(Function() CDec(s.dgvSale.Rows(0).Cells(10).Value)))
            Assert.Equal(10D, OnUi(Function() CDec(s.PromoDiscount_LBL.Text)))
            Assert.Equal(LocalScalar("select promo_id from rps_promo where promo_code = 'H7BUY2GET1'").ToString, OnUi(Function() s.dgvSale.Rows(0).Cells(11).Value.ToString))
        Finally
            DialogHandler = Nothing
            OnUi(Sub() s.dgvSale.Rows.Clear())
            DropPromos()
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub PromotionRuleCountsWholeSetsOnlyForThisStoreAndDate()
        Dim s = OpenScreen()
        ' Builds a fresh bill of qtyA units of A (and one unit of B when asked), runs CheckPromo
        ' and returns the summed discount of lines that carry a promotion id. The quantity is
        ' written straight into cell 2, so the promotion is applied only by the explicit
        ' CheckPromo call.
        Dim disc = Function(qtyA As Integer, withB As Boolean) As Decimal
                       Return OnUi(Function()
                                       s.dgvSale.Rows.Clear()
                                       s.txtItem_BarCode.Text = "H7A"
                                       Raise(s, "txtItem_BarCode_KeyPress", New KeyPressEventArgs(ChrW(13)))
                                       s.dgvSale.Rows(0).Cells(2).Value = qtyA
                                       If withB Then
                                           s.txtItem_BarCode.Text = "H7B"
                                           Raise(s, "txtItem_BarCode_KeyPress", New KeyPressEventArgs(ChrW(13)))
                                       End If
                                       s.CLassSale.CheckPromo()
                                       Return s.dgvSale.Rows.Cast(Of DataGridViewRow).Where(Function(r) Val(r.Cells(11).Value) <> 0).Sum(Function(r) CDec(r.Cells(7).Value))
                                   End Function)
                   End Function
        Try
            ' Same item, buy 2 get 1 at 2.50: a set is 3 units.
            AddPromo("H7SAME", 2, 1, "Y", 2.5D, ItemA, ItemA)
            ' Each unit costs 10, so a free unit at 2.50 saves 7.50. With 2 units there is no
            ' whole set, 3 units make one set (7.5), and 7 units make two sets of 3 (15), with the
            ' seventh unit left over.
            Assert.Equal(0D, disc(2, False))
            Assert.Equal(7.5D, disc(3, False))
            Assert.Equal(15D, disc(7, False))
            DropPromos()
            ' Other item: buy 2 of A, get 1 of B at 4; nothing when B is not on the bill.
            AddPromo("H7OTHER", 2, 1, "N", 4D, ItemA, ItemB)
            ' With 4 of A and no B there is nothing to discount. With one B on the bill, one B
            ' unit goes from 10 to 4, saving 6. One A is short of the 2 needed, so nothing is
            ' saved.
            Assert.Equal(0D, disc(4, False))
            Assert.Equal(6D, disc(4, True))
            Assert.Equal(0D, disc(1, True))
            DropPromos()
            ' Another store, a disabled promotion and one that has not started give nothing.
            AddPromo("H7STORE", 2, 1, "Y", 0, ItemA, ItemA, store:=2)
            AddPromo("H7OFF", 2, 1, "Y", 0, ItemA, ItemA, enabled:=0)
            AddPromo("H7LATER", 2, 1, "Y", 0, ItemA, ItemA, fromDay:=3)
            ' Each of the three promotions fails exactly one condition: store 2, disabled, or
            ' starting in three days. With 3 units of A, the bill gets no discount.
            Assert.Equal(0D, disc(3, False))
        Finally
            OnUi(Sub() s.dgvSale.Rows.Clear())
            DropPromos()
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub CouponOfAnEarlierBillPaysABillOnceAndIsMarkedUsed()
        Dim s = OpenScreen()
        Dim preview = mSF_PreviewSaleInvoice
        ' Reads the coupon-bill slip whose path sorts last among the printed files.
        Dim lastSlip = Function() File.ReadAllText(Printed("*taxbillcoupon*").Max())
        Try
            mSF_PreviewSaleInvoice = False
            ' H7C is the item flagged as a coupon item, so the first sale issues an active coupon
            ' for its 50.
            Scan(s, "H7C")
            Dim first = SaveBill(s)
            Dim coupon = CStr(LocalScalar("select coupon_num from rps_coupon where coupon_amount = 50 and coupon_status = 'A' and sale_num = (select sale_num from rps_sale where sale_id = ?)", first))
            ' The coupon slip shows the coupon (it is joined to its sale by the sale's number).
            Assert.Contains(coupon, lastSlip())
            ' The coupon (50) pays the whole bill of 50; no cash is taken. That bill's coupon slip lists the sale that issued the coupon.
            Scan(s, "H7C")
            OnUi(Sub() s.txtPaidVoucher.Text = coupon)
            Dim paid = SaveBill(s)
            Dim slip = lastSlip()
            ' Substring from "Subreport:" checks that the issuing sale's number appears in the
            ' slip's subreport part. IndexOf returns -1 when that marker is missing, and Substring
            ' then throws.
            Assert.Contains(CStr(LocalScalar("select sale_num from rps_sale where sale_id = ?", first)), slip.Substring(slip.IndexOf("Subreport:")))
            Assert.Equal(50D, CDec(LocalScalar("select sale_paidvoucher from rps_sale where sale_id = ?", paid)))
            Assert.Equal(0D, CDec(LocalScalar("select sale_paidcash from rps_sale where sale_id = ?", paid)))
            ' Using the coupon changes its status from A to U and records the paying sale's number
            ' in sale_num_used.
            Assert.Equal("U", LocalScalar("select coupon_status from rps_coupon where coupon_num = ?", coupon))
            Assert.Equal(LocalScalar("select sale_num from rps_sale where sale_id = ?", paid), LocalScalar("select sale_num_used from rps_coupon where coupon_num = ?", coupon))
            ' The voucher box is cleared after the save.
            Assert.Equal("", OnUi(Function() s.txtPaidVoucher.Text))
            ' A used coupon pays nothing again: the bill is paid in cash.
            Scan(s, "H7B")
            OnUi(Sub() s.txtPaidVoucher.Text = coupon)
            ' H7B costs 10, so with the used coupon rejected the whole 10 is paid in cash.
            Dim again = SaveBill(s)
            Assert.Equal(0D, CDec(LocalScalar("select sale_paidvoucher from rps_sale where sale_id = ?", again)))
            Assert.Equal(10D, CDec(LocalScalar("select sale_paidcash from rps_sale where sale_id = ?", again)))
            ' sale_num_used still names the bill that first used the coupon, not this one.
            Assert.Equal(LocalScalar("select sale_num_used from rps_coupon where coupon_num = ?", coupon), LocalScalar("select sale_num from rps_sale where sale_id = ?", paid))
        Finally
            mSF_PreviewSaleInvoice = preview
            OnUi(Sub() s.txtPaidVoucher.Text = "")
            ' Removes the coupons of amount 50 dated today, which covers the coupon this test
            ' issued.
            LocalScalar("delete from rps_coupon where coupon_amount = 50 and coupon_date = date()")
            CloseScreen(s)
        End Try
    End Sub

    <Fact>
    Public Sub HeldBillGoesToTheHoldTablesWithItsCustomerAndPrintsTheSlip()
        Dim s = OpenScreen()
        ' A customer with only a name and a cell number, which the hold dialog looks up.
        LocalScalar("insert into rps_chartofaccount (ch_desc, ch_mobile, ch_type2) values ('H7 Hold Customer', '0597000003', 'cust')")
        Try
            Scan(s, "H7A")
            Scan(s, "H7B")
            Dim slips = Printed("*hold*").Length
            ' Only the cell number is typed. Focus moves to the name box before the button is
            ' pressed, as a cashier leaving the cell box would. The name asserted below comes from
            ' the stored customer.
            DialogHandler = Function(f)
                                If TypeOf f IsNot HoldOptions Then Return False
                                Dim h = CType(f, HoldOptions)
                                h.CellNumTXT.Text = "0597000003"
                                h.NameTXT.Focus()
                                h.Button1.PerformClick()
                                Return True
                            End Function
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() s.Hold_BTN.PerformClick()))
            Assert.True(msgs.Count = 0, String.Join(" | ", msgs))
            ' The hold is taken to be the row with the highest h_id.
            Dim hid = CLng(LocalScalar("select max(h_id) from rps_hold"))
            Assert.Equal("H7 Hold Customer", LocalScalar("select h_name from rps_hold where h_id = ?", hid))
            Assert.Equal("0597000003", LocalScalar("select h_cellnum from rps_hold where h_id = ?", hid))
            ' The two 10.00 lines give hold detail rows worth 20 in all, and the sale grid is
            ' emptied afterwards.
            Assert.Equal(20D, CDec(LocalScalar("select sum(hd_finalvalue) from rps_holdd where h_id = ?", hid)))
            Assert.Equal(2, CInt(LocalScalar("select count(*) from rps_holdd where h_id = ?", hid)))
            Assert.True(Printed("*hold*").Length > slips)
            Assert.Equal(0, OnUi(Function() s.dgvSale.Rows.Count))
        Finally
            DialogHandler = Nothing
            LocalScalar("delete from rps_chartofaccount where ch_mobile = '0597000003'")
            CloseScreen(s)
        End Try
    End Sub
End Class
