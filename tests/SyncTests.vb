''' <summary>
''' Sync with the central MariaDB (downloader, utility, uploads) and posting invoices to the FBR
''' service stand-in (stubs/fbr, started by stubs/central/start.sh), through the program's forms.
''' Central rows are the tests' own (named H11...) and are deleted afterwards.
''' </summary>
Public Class SyncTests
    ''' <summary>
    ''' Prefix that marks every row and sale number these tests create, so the cleanup queries can
    ''' match their own data by "H11". Many SQL literals below spell out "H11" instead of using Tag,
    ''' so a change here must be made in them too.
    ''' </summary>
    Private Const Tag As String = "H11"

    ''' <summary>
    ''' CentralScalar takes no parameters, so values are spliced in as string literals: the value is
    ''' wrapped in single quotes and each inner quote is doubled. For example, O'Neil becomes
    ''' 'O''Neil'.
    ''' </summary>
    Private Shared Function Q(v As Object) As String
        Return "'" & CStr(v).Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Creates and shows the form on the program's UI thread through OnUi, so its constructor and
    ''' Load run inside the program's message loop. Show is modeless, so the step returns and later
    ''' steps can drive the returned instance.
    ''' </summary>
    Private Shared Function Shown(Of T As {Form, New})() As T
        Return OnUi(Function()
                        Dim f As New T
                        f.Show()
                        Return f
                    End Function)
    End Function

    ''' <summary>
    ''' Accepts Nothing so that Finally blocks can call it even when setup failed before the form
    ''' was shown.
    ''' </summary>
    Private Shared Sub Close(f As Form)
        If f IsNot Nothing Then OnUi(Sub() f.Close())
    End Sub

    ' A local sale of one line of a local item, not uploaded, not posted; returns its sale_id.
    Private Shared Function LocalSale(num As String, status As String, qty As Decimal) As Long
        ' Gives an item id in 9911000..9911999: Rnd() * 999 is rounded by CInt, so Rnd() = 0.5
        ' gives 499.5, which rounds to 500, making 9911500. The delete on the next line clears any
        ' row left with that id, so the insert cannot collide.
        Dim itemId = 9911000 + CInt(Rnd() * 999)
        LocalScalar("delete from rps_item where item_id = ?", itemId)
        LocalScalar("insert into rps_item (item_id, item_code, item_name, item_pctcode) values (?, ?, ?, '1234.5678')", itemId, num & "-I", num & " item")
        ' sale_mfactor is -1 for status "SR" (a return) and 1 otherwise. Cash paid and bill amount
        ' are both fixed at 25.
        LocalScalar("insert into rps_sale (cmp_id, store_id, sale_num, sale_date, sale_datetime, sale_status, sale_paidcash, sale_billamt, sale_mfactor, cust_name) " &
                    "values (?, ?, ?, ?, ?, ?, 25, 25, ?, 'Walk-in')", g_Cmp_ID, g_Store_ID, num, Today, Now, status, If(status = "SR", -1, 1))
        ' The insert returns no key, so the id is read back as the largest sale_id with this
        ' number, which is the newest row if the number ever repeats.
        Dim id = CLng(LocalScalar("select max(sale_id) from rps_sale where sale_num = ?", num))
        ' Only the quantity varies; rate 12.5, value 25 and tax 4.25 (17% of 25) are fixed
        ' whatever qty is passed.
        LocalScalar("insert into rps_saledetail (sale_id, item_id, cmp_id, saled_qty, saled_rate, saled_value, saled_taxpercent, saled_taxamt, saled_finalvalue) " &
                    "values (?, ?, ?, ?, 12.5, 25, 17, 4.25, 25)", id, itemId, g_Cmp_ID, qty)
        Return id
    End Function

    <Fact>
    Public Sub DownloadItemsFillsItemsPricesCategoriesAndPicture()
        ' LogIn also starts the program, and returns the sale screen or Nothing; the Finally
        ' closes it only when it opened.
        Dim sale = LogIn("admin", "admin123")
        Dim f As DownloaderFRM = Nothing
        Dim code = Tag & "-PIC-1"
        CentralScalar("insert into i_itemcategory (itemcategory_name, itemcategory_color, cmp_id) values ('H11 Category', 'Red', 1)")
        ' The insert returns nothing, so the new category id is read back by name. It is later
        ' concatenated unquoted into the item insert.
        Dim cat = CentralScalar("select max(itemcategory_id) from i_itemcategory where itemcategory_name = 'H11 Category'")
        CentralScalar("insert into i_itemgroup (itemgroup_name, cmp_id) values ('H11 Group', 1)")
        Dim grp = CentralScalar("select max(itemgroup_id) from i_itemgroup where itemgroup_name = 'H11 Group'")
        Try
            CentralScalar("insert into i_item (Item_id, cmp_id, item_Name, item_name_ar, item_unit, barcode, itemcategory_id, itemgroup_id, item_costprice, item_pctcode, item_tax) " &
                          "values (" & Q(code) & ", 1, 'H11 Picture Item', 'H11 صنف', 'pc', 'H11BC1', " & cat & ", " & grp & ", 7.5, '1234.5678', 17)")
            CentralScalar("insert into i_itemd (item_id, cmp_id, wh_id, item_saleprice, Item_discount) values (" & Q(code) & ", 1, 1, 19.75, 2)")
            ' the next item has no category
            CentralScalar("insert into i_item (Item_id, cmp_id, item_Name, barcode) values ('H11-PIC-2', 1, 'H11 No Category', 'H11BC2')")
            CentralScalar("insert into i_itemauxiliary (item_id, auxiliaryitem, auxiliaryitemqty, cmp_id) values (" & Q(code) & ", 'H11-AUX', 2, 1)")
            ' The downloader runs standalone here, without going through the sale screen.
            f = Shown(Of DownloaderFRM)()
            ' MessagesDuring keeps only the message boxes shown during this click and its Settle;
            ' the download reports "Completed" through one of them.
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f.WithImage_CHK.Checked = True
                                                     f.DownloadItem_BTN.PerformClick()
                                                 End Sub))
            Assert.Contains("Completed", msgs)
            Assert.Equal("H11 Picture Item", LocalScalar("select item_name from rps_item where item_code = ?", code))
            ' The central sale price (19.75 in i_itemd) must land in rps_itemstore under the
            ' current store.
            Assert.Equal(19.75, CDbl(LocalScalar("select s.items_saleprice from rps_itemstore s inner join rps_item i on s.item_pk = i.item_pk where i.item_code = ? and s.store_id = ?", code, g_Store_ID)))
            Assert.Equal("H11 Category", LocalScalar("select c.cat_name from rps_category2 c inner join rps_item i on c.cat_pk = i.cat_pk where i.item_code = ?", code))
            ' The item inserted without a category must still arrive, with cat_pk 0.
            Assert.Equal(0L, CLng(LocalScalar("select cat_pk from rps_item where item_code = 'H11-PIC-2'")))
            ' The group is looked up locally by the central itemgroup id.
            Assert.Equal("H11 Group", LocalScalar("select ig_name from rps_itemgroup where ig_id = ?", CLng(grp)))
            Assert.Equal("H11-AUX", LocalScalar("select aux_item_code from rps_itemaux where item_code = ?", code))
            ' The picture is the one on the central server's image folder (items/<code>.jpg).
            Dim pic = TryCast(LocalScalar("select item_pic from rps_item where item_code = ?", code), Byte())
            Assert.NotNull(pic)
            Using ms As New IO.MemoryStream(pic), img = Image.FromStream(ms)
                ' A width of 16 confirms that the stored bytes decode as the picture file, not
                ' just that some bytes were saved.
                Assert.Equal(16, img.Width)
            End Using
        Finally
            Close(f)
            If sale IsNot Nothing Then Close(sale)
            ' Rows that reference the item (auxiliary, price) are deleted before the items, and
            ' the items before their group and category.
            CentralScalar("delete from i_itemauxiliary where item_id = " & Q(code))
            CentralScalar("delete from i_itemd where item_id = " & Q(code))
            CentralScalar("delete from i_item where Item_id in (" & Q(code) & ", 'H11-PIC-2')")
            CentralScalar("delete from i_itemgroup where itemgroup_name = 'H11 Group'")
            CentralScalar("delete from i_itemcategory where itemcategory_name = 'H11 Category'")
        End Try
    End Sub

    <Fact>
    Public Sub DownloadOthersBringsCouponsStoreDeliveryMenInstructionsAccountsAndCustomers()
        ' Only the program is started here, with no login; the downloader form works on its own.
        EnsureStarted()
        Dim f As DownloaderFRM = Nothing
        CentralScalar("insert into i_coupon (coupon_num, coupon_numn, coupon_amount, coupon_validfrom, coupon_validto, store_id, coupon_type) values ('H11C1', 911001, 30, curdate(), curdate() + interval 30 day, 1, 'V')")
        CentralScalar("insert into i_coupon2 (coupon_num, wh_id) values ('H11C1', 1)")
        CentralScalar("insert into i_instruction (si_detail, cmp_id) values ('H11 no onions', 1)")
        CentralScalar("insert into e_emp (emp_code, emp_Name, emp_designation, cmp_id) values ('911', 'H11 Rider', 1, 1)")
        ' the rider's picture on the server's image folder, beside the store pictures
        Dim images = IO.Path.Combine(RepoRoot, "stubs", "central", "www", "pos", "images")
        ' The rider picture is named dm_<emp_id>.jpg, with the id read back from central after the
        ' insert. The item picture that the first test also uses is copied there, so both tests
        ' need that stub file.
        Dim riderPic = IO.Path.Combine(images, "cmplogos", "dm_" & CStr(CentralScalar("select max(emp_id) from e_emp where emp_Name = 'H11 Rider'")) & ".jpg")
        IO.File.Copy(IO.Path.Combine(images, "items", "H11-PIC-1.jpg"), riderPic, True)
        ' Two expense heads for companies 1 and 2; the asserts below expect only company 1's head
        ' locally.
        CentralScalar("insert into a_chart (cmp_id, ch_code, ch_desc, ch_type_form) values (1, 'H11-E-1', 'H11 Fuel', 'e'), (2, 'H11-E-2', 'H11 Other company', 'e')")
        CentralScalar("insert into a_chart (cmp_id, ch_code, ch_desc, ch_type_form, rate_type) values (1, '01-02-001-9911', 'H11 Customer', 'c', '1')")
        Try
            f = Shown(Of DownloaderFRM)()
            OnUi(Sub() f.TC1.SelectedTab = f.TabPage2)
            ' Controls.Find searches child controls recursively, so buttons on any tab are found.
            ' Indexing (0) throws if a name is missing. OnUi waits for each click, so the
            ' downloads run one after another in this order.
            For Each b In {"DownloadCoupon_BTN", "DownloadStore_BTN", "DMDownload_BTN", "InsDownload_BTN", "COADownload_BTN"}
                OnUi(Sub() DirectCast(f.Controls.Find(b, True)(0), Button).PerformClick())
            Next
            Raise(f, "DownloadCustomer_BTN_Click")   ' the button is hidden on this form
            Settle()
            Assert.Equal(30.0, CDbl(LocalScalar("select coupon_amount from rps_coupon where coupon_num = 'H11C1'")))
            ' After the coupon download, central's i_coupon2 row for the coupon is expected to be
            ' gone.
            Assert.Equal(0L, CLng(CentralScalar("select count(*) from i_coupon2 where coupon_num = 'H11C1'")))
            ' Store 1 and its name come from the stub's central data, not from this test.
            Assert.Equal("Main Store", LocalScalar("select store_name from rps_store where store_id = 1"))
            Assert.Equal("H11 Rider", LocalScalar("select dm_name from rps_deliveryman where dm_id = '911'"))
            Using ms As New IO.MemoryStream(CType(LocalScalar("select dm_pic from rps_deliveryman where dm_id = '911'"), Byte())), img = Image.FromStream(ms)
                Assert.Equal(16, img.Width)
            End Using
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_instructions where si_name = 'H11 no onions'")))
            ' Expense heads of this company only.
            Assert.Equal(1, CInt(LocalScalar("select count(*) from rps_chartofaccount where ch_code = 'H11-E-1'")))
            Assert.Equal(0, CInt(LocalScalar("select count(*) from rps_chartofaccount where ch_code = 'H11-E-2'")))
            Assert.Equal("cust", LocalScalar("select ch_type2 from rps_chartofaccount where ch_code = '01-02-001-9911'"))
        Finally
            Close(f)
            CentralScalar("delete from i_coupon2 where coupon_num = 'H11C1'")
            CentralScalar("delete from i_coupon where coupon_num = 'H11C1'")
            CentralScalar("delete from i_instruction where si_detail = 'H11 no onions'")
            CentralScalar("delete from e_emp where emp_Name = 'H11 Rider'")
            ' Removes the copied rider picture, so the stub image folder is left as it was.
            IO.File.Delete(riderPic)
            ' The pattern 'H11 %' covers both expense heads and the customer inserted above; the
            ' local copies are removed the same way.
            CentralScalar("delete from a_chart where ch_desc like 'H11 %'")
            LocalScalar("delete from rps_chartofaccount where ch_desc like 'H11 %'")
        End Try
    End Sub

    <Fact>
    Public Sub UtilityShowsCentralItemsAndItsButtonsDownloadThem()
        EnsureStarted()
        Dim f As frmImportX = Nothing
        Dim code = Tag & "-UTIL-1"
        CentralScalar("insert into i_item (Item_id, cmp_id, item_Name, itemcategory_id) values (" & Q(code) & ", 1, 'H11 Utility Item', 0)")
        CentralScalar("insert into i_itemd (item_id, cmp_id, wh_id, item_saleprice) values (" & Q(code) & ", 1, 1, 3.5)")
        Try
            f = Shown(Of frmImportX)()
            ' Shown twice, the items are listed once.
            OnUi(Sub() f.ShowItems_BTN.PerformClick())
            OnUi(Sub() f.ShowItems_BTN.PerformClick())
            ' Column 1 holds the item code. Exactly one match after two clicks means a second Show
            ' refills the grid instead of appending to it.
            Assert.Equal(1, OnUi(Function() f.Item_DGV.Rows.Cast(Of DataGridViewRow).Count(Function(r) Convert.ToString(r.Cells(1).Value) = code)))
            ' Button1 downloads the listed items, which is checked through the resulting price of
            ' 3.5.
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() f.Button1.PerformClick()))
            Assert.Contains("Completed", msgs)
            Assert.Equal(3.5, CDbl(LocalScalar("select s.items_saleprice from rps_itemstore s inner join rps_item i on s.item_pk = i.item_pk where i.item_code = ?", code)))
            ' The selected item alone is reloaded.
            CentralScalar("update i_itemd set item_saleprice = 4.5 where item_id = " & Q(code))
            OnUi(Sub()
                     ' Making the item's first cell current selects its row for the
                     ' download-selected button; First throws if the code is not listed.
                     f.Item_DGV.CurrentCell = f.Item_DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = code).Cells(0)
                     f.downloadselected_BTN.PerformClick()
                 End Sub)
            Settle()
            Assert.Equal(4.5, CDbl(LocalScalar("select s.items_saleprice from rps_itemstore s inner join rps_item i on s.item_pk = i.item_pk where i.item_code = ?", code)))
        Finally
            Close(f)
            CentralScalar("delete from i_itemd where item_id = " & Q(code))
            CentralScalar("delete from i_item where Item_id = " & Q(code))
        End Try
    End Sub

    <Fact>
    Public Sub UploadSendsOnlySalesVouchersAndCustomersNotYetUploadedAndMarksThem()
        EnsureStarted()
        Dim f As DownloaderFRM = Nothing
        ' The sale number is made unique per run by the time to the millisecond; 14:05:09.123
        ' gives "H11S140509123".
        Dim num = Tag & "S" & Now.ToString("HHmmssfff")
        Dim old = num & "X"
        Try
            Dim id = LocalSale(num, "S", 2)
            Dim oldId = LocalSale(old, "S", 1)
            LocalScalar("update rps_saledetail set saled_uploaded = 1 where sale_id = ?", oldId)
            LocalScalar("insert into rps_chartofaccount (ch_code, ch_desc) values ('H11-V-1', 'H11 Fuel head')")
            Dim ch = LocalScalar("select max(ch_pk) from rps_chartofaccount where ch_code = 'H11-V-1'")
            LocalScalar("insert into rps_gl (vch_id, vch_date, vchtype_id, vch_remarks) values (0, ?, 'CPV', 'H11 voucher')", Today)
            Dim vch = LocalScalar("select max(vch_pk) from rps_gl where vch_remarks = 'H11 voucher'")
            LocalScalar("insert into rps_gldetail (vch_pk, ch_pk, gld_desc, gld_dr, gld_cr) values (?, ?, 'H11 fuel', 40, 0)", vch, ch)
            ' A local customer that is not yet uploaded; the upload is expected to give it a
            ' ch_code and set ch_uploaded.
            LocalScalar("insert into rps_chartofaccount (ch_id, ch_desc, ch_desc_ar, ch_mobile, ch_type2, ch_uploaded, ch_downloaded) values (0, 'H11 New Customer', 'H11 عميل', '0300', 'cust', 0, 0)")

            f = Shown(Of DownloaderFRM)()
            OnUi(Sub() f.TC1.SelectedTab = f.TabPage3)
            ' UploadSale_BTN appears twice; the second click checks that nothing is sent again.
            For Each b In {"UploadSale_BTN", "UploadVoucher_BTN", "UploadCUsomer_BTN", "UploadSale_BTN"}
                OnUi(Sub() DirectCast(f.Controls.Find(b, True)(0), Button).PerformClick())
            Next
            ' Sent once (the second click found nothing new); the row already uploaded stays home.
            Assert.Equal(1L, CLng(CentralScalar("select count(*) from i_sale where invoicenum = " & Q(num))))
            ' The summed quantity 2 matches the qty passed to LocalSale for this sale.
            Assert.Equal(2.0, CDbl(CentralScalar("select sum(d.qty) from i_saled d inner join i_sale s on d.trn = s.trn where s.invoicenum = " & Q(num))))
            Assert.Equal(0L, CLng(CentralScalar("select count(*) from i_sale where invoicenum = " & Q(old))))
            ' A minimum of 1 means every detail line of the sale was marked uploaded.
            Assert.Equal(1, CInt(LocalScalar("select min(saled_uploaded) from rps_saledetail where sale_id = ?", id)))
            Assert.Equal(40.0, CDbl(CentralScalar("select d.gld_dr from a_gld d where d.ch_code = 'H11-V-1'")))
            Assert.Equal(1, CInt(LocalScalar("select gld_uploaded from rps_gldetail where vch_pk = ?", vch)))
            ' The customer code is known only after upload, so it is read from the local row now
            ' flagged uploaded, then looked up on central.
            Dim custCode = CStr(LocalScalar("select ch_code from rps_chartofaccount where ch_desc = 'H11 New Customer' and ch_uploaded = 1"))
            Assert.Equal("H11 New Customer", CentralScalar("select ch_desc from a_chart where cmp_id = 1 and ch_code = " & Q(custCode)))

            ' Returns go to the return tables.
            Dim rnum = num & "R"
            LocalSale(rnum, "SR", 1)
            ' The return upload is called directly, not through a button of the form.
            OnUi(Sub() Upload_SaleReturn())
            Assert.Equal(1L, CLng(CentralScalar("select count(*) from i_rsale where invoicenum = " & Q(rnum))))
        Finally
            Close(f)
            ' Every local sale not yet uploaded went, this class's other sales too.
            For Each t In {"sale", "rsale"}
                ' Detail rows are deleted first, through the trn of the headers that match 'H11%',
                ' while those headers still exist.
                CentralScalar("delete from i_" & t & "d where trn in (select trn from i_" & t & " where invoicenum like 'H11%')")
                CentralScalar("delete from i_" & t & " where invoicenum like 'H11%'")
            Next
            ' a_gl goes before a_gld because its subquery finds the vouchers through the a_gld
            ' rows.
            CentralScalar("delete from a_gl where vch_id in (select vch_id from a_gld where ch_code = 'H11-V-1')")
            CentralScalar("delete from a_gld where ch_code = 'H11-V-1'")
            CentralScalar("delete from a_chart where ch_desc = 'H11 New Customer'")
            LocalScalar("delete from rps_chartofaccount where ch_desc like 'H11 %'")
        End Try
    End Sub

    <Fact>
    Public Sub FbrScreenPostsASaleAndStoresTheFbrNumber()
        EnsureStarted()
        Dim f As FbrUploaFRM = Nothing
        Dim num = Tag & "F" & Now.ToString("HHmmssfff")
        Try
            Dim id = LocalSale(num, "S", 2)
            f = Shown(Of FbrUploaFRM)()
            OnUi(Sub()
                     ' Moves the end of the range to 23:59 today, so a sale stamped with Now falls
                     ' inside it. Button1 then lists the sales not yet posted.
                     f.dtpToTime.Value = Today.AddHours(23).AddMinutes(59)
                     f.Button1.PerformClick()
                     ' Cell 0 holds the sale_id; First throws if the new sale is not listed.
                     Dim row = f.FbrNotUploaded_DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = CStr(id))
                     row.Selected = True
                 End Sub)
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() f.PostFbr_BTN.PerformClick()))
            Dim fbrNum = CStr(LocalScalar("select sale_fbrnum from rps_sale where sale_id = ?", id))
            ' The stored FBR number begins with the POS id followed by today's date as yyMMdd.
            Assert.StartsWith(g_FbrPosId & Now.ToString("yyMMdd"), fbrNum)
            Assert.Contains("FBR Invoice #: " & fbrNum, msgs)
            Assert.Equal(1, CInt(LocalScalar("select sale_fbrposted from rps_sale where sale_id = ?", id)))
            Assert.True(OnUi(Function() f.FbrUploaded_DGV.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(0).Value) = CStr(id))))
            ' The printed invoice carries the FBR number.
            Dim printed = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printer")
            Dim before = If(IO.Directory.Exists(printed), IO.Directory.GetFiles(printed, "*.txt", IO.SearchOption.AllDirectories).Length, 0)
            OnUi(Sub() Call New CLfrmSale1().LoadSaleDetailReport(CULng(id), "", Application.StartupPath & "\", True))
            Assert.True(IO.Directory.GetFiles(printed, "*.txt", IO.SearchOption.AllDirectories).Length > before)
            ' The newest taxbill.txt by write time is taken as the invoice just printed.
            Dim file = IO.Directory.GetFiles(printed, "*taxbill.txt", IO.SearchOption.AllDirectories).OrderBy(Function(x) IO.File.GetLastWriteTime(x)).Last()
            Assert.Contains(fbrNum, IO.File.ReadAllText(file))
        Finally
            Close(f)
        End Try
    End Sub

    <Fact>
    Public Sub SaleScreenListsTheRangesSalesAndPostsTheSelectedOne()
        Dim sale = LogIn("admin", "admin123")
        ' If the login fails the test stops here, before the Try, so the Finally never runs with
        ' sale set to Nothing.
        Assert.NotNull(sale)
        Dim num = Tag & "P" & Now.ToString("HHmmssfff")
        ' Returns the first cell of every row (the sale_id) as strings, read on the UI thread.
        Dim listed = Function(g As DataGridView) OnUi(Function() g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList())
        Try
            Dim good = LocalSale(num, "S", 1)
            Dim bad = LocalSale(num & "Z", "S", 0)   ' the service refuses an item without quantity
            LocalScalar("update rps_sale set sale_paidcard = null where sale_id = ?", bad)   ' a sale with no card figure still gets the totals
            Dim ret = LocalSale(num & "R", "SR", 1)
            OnUi(Sub()
                     sale.SalesList_MI.PerformClick()
                     sale.dtpToTime.Value = Today.AddHours(23).AddMinutes(59)
                     sale.Show_SS_BTN.PerformClick()
                 End Sub)
            Assert.Equal({True, True, False}, {good, bad, ret}.Select(Function(id) listed(sale.Sales2_SS_DGV).Contains(CStr(id))).ToArray())
            Assert.Equal({False, True}, {good, ret}.Select(Function(id) listed(sale.Sales3_SS_DGV).Contains(CStr(id))).ToArray())
            ' Column 1 of the sales grid must contain a "Total:" row.
            Assert.Contains("Total:", OnUi(Function() sale.Sales2_SS_DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()))
            ' Each sale is selected alone and posted by its own click, so the refused one cannot
            ' stop the other.
            For Each id In {good, bad}
                OnUi(Sub()
                         sale.Sales2_SS_DGV.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = CStr(id)).Selected = True
                         sale.PostToFBR_BTN.PerformClick()
                     End Sub)
            Next
            Settle()
            Dim fbrNum = CStr(LocalScalar("select sale_fbrnum from rps_sale where sale_id = ?", good))
            ' This checks the whole Messages list, not only messages shown during this test's
            ' clicks.
            Assert.Contains("FBR Invoice #: " & fbrNum, Messages)
            Assert.Contains(CStr(good), listed(sale.Sales5_SS_DGV))
            ' The sum is 0 only when both the posted and the uploaded flags of the refused sale
            ' are 0.
            Assert.Equal(0, CInt(LocalScalar("select sale_fbrposted + sale_fbruploaded from rps_sale where sale_id = ?", bad)))
            Assert.Contains("The invoice could not be posted to FBR.", Messages)
            Assert.Equal({False, True}, {good, bad}.Select(Function(id) listed(sale.Sales2_SS_DGV).Contains(CStr(id))).ToArray())
        Finally
            OnUi(Sub() sale.Close())
        End Try
    End Sub
End Class
