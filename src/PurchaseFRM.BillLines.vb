' Keeps a purchase bill's line grid (dgvSale) and its totals consistent. A quantity, rate or
' discount edit is usually entered on the frmNKP keypad and written into the current row.
' SetSaleRow then recomputes that row's discount, tax and final value, and SetBillFigures
' re-totals the bill. The bill-discount handlers convert between an amount and a percent against
' lblTotalAmount, and row removal and barcode entry also lead to a re-total. The rest fills the
' fpItems1 flow panel with clickable item tiles for a category or a name search, disposing the
' previous tiles first, and sends every tile click to btnItemClicked with the item id held in Tag.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes one bill line from its qty, rate, discountpercent and taxpercent cells, writes
    ''' discountamt, taxamt, finalvalue and the gross amount back, then re-totals the bill. A
    ''' negative index does nothing, not even a re-total. Example with exclusive pricing: qty 2,
    ''' rate 50, discount 10%, tax 5% gives gross 100, discount 10, net 90, tax 4.50, final 94.50.
    ''' </summary>
    Friend Sub SetSaleRow(ByVal mRowIndex As Long)
        If mRowIndex >= 0 Then
            With dgvSale
                Dim mqty As Decimal = 0
                Dim mrate As Decimal = 0
                Dim mTotalAmt As Decimal = 0
                Dim mDiscPercent As Decimal = 0
                Dim mDiscAMount As Decimal = 0
                Dim mTaxPercent As Decimal = 0
                Dim mNetAmount As Decimal = 0
                Dim mBTaxAmount As Decimal = 0
                Dim mAddTaxAmount As Decimal = 0
                Dim mTaxAMount As Decimal = 0
                Dim mFinalValue As Decimal = 0
                Dim mTotalPrice As Decimal = 0

                Try
                    ' First pass reads qty as a plain decimal; if that conversion fails, mqty
                    ' stays 0 and the filtering pass below decides the value.
                    mqty = Convert.ToDecimal(.Rows(CInt(mRowIndex)).Cells("qty").Value)
                Catch ex As Exception
                    '[17-Oct-2018]
                End Try

                Try
                    Dim strQty As String = ""
                    ' Second pass keeps only digits and dots, so "3 pcs" becomes 3 and "1.5kg"
                    ' becomes 1.5. An empty cell gives Len 0 and skips the loop.
                    For i As Integer = 0 To Len(.Rows(CInt(mRowIndex)).Cells("qty").Value) - 1
                        If InStr(".0123456789", .Rows(CInt(mRowIndex)).Cells("qty").Value.ToString.Substring(i, 1)) = 0 Then
                        Else
                            strQty = strQty + .Rows(CInt(mRowIndex)).Cells("qty").Value.ToString.Substring(i, 1)
                        End If
                    Next
                    ' If the filtered text still won't convert (empty, or "1.2.3"), the exception
                    ' is swallowed and mqty keeps the first pass's value.
                    mqty = Convert.ToDecimal(strQty.ToString)
                Catch ex As Exception

                End Try

                ' Writes the cleaned quantity back so the grid shows the number that the sums
                ' actually use.
                .Rows(CInt(mRowIndex)).Cells("qty").Value = mqty.ToString


                ' Unlike qty, the rate has no guard here, so an empty or non-numeric rate cell
                ' makes CDec throw to the caller.
                mrate = CDec(.Rows(CInt(mRowIndex)).Cells("rate").Value)
                mTotalAmt = mqty * mrate
                mDiscPercent = Math.Round(Convert.ToDecimal(.Rows(CInt(mRowIndex)).Cells("discountpercent").Value), 2)
                ' The discount is a percentage of the gross line amount; the percent is rounded to
                ' 2 places but the amount itself is not rounded.
                mDiscAMount = (mTotalAmt / 100) * mDiscPercent
                mTaxPercent = Math.Round(Convert.ToDecimal(.Rows(CInt(mRowIndex)).Cells("taxpercent").Value), 2)
                mNetAmount = mTotalAmt - mDiscAMount
                mBTaxAmount = 0
                mAddTaxAmount = 0
                mTotalPrice = Math.Round(Convert.ToDecimal(.Rows(CInt(mRowIndex)).Cells("totalprice").Value), 2)

                '10-Jun-2014 TASK:2471 Show Prices Inclusive Of Tax and Reports...
                If g_PriceIncTax = 1 Then
                    ' With inclusive prices the tax is carved out of the net amount. Net 90 at 5%
                    ' gives 90 - 90*100/105 = 4.29, and the final value stays 90.
                    mBTaxAmount = mNetAmount - (mNetAmount * (100 / (100 + mTaxPercent)))
                    mBTaxAmount = Math.Round(mBTaxAmount, 2)
                    mTotalPrice = (mqty * mTotalAmt) - mDiscAMount

                    mAddTaxAmount = mNetAmount
                Else
                    '[29-march-2012]
                    mBTaxAmount = (mNetAmount / 100) * mTaxPercent
                    ' With exclusive prices the tax is added on top, and the final value is net
                    ' plus rounded tax.
                    mBTaxAmount = Math.Round(mBTaxAmount, 2)
                    mAddTaxAmount = mNetAmount + mBTaxAmount
                End If 'PriceIncTax = 1

                mTaxAMount = mBTaxAmount
                mFinalValue = mAddTaxAmount
                ' SetBillFigures sums finalvalue over all rows and reads discountamt for promotion
                ' lines, so these cells must be written before the re-total below.
                .Rows(CInt(mRowIndex)).Cells("discountamt").Value = mDiscAMount
                .Rows(CInt(mRowIndex)).Cells("taxamt").Value = mTaxAMount
                .Rows(CInt(mRowIndex)).Cells("finalvalue").Value = mFinalValue
                ' Cell 5 is addressed by index, not by name.
                .Rows(CInt(mRowIndex)).Cells(5).Value = mTotalAmt
            End With

            Call SetBillFigures()
        End If
    End Sub
    ''' <summary>
    ''' Totals of the bill from its lines: lblTotalAmount is the sum of the lines' final values,
    ''' PromoDiscount_LBL the line discounts of promotion lines, and lblBillNetPayable the total less
    ''' the bill discount (txtBillDiscount), whose percent follows the total. A bill without lines
    ''' has no discount.
    ''' </summary>
    Friend Sub SetBillFigures()
        Dim mTotal As Decimal = 0
        Dim mPromo As Decimal = 0
        For Each r As DataGridViewRow In dgvSale.Rows
            ' Val returns 0 for empty or non-numeric cells, so a blank or new row adds nothing
            ' instead of throwing.
            mTotal += CDec(Val(r.Cells("finalvalue").Value))
            ' A nonzero promo_id marks a promotion line, and only those lines' discounts go into
            ' the promo figure.
            If Val(r.Cells("promo_id").Value) <> 0 Then mPromo += CDec(Val(r.Cells("discountamt").Value))
        Next
        ' An empty grid clears the bill discount, so a new bill does not inherit the previous
        ' one's discount.
        If dgvSale.Rows.Count = 0 Then
            txtBillDiscount.Text = ""
            txtBillDiscountPercent.Text = ""
        End If
        lblTotalAmount.Text = CStr(Math.Round(mTotal, 2))
        PromoDiscount_LBL.Text = CStr(Math.Round(mPromo, 2))
        ' The amount is the fixed figure and the percent follows it. A discount of 10 turns from
        ' 10% into 5% when the total grows from 100 to 200. At a zero total the percent is left
        ' untouched.
        If mTotal > 0 And txtBillDiscount.Text <> "" Then
            txtBillDiscountPercent.Text = CStr(Math.Round(Val(txtBillDiscount.Text) / mTotal * 100, 2))
        End If
        ' Val("") is 0, so with no discount entered the net payable equals the total.
        lblBillNetPayable.Text = CStr(Math.Round(mTotal - CDec(Val(txtBillDiscount.Text)), 2))
    End Sub
    Private Sub dgvSale_RowLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Call SetBillFigures()
    End Sub
    ''' <summary>
    ''' Removing rows through the delete handlers raises this event, so the totals follow removals
    ''' without each caller re-totalling.
    ''' </summary>
    Private Sub dgvSale_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvSale.RowsRemoved
        Call SetBillFigures()
    End Sub
    Private Sub txtBillTotal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetBillFigures()
    End Sub
    Private Sub btnCancelBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            .Rows.Clear()
        End With
    End Sub
    ''' <summary>
    ''' Removes every selected row, and each removal re-totals the bill through dgvSale_RowsRemoved.
    ''' Any exception during removal is swallowed.
    ''' </summary>
    Private Sub btnDeleteLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim row As DataGridViewRow
            For Each row In dgvSale.SelectedRows
                dgvSale.Rows.Remove(row)
            Next
        Catch ex As Exception
            '[Error Exception Hided 18-Oct-2018]
        End Try
    End Sub
    Private Sub btnGoUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            If .RowCount > 0 Then
                ' The first selected row is the anchor; setting CurrentCell to column 1 moves the
                ' keyboard focus along with the selection. On the top row nothing changes.
                Dim mRow As Long = .SelectedRows(0).Index - 1
                If mRow >= 0 Then
                    .CurrentCell = .Rows(mRow).Cells(1)
                    .Rows(mRow).Selected = True
                End If
            End If
        End With
    End Sub
    Private Sub btnGoDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            If .RowCount > 0 Then
                ' Same as moving up, but one row down; on the last row nothing changes.
                Dim mRow As Long = .SelectedRows(0).Index + 1
                If mRow <= .Rows.Count - 1 Then
                    .CurrentCell = .Rows(mRow).Cells(1)
                    .Rows(mRow).Selected = True
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Public copy of the move-down logic, so callers outside the form can step the selection.
    ''' </summary>
    Public Sub btn_GoDown_()
        With dgvSale
            If .RowCount > 0 Then
                Dim mRow As Long = .SelectedRows(0).Index + 1
                If mRow <= .Rows.Count - 1 Then
                    .CurrentCell = .Rows(mRow).Cells(1)
                    .Rows(mRow).Selected = True
                End If
            End If
        End With
    End Sub
    '13-Feb-2013
    Private Sub txtItem_BarCode_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Moving focus to IMEI_TXT makes the barcode box lose focus, which runs its LostFocus
        ' handler and adds the item. Otherwise focus stays on the barcode box.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If mSF_SerialSystem = True Then
                IMEI_TXT.Focus()
            Else
                txtItem_BarCode.Focus()
            End If
        End If
    End Sub
    '13-Feb-2013


    Private Sub txtItem_BarCode_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem_BarCode.LostFocus
        ' Any focus change while the barcode box holds text adds an item; Add_Item gets the
        ' barcode and the quantity text from txtQtySale1.
        If txtItem_BarCode.Text.Length > 0 Then
            Add_Item("Barcode", txtItem_BarCode.Text, txtQtySale1.Text, 0, 0, 0, 0)
            If mSF_SerialSystem = True Then
                IMEI_TXT.Focus()
            End If
        End If
        ' Re-totals even when no item was added.
        Call SetBillFigures()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_BTN.Click
        ' Saves with the "Print" mode string.
        DoSave_("Print")
    End Sub
    ''' <summary>
    ''' Turns a typed percent into an amount: total 250 at 10% gives discount 25 and net 225.
    ''' Clearing the percent clears the amount and resets net to the total.
    ''' </summary>
    Private Sub txtBillDiscountPercent_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBillDiscountPercent.KeyUp
        If lblTotalAmount.Text.Length > 0 Then
            If txtBillDiscountPercent.Text = "" Then
                txtBillDiscount.Text = ""
                lblBillNetPayable.Text = lblTotalAmount.Text
            Else

                Dim mDiscount As Decimal = (CDbl(lblTotalAmount.Text) * CDbl(txtBillDiscountPercent.Text)) / 100
                txtBillDiscount.Text = CStr(Math.Round(mDiscount, 2))
                lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - Convert.ToDouble(Math.Round(mDiscount, 2)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns a typed amount into a percent: total 200 with discount 30 gives 15% and net 170.
    ''' Nothing happens unless the total is above zero.
    ''' </summary>
    Private Sub txtBillDiscount_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If CDbl(lblTotalAmount.Text) > 0 Then
            If txtBillDiscount.Text <> "" Then
                txtBillDiscountPercent.Text = CStr(Math.Round(((CDbl(txtBillDiscount.Text) / CDbl(lblTotalAmount.Text)) * 100), 2))
                lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - CDbl(txtBillDiscount.Text))
            Else
                txtBillDiscountPercent.Text = ""
                lblBillNetPayable.Text = lblTotalAmount.Text
            End If
        End If
    End Sub
    Private Sub tabSaleItems_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tabSaleItems.Selected
        ' Index 2 does nothing here; index 1 resets the time filter.
        If tabSaleItems.SelectedIndex = 2 Then
        ElseIf tabSaleItems.SelectedIndex = 1 Then
            Dim tmpTime As DateTime
            tmpTime = DateTime.Now
            dtpToTime.Value = tmpTime
            ' The sales list tab defaults its time range to today, from midnight until now.
            dtpFromTime.Value = New Date(Now.Year, Now.Month, Now.Day, 0, 0, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Writes the keypad value into column index 2 of the current row, or "0" if the value is
    ''' empty. A cancelled keypad skips the write, but CheckPromo still runs whenever the grid has
    ''' rows.
    ''' </summary>
    Private Sub btnChangeQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            If dgvSale.RowCount > 0 Then

                ' This path uses the shared frmNKP and does not clear it before showing, so the
                ' keypad opens with whatever the last user left, "0" after this handler.
                frmNKP.ShowDialog()
                If frmNKP.mCancelled <> 1 Then
                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        .CurrentRow.Cells(2).Value = "0"
                    Else
                        .CurrentRow.Cells(2).Value = frmNKP.txtScreen.Text
                    End If

                    ' Resets the shared keypad's screen; the other shared-keypad callers clear it
                    ' before ShowDialog instead.
                    frmNKP.txtScreen.Text = 0

                    ' Like S_ChangeQty, this path recomputes the row through SetSaleRow.
                    SetSaleRow(.CurrentRow.Index)

                    Call SetBillFigures()
                End If
                'Changes 25-Feb-2011 TASK-2082
                CLassSale.CheckPromo()
                'Changes 25-Feb-2011 TASK-2082()
            End If
        End With
    End Sub
    Private Sub btnRefreshStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btnSavePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Saves with the "noprint" mode string.
        DoSave_("noprint")
    End Sub
    ''' <summary>
    ''' Takes the bill discount as a percent from the keypad and applies the same arithmetic as
    ''' txtBillDiscountPercent_KeyUp. A cancelled keypad leaves the discount as it was.
    ''' </summary>
    Private Sub btnDisc100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()
        If frmNKP.mCancelled = 1 Then Exit Sub
        txtBillDiscountPercent.Text = frmNKP.txtScreen.Text

        If lblTotalAmount.Text.Length > 0 Then
            If txtBillDiscountPercent.Text = "" Then
                txtBillDiscount.Text = ""
                lblBillNetPayable.Text = lblTotalAmount.Text
            Else

                Dim mDiscount As Decimal = (CDbl(lblTotalAmount.Text) * CDbl(txtBillDiscountPercent.Text)) / 100
                txtBillDiscount.Text = CStr(Math.Round(mDiscount, 2))
                lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - Convert.ToDouble(Math.Round(mDiscount, 2)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes the bill discount as an amount from the keypad and applies the same arithmetic as
    ''' txtBillDiscount_KeyUp.
    ''' </summary>
    Private Sub btnDiscAmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()
        If frmNKP.mCancelled = 1 Then Exit Sub
        txtBillDiscount.Text = frmNKP.txtScreen.Text

        If CDbl(lblTotalAmount.Text) > 0 Then
            If txtBillDiscount.Text <> "" Then
                txtBillDiscountPercent.Text = CStr(Math.Round(((CDbl(txtBillDiscount.Text) / CDbl(lblTotalAmount.Text)) * 100), 2))
                lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - CDbl(txtBillDiscount.Text))
            Else
                txtBillDiscountPercent.Text = ""
                lblBillNetPayable.Text = lblTotalAmount.Text
            End If
        End If
    End Sub
    Private Sub txtBillDiscountPercent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Removes every line of the bill.
    ''' </summary>
    Private Sub CancelBill_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            '21-May-2013
            .Rows.Clear()
        End With

    End Sub

    Private Sub ChangeRate_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        S_ChangeRate()

    End Sub
    ''' <summary>
    ''' Uses its own keypad instance, disposed by Using, so its screen starts empty and the shared
    ''' frmNKP is not touched. Cancelling leaves the sub before CheckPromo runs. The quantity cell
    ''' is addressed by name here.
    ''' </summary>
    Private Sub S_ChangeQty()

        With dgvSale
            If dgvSale.RowCount > 0 Then
                Using frmNKP As New frmNKP
                    frmNKP.txtScreen.Text = ""
                    frmNKP.ShowDialog()
                    ' Exit Sub inside Using still disposes the keypad.
                    If frmNKP.mCancelled = 1 Then Exit Sub
                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        .CurrentRow.Cells("qty").Value = "0"
                    Else
                        .CurrentRow.Cells("qty").Value = frmNKP.txtScreen.Text
                    End If
                    ' SetSaleRow re-totals the bill itself, so no separate SetBillFigures call is
                    ' made here.
                    SetSaleRow(.CurrentRow.Index)

                    'Changes 25-Feb-2011 TASK-2082
                    CLassSale.CheckPromo()
                    'Changes 25-Feb-2011 TASK-2082()
                End Using
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes the rate into column index 4 and recomputes the line. CheckPromo runs after the With
    ''' block, even when the keypad is cancelled or the grid is empty.
    ''' </summary>
    Private Sub S_ChangeRate()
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

                    frmNKP.txtScreen.Text = 0
                    SetSaleRow(.CurrentRow.Index)
                    Call SetBillFigures()
                End If

            End If
        End With

        'Changes 25-Feb-2011 TASK-2082
        CLassSale.CheckPromo()
        'Changes 25-Feb-2011 TASK-2082()
    End Sub
    ''' <summary>
    ''' Writes into column index 6 and recomputes the line. SetSaleRow reads named cells, so the
    ''' edit only counts if index 6 is one of the cells it reads. CheckPromo runs on every call.
    ''' </summary>
    Private Sub S_ChangeDiscount()
        With dgvSale
            If .RowCount > 0 Then

                frmNKP.txtScreen.Text = ""
                frmNKP.ShowDialog()
                If frmNKP.mCancelled <> 1 Then
                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        .CurrentRow.Cells(6).Value = "0"
                    Else
                        .CurrentRow.Cells(6).Value = frmNKP.txtScreen.Text
                    End If

                    frmNKP.txtScreen.Text = 0

                    SetSaleRow(.CurrentRow.Index)
                    Call SetBillFigures()
                End If

            End If
        End With

        'Changes 25-Feb-2011 TASK-2082
        CLassSale.CheckPromo()
        'Changes 25-Feb-2011 TASK-2082()
    End Sub
    Private Sub ChangeQty_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        S_ChangeQty()
    End Sub
    ''' <summary>
    ''' Same removal as btnDeleteLine_Click; RowsRemoved re-totals after each row.
    ''' </summary>
    Private Sub DeleteLine_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim row As DataGridViewRow
            For Each row In dgvSale.SelectedRows
                dgvSale.Rows.Remove(row)
            Next
        Catch ex As Exception
            '[Error Exception Hided 18-Oct-2018]
        End Try
    End Sub
    ''' <summary>
    ''' Same as btnGoUp_Click, bound to the label control.
    ''' </summary>
    Private Sub GoUp_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            If .RowCount > 0 Then
                Dim mRow As Long = .SelectedRows(0).Index - 1
                If mRow >= 0 Then
                    .CurrentCell = .Rows(mRow).Cells(1)
                    .Rows(mRow).Selected = True
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same as btnGoDown_Click, bound to the label control.
    ''' </summary>
    Private Sub GoDown_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With dgvSale
            If .RowCount > 0 Then
                Dim mRow As Long = .SelectedRows(0).Index + 1
                If mRow <= .Rows.Count - 1 Then
                    .CurrentCell = .Rows(mRow).Cells(1)
                    .Rows(mRow).Selected = True
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Label-bound copy of btnDiscAmt_Click: the keypad amount becomes the bill discount and the
    ''' percent follows it.
    ''' </summary>
    Private Sub DiscAmt_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscAmt_LBL.Click
        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()
        If frmNKP.mCancelled = 1 Then Exit Sub
        txtBillDiscount.Text = frmNKP.txtScreen.Text

        If CDbl(lblTotalAmount.Text) > 0 Then
            If txtBillDiscount.Text <> "" Then
                txtBillDiscountPercent.Text = CStr(Math.Round(((CDbl(txtBillDiscount.Text) / CDbl(lblTotalAmount.Text)) * 100), 2))
                lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - CDbl(txtBillDiscount.Text))
            Else
                txtBillDiscountPercent.Text = ""
                lblBillNetPayable.Text = lblTotalAmount.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Label-bound copy of btnDisc100_Click: the keypad percent becomes the bill discount and the
    ''' amount follows it.
    ''' </summary>
    Private Sub Disc100_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disc100_LBL.Click
        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()
        If frmNKP.mCancelled = 1 Then Exit Sub
        txtBillDiscountPercent.Text = frmNKP.txtScreen.Text

        If lblTotalAmount.Text.Length > 0 Then
            If txtBillDiscountPercent.Text = "" Then
                txtBillDiscount.Text = ""
                lblBillNetPayable.Text = lblTotalAmount.Text
            Else

                Dim mDiscount As Decimal = (CDbl(lblTotalAmount.Text) * CDbl(txtBillDiscountPercent.Text)) / 100
                txtBillDiscount.Text = CStr(Math.Round(mDiscount, 2))
                lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - Convert.ToDouble(Math.Round(mDiscount, 2)))
            End If
        End If
    End Sub
    Private Sub Save_PIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DoSave_("Print")
    End Sub
    '<------------------------------ NEW ITEMS FLOW PANEL 14/11/2017
    '<------------------------------ NEW ITEMS FLOW PANEL 14/11/2017
    Public Sub btnCategoryClicked(sender As Object, e As EventArgs)
        ' The category control's Tag holds the category id, and its colour is passed on to the
        ' item tiles.
        PopulateItems(DirectCast(sender, Panel).Tag, "catid", DirectCast(sender, Panel).BackColor)
    End Sub
    Public Sub btnCategoryClicked2(sender As Object, e As EventArgs)
        PopulateItems(DirectCast(sender, Button).Tag, "catid", DirectCast(sender, Button).BackColor)
    End Sub
    ''' <summary>
    ''' "catid" filters on an exact Cat_id; any other type matches a substring of the name, so
    ''' "cola" is sent as "%cola%". Rows are ordered by item name. The shared cmd and rdr are used,
    ''' and the parameters are cleared before and after so none leak into later queries.
    ''' </summary>
    Public Sub PopulateItems(ByVal p_ParaValue As String, p_ParaType As String, p_paraColor As Color)
        If p_ParaType = "catid" Then
            mQ = " Select  iv.Item_id, iv.Item_Name, its.items_saleprice, iv.item_pic, iv.item_code,  iv.AuxiliaryItem " & _
                 "  From rps_Item  as iv inner join rps_ItemStore as" & _
                 " its on  iv.item_id = its.item_id " &
                 " Where    Cat_id=@ParaValue order by 2 "
        Else
            mQ = " Select  iv.Item_id, iv.Item_Name, its.items_saleprice, iv.item_pic, iv.item_code,  iv.AuxiliaryItem   " &
                 "  From rps_Item  as iv inner join rps_ItemStore as" &
                 " its on  iv.item_id = its.item_id " &
                 " Where       iv.item_name like @ParaValue order by 2 "
        End If

        Try
            Me.fpItems1.SuspendLayout()
            ' Disposes the old tiles, their images and label fonts before Controls.Clear, because
            ' Clear only detaches controls.
            DisposeItemPanels()
            Me.fpItems1.Controls.Clear()

            ' Logs the SQL text only; the search value travels as a parameter and is not logged.
            Call WriteLog(mQ)

            cmd.CommandText = mQ
            cmd.Parameters.Clear()
            Dim prmValue As IDbDataParameter = cmd.CreateParameter()
            prmValue.ParameterName = "@ParaValue"
            If p_ParaType = "catid" Then
                prmValue.Value = p_ParaValue
            Else
                prmValue.Value = "%" & p_ParaValue & "%"
            End If
            cmd.Parameters.Add(prmValue)
            rdr = cmd.ExecuteReader

            Dim pnl As Panel

            While rdr.Read = True

                pnl = New Panel
                ' The tile and its label both carry the item id in Tag, which the click handlers
                ' pass to btnItemClicked.
                pnl.Name = "btnItem_" & CStr(rdr(0))
                pnl.BorderStyle = BorderStyle.Fixed3D
                pnl.Width = mSF_ItemBtn_Width
                pnl.Height = mSF_ItemBtn_Height
                pnl.Tag = rdr(0)
                pnl.Margin = New Padding(3, 3, 3, 3)
                Dim lbl As Label
                Try
                    ' Bytes from item_pic become the tile background; image data that fails to
                    ' load is ignored, and the tile shows its colour instead.
                    If Not IsDBNull(rdr(3)) Then
                        Dim MyData() As Byte
                        MyData = rdr(3)
                        ' The stream stays open because Image.FromStream needs it for as long as
                        ' the image is in use.
                        Dim ms As New MemoryStream(MyData)
                        pnl.BackgroundImage = Image.FromStream(ms)
                        pnl.BackgroundImageLayout = ImageLayout.Stretch

                    End If
                Catch ex As Exception
                    '[17-Oct-2018]
                End Try

                Try
                    If p_ParaType = "catid" Then
                        pnl.BackColor = p_paraColor
                    Else
                        pnl.BackColor = Color.White
                    End If
                Catch ex As Exception
                    '[17-Oct-2018]
                End Try

                AddHandler pnl.Click, AddressOf btnItemClickedA
                ' Auxiliary items get a tile built but it is never added to the panel, so they are
                ' not offered for clicking.
                If rdr("AuxiliaryItem") = False Then
                    Me.fpItems1.Controls.Add(pnl)
                Else
                End If

                lbl = New Label
                lbl.Tag = rdr(0)

                ' Shows the item name and its store sale price. The label fills the tile, so most
                ' clicks land on the label, and both handlers lead to the same item.
                lbl.Text = rdr(1) & " " & rdr(2).ToString
                lbl.TextAlign = ContentAlignment.MiddleCenter
                lbl.Dock = DockStyle.Fill
                ' Semi-transparent yellow (alpha 145) over the tile's image or colour.
                lbl.BackColor = Color.FromArgb(145, 255, 255, 155)
                ' Each label gets its own Font, which DisposeItemPanels releases later.
                lbl.Font = New Font(lbl.Font.Name, btnItemFontSize)
                AddHandler lbl.Click, AddressOf btnItemClickedB
                pnl.Controls.Add(lbl)

                pnl.Visible = True
                lbl.Visible = True
            End While
            ' The reader is closed before the shared command is used again.
            rdr.Close()
            cmd.Parameters.Clear()

            Me.fpItems1.ResumeLayout(True)
        Catch ex As Exception
            ' On failure the shared cmd and rdr are reset and layout is resumed, so any tiles
            ' already added stay visible and the form stays usable.
            cmd.Parameters.Clear()
            If rdr IsNot Nothing Then rdr.Close()
            Me.fpItems1.ResumeLayout(True)
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Walks backwards because disposing a panel removes it from fpItems1.Controls, shifting the
    ''' indexes of the later panels. Label fonts are collected before the panel is disposed; they
    ''' and the background image are released afterwards.
    ''' </summary>
    Private Sub DisposeItemPanels()
        For i As Integer = Me.fpItems1.Controls.Count - 1 To 0 Step -1
            Dim oldPnl As Control = Me.fpItems1.Controls(i)
            Dim oldFonts As New List(Of Font)
            For Each oldChild As Control In oldPnl.Controls
                If TypeOf oldChild Is Label AndAlso oldChild.Font IsNot Nothing Then oldFonts.Add(oldChild.Font)
            Next
            Dim oldImg As Image = oldPnl.BackgroundImage
            oldPnl.Dispose()
            If oldImg IsNot Nothing Then oldImg.Dispose()
            For Each oldFont As Font In oldFonts
                oldFont.Dispose()
            Next
        Next
    End Sub

    Public Function RandomQBColor() As Color
        ' Next's upper bound is exclusive, so only QBColor entries 0 to 14 are picked.
        Dim i As Integer = m_Rnd.Next(0, 15)
        Dim mQBColor As Color
        ' QBColor yields RGB without alpha; adding &HFF000000 makes the colour fully opaque.
        mQBColor = Color.FromArgb(QBColor(i) + &HFF000000)
        Return mQBColor
    End Function
    Public Function RandomRGBColor() As Color
        Dim mRGBColor As Color
        ' Alpha 200 with each channel drawn from 0 to 254.
        mRGBColor = Color.FromArgb(200, m_Rnd.Next(0, 255), m_Rnd.Next(0, 255), m_Rnd.Next(0, 255))

        Return mRGBColor
    End Function
    Public Sub btnItemClickedA(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The panel's Tag holds the item id set in PopulateItems.
        btnItemClicked(DirectCast(sender, Panel).Tag)
    End Sub
    Public Sub btnItemClickedB(ByVal sender As Object, ByVal e As System.EventArgs)
        btnItemClicked(DirectCast(sender, Label).Tag)
    End Sub
    '<------------------------------ NEW ITEMS FLOW PANEL 14/11/2017
    '<------------------------------ NEW ITEMS FLOW PANEL 14/11/2017
End Class
