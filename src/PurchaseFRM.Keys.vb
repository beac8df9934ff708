' Routes clicks and keyboard shortcuts on the purchase form to modal dialogs, tab changes, focus
' moves and button clicks. Quantity entry goes through the frmNKP keypad, which is cleared, shown
' modally and read back only if it was not cancelled. Customer lookup uses frmPartySearch in the
' same way and then repositions Cust_BS.
Imports System.Math
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    Private WithEvents txtMontant As DataGridViewTextBoxEditingControl


    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles btnQty.Click

        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()

        ' A cancelled keypad leaves txtQtySale1 unchanged.
        If frmNKP.mCancelled = 1 Then Exit Sub

        txtQtySale1.Text = frmNKP.txtScreen.Text

    End Sub


    Private Sub dg_sale_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.ColumnIndex = dgvSale.Columns("btn_qty").Index Then
            frmNKP.Show(Me)

        End If

    End Sub


    Private Sub btnPaidCash_Click(sender As Object, e As EventArgs)
        CLassSale.btnPaidCash()
    End Sub

    Private Sub btn_SearchCust_Click(sender As Object, e As EventArgs) Handles btn_SearchCust.Click
        frmPartySearch.ShowDialog()
        If frmPartySearch.mCancelled = 0 Then
            ' Find looks up the first customer whose Ch_pk equals the first cell of the row
            ' selected in the search dialog.
            Cust_BS.Position = Cust_BS.Find("Ch_pk", frmPartySearch.Rps_CustomerDataGridView.CurrentRow.Cells(0).Value)

        End If
    End Sub

    Private Sub frmSale_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        S_CloseForm()
    End Sub

    Private Sub purchaseFRM_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then
            S_ChangeQty()
            e.Handled = False
        ElseIf e.KeyCode = Keys.F1 Or e.KeyCode = Keys.F3 Then
            tabSaleItems.SelectedIndex = 0
            SearchName_TXT.Text = ""
            SearchName_TXT.Focus()
            e.Handled = False
        ElseIf e.KeyCode = Keys.F2 Then
            tabSaleItems.SelectedIndex = 0
            ItemList_DGV.Focus()
            e.Handled = False

        ElseIf e.KeyCode = Keys.F3 Then

        ElseIf e.KeyCode = Keys.F4 Then
            dgvSale.Focus()
            If dgvSale.Rows.Count > 0 Then
                ' The cursor stays on the current row but moves to its third cell (index 2). The
                ' row count check skips this on an empty grid.
                dgvSale.CurrentCell = dgvSale.Rows(dgvSale.CurrentRow.Index).Cells(2)
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            txtItem_BarCode.Focus()
        ElseIf e.KeyCode = Keys.F6 Then
            tabSaleItems.SelectedIndex = 2
        ElseIf e.Control Then
            If e.KeyCode = Keys.P Then
                ' The first Ctrl+P switches to the third tab if it exists. Pressing it again while
                ' on that tab, or when there is no third tab, clicks Print.
                If tabSaleItems.SelectedIndex <> 2 And tabSaleItems.TabCount > 2 Then
                    tabSaleItems.SelectedIndex = 2
                Else
                    Print_BTN.PerformClick()
                End If
            ElseIf e.KeyCode = Keys.S Then
                Save_BTN.PerformClick()

            End If
        End If
    End Sub

End Class
