Imports System.IO
Imports System.Reflection

''' <summary>
''' Items and master data (issue 9): each screen opened as the sale screen's menu opens it, driven
''' through its controls, with the rows read back from RPOSDLL or the central MariaDB.
''' </summary>
Public Class MasterTests

    ''' <summary>
    ''' Reads an instance field by name, public or not, and casts it to T. Passing an underscore
    ''' name reaches the field VB keeps behind a WithEvents control, so a form known only as T can
    ''' still reach its controls. A wrong name makes GetField return Nothing, and the call then
    ''' throws NullReferenceException.
    ''' </summary>
    Private Shared Function Field(Of T)(target As Object, name As String) As T
        Return CType(target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target), T)
    End Function

    ''' <summary>
    ''' Calls an instance method by name, public or private, with the given arguments and returns
    ''' its result as Object. It is used for form methods the test can't call directly, such as
    ''' GetNextCode and pd_PrintPage. If the name is overloaded, GetMethod throws
    ''' AmbiguousMatchException.
    ''' </summary>
    Private Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Makes the first row whose cell in column matches value the current row and the only selected
    ''' one. The values are compared through Convert.ToString, so a Long key matches a cell holding
    ''' an Integer or text. First throws when no row matches.
    ''' </summary>
    Private Shared Sub SelectRow(dgv As DataGridView, column As String, value As Object)
        Dim row = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(column).Value) = Convert.ToString(value))
        dgv.ClearSelection()
        ' CurrentCell can only be set to a visible cell, so the first visible one is taken.
        ' Setting it moves the current row to the match, and Selected then marks the row too, so
        ' code reading either the current row or SelectedRows finds it.
        dgv.CurrentCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        row.Selected = True
    End Sub

    <Fact>
    Public Sub LocalItemIsCreatedWithCategoryAndManualBarcodeEditedAndLabelled()
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        ' Now.Ticks makes both names unique per run, so the lookups by name below find only the
        ' rows this test makes.
        Dim name = "Itm " & Now.Ticks, catName = "Cat " & Now.Ticks
        Dim f As frmitem = Nothing
        Try
            f = OnUi(Function()
                         Dim x As New frmitem
                         x.Show()
                         Return x
                     End Function)
            ' The header of column 12 is checked only when the UI language is English.
            If g_Lang = "eng" Then Assert.Equal("Saleprice", OnUi(Function() f.Item_DGV.Columns(12).HeaderText))
            ' Category through the "New" label and its dialog.
            Dim answered = False
            ' The handler ignores any dialog that is not a frmCategory. The answered flag lets
            ' only the first frmCategory be filled, saved and closed; a second one is passed over
            ' untouched, so exactly one category is saved.
            DialogHandler = Function(d)
                                If TypeOf d IsNot frmCategory Then Return False
                                If answered Then Return True
                                answered = True
                                Dim c = CType(d, frmCategory)
                                c.Name_TXT.Text = catName
                                c.SaveN_BTN.PerformClick()
                                c.Exit2_BTN.PerformClick()
                                Return True
                            End Function
            ' Raise calls the form's handler by name, as a click on the New label would.
            OnUi(Sub() Raise(f, "CatNew_LBL_Click"))
            Settle()
            Dim catPk = CLng(LocalScalar("select cat_pk from rps_category2 where cat_name = ?", catName))
            ' A category saved through the dialog has cat_id equal to its own cat_pk. The item's
            ' cat_id is compared with that value further down.
            Assert.Equal(catPk, CLng(LocalScalar("select cat_id from rps_category2 where cat_pk = ?", catPk)))
            ' Next manual barcode: the highest manual one plus 1, six digits.
            Dim expected = (CLng(LocalScalar("select ifnull(max(cast(item_barcode as integer)), 0) from rps_item where item_barcodemanual = 1")) + 1).ToString().PadLeft(6, "0"c)
            OnUi(Sub() f.Barcode_BTN.PerformClick())
            Dim barcode = OnUi(Function() f.Barcode_TXT.Text)
            Assert.Equal(expected, barcode)
            ' The new category is picked by its exact text, which shows the combo was reloaded
            ' after the dialog saved it.
            OnUi(Sub() f.Cat_CMB.SelectedIndex = f.Cat_CMB.FindStringExact(catName))
            Settle()
            Assert.Equal(catName, OnUi(Function() f.Cat_CMB.Text))
            ' The name, price and an 8 by 8 bitmap are set in one UI call before Save. The stored
            ' item_pic then comes from this picture and not from the default picture that the next
            ' test checks.
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f.item_name_TXT.Text = name
                                                     f.Item_Saleprice_TXT.Text = "12.5"
                                                     f.Item_PicPictureBox.Image = New Bitmap(8, 8)
                                                     f.Save1_BTN.PerformClick()
                                                 End Sub))
            Assert.Contains("Saved", msgs)
            Dim pk = CLng(LocalScalar("select item_pk from rps_item where item_name = ?", name))
            Assert.Equal(barcode, LocalScalar("select item_barcode from rps_item where item_pk = ?", pk))
            ' A manual barcode is stored both as item_barcode and as item_code, with
            ' item_barcodemanual 1. In the no-barcode test, by contrast, item_code stays null.
            Assert.Equal(barcode, LocalScalar("select item_code from rps_item where item_pk = ?", pk))
            Assert.Equal(1L, CLng(LocalScalar("select item_barcodemanual from rps_item where item_pk = ?", pk)))
            Assert.Equal(catPk, CLng(LocalScalar("select cat_id from rps_item where item_pk = ?", pk)))
            ' item_id is expected to equal the row's own key, just as cat_id does for categories.
            Assert.Equal(pk, CLng(LocalScalar("select item_id from rps_item where item_pk = ?", pk)))
            ' The sale price is read from the per-store table, keyed by the item and the logged-in
            ' store.
            Assert.Equal(12.5D, CDec(LocalScalar("select items_saleprice from rps_itemstore where item_pk = ? and store_id = ?", pk, CLng(g_Store_ID))))
            Assert.True(LocalScalar("select item_pic from rps_item where item_pk = ?", pk).Length > 0)

            ' Edit from the list keeps the picture it loaded and moves the store price.
            OnUi(Sub() f.TabControl1.SelectedIndex = 1)
            Settle()
            msgs = MessagesDuring(Sub() OnUi(Sub()
                                                 ' Edit loads the selected item into the form. Only
                                                 ' the price is changed before the second Save, so
                                                 ' the picture loaded by Edit has to survive the
                                                 ' save.
                                                 SelectRow(f.Item_DGV, "Item_PK", pk)
                                                 f.Edit_BTN.PerformClick()
                                                 f.Item_Saleprice_TXT.Text = "15"
                                                 f.Save1_BTN.PerformClick()
                                             End Sub))
            Assert.Contains("Saved", msgs)
            ' The store row must now carry 15.
            Assert.Equal(15D, CDec(LocalScalar("select items_saleprice from rps_itemstore where item_pk = ?", pk)))
            ' The sale screen sells the new item at its new price.
            Dim msgsSale = MessagesDuring(Sub() OnUi(Sub()
                                                         sale.txtItem_BarCode.Text = barcode
                                                         Raise(sale, "txtItem_BarCode_KeyPress", New KeyPressEventArgs(ChrW(13)))
                                                     End Sub))
            Assert.Empty(msgsSale)
            Assert.Equal(15D, OnUi(Function() CDec(Val(sale.dgvSale.Rows(sale.dgvSale.RowCount - 1).Cells(4).Value))))
            ' Cancelling the bill empties the sale screen for the steps and tests that follow.
            OnUi(Sub() sale.CancelBill_BTN.PerformClick())

            ' Labels: the item picked in frmLOVItem, three labels printed.
            DialogHandler = Function(d)
                                If TypeOf d IsNot frmLOVItem Then Return False
                                Dim l = CType(d, frmLOVItem)
                                l.FindITEMNameTextBox.Text = name
                                l.LOVDataGridView.CurrentCell = l.LOVDataGridView.Rows(0).Cells(0)
                                l.OKbtn.PerformClick()
                                Return True
                            End Function
            ' btnItem is pressed from the list tab. The pick must fill txtFromItem with the item's
            ' key and lblItemName with its name.
            OnUi(Sub() f.TabControl1.SelectedIndex = 1)
            Settle()
            OnUi(Sub() f.btnItem.PerformClick())
            Settle()
            Assert.Equal(pk.ToString(), OnUi(Function() f.txtFromItem.Text))
            Assert.Equal(name, OnUi(Function() f.lblItemName.Text))
            ' The files under the Printer folder are counted before and after, so that printing is
            ' shown to have written something new.
            Dim printed = Path.Combine(Application.StartupPath, "Printer")
            Dim before = If(Directory.Exists(printed), Directory.GetFiles(printed, "*", SearchOption.AllDirectories).Length, 0)
            msgs = MessagesDuring(Sub() OnUi(Sub()
                                                 f.BarcodeQty_NUD.Value = 3
                                                 ' PerformClick does nothing when the button can't be
                                                 ' selected. A disabled form would therefore turn the
                                                 ' print into a silent no-op, so the form's state is
                                                 ' asserted first.
                                                 Assert.True(f.Enabled)
                                                 f.PrintBarcode_BTN.PerformClick()
                                             End Sub))
            Assert.Empty(msgs)
            ' Ordering by last write time and taking the last file picks the newest rptBarcode
            ' output, not a file from an earlier run. A quantity of 3 must put the item's name on
            ' exactly 3 lines of it.
            Dim file = Directory.GetFiles(printed, "*rptBarcode*", SearchOption.AllDirectories).OrderBy(Function(x) IO.File.GetLastWriteTime(x)).Last()
            Assert.True(Directory.GetFiles(printed, "*", SearchOption.AllDirectories).Length > before)
            Assert.Equal(3, IO.File.ReadAllLines(file).Count(Function(x) x.Contains(name)))

        Finally
            ' The dialog handler is cleared and any report viewers are closed here, so later tests
            ' don't inherit them even after a failure.
            DialogHandler = Nothing
            OnUi(Sub()
                     If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
                     For Each v In Application.OpenForms.OfType(Of frmViewReport)().ToArray() : v.Close() : Next
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub LocalItemWithoutBarcodeOrPictureGetsItsKeyAndTheNoImagePicture()
        LogIn("admin", "admin123")
        Dim name = "NoBc " & Now.Ticks
        Dim f = OnUi(Function()
                         Dim x As New frmitem
                         x.Show()
                         Return x
                     End Function)
        Try
            ' No barcode and no picture are given. The messages are collected only to keep them
            ' from blocking and are not checked.
            MessagesDuring(Sub() OnUi(Sub()
                                          f.item_name_TXT.Text = name
                                          f.Item_Saleprice_TXT.Text = "3"
                                          f.Save1_BTN.PerformClick()
                                      End Sub))
            Dim pk = CLng(LocalScalar("select item_pk from rps_item where item_name = ?", name))
            ' Only the first three bytes are compared. The stored picture need only start as
            ' __NoImage.jpg does, not be byte-identical to it.
            Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, "__NoImage.jpg")).Take(3), CType(LocalScalar("select item_pic from rps_item where item_pk = ?", pk), Byte()).Take(3))
            ' Without a typed barcode, item_barcode becomes the item's own key as text, item_code
            ' stays DBNull and the manual flag stays 0.
            Assert.Equal(pk.ToString(), LocalScalar("select item_barcode from rps_item where item_pk = ?", pk))
            Assert.IsType(Of DBNull)(LocalScalar("select item_code from rps_item where item_pk = ?", pk))
            Assert.Equal(0L, CLng(LocalScalar("select item_barcodemanual from rps_item where item_pk = ?", pk)))
        Finally
            OnUi(Sub() f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub TaxItemGetsNextCodeAndStorePriceAndItsEditMovesOnlyItself()
        LogIn("admin", "admin123")
        Dim name = "Tax " & Now.Ticks, bc = "T" & Now.Ticks
        ' Category 9901 is inserted directly so the combo can select it by value. It is deleted in
        ' Finally.
        LocalScalar("insert into rps_category2 (cat_id, cat_name) values (?, ?)", 9901, "TaxCat")
        ' Only codes shaped NN-NN-NNN-NNNN are considered. Because every part is zero-padded to a
        ' fixed width, max over the text gives the same answer as numeric order. An empty table
        ' makes Convert.ToString return an empty string.
        Dim max = Convert.ToString(LocalScalar("select max(item_code) from rps_item where item_code like '__-__-___-____'"))
        Dim f = OnUi(Function()
                         Dim x As New frmItem2
                         x.Show()
                         Return x
                     End Function)
        Try
            ' Save and Edit must both be enabled as the form opens.
            Assert.True(OnUi(Function() f.Save1_BTN.Enabled AndAlso f.Edit_BTN.Enabled))
            ' A new item with the tax boxes as the form opens.
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     f.CategoryCMB.SelectedValue = 9901
                                                     f.ItemName_TXT.Text = name
                                                     f.Unit_TXT.Text = "PC"
                                                     f.Price_TXT.Text = "20"
                                                     f.Barcode_TXT.Text = bc
                                                     f.Save1_BTN.PerformClick()
                                                 End Sub))
            Assert.Empty(msgs)
            Dim pk = CLng(LocalScalar("select item_pk from rps_item where item_name = ?", name))
            Dim code = CStr(LocalScalar("select item_code from rps_item where item_pk = ?", pk))
            ' With no earlier code, the first code is 01-01-001-0001. Otherwise the saved code
            ' must equal the form's own GetNextCode applied to the highest code read above.
            Assert.Equal(If(max = "", "01-01-001-0001", CStr(Invoke(f, "GetNextCode", max))), code)
            Assert.Equal(20D, CDec(LocalScalar("select items_saleprice from rps_itemstore where item_pk = ? and store_id = ?", pk, CLng(g_Store_ID))))
            ' A second item at the same price still gets its store row after an edit set Tag.
            LocalScalar("insert into rps_item (item_name, item_code, item_couponitem) values (?, ?, 0)", name & " twin", code)
            OnUi(Sub() f.TabControl1.SelectedIndex = 1)
            Settle()
            OnUi(Sub()
                     ' Selecting by item_pk and pressing Edit, then Save, must move both the
                     ' item's own price and its store row to 22.
                     SelectRow(f.Item_DGV, "item_pk", pk)
                     f.Edit_BTN.PerformClick()
                     f.Price_TXT.Text = "22"
                     f.Save1_BTN.PerformClick()
                 End Sub)
            Assert.Equal(22D, CDec(LocalScalar("select item_saleprice from rps_item where item_pk = ?", pk)))
            Assert.Equal(22D, CDec(LocalScalar("select items_saleprice from rps_itemstore where item_pk = ?", pk)))
            ' The twin row is still there under its own name after the edit.
            Assert.Equal(name & " twin", LocalScalar("select item_name from rps_item where item_name = ?", name & " twin"))
            ' A new item saved after an edit, at the same price as the edited one, must still get
            ' exactly one store row.
            OnUi(Sub()
                     f.CategoryCMB.SelectedValue = 9901
                     f.ItemName_TXT.Text = name & " 2"
                     f.Unit_TXT.Text = "PC"
                     f.Price_TXT.Text = "22"
                     f.Barcode_TXT.Text = bc & "2"
                     f.Save1_BTN.PerformClick()
                 End Sub)
            Assert.Equal(1L, CLng(LocalScalar("select count(*) from rps_itemstore s inner join rps_item i on i.item_pk = s.item_pk where i.item_name = ?", name & " 2")))
            ' The code rule carries into the group before it.
            Assert.Equal("01-02-006-0001", Invoke(f, "GetNextCode", "01-02-005-9999"))
            Assert.Equal("02-01-001-0001", Invoke(f, "GetNextCode", "01-99-999-9999"))
        Finally
            OnUi(Sub() f.Close())
            ' The pattern has no wildcard, so like matches only the twin's exact name. The tax
            ' items themselves are left in place.
            LocalScalar("delete from rps_item where item_name like ?", name & " twin")
            LocalScalar("delete from rps_category2 where cat_id = 9901")
        End Try
    End Sub

    <Fact>
    Public Sub CentralItemIsAddedForTheCompanysStoresRepricedAndItsStockShown()
        LogIn("admin", "admin123")
        Dim name = "Online " & Now.Ticks
        ' The category is created centrally under the logged-in company, so the form's category
        ' combo can offer it and select it by its id.
        CentralScalar("insert into i_itemcategory (itemcategory_name, cmp_id) values ('" & name & "', " & g_Cmp_ID & ")")
        Dim catId = CentralScalar("select itemcategory_id from i_itemcategory where itemcategory_name = '" & name & "'")
        Dim f = OnUi(Function()
                         Dim x As New frmItemOnline
                         x.Show()
                         Return x
                     End Function)
        Dim code As String = Nothing
        Try
            Assert.Empty(MessagesDuring(Sub() OnUi(Sub()
                                                       f.CategoryCMB.SelectedValue = catId
                                                       f.ItemName_TXT.Text = name
                                                       f.Unit_CMB.Text = "BOX"
                                                       f.Price_TXT.Text = "30"
                                                       f.Barcode_TXT.Text = "OB" & Now.Ticks
                                                       f.Save1_BTN.PerformClick()
                                                   End Sub)))
            ' The central item_id is the generated code, which must have the NN-NN-NNN-NNNN shape.
            ' The empty unit box afterwards shows that the form cleared itself after saving.
            code = CStr(CentralScalar("select item_id from i_item where item_name = '" & name & "'"))
            Assert.Matches("^\d\d-\d\d-\d\d\d-\d\d\d\d$", code)
            Assert.Equal("", OnUi(Function() f.Unit_CMB.Text))
            Dim stores = CLng(CentralScalar("select count(*) from i_whouse where cmp_id = " & g_Cmp_ID))
            ' One price row per company store: the count at price 30 and the unfiltered count must
            ' both equal the store count, so no row went to another company and no store was
            ' missed.
            Assert.Equal(stores, CLng(CentralScalar("select count(*) from i_itemd where item_id = '" & code & "' and cmp_id = " & g_Cmp_ID & " and item_saleprice = 30")))
            Assert.Equal(stores, CLng(CentralScalar("select count(*) from i_itemd where item_id = '" & code & "'")))
            ' The list shows it (refreshed after save); the edit reprices every store.
            OnUi(Sub()
                     f.TabControl1.SelectedIndex = 1
                     f.TextBox1.Text = name
                     f.Filter_BTN.PerformClick()
                 End Sub)
            Settle()
            OnUi(Sub()
                     ' Exactly one non-new row means the name filter matched only this item.
                     Assert.Equal(1, f.Item_DGV.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                     SelectRow(f.Item_DGV, "item_code", code)
                     f.Edit_BTN.PerformClick()
                 End Sub)
            Settle()
            Dim m2 = MessagesDuring(Sub() OnUi(Sub()
                                                   Assert.Equal(code, f.ItemCodeTXT.Text)
                                                   f.Price_TXT.Text = "33"
                                                   ' Save is checked for CanSelect first, because
                                                   ' PerformClick does nothing on a hidden or disabled
                                                   ' button and the price would silently stay at 30.
                                                   Assert.True(f.Save1_BTN.CanSelect, "save hidden")
                                                   f.Save1_BTN.PerformClick()
                                               End Sub))
            Assert.Empty(m2)
            ' Every store's row must move to 33, not only the current store's row.
            Assert.Equal(stores, CLng(CentralScalar("select count(*) from i_itemd where item_id = '" & code & "' and item_saleprice = 33")))
            ' Live stock: each store's quantity, or "Item not found".
            Dim bc = CStr(CentralScalar("select barcode from i_item where item_id = '" & code & "'"))
            ' Every row of the item gets quantity 7, and one extra row is added for the current
            ' store under another company id. The result must name this store followed by = 7.
            CentralScalar("update i_itemd set item_opqty = 7 where item_id = '" & code & "'")
            CentralScalar("insert into i_itemd (item_id, cmp_id, wh_id) values ('" & code & "', " & (g_Cmp_ID + 100) & ", " & g_Store_ID & ")")
            Dim s = OnUi(Function()
                             Dim x As New frmShowStock
                             x.Show()
                             Return x
                         End Function)
            Try
                Dim shown = OnUi(Function()
                                     s.Barcode_TXT.Text = bc
                                     ' Leaving the barcode box starts the lookup, so its LostFocus
                                     ' handler is raised directly.
                                     Raise(s, "TextBox1_LostFocus")
                                     Return s.Result_LBL.Text
                                 End Function)
                Assert.Contains(CStr(CentralScalar("select wh_name from i_whouse where wh_id = " & g_Store_ID)) & " = 7", shown)
                shown = OnUi(Function()
                                 s.Barcode_TXT.Text = "no-such-barcode"
                                 Raise(s, "TextBox1_LostFocus")
                                 Return s.Result_LBL.Text
                             End Function)
                ' An unknown barcode must show the not-found text in either of the two UI
                ' languages.
                Assert.True(shown = "Item not found" OrElse shown = "العنصر غير موجود", shown)
            Finally
                OnUi(Sub() s.Close())
            End Try
        Finally
            OnUi(Sub() f.Close())
            ' code is still Nothing if the save failed before the read, so the item rows are
            ' deleted only when there is a code. The category is removed in every case.
            If code IsNot Nothing Then
                CentralScalar("delete from i_itemd where item_id = '" & code & "'")
                CentralScalar("delete from i_item where item_id = '" & code & "' and cmp_id = " & g_Cmp_ID)
            End If
            CentralScalar("delete from i_itemcategory where itemcategory_name = '" & name & "'")
        End Try
    End Sub

    ''' <summary>New on the first tab, then rename and delete on the list tab through the adapter.</summary>
    Private Sub ListJob(Of T As Form)(table As String, prefix As String, grid As String)
        LogIn("admin", "admin123")
        Dim name = prefix & " " & Now.Ticks
        Dim f = OnUi(Function()
                         ' Activator creates whichever form type is passed in. Its controls are
                         ' reached through Field, because T is known here only as a Form.
                         Dim x = Activator.CreateInstance(Of T)()
                         x.Show()
                         Return x
                     End Function)
        Try
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     ' The name box and the New tab's save button are
                                                     ' read through their underscore fields. The button
                                                     ' must be enabled before the click.
                                                     Dim txt = Field(Of TextBox)(f, "_Name_TXT")
                                                     txt.Text = name
                                                     Dim btn = Field(Of Button)(f, "_SaveN_BTN")
                                                     Assert.True(btn.Enabled)
                                                     btn.PerformClick()
                                                 End Sub))
            Assert.Contains("Saved", msgs)
            ' The name column is the prefix plus _name; for example, cat gives cat_name in
            ' rps_category2.
            Assert.Equal(1L, CLng(LocalScalar("select count(*) from " & table & " where " & prefix & "_name = ?", name)))
            OnUi(Sub()
                     Dim tabs = Field(Of TabControl)(f, "_TabControl1")
                     ' The list tab is selected, left and selected again before the grid's
                     ' BindingSource is read.
                     tabs.SelectedIndex = 1
                     tabs.SelectedIndex = 0
                     tabs.SelectedIndex = 1
                     Dim bs = CType(Field(Of DataGridView)(f, "_" & grid).DataSource, BindingSource)
                     ' Column 2 of each bound row is taken as the name. Exactly one row must
                     ' match, and the change written into that DataRowView is then saved through
                     ' SaveL_BTN.
                     Dim rows = bs.List.Cast(Of DataRowView)().Where(Function(r) Convert.ToString(r(2)) = name).ToList()
                     Assert.Single(rows)
                     rows(0)(2) = name & "x"
                     Field(Of Button)(f, "_SaveL_BTN").PerformClick()
                 End Sub)
            Assert.Equal(1L, CLng(LocalScalar("select count(*) from " & table & " where " & prefix & "_name = ?", name & "x")))
            OnUi(Sub()
                     Dim bs = CType(Field(Of DataGridView)(f, "_" & grid).DataSource, BindingSource)
                     ' Removing the row from the BindingSource marks it deleted, and SaveL_BTN
                     ' must carry that to the table. Afterwards no name starting with the test's
                     ' name may remain, neither the renamed one nor the original.
                     bs.Remove(bs.List.Cast(Of DataRowView)().First(Function(r) Convert.ToString(r(2)) = name & "x"))
                     Field(Of Button)(f, "_SaveL_BTN").PerformClick()
                 End Sub)
            Assert.Equal(0L, CLng(LocalScalar("select count(*) from " & table & " where " & prefix & "_name like ?", name & "%")))
        Finally
            ' The form may already be disposed by this point, so it is closed only if it is still
            ' open.
            OnUi(Sub() If Not f.IsDisposed Then f.Close())
        End Try
    End Sub

    <Fact>
    Public Sub CategoryListAddsRenamesAndDeletes()
        ' ListJob covers the New tab. The rest of this test covers rows typed straight into the
        ' list.
        ListJob(Of frmCategory)("rps_category2", "cat", "Brand_DGV")
        ' Four names typed into the list's new row, one after the other, are stored once each and keyed.
        Dim name = "cat " & Now.Ticks
        Dim f = OnUi(Function()
                         Dim x As New frmCategory
                         x.Show()
                         x.TabControl1.SelectedIndex = 1
                         Return x
                     End Function)
        Try
            OnUi(Sub()
                     For i = 1 To 4
                         ' Each name goes into the grid's current new row, so four rows are added
                         ' one after the other before a single save.
                         TypeIn(f.Brand_DGV, f.Brand_DGV.NewRowIndex, "cat_Name", name & i)
                     Next
                     f.SaveL_BTN.PerformClick()
                 End Sub)
            ' No row may have been stored with a null name.
            Assert.Equal(0L, CLng(LocalScalar("select count(*) from rps_category2 where cat_name is null")))
            ' group_concat over the last character of each matching name, in name order, gives
            ' 1|2|3|4 only when each of the four was stored exactly once.
            Assert.Equal("1|2|3|4", CStr(LocalScalar("select group_concat(substr(cat_name, -1), '|') from (select cat_name from rps_category2 where cat_name like ? order by cat_name)", name & "%")))
            ' Each is keyed as the New tab keys its row, since the sale screen and the item screens read cat_id.
            Assert.Equal(0L, CLng(LocalScalar("select count(*) from rps_category2 where cat_name like ? and (cat_id is null or cat_id <> cat_pk)", name & "%")))
        Finally
            OnUi(Sub() f.Close())
            ' Rows with a null name are deleted too, in case a save left one behind.
            LocalScalar("delete from rps_category2 where cat_name like ? or cat_name is null", name & "%")
        End Try
    End Sub

    <Fact>
    Public Sub BrandColourSizeAndDesignListsAddRenameAndDelete()
        ListJob(Of frmBrand)("rps_brand", "brand", "Brand_DGV")
        ListJob(Of frmColor)("rps_color", "color", "Color_DGV")
        ListJob(Of frmSize)("rps_size", "size", "Size_DGV")
        ListJob(Of frmDesign)("rps_design", "design", "Design_DGV")
    End Sub

    <Fact>
    Public Sub NewCurrencyAndItsNotesAreSavedTogetherLinkedAndSavedAgain()
        LogIn("admin", "admin123")
        Dim name = "Cur " & Now.Ticks
        Dim f = OnUi(Function()
                         Dim x As New Frmcurrency
                         x.Show()
                         Return x
                     End Function)
        ' notes counts the notes grid's real rows and leaves out the new-row placeholder.
        Dim notes = Function() OnUi(Function() f.rps_currencynoteDataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Try
            ' The notes grid follows the selected currency: SAR's six notes, then none for a new one.
            Assert.Equal(6, notes())
            Dim bs = OnUi(Function() CType(f.rps_currencyDataGridView.DataSource, BindingSource))
            OnUi(Sub()
                     ' The short name goes into the new row, which creates the row. The next two
                     ' values go to the BindingSource's last item, which is that same new row.
                     TypeIn(f.rps_currencyDataGridView, f.rps_currencyDataGridView.NewRowIndex, "currency_shortName", "TST")
                     TypeIn(f.rps_currencyDataGridView, bs.Count - 1, "currency_name", name)
                     TypeIn(f.rps_currencyDataGridView, bs.Count - 1, "currency_crate", "2.5")
                 End Sub)
            ' The new currency is now current, so the notes grid must show none.
            Assert.Equal(0, notes())
            ' Two notes typed into the new currency's notes grid are saved with it, one row each.
            OnUi(Sub()
                     TypeIn(f.rps_currencynoteDataGridView1, f.rps_currencynoteDataGridView1.NewRowIndex, "Cn_Amount", "50")
                     TypeIn(f.rps_currencynoteDataGridView1, f.rps_currencynoteDataGridView1.NewRowIndex, "Cn_Amount", "100")
                     ' Button1 saves the currency and its two notes together. The notes can only
                     ' be found by currency_id below if the currency's new id reached them.
                     f.Button1.PerformClick()
                 End Sub)
            Assert.Equal(2, notes())
            ' After the save, the currency grid must still show one row per BindingSource item,
            ' with no duplicate left.
            Assert.Equal(bs.Count, OnUi(Function() f.rps_currencyDataGridView.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)))
            Dim id = CLng(LocalScalar("select currency_id from rps_currency where currency_name = ?", name))
            Assert.Equal("50|100", CStr(LocalScalar("select group_concat(cn_amount, '|') from (select cn_amount from rps_currencynote where currency_id = ? order by cn_amount)", id)))
            ' A second save of the same row: the Active box left empty stays the column's default.
            OnUi(Sub()
                     ' The exchange rate is changed straight on the current bound row and saved a
                     ' second time. The result 3|1 shows that the update went through and that
                     ' currency_active kept its default of 1.
                     CType(bs.Current, DataRowView)("currency_crate") = 3
                     f.Button1.PerformClick()
                 End Sub)
            Assert.Equal("3|1", CStr(LocalScalar("select currency_crate || '|' || currency_active from rps_currency where currency_id = ?", id)))
        Finally
            OnUi(Sub() f.Close())
            LocalScalar("delete from rps_currencynote where currency_id in (select currency_id from rps_currency where currency_name = ?)", name)
            LocalScalar("delete from rps_currency where currency_name = ?", name)
        End Try
    End Sub

    <Fact>
    Public Sub ConfigWithNoTradeDateStillBindsAndSavesTheRowPrintersAndSettings()
        LogIn("admin", "admin123")
        ' The bill number, the trade date and the A4 printer setting are kept so that Finally can
        ' restore them.
        Dim oldBill = LocalScalar("select sf_startingbillnum from rps_config")
        Dim oldDate = LocalScalar("select cfg_trndate from rps_config")
        Dim oldA4 = Global.RPOS.My.MySettings.Default.A4PrinterName
        ' The trade date is set to null to check that the form still binds and saves without one.
        ' Item group 9901 gives the printers grid a row to edit.
        LocalScalar("update rps_config set cfg_trndate = null")
        LocalScalar("insert into rps_itemgroup (ig_id, ig_name, ig_printer, ig_copies) values (9901, 'Kitchen T', 'P1', 1)")
        Dim f = OnUi(Function()
                         Dim x As New frmConfig2
                         x.Show()
                         Return x
                     End Function)
        Try
            OnUi(Sub()
                     ' The bill number box has one binding. WriteValue pushes the new value into
                     ' the bound row before Save, since by default a binding writes back only on
                     ' validation.
                     Assert.Equal(1, f.StartingBillNumNUD.DataBindings.Count)
                     f.StartingBillNumNUD.Value = 4321
                     f.StartingBillNumNUD.DataBindings(0).WriteValue()
                     f.Printer2_TXT.Text = "A4 Test"
                     ' The item group added above is found by its name, and its printer is changed
                     ' in the grid.
                     Dim row = f.Printers_DGV.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells("ig_name").Value) = "Kitchen T")
                     row.Cells("ig_printer").Value = "P2"
                     f.btnSave.PerformClick()
                 End Sub)
            Assert.Equal(4321L, CLng(LocalScalar("select sf_startingbillnum from rps_config")))
            Assert.Equal("P2", LocalScalar("select ig_printer from rps_itemgroup where ig_id = 9901"))
            ' Printer2_TXT is saved to the A4PrinterName user setting, not to rps_config.
            Assert.Equal("A4 Test", Global.RPOS.My.MySettings.Default.A4PrinterName)
        Finally
            OnUi(Sub() f.Close())
            ' The config row is restored and the group deleted first. Then the setting is put back
            ' and saved, and ReadConfig runs again so the module's values match the restored row.
            LocalScalar("update rps_config set sf_startingbillnum = ?, cfg_trndate = ?", oldBill, oldDate)
            LocalScalar("delete from rps_itemgroup where ig_id = 9901")
            OnUi(Sub()
                     Global.RPOS.My.MySettings.Default.A4PrinterName = oldA4
                     Global.RPOS.My.MySettings.Default.Save()
                     ReadConfig()
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SearchAndPickListsFilterAndReturnTheChosenItem()
        LogIn("admin", "admin123")
        Dim name = "Find " & Now.Ticks
        ' item_id 424242 gives the pick list a condition that matches only this row. The barcode
        ' is FB followed by the ticks part of the name.
        LocalScalar("insert into rps_item (item_name, item_barcode, item_id) values (?, ?, 424242)", name, "FB" & name.Substring(5))
        Try
            ' Product search: name filter as typed, the pick returns the barcode.
            Dim code = OnUi(Function()
                                Dim s As New frmProdSearch
                                s.Show()
                                ' Typing in the name box filters as typed, and exactly one row
                                ' must remain.
                                s.SearchName_TXT.Text = name
                                Assert.Equal(1, s.ItemList_DGV.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                                ' Column 2 of the only row is made current before Select, and the
                                ' chosen barcode is read from SelectedCode.
                                s.ItemList_DGV.CurrentCell = s.ItemList_DGV.Rows(0).Cells(2)
                                s.btn_Select.PerformClick()
                                Dim c = s.SelectedCode.Text
                                s.Close()
                                Return c
                            End Function)
            Assert.Equal("FB" & name.Substring(5), code)
            ' Item pick list keeps its condition.
            OnUi(Sub()
                     Dim l As New frmLOVItem
                     ' The condition is set before the form is shown and must read back unchanged.
                     ' The grid then holds only the one matching row.
                     l.WhereClause_LOV = "i.item_id = 424242"
                     Assert.Equal("i.item_id = 424242", l.WhereClause_LOV)
                     Assert.Equal(1, l.LOVDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                     ' A new condition that matches nothing leaves no row to pick, and OK then picks nothing.
                     l.Show()
                     ' The condition is changed after Show. No row matches, so pressing OK must
                     ' leave ItemID_LOV null.
                     l.WhereClause_LOV = "i.item_id = -1"
                     Assert.Equal(0, l.LOVDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                     l.OKbtn.PerformClick()
                     Assert.Null(l.ItemID_LOV)
                     l.Dispose()
                 End Sub)
            ' Promotion item list: rows shown, double-click returns id and name.
            Dim p As PromoFrom.frmItemsList = OnUi(Function()
                                                       Dim x As New PromoFrom.frmItemsList
                                                       x.Show()
                                                       Return x
                                                   End Function)
            Settle()
            Dim picked = OnUi(Function()
                                  Dim dgv = Field(Of DataGridView)(p, "_dgvItemList")
                                  ' Column 2 holds the name. That row's index is passed to the
                                  ' double-click handler as a left double click, which must fill
                                  ' ItemId and ItemName.
                                  Dim i = dgv.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells(2).Value) = name).Index
                                  Raise(p, "dgvItemList_CellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, i, 1, 1, New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0)))
                                  Return Tuple.Create(p.ItemId, p.ItemName)
                              End Function)
            Assert.Equal(424242L, picked.Item1)
            Assert.Equal(name, picked.Item2)
        Finally
            ' Only the inserted item is deleted, since every form this test opened was closed
            ' within its own UI call.
            LocalScalar("delete from rps_item where item_name = ?", name)
        End Try
    End Sub

    <Fact>
    Public Sub LabelDesignerPlacesFieldsWithTheFrameAndPreparesThePage()
        LogIn("admin", "admin123")
        Dim f = OnUi(Function()
                         Dim x As New frmBarcode
                         x.Show()
                         Return x
                     End Function)
        Try
            Dim fields = OnUi(Function()
                                  ' Two fields are inserted on the canvas. The first is then
                                  ' clicked to select it and moved, resized and right-aligned
                                  ' through the form's controls.
                                  f.ProdNameInsert_BTN.PerformClick()
                                  f.PriceInsert_BTN.PerformClick()
                                  Dim l = f.Canvas_PNL.Controls.OfType(Of Label)().ToList()
                                  f.myLabelClicked(l(0), EventArgs.Empty)
                                  f.Left_NUD.Value = 20
                                  f.Width_NUD.Value = 150
                                  f.TR_BTN.PerformClick()
                                  Return l
                              End Function)
            Assert.Equal(2, fields.Count)
            OnUi(Sub()
                     Assert.Equal(20, fields(0).Left)
                     Assert.Equal(150, fields(0).Width)
                     Assert.Equal(ContentAlignment.TopRight, fields(0).TextAlign)
                     Assert.True(f.RS1.Visible)
                     ' RS1 is the frame around the selected field. It must be visible and sit its
                     ' own border width to the left of the field.
                     Assert.Equal(20 - f.RS1.BorderWidth, f.RS1.Left)
                 End Sub)
            ' Prepare's page: every field is drawn with its box, and the page completes.
            OnUi(Sub()
                     ' The page is drawn into a 900 by 1200 bitmap. The pixel at each field's
                     ' top-left corner must be black, which is the corner of the box drawn around
                     ' it.
                     Using bmp As New Bitmap(900, 1200)
                         Dim g = Graphics.FromImage(bmp)
                         Dim ev As New Printing.PrintPageEventArgs(g, New Rectangle(0, 0, 900, 1200), New Rectangle(0, 0, 900, 1200), New Printing.PageSettings())
                         Invoke(f, "pd_PrintPage", Nothing, ev)
                         For Each l In fields
                             Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(l.Left, l.Top).ToArgb())
                         Next
                         ' Reading DpiX throws ArgumentException once a Graphics has been
                         ' disposed, so this asserts that pd_PrintPage disposed the Graphics it
                         ' was given.
                         Assert.Throws(Of ArgumentException)(Function() g.DpiX)
                     End Using
                 End Sub)
            ' Prepare opens the labels' print preview on the default printer.
            Assert.True(New Printing.PrinterSettings().IsValid, "no default printer (CUPS, stubs/central/start.sh)")
            Dim preview As PrintPreviewDialog = Nothing
            ' The preview dialog is captured and closed at once, so the test doesn't block on it.
            DialogHandler = Function(d)
                                If TypeOf d IsNot PrintPreviewDialog Then Return False
                                preview = CType(d, PrintPreviewDialog)
                                d.Close()
                                Return True
                            End Function
            Dim msgs = MessagesDuring(Sub() OnUi(Sub() f.Button1.PerformClick()))
            Assert.DoesNotContain("No printers are installed.", msgs)
            Assert.NotNull(preview)
        Finally
            ' The handler is cleared and the designer closed even after a failure, so later tests
            ' don't inherit them.
            DialogHandler = Nothing
            OnUi(Sub() f.Close())
        End Try
    End Sub
End Class
