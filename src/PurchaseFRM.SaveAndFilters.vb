' Saves the bill in the sale grid as a sale header and its lines, then issues coupons, prints
' order slips and the invoice, and clears the bill. The rest of the code filters the customer and
' item lists, keeps the bill discount and the net payable in step, limits price edits to numbers,
' loads the supplier list and moves a chosen item's barcode into the entry box. DoSave_ reads its
' amounts from the form's boxes and labels, writes through g_RPSCon and CLassSale, and leaves
' mLastSaleID and mLastBillAmt for later printing. SetFilter and the item-grid handlers work on
' DS.Tables(0), which Populate_ItemsDGV fills, so that table must be loaded first. postData and
' SendRequest post a byte body over HTTP and hand back the reply text.
Imports System.Data.OleDb
Imports RPOS.RPSystem
Imports System.Text
Imports System.Net
Imports System.IO
Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the bill when the grid has rows, then resets the sale id and employee fields even when
    ''' it has none. p_Print = "Print" asks for the invoice. Any exception shows its message and
    ''' skips every later step, so the grid and the boxes keep their values. Writes made before the
    ''' failure stay in the database.
    ''' </summary>
    Public Sub DoSave_(ByVal p_Print As String)
        Try
            ' mState_Sale is never changed from 6, so the block below runs whenever the grid has
            ' at least one row.
            Dim mState_Sale As Long = 6
            Dim mValue As Decimal
            Dim mtDisc As Decimal
            Dim mPayCash As Decimal
            Dim mPayCard As Decimal
            Dim mPayVoucher As Decimal
            Dim mRcvdAmt As Decimal
            Dim dtDisc As Decimal
            ' mInvoice_Number is set only for a new sale, and the coupon step that reads it also
            ' runs only for a new sale.
            Dim mInvoice_Number As String
            Dim mSaleID_Return As Long

            WriteLog("s2")
            WriteLog("s4")
            Dim mRowIndex As Integer
            Dim mCustomer_ID As Long

            If dgvSale.Rows.Count > 0 And mState_Sale = 6 Then
                'IMPORTANT:   Make Sale Record

                Dim mDiscount_pct As Decimal = 0
                Dim mDiscount_Amt As Decimal = 0
                Dim mPromoDisc As Decimal = 0

                If txtBillDiscountPercent.Text.Length > 0 Then
                    ' A discount text that CDec can't parse throws here, before anything is
                    ' written, so the outer Catch shows the message and no sale is saved.
                    mDiscount_pct = CDec(txtBillDiscountPercent.Text)
                Else
                    mDiscount_pct = 0
                End If

                If txtBillDiscount.Text.Length > 0 Then
                    mDiscount_Amt = CDec(txtBillDiscount.Text)
                Else
                    mDiscount_Amt = 0
                End If
                mPromoDisc = mPayCash


                WriteLog("s5b")
                Dim mSalesMan_ID As Long = 0
                Dim mTable_ID As Long = 0
                Dim mCust_ID As Long = 0
                Dim mNetPayable As Decimal = 0
                Try
                    ' The salesman and the table are always saved as 0 from this form.
                    mSalesMan_ID = 0
                Catch ex As Exception
                End Try
                Try
                    mTable_ID = 0
                Catch ex As Exception

                End Try

                Try
                    ' If the label can't be parsed, mNetPayable stays 0, so the coupon and cash
                    ' amounts below are capped at 0 as well.
                    mNetPayable = CDec(lblBillNetPayable.Text)
                Catch ex As Exception
                End Try
                ' A coupon paid with (its number in txtPaidVoucher, an unused rps_coupon row) pays
                ' its amount, up to the net payable.
                If txtPaidVoucher.Text.Length > 0 Then
                    Using com As New OleDbCommand("select coupon_amount from rps_coupon where coupon_num = ? and coupon_status = 'A'", g_RPSCon)
                        com.Parameters.AddWithValue("?", txtPaidVoucher.Text)
                        ' ExecuteScalar returns Nothing when no active coupon matches, which
                        ' Convert.ToString and Val turn into 0, so the coupon pays nothing and
                        ' isn't marked used. For example, a coupon worth 300 on a net payable of
                        ' 250 pays 250.
                        mPayVoucher = Math.Min(Val(Convert.ToString(com.ExecuteScalar)), mNetPayable)
                    End Using
                End If
                ' The received amount (txtPaidCash, from the keypad) is paid in cash up to what the
                ' coupon leaves of the net payable; the rest is the change. An empty box means the
                ' exact amount.
                mRcvdAmt = IIf(txtPaidCash.Text.Length > 0, Val(txtPaidCash.Text), mNetPayable - mPayVoucher)
                ' Worked example: net 1000, coupon 200 and 1000 received give mRcvdAmt 1000 and
                ' mPayCash 800, a change of 200. With an empty box both values are 800.
                mPayCash = IIf(mRcvdAmt < mNetPayable - mPayVoucher, mRcvdAmt, mNetPayable - mPayVoucher)

                ' With no selected row this falls back to the first customer row; with no customers
                ' the sale has customer 0.
                Try
                    mCust_ID = Convert.ToInt64(Cust_DGV.SelectedRows(0).Cells(0).Value)
                Catch ex As Exception

                    'no customer selected
                    If Cust_DGV.Rows.Count > 0 Then mCust_ID = Convert.ToInt64(Cust_DGV.Rows(0).Cells(0).Value)
                End Try
                Dim mOld_ID As Long

                Dim mAddADF As String
                Dim mAddTIP As String
                Dim mAddComm As Boolean
                Dim mRcvDate As Date

                ' A filled Sale_ID_TXT means an existing sale is being saved again. Its header is
                ' updated in place, and its detail rows are deleted so that the loop below writes
                ' them afresh.
                If Sale_ID_TXT.Text.Length > 0 Then
                    ' Amounts are written into the SQL with the invariant culture, so the decimal
                    ' separator is a period whatever the machine's locale. The four ? markers are
                    ' positional: status, promo discount, then the sale id twice.
                    mQ = " Update rps_sale set   Sale_Status=?" &
                                            ",  Sale_DIscountAmt=" & mDiscount_Amt.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ", Sale_Discount100=" & mDiscount_pct.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ", Sale_discountpromo=?" &
                                            ", Sale_RcvdAmt= " & mRcvdAmt.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ",  sm_id = " & mSalesMan_ID.ToString &
                                            ", t_id= " & mTable_ID.ToString &
                                            ", Sale_PaidCash=" & mPayCash.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ", Sale_PaidCard=" & mPayCard.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ", sale_packing=" & 0 &
                                            ", sale_Paidvoucher=" & mPayVoucher.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ", sale_billamt=" & mNetPayable.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                                            ", dm_id=0, Instructions='' where sale_id = ?; delete from rps_saledetail where sale_id=?;"
                    Using com = New OleDbCommand(mQ, g_RPSCon)
                        ' OleDb binds parameters by order, not by name, so these four Adds must
                        ' follow the order of the ? markers above.
                        com.Parameters.AddWithValue("?", Convert.ToString(SaleReturn_BTN.Tag))
                        com.Parameters.AddWithValue("?", CDec(PromoDiscount_LBL.Text))
                        com.Parameters.AddWithValue("?", CLng(Sale_ID_TXT.Text))
                        com.Parameters.AddWithValue("?", CLng(Sale_ID_TXT.Text))
                        com.ExecuteNonQuery()
                    End Using
                    ' For a resave, the lines below are tied to the existing sale id.
                    mSaleID_Return = CLng(Sale_ID_TXT.Text)

                Else
                    mAddADF = ""
                    mAddTIP = ""
                    mAddComm = False
                    mRcvDate = Now.Date
                    Dim mSaleNum As String = CLassSale.getMaxSaleNumber(mRcvDate)
                    ' The number passed to SaveSale is this text with dashes removed and read by
                    ' Val. For example, "12-345" would give 12345.
                    mInvoice_Number = g_Store_DocPrefix + mSaleNum
                    ' The header gets the new sale_id that every line below is tied to.
                    mSaleID_Return = CLassSale.SaveSale(g_Cmp_ID, g_Emp_ID, g_Store_ID, mInvoice_Number, CULng(Val(Replace(mSaleNum, "-", ""))), mCust_ID, g_Currency_ID,
                                                        mPayCash, mPayCard, mDiscount_Amt, mDiscount_pct, CDec(PromoDiscount_LBL.Text), mRcvdAmt, g_User_LoginName, mSalesMan_ID, mTable_ID, 0, mPayVoucher,
                                                        Convert.ToString(SaleReturn_BTN.Tag), Now, "", 0, "", CustAddress_TXT.Text, CustCell_TXT.Text, 0, mNetPayable, g_SaleDate,
                                                        CustCell_TXT.Text, CustName_TXT.Text, "", "", 0, g_PriceIncTax, 0, "", "")
                    ' The coupon paid with is marked used by this sale.
                    If mPayVoucher > 0 Then CLassSale.SaveSalePaidVoucher(mSaleID_Return, txtPaidVoucher.Text, mInvoice_Number)
                End If


                'IMPORTANT:   Make Each Sale Item Record
                WriteLog("s5b2")
                ' Cells are read by position (0, 2, 4, 5 and 7 to 13) and by name (parent_item,
                ' extra, itemgroup_id), so reordering or renaming grid columns changes what is
                ' saved.
                For mRowIndex = 0 To dgvSale.Rows.Count - 1
                    WriteLog("s5c")
                    Dim mCat As Long
                    ' A DBNull, Nothing or empty category cell is saved as category 0.
                    If IsDBNull(dgvSale.Rows(mRowIndex).Cells(11).Value) OrElse String.IsNullOrEmpty(dgvSale.Rows(mRowIndex).Cells(11).Value) Then
                        mCat = 0
                    Else
                        mCat = dgvSale.Rows(mRowIndex).Cells(11).Value
                    End If

                    WriteLog("s5d")
                    With dgvSale.Rows(mRowIndex)
                        Dim mSale_id As Long = CLng(.Cells(0).Value)

                        Dim mSellPrice As Decimal = CDec(.Cells(2).Value)

                        Dim mQty As Decimal = CDec(.Cells(4).Value)
                        Dim mDiscount As Decimal = CDec(.Cells(5).Value)

                        ' An empty cost cell becomes 0. A non-numeric value in column 8, 9 or 10
                        ' throws instead; lines saved before it stay saved, and the Catch shows
                        ' the message.
                        Dim mCostValue As Decimal = CDec(IIf(Len(.Cells(7).Value.ToString()) < 1, 0, .Cells(7).Value))
                        Dim mDisc As Decimal = CDec(.Cells(8).Value.ToString())
                        Dim mTax As Decimal = CDec(.Cells(9).Value.ToString())

                        Dim mValueTax As Decimal = CDec(.Cells(10).Value.ToString())
                        Dim mItemRemarks As String = CStr(.Cells(12).Value)
                        Dim mParentItem As Long = CLng(.Cells("parent_item").Value)
                        Dim mextra As Long = CLng(.Cells("extra").Value)
                        Dim mitemgroup_id As Long = CLng(.Cells("itemgroup_id").Value)
                        ' The remarks saved are column 13's value; the column 12 value read above
                        ' is replaced here.
                        mItemRemarks = .Cells(13).Value

                        WriteLog("s6")

                        ' Each line is tied to mSaleID_Return, the new or existing header id.
                        CLassSale.SaveSaleItem(mSaleID_Return, mSale_id, mSellPrice, mQty, mDiscount, mCostValue, mDisc, mTax, mValueTax,
                                               mCat, g_Cmp_ID, mItemRemarks, mextra, mParentItem, mitemgroup_id, "")
                        WriteLog("s7")
                    End With
                    WriteLog("s5e")
                Next

                WriteLog("s9")

                ' Coupon items (saled_couponitem) issue one coupon each for their line's value.
                If Sale_ID_TXT.Text.Length = 0 Then
                    Dim mCoupons As New DataTable
                    ' The lines are read back from the database, so this step sees only lines that
                    ' SaveSaleItem stored with saled_couponitem = 1.
                    Using da As New OleDbDataAdapter("select saled_finalvalue from rps_saledetail where sale_id = ? and saled_couponitem = 1", g_RPSCon)
                        da.SelectCommand.Parameters.AddWithValue("?", mSaleID_Return)
                        da.Fill(mCoupons)
                    End Using
                    For Each c As DataRow In mCoupons.Rows
                        ' Each coupon's amount is its line's final value. Its status comes from
                        ' SaleReturn_BTN.Tag, as on the header, and its validity from
                        ' g_CouponValidity.
                        CLassSale.SaveCoupon(c(0), SaleReturn_BTN.Tag, g_Emp_ID, g_Store_ID, mSaleID_Return, 0, g_CouponValidity, mInvoice_Number)
                    Next
                    ' The coupon report is loaded once for the whole sale, and only when at least
                    ' one coupon was issued. It gets the net payable in words.
                    If mCoupons.Rows.Count > 0 Then CLassSale.LoadCouponReport(mSaleID_Return, NumberToText(lblBillNetPayable.Text, Nothing, Nothing))
                End If

                ' Order slips: each item group of the bill that has a printer (rps_itemgroup), and
                ' the K1/K2 groups on the second and third printers when these are set.
                Using com As New OleDbCommand("select ig_id, ig_name, ig_printer, ig_copies from rps_itemgroup where ig_printer <> '' and ig_id in (select itemgroup_id from rps_saledetail where sale_id = ?)", g_RPSCon)
                    ' Only groups with a non-empty printer that appear among this sale's lines are
                    ' selected, and each prints one slip.
                    com.Parameters.AddWithValue("?", mSaleID_Return)
                    Dim mGroups As New DataTable
                    mGroups.Load(com.ExecuteReader)
                    For Each g As DataRow In mGroups.Rows
                        ' g_TableSystem picks the kitchen report; otherwise the printer report is
                        ' used. A null ig_copies means one copy.
                        If g_TableSystem Then
                            CLassSale.KitchenReport(mSaleID_Return, g("ig_id"), g("ig_name").ToString, g("ig_printer"), IIf(IsDBNull(g("ig_copies")), 1, g("ig_copies")))
                        Else
                            CLassSale.LoadSaleDetailReport_PrinterS(mSaleID_Return, g("ig_id"), g("ig_name").ToString, g("ig_printer"), IIf(IsDBNull(g("ig_copies")), 1, g("ig_copies")), 1)
                        End If
                    Next
                End Using
                ' The second printer needs both a network printer name and a non-empty K1 group
                ' setting. The third needs its printer and a K2 setting other than 0.
                If mSF_Netprinter2 <> "" And My.Settings.K1_ItemGroup_ID <> "" Then CLassSale.LoadSaleDetailReport_Printer2(mSaleID_Return)
                If mSF_Netprinter3 <> "" And My.Settings.K2_ItemGroup_ID <> 0 Then CLassSale.LoadSaleDetailReport_Printer3(mSaleID_Return)

                ' The store posts every saved sale to FBR before its invoice is printed.
                If g_AutoPostFbr = 1 Then FbrUploaFRM.PostToFbr(mSaleID_Return)

                ' The invoice prints only when the store setting is on and p_Print is "Print". The
                ' report's last argument is the inverse of mSF_PreviewSaleInvoice.
                If mSF_PrintSaleInvoice = True Then
                    If p_Print = "Print" Then
                        CLassSale.LoadSaleDetailReport(mSaleID_Return, NumberToText(lblBillNetPayable.Text, Nothing, Nothing), Application.StartupPath & "\", Not mSF_PreviewSaleInvoice)

                    End If
                End If
                ' Print_BTN prints this bill later.
                mLastSaleID = mSaleID_Return
                ' The bill amount is taken from the label text before the grid and boxes are
                ' cleared.
                mLastBillAmt = lblBillNetPayable.Text
                ' The grid is cleared only after every line has been saved and the optional print
                ' has run; the discount and the received amount go with it.
                dgvSale.Rows.Clear()
                txtBillDiscount.Text = ""
                txtBillDiscountPercent.Text = ""
                txtPaidCash.Text = ""
                txtPaidVoucher.Text = ""

                WriteLog("s11")

                WriteLog("s12")
            End If

            ' These resets also run when the grid was empty, so saving an empty bill just drops
            ' the loaded sale id and the employee fields.
            Sale_ID_TXT.Text = ""
            EmpEating_emp_Name.Text = ""
            EmpEating_CHK.Checked = False
            txtItem_BarCode.Focus()
        Catch ex As Exception
            ' After an error, Sale_ID_TXT and the bill keep their values because the resets above
            ' are skipped.
            MsgBox(ex.Message)
        End Try
        WriteLog("s13")
    End Sub

    Private Sub CustCellFilter_TXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustCellFilter_TXT.TextChanged
        ' The typed text goes through EscapeFilterText before it enters the like pattern. The
        ' phone and address filters each replace the whole filter, so setting one drops the other.
        Dim filterExpression As String = String.Format("phone like '%{0}%'", EscapeFilterText(CustCellFilter_TXT.Text))
        bsCust.Filter = filterExpression
    End Sub

    Private Sub CustAddressFilter_TXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustAddressFilter_TXT.TextChanged
        Dim filterExpression As String = String.Format("Address like '%{0}%'   ", EscapeFilterText(CustAddressFilter_TXT.Text))
        bsCust.Filter = filterExpression
    End Sub


    Private Sub SelectEmpEating_TXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectEmpEating_TXT.Click
        ' Only hides Layer2_PNL; the chosen employee fields are left as they are.
        Layer2_PNL.Visible = False
    End Sub

    Private Sub txtBillDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBillDiscount.TextChanged
        Try
            If CDbl(lblTotalAmount.Text) > 0 Then
                If txtBillDiscount.Text <> "" Then
                    ' Example: total 1000 and discount 150 give 15 percent and a net payable of
                    ' 850. An empty discount clears the percent and restores the total. With a
                    ' total of 0 or text that can't be parsed, nothing changes, and errors are
                    ' swallowed.
                    txtBillDiscountPercent.Text = CStr(Math.Round(CDbl(txtBillDiscount.Text) / CDbl(lblTotalAmount.Text) * 100, 2))
                    lblBillNetPayable.Text = CStr(CDbl(lblTotalAmount.Text) - CDbl(txtBillDiscount.Text))
                Else
                    txtBillDiscountPercent.Text = ""
                    lblBillNetPayable.Text = lblTotalAmount.Text
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Posts dictData as a UTF-8 JSON body and decodes the reply with Encoding.Default. On success
    ''' the result is "'True:" (with its leading apostrophe) followed by the reply; any exception
    ''' gives "False", so callers must match these exact prefixes.
    ''' </summary>
    Public Shared Function postData(dictData As String, pUrlToPost As String) As String

        Dim wc As New WebClient
        Dim span As Byte()
        Dim x_str As String
        Try

            ' override the content-type so we can send json over the wire

            DirectCast(wc.Headers, System.Collections.Specialized.NameValueCollection)("content-type") = "application/json"

            ' The body is encoded as UTF-8 to match the JSON content type.
            Dim vs_xbytes As Byte() = Encoding.UTF8.GetBytes(dictData)

            ' send the request to the web page

            span = wc.UploadData(pUrlToPost, "post", vs_xbytes)
            ' read back the response

            x_str = Encoding.Default.GetString(span)
            WriteLog("PostData:" + x_str)
            wc.Dispose()


            Return "'True:" + x_str
        Catch vex As Exception
            ' x_str is still Nothing when the failure came before a reply; VB string concatenation
            ' treats it as empty.
            WriteLog("postdata:1:" + x_str)
            WriteLog(vex.Message)
            Return "False"
        End Try
    End Function


    ' Posts the sale selected in the Sales list to FBR; the lists are read again, as on FbrUploaFRM.
    Private Sub PostToFBR_BTN_Click(sender As Object, e As EventArgs) Handles PostToFBR_BTN.Click
        ' Nothing happens unless a row is selected and its first cell holds a number, which is
        ' taken as the sale id.
        If Sales2_SS_DGV.SelectedRows.Count > 0 AndAlso IsNumeric(Sales2_SS_DGV.SelectedRows(0).Cells(0).Value) Then
            FbrUploaFRM.ShowFbrResult(FbrUploaFRM.PostToFbr(CLng(Sales2_SS_DGV.SelectedRows(0).Cells(0).Value)))
            Show_SS_BTN.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' ContentLength is set before the body is written, and the request stream is closed before
    ''' GetResponse is called. No exception is caught here, so a failed request or an error status
    ''' reaches the caller. The reply is read whole as text.
    ''' </summary>
    Private Function SendRequest(ByVal uri As Uri, ByVal jsonDataBytes As Byte(), ByVal contentType As String, ByVal method As String) As String
        Dim response As String
        Dim request As WebRequest = WebRequest.Create(uri)
        request.ContentLength = jsonDataBytes.Length
        request.ContentType = contentType
        request.Method = method
        Using requestStream As Stream = request.GetRequestStream()
            requestStream.Write(jsonDataBytes, 0, jsonDataBytes.Length)
            requestStream.Close()

            Using responseStream As Stream = request.GetResponse().GetResponseStream()
                Using reader As StreamReader = New StreamReader(responseStream)
                    response = reader.ReadToEnd()
                End Using
            End Using
        End Using

        Return response
    End Function

#Region "Grid Filter"
    Private Sub ClearFilter_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearGridFilter()
    End Sub

    ''' <summary>
    ''' Clearing SearchName_TXT raises its TextChanged, which runs SetFilter again.
    ''' </summary>
    Private Sub ClearGridFilter()
        txtItem_BarCode.Text = ""
        SearchName_TXT.Text = ""
    End Sub


    Private Sub Populate_ItemsDGV()
        Try
            ' The column order matters: the code below styles columns 0 to 6 by index, and the key
            ' handlers read the name from column 2 and the barcode from column 5. Only items with
            ' a row in rps_itemstore for the current store are listed.
            Dim qry As String = "select i.Item_ID, i.Item_code as [Code],  i.Item_Name  as [Name], its.Items_saleprice as [Sale Price], " _
                & " i.item_Unit as [Unit], " _
                + " i.Item_Barcode as [Bar Code], iif(i.item_couponitem=1, 'Coupon', '') as [Coupon] " _
                & " FROM rps_Item as i" & _
                         "         inner join rps_itemstore as its " _
                               & " on i.item_id = its.item_id "
            qry = qry & " where its.store_id = " & g_Store_ID.ToString & "  order by i.item_name   "

            Dim da As New OleDbDataAdapter(qry, g_RPSCon)
            ' The grid and SetFilter use DS.Tables(0), which is this "q" table only while it is
            ' the first table in DS.
            da.Fill(DS, "q")

            ItemList_DGV.DataSource = DS.Tables(0)

            ' The item id and code stay in the data but are hidden; the name column takes the
            ' remaining width.
            ItemList_DGV.Columns(0).Visible = False
            ItemList_DGV.Columns(1).Visible = False


            ItemList_DGV.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ItemList_DGV.Columns(2).MinimumWidth = 300


            ItemList_DGV.Columns(3).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
            ItemList_DGV.Columns(3).Width = 60

            ItemList_DGV.Columns(4).DefaultCellStyle.Font = New Font("ariel", 8, FontStyle.Regular)
            ItemList_DGV.Columns(4).Width = 50

            ItemList_DGV.Columns(5).DefaultCellStyle.Font = New Font("ariel", 8, FontStyle.Regular)
            ItemList_DGV.Columns(5).Width = 80

            ItemList_DGV.Columns(6).DefaultCellStyle.Font = New Font("ariel", 8, FontStyle.Regular)
            ItemList_DGV.Columns(6).Width = 50


        Catch ex As Exception
            WriteLog("!!! Populate_item: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a DataView row filter from the code and name boxes, doubling quotes inside the like
    ''' patterns. With FilterLeft_RB checked, matches must start with the text: "ab" gives name like
    ''' 'ab%'. Unchecked, it gives '%ab%%', which matches anywhere. Both boxes empty give an empty
    ''' filter, which shows every row.
    ''' </summary>
    Private Sub SetFilter()
        Dim mFilter As String = ""

        Try
            Dim mAnd = " "
            Dim mItemFlag As String = "%"
            If FilterLeft_RB.Checked = True Then
                mItemFlag = ""
            End If

            If SearchCode_TXT.Text.Length > 0 Then
                mFilter &= mAnd & " [bar code] like '" & mItemFlag & SearchCode_TXT.Text.Replace("'", "''") & "%' "
                ' The name condition is prefixed with " and " only when a code condition came
                ' before it.
                mAnd = " and "
            End If

            If SearchName_TXT.Text.Length > 0 Then
                mFilter &= mAnd & "  name like '" & mItemFlag & SearchName_TXT.Text.Replace("'", "''") & mItemFlag & "%'  "
            End If

            ' Each call makes a new DataView over the full table and binds it to the grid. On an
            ' error the grid keeps its previous source, and the filter text is logged.
            Dim dv As DataView = New DataView(DS.Tables(0), mFilter, "", DataViewRowState.CurrentRows)
            ItemList_DGV.DataSource = dv
        Catch ex As Exception
            WriteLog("Error while seting filer:" & mFilter)
        End Try
    End Sub
    Private Sub SearchName_TXT_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchName_TXT.KeyDown
        ' The Down arrow moves from the name box into the item grid.
        If e.KeyCode = Keys.Down Then
            ItemList_DGV.Focus()
            e.Handled = True
        End If
    End Sub

    Private Sub SearchName_TXT_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchName_TXT.TextChanged
        SetFilter()
    End Sub

    Private Sub SearchCode_TXT_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCode_TXT.TextChanged
        SetFilter()
    End Sub

    Private Sub ItemList_DGV_KeyDown_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ItemList_DGV.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                txtItem_BarCode.Focus()
                ' Enter copies the selected row's Bar Code (column 5) into the barcode box, then
                ' returns focus to the grid.
                txtItem_BarCode.Text = ItemList_DGV.SelectedRows(0).Cells(5).Value.ToString()

                ItemList_DGV.Focus()
                e.Handled = True

            ElseIf (e.KeyValue >= 65 And e.KeyValue <= 90) Or (e.KeyValue >= 48 And e.KeyValue <= 57) Then
                Dim mKey As String = Chr(e.KeyValue)
                Dim mKey_value As String
                For I As Integer = 0 To ItemList_DGV.Rows.Count - 1
                    mKey_value = ItemList_DGV.Rows(I).Cells(2).Value.ToString.Substring(0, 1)
                    If mKey = mKey_value Then
                        ItemList_DGV.CurrentCell = ItemList_DGV.Rows(I).Cells(2)
                        ItemList_DGV.FirstDisplayedScrollingRowIndex = I
                        Exit For
                    End If
                Next

                e.Handled = True
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ItemList_DGV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemList_DGV.DoubleClick
        Try
            txtItem_BarCode.Focus()
            ' SendKeys sends Enter to the control that has focus when it is processed, here the
            ' item grid.
            txtItem_BarCode.Text = ItemList_DGV.SelectedRows(0).Cells(5).Value.ToString()

            ItemList_DGV.Focus()
            SendKeys.Send("{enter}")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ClearFilter_BTN_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFilter_BTN.Click

        ' Clearing each box already runs SetFilter through TextChanged; the explicit call also
        ' covers boxes that were already empty.
        SearchName_TXT.Text = ""
        SearchCode_TXT.Text = ""

        SetFilter()

    End Sub


    Private Sub dgvSale_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSale.CellEndEdit

        ' SetSaleRow gets the index of the row whose cell was just edited.
        SetSaleRow(e.RowIndex)
    End Sub

    Private Sub KeyA_LBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
KeyA_LBL.Click, KeyB_LBL.Click, KeyC_LBL.Click, KeyD_LBL.Click, KeyE_LBL.Click _
, KeyF_LBL.Click, KeyG_LBL.Click, KeyH_LBL.Click, KeyI_LBL.Click, KeyJ_LBL.Click _
, KeyK_LBL.Click, KeyL_LBL.Click, KeyM_LBL.Click, KeyN_LBL.Click, KeyO_LBL.Click _
, KeyP_LBL.Click, KeyQ_LBL.Click, KeyR_LBL.Click, KeyS_LBL.Click, KeyT_LBL.Click _
, KeyU_LBL.Click, KeyV_LBL.Click, KeyW_LBL.Click, KeyX_LBL.Click, KeyY_LBL.Click, KeyZ_LBL.Click

        ItemList_DGV.Focus()
        ' Each key label's Tag is sent as keystrokes after the item grid gets focus, so
        ' ItemList_DGV_KeyDown_1 handles it like a typed key.
        System.Windows.Forms.SendKeys.Send(CStr(CType(sender, System.Windows.Forms.Label).Tag))
    End Sub

    Private Sub dgvSale_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvSale.EditingControlShowing

        ' The grid reuses its editing text box across cells, so the handler is removed before
        ' being added for column 2 to keep it from firing twice. For other columns it is removed
        ' so text there isn't restricted.
        If dgvSale.CurrentCell.ColumnIndex = 2 Then

            Dim editingTextBox As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            RemoveHandler editingTextBox.KeyPress, AddressOf txtMontant_keypress
            AddHandler editingTextBox.KeyPress, AddressOf txtMontant_keypress
        Else
            RemoveHandler e.Control.KeyPress, AddressOf txtMontant_keypress
            If txtMontant IsNot Nothing Then
                RemoveHandler txtMontant.KeyPress, AddressOf txtMontant_keypress
            End If
        End If
    End Sub

    Private Sub txtMontant_keypress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMontant.KeyPress

        ' Backspace passes. Any character other than a digit, "." or "," is replaced by ChrW(0),
        ' which cancels the keystroke.
        If e.KeyChar = vbBack Then
            Return
        Else
            If InStr("0123456789.,", e.KeyChar) = 0 Then
                e.KeyChar = ChrW(0)
            End If
        End If

    End Sub
#End Region

#Region "Party"

    Private Sub FilterLeft_RB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterLeft_RB.CheckedChanged
        ' Switching between start-anchored and anywhere matching reapplies the item filter.
        SetFilter()
    End Sub


#End Region


    Private Sub NewParty_TXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewParty_TXT.Click
        Using frm = New SupplierFRM()
            frm.ShowDialog()
        End Using
        ' The supplier list is reloaded after the dialog closes, so a supplier just added can be
        ' picked.
        Populate_Sup()
    End Sub

    Private Sub PurchaseFRM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A failure while loading suppliers is ignored here, so the rest of the form still loads.
        Try : Populate_Sup() : Catch ex As Exception : End Try
        ' frmSale_Load fills the categories and the item list once, maximizes the screen and
        ' applies the language, rights and store data.
        frmSale_Load(sender, e)

    End Sub

    Private Sub Populate_Sup()
        Try

            Using com As New OleDbCommand("Select sup_pk, sup_name from Rps_supplier order by sup_name", g_RPSCon)
                Using da As New OleDbDataAdapter(com)
                    Using supDS As New DataSet
                        da.Fill(supDS, "sup")
                        With Party_CMB
                            .DataSource = supDS.Tables("sup")
                            .DisplayMember = "sup_Name"
                            .ValueMember = "sup_pk"
                        End With
                    End Using
                End Using
            End Using
            ' With no suppliers, setting index 0 throws, and the error is only logged.
            Party_CMB.SelectedIndex = 0
        Catch ex As Exception
            WriteLog("Populate_Sup        " & ex.Message)
        End Try
    End Sub

    Private Sub NKP_RcvdAmt_BTN_Click(sender As Object, e As EventArgs) Handles NKP_RcvdAmt_BTN.Click
        Using frmNKP As New frmNKP
            frmNKP.txtScreen.Text = ""
            frmNKP.ShowDialog()
            ' A cancelled keypad leaves txtPaidCash unchanged. Otherwise the keypad text becomes
            ' the received amount that DoSave_ reads with Val.
            If frmNKP.mCancelled = 1 Then Exit Sub
            txtPaidCash.Text = frmNKP.txtScreen.Text
        End Using
    End Sub

    Private Sub txtItem_BarCode_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtItem_BarCode.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Return) Then

            ' In serial mode Enter moves to the IMEI box instead of adding the item. Otherwise the
            ' item is added by barcode with the quantity from txtQtySale1, SetBillFigures runs,
            ' and focus returns for the next scan.
            If mSF_SerialSystem = True Then
                IMEI_TXT.Focus()

            Else


                Add_Item("Barcode", txtItem_BarCode.Text, txtQtySale1.Text, 0, 0, 0, 0)
                SetBillFigures()
                txtItem_BarCode.Focus()
            End If
        End If


    End Sub
End Class
