' Lists the sales in a chosen date and time range in two grids, split by whether their FBR upload
' flag is 0 or 1, and posts a selected sale that has not been uploaded to the FBR service.
' ShowSales calls the shared FillSales once per grid, and FillSales reads rps_sale_NN4_VU over the
' shared connection g_RPSCon and appends total rows. The post button passes the first cell of the
' selected row, the Sale_ID, to PostToFbr. PostToFbr reads the sale header and detail lines,
' builds the invoice JSON, posts it, and on success flags the sale and stores the returned number.
' ShowFbrResult then reports the outcome, and ShowSales reloads both grids.
Imports System.Data.OleDb
Public Class FbrUploaFRM

    Private Sub FbrUploaFRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Sets the start time to midnight of today, so the default range begins at 00:00; the date
        ' pickers keep their own values, and FillSales reads only the time part of this picker.
        dtpFromTime.Value = New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0, 0)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ShowSales()
    End Sub

    Public Sub ShowSales()
        ' Both calls use the same range, and neither where text has a ? mark, so no extra values
        ' are passed.
        FillSales(FbrNotUploaded_DGV, dtpFromDate.Value, dtpFromTime.Value, dtpToDate.Value, dtpToTime.Value, "sale_fbruploaded = 0")
        FillSales(FbrUploaded_DGV, dtpFromDate.Value, dtpFromTime.Value, dtpToDate.Value, dtpToTime.Value, "sale_fbruploaded = 1")
    End Sub

    ''' <summary>
    ''' Fills a grid of this screen's layout (the sale screen's sales lists have it too) with the
    ''' sales of rps_sale_NN4_VU that meet pWhere, whose ? marks take pValues, in the date range,
    ''' then its total rows.
    ''' </summary>
    Public Shared Sub FillSales(pGrid As DataGridView, pFromDate As Date, pFromTime As Date, pToDate As Date, pToTime As Date, pWhere As String, ParamArray pValues() As Object)
        Try
            Dim mSaleFromDateTime As String
            Dim mSaleToDateTime As String
            Dim mToDate As String
            Dim mFromDate As String
            Dim mCashTotal As Decimal = 0
            Dim mCardTotal As Decimal = 0

            Dim mTotal As Decimal = 0

            Dim mCashPaid As Decimal = 0
            Dim mCardPaid As Decimal = 0
            Dim mCouponsPaid As Decimal = 0
            Dim mBalanceDue As Decimal = 0

            ' Builds M/D/YYYY plus a 24-hour short time, so 3 Jan 2024 with a time of 14:05 gives
            ' "1/3/2024 14:05"; only the date part of pFromDate and the time part of pFromTime are
            ' used, and the query casts this text to datetime.
            mSaleFromDateTime = pFromDate.Month.ToString & "/" & pFromDate.Day.ToString & "/" & pFromDate.Year.ToString & " " & FormatDateTime(pFromTime, DateFormat.ShortTime)
            mSaleToDateTime = pToDate.Month.ToString & "/" & pToDate.Day.ToString & "/" & pToDate.Year.ToString & " " & FormatDateTime(pToTime, DateFormat.ShortTime)
            mToDate = pFromDate.Month.ToString & "/" & pFromDate.Day.ToString & "/" & pFromDate.Year.ToString
            mFromDate = pToDate.Month.ToString & "/" & pToDate.Day.ToString & "/" & pToDate.Year.ToString


            Dim mSql As String

            ' pWhere sits before the range in the text, so its ? marks come first; OleDb binds
            ' parameters by position and not by name, which is why pValues must be added before
            ' the two range values.
            mSql = " SELECT  Sale_ID, Sale_Num, Sale_DateTime, Cust_Name, sale_amt, " & _
                  " Sale_PaidCash, Sale_Paidvoucher, Sale_Paidcard, sale_status, sale_amt2, sale_discountamt  " &
                   " FROM rps_sale_NN4_VU " &
                  "  where " & pWhere & " and sale_datetime " &
                   " between cast(? as datetime) and " & _
                   "cast(? as datetime) " &
                  " Order by sale_datetime desc "
            mCashTotal = 0
            mTotal = 0
            mBalanceDue = 0
            mCouponsPaid = 0


            With pGrid
                ' Clearing first makes each call replace every row, the earlier total rows
                ' included.
                .Rows.Clear()
                ' The command runs on the shared connection g_RPSCon, which must already be open
                ' for ExecuteReader to succeed.
                Using mCmd As New OleDbCommand(mSql, g_RPSCon)
                    For Each v As Object In pValues
                        ' Each value fills the next ? in pWhere, in the order it was passed.
                        mCmd.Parameters.AddWithValue("?", v)
                    Next
                    ' The names are only labels; these two fill the range marks in the order from,
                    ' then to, after all of pValues.
                    mCmd.Parameters.AddWithValue("@SaleFrom", mSaleFromDateTime)
                    mCmd.Parameters.AddWithValue("@SaleTo", mSaleToDateTime)
                    Using mDBReader As OleDbDataReader = mCmd.ExecuteReader
                        While mDBReader.Read

                            ' Column 0 holds Sale_ID, which the post button later reads as the
                            ' sale to send; a null customer becomes an empty string, and null
                            ' amounts or a null status become 0, before each value is turned into
                            ' text for the string array.
                            .Rows.Add(New String() {mDBReader(0), mDBReader(1), mDBReader(2),
                                    IIf(IsDBNull(mDBReader(3)), "", mDBReader(3)),
                                    IIf(IsDBNull(mDBReader(4)), 0, mDBReader(4)),
                                    IIf(IsDBNull(mDBReader(5)), 0, mDBReader(5)),
                                    IIf(IsDBNull(mDBReader(6)), 0, mDBReader(6)),
                                    IIf(IsDBNull(mDBReader(7)), 0, mDBReader(7)),
                                    IIf(IsDBNull(mDBReader(8)), 0, mDBReader(8)),
                                    IIf(IsDBNull(mDBReader("sale_discountamt")), 0, mDBReader("sale_discountamt"))})

                            ' Running sums over rows whose status is "Sale": the card column goes
                            ' into mBalanceDue, shown as Credit, and the voucher column into
                            ' mCouponsPaid; the paid-cash sum put into mTotal here is replaced a
                            ' few lines below.
                            mTotal = mTotal + IIf(mDBReader("Sale_status") = "Sale" AndAlso Not IsDBNull(mDBReader("Sale_paidcash")), mDBReader("Sale_paidcash"), 0)
                            mBalanceDue = mBalanceDue + IIf(mDBReader("Sale_status") = "Sale" AndAlso Not IsDBNull(mDBReader("Sale_paidcard")), mDBReader("Sale_paidcard"), 0)
                            mCouponsPaid = mCouponsPaid + IIf(mDBReader("Sale_status") = "Sale" AndAlso Not IsDBNull(mDBReader("Sale_paidvoucher")), mDBReader("Sale_paidvoucher"), 0)


                            ' mCashTotal sums sale_amt2 over every row, whatever its status,
                            ' counting null as 0.
                            mCashTotal = mCashTotal + IIf(IsDBNull(mDBReader("Sale_Amt2")), 0, mDBReader("Sale_Amt2"))

                            ' Cash is derived as the total less the card and coupon sums, so
                            ' totals of 500, card 120 and coupons 30 give 350; it is recomputed on
                            ' each row, so after the loop it covers all rows, and it stays 0 when
                            ' no row was read.
                            mTotal = mCashTotal - (mBalanceDue + mCouponsPaid)

                        End While
                    End Using
                End Using
                ' A blank spacer row, then four rows with the label in column 1 and the amount in
                ' column 2; column 0 stays empty, so the post button treats these rows as
                ' non-numeric and ignores them.
                .Rows.Add(New String() {"", " "})
                ' Any language other than "eng" gets the Arabic labels, and the coupon label picks
                ' the Arabic or English setting by whether g_Lang is "ar".
                If g_Lang = "eng" Then
                    .Rows.Add(New String() {"", "Total:", mCashTotal.ToString})
                    .Rows.Add(New String() {"", "Cash: ", mTotal.ToString})
                    .Rows.Add(New String() {"", "Credit: ", mBalanceDue.ToString})
                    .Rows.Add(New String() {"", "Coupon: ", mCouponsPaid.ToString})


                Else
                    .Rows.Add(New String() {"", ":كلي", mCashTotal.ToString})
                    .Rows.Add(New String() {"", ":النقدية", mTotal.ToString})
                    .Rows.Add(New String() {"", ":ائتمان", mBalanceDue.ToString})
                    .Rows.Add(New String() {"", IIf(g_Lang = "ar", My.Settings.CouponTitle_ar, My.Settings.CouponTitle_eng), mCouponsPaid.ToString})


                End If
                ' Headers are set after filling and are in English in both languages, except the
                ' coupon column, which uses the same setting as the coupon total row; column 0
                ' keeps the header it already has.
                .Columns(1).HeaderText = "Sale #"
                .Columns(2).HeaderText = "Sale Date/Time"
                .Columns(3).HeaderText = "Customer"
                .Columns(4).HeaderText = "Invoice Amount"
                .Columns(5).HeaderText = "Cash"
                .Columns(6).HeaderText = IIf(g_Lang = "ar", My.Settings.CouponTitle_ar, My.Settings.CouponTitle_eng)
                .Columns(7).HeaderText = "Credit Card"
                .Columns(8).HeaderText = "Status"
                .Columns(9).HeaderText = "Discount"

            End With

        Catch ex As Exception
            ' A failure ends this grid's load with a message, and the grid may be left partly
            ' filled.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the invoice JSON for one sale by joining strings, posts it to the FBR service
    ''' (g_FbrLocalURL) and stores the fiscal invoice number of the answer; returns it, or "".
    ''' </summary>
    Public Shared Function PostToFbr(ByVal pSale_Id As Long) As String
        ' Stays "" unless the service's answer holds an invoice number, so callers treat "" as
        ' failure.
        Dim mFbrNum As String = ""
        Dim mInvoiceData As String
        Dim mItemData As String
        Dim mFooterData As String
        Try

            mInvoiceData = "   { ""InvoiceNumber"":"""", ""POSID"":110014, ""USIN"""":""USIN0"""", ""DateTime"""":""2020-01-01 12:00:00"""", ""BuyerNTN"""":""1234567-8"""", ""BuyerCNIC"""":""12345-1234567-8"""", ""BuyerName"""":""Buyer Name"", ""BuyerPhoneNumber"""":""0000-0000000""""," &
                          """TotalBillAmount"""":0.0, ""TotalQuantity"""":0.0, ""TotalSaleValue"""":0.0, ""TotalTaxCharged"""":0.0, ""Discount"""":0.0, ""FurtherTax"""":0.0, ""PaymentMode"""":1, ""RefUSIN"""" : null, ""InvoiceType"""":1, ""Items"":[ "

            mItemData = "   {   ""ItemCode"""":""""IT_1011"""",  ""ItemName"""":""""Test Item"""",   ""Quantity"""":1.0,   ""PCTCode"""":""""11001010"""",  ""TaxRate"""":0.0,   ""SaleValue"""":0.0,   ""TotalAmount"""":0.0,   ""TaxCharged"""":0.0,   ""Discount"""":0.0,   ""FurtherTax"""":0.0,   ""InvoiceType"""":1,   ""RefUSIN"""" : null     }  "

            mInvoiceData = "{ " & vbCrLf &
                    "   ""InvoiceNumber"":"""", " & vbCrLf &
                    "   ""POSID"":{0}, " & vbCrLf &
                    "   ""USIN"" :""{1}"", " & vbCrLf &
                    "   ""DateTime"":""{2}"", " & vbCrLf &
                    "   ""BuyerNTN"":""{3}"", " & vbCrLf &
                    "   ""BuyerCNIC"":""{4}"", " & vbCrLf &
                    "   ""BuyerName"":""{5}"", " & vbCrLf &
                    "   ""BuyerPhoneNumber"":""{6}"","
            mInvoiceData = mInvoiceData & vbCrLf &
                   "   ""TotalBillAmount"":{7}, " & vbCrLf &
                   "   ""TotalQuantity"":{8}, " & vbCrLf &
                   "   ""TotalSaleValue"":{9}, " & vbCrLf &
                   "   ""TotalTaxCharged"":{10}, " & vbCrLf &
                   "   ""Discount"":{11}, " & vbCrLf &
                   "   ""FurtherTax"":{12}, " & vbCrLf &
                   "   ""PaymentMode"":{13}, " & vbCrLf &
                   "   ""RefUSIN"" : {14}, " & vbCrLf &
                   "   ""InvoiceType"":{15}, " & vbCrLf &
                   "   ""Items"":[ " & vbCrLf

            mItemData = "             { " & vbCrLf &
                         "              ""ItemCode"":""{0}""," & vbCrLf &
                         "              ""ItemName"":""{1}"", " & vbCrLf &
                         "              ""Quantity"":{2}, " & vbCrLf &
                         "              ""PCTCode"":""{3}""," & vbCrLf &
                         "              ""TaxRate"":{4}, " & vbCrLf &
                         "              ""SaleValue"":{5}, " & vbCrLf &
                         "              ""TotalAmount"":{6}, " & vbCrLf &
                         "              ""TaxCharged"":{7}, " & vbCrLf &
                         "              ""Discount"":{8}, " & vbCrLf &
                         "              ""FurtherTax"":{9}, " & vbCrLf &
                         "              ""InvoiceType"":{10}, " & vbCrLf &
                         "              ""RefUSIN"" : {11} " & vbCrLf &
                         "             } " & vbCrLf

            ' Closes the Items array and the invoice object; it is appended once, after the last
            ' item.
            mFooterData = "           ] " & vbCrLf &
                         "} "

            Dim mSql As String

            ' The grouping returns one row per sale, with quantity and tax summed over its detail
            ' lines. Because of the inner join, a sale with no detail lines returns no row. The
            ' loop body then never runs, and no invoice is posted.
            mSql = "SELECT format(s.sale_datetime, 'yyyy-MM-dd hh:mm:ss') as sale_datetime, s.sale_status, " &
                         "       s.cust_ntn, s.cust_cnic, s.cust_name, s.cust_cell, " &
                         "       s.sale_billamt as TotalBillAmount, " &
                         "        sum(sd.saled_qty) as TotalQuantity, " &
                         "       s.sale_billamt as TotalSaleValue, " &
                         "        sum(sd.saled_taxamt) as TotalTaxCharged, " &
                         "        0 as Discount, 0 as FurtherTax, " &
                         "        5 as PaymentMode, null as RefUSIN, " &
                         "        1 as InvoiceType  " &
                         "FROM rps_sale as s inner join rps_saledetail as sd on s.sale_id = sd.sale_id  " &
                         " WHERE s.sale_id = ?" &
                         " GROUP BY s.sale_datetime, " &
                         "s.sale_status, " &
                         "s.cust_ntn, " &
                         "s.cust_cnic, " &
                         "s.cust_name, " &
                         "s.cust_cell, " &
                         "s.sale_billamt "
            Using mItemReader As New OleDbCommand(mSql, g_RPSCon)
                ' The only ? binds the sale ID.
                mItemReader.Parameters.AddWithValue("@SaleId", pSale_Id)
                Using mhReader As OleDbDataReader = mItemReader.ExecuteReader
                    While mhReader.Read
                        ' Rebuilt in full from the header row: text columns are wrapped in quotes
                        ' as they come, numeric columns are written bare through ToString, and
                        ' RefUSIN is always written as null.
                        mInvoiceData = "{ " & vbCrLf &
                                        "   ""InvoiceNumber"":"""", " & vbCrLf &
                                        "   ""POSID"":" & g_FbrPosId.ToString & ", " & vbCrLf &
                                        "   ""USIN"" :""" & g_FbrUSIN.ToString & """, " & vbCrLf &
                                        "   ""DateTime"":""" & mhReader("sale_datetime").ToString & """, " & vbCrLf &
                                        "   ""BuyerNTN"":""" & mhReader("cust_ntn") & """, " & vbCrLf &
                                        "   ""BuyerCNIC"":""" & mhReader("cust_cnic") & """, " & vbCrLf &
                                        "   ""BuyerName"":""" & mhReader("cust_name") & """, " & vbCrLf &
                                        "   ""BuyerPhoneNumber"":""" & mhReader("cust_cell") & """," & vbCrLf &
                                        "   ""TotalBillAmount"":" & mhReader("totalBillAmount").ToString & ", " & vbCrLf &
                                        "   ""TotalQuantity"":" & mhReader("TotalQuantity").ToString & ", " & vbCrLf &
                                        "   ""TotalSaleValue"":" & mhReader("TotalSaleValue").ToString & ", " & vbCrLf &
                                        "   ""TotalTaxCharged"":" & mhReader("TotalTaxCharged").ToString & ", " & vbCrLf &
                                        "   ""Discount"":" & mhReader("Discount").ToString & ", " & vbCrLf &
                                        "   ""FurtherTax"":" & mhReader("FurtherTax").ToString & ", " & vbCrLf &
                                        "   ""PaymentMode"":" & mhReader("PaymentMode").ToString & ", " & vbCrLf &
                                        "   ""RefUSIN"" : null, " & vbCrLf &
                                        "   ""InvoiceType"":" & mhReader("InvoiceType").ToString & ", " & vbCrLf &
                                        "   ""Items"":[ " & vbCrLf

                        ' Reads the same sale's detail lines joined to their items; the sale value
                        ' and the total amount both come from saled_finalvalue, while discount,
                        ' further tax and invoice type are fixed values in the query.
                        mSql = " SELECT i.item_code, i.item_name, sd.saled_qty, i.item_pctcode, sd.saled_taxpercent as taxRate, " &
                               "       sd.SaleD_FinalValue, sd.saled_finalvalue as TotalAmount, " &
                               "        sd.SaleD_TaxAmt, 0 saled_Discount, 0 as FurtherTax, " &
                               "        1 as Invoicetype, null as RefUSIN  " &
                               "FROM rps_saledetail as sd inner join rps_item as i on sd.item_id = i.item_id " &
                               " WHERE sale_id = ?"
                        ' mSrNo counts the items written so far and is used only to place commas
                        ' between items.
                        Dim mSrNo As Long = 1
                        Using mDitemReader As New OleDbCommand(mSql, g_RPSCon)
                            mDitemReader.Parameters.AddWithValue("@SaleId", pSale_Id)
                            Using mdReader As OleDbDataReader = mDitemReader.ExecuteReader
                                While mdReader.Read
                                    ' Three lines give item, comma, item, comma, item, with no
                                    ' comma after the last one, which keeps the array valid.
                                    If mSrNo > 1 Then
                                        mInvoiceData = mInvoiceData & ", " & vbCrLf
                                    End If
                                    mInvoiceData = mInvoiceData &
                                               "             { " & vbCrLf &
                                               "              ""ItemCode"":""" & mdReader("item_code") & """," & vbCrLf &
                                               "              ""ItemName"":""" & mdReader("item_name") & """, " & vbCrLf &
                                               "              ""Quantity"":" & mdReader("saled_qty") & ", " & vbCrLf &
                                               "              ""PCTCode"":""" & mdReader("item_pctcode") & """," & vbCrLf &
                                               "              ""TaxRate"":" & mdReader("taxrate") & ", " & vbCrLf &
                                               "              ""SaleValue"":" & mdReader("Saled_finalvalue") & ", " & vbCrLf &
                                               "              ""TotalAmount"":" & mdReader("TotalAmount") & ", " & vbCrLf &
                                               "              ""TaxCharged"":" & mdReader("Saled_TaxAmt") & ", " & vbCrLf &
                                               "              ""Discount"":" & mdReader("Saled_discount") & ", " & vbCrLf &
                                               "              ""FurtherTax"":" & mdReader("FurtherTax") & ", " & vbCrLf &
                                               "              ""InvoiceType"":" & mdReader("InvoiceType") & ", " & vbCrLf &
                                               "              ""RefUSIN"" : null " & vbCrLf &
                                               "             } " & vbCrLf
                                    mSrNo = mSrNo + 1
                                End While
                                ' Added after the reader ends even when no detail line joins to an
                                ' item, which then leaves an empty Items array.
                                mInvoiceData = mInvoiceData & mFooterData
                            End Using
                        End Using


                    End While
                End Using

            End Using


            ' The flags and the number are set only when the service answered with an invoice
            ' number, so a sale that failed stays in the Not Uploaded list.
            mFbrNum = System.Text.RegularExpressions.Regex.Match(PurchaseFRM.postData(mInvoiceData, g_FbrLocalURL), """InvoiceNumber""\s*:\s*""([^""]+)""").Groups(1).Value
            ' The pattern takes the first non-empty string value of "InvoiceNumber" in the answer,
            ' so "InvoiceNumber":"ABC123" gives ABC123; with no match Groups(1).Value is "", and
            ' the empty number sent in the request can't match because the pattern needs at least
            ' one character.
            If mFbrNum <> "" Then
                ' Sets both flags to 1 and stores the number in one statement; the ? marks take
                ' the number, then the sale ID, in the order the parameters are added.
                Using mCmd As New OleDbCommand("update rps_sale set sale_fbruploaded = 1, sale_fbrposted = 1, sale_fbrnum = ? where sale_id = ?", g_RPSCon)
                    mCmd.Parameters.AddWithValue("@FbrNum", mFbrNum)
                    mCmd.Parameters.AddWithValue("@SaleId", pSale_Id)
                    mCmd.ExecuteNonQuery()
                End Using
            End If

        Catch ex As Exception
            ' The error is only logged; the sale is not flagged.
            WriteLog(ex.Message)

        End Try
        ' Writes the last request text built to the debug output, whether or not the post
        ' succeeded.
        Debug.Print(mInvoiceData)
        Return mFbrNum
    End Function

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The post button is enabled only while the first tab is selected, and the click handler
        ' always reads the not-uploaded grid.
        PostFbr_BTN.Enabled = (TabControl1.SelectedIndex = 0)
    End Sub

    Private Sub PostFbr_BTN_Click(sender As Object, e As EventArgs) Handles PostFbr_BTN.Click
        ' Needs a selected row whose first cell is numeric, so spacer and total rows with an empty
        ' first cell do nothing, and only the first selected row is posted.
        If FbrNotUploaded_DGV.SelectedRows.Count > 0 AndAlso IsNumeric(FbrNotUploaded_DGV.SelectedRows(0).Cells(0).Value) Then
            ShowFbrResult(PostToFbr(CLng(FbrNotUploaded_DGV.SelectedRows(0).Cells(0).Value)))
            ' Reloads both grids with the current picker values, so a sale that got a number moves
            ' to the uploaded grid.
            ShowSales()
        End If

    End Sub

    ' Tells the user the FBR invoice number, or that the post failed.
    Public Shared Sub ShowFbrResult(pFbrNum As String)
        If pFbrNum <> "" Then
            MsgBox(IIf(g_Lang = "eng", "FBR Invoice #: ", "رقم فاتورة FBR: ") & pFbrNum)
        Else
            MsgBox(IIf(g_Lang = "eng", "The invoice could not be posted to FBR.", "تعذر ترحيل الفاتورة إلى FBR."))
        End If
    End Sub
End Class
