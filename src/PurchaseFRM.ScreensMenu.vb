Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PurchaseFRM
    ''' <summary>The Screens button drops down one entry per screen that has no other way in.</summary>
    Private Sub Screens_BTN_Click(sender As Object, e As EventArgs) Handles Screens_BTN.Click
        ' Showing the menu at (0, Height) relative to the button puts its top-left corner at the
        ' button's bottom-left edge, so the list drops straight down under the button.
        Screens_CMS.Show(Screens_BTN, 0, Screens_BTN.Height)
    End Sub

    Private Sub Item_MI_Click(sender As Object, e As EventArgs) Handles Item_MI.Click
        ' Show opens the screen non-modally, so the purchase screen stays usable while it is open;
        ' every handler below works the same way and passes nothing to the screen it opens.
        frmitem.Show()
    End Sub

    Private Sub Item2_MI_Click(sender As Object, e As EventArgs) Handles Item2_MI.Click
        frmItem2.Show()
    End Sub

    Private Sub ItemOnline_MI_Click(sender As Object, e As EventArgs) Handles ItemOnline_MI.Click
        frmItemOnline.Show()
    End Sub

    Private Sub Currency_MI_Click(sender As Object, e As EventArgs) Handles Currency_MI.Click
        Frmcurrency.Show()
    End Sub

    Private Sub Config_MI_Click(sender As Object, e As EventArgs) Handles Config_MI.Click
        frmConfig2.Show()
    End Sub

    Private Sub Utility_MI_Click(sender As Object, e As EventArgs) Handles Utility_MI.Click
        ' The Utility entry opens frmImportX, so the item's name does not match the screen's name;
        ' search by the form name when tracing it.
        frmImportX.Show()
    End Sub

    Private Sub CPV_MI_Click(sender As Object, e As EventArgs) Handles CPV_MI.Click
        frmCPV.Show()
    End Sub

    Private Sub CRV_MI_Click(sender As Object, e As EventArgs) Handles CRV_MI.Click
        frmCRV.Show()
    End Sub

    Private Sub DayClosing_MI_Click(sender As Object, e As EventArgs) Handles DayClosing_MI.Click
        frmDayClosing.Show()
    End Sub

    Private Sub OPCash_MI_Click(sender As Object, e As EventArgs) Handles OPCash_MI.Click
        frmOPCash.Show()
    End Sub

    Private Sub Reports_MI_Click(sender As Object, e As EventArgs) Handles Reports_MI.Click
        frmReport_INV.Show()
    End Sub

    Private Sub UserSales_MI_Click(sender As Object, e As EventArgs) Handles UserSales_MI.Click
        UserSalesFRM.Show()
    End Sub

    Private Sub FbrUpload_MI_Click(sender As Object, e As EventArgs) Handles FbrUpload_MI.Click
        FbrUploaFRM.Show()
    End Sub

    Private Sub Downloader_MI_Click(sender As Object, e As EventArgs) Handles Downloader_MI.Click
        DownloaderFRM.Show()
    End Sub

    Private Sub LabelDesign_MI_Click(sender As Object, e As EventArgs) Handles LabelDesign_MI.Click
        ' The Label Design entry opens frmBarcode, the same pattern as Utility, where the menu
        ' text and the form name differ.
        frmBarcode.Show()
    End Sub

    Private Sub ShowStock_MI_Click(sender As Object, e As EventArgs) Handles ShowStock_MI.Click
        frmShowStock.Show()
    End Sub

    ''' <summary>
    ''' The sales list tab: recall a sale by its id (EditSale_TXT), the range's sales and returns
    ''' (Show) and Post to FBR. F1/F2 take the cashier back to the items.
    ''' </summary>
    Private Sub SalesList_MI_Click(sender As Object, e As EventArgs) Handles SalesList_MI.Click
        ' The sales list sits on the tab page named Purchases. Selecting it does not fill any
        ' grid; the Show button's handler below does that.
        tabSaleItems.SelectedTab = Purchases
    End Sub

    ''' <summary>The range's sales not yet posted to FBR, its returns and the sales posted, as FbrUploaFRM lists them.</summary>
    Private Sub Show_SS_BTN_Click(sender As Object, e As EventArgs) Handles Show_SS_BTN.Click
        ' All three calls read the same four date and time pickers. The trailing argument goes
        ' with the single ? in the filter, and the third call has neither. For example, a "Sale"
        ' row with sale_fbruploaded = 1 lands only in Sales5_SS_DGV. A "Sale Return" always lands
        ' in Sales3_SS_DGV, and also in Sales5_SS_DGV once uploaded.
        FbrUploaFRM.FillSales(Sales2_SS_DGV, dtpFromDate.Value, dtpFromTime.Value, dtpToDate.Value, dtpToTime.Value, "sale_status = ? and sale_fbruploaded = 0", "Sale")
        FbrUploaFRM.FillSales(Sales3_SS_DGV, dtpFromDate.Value, dtpFromTime.Value, dtpToDate.Value, dtpToTime.Value, "sale_status = ?", "Sale Return")
        FbrUploaFRM.FillSales(Sales5_SS_DGV, dtpFromDate.Value, dtpFromTime.Value, dtpToDate.Value, dtpToTime.Value, "sale_fbruploaded = 1")
    End Sub

    ''' <summary>The picked product's barcode goes into the bill as a scanned one would.</summary>
    Private Sub ProdSearch_MI_Click(sender As Object, e As EventArgs) Handles ProdSearch_MI.Click
        Using f As New frmProdSearch
            ' ShowDialog is modal, and f is still alive inside the Using block, so its fields and
            ' controls can be read after it closes.
            f.ShowDialog()
            ' A cancelled search, or one that closes with an empty code, adds nothing to the bill.
            If f.mCancelled = 0 AndAlso f.SelectedCode.Text.Length > 0 Then
                ' The code is added under "Barcode" with the quantity box's text, the same way a
                ' scan feeds it. SetBillFigures runs after the row is added, and focus goes back
                ' to the barcode box for the next scan.
                Add_Item("Barcode", f.SelectedCode.Text, txtQtySale1.Text, 0, 0, 0, 0)
                SetBillFigures()
                txtItem_BarCode.Focus()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Barcode labels of the bill's items: BarcodeOptions picks the barcode*.rpt layout, the
    ''' printer and the copies; its ActionTakenLBL says 1 back, 2 show, 3 print.
    ''' </summary>
    Private Sub BarcodeLabels_MI_Click(sender As Object, e As EventArgs) Handles BarcodeLabels_MI.Click
        Using f As New BarcodeOptions
            f.ShowDialog()
            ' Only "2" (show) or "3" (print) go on. "1", or any other text left in the label,
            ' returns before any query runs.
            If f.ActionTakenLBL.Text <> "2" And f.ActionTakenLBL.Text <> "3" Then Exit Sub
            Try
                ' One table gathers the rows for every label. Each Fill appends, so an item on two
                ' bill rows yields two labels.
                Dim dt As New DataTable
                For Each r As DataGridViewRow In dgvSale.Rows
                    ' The grid's blank new-entry row has no item_id and is skipped.
                    If r.IsNewRow Then Continue For
                    ' This runs one query per bill row. An item with no rps_itemstore row for
                    ' g_Store_ID adds nothing, so it gets no label. items_saleprice is aliased to
                    ' item_saleprice for the layout.
                    Using da As New OleDbDataAdapter("SELECT rps_itemstore.items_saleprice as item_saleprice, rps_item.item_name, rps_item.item_id, rps_item.item_barcode " &
                        " FROM rps_item inner join rps_itemstore on rps_item.item_id = rps_itemstore.item_id WHERE rps_item.item_id = ? and rps_itemstore.store_id = ?", g_RPSCon)
                        ' OleDb binds ? by position, so item_id must be added before the store id
                        ' to match the WHERE clause.
                        da.SelectCommand.Parameters.AddWithValue("?", r.Cells("item_id").Value)
                        da.SelectCommand.Parameters.AddWithValue("?", g_Store_ID)
                        da.Fill(dt)
                    End Using
                Next
                Dim cryRpt As New ReportDocument
                ' The layout is read from a file beside the executable, named by the text picked
                ' in ListBox1. For example, picking barcode2 loads StartupPath\barcode2.rpt. This
                ' differs from the report classes, which name a layout through ResourceName.
                cryRpt.Load(Application.StartupPath & "\" & f.ListBox1.Text & ".rpt")
                ' The data is bound only after Load, since the loaded document is what receives
                ' it.
                cryRpt.SetDataSource(dt)
                If f.ActionTakenLBL.Text = "2" Then
                    Dim frm As New frmViewReport
                    ' The viewer keeps the report as its source, so cryRpt is not disposed here.
                    frm.CrystalReportViewer.ReportSource = cryRpt
                    frm.Show()
                Else
                    cryRpt.PrintOptions.PrinterName = f.Printers_CMB.Text
                    ' The copy count comes from NumericUpDown1, and the False asks for uncollated
                    ' copies starting at page 1.
                    cryRpt.PrintToPrinter(f.NumericUpDown1.Value, False, 1, -1)
                End If
            Catch ex As Exception
                ' A failure anywhere, whether query, load or print, is logged and shown, and then
                ' the dialog is disposed.
                WriteLog("BarcodeLabels: " & ex.Message)
                MsgBox(ex.Message)
            End Try
        End Using
    End Sub
End Class
