' Lists a chosen window of unpaid, non-cancelled sales with status S or SR, optionally limited to
' one login, and lets the user tick rows and flag them as paid to the cashier. Load fills the
' login list and sets captions through SetLang. The Show button calls ShowMySales, which rebuilds
' the grid and the total labels. The Paid button writes the flag for each ticked row, then calls
' ShowMySales again so those sales drop out. Every handler relies on the grid's column order: sale
' id in column 0 and the tick box in column 1.
Imports System.Data.OleDb

Public Class UserSalesFRM


    Private Sub UserSalesFRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The union merges logins found on sales with those on user accounts and drops
            ' duplicates. The result column takes its name from the first select, which is why the
            ' reader asks for "user_loginname".
            Using cmd = New OleDb.OleDbCommand("select distinct user_loginname from rps_sale union select u_loginname from acs_users order by 1", g_RPSCon)
                Using reader = cmd.ExecuteReader()
                    ComboBox1.Items.Clear()
                    If reader.HasRows Then
                        Dim i As Int16 = 0
                        While reader.Read
                            ComboBox1.Items.Add(reader.Item("user_loginname"))
                            i += 1
                        End While

                        ' The All entry is added only when more than one login was read. With a
                        ' single login, that login is the last item and gets selected, and
                        ' ShowMySales then applies no user filter because the list holds one item.
                        If i > 1 Then
                            ComboBox1.Items.Add("<All  الكل>")
                        End If
                        ' Selecting the last item makes All the default whenever it exists.
                        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1

                    Else

                    End If
                End Using
            End Using

            ' Runs only after the list is filled. If the query throws, the empty catch skips it
            ' and the designer captions stay.
            SetLang(g_Lang)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only "ar" gives Arabic captions; any other value gives English. Writes to grid columns 2 to
    ''' 7 and 10, so the grid needs at least eleven columns.
    ''' </summary>
    Private Sub SetLang(pLang As String)
        Try
            If pLang = "ar" Then
                Me.Text = "مبيعات المستخدمين"
                From_SS_LBL.Text = "من"
                To_SS_LBL.Text = "إلى"
                Show_SS_BTN.Text = "عرض"
                Paid_BTN.Text = "مدفوع"
                Close_BTN.Text = "أغلق"
                With Sale_DGV
                    .Columns(2).HeaderText = "فاتورة #"
                    .Columns(3).HeaderText = "تاريخ / وقت البيعe"
                    .Columns(4).HeaderText = "المبلغ"
                    .Columns(5).HeaderText = "قسيمة"
                    .Columns(6).HeaderText = "بطاقات الائتمان"
                    .Columns(7).HeaderText = "نقد"
                    .Columns(10).HeaderText = "اسم االمستخدم"
                End With
            Else
                Me.Text = "User Sales"
                From_SS_LBL.Text = "From"
                To_SS_LBL.Text = "To"
                Show_SS_BTN.Text = "Show"
                Paid_BTN.Text = "Paid"
                Close_BTN.Text = "Close"
                With Sale_DGV
                    .Columns(2).HeaderText = "Invoice #"
                    .Columns(3).HeaderText = "Sale Date/Time"
                    .Columns(4).HeaderText = "Amount"
                    .Columns(5).HeaderText = "Voucher"
                    .Columns(6).HeaderText = "Card"
                    .Columns(7).HeaderText = "Cash"
                    .Columns(10).HeaderText = "User"
                End With
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Show_SS_BTN_Click(sender As Object, e As EventArgs) Handles Show_SS_BTN.Click

        Try
            ShowMySales()
            ' This tests for "eng" while SetLang tests for "ar", so any language value other than
            ' "eng" ends up with this second set of Arabic headers after each Show. Column 5 takes
            ' its title from settings.
            If g_Lang = "eng" Then
            Else
                With Sale_DGV
                    .Columns(0).HeaderText = "Sale ID"
                    .Columns(2).HeaderText = "بيع عدد"
                    .Columns(3).HeaderText = "التاريخ / الوقت"
                    .Columns(4).HeaderText = "اجمالي الفاتورة"
                    .Columns(5).HeaderText = My.Settings.CouponTitle_ar
                    .Columns(6).HeaderText = "البطاقة"
                    .Columns(7).HeaderText = "النقدي"
                    .Columns(9).HeaderText = "الخصم"
                    .Columns(10).HeaderText = "المستخدم"
                End With

            End If

            WriteLog("show_ss_btn:1:")
        Catch ex As Exception
            WriteLog("show_ss_btn:1:" + ex.Message)
        End Try


    End Sub
    Sub ShowMySales()
        Try
            Dim pMyTotalSale As Decimal = 0
            Dim pCashSale As Decimal = 0
            Dim pCardSale As Decimal = 0
            Dim pCreditSale As Decimal = 0
            Dim pCouponSale As Decimal = 0
            Dim pDos As Decimal = 0
            Dim pRem As Decimal = 0
            Dim pTabSR As String = ""
            Dim pUserPara As String = ""
            ' A user filter is added unless All is chosen. For items {a, b, All}, index 1 filters
            ' on "b", while index 2 (All) adds no filter.
            If ComboBox1.Items.Count > 1 And ComboBox1.SelectedIndex < ComboBox1.Items.Count - 1 Then
                pTabSR = " and s.user_loginname = ? "
                pUserPara = CStr(ComboBox1.SelectedItem)
            End If


            ' Built as zero-padded year/month/day text plus the picker's short time. It is
            ' compared as text against the formatted sale time, so ordering holds only while both
            ' sides share the same padded shape.
            Dim pFromDatePara = dtpFromDate.Value.Year.ToString() + "/" + dtpFromDate.Value.Month.ToString("00") + "/" + dtpFromDate.Value.Day.ToString("00") + " " + FormatDateTime(dtpFromTime.Value, DateFormat.ShortTime)
            Dim pToDatePara = dtpToDate.Value.Year.ToString() + "/" + dtpToDate.Value.Month.ToString("00") + "/" + dtpToDate.Value.Day.ToString("00") + " " + FormatDateTime(dtpToTime.Value, DateFormat.ShortTime)
            Dim pFromDateParaA = dtpFromDate.Value.Month.ToString("00") + "/" + dtpFromDate.Value.Day.ToString("00") + "/" + dtpFromDate.Value.Year.ToString
            Dim pToDateParaA = dtpToDate.Value.Month.ToString("00") + "/" + dtpToDate.Value.Day.ToString("00") + "/" + dtpToDate.Value.Year.ToString


            ' Between is inclusive at both ends and works at minute precision, so a sale inside
            ' the To minute is still included.
            Dim pQwh = " and format(s.sale_datetime, 'yyyy/mm/dd hh:nn')  between  ?  and  ? "


            ' add for capital investment begin
            mQ = " SELECT s.Sale_ID, s.Sale_Num, s.Sale_NumN, s.Sale_Date, s.Sale_DateTime, s.sale_cancelled, " & _
                "         s.sale_mfactor, s.Sale_Status, ss.ss_name, s.user_loginname, " & _
                "          s.Sale_PaidCash, s.sale_mfactor * s.Sale_PaidCash AS Sale_PaidCash2, " & _
                "          s.sale_paidcard, s.sale_mfactor * s.sale_paidcard AS sale_paidcard2, " & _
                "          s.sale_paidvoucher, s.sale_mfactor * s.sale_paidvoucher AS sale_paidvoucher2, " & _
                "           s.Sale_DIscountAmt, s.sale_mfactor * s.Sale_DIscountAmt AS Sale_DIscountAmt2, " & _
                "          x.Saled_FinalValue - s.Sale_DIscountAmt AS Sale_Amt, " & _
                "           s.sale_mfactor * (x.Saled_FinalValue - s.Sale_DIscountAmt) AS Sale_Amt2 " & _
                " FROM (rps_sale AS s       " & _
                "     INNER JOIN rps_salestatus AS ss ON s.Sale_Status  = ss.ss_code)       " & _
                "     INNER JOIN (SELECT s.Sale_ID, s.Sale_NumN, SUM(SD.SaleD_FinalValue) AS Saled_FinalValue  " & _
                vbTab & vbTab & "            FROM rps_sale AS s   " & _
                vbTab & vbTab & "                 INNER JOIN rps_saleDetail AS SD ON s.Sale_ID = SD.Sale_ID  " & _
                vbTab & vbTab & "            GROUP BY s.Sale_ID, s.Sale_NumN)  AS x ON s.Sale_ID = x.Sale_ID " & _
                " where  iif(isnull(s.sale_cashierpaid), 0, s.sale_cashierpaid)  = 0 and   s.sale_cancelled = 0 and s.sale_status in ('S', 'SR') " + pQwh + pTabSR + " Order by s.sale_datetime desc, s.sale_numn desc  "
            ' add for capital investment end


            pMyTotalSale = 0
            pCashSale = 0
            pCardSale = 0
            pCouponSale = 0
            ' Int16 counter; it is shown in the Entries label.
            Dim nEntries As Int16 = 0

            With Sale_DGV
                .Rows.Clear()
                ' The query joins each sale to the sum of its detail lines' final values. Sale_Amt
                ' is that sum minus the sale discount, and each "2" column is its base value
                ' multiplied by sale_mfactor. A null cashier-paid flag counts as unpaid. Rows are
                ' newest first, with sale number breaking ties.
                Using cmd = New OleDb.OleDbCommand(mQ, g_RPSCon)
                    ' OleDb binds parameters by position, so these must be added in the order of
                    ' the question marks: from, to, then user.
                    cmd.Parameters.AddWithValue("?", pFromDatePara)
                    cmd.Parameters.AddWithValue("?", pToDatePara)
                    If pTabSR <> "" Then
                        cmd.Parameters.AddWithValue("?", pUserPara)
                    End If
                    Using reader = cmd.ExecuteReader()
                        While reader.Read()
                            Try
                                ' Column 1 starts unticked and column 9 holds the raw discount,
                                ' not multiplied. Null amounts show as 0. If a row throws while
                                ' being added, the inner catch skips it, so it is neither shown
                                ' nor counted in the totals.
                                .Rows.Add(New String() {reader.Item("sale_id"),
                                   False,
                                   reader.Item("sale_num").ToString(),
                                   reader.Item("sale_datetime").ToString(),
                                    IIf(IsDBNull(reader.Item("sale_amt2")), 0, reader.Item("sale_amt2")),
                                    IIf(IsDBNull(reader.Item("Sale_Paidvoucher2")), 0, reader.Item("Sale_Paidvoucher2")),
                                    IIf(IsDBNull(reader.Item("Sale_Paidcard2")), 0, reader.Item("Sale_Paidcard2")),
                                    IIf(IsDBNull(reader.Item("Sale_Paidcash2")), 0, reader.Item("Sale_Paidcash2")),
                                    IIf(IsDBNull(reader.Item("Sale_status")), 0, reader.Item("Sale_status")),
                                    IIf(IsDBNull(reader.Item("sale_discountamt")), 0, reader.Item("sale_discountamt")),
                                      IIf(IsDBNull(reader.Item("user_loginname")), "", reader.Item("user_loginname"))})

                                ' Totals use the factor-multiplied values, so a negative
                                ' sale_mfactor subtracts that sale's payment from the totals.
                                pCashSale += IIf(IsDBNull(reader.Item("Sale_paidcash2")), 0, reader.Item("Sale_paidcash2"))
                                pCardSale += IIf(IsDBNull(reader.Item("Sale_paidcard2")), 0, reader.Item("Sale_paidcard2"))
                                pCouponSale += IIf(IsDBNull(reader.Item("Sale_paidvoucher2")), 0, reader.Item("Sale_paidvoucher2"))
                                nEntries += 1
                            Catch ex As Exception
                            End Try
                        End While
                        ' The total is the sum of the three payment kinds, not of the sale
                        ' amounts. For example, cash 50 plus card 30 plus voucher 20 gives 100.
                        pMyTotalSale = pCashSale + pCardSale + pCouponSale
                    End Using

                End Using

                If g_Lang = "eng" Then
                    ' This format groups thousands and shows no decimal places.
                    TotalSale_SS1_LBL.Text = "Total: " + Format(pMyTotalSale, "##,##,##,###")
                    CashSale_SS1_LBL.Text = "Cash: " + Format(pCashSale, "##,##,##,###")
                    CardSale_SS1_LBL.Text = "Card: " + Format(pCardSale, "##,##,##,###")
                    CouponSale_SS1_LBL.Text = "Coupon: " + Format(pCouponSale, "##,##,##,###")
                    Entries_SS1_LBL.Text = "Entries: " + nEntries.ToString
                Else
                    ' Non-English labels show the plain ToString value with decimals. The coupon
                    ' label picks its title from settings by language.
                    TotalSale_SS1_LBL.Text = "كلي:" & pMyTotalSale.ToString()
                    CashSale_SS1_LBL.Text = "النقدية: " & pCashSale.ToString()
                    CardSale_SS1_LBL.Text = "ائتمان: " & pCardSale.ToString()
                    CouponSale_SS1_LBL.Text = IIf(g_Lang = "ar", My.Settings.CouponTitle_ar, My.Settings.CouponTitle_eng) & ": " & pCouponSale.ToString
                    Entries_SS1_LBL.Text = "Entries: " + nEntries.ToString

                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SelectAll_LL_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles SelectAll_LL.LinkClicked
        Try
            ' Inverts each row's tick rather than setting all of them, so a second click restores
            ' the previous state. A row with no tick value compares unequal to True and becomes
            ' ticked.
            Dim pCount As Integer = Sale_DGV.Rows.Count
            For i = 0 To pCount - 1
                If Sale_DGV.Rows(i).Cells(1).Value = True Then
                    Sale_DGV.Rows(i).Cells(1).Value = False
                Else
                    Sale_DGV.Rows(i).Cells(1).Value = True
                End If
            Next

        Catch ex As Exception
            WriteLog("usersalesfrm:selectall_ll:" + ex.Message)
        End Try

    End Sub

    Private Sub Paid_BTN_Click(sender As Object, e As EventArgs) Handles Paid_BTN.Click
        ' The grid is disabled while updates run so ticks can't change mid-loop.
        If MsgBox("Are you Sure ?  هل أنت واثق ؟", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Sale_DGV.Enabled = False
            Try
                Using cmd = New OleDb.OleDbCommand()
                    ' Each ticked row gets its own update, keyed on the sale id read from column
                    ' 0.
                    Dim pQ = "update rps_sale set sale_cashierpaid= 1 where sale_id = "
                    Dim pCount As Integer = Me.Sale_DGV.Rows.Count
                    For i = 0 To pCount - 1
                        ' The loop sits inside a single Try, so the first failing update stops it.
                        ' Rows already updated keep their flag, and ShowMySales still runs
                        ' afterwards.
                        If Sale_DGV.Rows(i).Cells(1).Value = True Then
                            cmd.CommandText = pQ + Sale_DGV.Rows(i).Cells(0).Value.ToString
                            cmd.Connection = g_RPSCon
                            cmd.ExecuteNonQuery()
                        End If
                    Next

                End Using

            Catch ex As Exception

            End Try
            ' Reloading applies the unpaid filter again, so sales just flagged disappear and the
            ' totals shrink accordingly.
            ShowMySales()

            ' Re-enabled only after the refresh, so the user can't tick rows in the old list.
            Me.Sale_DGV.Enabled = True

        End If
    End Sub

End Class
