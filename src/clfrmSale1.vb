Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Sale
''' </summary>
Partial Public Class CLfrmSale1

    Dim BtnTable() As Button
    Dim DGV() As DataGridView

    Dim biba_decvalue As Int16 = 0

    Private pnlCustomer_() As Panel
    Private btn_SearchCust_() As Button
    Private cmbCust_ID_() As ComboBox
    Private lblCustAddress_() As Label

    Private pnlDiscount_() As Panel
    Private btnReceivePayment_() As Button
    Private btnDisc100_() As Button
    Private btnDiscAmt_() As Button
    Private lblTotalAmount_() As Label
    Private txtBillDiscountPercent_() As TextBox
    Private txtBillDiscount_() As TextBox
    Public lblbillNetPayable_() As Label


    Private mBillNetPayable As Decimal
    Private mCustomerAmount As Decimal
    Private mTotalAmt As Decimal
    Private mCashAmt As Decimal
    Private mCardAmt As Decimal
    Private mChequeAmt As Decimal
    Private mAccountAmt As Decimal
    Private mBankAmt As Decimal
    Private mVoucherAmt As Decimal

    ''' <summary>
    ''' Prints or previews the pre-bill for one serving table. The table's rows in rps_serving are
    ''' joined with the table, item group and store data into one DataTable, which is bound to the
    ''' company's "_presale.rpt" layout. mSF_PreviewSaleInvoice then decides whether the report goes
    ''' to a viewer form or straight to the default printer.
    ''' </summary>
    Public Sub LoadPreSaleReport(pT_ID As Int16)
        Dim rptDoc As ReportDocument = New ReportDocument

        Dim ds As New DataSet
        Try
            ' The inner joins to rps_Table and rps_store drop any serving row with no matching
            ' table or company, while the left join keeps items with no group and leaves ig_name
            ' null. Each serving line gives one row for every rps_store row with the same cmp_id.
            ' barcodepath and store_id are constant columns repeated on every row so the layout
            ' can read them as fields. Rows sort by item_parentitem and then item_extra.
            mQ = " SELECT s.item_name, s.item_qty as saled_qty, s.item_unit, " &
                             "        item_discountamt as saled_discountamt, " &
                             "         s.item_unitprice as saled_rate, " &
                             "         s.item_unitprice * s.item_qty as saled_value," &
                             "        s.item_taxamt as saled_taxamt, " &
                             "         s.item_finalvalue as saled_finalvalue, t.t_name, ig.ig_name, s.item_parentitem, s.item_extra, '" & Application.StartupPath & "\' as barcodepath, " & g_Store_ID.ToString & " as store_id, " &
                             "        st.store_name,    st.store_address,    st.store_city,    st.store_country, " &
                             "   st.store_postcode,    st.store_vat, " &
                             "st.store_tel, st.store_web, st.store_fax, st.store_email, " &
                             "       st.store_name_ar, st.store_address_ar, st.store_city_ar, st.store_country_ar, " &
                             "st.store_postcode_ar, st.store_vat_ar, " &
                             "          '' as saled_remarks " &
                             "  FROM  (((rps_serving as s " &
                             "               inner join rps_Table     as t  on s.t_id = t.t_id ) " &
                             "              left outer join rps_itemgroup as ig on s.itemgroup_id = ig.ig_id) " &
                             "              inner join rps_store     as st on s.cmp_id = st.cmp_id) " &
                             " WHERE  s.t_id = " & pT_ID.ToString & " ORDER BY " &
                             "  s.item_parentitem, s.item_extra  "

            Dim da1 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(mQ, g_RPSCon)
            ' Fill puts the result in ds.Tables(0), the only table bound below. The adapter opens
            ' g_RPSCon for the fill if it is closed and leaves it as it found it.
            da1.Fill(ds)

            Dim mySystemFilesPath As String = g_SystemFiles
            ' The layout is looked up in the application's startup folder, under the name
            ' g_CmpShortName followed by "_presale.rpt".
            Dim myPath As String = Application.StartupPath & "\" & g_CmpShortName & "_presale.rpt"

            ' A failed load is only logged, with its path and message. Execution goes on to
            ' SetDataSource with rptDoc in whatever state the failed load left it, and any error
            ' raised there lands in the outer Catch.
            Try
                WriteLog("SRep-1")
                rptDoc.Load(myPath)
                WriteLog("SRep-1b")
            Catch ex As Exception
                WriteLog("Srep-1d:" & myPath & ":" & ex.Message)
            End Try

            ' Binding and refreshing happen before the branch, so the viewer and the printer both
            ' work from the same bound data.
            rptDoc.SetDataSource(ds.Tables(0))
            rptDoc.Refresh()
            Dim frm As New frmViewReport
            WriteLog("loadpresalereport:1")
            ' In preview the document stays open because the viewer form owns it. Only the print
            ' branch closes and disposes rptDoc once printing returns.
            If mSF_PreviewSaleInvoice = True Then
                WriteLog("loadpresalereport:2")
                frm.CrystalReportViewer.ReportSource = rptDoc
                frm.Show()
            Else
                WriteLog("loadpresalereport:3")
                ' This prints g_BillCopies copies, uncollated, from page 1, on the printer set in
                ' the layout, since no PrinterName is assigned here.
                rptDoc.PrintToPrinter(g_BillCopies, False, 1, -1)
                WriteLog("loadpresalereport:4")
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep-j1")
            End If
            ' The DataSet is disposed in both branches. In preview the viewer keeps working from
            ' the data already pushed into rptDoc.
            ds.Dispose()

        Catch ex As Exception
            ' Any query, binding or printing error is shown to the user and also written to the
            ' log with the "Sale-print1-" prefix.
            MsgBox(ex.Message)
            WriteLog("Sale-print1-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets g_PriceIncTax from the rps_Store row whose first column equals g_Store_ID. When no row
    ''' matches, g_PriceIncTax keeps its earlier value, and when several match, the last one read
    ''' wins. g_RPSCon must already be open because ExecuteReader is called on it directly, and
    ''' nothing here catches a failure.
    ''' </summary>
    Public Sub ReadStoreFigures(frm As PurchaseFRM)
        Dim i As Integer = 0

        mQ = "Select store_id, store_DocPrefix, store_priceinctax From rps_Store  "
        Using myCommand = New OleDbCommand(mQ, g_RPSCon)
            Using SQLReader As OleDbDataReader = myCommand.ExecuteReader
                While SQLReader.Read
                    i = i + 1
                    ' The comparison is late bound, so the column value is converted to match
                    ' g_Store_ID before the test.
                    If SQLReader(0) = g_Store_ID Then
                        g_PriceIncTax = SQLReader("store_priceinctax")
                    End If
                End While
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Looks up the active buy/get promotion for one item in the current store and returns it
    ''' through the ByRef arguments. It returns True when at least one promotion row was read
    ''' through to the end, and False when there was none or an error occurred. CheckPromo is the
    ''' caller that turns these values into line discounts.
    ''' </summary>
    Private Function PromoRecord(ByVal Item_ID As Long, ByRef promo_ID As Integer, ByRef promo_code As String, ByRef Promo_Buy As Integer, ByRef Promo_Get As Integer, ByRef Promo_GetSame As String, ByRef Get_Item_ID As Long, ByRef Promo_GetRate As Decimal) As Boolean

        Dim bPromo As Boolean = False

        ' Every output is reset first, so a caller that gets False sees zeros and empty strings.
        ' The exception is an error in the middle of the loop, which can leave some outputs filled
        ' from a row that was only partly read.
        promo_ID = 0
        promo_code = ""
        Promo_Buy = 0
        Promo_Get = 0
        Promo_GetSame = ""
        Get_Item_ID = 0
        Promo_GetRate = 0

        Try

            Using PromoCmd = New OleDbCommand

                With PromoCmd

                    .Connection = g_RPSCon
                    .CommandTimeout = 30
                    ' Only enabled promotions for this item and store whose date range covers the
                    ' current moment are selected. Because the loop below overwrites the outputs
                    ' for each row, the row sorted last wins: the latest start date, then the
                    ' latest end date, then the highest promo_id.
                    .CommandText = "SELECT * FROM  rps_promo_vu AS p WHERE p.Promo_Item_ID = " & Item_ID & " AND p.Store_ID = " & g_Store_ID.ToString & " AND p.promo_Enabled = 1" &
                       " AND   getdate()   between p.promo_StartDate AND p.promo_EndDate" &
                       " ORDER BY p.promo_StartDate,p.promo_EndDate,p.promo_id "

                    Dim PromoReader As OleDbDataReader = .ExecuteReader
                    If PromoReader.HasRows Then
                        While PromoReader.Read
                            ' Each value is converted into the declared type of its ByRef
                            ' argument. A promo_Buy or promo_Get value outside the Integer range
                            ' throws OverflowException, which ends the lookup with False.
                            promo_ID = PromoReader.Item("promo_ID").ToString
                            promo_code = PromoReader.Item("promo_code").ToString
                            Promo_Buy = Convert.ToInt64(PromoReader.Item("promo_Buy"))
                            Promo_Get = Convert.ToInt64(PromoReader.Item("promo_Get"))
                            Promo_GetSame = PromoReader.Item("promo_GetSame").ToString

                            ' Column ordinal 12 gates the get-item read. When that column is null,
                            ' Get_Item_ID keeps the value from the reset or from an earlier row of
                            ' the same loop.
                            If PromoReader.IsDBNull(12) = False Then
                                If IsDBNull(PromoReader.Item("Item_Id")) Then
                                    Get_Item_ID = 0
                                Else
                                    Get_Item_ID = Convert.ToInt64(PromoReader.Item("Item_Id"))
                                End If
                            End If
                            ' A null Promo_GetRate makes Convert.ToDecimal throw
                            ' InvalidCastException. The Catch then reports it and the function
                            ' returns False.
                            Promo_GetRate = Convert.ToDecimal(PromoReader.Item("Promo_GetRate"))
                        End While
                        ' bPromo is set only after every row has been read, so an exception raised
                        ' while reading any row leaves it False.
                        bPromo = True
                    Else
                        bPromo = False
                    End If

                    PromoReader.Close()
                    .Dispose()

                End With

            End Using

        Catch ex As Exception
            ' The error is shown in a message box and not logged or rethrown. Callers such as
            ' CheckPromo simply treat the item as having no promotion.
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try

        Return bPromo

    End Function

    ''' <summary>
    ''' Fills the customer name, mobile and address boxes from the chart-of-accounts row picked in
    ''' Cust_DGV. It uses the shared cmd and rdr objects rather than a command of its own. The grid
    ''' must have a selected row, because SelectedRows(0) is read outside the Try and throws when
    ''' there is none.
    ''' </summary>
    Public Sub DisplayCustDetail(ByRef frm As PurchaseFRM)

        mQ = " Select ch_desc, ch_address, ch_mobile  " &
             " From rps_chartofaccount " &
             " Where ch_type2 = 'cust' and ch_pk = " & frm.Cust_DGV.SelectedRows(0).Cells(0).Value

        ' The SQL text is built before this test, but it only runs when the key in cell 0 is
        ' numeric. For any other key the three text boxes keep their contents.
        If IsNumeric(frm.Cust_DGV.SelectedRows(0).Cells(0).Value) Then
            Try
                cmd.CommandText = mQ
                rdr = cmd.ExecuteReader
                ' Only rows with ch_type2 'cust' match. If several rows match, the last one read
                ' fills the boxes.
                While rdr.Read()
                    ' A null column becomes an empty string, so a blank field clears whatever the
                    ' box showed before.
                    frm.CustName_TXT.Text = IIf(IsDBNull(rdr("Ch_desc")), "", rdr("Ch_desc"))
                    frm.CustCell_TXT.Text = IIf(IsDBNull(rdr("Ch_mobile")), "", rdr("Ch_mobile"))
                    frm.CustAddress_TXT.Text = IIf(IsDBNull(rdr("Ch_Address")), "", rdr("Ch_Address"))
                End While
                rdr.Close()

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Treats the current tab's bill as paid in full in cash. It copies the tab's net payable into
    ''' txtPaidCash and shows the amount on the tab's table button. Any error, such as an index with
    ''' no control behind it, is swallowed silently.
    ''' </summary>
    Public Sub SetCash()

        Try

            PurchaseFRM.txtPaidCash.Text = lblbillNetPayable_(mSF_SelectedTab).Text
            ' The caption is rebuilt from Tag each time, so repeated calls never pile up amounts.
            ' For example, Tag "T5" with a net payable of "120.50" gives "T5", a line break and
            ' then "(120.50)".
            BtnTable(mSF_SelectedTab).Text = BtnTable(mSF_SelectedTab).Tag & vbCrLf & "(" & lblbillNetPayable_(mSF_SelectedTab).Text & ")"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer search as a modal dialog and copies the key from cell 0 of its current
    ''' row into the current tab's customer combo. The dialog's grid must have a current row when
    ''' the search was not cancelled.
    ''' </summary>
    Public Sub btnSearchCust_()
        frmPartySearch.ShowDialog()
        If frmPartySearch.mCancelled = 0 Then
            cmbCust_ID_(mSF_SelectedTab).SelectedValue = frmPartySearch.Rps_CustomerDataGridView.CurrentRow.Cells(0).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' Only switches tabSaleItems to its first page; no payment figures are computed here.
    ''' </summary>
    Public Sub btnReceivePayment_Click()
        PurchaseFRM.tabSaleItems.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Removes every row from the sale grid. No totals or promotions are computed here, so the bill
    ''' figures change only when other code recalculates them.
    ''' </summary>
    Public Sub btnCancelBill_()
        With PurchaseFRM.dgvSale
            .Rows.Clear()
        End With

    End Sub

    ''' <summary>
    ''' Sets the current tab's discount as a percentage entered on the frmNKP keypad, then derives
    ''' the discount amount and the net payable from it. The keypad screen is cleared first so that
    ''' it opens empty.
    ''' </summary>
    Public Sub btnDisc100_Click()

        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()

        ' When mCancelled is 1 the keypad was dismissed, and none of the tab's discount fields
        ' change.
        If frmNKP.mCancelled = 1 Then
            Exit Sub
        End If

        ' The keypad text is stored as it was typed. Text that is not numeric makes the arithmetic
        ' below throw InvalidCastException, and this handler does not catch it.
        txtBillDiscountPercent_(mSF_SelectedTab).Text = frmNKP.txtScreen.Text

        ' An empty total label means there is nothing to discount. The percentage is then stored
        ' without any amount or net payable being worked out.
        If lblTotalAmount_(mSF_SelectedTab).Text.Length > 0 Then

            If txtBillDiscountPercent_(mSF_SelectedTab).Text = "" Then
                txtBillDiscount_(mSF_SelectedTab).Text = ""
                lblbillNetPayable_(mSF_SelectedTab).Text = lblTotalAmount_(mSF_SelectedTab).Text

            Else

                ' The amount is the total times the percentage over 100, rounded to 2 places with
                ' Math.Round's default round-half-to-even. A total of 250 at 12.5% gives 31.25 and
                ' a net payable of 218.75. A total of 2.50 at 5% gives 0.125, which rounds to
                ' 0.12.
                Dim vDiscAmt As Decimal = (lblTotalAmount_(mSF_SelectedTab).Text) * (txtBillDiscountPercent_(mSF_SelectedTab).Text) / 100
                txtBillDiscount_(mSF_SelectedTab).Text = Math.Round(vDiscAmt, 2)
                lblbillNetPayable_(mSF_SelectedTab).Text = (lblTotalAmount_(mSF_SelectedTab).Text) - Math.Round(vDiscAmt, 2)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the current tab's discount as a fixed amount from the keypad and derives the percentage
    ''' and net payable from it. This is the mirror of btnDisc100_Click.
    ''' </summary>
    Public Sub btnDiscAmt_Click()

        frmNKP.txtScreen.Text = ""
        frmNKP.ShowDialog()

        If frmNKP.mCancelled = 1 Then
            Exit Sub
        End If

        txtBillDiscount_(mSF_SelectedTab).Text = frmNKP.txtScreen.Text

        ' Unlike the percentage handler, this requires Val of the total to be above zero. That
        ' keeps the division below from dividing by zero and leaves the other fields untouched
        ' when the total is 0 or not numeric.
        If Val(lblTotalAmount_(mSF_SelectedTab).Text) > 0 Then

            If txtBillDiscount_(mSF_SelectedTab).Text = "" Then
                txtBillDiscountPercent_(mSF_SelectedTab).Text = ""
                lblbillNetPayable_(mSF_SelectedTab).Text = lblTotalAmount_(mSF_SelectedTab).Text
            Else
                ' For example, a total of 200 with an amount of 15 gives 15 / 200 × 100 = 7.5% and
                ' a net payable of 185. The percentage is rounded to 2 places, but the net payable
                ' uses the amount exactly as typed.
                txtBillDiscountPercent_(mSF_SelectedTab).Text = Math.Round((txtBillDiscount_(mSF_SelectedTab).Text) / (lblTotalAmount_(mSF_SelectedTab).Text) * 100, 2)
                lblbillNetPayable_(mSF_SelectedTab).Text = (lblTotalAmount_(mSF_SelectedTab).Text) - (txtBillDiscount_(mSF_SelectedTab).Text)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Replaces the rate of the current sale line with a value from the keypad, recomputes that
    ''' line and the bill totals, and then reapplies promotions. A promotion's saving depends on the
    ''' line rate, so the promotions have to be checked again.
    ''' </summary>
    Public Sub btnChangeRate_()

        With PurchaseFRM.dgvSale

            If .RowCount > 0 Then
                frmNKP.txtScreen.Text = ""
                frmNKP.ShowDialog()

                If Not frmNKP.mCancelled = 1 Then

                    ' Confirming an empty keypad sets the rate to "0" rather than leaving the old
                    ' rate in place.
                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        .CurrentRow.Cells(4).Value = "0"
                    Else
                        .CurrentRow.Cells(4).Value = frmNKP.txtScreen.Text
                    End If
                    ' The keypad screen is left holding "0". btnChangeQty_ does not clear it
                    ' before showing the keypad, so the next quantity entry starts from this
                    ' value.
                    frmNKP.txtScreen.Text = 0

                    ' SetSaleRow must run before SetBillFigures so that the totals include the
                    ' line that was just changed.
                    PurchaseFRM.SetSaleRow(.CurrentRow.Index)

                    PurchaseFRM.SetBillFigures()

                End If
            End If

        End With
        ' This runs after the With block whether or not the grid had rows and whether or not the
        ' keypad was cancelled.
        CheckPromo()

    End Sub

    ''' <summary>
    ''' Replaces the quantity in cell 2 of the current sale line from the keypad, recomputes the
    ''' line and bill totals, and reapplies promotions. The keypad opens with whatever text is left
    ''' on its screen.
    ''' </summary>
    Public Sub btnChangeQty_()

        With PurchaseFRM.dgvSale

            If .RowCount > 0 Then

                frmNKP.ShowDialog()

                If Not frmNKP.mCancelled = 1 Then

                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        ' Confirming an empty keypad sets the quantity to "0".
                        .CurrentRow.Cells(2).Value = "0"
                    Else
                        .CurrentRow.Cells(2).Value = frmNKP.txtScreen.Text
                    End If
                    frmNKP.txtScreen.Text = 0

                    PurchaseFRM.SetSaleRow(.CurrentRow.Index)

                    PurchaseFRM.SetBillFigures()

                End If

                ' Unlike in btnChangeRate_, promotions are rechecked only when the grid has rows,
                ' but they are rechecked even when the keypad was cancelled.
                Call CheckPromo()
            End If

        End With

    End Sub

    ''' <summary>
    ''' Removes every selected row from the sale grid. An exception from a row that cannot be
    ''' removed ends the loop silently, and any rows already removed stay removed. Bill totals and
    ''' promotions are not recomputed here.
    ''' </summary>
    Public Sub btnDeleteLine_()
        Try
            For Each selectedRow As DataGridViewRow In PurchaseFRM.dgvSale.SelectedRows
                PurchaseFRM.dgvSale.Rows.Remove(selectedRow)
            Next selectedRow
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the selection one row up from the first entry of SelectedRows, making column 1 of that
    ''' row the current cell. On the top row nothing changes. At least one row must be selected,
    ''' because SelectedRows(0) throws otherwise.
    ''' </summary>
    Public Sub btnGoUp_()

        With PurchaseFRM.dgvSale
            If .RowCount > 0 Then
                Dim ind As Integer = .SelectedRows(0).Index - 1
                If ind >= 0 Then
                    Dim row As DataGridViewRow = .Rows(ind)
                    .CurrentCell = row.Cells(1)
                    ' Setting CurrentCell moves the focus, and the row is then also marked
                    ' Selected explicitly, so SelectedRows(0) points at it on the next call.
                    .Rows(ind).Selected = True
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Moves the selection one row down, in the same way as btnGoUp_. The empty Then branch means
    ''' that on the last row nothing happens.
    ''' </summary>
    Public Sub btnGoDown_()

        With PurchaseFRM.dgvSale
            If .RowCount > 0 Then
                Dim ind As Integer = .SelectedRows(0).Index + 1
                If ind > .Rows.Count - 1 Then
                Else
                    Dim row As DataGridViewRow = .Rows(ind)
                    .CurrentCell = row.Cells(1)
                    .Rows(ind).Selected = True
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Adds a customer to rps_chartofaccount from the name, address and mobile boxes, but only when
    ''' no 'cust' row already has the same mobile. An empty mobile box is looked up as an empty
    ''' string like any other value. Errors are logged with the "insertcustomr:" prefix and go no
    ''' further.
    ''' </summary>
    Public Sub InsertCustomer()
        Try

            Try
                Dim datafound As Boolean = False
                ' OleDb binds the ? markers by position, so the name given to AddWithValue below
                ' does not affect matching.
                mQ = "select * from rps_chartofaccount where ch_type2 = 'cust' and ch_mobile = ?"
                Using myCommand = New OleDbCommand(mQ, g_RPSCon)
                    myCommand.Parameters.AddWithValue("@phonecell", PurchaseFRM.txtCust_PhoneCell.Text)
                    Using SQLreader As OleDbDataReader = myCommand.ExecuteReader
                        If SQLreader.HasRows Then
                            datafound = True
                        End If
                    End Using
                End Using

                If Not datafound Then

                    ' The connection is opened only if it is not already open. The lookup above
                    ' has already run by this point, so that lookup needs g_RPSCon open
                    ' beforehand.
                    If Not g_RPSCon.State = ConnectionState.Open Then
                        g_RPSCon.Open()
                    End If
                    ' The three values bind in the order they are added: name, address, mobile.
                    ' ch_type2 is fixed at 'cust', so later lookups that filter on 'cust' find
                    ' this row.
                    mQ = "Insert into rps_chartofaccount (ch_desc, ch_address, " &
            " ch_mobile,   ch_type2) " &
            "values (?,  ?,  ? , 'cust')"

                    Using mySaveCommand = New OleDbCommand(mQ, g_RPSCon)
                        mySaveCommand.Parameters.AddWithValue("@desc", PurchaseFRM.txtCust_Name.Text)
                        mySaveCommand.Parameters.AddWithValue("@address", PurchaseFRM.txtCust_Address.Text)
                        mySaveCommand.Parameters.AddWithValue("@phonecell", PurchaseFRM.txtCust_PhoneCell.Text)
                        mySaveCommand.ExecuteNonQuery()
                    End Using
                End If
            Catch ex As Exception
                WriteLog("insertcustomr:" & ex.Message)
            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the store's buy/get promotions (rps_promo_vu through PromoRecord) to the bill: for
    ''' every Promo_Buy units of a line's item, Promo_Get units of the given item (the same item when
    ''' Promo_GetSame is set or no other item is named) are charged at Promo_GetRate. The reduction
    ''' goes into the given line's discount amount with its Promo_ID (cell 11), and the line's tax
    ''' and final value follow; SetBillFigures sums these lines into PromoDiscount_LBL.
    ''' </summary>
    Public Sub CheckPromo()
        With PurchaseFRM.dgvSale
            ' VB sizes these arrays with Rows.Count as the upper bound, which gives one slot per
            ' row index plus one spare. mPromo collects the promotion reduction for each row, and
            ' mHad records which rows carried a promo id before this run.
            Dim mPromo(.Rows.Count) As Decimal
            Dim mHad(.Rows.Count) As Boolean
            ' Every promo id is cleared first, so promotions are assigned from scratch on each
            ' call. A row that had a promotion but no longer qualifies still goes through the
            ' third loop, where its discount is recomputed with a zero promotion amount.
            For Each r As DataGridViewRow In .Rows
                mHad(r.Index) = Val(r.Cells(11).Value) <> 0
                r.Cells(11).Value = 0
            Next
            For Each r As DataGridViewRow In .Rows
                Dim promo_ID, Promo_Buy, Promo_Get As Integer
                Dim promo_code As String = "", Promo_GetSame As String = ""
                Dim Get_Item_ID As Long
                Dim Promo_GetRate As Decimal
                ' A line is skipped when PromoRecord finds nothing or when either count is zero,
                ' which also keeps the divisions below away from zero.
                If PromoRecord(CLng(r.Cells(0).Value), promo_ID, promo_code, Promo_Buy, Promo_Get, Promo_GetSame, Get_Item_ID, Promo_GetRate) AndAlso Promo_Buy > 0 AndAlso Promo_Get > 0 Then
                    Dim mQty As Decimal = Val(r.Cells(2).Value)
                    ' Promo_GetSame counts as set when its first letter, in upper case, is 1, Y or
                    ' T. The <> "" test matters because InStr returns 1 for an empty search
                    ' string, which would otherwise count an empty value as set.
                    Dim mSame As Boolean = Get_Item_ID = 0 OrElse Get_Item_ID = CLng(r.Cells(0).Value) OrElse (Promo_GetSame <> "" AndAlso InStr("1YT", UCase(Left(Promo_GetSame, 1))) > 0)
                    ' Same item, buy 2 get 1: of every 3 units 1 is at the promotion rate. Another
                    ' item: every 2 units bought give 1 unit of the given item's line, if it is on
                    ' the bill.
                    Dim mFree As Decimal = IIf(mSame, Int(mQty / (Promo_Buy + Promo_Get)) * Promo_Get, Int(mQty / Promo_Buy) * Promo_Get)
                    ' With a quantity of 7 and buy 2 get 1, the same item gives Int(7 / 3) × 1 = 2
                    ' reduced units, while another item gives Int(7 / 2) × 1 = 3. The loop spreads
                    ' these units over the matching lines in grid order. Only lines whose rate is
                    ' above Promo_GetRate qualify, so every reduction is positive.
                    For Each g As DataGridViewRow In .Rows
                        If mFree > 0 AndAlso ((mSame AndAlso g Is r) OrElse (Not mSame AndAlso CLng(g.Cells(0).Value) = Get_Item_ID)) AndAlso Val(g.Cells(4).Value) > Promo_GetRate Then
                            ' Each matching line takes at most its own quantity. For example, 3
                            ' units over two get-item lines of quantity 2 give 2 units to the
                            ' first line and 1 to the second.
                            Dim mGet As Decimal = Math.Min(mFree, Val(g.Cells(2).Value))
                            ' The reduction per unit is the line rate minus Promo_GetRate, so at a
                            ' rate of 10 and a get rate of 0, 2 units reduce the line by 20. The
                            ' += lets one line collect reductions from several buying lines.
                            mPromo(g.Index) += mGet * (Val(g.Cells(4).Value) - Promo_GetRate)
                            mFree -= mGet
                            ' A line that gets reductions from more than one promotion keeps the
                            ' id of the last promotion applied to it.
                            g.Cells(11).Value = promo_ID
                        End If
                    Next
                End If
            Next
            ' Only rows with a reduction now, or a promotion before, are recomputed. Every other
            ' row keeps the values SetSaleRow wrote for it.
            For Each r As DataGridViewRow In .Rows
                If mPromo(r.Index) > 0 Or mHad(r.Index) Then
                    Dim mValue As Decimal = Val(r.Cells(2).Value) * Val(r.Cells(4).Value)
                    ' Cell 6 is treated as a percentage discount, and the promotion amount is
                    ' taken off on top of it. For example, a quantity of 3 at 10 with 10% and a
                    ' promotion of 10 gives a value of 30, a discount of 3 + 10 = 13 and a net of
                    ' 17, which goes into cell 7 as 13.
                    Dim mNet As Decimal = mValue - (mValue / 100 * Val(r.Cells(6).Value) + mPromo(r.Index))
                    Dim mTaxPct As Decimal = Val(r.Cells(8).Value)
                    r.Cells(7).Value = mValue - mNet
                    ' When prices include tax, the tax is taken out of the net: 115 at 15% gives
                    ' 115 − 115 × 100 / 115 = 15, and the final value stays 115. Only the tax
                    ' amount is rounded, so the final value can keep more decimal places.
                    If g_PriceIncTax = 1 Then
                        r.Cells(9).Value = Math.Round(mNet - mNet * 100 / (100 + mTaxPct), 2)
                        r.Cells(10).Value = mNet
                    Else
                        ' When prices exclude tax, the tax is added on top of the net: 100 at 15%
                        ' gives a tax of 15 and a final value of 115, each rounded to 2 places.
                        r.Cells(9).Value = Math.Round(mNet / 100 * mTaxPct, 2)
                        r.Cells(10).Value = mNet + Math.Round(mNet / 100 * mTaxPct, 2)
                    End If
                End If
            Next
        End With
        ' The bill totals are recomputed once at the end, even when no line changed.
        PurchaseFRM.SetBillFigures()
    End Sub

    ''' <summary>
    ''' Fills txtPaidCash with the form's own lblBillNetPayable, not the per-tab label array that
    ''' SetCash reads. The box is focused first so that the amount can be edited straight away.
    ''' </summary>
    Public Sub btnPaidCash()

        PurchaseFRM.txtPaidCash.Focus()
        PurchaseFRM.txtPaidCash.Text = PurchaseFRM.lblBillNetPayable.Text

    End Sub

    ''' <summary>
    ''' Recomputes the form's discount amount and net payable from the discount percentage. The
    ''' arithmetic is the same as btnDisc100_Click, but it works on PurchaseFRM's own controls
    ''' instead of the per-tab arrays.
    ''' </summary>
    Public Sub DiscountPercentChanged()

        If PurchaseFRM.lblTotalAmount.Text.Length > 0 Then
            If PurchaseFRM.txtBillDiscountPercent.Text = "" Then
                PurchaseFRM.txtBillDiscount.Text = ""
                PurchaseFRM.lblBillNetPayable.Text = PurchaseFRM.lblTotalAmount.Text
            Else
                ' For example, a total of 80 at 10% gives an amount of 8.00 and a net payable of
                ' 72. Rounding uses Math.Round's default round-half-to-even, and text that is not
                ' numeric throws InvalidCastException to the caller.
                Dim vDiscAmt As Decimal = (PurchaseFRM.lblTotalAmount.Text) * (PurchaseFRM.txtBillDiscountPercent.Text) / 100
                PurchaseFRM.txtBillDiscount.Text = Math.Round(vDiscAmt, 2)
                PurchaseFRM.lblBillNetPayable.Text = PurchaseFRM.lblTotalAmount.Text - Math.Round(vDiscAmt, 2)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the form's discount percentage and net payable from a discount amount. Nothing
    ''' happens unless Val of the total is above zero, which also keeps the division from dividing
    ''' by zero.
    ''' </summary>
    Public Sub DiscountAmtChanged()

        If Val(PurchaseFRM.lblTotalAmount.Text) > 0 Then
            If PurchaseFRM.txtBillDiscount.Text <> "" Then
                ' For example, a total of 80 with an amount of 6 gives 6 / 80 × 100 = 7.5% and a
                ' net payable of 74.
                PurchaseFRM.txtBillDiscountPercent.Text = Math.Round((PurchaseFRM.txtBillDiscount.Text / PurchaseFRM.lblTotalAmount.Text * 100), 2)
                PurchaseFRM.lblBillNetPayable.Text = PurchaseFRM.lblTotalAmount.Text - PurchaseFRM.txtBillDiscount.Text
            Else
                PurchaseFRM.txtBillDiscountPercent.Text = ""
                PurchaseFRM.lblBillNetPayable.Text = PurchaseFRM.lblTotalAmount.Text
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handler with the CellValuePushed signature: after an edit it writes quantity times rate,
    ''' from cells 2 and 4, into cell 6 of the edited row. Header events, which have a negative
    ''' RowIndex, are ignored.
    ''' </summary>
    Public Sub DGVCellValuesPushed(sender As Object, e As System.Windows.Forms.DataGridViewCellValueEventArgs)

        Dim ItemCellValue, ItemRateValue As Decimal

        With PurchaseFRM.dgvSale
            If e.RowIndex >= 0 Then
                ' An empty or missing cell counts as 0. Any other text must parse as a Decimal, or
                ' Convert.ToDecimal throws a FormatException that this handler does not catch.
                If Not String.IsNullOrEmpty(.Rows(e.RowIndex).Cells(2).Value) Then
                    ItemCellValue = Convert.ToDecimal(.Rows(e.RowIndex).Cells(2).Value)
                Else
                    ItemCellValue = 0
                End If

                If Not String.IsNullOrEmpty(.Rows(e.RowIndex).Cells(4).Value) Then
                    ItemRateValue = Convert.ToDecimal(.Rows(e.RowIndex).Cells(4).Value)
                Else
                    ItemRateValue = 0
                End If

                ' For example, a quantity of 2.5 at a rate of 4 writes 10.
                .Rows(e.RowIndex).Cells(6).Value = ItemCellValue * ItemRateValue


            End If
        End With
    End Sub

    ''' <summary>
    ''' Selects the sale tab whose index is the text after the last "_" in the clicked button's
    ''' Name. Any failure, such as text that is not numeric, is shown in a message box.
    ''' </summary>
    Public Sub btnTableClicked(sender As Object, e As System.EventArgs)

        Dim tName As String
        Dim sName As String

        Try

            tName = CType(sender, Button).Name
            ' For "btnTable_3", InStrRev gives 9, the 1-based position of "_", and Substring(9, 1)
            ' returns "3". A name with no "_" makes InStrRev return 0, so the whole name is
            ' assigned and the conversion to an index fails.
            sName = tName.Substring(InStrRev(tName, "_"), Len(tName) - InStrRev(tName, "_"))
            PurchaseFRM.tabSaleGrid.SelectedIndex = sName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)

        End Try

    End Sub

    Friend Sub ReceivePaymentTotal(ByRef frm As PurchaseFRM)
    End Sub

    ''' <summary>
    ''' Returns the next sale number for the current store as "-" followed by a number: the highest
    ''' sale_numn plus one, or the configured starting number when the store has no sales yet. Any
    ''' error is logged and the string "0" is returned.
    ''' </summary>
    Function getMaxSaleNumber(pSaleDate As Date) As String

        Dim retStr As String
        Dim mm As String
        Dim xNum As Long
        Try
            Using xxx = New OleDbCommand

                With xxx
                    .Connection = g_RPSCon
                    ' The count decides between the two branches below, because max() is null when
                    ' the store has no rows.
                    .CommandText = "SELECT count(*) as c, max(sale_numn) as n from rps_sale where store_id = " & g_Store_ID.ToString

                    Using RdrSaleNumber As OleDbDataReader = .ExecuteReader

                        While RdrSaleNumber.Read

                            ' No sales yet means the number comes from rps_config. If that table
                            ' has several rows, the last one read wins.
                            If RdrSaleNumber.Item(0) = 0 Then
                                Using cmdlimit = New OleDbCommand("select sf_startingbillnum from rps_config", g_RPSCon)
                                    Using rdrlimit As OleDbDataReader = cmdlimit.ExecuteReader
                                        ' A null starting number gives 1. When the table has no
                                        ' rows at all, xNum stays 0 and the branch below falls
                                        ' back to "-1".
                                        While rdrlimit.Read
                                            If IsDBNull(rdrlimit.Item("sf_startingbillnum")) Then
                                                xNum = 1
                                            Else
                                                xNum = Val(rdrlimit.Item("sf_startingbillnum"))
                                            End If
                                        End While
                                    End Using
                                End Using
                                ' Zero or negative configured values also fall back to "-1". A
                                ' configured value of 500 gives "-500".
                                If xNum > 0 Then
                                    mm = "-" & xNum.ToString
                                Else
                                    mm = "-" & "1"
                                End If
                            Else
                                ' The + between the numeric column value and the string "1" adds
                                ' them as numbers, so a maximum of 41 gives "-42".
                                mm = "-" & (RdrSaleNumber.Item(1) + 1.ToString)
                            End If

                        End While

                    End Using

                End With

            End Using

            retStr = mm

        Catch ex As Exception
            WriteLog("getMaxsalenumber:1:" & ex.Message)
            retStr = 0
        End Try

        Return retStr

    End Function
    ''' <summary>
    ''' Returns the next token number for today's sales: one more than today's highest token_id, or
    ''' 1 when none exists. There is no error handling, so a database failure reaches the caller,
    ''' and SaveSale calls this before its own Try.
    ''' </summary>
    Function GetTokenId() As UInt16

        Dim Tokenid As UInt16 = 0

        Using xcommand = New OleDbCommand

            ' date() in the SQL is evaluated by the database and compared with Sale_Date for an
            ' exact match.
            xcommand.CommandText = "select  max(token_id)     from rps_sale  where  Sale_Date  =  date() "
            xcommand.Connection = g_RPSCon
            Using RdrSale_Id As OleDbDataReader = xcommand.ExecuteReader

                While RdrSale_Id.Read

                    If IsDBNull(RdrSale_Id.Item(0)) Then
                        Tokenid = 1
                    Else
                        ' The result is a UInt16, so a stored maximum of 65535 makes the + 1
                        ' overflow with an exception.
                        Tokenid = RdrSale_Id.Item(0) + 1
                    End If

                End While
            End Using
        End Using
        Return Tokenid
    End Function

    ''' <summary>
    ''' Inserts one rps_Sale header and returns its new identity, or 0 when anything fails, after
    ''' logging it. The caller is expected to save the detail lines next with this id, through
    ''' SaveSaleItem. The flags for cancelled, posted and server-cancelled always start at 0.
    ''' </summary>
    Function SaveSale(Cmp_ID As Int32, Emp_id As Integer, store_id As Integer, Sale_Num As String, Sale_NumN As UInt64, Cust_id As Integer, Currency_id As Integer, cash As Decimal, mCreditCardAmt As Decimal, SalediscountAmount As Decimal, salediscount100 As Decimal, salediscountPromo As Decimal, RcvdAmt As Decimal _
                      , p_user_loginname As String, p_SM_ID As Long, p_T_ID As Long, p_Packing As Long, p_VoucherAMT As Decimal, p_Saletype As String, p_DeliverOn As DateTime, p_DeliverOnType As String _
                      , p_DM_ID As Long, p_Instructions As String, p_CustAddress As String, p_CustCell As String, p_EmpEating As Long, p_Sale_BillAmt As Decimal, pSaleDate As Date _
                      , pCust_Cell As String, pCust_name As String, pCust_Cnic As String, pCust_NTN As String _
                      , pFS As Short, pPriceIncTax As Short, pSale_VatPercent As Decimal, pRefSaleNum As String _
                      , pChCode As String _
                      ) As UInt64

        Dim retSaleID As UInt64 = 0

        Dim InsertID As UInt64

        ' The token is taken before the Try, so a failure in GetTokenId is thrown to the caller
        ' instead of being logged and returned as 0.
        Dim myTokenID As Integer = GetTokenId()

        Dim strSaleType As String

        WriteLog("SS-0")

        WriteLog("SS-1")

        Try

            strSaleType = IIf(p_Saletype = "SR", "R", "") 'return or delivery or consumer sale

            Using xcommand = New OleDbCommand
                xcommand.Connection = g_RPSCon

                ' Numbers go straight into the SQL text, while strings and dates go through ?
                ' markers, plus the @Date marker in second place. cmp_id comes from g_Cmp_ID
                ' rather than the Cmp_ID argument. sale_mfactor is 1 when p_Saletype is "S" and −1
                ' for any other type.
                mQ = "INSERT INTO rps_Sale (cmp_id, Emp_ID, Store_ID, Sale_Num, Sale_NumN, Sale_Date, " &
                    " Cust_ID,Sale_Status, " &
                    " Currency_ID, Sale_DIscountAmt,Sale_Discount100, Sale_discountpromo, Sale_RcvdAmt, user_loginname, sm_id, t_id, " &
                    " token_id, Sale_PaidCash, Sale_PaidCard, sale_packing, sale_Paidvoucher,  " & _
                    " sale_deliveron, sale_deliverontype, dm_id, Instructions, cust_address,  " & _
                    " empeating, sale_billamt  ,  cust_cell, cust_name, cust_cnic, cust_ntn,  " & _
                    " sale_mfactor, sale_fs, sale_cancelled, sale_fbrposted,    " & _
                    " sale_servercancelled, sale_priceinctax, sale_vatpercent, refsale_num, ch_code " & _
                        " ) " &
                        "VALUES (" & g_Cmp_ID & ", " & Emp_id & ", " & store_id & ", ?, " &
                        Sale_NumN.ToString & ",  @Date , " & Cust_id & ", ?, " &
                        Currency_id & "," & SalediscountAmount & "," & salediscount100 & "," &
                        salediscountPromo & ", " & RcvdAmt & ", ?, " & p_SM_ID.ToString & "," & p_T_ID.ToString & ", " & myTokenID.ToString & ", " & cash.ToString & ", " &
                        mCreditCardAmt.ToString & ", " & p_Packing.ToString & ", " & p_VoucherAMT.ToString & ",  ?, ?, " & p_DM_ID & ", ?, ?, " & p_EmpEating.ToString & ", " & p_Sale_BillAmt & ", ?, ?, ?, ?,  " & IIf(p_Saletype = "S", 1, -1).ToString & ", " & pFS.ToString & ", 0, 0,    0, " & pPriceIncTax.ToString & ", " & pSale_VatPercent.ToString & ", ?, ? )"

                xcommand.CommandText = mQ

                ' OleDb binds parameters by position, so these 14 Add calls must stay in the same
                ' order as the markers in VALUES: sale number, date, status, login name and so on
                ' down to ch_code. Each If(x, "") turns a Nothing string into an empty one.
                xcommand.Parameters.Clear()
                xcommand.Parameters.AddWithValue("@sale_num", If(Sale_Num, ""))
                xcommand.Parameters.AddWithValue("@Date", pSaleDate)
                xcommand.Parameters.AddWithValue("@sale_status", If(p_Saletype, ""))
                xcommand.Parameters.AddWithValue("@user_loginname", If(p_user_loginname, ""))
                xcommand.Parameters.Add("@sale_deliveron", OleDbType.Date).Value = p_DeliverOn
                xcommand.Parameters.AddWithValue("@sale_deliverontype", If(p_DeliverOnType, ""))
                xcommand.Parameters.AddWithValue("@instructions", If(p_Instructions, ""))
                xcommand.Parameters.AddWithValue("@cust_address", If(p_CustAddress, ""))
                xcommand.Parameters.AddWithValue("@cust_cell", If(pCust_Cell, ""))
                xcommand.Parameters.AddWithValue("@cust_name", If(pCust_name, ""))
                xcommand.Parameters.AddWithValue("@cust_cnic", If(pCust_Cnic, ""))
                xcommand.Parameters.AddWithValue("@cust_ntn", If(pCust_NTN, ""))
                xcommand.Parameters.AddWithValue("@refsale_num", If(pRefSaleNum, ""))
                xcommand.Parameters.AddWithValue("@ch_code", If(pChCode, ""))

                WriteLog(mQ)
                Dim retVal As Integer = xcommand.ExecuteNonQuery

                xcommand.Parameters.Clear()
                ' @@IDENTITY returns the last identity created on this connection, so it has to
                ' run on the same connection straight after the insert.
                xcommand.CommandText = "SELECT @@IDENTITY"

                ' If this read fails after the insert has succeeded, the Catch still leaves the
                ' return value at 0.
                InsertID = CULng(Convert.ToInt64(xcommand.ExecuteScalar()))
                WriteLog("insertID=" & InsertID.ToString)
                retSaleID = InsertID

            End Using

            WriteLog("SS-2")

        Catch ex As Exception

            WriteLog("SaveSale:1:    " & ex.Message)

        End Try

        Return retSaleID

    End Function

    ''' <summary>
    ''' Issues a coupon for the current store and returns its identity, or 0 when anything fails,
    ''' after logging it. The sequence number restarts each day: today's highest coupon_numn for
    ''' g_Store_ID plus one, or 1 when there is none.
    ''' </summary>
    Function SaveCoupon(Amount As Decimal, pCoupon_Type As String, Emp_id As Integer, Store_id As Integer, p_Sale_ID As Long, pCoupon_Validity1 As Long, pCoupon_Validity2 As Long, pSale_Num As String) As Integer
        Try

            Dim tmpNum As Long = 1


            ' The outer select wraps max(), so exactly one row comes back and its value is null
            ' when today has no coupons.
            Dim QQ As String = "select coupon_numn    from (Select max( coupon_numn  ) as coupon_numn from rps_coupon where store_id=" & _
            g_Store_ID & " and coupon_date = date())  as x"

            Using MyCmd = New OleDbCommand(QQ, g_RPSCon)
                Using rdr As OleDbDataReader = MyCmd.ExecuteReader
                    While rdr.Read()
                        If IsDBNull(rdr("coupon_numn")) Then
                            tmpNum = 1
                        Else
                            tmpNum = rdr("coupon_numn") + 1
                        End If
                    End While

                End Using

            End Using

            ' The year formats to four digits, and Substring(2, 2) keeps its last two. A prefix
            ' "AB" on the 5th day of the 3rd month with sequence 7 gives "AB", then the two-digit
            ' year, then "03", "05" and "7". An "SR" coupon gets a trailing "R".
            Dim Coupon_Num As String = g_Store_DocPrefix & (Format(Today.Year, "00")).Substring(2, 2) & Format(Today.Month, "00") & Format(Today.Day, "00") & tmpNum.ToString.Trim & IIf(pCoupon_Type = "SR", "R", "")

            Using xcommand = New OleDbCommand
                ' validfrom and validto are today plus pCoupon_Validity1 and pCoupon_Validity2
                ' days. The status starts as 'A', and sale_num gets the same "R" suffix as the
                ' coupon number for "SR" coupons.
                xcommand.CommandText = "INSERT INTO rps_Coupon (coupon_num, coupon_numn, Coupon_Type, Coupon_Amount," & _
                "Coupon_Date,Coupon_validfrom, coupon_validto," & _
                "Coupon_Status,Emp_ID,Store_ID,   sale_num, coupon_uploaded) " & _
                " VALUES('" & Coupon_Num & "', " & tmpNum.ToString & ", '" & pCoupon_Type & "', " & _
                Amount & ", date() , " & _
                " dateadd('d', " & pCoupon_Validity1.ToString & ", date()) , " & _
                " dateadd('d', " & pCoupon_Validity2.ToString & ", date()) ," & _
                "'A'," & Emp_id & "," & Store_id & ", '" & pSale_Num & IIf(pCoupon_Type = "SR", "R", "") & "', 0)"

                xcommand.Connection = g_RPSCon
                Dim retVal As Integer = xcommand.ExecuteNonQuery
                xcommand.Parameters.Clear()
                xcommand.CommandText = "SELECT @@IDENTITY"
                ' The function name is assigned only here, so any exception before this point
                ' returns VB's default of 0. An identity above the Integer range also throws and
                ' returns 0.
                SaveCoupon = CInt(Convert.ToInt64(xcommand.ExecuteScalar))

            End Using

        Catch ex As Exception
            WriteLog("saveCoupon:a:" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves one sale detail line. It first copies item_couponitem from rps_item into
    ''' saled_couponitem, then inserts the line with status 'D' and uploaded 0. Errors are shown in
    ''' a message box and not passed back, so the caller cannot tell whether the line was saved.
    ''' </summary>
    Sub SaveSaleItem(Sale_id As Integer, Item_id As Integer, SaleD_Qty As Decimal, SaleD_Rate As Decimal, SaleD_Value As Decimal, SaleD_DiscountAmt As Decimal, SaleD_TaxPercent As Decimal, SaleD_TaxAmt As Decimal, SaleD_FinalValue As Decimal, Promoid As Integer _
                          , p_cmp_ID As Long, p_SerialNum As String, p_Extra As Long, p_Parent_Item As Long, p_GroupID As Long, p_SaledRemarks As String)

        Try

            Dim mImportItemID As Long = 0
            Using itemCommand = New OleDbCommand("select item_couponitem from rps_item where item_id = " & Item_id.ToString, g_RPSCon)
                ' If the item is not found, ExecuteScalar returns Nothing and CLng gives 0. A null
                ' item_couponitem makes CLng throw, and then no detail row is inserted.
                mImportItemID = CLng(itemCommand.ExecuteScalar())
            End Using

            Using xcommand = New OleDbCommand

                xcommand.Connection = g_RPSCon

                ' Only the serial number and the remarks go through ? markers, bound in that
                ' order; every other value is written into the SQL text. The rate is written as a
                ' quoted literal.
                xcommand.CommandText = "INSERT INTO rps_SaleDetail (Sale_ID,Item_ID, saled_couponitem, SaleD_Qty,SaleD_Rate,SaleD_Value,SaleD_DiscountAmt,SaleD_Status,Promo_ID, SaleD_TaxPercent, SaleD_TaxAmt, saled_FinalValue, cmp_id, Serialnum, Saled_Extra, Saled_Parent_Item, itemgroup_id, saled_uploaded, saled_remarks " & _
               " )  VALUES(" & Sale_id & "," & Item_id & "," & mImportItemID.ToString & ", " & SaleD_Qty & ",'" & SaleD_Rate & "'," & SaleD_Value & "," & SaleD_DiscountAmt & ",'D'," & Promoid & ", " & SaleD_TaxPercent & ", " & SaleD_TaxAmt & ", " & SaleD_FinalValue & ", " & p_cmp_ID.ToString & ", ?, " & p_Extra.ToString & ", " & p_Parent_Item.ToString & ", " & p_GroupID.ToString & ", 0, ?)"
                xcommand.Parameters.AddWithValue("@serialnum", If(p_SerialNum, ""))
                xcommand.Parameters.AddWithValue("@saled_remarks", If(p_SaledRemarks, ""))
                Dim retVal As Integer = xcommand.ExecuteNonQuery
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Marks the coupon with number Coupon_Num as used by sale pSale_Num: status 'U', the used date
    ''' set to today, and uploaded reset to 0. When no coupon matches, nothing changes and no error
    ''' is raised.
    ''' </summary>
    Sub SaveSalePaidVoucher(Sale_id As Integer, Coupon_Num As String, pSale_Num As String)

        Try

            Using xcommand = New OleDbCommand("update rps_coupon" & _
            " set  coupon_status='U', sale_num_used='" & pSale_Num & "', coupon_uploaded=0, coupon_date_used= date() " & _
            " where coupon_num = ?", g_RPSCon)

                xcommand.Parameters.AddWithValue("@coupon_num", Coupon_Num.ToString)
                Dim retVal As Integer = xcommand.ExecuteNonQuery

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Loads the sale's invoice or return layout, binds one row per detail line of sale id, and
    ''' then either shows it in a viewer or prints one copy. AmountWord and pBarcodePath are written
    ''' into every row as constant columns.
    ''' </summary>
    Public Sub LoadSaleDetailReport(id As UInt64, AmountWord As String, pBarcodePath As String, pPrint As Boolean)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim rptKitchen As ReportDocument = New ReportDocument
        Dim ds As New DataSet
        Dim ds2 As New DataSet

        Try

            Dim st As String = "SELECT sd.saled_couponitem,  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " & _
                            "       rps_Sale.Sale_ID, rps_Sale.Sale_Num, " & _
                            "       rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " & _
                            "        rps_Sale.Sale_PaidCard, " & _
                            "         rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " & _
                            "       rps_Sale.Sale_DIscountAmt, ds.ds_name as sale_packing, " & _
                            "       rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, " & _
                            "       rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " & _
                            "       sd.SaleD_Percent, sd.SaleD_FinalValue, " & _
                            "        sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, " & _
                            "        rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions, " & _
                            "       rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, " & _
                            "       emp.dm_name as Emp_Name, rps_sale.Empeating, " & _
                            "       rps_item.itemgroup_id, rps_sale.sale_k1token, rps_sale.sale_numn, rps_sale.sale_k2token, rps_sale.token_id, "

            st = st + "  iif(sd.saled_parent_item = 0, sd.Item_ID, sd.saled_parent_item ) as tmp_groupx, "

            st = st + "      sd.saled_parent_item as tmp_group, " &
                            "      coupon.coupon_validfrom as coupon_date, coupon.coupon_validto as coupon_expiry, coupon.coupon_num, coupon.coupon_amount, " &
                            "       cust_cell, cust_name, cust_cnic, cust_ntn, rps_sale.cust_address, " & _
                            "       sale_fbrposted, sale_fbrnum, store_saleterms,  store_saletermsu, " & _
                            "      '" & AmountWord & "' as AmountWord,  '" & pBarcodePath & "' as barcodepath, sale_fbrposted, sale_fbrnum, " & _
                            "       sale_priceinctax, sale_vatpercent, saled_parent_item, saled_extra, refsale_num, " & _
                            "        rps_store.store_id, " & _
                            "       rps_Store.Store_Name, rps_Store.Store_Name_ar, " & _
                            "       rps_Store.Store_Address, rps_Store.Store_Address_ar, " & _
                            "       rps_Store.Store_City, rps_Store.Store_City_ar, " & _
                            "       rps_Store.Store_Country, rps_Store.Store_Country_ar, " & _
                            "       rps_Store.Store_PostCode, rps_Store.Store_PostCode_ar, " & _
                            "       rps_store.Store_VAT, rps_store.Store_VAT_ar, " & _
                            "       rps_Store.Store_Tel, rps_Store.Store_Fax, rps_Store.Store_Web, " & _
                            "       store_saleterms, store_saletermsu, " & _
                            "       ch.ch_desc, ch_desc_ar, " & _
                            "       ch_mobile, ch_mobile_ar, " & _
                            "       ch_email, " & _
                            "       ch_address, ch_address_ar, " & _
                            "       ch_vat, ch_vat_ar, " & _
                            "       ch_postcode, ch_postcode_ar, " & _
                            "       ch_city, ch_city_ar, " & _
                            "       ch_country, ch_country_ar, " & _
                            "        v.v_pcell, v.v_ptname, v.v_problemname, v.v_findingname, v.v_findingdetail, v.v_treatmentname, v.v_treatmentdetail, v.v_treatmentdays " & _
                        "        , sd.saled_remarks " & _
                            " FROM ((  ((  ((  (( ((rps_Sale " & _
                                        " left outer join rps_currency           ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " & _
                                        "      inner join      rps_SaleDetail as sd   ON rps_sale.sale_id   = sd.Sale_ID) " & _
                                        "       inner join      rps_item               ON sd.Item_ID         = rps_Item.item_id) " & _
                                        "       left outer join rps_table              ON rps_sale.t_id      = rps_table.t_id) " & _
                                        "       left outer join rps_deliveryman        ON rps_sale.dm_id     = rps_deliveryman.dm_id) " & _
                                        "       left outer join rps_deliveryman as EMP ON rps_sale.empeating = emp.dm_id) " & _
                                        "       inner join      rps_Store              ON rps_Sale.Store_ID  = rps_Store.Store_ID) " & _
                                        "        left outer join rps_coupon as coupon   ON coupon.sale_num    = rps_sale.sale_num) " & _
                                        "       left outer join rps_chartofaccount  as ch ON rps_sale.cust_id  = ch.ch_pk) " & _
                                        "       left outer join rps_deliveryservice as ds ON ds.ds_id        = rps_sale.sale_packing )" & _
                                      "  WHERE rps_Sale.Sale_ID=" + id.ToString + " Order by sd.saled_couponitem, sd.saled_parent_item, sd.saled_extra "

            WriteLog(st)

            Dim st2 = " SELECT s.sale_id, S.sale_num, sd.item_id, i.item_name, sd.saled_qty " & _
                            " FROM ((rps_sale as s " & _
                            " inner join rps_saledetail as sd on s.sale_id  = sd.sale_id)" & _
                            "  inner join rps_item       as i  on sd.item_id = i.item_id) " & _
                            " WHERE s.sale_num in ( SELECT c.sale_num " & _
                            "                         FROM rps_sale as s inner join rps_coupon as c on s.sale_num = c.sale_num_used " & _
                            "                        WHERE s.sale_id = " & id.ToString & ")"

            ' Each detail line of the sale is joined to its header, item, store, customer and
            ' optional table, delivery man, coupon and packing service. Because the coupon join
            ' matches on sale_num, a sale that issued several coupons repeats each line once per
            ' coupon. Rows sort by parent item, detail id and extra.
            st = "SELECT sd.saled_couponitem,  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " & _
                                        "       rps_Sale.Sale_ID, rps_Sale.Sale_Num, " & _
                                        "       rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " & _
                                        "        rps_Sale.Sale_PaidCard, " & _
                                        "         rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " & _
                                        "       rps_Sale.Sale_DIscountAmt, ds.ds_name as sale_packing, " & _
                                        "       rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, " & _
                                        "       rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " & _
                                        "       sd.SaleD_Percent, sd.SaleD_FinalValue, " & _
                                        "        sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, " & _
                                        "        rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions, " & _
                                        "       rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, " & _
                                        "       emp.dm_name as Emp_Name, rps_sale.Empeating, " & _
                                        "       rps_item.itemgroup_id, rps_sale.sale_k1token, rps_sale.sale_numn, rps_sale.sale_k2token, rps_sale.token_id, "

            st = st + "  iif(sd.saled_parent_item = 0, sd.Item_ID, sd.saled_parent_item ) as tmp_groupx, "

            st = st + "      sd.saled_parent_item as tmp_group, " &
                                        "      coupon.coupon_validfrom as coupon_date, coupon.coupon_validto as coupon_expiry, coupon.coupon_num, coupon.coupon_amount, " &
                                        "       cust_cell, cust_name, cust_cnic, cust_ntn, rps_sale.cust_address, " & _
                                        "       sale_fbrposted, sale_fbrnum, store_saleterms,  store_saletermsu, " & _
                                        "      '" & AmountWord & "' as AmountWord,  '" & pBarcodePath & "' as barcodepath, sale_fbrposted, sale_fbrnum, " & _
                                        "       sale_priceinctax, sale_vatpercent, saled_parent_item, saled_extra, refsale_num, " & _
                                        "        rps_store.store_id, " & _
                                        "       rps_Store.Store_Name, rps_Store.Store_Name_ar, " & _
                                        "       rps_Store.Store_Address, rps_Store.Store_Address_ar, " & _
                                        "       rps_Store.Store_City, rps_Store.Store_City_ar, " & _
                                        "       rps_Store.Store_Country, rps_Store.Store_Country_ar, " & _
                                        "       rps_Store.Store_PostCode, rps_Store.Store_PostCode_ar, " & _
                                        "       rps_store.Store_VAT, rps_store.Store_VAT_ar, " & _
                                        "       rps_Store.Store_Tel, rps_Store.Store_Fax, rps_Store.Store_Web, " & _
                                        "       store_saleterms, store_saletermsu, " & _
                                        "       ch.ch_desc, ch_desc_ar, " & _
                                        "       ch_mobile, ch_mobile_ar, " & _
                                        "       ch_email, " & _
                                        "       ch_address, ch_address_ar, " & _
                                        "       ch_vat, ch_vat_ar, " & _
                                        "       ch_postcode, ch_postcode_ar, " & _
                                        "       ch_city, ch_city_ar, " & _
                                        "       ch_country, ch_country_ar " & _
                                        "  FROM (( ((  ((  ((  (( rps_Sale " & _
                                                    " left outer join rps_currency           ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " & _
                                                    "      inner join      rps_SaleDetail as sd   ON rps_sale.sale_id   = sd.Sale_ID) " & _
                                                    "       inner join      rps_item               ON sd.Item_ID         = rps_Item.item_id) " & _
                                                    "       left outer join rps_table              ON rps_sale.t_id      = rps_table.t_id) " & _
                                                    "       left outer join rps_deliveryman        ON rps_sale.dm_id     = rps_deliveryman.dm_id) " & _
                                                    "       left outer join rps_deliveryman as EMP ON rps_sale.empeating = emp.dm_id) " & _
                                                    "       inner join      rps_Store              ON rps_Sale.Store_ID  = rps_Store.Store_ID) " & _
                                                    "        left outer join rps_coupon as coupon   ON coupon.sale_num    = rps_sale.sale_num) " & _
                                                    "      left outer join rps_chartofaccount as ch ON rps_sale.cust_id  = ch.ch_pk) " & _
                                                    "      left outer join rps_deliveryservice as ds on ds.ds_id = rps_sale.sale_packing)" & _
                                                "  WHERE rps_Sale.Sale_ID=" + id.ToString + " Order by  sd.saled_parent_item, sd.saled_id, sd.saled_extra "


            ' The inner select finds the sale numbers of coupons redeemed on this sale. The outer
            ' select then lists the item lines of the sales that issued those coupons.
            st2 = " SELECT s.sale_id, S.sale_num, sd.item_id, i.item_name, sd.saled_qty " & _
                " FROM ((rps_sale as s " & _
                " inner join rps_saledetail as sd on s.sale_id  = sd.sale_id)" & _
                "  inner join rps_item       as i  on sd.item_id = i.item_id) " & _
                " WHERE s.sale_num in ( SELECT c.sale_num " & _
                "                         FROM rps_sale as s inner join rps_coupon as c on s.sale_num = c.sale_num_used " & _
                "                        WHERE s.sale_id = " & id.ToString & ")"

            Dim da1 As New OleDbDataAdapter
            Dim da2 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(st, g_RPSCon)
            da2 = New OleDbDataAdapter(st2, g_RPSCon)

            WriteLog(st)
            ' Each Fill puts its result in Tables(0) of its own DataSet.
            da1.Fill(ds)
            da2.Fill(ds2)

            Dim mySystemFilesPath As String = g_SystemFiles
            Dim myPath As String
            Dim mTrn_Type As String = "S"

            ' If the sale row is missing, mTrn_Type stays "S" and the invoice layout is used. A
            ' null sale_status throws on assignment and lands in the outer Catch.
            Using xCMD = New OleDbCommand("select sale_status from rps_sale where sale_id = " & id.ToString, g_RPSCon)
                Using Rdr As OleDbDataReader = xCMD.ExecuteReader
                    Rdr.Read()
                    If Rdr.HasRows Then
                        mTrn_Type = Rdr("sale_status")
                    End If
                End Using
            End Using

            WriteLog("mTrntype=" & mTrn_Type.ToString)


            If mTrn_Type = "S" Then ' 0 = 3 inch, 1 = A4 with logo, 2 = A4 without logo

                If g_PrintInvoiceFormat = 2 Then
                    myPath = g_SystemFiles & "\" & g_CmpShortName & "_taxbillA4b.rpt"
                ElseIf g_PrintInvoiceFormat = 1 Then
                    myPath = g_SystemFiles & "\" & g_CmpShortName & "_taxbillA4.rpt"
                Else
                    myPath = g_SystemFiles & "\" & g_CmpShortName & "_taxbill.rpt"
                End If
            Else
                ' Every status other than "S" uses the sale-return layout. That layout has an A4
                ' variant only for format 1, so format 2 also prints the plain return layout.
                myPath = g_SystemFiles & "\" & g_CmpShortName & "_salereturn" & IIf(g_PrintInvoiceFormat = 1, "A4", "") & ".rpt"
            End If
            WriteLog(myPath)

            ' A failed load is only logged, and the method goes on to bind data to rptDoc.
            Try
                WriteLog("SRep-1")
                rptDoc.Load(myPath)
                WriteLog("SRep-1b")
            Catch ex As Exception
                WriteLog("SRep-1b2: file not loaded")
            End Try

            WriteLog("SRep-1e")

            rptDoc.SetDataSource(ds.Tables(0))

            rptDoc.Refresh()
            Dim frm As New frmViewReport
            ' The sale id is passed to the report's first parameter after the data is bound.
            rptDoc.SetParameterValue(0, id)

            ' In preview the viewer is placed at the top of the screen with the full height of the
            ' primary screen's working area, and positioning errors are ignored. Printing prints
            ' one copy, not g_BillCopies.
            If pPrint = False Then
                frm.CrystalReportViewer.ReportSource = rptDoc

                Try
                    frm.Top = 0
                    frm.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height

                Catch ex As Exception

                End Try


                frm.Show()
            Else

                ' A4 formats are sent to mA4Printername, while the 3-inch format keeps the printer
                ' saved in the layout.
                If g_PrintInvoiceFormat = 1 Or g_PrintInvoiceFormat = 2 Then
                    rptDoc.PrintOptions.PrinterName = mA4Printername
                End If

                rptDoc.PrintToPrinter(1, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                Try
                    rptKitchen.PrintToPrinter(g_BillCopies, False, 1, -1)
                Catch ex As Exception

                End Try

                rptKitchen.Close()
                rptKitchen.Dispose()

                WriteLog("Srep-j1")
            End If
            ds.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("Sale-print1-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or prints a held bill, pH_Id, using the language-specific "_hold" layout. The rows are
    ''' loaded into the shared myDS, which is cleared first and then filled.
    ''' </summary>
    Public Sub LoadHoldReport(pH_Id As Long, pPrint As Boolean)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim rptKitchen As ReportDocument = New ReportDocument
        Dim ds As New DataSet

        Try

            Dim st As String

            ' The comma join with RPS_STORE has no condition, so each hold line appears once for
            ' every store row. A hold with no lines gives no rows, while lines whose item is
            ' missing keep a null item name.
            st = " SELECT * " &
                  " FROM RPS_STORE, " &
                  "                  (SELECT  h.h_id, h.h_numn,  h.h_date, h.h_name, h.h_cellnum, i.item_name, hd.hd_qty, hd.hd_finalvalue" &
                  "                  FROM ((rps_Hold as h " &
                  "                         INNER JOIN      rps_holdd as hd on h.h_id     = hd.h_id) " &
                  "                         LEFT OUTER JOIN rps_item  as i  on hd.item_id = i.item_id) " &
                  "                  WHERE h.h_id =  " & pH_Id.ToString & "" &
                  "                ) as h " &
                  " ORDER BY h_id   "

            Dim da1 As New OleDbDataAdapter
            Dim da2 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(st, g_RPSCon)
            WriteLog(st)
            myDS.Clear()
            da1.Fill(myDS)

            Dim mySystemFilesPath As String = g_SystemFiles
            ' Only g_Lang "ar" picks the "_ar" layout here, whereas the other reports pick their
            ' Arabic variant for any value other than "eng".
            Dim myPath As String = g_SystemFiles & "\" & g_CmpShortName & "_hold" & IIf(g_Lang = "ar", "_ar", "") & ".rpt"
            WriteLog(myPath)

            Try
                WriteLog("HRep-1")
                rptDoc.Load(myPath)
                WriteLog("HRep-1b")
            Catch ex As Exception
                WriteLog("HRep-1b2")
            End Try

            WriteLog("SRep-1e")
            rptDoc.SetDataSource(myDS.Tables(0))
            rptDoc.Refresh()
            ' The first report parameter receives the application's startup folder.
            rptDoc.SetParameterValue(0, Application.StartupPath)

            If pPrint = False Then

                Dim frmHold As New frmViewReport
                frmHold.CrystalReportViewer.ReportSource = rptDoc

                Try
                    frmHold.Top = 0
                    frmHold.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
                Catch

                End Try

                frmHold.Show()
            Else
                ' Printing sends g_BillCopies copies to the layout's own printer.
                rptDoc.PrintToPrinter(g_BillCopies, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep-j1")
            End If
            myDS.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("Sale-print1-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or prints a sale with its coupon layout, plus a subreport listing the items of the
    ''' sales that issued the coupons redeemed on this sale. mSF_PreviewSaleInvoice decides between
    ''' preview and print.
    ''' </summary>
    Public Sub LoadCouponReport(id As Integer, AmountWord As String)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim ds As New DataSet
        Dim ds2 As New DataSet
        Dim st As String
        Dim st2 As String
        Dim saletype As String
        Dim mPath As String

        Try

            ' The sale is joined with its detail lines, items, store and coupons. As with the
            ' invoice, the coupon join on sale_num repeats each line once per coupon issued by the
            ' sale.
            st = "SELECT sd.saled_couponitem,  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " & _
                                        "       rps_Sale.Sale_ID, rps_Sale.Sale_Num, " & _
                                        "       rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " & _
                                        "        rps_Sale.Sale_PaidCard, " & _
                                        "         rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " & _
                                        "       rps_Sale.Sale_DIscountAmt, rps_sale.sale_packing, " & _
                                        "       rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, " & _
                                        "       rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " & _
                                        "       sd.SaleD_Percent, sd.SaleD_FinalValue, rps_Store.Store_Name, rps_Store.Store_Address, rps_Store.Store_City, " & _
                                        "       rps_Store.Store_Country, rps_Store.Store_PostCode, rps_Store.Store_Tel, rps_Store.Store_Fax, " & _
                                        "       rps_Store.Store_Web, sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, rps_store.Store_VAT, " & _
                                        "        rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions, " & _
                                        "       rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, " & _
                                        "       emp.dm_name as Emp_Name, rps_sale.Empeating, " & _
                                        "       rps_item.itemgroup_id, rps_sale.sale_k1token, rps_sale.sale_k2token, "

            st = st + "  iif(sd.saled_parent_item = 0, sd.Item_ID, sd.saled_parent_item ) as tmp_groupx, "

            st = st + "      sd.saled_parent_item as tmp_group, " & _
                                        "      coupon.coupon_validfrom as coupon_date, coupon.coupon_validto as coupon_expiry, coupon.coupon_num, coupon.coupon_amount, " & _
                                        "       cust_cell, cust_name, cust_cnic, cust_ntn, rps_sale.cust_address, " & _
                                        "       sale_fbrposted, sale_fbrnum, store_saleterms,  store_saletermsu, " & _
                                        "      '" & AmountWord & "' as AmountWord  " & _
                                        " FROM ((((((((rps_Sale " & _
                                           " left outer join rps_currency           ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " & _
                                           "      inner join      rps_SaleDetail as sd   ON rps_sale.sale_id   = sd.Sale_ID) " & _
                                           "       inner join      rps_item               ON sd.Item_ID        = rps_Item.item_id) " & _
                                           "       left outer join rps_table              ON rps_sale.t_id      = rps_table.t_id) " & _
                                           "       left outer join rps_deliveryman        ON rps_sale.dm_id     = rps_deliveryman.dm_id) " & _
                                           "       left outer join rps_deliveryman as EMP ON rps_sale.empeating = emp.dm_id) " & _
                                           "       inner join      rps_Store              ON rps_Sale.Store_ID  = rps_Store.Store_ID) " & _
                                           "        left outer join rps_coupon as coupon   ON coupon.sale_num     = rps_sale.sale_num) " & _
                                        "  WHERE rps_Sale.Sale_ID=" + id.ToString + " Order by sd.saled_couponitem, sd.saled_parent_item "

            ' This selects the item lines of the sales whose coupons were used on this sale, and
            ' it feeds the first subreport.
            st2 = " SELECT s.sale_id, S.sale_num, sd.item_id, i.item_name, sd.saled_qty " & _
                " FROM ((rps_sale as s " & _
                " inner join rps_saledetail as sd on s.sale_id  = sd.sale_id)" & _
                "  inner join rps_item       as i  on sd.item_id = i.item_id) " & _
                " WHERE s.sale_num in ( SELECT c.sale_num " & _
                "                         FROM rps_sale as s inner join rps_coupon as c on s.sale_num = c.sale_num_used " & _
                "                        WHERE s.sale_id = " & id.ToString & ")"

            Dim da1 As New OleDbDataAdapter
            Dim da2 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(st, g_RPSCon)
            da2 = New OleDbDataAdapter(st2, g_RPSCon)

            WriteLog(st)
            da1.Fill(ds)
            da2.Fill(ds2)

            Dim mySystemFilesPath As String = g_SystemFiles
            ' If the sale row is missing, saletype stays Nothing, which compares unequal to "S",
            ' so the sale-return layout is chosen.
            Using xcmdsave = New OleDbCommand("select * from rps_sale where sale_id = " & id.ToString, g_RPSCon)
                Using rdrsave As OleDbDataReader = xcmdsave.ExecuteReader
                    rdrsave.Read()
                    If rdrsave.HasRows Then
                        saletype = rdrsave.Item("sale_status")
                    End If
                End Using

            End Using

            If saletype = "S" Then
                mPath = g_SystemFiles & "\" & g_CmpShortName & "_taxbillcoupon.rpt"
            Else
                mPath = g_SystemFiles & "\" & g_CmpShortName & "_salereturn.rpt"
            End If

            WriteLog(mPath)

            Try
                WriteLog("SRep-1")
                rptDoc.Load(mPath)
                WriteLog("SRep-1b")
            Catch ex As Exception
                WriteLog("SRep-1b2")

                ' If the first layout fails to load, this falls back to the item-details layout in
                ' c:\data\, in English when g_Lang is "eng" and Arabic otherwise. A failure of
                ' this second load is not caught here and ends the method in the outer Catch.
                If g_Lang = "eng" Then
                    mPath = "c:\data\" & g_CmpShortName & "_itemdetails.rpt"
                Else
                    mPath = "c:\data\" & g_CmpShortName & "_itemdetails_ar.rpt"
                End If
                WriteLog("Srep-1c")
                rptDoc.Load(mPath)
                WriteLog("Srep-1d")
            End Try

            WriteLog("SRep-1e")
            rptDoc.SetDataSource(ds.Tables(0))
            ' Binding the subreport is skipped silently when the layout has no subreport or
            ' binding fails, and the main report still prints.
            Try
                rptDoc.Subreports(0).SetDataSource(ds2.Tables(0))
            Catch ex As Exception

            End Try
            rptDoc.Refresh()
            Dim frm As New frmViewReport
            rptDoc.SetParameterValue(0, id)
            ' Printing sends g_BillCopies copies to the layout's own printer.
            If mSF_PreviewSaleInvoice Then
                frm.CrystalReportViewer.ReportSource = rptDoc
                Try
                    frm.Top = 0
                    frm.Height = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height
                Catch

                End Try

                frm.Show()
            Else
                rptDoc.PrintToPrinter(g_BillCopies, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep-j1")
            End If
            ds.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("Sale-print1-" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints or previews the lines of one item group of a sale, for example for one preparation
    ''' station, on printer p_Printer with p_Copies copies. p_IGName is written into every row as
    ''' ItemGroup_name.
    ''' </summary>
    Public Sub KitchenReport(p_SaleID As Integer, p_IGID As Long, p_IGName As String, p_Printer As String, p_Copies As Long)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim ds As New DataSet
        Dim st As String
        Dim mPath As String
        Try

            WriteLog(st)

            st = "SELECT  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " &
                          " rps_Sale.Sale_ID, rps_Sale.Sale_Num, " &
                          " rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " &
                          "  rps_Sale.Sale_PaidCard,  " &
                          "  rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " &
                          " rps_Sale.Sale_DIscountAmt, rps_sale.sale_packing, " &
                          " rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, rps_chartofaccount.ch_desc as Cust_Name, " &
                          " rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty as item_qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " &
                          " sd.SaleD_Percent, sd.SaleD_FinalValue, rps_Store.Store_Name, rps_Store.Store_Address, rps_Store.Store_City, " &
                          " rps_Store.Store_Country, rps_Store.Store_PostCode, rps_Store.Store_Tel, rps_Store.Store_Fax, " &
                          " rps_Store.Store_Web, sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, rps_store.Store_VAT, " &
                          " rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions,  rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, rps_item.itemgroup_id, " &
                          " rps_sale.sale_k1token, rps_sale.sale_k2token, " &
                          "   ig.ig_name, sd.saled_parent_item as item_parentitem, sd.saled_extra as item_extra, " &
                          "  sd.saled_parent_item as tmpgroups, "

            ' The inner joins to rps_table and rps_itemgroup drop sales without a table row and
            ' items without a group. Rows must also have a detail itemgroup_id equal to p_IGID,
            ' which is compared as a quoted text value.
            st = st & " sd.saled_parent_item as tmp_group, " &
                          " ? as ItemGroup_name " &
                     " FROM ((( ((( ((rps_Sale  " &
                             "       left outer join rps_currency         ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " &
                             "      inner join      rps_SaleDetail as sd ON rps_sale.sale_id         = sd.Sale_ID) " &
                             "       left outer join rps_chartofaccount   on rps_Sale.Cust_ID         = rps_chartofaccount.Ch_pk)  " &
                             "        inner join      rps_item             on  sd.Item_ID              = rps_Item.item_id) " &
                             "       inner join      rps_table            on rps_sale.t_id            = rps_table.t_id) " &
                             "       left outer join rps_deliveryman      on rps_sale.dm_id           = rps_deliveryman.dm_id) " &
                             "       inner join      rps_Store            ON rps_Sale.Store_ID        = rps_Store.Store_ID)  " &
                             "        inner join      rps_itemgroup as ig  on rps_item.itemgroup_id    = ig.ig_id) " &
                   " WHERE rps_Sale.Sale_ID=" + p_SaleID.ToString +
                       " and sd.itemgroup_id = '" & p_IGID.ToString & "' " &
                       " Order by sd.saled_parent_item, sd.saled_extra "

            Dim da1 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(st, g_RPSCon)
            ' This is the only ? marker in the query, so the name binds to the ItemGroup_name
            ' column by position.
            da1.SelectCommand.Parameters.AddWithValue("?", p_IGName)
            da1.Fill(ds)

            Dim mySystemFilesPath As String = g_SystemFiles

            ' Any g_Lang other than "eng" selects the Arabic "_OPrint_ar" layout.
            If g_Lang = "eng" Then
                mPath = g_SystemFiles & "\" & g_CmpShortName & "_OPrint.rpt"
            Else
                mPath = g_SystemFiles & "\" & g_CmpShortName & "_OPrint_ar.rpt"
            End If

            WriteLog("print2-" & mPath)

            Try
                WriteLog("print2-SRep-1")
                rptDoc.Load(mPath)
                WriteLog("print2-SRep-1b")
            Catch ex As Exception
                WriteLog("print2-SRep-1d")
            End Try

            WriteLog("print2-SRep-1e")
            rptDoc.SetDataSource(ds.Tables(0))
            rptDoc.Refresh()
            Dim frm As New frmViewReport
            rptDoc.SetParameterValue(0, p_SaleID)
            If mSF_PreviewSaleInvoice Then
                frm.CrystalReportViewer.ReportSource = rptDoc
                frm.Show()
            Else
                ' In print mode the layout's printer is replaced by p_Printer before printing.
                rptDoc.PrintOptions.PrinterName = p_Printer
                rptDoc.PrintToPrinter(p_Copies, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep_printerS-j1")
            End If
            ds.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("printS-x-0")
        End Try
    End Sub

    ''' <summary>
    ''' Works like KitchenReport, but p_First chooses which group column of the item is used. A
    ''' value of 1 uses itemgroup_id, and any other value uses itemgroup_id2, in the selected
    ''' column, the join and the filter alike. Only the English "_OPrint" layout is loaded.
    ''' </summary>
    Public Sub LoadSaleDetailReport_PrinterS(p_SaleID As Integer, p_IGID As Long, p_IGName As String, p_Printer As String, p_Copies As Long, p_First As Int16)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim ds As New DataSet
        Dim st As String

        Dim mPath As String
        Try

            WriteLog(st)

            ' With p_First = 2 the selected column becomes rps_item.itemgroup_id2, renamed as
            ' itemgroup_id so the layout sees the same field name.
            st = "SELECT  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " &
                          " rps_Sale.Sale_ID, rps_Sale.Sale_Num, " &
                          " rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " &
                          "  rps_Sale.Sale_PaidCard,  " &
                          "  rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " &
                          " rps_Sale.Sale_DIscountAmt, rps_sale.sale_packing, " &
                          " rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, rps_chartofaccount.ch_desc as Cust_Name, " &
                          " rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty as item_qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " &
                          " sd.SaleD_Percent, sd.SaleD_FinalValue, rps_Store.Store_Name, rps_Store.Store_Address, rps_Store.Store_City, " &
                          " rps_Store.Store_Country, rps_Store.Store_PostCode, rps_Store.Store_Tel, rps_Store.Store_Fax, " &
                          " rps_Store.Store_Web, sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, rps_store.Store_VAT, " &
                          " rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions,  rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, " &
                          " rps_sale.sale_k1token, rps_sale.sale_k2token, rps_sale.token_id,   " &
                          "  ig.ig_name, sd.saled_parent_item as item_parentitem, sd.saled_extra as item_extra, " &
                          "  sd.saled_parent_item as tmpgroups, " & IIf(p_First = 1, " rps_item.itemgroup_id  ", " rps_item.itemgroup_id2  ") & " as itemgroup_id, "

            ' rps_table is left-joined here, so sales without a table are kept. For p_First = 2
            ' the filter becomes "rps_item.itemgroup_id2 = " followed by p_IGID.
            st = st & " sd.saled_parent_item as tmp_group, " &
                          " ? as ItemGroup_name, rps_sale.instructions as instruction   " &
                     " FROM ((( ((( ((rps_Sale  " &
                             "       left outer join rps_currency         ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " &
                             "      inner join      rps_SaleDetail as sd ON rps_sale.sale_id         = sd.Sale_ID) " &
                             "       left outer join rps_chartofaccount   on rps_Sale.Cust_ID         = rps_chartofaccount.Ch_pk)  " &
                             "        inner join      rps_item             on  sd.Item_ID              = rps_Item.item_id) " &
                             "       left outer join rps_table            on rps_sale.t_id            = rps_table.t_id) " &
                             "       left outer join rps_deliveryman      on rps_sale.dm_id           = rps_deliveryman.dm_id) " &
                             "       inner join      rps_Store            ON rps_Sale.Store_ID        = rps_Store.Store_ID)  " &
                             "        inner join      rps_itemgroup as ig  on rps_item.itemgroup_id" & IIf(p_First = 1, "", "2") & "    = ig.ig_id) " &
                   " WHERE rps_Sale.Sale_ID=" + p_SaleID.ToString +
                       " and rps_item.itemgroup_id" & IIf(p_First = 1, "", "2") & "  =  " & p_IGID.ToString & "  " &
                       " Order by sd.saled_parent_item, sd.saled_extra "

            Dim da1 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(st, g_RPSCon)
            ' The single ? binds p_IGName into the ItemGroup_name column.
            da1.SelectCommand.Parameters.AddWithValue("?", p_IGName)

            WriteLog("xxxxxxxxxxxxxxxxxxxxxxxxxxx" & st)

            da1.Fill(ds)

            mPath = g_SystemFiles & "\" & g_CmpShortName & "_OPrint.rpt"

            WriteLog("print2-" & mPath)

            Try
                WriteLog("print2-SRep-1")
                rptDoc.Load(mPath)
                WriteLog("print2-SRep-1b")
            Catch ex As Exception
                WriteLog("print2-SRep-1c")
            End Try

            WriteLog("print2-SRep-1e")
            rptDoc.SetDataSource(ds.Tables(0))
            rptDoc.Refresh()
            Dim frm As New frmViewReport
            rptDoc.SetParameterValue(0, p_SaleID)
            If mSF_PreviewSaleInvoice Then
                frm.CrystalReportViewer.ReportSource = rptDoc
                frm.Show()
            Else
                rptDoc.PrintOptions.PrinterName = p_Printer
                rptDoc.PrintToPrinter(p_Copies, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep_printerS-j1")
            End If
            ds.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("printS-x-0")
        End Try
    End Sub

    ''' <summary>
    ''' Prints or previews the lines of a sale whose group equals the K1_ItemGroup_ID setting, on
    ''' mSF_Netprinter2 with mSF_Netprinter2Copies copies.
    ''' </summary>
    Public Sub LoadSaleDetailReport_Printer2(id As Integer)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim ds As New DataSet
        Dim st As String
        Try

            ' The inner join to rps_table means the sale must have a matching table row.
            ' tmp_groupx and tmp_group both carry saled_parent_item.
            st = "SELECT  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " &
                          " rps_Sale.Sale_ID, rps_Sale.Sale_Num, " &
                          " rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " &
                          "  rps_Sale.Sale_PaidCard,  " &
                          "  rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " &
                          " rps_Sale.Sale_DIscountAmt, rps_sale.sale_packing, " &
                          " rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, rps_chartofaccount.ch_desc as Cust_Name, " &
                          " rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " &
                          " sd.SaleD_Percent, sd.SaleD_FinalValue, rps_Store.Store_Name, rps_Store.Store_Address, rps_Store.Store_City, " &
                          " rps_Store.Store_Country, rps_Store.Store_PostCode, rps_Store.Store_Tel, rps_Store.Store_Fax, " &
                          " rps_Store.Store_Web, sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, rps_store.Store_VAT, " &
                          " rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions,  rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, rps_item.itemgroup_id, " &
                          " rps_sale.sale_k1token, rps_sale.sale_k2token, rps_sale.token_id,       " &
                          " sd.saled_parent_item     as tmp_groupx, " &
                          " sd.saled_parent_item as tmp_group" &
                  " FROM ((( ( (((rps_Sale  " &
                          "       left outer join rps_currency ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " &
                          "      inner join rps_SaleDetail as sd ON rps_sale.sale_id = sd.Sale_ID) " &
                          "       left outer join rps_chartofaccount on rps_Sale.Cust_ID = rps_chartofaccount.Ch_pk) " &
                          "        inner join rps_item on  sd.Item_ID = rps_Item.item_id) " &
                          "       inner join rps_table on rps_sale.t_id = rps_table.t_id) " &
                          "       left outer join rps_deliveryman on rps_sale.dm_id = rps_deliveryman.dm_id) " &
                          "       inner join rps_Store ON rps_Sale.Store_ID = rps_Store.Store_ID) " &
                  "   WHERE rps_Sale.Sale_ID=" + id.ToString +
                      " and sd.itemgroup_id = " & My.Settings.K1_ItemGroup_ID & " " &
                      " Order by sd.saled_parent_item "
            WriteLog(st)
            Dim da1 As OleDbDataAdapter = New OleDbDataAdapter(st, g_RPSCon)
            da1.Fill(ds)

            Dim mySystemFilesPath As String = g_SystemFiles
            Dim myPath As String

            If g_Lang = "eng" Then
                myPath = mySystemFilesPath & "\" & g_CmpShortName & "_itemdetails2.rpt"
            Else
                myPath = mySystemFilesPath & "\" & g_CmpShortName & "_itemdetails2_ar.rpt"
            End If

            WriteLog("print2-" & myPath)

            ' If the layout is not found in g_SystemFiles, it is loaded from the startup folder. A
            ' failure there is not caught locally and ends in the outer Catch.
            Try
                WriteLog("print2-SRep-1")
                rptDoc.Load(myPath)
                WriteLog("print2-SRep-1b")
            Catch ex As Exception
                If g_Lang = "eng" Then
                    myPath = Application.StartupPath & "\" & g_CmpShortName & "_itemdetails2.rpt"
                Else
                    myPath = Application.StartupPath & "\" & g_CmpShortName & "_itemdetails2_ar.rpt"
                End If

                WriteLog("print2-SRep-1c")
                rptDoc.Load(myPath)
                WriteLog("print2-SRep-1d")

            End Try

            WriteLog("print2-SRep-1e")

            rptDoc.SetDataSource(ds.Tables(0))
            rptDoc.Refresh()
            Dim frm2 As New frmViewReport

            rptDoc.SetParameterValue(0, id)

            If mSF_PreviewSaleInvoice Then
                frm2.CrystalReportViewer.ReportSource = rptDoc
                frm2.Show()
            Else
                rptDoc.PrintOptions.PrinterName = mSF_Netprinter2
                rptDoc.PrintToPrinter(mSF_Netprinter2Copies, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep_printer3-j1")
            End If
            ds.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog("print2-x-0")
        End Try
    End Sub

    ''' <summary>
    ''' Same as LoadSaleDetailReport_Printer2, but it uses the K2_ItemGroup_ID setting and the
    ''' "_itemdetails3" layouts, and prints to mSF_Netprinter3 with mSF_Netprinter3Copies copies.
    ''' </summary>
    Public Sub LoadSaleDetailReport_Printer3(id As Integer)

        Dim rptDoc As ReportDocument = New ReportDocument
        Dim ds As New DataSet
        Dim st As String

        Dim mPath As String
        Try

            st = "SELECT  rps_Sale.Sale_DateTime, rps_Currency.Currency_Symbol, rps_Currency.Currency_ShortName, " &
                    " rps_Sale.Sale_ID, rps_Sale.Sale_Num, " &
                    " rps_Sale.Sale_PaidCash, rps_Sale.Sale_PaidCashRef, " &
                    "  rps_Sale.Sale_PaidCard,  " &
                    "  rps_Sale.Sale_Paidvoucher,  rps_sale.sale_status, " &
                    " rps_Sale.Sale_DIscountAmt, rps_sale.sale_packing, " &
                          " rps_Sale.Sale_Discount100, rps_Sale.Sale_DiscountPromo, rps_chartofaccount.ch_desc as Cust_Name, " &
                    " rps_Item.item_name, rps_Item.Item_Unit, sd.SaleD_Qty, sd.SaleD_Rate, sd.SaleD_Value, sd.SaleD_DiscountAmt, " &
                    " sd.SaleD_Percent, sd.SaleD_FinalValue, rps_Store.Store_Name, rps_Store.Store_Address, rps_Store.Store_City, " &
                    " rps_Store.Store_Country, rps_Store.Store_PostCode, rps_Store.Store_Tel, rps_Store.Store_Fax, " &
                    " rps_Store.Store_Web, sd.SaleD_TaxPercent, sd.SaleD_TaxAmt, rps_Sale.Sale_RcvdAmt, rps_store.Store_VAT, " &
                    " rps_Sale.user_LoginName, rps_table.t_name, sd.serialnum,  rps_sale.instructions,  rps_sale.DM_ID, rps_sale.Sale_DeliverOn,  rps_sale.Sale_DeliverOnType, rps_deliveryman.dm_name, rps_item.itemgroup_id, " &
                    " rps_sale.sale_k1token, rps_sale.sale_k2token, rps_sale.token_id,    " &
                    " sd.saled_parent_item     as tmp_groupx, " &
                    " sd.saled_parent_item as tmp_group" &
                  " FROM ((( ( (((rps_Sale  " &
                    "       left outer join rps_currency ON rps_Currency.Currency_id = rps_Sale.Currency_ID) " &
                    "      inner join rps_SaleDetail as sd ON rps_sale.sale_id = sd.Sale_ID) " &
                    "       left outer join rps_chartofaccount on rps_Sale.Cust_ID = rps_chartofaccount.Ch_pk) " &
                    "        inner join rps_item on  sd.Item_ID = rps_Item.item_id) " &
                    "       inner join rps_table on rps_sale.t_id = rps_table.t_id) " &
                    "       left outer join rps_deliveryman on rps_sale.dm_id = rps_deliveryman.dm_id) " &
                    "       inner join rps_Store ON rps_Sale.Store_ID = rps_Store.Store_ID) " &
                  "   WHERE rps_Sale.Sale_ID=" + id.ToString +
                      " and sd.itemgroup_id = " & My.Settings.K2_ItemGroup_ID &
                      " Order by sd.saled_parent_item "


            Dim da1 As New OleDbDataAdapter
            da1 = New OleDbDataAdapter(st, g_RPSCon)

            da1.Fill(ds)
            Dim mySystemFilesPath As String = g_SystemFiles
            WriteLog(mySystemFilesPath)
            If g_Lang = "eng" Then
                mPath = mySystemFilesPath & "\" & g_CmpShortName & "_itemdetails3.rpt"
            Else
                mPath = mySystemFilesPath & "\" & g_CmpShortName & "_itemdetails3_ar.rpt"
            End If

            WriteLog(mPath)

            Try
                WriteLog("Sale-printer3-1")
                rptDoc.Load(mPath)
                WriteLog("Sale-printer3-1b")
            Catch ex As Exception
                ' The fallback to the startup folder works as in LoadSaleDetailReport_Printer2. A
                ' second failed load ends the method in the outer Catch, which shows the message
                ' and logs it.
                If g_Lang = "eng" Then
                    mPath = Application.StartupPath & "\" & g_CmpShortName & "_itemdetails3.rpt"
                Else
                    mPath = Application.StartupPath & "\" & g_CmpShortName & "_itemdetails3_ar.rpt"
                End If
                WriteLog("Srep-1c")
                rptDoc.Load(mPath)
                WriteLog("Srep-1d")
            End Try

            WriteLog("SRep-1e")
            rptDoc.SetDataSource(ds.Tables(0))
            rptDoc.Refresh()
            Dim frm2 As New frmViewReport
            rptDoc.SetParameterValue(0, id)

            If mSF_PreviewSaleInvoice Then
                frm2.CrystalReportViewer.ReportSource = rptDoc
                frm2.Show()
            Else
                rptDoc.PrintOptions.PrinterName = mSF_Netprinter3
                rptDoc.PrintToPrinter(mSF_Netprinter3Copies, False, 1, -1)
                rptDoc.Close()
                rptDoc.Dispose()
                WriteLog("Srep_printer3-j1")
            End If
            da1.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            WriteLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 1 when the shift query runs without error, and 0 after a message box when it throws.
    ''' The reader is closed straight after executing, so the shift the query finds does not change
    ''' the result.
    ''' </summary>
    Public Function getShiftID() As Int32
        Dim shift_name As String
        Try
            shift_name = " Select min(shift_id) as Shift_ID from rps_Shift  " &
            " where Convert(time, GETDATE()) >= Shift_StartsAt and Convert(time, GETDATE()) <= Shift_endsAt "
            Using cmdShift = New OleDbCommand(shift_name, g_RPSCon)
                rdr = cmdShift.ExecuteReader
                rdr.Close()
                getShiftID = 1
                Exit Function
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
            getShiftID = 0
        End Try

    End Function

End Class
