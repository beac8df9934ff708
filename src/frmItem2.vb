' Shows every item from rps_item with its category name in a grid, and lets the user load a
' selected row into the edit fields and save it back as an update, or save blank fields as a new
' item. ItemId_TXT decides the mode: Edit_BTN_Click fills it and ClearForm empties it.
' Price_TXT.Tag keeps the price that was loaded, so SaveItem can tell whether the store price also
' needs writing. New items get the next code from GetNextCode, built from the highest existing
' code. All queries share g_RPSCon, and each save ends by reloading the grid.
Imports System.Data.OleDb

Public Class frmItem2

    Private Sub frmItem2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopulateLocalItems()
        Populate_Category()

        ' Each button is enabled only when GetWebRightsC returns 1 for its right code.
        Edit_BTN.Enabled = GetWebRightsC(20) = 1
        Save1_BTN.Enabled = GetWebRightsC(19) = 1

    End Sub

    Private Sub PopulateLocalItems()
        Try
            ' Column positions matter: Edit_BTN_Click and Item_DGV_RowsAdded read cells by index
            ' (0 coupon flag, 1 pk, 2 code, 3 category, and so on), so reordering this list breaks
            ' them.
            Dim strSQL As String = " SELECT i.item_couponitem, i.item_pk , i.item_code as item_code, c.cat_name, " & _
                 "        i.item_name,  i.item_unit, i.item_saleprice, i.item_barcode, " & _
                 "        i.item_tax, i.item_tax2 as item_tax2 " & _
                 " FROM rps_item as i       LEFT OUTER JOIN rps_category2 as c on i.cat_id = c.cat_id " & _
                 " ORDER BY item_name   "
            Dim da As New OleDbDataAdapter(strSQL, g_RPSCon)
            Dim ds As New DataSet
            ' Fill opens and closes g_RPSCon itself if it is closed, so this works before
            ' Populate_Category opens the connection.
            da.Fill(ds, CStr(0))
            Item_DGV.DataSource = ds.Tables(0).DefaultView
            Dim iCounter As Int32
            ' Hides the coupon flag, pk and code columns, which stay in the row for Edit and the
            ' row colouring.
            For iCounter = 0 To 2
                Item_DGV.Columns(iCounter).Visible = False
            Next
            Item_DGV.Columns(3).HeaderText = "Category"
            Item_DGV.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Item_DGV.Columns(4).HeaderText = "Item Name"
            Item_DGV.Columns(5).HeaderText = "Unit"
            Item_DGV.Columns(6).HeaderText = "Price"
            Item_DGV.Columns(7).HeaderText = "Barcode"
            Item_DGV.Columns(8).HeaderText = "Tax"
            Item_DGV.Columns(9).HeaderText = "Tax 2"
            Item_DGV.Columns(5).Width = 60
            Item_DGV.Columns(6).Width = 60
            Item_DGV.Columns(8).Width = 50
            Item_DGV.Columns(9).Width = 50

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub SaveItem()
        Try
            Dim strSQL As String

            Dim strItemnameexits As String = ""
            ' catid is later concatenated into the insert and the cat_pk lookup, so it must hold
            ' the selected category's cat_id.
            Dim catid As UShort = CategoryCMB.SelectedValue
            ' Val reads the leading number, so "0.50" gives 0.5 and "abc" or an empty box gives 0;
            ' all of these are rejected. A validation exit also skips the grid reload at the end.
            If Val(Price_TXT.Text.ToString()) < 1 Then
                MsgBox("Price must be a valid price ")
                Price_TXT.Focus()
                Exit Sub
            End If

            If Barcode_TXT.Text.ToString().Length < 1 Then
                MsgBox("Barcode must be entered")
                Barcode_TXT.Focus()
                Exit Sub
            End If
            If ItemName_TXT.Text.ToString().Length < 1 Then
                MsgBox("Item Name must be entered")
                ItemName_TXT.Focus()
                Exit Sub
            End If
            If Unit_TXT.Text.ToString().Length < 1 Then
                MsgBox("Unit must be entered")
                Unit_TXT.Focus()
                Exit Sub
            End If
            If Price_TXT.Text.ToString().Length < 1 Then
                MsgBox("Price must be entered")
                Price_TXT.Focus()
                Exit Sub
            End If
            ' A non-empty ItemId_TXT means a row was loaded with Edit, so the item is updated
            ' rather than inserted.
            If ItemId_TXT.Text.Length > 0 Then
                ' The item itself is excluded so that keeping its current barcode is not
                ' reported as a duplicate.
                strSQL = "select item_name  from rps_item where item_barcode = ? and item_pk <> ?"
                Using cmd As New OleDbCommand(strSQL, g_RPSCon)
                    cmd.Parameters.AddWithValue("@item_barcode", Barcode_TXT.Text.ToString())
                    ' ItemPK_TXT holds the same item_pk as ItemId_TXT, since Edit copies column 1
                    ' into both.
                    cmd.Parameters.AddWithValue("@item_pk", ItemPK_TXT.Text.ToString())
                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        ' If several rows match, the last name read is kept; any match blocks the
                        ' save.
                        While reader.Read()
                            strItemnameexits = reader("item_name").ToString()
                        End While

                    End Using
                    ' A found name also stops ClearForm further down, so the user's input stays on
                    ' screen for correction.
                    If strItemnameexits.ToString().Length > 0 Then
                        MsgBox("Can not save. Barcode already exists for following item " & vbNewLine & vbNewLine & strItemnameexits)
                    Else
                        strSQL = "Update rps_item set " & "           item_name=?, " & "         item_unit=?, " & _
                        "         item_barcode  =?, " & "         item_saleprice = ?, " & "         item_couponitem = ?, " & _
                        "         item_tax = ?, " & _
                        "         item_tax2 = ? Where item_pk = ? "

                        ' OleDb parameters are matched by position, not by name, so the
                        ' AddWithValue calls must follow the order of the ? marks in the SQL.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@item_name", ItemName_TXT.Text)
                        cmd.Parameters.AddWithValue("@item_unit", Unit_TXT.Text)
                        cmd.Parameters.AddWithValue("@item_barcode", Barcode_TXT.Text)
                        ' CDec throws on text that is not numeric, including an empty tax box; the
                        ' outer Catch shows the message, and nothing is written before that point.
                        cmd.Parameters.AddWithValue("@item_saleprice", CDec(Price_TXT.Text.ToString()))
                        cmd.Parameters.AddWithValue("@item_couponitem", IIf(CouponItem_CHK.Checked, 1, 0))
                        cmd.Parameters.AddWithValue("@item_tax", CDec(Tax_TXT.Text.ToString()))
                        cmd.Parameters.AddWithValue("@item_tax2", CDec(Tax2_TXT.Text.ToString()))
                        cmd.Parameters.AddWithValue("@item_pk", ItemPK_TXT.Text)

                        'Update the table
                        cmd.CommandText = strSQL
                        cmd.ExecuteNonQuery()
                        ' The sale screen prices from rps_itemstore, so a changed price goes there too.
                        If Price_TXT.Text <> Price_TXT.Tag Then
                            cmd.Parameters.Clear()
                            cmd.CommandText = "update rps_itemstore set items_saleprice = ? where item_pk = ?"
                            cmd.Parameters.AddWithValue("@items_saleprice", CDec(Price_TXT.Text.ToString()))
                            cmd.Parameters.AddWithValue("@item_pk", ItemPK_TXT.Text)
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                End Using

            Else
                ' A new item has no pk yet, so any existing row with this barcode counts as a
                ' duplicate.
                strSQL = "select item_name  from rps_item where item_barcode = ?"
                Using cmd As New OleDbCommand(strSQL, g_RPSCon)
                    cmd.Parameters.AddWithValue("@item_barcode", Barcode_TXT.Text.ToString())

                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            strItemnameexits = reader("item_name").ToString()
                        End While

                    End Using
                    cmd.Parameters.Clear()
                    If strItemnameexits.ToString().Length > 0 Then
                        MsgBox("Can not save. Barcode already exists for following item " & vbNewLine & vbNewLine & strItemnameexits)
                    Else
                        ' If the max-code lookup or GetNextCode throws, the empty Catch swallows
                        ' it and this default code is used.
                        Dim newcode As String = "01-01-001-0001" ' default value
                        Dim iItemPK As ULong
                        Dim iCategoryPk As ULong
                        Try
                            ' The LIKE pattern keeps only codes shaped 2-3-3-4 characters with
                            ' dashes, matching the fixed substring offsets in GetNextCode. Because
                            ' these codes are zero-padded, the text maximum is also the numeric
                            ' highest.
                            cmd.CommandText = "select max(item_code) as MaxCode from rps_item where item_code like '__-__-___-____'"
                            Using crdr As OleDbDataReader = cmd.ExecuteReader()
                                If crdr.HasRows Then
                                    crdr.Read()
                                    newcode = crdr("MaxCode")
                                    newcode = GetNextCode(newcode)
                                End If
                            End Using

                        Catch ex As Exception

                        End Try
                        ' cat_pk is looked up now and written by the follow-up update once the new
                        ' item_pk is known.
                        cmd.CommandText = "select cat_pk from rps_category2 where cat_id = " & catid.ToString()
                        iCategoryPk = cmd.ExecuteScalar()

                        ' item_pctcode and item_disabled are fixed in the SQL and catid is
                        ' inlined, leaving eight ? marks: code, name, unit, barcode, coupon,
                        ' price, tax, tax2.
                        strSQL = "INSERT INTO rps_item " & _
                      "          (item_code, " & _
                                  "         item_name, " & _
                                  "         item_unit, " & _
                                  "         item_barcode, " & _
                                  "         item_couponitem, " & _
                                  "         item_pctcode, item_disabled, item_saleprice, " & _
                                  "         cat_id, " & _
                                 " item_tax, item_tax2) " & _
                                  " values " & _
                                  "(?, ?, ?, ?, ?, '5208', " & _
                                  "       0, " & _
                                  "       ?" & _
                                  ", " & catid.ToString() & _
                                  ", ?, ?)"

                        cmd.Parameters.AddWithValue("@item_code", newcode.ToString())
                        cmd.Parameters.AddWithValue("@item_name", ItemName_TXT.Text.ToString())
                        cmd.Parameters.AddWithValue("@item_unit", Unit_TXT.Text.ToString())
                        cmd.Parameters.AddWithValue("@item_barcode", Barcode_TXT.Text.ToString())
                        cmd.Parameters.AddWithValue("@item_couponitem", IIf(CouponItem_CHK.Checked, 1, 0))
                        cmd.Parameters.AddWithValue("@item_saleprice", CDec(Price_TXT.Text))
                        cmd.Parameters.AddWithValue("@item_tax", CDec(Tax_TXT.Text))
                        cmd.Parameters.AddWithValue("@item_tax2", CDec(Tax2_TXT.Text))

                        'Insert the table
                        cmd.CommandText = strSQL
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        ' @@identity gives the key generated by the insert just run on this
                        ' connection; it is then copied into item_id.
                        cmd.CommandText = "select @@identity"
                        iItemPK = cmd.ExecuteScalar()
                        'update item_id
                        cmd.CommandText = "update rps_item set item_id = " & iItemPK & ", cat_pk=" & iCategoryPk.ToString() & " where item_pk = " & iItemPK
                        cmd.ExecuteNonQuery()

                        ' Tag holds the price of the item opened with Edit; ClearForm resets it.
                        If Price_TXT.Text <> Price_TXT.Tag Then

                            ' item_id goes in as quoted text and item_pk as a number, both the new
                            ' key; the price is taken through Val, not CDec.
                            strSQL = "INSERT INTO rps_itemstore (store_id, item_id, item_pk, items_saleprice )  values" & _
                                "(" & g_Store_ID.ToString() & ", '" & iItemPK.ToString() & "', " & iItemPK.ToString() & ", " & Val(Price_TXT.Text.ToString()) & " ) "
                            cmd.CommandText = strSQL
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                End Using

            End If

            ' The form is cleared only when no duplicate was found; an exception jumps past this
            ' to the Catch, keeping the input.
            If Len(strItemnameexits.ToString()) < 1 Then
                ClearForm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs after a save or a caught error, so the grid shows the table's current state.
        PopulateLocalItems()
    End Sub

    ''' <summary>
    ''' Increments the last field of an NN-NN-NNN-NNNN code and carries into the field to its left
    ''' when a field is full. For example, 01-01-001-0005 becomes 01-01-001-0006, and 01-01-001-9999
    ''' becomes 01-01-002-0001.
    ''' </summary>
    Private Function GetNextCode(pCode As String) As String

        Dim sNext As String = pCode
        Dim Cat1 As UInteger = Val(sNext.Substring(0, 2))
        Dim Cat2 As UInteger = Val(sNext.Substring(3, 2))

        Dim Cat3 As UInteger = Val(sNext.Substring(6, 3))

        Dim Cat4 As UInteger = Val(sNext.Substring(10, 4))


        ' Reached only when the fourth field is 9999; then the third field rises and the fourth
        ' restarts at 0001.
        If Cat4 < 9999 Then
            sNext = pCode.Substring(0, 10) & Format(Cat4 + 1, "0000")
        Else
            If Cat3 < 999 Then
                sNext = pCode.Substring(0, 6) & Format(Cat3 + 1, "000") & "-0001"
            Else

                ' Example: 01-05-999-9999 becomes 01-06-001-0001.
                If Cat2 < 99 Then
                    sNext = pCode.Substring(0, 3) & Format(Cat2 + 1, "00") & "-" & "001" & "-" & "0001"
                Else
                    If Cat1 < 99 Then
                        sNext = Format(Cat1 + 1, "00") & "-01-001-" & "0001"
                    Else
                        ' All four fields are at their maximum (99-99-999-9999), so there is no
                        ' next code and an empty string is returned.
                        sNext = ""
                    End If
                End If

            End If
        End If
        Return sNext
    End Function

    ''' <summary>
    ''' With no selected row, SelectedRows(0) throws and the empty Catch leaves the fields
    ''' unchanged. Save is enabled here whatever the rights; Save1_BTN_Click applies the right again
    ''' after saving.
    ''' </summary>
    Private Sub Edit_BTN_Click(sender As Object, e As EventArgs) Handles Edit_BTN.Click
        Try
            Save1_BTN.Enabled = True
            Dim r As DataGridViewRow
            r = Item_DGV.SelectedRows(0)
            CouponItem_CHK.Checked = Convert.ToString(r.Cells(0).Value) = "1"
            ItemId_TXT.Text = r.Cells(1).Value.ToString()
            ' Both boxes get item_pk: ItemId_TXT marks edit mode and ItemPK_TXT feeds the WHERE
            ' clauses.
            ItemPK_TXT.Text = r.Cells(1).Value.ToString()
            ItemCodeTXT.Text = r.Cells(2).Value.ToString()

            ' Setting the text selects the matching category by name, so CategoryCMB.SelectedValue
            ' follows it.
            CategoryCMB.Text = r.Cells(3).Value.ToString()


            ItemName_TXT.Text = r.Cells(4).Value.ToString()
            Unit_TXT.Text = r.Cells(5).Value.ToString()
            Price_TXT.Text = r.Cells(6).Value.ToString()
            ' Keeps the loaded price so SaveItem updates rps_itemstore only when the price was
            ' changed.
            Price_TXT.Tag = Price_TXT.Text
            Barcode_TXT.Text = r.Cells(7).Value.ToString()
            Tax_TXT.Text = r.Cells(8).Value.ToString()
            Tax2_TXT.Text = r.Cells(9).Value.ToString()
            TabControl1.SelectedIndex = 0

            r = Nothing
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Populate_Category()

        Try
            Dim ds As New DataSet
            Dim strSql As String = "select   cat_id, cat_Name   from rps_Category2  order by cat_name"
            ' Leaves the shared connection open after load; the readers and commands in SaveItem
            ' need it open, so this must run before any save.
            If g_RPSCon.State <> ConnectionState.Open Then
                g_RPSCon.Open()
            End If
            Dim da As New OleDbDataAdapter

            da.SelectCommand = New OleDbCommand(strSql, g_RPSCon)
            da.Fill(ds, "TBL1")
            CategoryCMB.DataSource = ds.Tables("TBL1")
            CategoryCMB.DisplayMember = "cat_name"
            CategoryCMB.ValueMember = "cat_id"

        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Coupon rows (flag "1") get blue text. SelectionForeColor is set on the grid-wide style, so
    ''' the last row in each added batch decides the selection colour for every row.
    ''' </summary>
    Private Sub Item_DGV_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles Item_DGV.RowsAdded
        For r As Integer = e.RowIndex To e.RowIndex + e.RowCount - 1
        If Convert.ToString(Item_DGV.Rows(r).Cells(0).Value) = "1" Then
            Item_DGV.Rows(r).DefaultCellStyle.ForeColor = Color.Blue
            Item_DGV.DefaultCellStyle.SelectionForeColor = Color.Blue
        Else
            Item_DGV.DefaultCellStyle.SelectionForeColor = Color.Black
        End If
        Next
    End Sub

    Private Sub ClearForm()
        Try
            ItemId_TXT.Text = ""
            ItemCodeTXT.Text = ""
            ItemName_TXT.Text = ""
            Unit_TXT.Text = ""
            Price_TXT.Text = ""
            ' Resetting Tag makes the next new entry's price count as changed, so its store row is
            ' written.
            Price_TXT.Tag = Nothing
            Barcode_TXT.Text = ""
            CouponItem_CHK.Checked = False
            ItemPK_TXT.Text = ""
            ' Taxes restart at "0" so CDec succeeds when the user leaves them untouched.
            Tax_TXT.Text = "0"
            Tax2_TXT.Text = "0"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Save1_BTN_Click(sender As Object, e As EventArgs) Handles Save1_BTN.Click
        SaveItem()
        ' Puts the Save button back under the user's right after Edit forced it on.
        Save1_BTN.Enabled = GetWebRightsC(19) = 1
    End Sub


    Private Sub Close1_BTN_Click(sender As Object, e As EventArgs) Handles Close1_BTN.Click
        Me.Close()
        MyBase.Dispose()
    End Sub
    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Close()
        MyBase.Dispose()
    End Sub

End Class
