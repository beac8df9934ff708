' Lets a saved sale be reopened and edited on this form: it loads the sale into dgvSale, adds
' scanned or chosen items as new lines or as extra quantity on an existing line, holds a bill, and
' runs the customer panel and its list filters. EditSale, Add_Item and Hold_BTN_Click share one
' grid column layout: item id at 0, quantity at 2, rate at 4, final value at 10 and display group
' (parent_item) at 16. Every Rows.Add fires dgvSale_RowsAdded, which reworks the bill through
' SetBillFigures, and single lines are reworked through SetSaleRow. Add_Item and the rate change
' both call CLassSale.CheckPromo after the grid has been updated.
Imports System.ComponentModel.Design
Imports System.Data.OleDb

Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

#Region " Sale Item "

    ''' <summary>
    ''' Removes the grid's current line. If there is no current row, Remove throws and the empty
    ''' Catch leaves the grid as it was.
    ''' </summary>
    Private Sub DeleteLine_PNL_Click(sender As Object, e As EventArgs) Handles DeleteLine_PNL.Click
        Try
            dgvSale.Rows.Remove(dgvSale.CurrentRow)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The panel and the button both close the form the same way, through S_CloseForm.
    ''' </summary>
    Private Sub Exit_PNL_Click(sender As Object, e As EventArgs) Handles Exit_PNL.Click
        S_CloseForm()
    End Sub
    Private Sub Exit_BTN_Click_1(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        S_CloseForm()
    End Sub
    ''' <summary>
    ''' Loads sale p_Sale_ID into dgvSale for editing. Each detail line becomes one grid row, joined
    ''' with its item for the name and unit. The sale header's payment and discount fields come
    ''' along on every joined row.
    ''' </summary>
    Private Sub EditSale(ByVal p_Sale_ID As Long)

        Dim mSaleQuery As String
        Dim mPaidVoucher, mPaidCard, mPaidCash, mRcvdAmt, mBillDiscount As Decimal

        Try

            ' Sorts by the 28th select column, saled_parent_item, so lines of the same display
            ' group come out next to each other.
            mSaleQuery = _
                " select s.sale_id, s.sale_packing, s.sale_remarks, s.sale_paidcash, " & _
                " s.sale_paidcard, " & _
                " s.sale_paidvoucher, s.sale_discount100, s.sale_discountamt, s.sale_rcvdamt, " & _
                " s.dm_id, s.sale_deliveron, " & _
                " s.sale_deliverOnType, s.instructions,  " & _
                " sd.item_id, sd.saled_qty, " & _
                " sd.saled_rate, sd.saled_value, sd.serialnum, sd.promo_id, " & _
                " sd.saled_discountamt, sd.promo_id, sd.saled_taxpercent, sd.saled_taxamt, sd.saled_finalvalue, " & _
                " sd.saled_status, sd.saled_extra, sd.saled_extrafree, " & _
                " sd.saled_parent_item   , sd.itemgroup_id,   i.item_name, i.item_unit " & _
                " from rps_sale as s " & _
                " inner join rps_saledetail as sd on s.sale_id = sd.sale_id  " & _
                " inner join rps_item as i on i.item_id = sd.item_id " & _
                " where s.sale_id = " & p_Sale_ID.ToString & " Order by 28 "

            Using cmd As New OleDbCommand(mSaleQuery, g_RPSCon)
                Using rdrSale As OleDbDataReader = cmd.ExecuteReader
                    ' If no row matches, the current grid is left untouched. This happens with an
                    ' unknown ID, or with 0 when Val got non-numeric text.
                    If rdrSale.HasRows = True Then
                        ' The grid is cleared only after a sale is found, so loading replaces the
                        ' bill instead of adding to it.
                        dgvSale.Rows.Clear()
                        mPaidVoucher = 0
                        mPaidCard = 0
                        mPaidCash = 0
                        mRcvdAmt = 0
                        While rdrSale.Read
                            ' The column order matches the rows Add_Item adds. The total at index
                            ' 5 is worked here as qty times rate, e.g. 3 at 20 gives 60. Nullable
                            ' unit, serial, extra-free and item-group fields become "" or 0 so the
                            ' String array can be built.
                            dgvSale.Rows.Add(New String() {rdrSale.Item("item_id"),
                                             rdrSale.Item("item_name"),
                                             rdrSale.Item("saled_qty"),
                                             IIf(IsDBNull(rdrSale.Item("item_unit")), "", rdrSale.Item("item_unit")),
                                             rdrSale.Item("saled_rate"),
                                             rdrSale.Item("saled_qty") * rdrSale.Item("saled_rate"),
                                             0,
                                             rdrSale.Item("saled_discountamt"),
                                             rdrSale.Item("saled_taxpercent"),
                                             rdrSale.Item("saled_taxamt"),
                                             rdrSale.Item("saled_finalvalue"),
                                             rdrSale.Item("promo_id"),
                                             "0",
                                             IIf(IsDBNull(rdrSale.Item("serialnum")), "", rdrSale.Item("serialnum")),
                                             0,
                                             rdrSale.Item("saled_extra"),
                                             rdrSale.Item("saled_parent_item"),
                                             IIf(IsDBNull(rdrSale.Item("saled_extrafree")), 0, rdrSale.Item("saled_extrafree")),
                                             IIf(IsDBNull(rdrSale.Item("itemgroup_id")), 0, rdrSale.Item("itemgroup_id"))
                                             })

                            ' Header fields repeat on every joined row, so each pass overwrites
                            ' them with the same values.
                            Sale_ID_TXT.Text = rdrSale.Item("sale_id")

                            mPaidVoucher = rdrSale.Item("sale_paidvoucher")
                            mPaidCard = rdrSale.Item("sale_paidcard")
                            mPaidCash = rdrSale.Item("sale_paidcash")

                            mRcvdAmt = rdrSale.Item("sale_rcvdamt")
                            mBillDiscount = rdrSale.Item("sale_discountamt")

                        End While

                        ' Set once after the loop. At this point mBillDiscount holds the sale's
                        ' sale_discountamt, read from the rows.
                        txtBillDiscount.Text = mBillDiscount
                        ' RowsAdded can come before a loaded line's values are set (Mono), so the
                        ' bill's figures are worked again from all its lines.
                        SetBillFigures()

                    End If

                End Using
            End Using

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Pressing Enter loads the sale whose number is typed. Val turns "12a" into 12 and non-numeric
    ''' text into 0. Focus then moves to Show_SS_BTN.
    ''' </summary>
    Private Sub EditSale_TXT_KeyDown(sender As Object, e As KeyEventArgs) Handles EditSale_TXT.KeyDown
        If e.KeyCode = Keys.Enter Then
            EditSale(Val(EditSale_TXT.Text))
            Show_SS_BTN.Focus()
        End If
    End Sub

    ''' <summary>
    ''' While the box is checked, both date pickers are locked; unchecking it unlocks them again.
    ''' </summary>
    Private Sub LastClosing_CHK_CheckedChanged(sender As Object, e As EventArgs) Handles LastClosing_CHK.CheckedChanged
        If LastClosing_CHK.Checked = True Then
            dtpFromDate.Enabled = False
            dtpToDate.Enabled = False

        Else
            dtpFromDate.Enabled = True
            dtpToDate.Enabled = True

        End If
    End Sub

#End Region

#Region "Customer"

    ''' <summary>
    ''' Fills the three customer text boxes from cells 1 to 3 of the entered row, with a DBNull cell
    ''' becoming an empty string. A bad row index falls into the empty Catch.
    ''' </summary>
    Private Sub Cust_DGV_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles Cust_DGV.RowEnter
        Try
            ' The row being entered; SelectedRows still holds the previous one at this point.
            Dim r As DataGridViewRow = Cust_DGV.Rows(e.RowIndex)
            CustName_TXT.Text = IIf(IsDBNull(r.Cells(1).Value), "", r.Cells(1).Value)
            CustCell_TXT.Text = IIf(IsDBNull(r.Cells(2).Value), "", r.Cells(2).Value)
            CustAddress_TXT.Text = IIf(IsDBNull(r.Cells(3).Value), "", r.Cells(3).Value)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds one Or-combined filter, so matching any single box as a substring is enough. An empty
    ''' box gives '%%', which matches every non-null value, so a blank field widens the result
    ''' instead of narrowing it.
    ''' </summary>
    Private Sub SetCustFilter()

        Cust_BS.filter =
                String.Format("Customer like '%{0}%' or phone like '%{1}%' or Address like '%{2}%'  ",
                            CustName_TXT.Text, CustCell_TXT.Text, CustAddress_TXT.Text)

    End Sub

    ''' <summary>
    ''' Opens the customer layer on its list tab (index 0) and raises it above the sale controls.
    ''' </summary>
    Private Sub Customer_BTN_Click(sender As Object, e As EventArgs) Handles Customer_BTN.Click
        Customer_TAB.SelectedIndex = 0
        Layer2_PNL.Visible = True
        Layer2_PNL.BringToFront()
    End Sub

    ''' <summary>
    ''' Select, the tab's close button and Exit2 all just hide the layer. The chosen customer stays
    ''' in the text boxes that Cust_DGV_RowEnter filled.
    ''' </summary>
    Private Sub SelectCustomer_BTN_Click(sender As Object, e As EventArgs) Handles SelectCustomer_BTN.Click, CustTabClose_BTN.Click, Exit2_BTN.Click
        Layer2_PNL.Visible = False
    End Sub

    ''' <summary>
    ''' Tab 1 is the new-customer form. Its Save button stays disabled until txtCust_Name has text.
    ''' </summary>
    Private Sub NewCust_BTN_Click(sender As Object, e As EventArgs) Handles NewCust_BTN.Click
        Customer_TAB.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' The order matters. The customer is inserted first, then the list is reloaded so it includes
    ''' the new entry, and only then is the list tab shown again.
    ''' </summary>
    Private Sub SaveCustTab_BTN_Click(sender As Object, e As EventArgs) Handles SaveCustTab_BTN.Click
        CLassSale.InsertCustomer()
        Populate_Customer()
        Customer_TAB.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' An empty Filter string removes filtering, so bsCust shows every customer again.
    ''' </summary>
    Private Sub CustFilterClear_LBL_Click(sender As Object, e As EventArgs) Handles CustFilterClear_LBL.Click
        bsCust.Filter = ""
    End Sub
    ''' <summary>
    ''' The typed text goes through EscapeFilterText before it is placed inside the like '%...%'
    ''' pattern, so it matches anywhere in the Customer column.
    ''' </summary>
    Private Sub CustNameFilterSet_BTN_Click(sender As Object, e As EventArgs) Handles CustNameFilterSet_BTN.Click

        Dim mSearch As String
        mSearch = String.Format("Customer like '%{0}%'   ", EscapeFilterText(CustNameFilter_TXT.Text))
        bsCust.Filter = mSearch

    End Sub

    Private Sub CustCellFilterSet_BTN_Click(sender As Object, e As EventArgs) Handles CustCellFilterSet_BTN.Click

        Dim mSearch As String
        mSearch = String.Format("phone like '%{0}%'", EscapeFilterText(CustNameFilter_TXT.Text))
        bsCust.Filter = mSearch

    End Sub
    Private Sub CustAddressFilterSet_BTN_Click(sender As Object, e As EventArgs) Handles CustAddressFilterSet_BTN.Click

        Dim mSearch As String
        mSearch = String.Format("Address like '%{0}%'  ", EscapeFilterText(CustNameFilter_TXT.Text))
        bsCust.Filter = mSearch
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        Populate_Customer()
    End Sub

    ''' <summary>
    ''' Filters on every keystroke. Clearing the box gives '%%', which matches every non-null
    ''' customer name.
    ''' </summary>
    Private Sub CustFilterText_TXT_TextChanged(sender As Object, e As EventArgs) Handles CustNameFilter_TXT.TextChanged
        Dim mSearch As String
        mSearch = String.Format("customer like '%{0}%'  ", EscapeFilterText(CustNameFilter_TXT.Text))
        bsCust.Filter = mSearch
    End Sub
#End Region

    ''' <summary>
    ''' Each click shows or hides the invoice-discount panel and takes or gives back 70 pixels of
    ''' grid height. The height stays in step only while each show is followed by a hide through
    ''' this same handler.
    ''' </summary>
    Private Sub Discount_BTN_Click(sender As Object, e As EventArgs) Handles Discount_BTN.Click
        InvDiscount_PNL.Visible = Not (InvDiscount_PNL.Visible)
        If InvDiscount_PNL.Visible Then
            dgvSale.Height -= 70
        Else
            dgvSale.Height += 70
        End If
    End Sub

    ''' <summary>
    ''' Keeps Save disabled while the name box is empty, so the button cannot start an insert with a
    ''' blank name.
    ''' </summary>
    Private Sub txtCust_Name_TextChanged(sender As Object, e As EventArgs) Handles txtCust_Name.TextChanged
        If txtCust_Name.Text.Length > 0 Then
            SaveCustTab_BTN.Enabled = True
        Else
            SaveCustTab_BTN.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Moves the current row up by one and puts the current cell on column 1. On the first row, i
    ''' becomes -1 and nothing moves.
    ''' </summary>
    Private Sub GoUp_BTN_Click(sender As Object, e As EventArgs) Handles GoUp_BTN.Click
        With dgvSale
            If .RowCount > 0 Then
                Dim i As Integer = .CurrentRow.Index - 1
                If i >= 0 Then
                    Dim row As DataGridViewRow = .Rows(i)
                    .CurrentCell = row.Cells(1)
                    .Rows(i).Selected = True
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Moves the current row down by one. On the last row, i equals Rows.Count and the move is
    ''' skipped.
    ''' </summary>
    Private Sub GoDown_BTN_Click(sender As Object, e As EventArgs) Handles GoDown_BTN.Click
        With dgvSale
            If .RowCount > 0 Then
                Dim i As Integer = .CurrentRow.Index + 1
                If i <= .Rows.Count - 1 Then
                    Dim row As DataGridViewRow = .Rows(i)
                    .CurrentCell = row.Cells(1)
                    .Rows(i).Selected = True
                End If
            End If
        End With
    End Sub

    Private Sub Panel15_Click(sender As Object, e As EventArgs)
        Try
            Dim frmSupp As New SupplierFRM
            frmSupp.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hides the whole customer tab control, not just the layer panel.
    ''' </summary>
    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click
        Customer_TAB.Visible = False
    End Sub

    ''' <summary>
    ''' Reworks the line whose cell value was pushed, through SetSaleRow.
    ''' </summary>
    Private Sub dgvSale_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles dgvSale.CellValuePushed
        SetSaleRow(e.RowIndex)
    End Sub
    ''' <summary>
    ''' Changes the current line's rate through the keypad form frmNKP. Its screen is cleared first
    ''' so earlier input is not picked up. mCancelled = 1 means the user backed out, and an empty
    ''' entry sets the rate in cell 4 to "0".
    ''' </summary>
    Private Sub btnChangeRate_Click(sender As Object, e As EventArgs)
        With dgvSale
            If .RowCount > 0 Then
                frmNKP.txtScreen.Text = ""
                frmNKP.ShowDialog()
                If frmNKP.mCancelled <> 1 Then
                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        .CurrentRow.Cells(4).Value = "0"
                    Else
                        .CurrentRow.Cells(4).Value = frmNKP.txtScreen.Text
                    End If

                    'Set Rate
                    frmNKP.txtScreen.Text = 0

                    ' The line is reworked before the bill, because the bill totals are built from
                    ' the lines.
                    SetSaleRow(.CurrentRow.Index)

                    'Set Bill Figures
                    SetBillFigures()
                End If
            End If
        End With

        ' Promotions are checked even when the grid was empty or the keypad was cancelled.
        CLassSale.CheckPromo()
    End Sub

    ''' <summary>
    ''' Fires for every Rows.Add, including each line that EditSale and Add_Item add, so the totals
    ''' follow the grid as it fills.
    ''' </summary>
    Private Sub dgvSale_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles dgvSale.RowsAdded
        SetBillFigures()
    End Sub

#Region "Add Item"

    ''' <summary>
    ''' Adds an item by barcode (mFrom = "Barcode") or by item ID, looked up in store g_Store_ID. An
    ''' unknown code clears the entry box and shows a message. A found item either adds mQty to an
    ''' existing line or becomes a new row whose tax depends on g_PriceIncTax. p_AuxItem = 1
    ''' attaches the line to the current row's display group.
    ''' </summary>
    Public Sub Add_Item(ByVal mFrom As String, ByVal mItem As String, ByVal mQty As Decimal, ByVal p_AuxItem As Long,
                          ByVal p_ParentItem As Long, ByVal p_ExtraFree As String, ByVal p_SecondTax As Long)

        Dim mSerialNum As String
        Dim mStock_Qty As Decimal
        Dim mErrorMessage As String

        Dim mQStock As String
        Dim mQSale As String

        Dim mPromoPercent As Double = 0
        Dim mRowFound As Long
        Dim mtaxAmount As Decimal = 0
        Dim mnetAmount As Decimal = 0
        Dim m1taxAmount As Decimal = 0
        Dim m1netAmount As Decimal = 0

        Try
            mRowFound = 0
            ' Single quotes are doubled so the code can sit inside quoted SQL literals; for
            ' example, AB'1 becomes AB''1.
            Dim mItemSql As String = Replace(mItem, "'", "''")
            mQ = " SELECT rps_Item.item_id, rps_Item.item_name, rps_Item.Item_Unit, "
            mQ &= " rps_ItemStore.items_saleprice   as Items_SalePrice, "
            mQ &= " rps_Item.Cat_ID, rps_item.item_costprice as item_costprice, rps_item.itemgroup_id, rps_item.item_tax, rps_item.item_tax as item_tax2, items_maxdiscount "
            mQ &= " FROM ( rps_Item  LEFT JOIN rps_ItemStore ON rps_Item.item_id = rps_ItemStore.item_id)"

            Dim mQFilter1 As String = "  WHERE  rps_itemStore.store_id = " & g_Store_ID
            Dim mQFilterS As String = " Where  rps_trnStore_vu.store_id = " & g_Store_ID

            ' A barcode matches the main barcode column or any of item_barcode1 to item_barcode14,
            ' and every slot is compared with the same escaped code.
            If mFrom = "Barcode" Then
                mQFilter1 &= " And (rps_Item.Item_BarCode = '" & mItemSql & "' or " &
                    " rps_item.item_barcode1='{0}'  " &
                    " or rps_item.item_barcode2='{1}'  " &
                    " or rps_item.item_barcode3='{2}'  " &
                    " or  rps_item.item_barcode4='{3}'  " &
                    " or rps_item.item_barcode5='{4}'  " &
                    " or rps_item.item_barcode6='{5}'  " &
                    " or  rps_item.item_barcode7='{6}'  " &
                    " or rps_item.item_barcode8='{7}'  " &
                    " or rps_item.item_barcode9='{8}'  " &
                    " or  rps_item.item_barcode10='{9}' " &
                    " or rps_item.item_barcode11='{10}' " &
                    " or rps_item.item_barcode12='{11}' " &
                    " or  rps_item.item_barcode13='{12}' " &
                    " or rps_item.item_barcode14='{13}') "

                ' Fills placeholders {0} to {13} with the escaped code. The main barcode column
                ' already had the code joined in directly.
                mQFilter1 = String.Format(mQFilter1, mItemSql, mItemSql, mItemSql, mItemSql, mItemSql, mItemSql, mItemSql, mItemSql,
                    mItemSql, mItemSql, mItemSql, mItemSql, mItemSql, mItemSql, mItemSql)

                mQFilterS &= " And (rps_item.item_barcode = '" & mItemSql & "' "
                mErrorMessage = "Invalid Barcode scanned (" & mItem & ")"

            Else
                ' Val turns the ID text into a number, so "15" finds item 15 and non-numeric text
                ' looks for item 0.
                mQFilter1 &= " And rps_Item.Item_ID = " & Val(mItem) & "  "
                mQFilterS &= " And rps_item.item_ID = '" & mItemSql & "' "
                mErrorMessage = "Invalid Item ID selected (" & mItem & ")"

            End If

            mQ &= mQFilter1
            mQSale = " SELECT   rps_itemstore.store_id , rps_Item.item_id, rps_Item.item_barcode, rps_ItemStore.items_opqty, SUM(rps_trnStore_vu.A_Qty) AS Stock_Qty "
            mQSale &= " FROM   rps_trnStore_vu"
            mQSale &= "        RIGHT OUTER JOIN rps_ItemStore ON rps_trnStore_vu.Store_ID = rps_ItemStore.store_id "
            mQSale &= "        RIGHT OUTER JOIN rps_Item      ON rps_trnStore_vu.item_id  = rps_Item.item_id AND rps_ItemStore.item_id = rps_Item.item_id"
            mQSale &= mQFilterS

            ' This first run only checks whether any row matches. The reader is closed before the
            ' same query runs again to fill the grid.
            cmd.CommandText = mQ
            rdr = cmd.ExecuteReader
            While rdr.Read
                mStock_Qty = IIf(IsDBNull(rdr(3)), 0, rdr(3)) + IIf(IsDBNull(rdr(4)), 0, rdr(4))
                mRowFound = 1
            End While
            rdr.Close()

            If mRowFound = 0 Then
                ' Cleared first: the message takes the focus, and the box's LostFocus would add the
                ' code again.
                txtItem_BarCode.Text = ""
                MsgBox("Invalid Barcode scanned")
            Else

                If mStock_Qty <= 0 And False Then
                    MsgBox("Not Enough Stock")
                    txtItem_BarCode.Text = ""
                Else
                    Try
                        cmd.CommandText = mQ
                        rdr = cmd.ExecuteReader
                        ' The entry box is cleared as soon as the item is found, so the next scan
                        ' starts empty.
                        txtItem_BarCode.Text = ""

                        With dgvSale
                            Do While rdr.Read
                                mRowFound = 1
                                If TypeOf rdr(2) Is DBNull Then
                                    mSerialNum = ""
                                Else
                                    mSerialNum = rdr(2)
                                End If

                                'Check if Serial No System
                                Dim mSameItem As Integer = 0
                                Dim mitem_id As Long
                                ' Without the serial system, scanning an item already on the bill
                                ' raises that line's quantity instead of adding another line.
                                If mSF_SerialSystem = False Then

                                    'Check if Already Selected in Sale
                                    For LoopCounter As Integer = .RowCount - 1 To 0 Step -1
                                        ' The search runs from the bottom, so the most recent line
                                        ' with this item ID gets the quantity. Exit For stops
                                        ' after that one line.
                                        If .Rows(LoopCounter).Cells(0).Value = rdr.Item(0) Then
                                            mSameItem = 1
                                            .Rows(LoopCounter).Selected = True
                                            ' Example: a line of qty 2 at rate 50, plus mQty 1,
                                            ' gives tQty 3 and a value of 150. With a 10%
                                            ' discount, the discount amount is 15.
                                            Dim tQty As Decimal = Convert.ToDecimal(.Rows(LoopCounter).Cells("qty").Value) + mQty
                                            Dim tTotalPrice As Decimal = tQty * .Rows(LoopCounter).Cells("rate").Value
                                            Dim tValue As Decimal = tQty * Convert.ToDecimal(.Rows(LoopCounter).Cells("rate").Value)
                                            Dim tDiscountPercent As Decimal = Convert.ToDecimal(.Rows(LoopCounter).Cells("discountpercent").Value)
                                            Dim tDiscountAmount As Decimal = (tTotalPrice / 100) * tDiscountPercent
                                            ' The tax percent comes from the row's first store tax
                                            ' column, or from the second when p_SecondTax is 1.
                                            mtaxAmount = Convert.ToDecimal(.Rows(LoopCounter).Cells("store_taxpercent1").Value)
                                            If p_SecondTax = 1 Then
                                                mtaxAmount = Convert.ToDecimal(.Rows(LoopCounter).Cells("store_taxpercent2").Value)
                                            End If

                                            'If Prices do not include tax
                                            If g_PriceIncTax = 0 Then

                                                'Set Tax
                                                m1taxAmount = ((tValue - tDiscountAmount) / 100) * mtaxAmount

                                                'Set Net Value
                                                m1netAmount = (tValue - tDiscountAmount) + m1taxAmount
                                            Else
                                                m1netAmount = (tValue - tDiscountAmount) + m1taxAmount
                                                ' With prices that include tax, this is the pre-tax
                                                ' base of the discounted value. The next line keeps
                                                ' only the part above that base; at 5%, 105 gives a
                                                ' base of 100 and a tax of 5.00, rounded to two
                                                ' places.
                                                m1taxAmount = (tValue - tDiscountAmount) * (100 / (100 + mtaxAmount))

                                                m1taxAmount = Math.Round((tValue - tDiscountAmount - m1taxAmount), 2)
                                            End If

                                            ' With prices that exclude tax, the example above
                                            ' gives 135 after discount; at 5% that is tax 6.75 and
                                            ' a final value of 141.75.
                                            .Rows(LoopCounter).Cells("qty").Value = tQty
                                            .Rows(LoopCounter).Cells("totalprice").Value = tTotalPrice
                                            .Rows(LoopCounter).Cells("discountpercent").Value = tDiscountPercent
                                            .Rows(LoopCounter).Cells("discountamt").Value = tDiscountAmount
                                            .Rows(LoopCounter).Cells("taxamt").Value = m1taxAmount
                                            .Rows(LoopCounter).Cells("Finalvalue").Value = m1netAmount
                                            Exit For
                                        End If
                                    Next
                                End If

                                ' An auxiliary line leaves g_Itemgroup_ID unchanged, so it keeps
                                ' the group of the main item added before it.
                                mitem_id = 0
                                If p_AuxItem = 1 Then
                                    ' This is Auxillary Item So Itemgroup will be same as Sold Item
                                Else
                                    mitem_id = rdr("itemgroup_id")
                                    g_Itemgroup_ID = mitem_id
                                End If

                                If mSameItem = 0 Then
                                    ' Add New item to Grid 
                                    If p_AuxItem = 1 Then
                                        ' An auxiliary line takes its display group from the
                                        ' current row's parent_item, so it groups with that line.
                                        ' If there is no current row, the inner Catch reports it.
                                        If Not .Rows.Count = .CurrentRow.Index Then
                                            mDisplayGroup = CLng(.CurrentRow.Cells("parent_item").Value)
                                        End If
                                    Else
                                        ' Each main item opens a new display group by raising the
                                        ' counter. Auxiliary lines added after it then share that
                                        ' number.
                                        mDisplayGroup += 1
                                    End If

                                    ' The tax rate comes from item_tax, or from item_tax2 when
                                    ' p_SecondTax is 1111.
                                    Dim mtaxrate As Object = rdr("item_tax")
                                    If p_SecondTax = 1111 Then
                                        mtaxrate = rdr("item_tax2")
                                    End If
                                    ' With prices that exclude tax, the tax is the rate percent of
                                    ' qty times sale price, rounded to two places. For example,
                                    ' qty 2 at 50 with 5% gives tax 5.00 and a final value of
                                    ' 105.00.
                                    If g_PriceIncTax = 0 Then
                                        Dim TaxAmount As Decimal = (((mQty * rdr("items_saleprice")) / 100) * mtaxrate)
                                        TaxAmount = Math.Round(TaxAmount, 2)
                                        .Rows.Add(New String() {rdr(0), rdr(1), mQty, mSerialNum, rdr(3), mQty * rdr(3), 0, "", mtaxrate,
                                                  TaxAmount,
                                                  (mQty * rdr(3)) + TaxAmount,
                                                  "", 0, "", rdr("item_costprice"),
                                                  p_AuxItem, mDisplayGroup, p_ExtraFree, g_Itemgroup_ID, rdr("item_tax"),
                                                  rdr("item_tax2")
                                                  })
                                    Else
                                        'If Prices Includes Tax

                                        'Calculate Rate
                                        Dim basePrice As Decimal = rdr("items_saleprice")
                                        ' With prices that include tax, the figures are worked for
                                        ' one unit at the sale price, using the item's maximum
                                        ' discount as the line discount. For example, 105 with a
                                        ' 10% discount gives 94.5 net, of which 4.50 is tax at 5%.
                                        Dim basequantity As Decimal = 1
                                        Dim PriceX As Decimal = basequantity * basePrice
                                        Dim MaxDiscount As Decimal = rdr("items_maxdiscount")
                                        Dim LineDiscount As Decimal = (PriceX / 100) * MaxDiscount

                                        'Tax
                                        Dim NetValue As Decimal = PriceX - LineDiscount
                                        Dim TaxAmount As Decimal = NetValue - (NetValue * (100 / (100 + mtaxrate)))
                                        TaxAmount = Math.Round(TaxAmount, 2)

                                        Dim netSaleValue As Decimal = (basequantity * PriceX) - LineDiscount

                                        .Rows.Add(New String() {rdr(0), rdr(1), mQty, mSerialNum, basePrice, PriceX, MaxDiscount, LineDiscount, mtaxrate,
                                                  TaxAmount,
                                                  netSaleValue,
                                                  "", 0, "", rdr("item_costprice"),
                                                  p_AuxItem, mDisplayGroup, p_ExtraFree, g_Itemgroup_ID, rdr("item_tax"),
                                                  rdr("item_tax2")
                                                  })
                                    End If

                                    ' The new last row becomes the current row below, where a
                                    ' following auxiliary item finds it.
                                    .Rows(.Rows.Count - 1).Selected = True
                                    ' The line's figures for its quantity, tax mode and discount.
                                    SetSaleRow(.Rows.Count - 1)
                                End If
                            Loop
                            rdr.Close()

                            If mRowFound = 0 Then
                                MsgBox(mErrorMessage)
                            End If

                        End With

                        ' Stored only when the add got this far without an error reaching the
                        ' inner Catch.
                        mPreviousSaleItem = mItem

                    Catch ex As Exception
                        ' The reader is closed here too, so the command can run again on the next
                        ' call.
                        rdr.Close()
                        MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
                    End Try
                End If
            End If

            'Current Cell
            If dgvSale.RowCount > 0 Then dgvSale.CurrentCell = dgvSale.Rows(dgvSale.RowCount - 1).Cells(1)
            ' Promotions are checked after every add attempt, whether or not a line was added.
            CLassSale.CheckPromo()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Another way to hide the customer layer.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Layer2_PNL.Visible = False
    End Sub

    ''' <summary>
    ''' The Tag is the status the bill is saved with: "S" sale, "SR" sale return.
    ''' </summary>
    Private Sub SaleReturn_BTN_Click(sender As Object, e As EventArgs) Handles SaleReturn_BTN.Click
        ' Any Tag other than "S" switches back to sale. The label is in English or Arabic
        ' depending on g_Lang.
        If SaleReturn_BTN.Tag = "S" Then
            SaleReturn_BTN.Tag = "SR"
            SaleReturn_BTN.Text = IIf(g_Lang = "eng", "Return", "مرتجع")
        Else
            SaleReturn_BTN.Tag = "S"
            SaleReturn_BTN.Text = IIf(g_Lang = "eng", "Sale", "بيع")
        End If
    End Sub

    ''' <summary>
    ''' Holds the bill: HoldOptions asks for the customer, the lines go to rps_Hold/rps_holdd and
    ''' "Hold & Print" prints the hold slip. The grid is then clear for the next bill.
    ''' </summary>
    Private Sub Hold_BTN_Click(sender As Object, e As EventArgs) Handles Hold_BTN.Click
        ' There is nothing to hold on an empty grid.
        If dgvSale.Rows.Count = 0 Then Exit Sub
        Using frmHold As New HoldOptions
            frmHold.ShowDialog()
            ' "0" from HoldOptions means the user cancelled, so nothing is written.
            If frmHold.ActionTaken.Text = "0" Then Exit Sub
            Dim mH_ID As Long
            ' The hold number is worked inside the insert as one above the current maximum, or 1
            ' when rps_Hold is empty. The name is the picked customer when CustomerLL has text,
            ' otherwise the typed name.
            Using com As New OleDbCommand("insert into rps_Hold (h_numn, h_date, h_name, h_cellnum) select iif(max(h_numn) is null, 0, max(h_numn)) + 1, now(), ?, ? from rps_Hold", g_RPSCon)
                com.Parameters.AddWithValue("?", IIf(frmHold.CustomerLL.Text = "", frmHold.NameTXT.Text, frmHold.CustomerLL.Text))
                com.Parameters.AddWithValue("?", frmHold.CellNumTXT.Text)
                com.ExecuteNonQuery()
                ' @@IDENTITY, asked on the same connection, returns the new rps_Hold key, which
                ' ties the detail rows to this hold.
                com.CommandText = "SELECT @@IDENTITY"
                com.Parameters.Clear()
                mH_ID = CLng(com.ExecuteScalar())
            End Using
            ' Each line keeps only its item ID (cell 0), quantity (cell 2) and final value (cell
            ' 10).
            For Each r As DataGridViewRow In dgvSale.Rows
                Using com As New OleDbCommand("insert into rps_holdd (h_id, item_id, hd_qty, hd_finalvalue) values (?, ?, ?, ?)", g_RPSCon)
                    com.Parameters.AddWithValue("?", mH_ID)
                    com.Parameters.AddWithValue("?", CLng(r.Cells(0).Value))
                    com.Parameters.AddWithValue("?", CDec(r.Cells(2).Value))
                    com.Parameters.AddWithValue("?", CDec(r.Cells(10).Value))
                    com.ExecuteNonQuery()
                End Using
            Next
            ' "2" means hold and print, so the slip is printed for the new hold.
            If frmHold.ActionTaken.Text = "2" Then CLassSale.LoadHoldReport(mH_ID, True)
        End Using
        ' The grid is cleared after saving, and after printing when chosen, so it is ready for the
        ' next bill.
        dgvSale.Rows.Clear()
    End Sub

End Class
