''' <summary>
''' The ways into the screens that nothing else opens: the sale screen's Screens menu and the
''' login screen's database tools.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' Raises a control's Click event as a mouse click would (a label has no PerformClick, and a
    ''' button's is ignored while its window is being enabled again after a dialog).
    ''' </summary>
    Private Shared Sub Click(c As Control)
        ' Calls the protected OnClick through reflection, which reaches members that are not
        ' public. Because OnClick is overridable, the form's own override and its Click handlers
        ' run just as for a mouse click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Drops the Screens menu from its button and clicks the entry, as the user does.</summary>
    Private Shared Sub ClickEntry(sale As PurchaseFRM, entry As ToolStripMenuItem)
        ' Asserting that the menu is visible proves the button really drops the menu. Clicking the
        ' entry with the menu hidden would not show this.
        Click(sale.Screens_BTN)
        Assert.True(sale.Screens_CMS.Visible)
        entry.PerformClick()
        ' Closing the menu afterwards means every call starts with the menu hidden, even when the
        ' entry opened nothing.
        sale.Screens_CMS.Close()
    End Sub

    ''' <summary>
    ''' Returns the newest visible open form whose type is exactly t; a subclass of t does not
    ''' match. Returns Nothing when there is none, so callers use ?. or IsNot Nothing.
    ''' </summary>
    Private Shared Function Shown(t As Type) As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.GetType() Is t AndAlso f.Visible)
    End Function

    <Fact>
    Public Sub EachScreenOpensFromTheSaleScreensMenuAndClosesBackToIt()
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        ' Each menu entry is mapped to the form type it must bring up. The loop below checks every
        ' pair.
        Dim entries = New Dictionary(Of ToolStripMenuItem, Type) From {
            {sale.Item_MI, GetType(frmitem)}, {sale.Item2_MI, GetType(frmItem2)}, {sale.ItemOnline_MI, GetType(frmItemOnline)},
            {sale.Currency_MI, GetType(Frmcurrency)}, {sale.Config_MI, GetType(frmConfig2)}, {sale.Utility_MI, GetType(frmImportX)},
            {sale.CPV_MI, GetType(frmCPV)}, {sale.CRV_MI, GetType(frmCRV)}, {sale.DayClosing_MI, GetType(frmDayClosing)},
            {sale.OPCash_MI, GetType(frmOPCash)}, {sale.Reports_MI, GetType(frmReport_INV)}, {sale.UserSales_MI, GetType(UserSalesFRM)},
            {sale.FbrUpload_MI, GetType(FbrUploaFRM)}, {sale.Downloader_MI, GetType(DownloaderFRM)}, {sale.LabelDesign_MI, GetType(frmBarcode)},
            {sale.ShowStock_MI, GetType(frmShowStock)}, {sale.ProdSearch_MI, GetType(frmProdSearch)}, {sale.BarcodeLabels_MI, GetType(BarcodeOptions)}}
        Dim failed As New List(Of String)
        ' The dialog handler and the error handler below both read these closures. current
        ' prefixes every failure message with the screen being tried.
        Dim dialogSeen As Type = Nothing, current As String = ""
        ' The two dialogs (product search, barcode options) are closed as soon as they show; any
        ' other dialog (an error shown while a screen loads) is a failure, closed too.
        DialogHandler = Function(f)
                            ' These two dialogs are closed as soon as they show, so Shown can
                            ' never find them. dialogSeen records their type in Shown's place.
                            If TypeOf f Is frmProdSearch OrElse TypeOf f Is BarcodeOptions Then
                                dialogSeen = f.GetType()
                                f.Close()
                            Else
                                ' Keeps only the first line of each control's text, so a long
                                ' error stays on one line of the failure report.
                                failed.Add(current & ": dialog " & f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text.Split(ControlChars.Lf)(0))))
                                ' Ignore = go on (an error dialog would otherwise end the program).
                                f.DialogResult = DialogResult.Ignore
                            End If
                            ' Returns True for every form it gets, whereas the handlers in the
                            ' later tests return False for forms that are not theirs.
                            Return True
                        End Function
        ' An error while a screen loads reaches the message loop; it is recorded instead of
        ' ending the program.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(o, ev) failed.Add(current & ": " & ev.Exception.Message)
        ' The handler stays attached for the whole loop and is detached in the Finally. Later
        ' tests therefore never add to this list.
        AddHandler Application.ThreadException, onError
        Try
            For Each kv In entries
                Dim entry = kv.Key, t = kv.Value
                ' Cleared for each entry, so a dialog seen for an earlier entry cannot count as
                ' this entry opening.
                dialogSeen = Nothing
                current = t.Name
                Try
                    Dim opened = OnUi(Function()
                                          ClickEntry(sale, entry)
                                          ' Prefers the dialog's type; otherwise the type of the
                                          ' visible form, or Nothing. For example, the Barcode
                                          ' labels entry yields BarcodeOptions from dialogSeen
                                          ' even though that dialog is already closed.
                                          Return If(dialogSeen, Shown(t)?.GetType())
                                      End Function)
                    ' A Nothing result or the wrong form type is reported. The loop goes on to the
                    ' next entry instead of stopping.
                    If opened IsNot t Then failed.Add(t.Name & " did not open")
                Catch ex As Exception
                    ' Reports the inner exception's message when there is one, otherwise the
                    ' exception's own message.
                    failed.Add(t.Name & ": " & If(ex.InnerException, ex).Message)
                Finally
                    ' The screen is closed even after a failure, so the next entry starts from the
                    ' sale screen alone.
                    OnUi(Sub()
                             Dim f = Shown(t)
                             If f IsNot Nothing Then f.Close()
                         End Sub)
                    Settle(100)
                End Try
                ' Passing needs both conditions: the screen is gone and the sale screen is visible
                ' again.
                If OnUi(Function() Shown(t) IsNot Nothing OrElse Not sale.Visible) Then failed.Add(t.Name & " did not close back to the sale screen")
            Next
        Finally
            RemoveHandler Application.ThreadException, onError
            DialogHandler = Nothing
            OnUi(Sub() sale.Close())
        End Try
        ' All failures are gathered first, so a single assertion lists every broken entry
        ' together.
        Assert.Empty(failed)
    End Sub

    <Fact>
    Public Sub EntriesFollowTheUsersRightsAndLanguage()
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        Try
            ' SetLang is private, so it is reached through reflection with the same flags as
            ' Click.
            Dim setLang = GetType(PurchaseFRM).GetMethod("SetLang", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            OnUi(Sub() setLang.Invoke(sale, New Object() {"ar"}))
            ' Once switched to Arabic, both the button and the menu entry must show the Arabic
            ' texts.
            Assert.Equal({"الشاشات", "البحث عن منتج"}, OnUi(Function() {sale.Screens_BTN.Text, sale.ProdSearch_MI.Text}))
            OnUi(Sub() setLang.Invoke(sale, New Object() {"eng"}))
            Assert.Equal({"Screens", "Product Search"}, OnUi(Function() {sale.Screens_BTN.Text, sale.ProdSearch_MI.Text}))
            ' admin holds flag 11 and the item rights: the FBR upload and the item master are open to him.
            Assert.True(OnUi(Function() sale.FbrUpload_MI.Enabled AndAlso sale.Item_MI.Enabled))
            ' Clears three rights flags; the ? placeholders take the following arguments in order.
            ' CPV must stay enabled, which shows that these flags do not switch off every entry.
            LocalScalar("update acs_users set u_flag11 = 0, u_flag19 = 0, u_flag20 = 0 where u_loginname = ?", "admin")
            ' The menu is checked only after rights are applied again, so the table change alone
            ' is not what is tested.
            OnUi(Sub() sale.SetWebDesktopRights())
            Assert.False(OnUi(Function() sale.FbrUpload_MI.Enabled OrElse sale.Item_MI.Enabled))
            Assert.True(OnUi(Function() sale.CPV_MI.Enabled))
            ' Setting only flag 19 back must re-enable the item master, tying that entry to this
            ' flag.
            LocalScalar("update acs_users set u_flag19 = 1 where u_loginname = ?", "admin")
            OnUi(Sub() sale.SetWebDesktopRights())
            Assert.True(OnUi(Function() sale.Item_MI.Enabled))
        Finally
            ' Sets all three flags back to 1 even when an assertion failed, so admin keeps his
            ' rights for the other tests.
            LocalScalar("update acs_users set u_flag11 = 1, u_flag19 = 1, u_flag20 = 1 where u_loginname = ?", "admin")
            OnUi(Sub() sale.Close())
        End Try
    End Sub

    <Fact>
    Public Sub ProductSearchPickGoesIntoTheBill()
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        AddTestItem()
        DialogHandler = Function(f)
                            Dim s = TryCast(f, frmProdSearch)
                            If s Is Nothing Then Return False
                            ' Finds the grid row whose cell 5 holds the test barcode. First throws
                            ' if the item is not listed, which fails the test.
                            Dim row = s.ItemList_DGV.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(5).Value) = code)
                            ' Clearing the selection first means the pick holds only the test
                            ' item.
                            s.ItemList_DGV.ClearSelection()
                            row.Selected = True
                            s.btn_Select.PerformClick()
                            Return True
                        End Function
        Try
            Assert.Empty(MessagesDuring(Sub() OnUi(Sub() ClickEntry(sale, sale.ProdSearch_MI))))
            ' Collects the quantity of each bill line for the test item. The expected result is
            ' one line with quantity 1; a duplicate line or a quantity of 2 would fail.
            Dim lines = OnUi(Function() sale.dgvSale.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow AndAlso CStr(r.Cells("item_id").Value) = CStr(id)).Select(Function(r) CDec(r.Cells("qty").Value)).ToList())
            Assert.Equal(New Decimal() {1D}, lines)
            Assert.False(OnUi(Function() Application.OpenForms.OfType(Of frmProdSearch)().Any(Function(f) f.Visible)))
            ' The sale screen takes clicks and keys again.
            Assert.True(OnUi(Function() sale.Enabled))
        Finally
            DialogHandler = Nothing
            OnUi(Sub()
                     ' The bill lines are cleared before the sale screen is closed.
                     sale.dgvSale.Rows.Clear()
                     sale.Close()
                 End Sub)
            DeleteTestItem()
        End Try
    End Sub

    <Fact>
    Public Sub BarcodeLabelsPrintTheBillsItemsWithTheChosenLayoutAndSkipOnBack()
        Dim sale = LogIn("admin", "admin123")
        Assert.NotNull(sale)
        AddTestItem()
        ' Searches under the start-up folder recursively for label files named after the barcode1
        ' layout that the handler picks.
        Dim printed = Function() IO.Directory.GetFiles(Application.StartupPath, "*-barcode1.txt", IO.SearchOption.AllDirectories)
        ' The handler reads this each time the dialog shows: Back on the first run, Print on the
        ' second.
        Dim choice As String = "BackBTN"
        DialogHandler = Function(f)
                            Dim o = TryCast(f, BarcodeOptions)
                            If o Is Nothing Then Return False
                            ' the layout shipped with the program
                            o.ListBox1.SelectedItem = "barcode1"
                            If choice = "BackBTN" Then o.BackBTN.PerformClick() Else o.PrintBTN.PerformClick()
                            Return True
                        End Function
        Try
            ' Puts the test item on the bill, so the labels have an item to print.
            OnUi(Sub() sale.Add_Item("Barcode", code, 1, 0, 0, 0, 0))
            OnUi(Sub() ClickEntry(sale, sale.BarcodeLabels_MI))
            ' Back must write no label file.
            Assert.Empty(printed())
            choice = "PrintBTN"
            OnUi(Sub() ClickEntry(sale, sale.BarcodeLabels_MI))
            Dim files = printed()
            ' Print must write exactly one file, holding the item's name and its sale price of
            ' 12.5 from AddTestItem.
            Assert.Single(files)
            Assert.Contains("h8 pick test", IO.File.ReadAllText(files(0)))
            Assert.Contains("12.5", IO.File.ReadAllText(files(0)))
        Finally
            DialogHandler = Nothing
            ' The printed files are removed, so a rerun starts with none and Assert.Single can
            ' still hold.
            For Each f In printed()
                IO.File.Delete(f)
            Next
            OnUi(Sub()
                     sale.dgvSale.Rows.Clear()
                     sale.Close()
                 End Sub)
            DeleteTestItem()
        End Try
    End Sub

    ''' <summary>
    ''' The barcode string and the item id mark the one test row. The id is also matched against the
    ''' bill's item_id cells.
    ''' </summary>
    Private Const code As String = "H8PICK-001", id As Integer = 98708

    Private Shared Sub AddTestItem()
        ' The sale price of 12.5 set here is the value the barcode test expects on the printed
        ' label.
        LocalScalar("insert into rps_item (item_id, item_name, item_barcode, item_saleprice, item_costprice, item_tax, cat_id, itemgroup_id) values (?, 'h8 pick test', ?, 12.5, 10, 0, 1, 1)", id, code)
        ' item_pk is looked up from rps_item, so this insert must come after the one above it.
        LocalScalar("insert into rps_itemstore (item_id, item_pk, store_id, items_saleprice, items_maxdiscount) values (?, (select item_pk from rps_item where item_id = ?), ?, 12.5, 0)", id, id, CInt(g_Store_ID))
    End Sub

    Private Shared Sub DeleteTestItem()
        ' Deletes in the reverse order of AddTestItem, with the store row before its item.
        LocalScalar("delete from rps_itemstore where item_id = ?", id)
        LocalScalar("delete from rps_item where item_id = ?", id)
    End Sub

    <Fact>
    Public Sub LoginScreenOpensTheThreeDatabaseTools()
        EnsureStarted()
        Dim seen As New List(Of String)
        DialogHandler = Function(f)
                            ' Any other form is refused by returning False; each of the three
                            ' tools is recorded by name and closed.
                            If TypeOf f IsNot frmConnString AndAlso TypeOf f IsNot frmConnectionString AndAlso TypeOf f IsNot frmTest3 Then Return False
                            seen.Add(f.GetType().Name)
                            f.Close()
                            Return True
                        End Function
        Try
            OnUi(Sub()
                     ' Uses the newest login form, showing it first if hidden so the clicks act on
                     ' a visible window.
                     Dim login = Application.OpenForms.OfType(Of LoginForm1)().Last()
                     If Not login.Visible Then login.Show()
                     ' Label3 has no PerformClick, which is why all three controls go through
                     ' Click.
                     For Each c As Control In {login.Label3, login.Config_BTN, login.Servers_BTN}
                         Click(c)
                     Next
                 End Sub)
            ' The names must come in click order, each tool opening once.
            Assert.Equal({"frmConnString", "frmConnectionString", "frmTest3"}, seen)
        Finally
            DialogHandler = Nothing
        End Try
    End Sub
End Class
