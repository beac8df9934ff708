' Maintains the company's item records from a Windows form: a list tab shows the items stocked in
' the current store, filtered by name, and an entry tab adds a new item or edits the one picked
' from the list. Load fills the list and the category, group and unit combo boxes, then sets the
' captions for the current language. Edit_BTN_Click copies the selected grid row into the entry
' fields. Save1_BTN_Click calls SaveItem, which updates or inserts depending on whether ItemId_TXT
' is filled, and then reloads the list. The grid's column positions come from the SELECT in
' PopulateOnlineItems, and SetLang2, Edit_BTN_Click and the row colouring all index into them.
Imports MySql.Data.MySqlClient

Public Class frmItemOnline

    Private Sub frmItemOnline_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopulateOnlineItems()
        ' Edit is enabled only when GetWebRightsC(20) returns exactly 1, and Save only when
        ' GetWebRightsC(19) does. Any other value disables the button.
        Edit_BTN.Enabled = GetWebRightsC(20) = 1
        Save1_BTN.Enabled = GetWebRightsC(19) = 1
        PopulateCategory()
        PopulateGroup()
        PopulateUnit()
        SetLang(g_Lang)
        ' PopulateOnlineItems already ran SetLang2 once. Calling it again here applies the grid
        ' headers for g_Lang after the form captions are set.
        SetLang2(g_Lang)
    End Sub

    Private Sub SetLang(pLang As String)
        If pLang = "ar" Then 'Arabic
            Me.Text = "اسم العنصر"
            BarcodeLBL.Text = "الباركود"
            CategoryLBL.Text = "فئة"
            NameLBL.Text = "اسم العنصر"
            UnitLBL.Text = "وحدة"
            PriceLBL.Text = "سعر البيع"
            TaxLBL.Text = "٪ الضريبة"
            ItemGroupLBL.Text = "مجموعة العناصر"
            DescriptionLBL.Text = "وصف"
            TabControl1.TabPages(0).Text = "جديد"
            TabControl1.TabPages(1).Text = "قائمة"
            Edit_BTN.Text = "تعديل"
            Save1_BTN.Text = "حفظ"
            Exit_BTN.Text = "أغلق"
            Filter_BTN.Text = "فلتر"
        Else 'English
            Me.Text = "Item"
            BarcodeLBL.Text = "Barcode"
            CategoryLBL.Text = "Category"
            NameLBL.Text = "Name"
            UnitLBL.Text = "Unit"
            PriceLBL.Text = "Sale Price"
            TaxLBL.Text = "Tax %"
            ItemGroupLBL.Text = "Item Group"
            DescriptionLBL.Text = "Description"

            TabControl1.TabPages(0).Text = "New"
            TabControl1.TabPages(1).Text = "List"

            Edit_BTN.Text = "Edit"
            Save1_BTN.Text = "Save"
            Exit_BTN.Text = "Exit"
            Filter_BTN.Text = "Filter"

        End If
    End Sub

    Private Sub SetLang2(pLang As String)
        ' Column indexes follow the SELECT order in PopulateOnlineItems: 0 coupon flag, 1
        ' item_idn, 2 item code, 3 name, 4 unit, 5 sale price, 6 barcode, 7 category name, 8 group
        ' name, 9 category id, 10 group id, 11 tax. Changing that query shifts every index here.
        With Me.Item_DGV
            ' Columns 0 to 2 are hidden but still read. Edit_BTN_Click loads the id and code from
            ' them, and RowsAdded colours rows by the coupon flag.
            For I = 0 To 2
                .Columns(I).Visible = False
            Next
            .Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            If g_Lang = "ar" Then 'Arabic
                .Columns(3).HeaderText = "اسم العنصر"
                .Columns(4).HeaderText = "وحدة"
                .Columns(5).HeaderText = "سعر"
                .Columns(6).HeaderText = "الباركود"
                .Columns(7).HeaderText = "فئة"
                .Columns(8).HeaderText = "مجموعة العناصر"
                .Columns(11).HeaderText = "٪ الضريبة"

            Else 'English
                .Columns(3).HeaderText = "Item Name"
                .Columns(4).HeaderText = "Unit"
                .Columns(5).HeaderText = "Price"
                .Columns(6).HeaderText = "Barcode"
                .Columns(7).HeaderText = "Category"
                .Columns(8).HeaderText = "Item Group"
                .Columns(11).HeaderText = "Tax"

            End If
            ' The category and group ids stay in the grid, hidden, so Edit_BTN_Click can set the
            ' combo boxes by SelectedValue.
            .Columns(9).Visible = False
            .Columns(10).Visible = False
            .Columns(4).Width = 60
            .Columns(5).Width = 60

        End With
    End Sub
    Private Sub PopulateOnlineItems()
        Dim ssql As String = ""
        ' Only items that have an i_itemd row for the current store (g_Store_ID) and company are
        ' listed. The inner join to i_itemcategory also drops items whose category row is missing,
        ' while the left join keeps items that have no group.
        ssql =
        " SELECT i.item_couponitem, i.item_idn, i.item_id as item_code, i.item_name, " &
        " i.item_unit, " &
        "      itemd.item_saleprice, i.barcode, ic.itemcategory_name, ig.itemgroup_name, i.itemcategory_id, i.itemgroup_id , i.item_tax" &
        " FROM i_item as i " &
        "      inner join" &
        "      i_itemd        as itemd on i.item_id         = itemd.item_id and i.cmp_id = itemd.cmp_id " &
        "      inner join" &
        "      i_itemcategory as ic    on i.itemcategory_id = ic.itemcategory_id " &
        "      left outer join" &
        " i_itemgroup    as ig    on i.itemgroup_id    = ig.itemgroup_id " &
        " WHERE itemd.wh_id = " & g_Store_ID.ToString & " and itemd.cmp_id = " & g_Cmp_ID.ToString & " and i.item_name like @filter " &
        " ORDER BY item_idn  "

        Dim da As MySqlDataAdapter = New MySqlDataAdapter(ssql, myCon)
        ' The filter text is wrapped in % wildcards, so an empty box becomes '%%' and matches
        ' every item name.
        da.SelectCommand.Parameters.AddWithValue("@filter", "%" & TextBox1.Text & "%")
        Dim Ds As DataSet = New DataSet

        da.Fill(Ds, 0)

        Item_DGV.DataSource = Ds.Tables(0).DefaultView


        ' Rebinding the grid rebuilds its columns, so headers, hidden columns and widths are
        ' applied again after each load.
        SetLang2(g_Lang)

    End Sub
    Private Sub PopulateCategory()
        Dim ds As New DataSet

        Try
            ' Categories are limited to the current company. The id column becomes SelectedValue,
            ' which SaveItem writes straight into itemcategory_id.
            Using da As New MySqlDataAdapter("SELECT * FROM i_itemcategory WHERE cmp_id = " & g_Cmp_ID.ToString & "  ORDER BY itemcategory_name", myCon)
                da.Fill(ds, "q")


                CategoryCMB.DataSource = ds.Tables(0)
                CategoryCMB.ValueMember = "itemcategory_id"
                CategoryCMB.DisplayMember = "itemcategory_name"
            End Using

        Catch ex As Exception
            ' A failed load is only logged, which leaves the combo box unbound.
            WriteLog("frmitemonline:populatecategory:1:" & ex.Message)
        End Try
    End Sub

    Private Sub PopulateUnit()
        Dim ds As New DataSet

        Try
            ' The unit list is built from the distinct units already used by the company's items.
            ' SaveItem reads Unit_CMB.Text, so a unit typed into the box is saved as entered.
            Using da As New MySqlDataAdapter("SELECT distinct item_unit FROM i_item WHERE cmp_id = " & g_Cmp_ID.ToString & " ORDER BY 1", myCon)
                da.Fill(ds, "q")


                Unit_CMB.DataSource = ds.Tables(0)
                Unit_CMB.ValueMember = "item_unit"
                Unit_CMB.DisplayMember = "item_unit"
            End Using

        Catch ex As Exception
            WriteLog("frmitemonline:populateunit:1:" & ex.Message)
        End Try
    End Sub
    Private Sub PopulateGroup()
        Dim ds As New DataSet

        Try
            Using da As New MySqlDataAdapter("select * from i_itemgroup where cmp_id = " & g_Cmp_ID.ToString & " order by itemgroup_name", myCon)
                da.Fill(ds, "q")


                GroupCMB.DataSource = ds.Tables(0)
                GroupCMB.ValueMember = "itemgroup_id"
                GroupCMB.DisplayMember = "itemgroup_name"
            End Using

        Catch ex As Exception
            WriteLog("frmitemonline:populategroup:1:" & ex.Message)
        End Try
    End Sub
    Private Sub SaveItem()

        Try
            Dim ssql As String
            Dim lItemExists As String
            lItemExists = ""
            Dim lGRCMBValue As Int16 = 0
            Try
                ' If no group is selected or the value cannot be converted, the group id stays 0,
                ' and that 0 is what gets saved.
                lGRCMBValue = CShort(GroupCMB.SelectedValue)
            Catch ex As Exception

            End Try
            ' Val reads only leading numeric text, so only a price that starts with a minus sign
            ' stops here. For example, "-5" gives -5 and fails, while "abc" gives 0 and passes on.
            If Val(Price_TXT.Text.ToString) < 0 Then
                MsgBox("Price must be a valid price ")
                Price_TXT.Focus()
                Exit Sub
            End If
            If ItemName_TXT.Text.ToString.Length < 1 Then
                MsgBox("Item Name must be entered")
                ItemName_TXT.Focus()
                Exit Sub
            End If
            If Unit_CMB.Text.ToString.Length < 1 Then
                MsgBox("Unit must be entered")
                Unit_CMB.Focus()
                Exit Sub
            End If

            If Price_TXT.Text.ToString.Length < 1 Then
                MsgBox("Price must be entered")
                Price_TXT.Focus()
                Exit Sub
            End If
            Dim ITAX As Decimal = 0
            Try
                ' Val gives 0 for non-numeric text and reads leading digits, so "15%" becomes a
                ' tax of 15.
                ITAX = CDec(Val(Tax_TXT.Text.ToString))
            Catch ex As Exception

            End Try
            ' The connection is reopened before any command runs, because every query below uses
            ' the shared myCon.
            If myCon.State <> ConnectionState.Open Then
                ConnectToMySql()
            End If

            ' ItemId_TXT is filled only by Edit_BTN_Click and emptied by ClearForm, so text here
            ' means an existing item is being edited.
            If ItemId_TXT.Text.Length > 0 Then
                ' The duplicate-barcode check skips the item's own row (item_id <> @itemcode), so
                ' an item can be saved again with its own barcode.
                ssql = "select item_name  from i_item where cmp_id = " & g_Cmp_ID.ToString & " and barcode = @barcode and item_id <> @itemcode"
                Using Com5 = New MySqlCommand(ssql, myCon)
                    Com5.Parameters.AddWithValue("@barcode", Barcode_TXT.Text.ToString)
                    Com5.Parameters.AddWithValue("@itemcode", ItemCodeTXT.Text.ToString)
                    ' The SELECT uses only @barcode and @itemcode. The other parameters are added
                    ' now because the same command object runs the UPDATE below with its parameter
                    ' list unchanged.
                    Com5.Parameters.AddWithValue("@itemname", ItemName_TXT.Text)
                    Com5.Parameters.AddWithValue("@unit", Unit_CMB.Text)
                    Com5.Parameters.AddWithValue("@remarks", "Editited by: " & g_User_LoginName)
                    Using DR = Com5.ExecuteReader
                        ' If several items share the barcode, the loop keeps the last name read.
                        ' Any name at all blocks the save.
                        While DR.Read = True
                            lItemExists = DR("item_name").ToString
                        End While
                    End Using
                    If lItemExists.ToString.Length > 0 Then
                        MsgBox("Can not save. Barcode already exists for following item " & vbCrLf & vbCrLf & lItemExists)
                        Exit Sub
                    End If

                    ' Besides the edited fields, the update always sets item_fromoutlet to 1 and
                    ' replaces item_remarks with the "Editited by" text.
                    ssql = "Update i_item set item_fromoutlet = 1, item_remarks = @remarks, " &
                         "         item_name=@itemname, " &
                         "         item_unit=@unit, " &
                         "         barcode  =@barcode, " &
                         "         item_couponitem = " & IIf(CouponItem_CHK.Checked, "1", "0") &
                         "         ,itemcategory_id = " & CategoryCMB.SelectedValue.ToString &
                         "         , itemgroup_id = " & lGRCMBValue.ToString &
                         "         , item_tax = " & ITAX.ToString &
                         " Where item_id = @itemcode and cmp_id = " & g_Cmp_ID.ToString
                    Com5.CommandText = ssql
                    Com5.ExecuteNonQuery()

                    ' Tag holds the price as loaded by Edit_BTN_Click. The price is written only
                    ' when the text differs from it.
                    If Price_TXT.Text <> Price_TXT.Tag Then
                        ' The WHERE clause has no wh_id, so a changed price is written to the
                        ' item's i_itemd rows in every warehouse of the company.
                        ssql = "UPDATE i_itemd set item_saleprice = " & Val(Price_TXT.Text.ToString).ToString & " WHERE item_id = @itemcode and cmp_id = " & g_Cmp_ID.ToString
                        Com5.CommandText = ssql
                        Com5.ExecuteNonQuery()
                    End If
                End Using

            Else
                ' For a new item, any existing item with the same barcode in the company blocks
                ' the insert.
                ssql = "select item_name  from i_item where barcode = @barcode and cmp_id = " & g_Cmp_ID.ToString
                Using Com5 = New MySqlCommand(ssql, myCon)
                    Com5.Parameters.AddWithValue("@barcode", Barcode_TXT.Text.ToString)
                    Com5.Parameters.AddWithValue("@itemname", ItemName_TXT.Text.ToString)
                    Com5.Parameters.AddWithValue("@unit", Unit_CMB.Text.ToString)
                    Com5.Parameters.AddWithValue("@remarks", "Added by: " & g_User_LoginName)

                    Using DR = Com5.ExecuteReader
                        While DR.Read = True
                            lItemExists = DR("item_name").ToString
                        End While
                    End Using
                    If lItemExists.ToString.Length > 0 Then
                        MsgBox("Can not save. Barcode already exists for following item " & vbCrLf & vbCrLf & lItemExists)
                        Exit Sub
                    End If
                    ' The new code follows the company's highest NN-NN-NNN-NNNN item_id (the first
                    ' is 01-01-001-0001).
                    ssql = "select max(item_id) from i_item where cmp_id = " & g_Cmp_ID.ToString & " and item_id like '__-__-___-____'"
                    Com5.CommandText = ssql
                    Dim NewItemCode As String = Convert.ToString(Com5.ExecuteScalar)
                    ' Convert.ToString turns a NULL max (no matching codes yet) into "", which is
                    ' replaced by a seed that GetNextCode advances by one.
                    NewItemCode = GetNextCode(If(NewItemCode = "", "01-01-001-0000", NewItemCode))
                    ' @itemcode can be added only now, once the code is known. Both the INSERTs
                    ' and the barcode lookup below use it.
                    Com5.Parameters.AddWithValue("@itemcode", NewItemCode.ToString)

                    ssql = "INSERT INTO i_item " &
                           "          (item_id, item_name, item_unit, barcode, item_couponitem, item_pctcode, item_fromoutlet, " &
                           "i_rawmaterial, item_createduser, item_status, cmp_id, item_remarks, itemcategory_id" &
                           ", itemgroup_id, item_tax) " &
                           "values (@itemcode, @itemname, @unit, @barcode, " & IIf(CouponItem_CHK.Checked, "1", "0") &
                           ", '5208', 1, 0, " & "0".ToString & ", 0, " & g_Cmp_ID.ToString & ", @remarks, " & CategoryCMB.SelectedValue.ToString &
                           ", " & lGRCMBValue.ToString &
                           ", " & ITAX.ToString & ")"
                    Com5.CommandText = ssql
                    Com5.ExecuteNonQuery()
                    ' A new item saved with an empty barcode gets its item_idn as its barcode. The
                    ' idn is read back by the new code right after the insert.
                    If Barcode_TXT.Text.Length < 1 Then
                        Com5.CommandText = "select item_idn from i_item where item_id = @itemcode  and Cmp_ID = " & g_Cmp_ID.ToString
                        Dim lidn As ULong = Com5.ExecuteScalar
                        Com5.CommandText = "update i_item set barcode = " & lidn.ToString & " where item_id = @itemcode  and Cmp_ID = " & g_Cmp_ID.ToString
                        Com5.ExecuteNonQuery()
                    End If
                    ' This inserts one i_itemd row for every warehouse of the company, all at the entered
                    ' price. That is what makes the item appear in each store's list.
                    ssql = "INSERT INTO i_itemd (wh_id, item_id, item_saleprice, cmp_id)  " &
                           "select wh_id, @itemcode, " & Val(Price_TXT.Text.ToString) & ", " & g_Cmp_ID.ToString & " from i_whouse where cmp_id = " & g_Cmp_ID.ToString
                    Com5.CommandText = ssql
                    Com5.ExecuteNonQuery()
                End Using
            End If
            ' Each duplicate-barcode case leaves the Sub early, so when this line is reached the
            ' save went through and the entry fields are cleared.
            If Len(lItemExists.ToString) < 1 Then
                ClearForm()
            End If
        Catch ex As Exception
            ' Any database or conversion error is shown to the user. Statements that already ran
            ' before the error are not undone here.
            MsgBox(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Advances a code in the form NN-NN-NNN-NNNN by one, carrying into the next field when a field
    ''' is at its maximum. For example, 01-01-001-0005 becomes 01-01-001-0006, 01-01-001-9999
    ''' becomes 01-01-002-0001, and 01-01-999-9999 becomes 01-02-001-0001.
    ''' </summary>
    Private Function GetNextCode(ByVal pCode As String) As String
        'Take the code apart.
        Dim newCode As String = pCode
        ' The fixed offsets 0, 3, 6 and 10 expect the dashes at positions 2, 5 and 9. The LIKE
        ' pattern in SaveItem selects only codes of that shape.
        Dim lgroup As UInt32 = Val(newCode.Substring(0, 2))
        Dim lcat As UInt32 = Val(newCode.Substring(3, 2))
        Dim lcat1 As UInt32 = Val(newCode.Substring(6, 3))
        Dim litem As UInt32 = Val(newCode.Substring(10, 4))

        If litem < 9999 Then
            newCode = pCode.Substring(0, 10) & Format(litem + 1, "0000")
        Else
            If lcat1 < 999 Then
                newCode = pCode.Substring(0, 6) & Format(lcat1 + 1, "000") & "-0001"
            Else
                If lcat < 99 Then
                    newCode = pCode.Substring(0, 3) & Format(lcat + 1, "00") & "-001-0001"
                Else
                    If lgroup < 99 Then
                        newCode = Format(lgroup + 1, "00") & "-01-001-0001"
                    Else
                        ' When every field is at its maximum (99-99-999-9999), no next code exists
                        ' and the result is an empty string.
                        newCode = ""
                    End If
                End If
            End If
        End If

        Return newCode
    End Function

    Private Sub Edit_BTN_Click(sender As Object, e As EventArgs) Handles Edit_BTN.Click
        Try
            ' Save is enabled here even without right 19. Save1_BTN_Click sets it back from
            ' GetWebRightsC(19) after each save.
            Save1_BTN.Enabled = True
            TabControl1.SelectedIndex = 0

            ' With no row selected, SelectedRows(0) throws and the empty Catch leaves the entry
            ' fields as they were.
            With Item_DGV.SelectedRows(0)
                ItemId_TXT.Text = .Cells(1).Value.ToString
                ' ItemId_TXT gets item_idn, which marks the form as editing. ItemCodeTXT gets
                ' item_id, which the UPDATE uses as @itemcode.
                ItemCodeTXT.Text = .Cells(2).Value.ToString
                ItemName_TXT.Text = .Cells(3).Value.ToString
                Unit_CMB.Text = .Cells(4).Value.ToString
                Price_TXT.Text = .Cells(5).Value.ToString
                Price_TXT.Tag = Price_TXT.Text
                Barcode_TXT.Text = .Cells(6).Value.ToString
                Tax_TXT.Text = .Cells(11).Value.ToString
                ' The flag is compared as text, so only a value that converts to "1" ticks the
                ' box.
                CouponItem_CHK.Checked = Convert.ToString(.Cells(0).Value) = "1"
                CategoryCMB.SelectedValue = .Cells(9).Value
                GroupCMB.SelectedValue = .Cells(10).Value
            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Item_DGV_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles Item_DGV.RowsAdded
        ' Coupon items, with flag "1" in column 0, are drawn in blue. The selection colour is set
        ' on the grid-wide default style, so each added row overwrites it.
        If Convert.ToString(Item_DGV.Rows(e.RowIndex).Cells(0).Value) = "1" Then
            Item_DGV.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Blue
            Item_DGV.DefaultCellStyle.SelectionForeColor = Color.Blue
        Else
            Item_DGV.DefaultCellStyle.SelectionForeColor = Color.Black
        End If
    End Sub

    Private Sub ClearForm()
        Try
            ItemId_TXT.Text = ""
            ItemCodeTXT.Text = ""
            ItemName_TXT.Text = ""
            Unit_CMB.Text = ""
            Price_TXT.Text = ""
            Barcode_TXT.Text = ""
            CouponItem_CHK.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Save1_BTN_Click(sender As Object, e As EventArgs) Handles Save1_BTN.Click
        SaveItem()
        ' The list is reloaded even when SaveItem stopped on a validation message.
        PopulateOnlineItems()
        Save1_BTN.Enabled = GetWebRightsC(19) = 1
    End Sub

    Private Sub Close1_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 0 is the entry form, so EditPNL is hidden and Save is shown there. On the list tab
        ' it is the other way round.
        If TabControl1.SelectedIndex = 0 Then
            EditPNL.Visible = False
            Save1_BTN.Visible = True
        Else
            EditPNL.Visible = True
            Save1_BTN.Visible = False
        End If
    End Sub

    Private Sub Filter_BTN_Click(sender As Object, e As EventArgs) Handles Filter_BTN.Click
        PopulateOnlineItems()
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        ' Clearing the filter box and reloading lists every item again.
        TextBox1.Text = ""
        PopulateOnlineItems()
    End Sub

End Class
