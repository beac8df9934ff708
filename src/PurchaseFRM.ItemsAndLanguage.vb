' Runs the sale screen's item, category and bill-grid actions and switches its captions between
' English and Arabic. Picking an item looks up its name and picture, adds one line to the bill
' with Add_Item, and then recalculates totals with SetBillFigures. Editing a line's price or
' quantity through the frmNKP keypad follows a fixed order: write the cell, call SetSaleRow for
' that row, call SetBillFigures, then call CLassSale.CheckPromo. Several methods share the mQ, cmd
' and rdr fields, so each one closes rdr before another query can reuse cmd. Closing the form
' saves the splitter layout and returns to the login form that is already running.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports MessagingToolkit.QRCode.Codec
Imports System.Drawing.Imaging
Imports CrystalDecisions.Shared

Partial Public Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the chosen item's name and picture, then always tries to add it to the bill, even when
    ''' no rdr_Item row matched and nothing was displayed.
    ''' </summary>
    Private Sub btnItemClicked(p_item_ID As Long)

        '12-04-31 TMP
        Dim mitem_id As Long = p_item_ID
        ' The ID is a Long, so its text is digits only; for example, 42 gives "... Where
        ' Item_ID=42".
        mQ = " Select  item_pic, item_name" &
            " From rps_Item Where  Item_ID=" & mitem_id.ToString

        Try


            cmd.CommandText = mQ
            ' Uses the shared cmd and rdr fields. The reader is closed at the rdr.Close line,
            ' before Add_Item and SetBillFigures run.
            rdr = cmd.ExecuteReader

            ' Set before reading, so the label shows the ID even when the query returns no row.
            Me.lblSelectedItem_ID.Text = mitem_id


            While rdr.Read

                ' If several rows match, the name from the last row read stays on the label.
                Me.ItemName2_LBL.Text = rdr("item_name")

                ' A null or non-binary picture makes DirectCast throw. That error is swallowed so
                ' the name still shows and the item is still added.
                Try
                    Dim memoryBytes As Byte() = DirectCast(rdr("item_pic"), Byte())
                    ' The stream is not disposed, because Image.FromStream needs its stream to
                    ' stay open while the image is in use.
                    Dim ms As MemoryStream = New MemoryStream(memoryBytes)
                    fpItems1.BackgroundImage = Image.FromStream(ms)
                Catch ex As Exception

                End Try

            End While

            rdr.Close()

            ' Add_Item and SetBillFigures have their own handler, so their failures are reported
            ' after the reader is already closed and do not reach the outer catch.
            Try
                '2021-05-21
                Add_Item("Manual", mitem_id, 1, 0, 0, 0, g_SecondTax)
                Call SetBillFigures()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, g_myAppConsts.MsgCaption)
            End Try
        Catch ex As Exception
            ' Closes the shared reader so a later query on cmd can open a new one.
            rdr.Close()
            MsgBox(ex.Message, vbCritical, g_myAppConsts.MsgCaption)
        End Try

    End Sub


    ''' <summary>
    ''' Scans dgvSale top to bottom and returns the qty of the first row whose item_id equals the
    ''' argument, or 0 when none does. For example, with rows (item 5, qty 2) and (item 7, qty 3),
    ''' passing 7 returns 3. If a cell access throws, the function falls out of the catch and
    ''' returns the Decimal default of 0.
    ''' </summary>
    Private Function GetParentQty(p_ParentItem As Long) As Decimal
        Try
            With dgvSale
                For i As Integer = 0 To .Rows.Count - 1
                    If .Rows(i).Cells("item_id").Value = p_ParentItem Then
                        Return .Rows(i).Cells("qty").Value
                    End If
                Next
                Return 0
            End With
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Reads Item_Pic for the ID through the shared cmd and rdr. The reader is closed at the end so
    ''' cmd can be reused.
    ''' </summary>
    Public Sub ShowItemPic(ByVal pItem_ID As Integer)
        mQ = " Select Item_Pic From rps_Item Where Item_ID=" & pItem_ID.ToString

        cmd.CommandText = mQ
        rdr = cmd.ExecuteReader

        While rdr.Read

            ' Null pictures are skipped, because casting DBNull to a byte array would throw.
            If IsDBNull(rdr(0)) Then
            Else
                Dim ms As New MemoryStream(CType(rdr(0), [Byte]()))

                ms.Dispose()
            End If
        End While

        rdr.Close()

    End Sub


    ''' <summary>
    ''' Rebuilds Categories_FP with one tile per row of rps_category2, ordered by the second
    ''' selected column, cat_Name. Each tile is a Panel with an optional picture and a Button
    ''' caption. SuspendLayout and ResumeLayout(True) make the panel lay out once after all tiles
    ''' are added, not once per tile.
    ''' </summary>
    Public Sub PopulateCategory()


        mQ = " Select  cat_id, cat_Name, cat_COLOR" &
            " From rps_category2 order by 2 "

        Try
            Categories_FP.SuspendLayout()

            Categories_FP.Controls.Clear()
            ' Uses its own command, cmd1, instead of the shared cmd, so the shared rdr is not
            ' touched. The Using blocks close the reader and the command even when an error is
            ' raised.
            Using cmd1 As New OleDbCommand(mQ, g_RPSCon)

                Using dr1 As OleDbDataReader = cmd1.ExecuteReader()
                Dim mCount1 As Int64 = 0

                While dr1.Read

                    Dim btnTile As New Panel
                    ' Both the tile and its caption button carry cat_id in Tag, so either click
                    ' handler can tell which category was chosen.
                    btnTile.Name = "btnCategory_" & dr1(0)
                    btnTile.Width = mSF_CatBtn_Width
                    btnTile.Height = mSF_CatBtn_Height
                    btnTile.Tag = dr1(0)
                    btnTile.BackColor = Color.White
                    btnTile.BorderStyle = BorderStyle.FixedSingle

                    ' The picture comes from StartupPath\TmpImage\cat_<id>.jpg; for example,
                    ' cat_id 3 reads "...\TmpImage\cat_3.jpg". A missing or unreadable file throws
                    ' and sets mCatPic to 0.
                    Dim mCatPic As Int64 = 1
                    Try
                        Dim l_cat_pic As String = Application.StartupPath & "\TmpImage\" & "cat_" & dr1("cat_id") & ".jpg"
                        btnTile.BackgroundImage = Image.FromFile(l_cat_pic)
                        btnTile.BackgroundImageLayout = ImageLayout.Stretch
                    Catch ex As Exception
                        mCatPic = 0
                    End Try
                    Dim btnTitle As New System.Windows.Forms.Button
                    btnTitle.Text = dr1(1)
                    btnTitle.TextAlign = ContentAlignment.MiddleCenter

                    ' With a picture, the caption is docked at the bottom so the picture shows
                    ' above it. Without one, the caption fills the whole tile.
                    If mCatPic = 1 Then
                        btnTitle.Dock = DockStyle.Bottom
                    Else
                        btnTitle.Dock = DockStyle.Fill
                    End If

                    btnTitle.UseVisualStyleBackColor = False
                    btnTitle.FlatStyle = FlatStyle.Flat
                    btnTitle.Font = New System.Drawing.Font(btnTitle.Font.Name, btnCatFontSize)
                    btnTitle.Tag = dr1(0)
                    btnTitle.Width = btnTile.Width
                    ' Height / 2 is a floating-point result that is rounded back to Integer. For
                    ' example, a tile height of 75 gives 37.5, which rounds to 38.
                    btnTitle.Height = btnTile.Height / 2

                    ' FromArgb takes alpha first here, so this is alpha 215 with RGB 255, 255,
                    ' 155. Case 1 below sets the same value.
                    btnTitle.BackColor = Color.FromArgb(215, 255, 255, 155)
                    mCount1 += 1
#Region "switch statement"
                    ' Fallback colour by position in the list: tiles 1 to 17 get fixed colours and
                    ' every later tile gets white. cat_COLOR can override any of them.
                    Select Case mCount1
                        Case 1
                            btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer),
                                     CType(CType(155, Byte), Integer))
                        Case 2
                            btnTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(155, Byte), Integer),
                                     CType(CType(155, Byte), Integer))
                        Case 3
                            btnTitle.BackColor = Color.Orange
                        Case 4
                            btnTitle.BackColor = Color.LightBlue
                        Case 5
                            btnTitle.BackColor = Color.Fuchsia
                        Case 6
                            btnTitle.BackColor = Color.GreenYellow
                        Case 7
                            btnTitle.BackColor = Color.LemonChiffon
                        Case 8
                            btnTitle.BackColor = Color.AliceBlue
                        Case 9
                            btnTitle.BackColor = Color.AntiqueWhite
                        Case 10
                            btnTitle.BackColor = Color.Bisque
                        Case 11
                            btnTitle.BackColor = Color.Chartreuse
                        Case 12
                            btnTitle.BackColor = Color.DarkKhaki
                        Case 13
                            btnTitle.BackColor = Color.DarkOliveGreen
                        Case 14
                            btnTitle.BackColor = Color.IndianRed
                        Case 15
                            btnTitle.BackColor = Color.Lavender
                        Case 16
                            btnTitle.BackColor = Color.LightSeaGreen
                        Case 17
                            btnTitle.BackColor = Color.LightYellow
                        Case Else
                            btnTitle.BackColor = Color.White
                    End Select
#End Region
                    Try

                        ' cat_COLOR is read as six hex digits in the order RR GG BB; for example,
                        ' "FF8000" gives 255, 128, 0. A value shorter than six characters, or a
                        ' null value, throws in Substring, which leaves the palette colour in
                        ' place.
                        btnTitle.BackColor = Color.FromArgb(Val("&H" & dr1("cat_color").ToString.Substring(0, 2)), Val("&H" & dr1("cat_color").ToString.Substring(2, 2)),
                                                            Val("&h" & dr1("cat_color").ToString.Substring(4, 2)))
                    Catch ex As Exception

                    End Try

                    ' The tile and its caption get separate handlers. The caption covers all of
                    ' the tile when there is no picture, and only the bottom half when there is
                    ' one.
                    AddHandler btnTile.Click, AddressOf btnCategoryClicked
                    btnTile.Controls.Add(btnTitle)
                    btnTitle.Visible = True
                    Categories_FP.Controls.Add(btnTile)
                    btnTile.Visible = True
                    AddHandler btnTitle.Click, AddressOf btnCategoryClicked2


                End While
                End Using
                Categories_FP.ResumeLayout(True)
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, g_myAppConsts.MsgCaption)
        End Try


    End Sub

    ''' <summary>
    ''' "eng" selects English captions with left-to-right layout. Any other value, including
    ''' differently cased text or Nothing, selects the Arabic captions with right-to-left layout.
    ''' The form is hidden while the captions change and shown again at the end.
    ''' </summary>
    Private Sub SetLang(p_Lang As String)
        Me.Visible = False
        Me.Hide()

        If p_Lang = "eng" Then


            Screens_CMS.RightToLeft = RightToLeft.No
            Screens_BTN.Text = "Screens"
            Item_MI.Text = "Items (with Picture)"
            Item2_MI.Text = "Items (Tax/Coupon)"
            ItemOnline_MI.Text = "Items (Online)"
            Currency_MI.Text = "Currency"
            Config_MI.Text = "Configuration"
            Utility_MI.Text = "Utility"
            CPV_MI.Text = "Cash Payment Voucher"
            CRV_MI.Text = "Cash Receipt Voucher"
            DayClosing_MI.Text = "Day Closing"
            OPCash_MI.Text = "Opening Cash"
            Reports_MI.Text = "Reports"
            UserSales_MI.Text = "User Sales"
            FbrUpload_MI.Text = "FBR Upload"
            Downloader_MI.Text = "Downloader"
            LabelDesign_MI.Text = "Label Designer"
            BarcodeLabels_MI.Text = "Barcode Labels"
            ProdSearch_MI.Text = "Product Search"
            ShowStock_MI.Text = "Live Stock"
            Customer_TAB.RightToLeft = RightToLeft.No



            CustName_LBL.Text = "Customer Name"
            CustCell_LBL.Text = "Customer Cell"
            CustAddress_LBL.Text = "Customer Address"


            Name_LBL.Text = "Customer Name"
            CellPhone_LBL.Text = "Customer Cell"
            Address_LBL.Text = "Customer Address"


            Exit2_BTN.Text = "Close"
            SaveCustTab_BTN.Text = "Save"


            Me.RightToLeft = RightToLeft.No
            dgvSale.RightToLeft = RightToLeft.No
            Exit_BTN.Text = "Close"


            Exit_BTN.Text = "Close"

            CancelBill_BTN.Text = "Clear Bill"
            DeleteLine_BTN.Text = "Delete Line"
            ChangeQty_BTN.Text = "Change Qty"
            GoDown_BTN.Text = "Go Down"
            GoUp_BTN.Text = "Go Up"
            Discount_BTN.Text = "Discount"
            lblTotalAmt.Text = "Total Amount"
            lblNetPayable.Text = "Net Payable Amount"

            Disc100_LBL.Text = "Discount (%)"

            DiscAmt_LBL.Text = "Discount Amount"
            btnQty.Text = "Qty"
            From_SS_LBL.Text = "From"
            To_SS_LBL.Text = "To"
            Show_SS_BTN.Text = "Show"

            TabPage8.Text = "Sales"
            TabPage9.Text = "Returns"
            PostedToFbrTP.Text = "Posted to FBR"

            Sales2_SS_DGV.RightToLeft = RightToLeft.No
            Sales2_SS_DGV.Columns(0).HeaderText = "Sale ID"
            Sales2_SS_DGV.Columns(4).HeaderText = "Sale #"
            Sales2_SS_DGV.Columns(5).HeaderText = "Date/Time"
            Sales2_SS_DGV.Columns(6).HeaderText = "Customer"
            Sales2_SS_DGV.Columns(7).HeaderText = "Invoice Amount"
            Sales2_SS_DGV.Columns(8).HeaderText = "Cash"
            Sales2_SS_DGV.Columns(9).HeaderText = "Coupon"
            ' Columns 10 and 11 are renamed only when the grid has at least 12 columns. Columns 0
            ' to 9 are assumed to exist.
            If Sales2_SS_DGV.ColumnCount > 11 Then
                Sales2_SS_DGV.Columns(10).HeaderText = "Credit Card"
                Sales2_SS_DGV.Columns(11).HeaderText = "Status"
            End If

            Sales3_SS_DGV.RightToLeft = RightToLeft.No
            Sales3_SS_DGV.Columns(0).HeaderText = "Sale ID"
            Sales3_SS_DGV.Columns(1).HeaderText = "Sale #"


            Sales3_SS_DGV.Columns(2).HeaderText = "Date/Time"
            Sales3_SS_DGV.Columns(3).HeaderText = "Customer"
            Sales3_SS_DGV.Columns(4).HeaderText = "Invoice Amount"
            Sales3_SS_DGV.Columns(5).HeaderText = "Cash"
            Sales3_SS_DGV.Columns(6).HeaderText = "Coupon"
            Sales3_SS_DGV.Columns(7).HeaderText = "Credit Card"
            Sales3_SS_DGV.Columns(8).HeaderText = "Status"
            ' The Status column is shown in English. The Arabic branch hides the same column.
            Sales3_SS_DGV.Columns(8).Visible = True

            ' dgvSale headers are set by position (1 to 6, 10, 13 and 14), so the grid's column
            ' order must keep these indexes.
            With dgvSale
                .Columns(1).HeaderText = "Product"
                .Columns(2).HeaderText = "Qty"
                .Columns(3).HeaderText = "Unit"
                .Columns(4).HeaderText = "Unit Price"
                .Columns(5).HeaderText = "Total Price"
                .Columns(6).HeaderText = "Discount"
                .Columns(10).HeaderText = "Value"
                '2020-12-11
                .Columns(13).HeaderText = "Serial #"
                '2020-12-11
                .Columns(14).HeaderText = "Cost Price"
            End With

            ' The Items tab is accessed without a ContainsKey check, so it must exist. The other
            ' tabs are renamed only if present.
            tabSaleItems.TabPages("Items").Text = "Items"
            If tabSaleItems.TabPages.ContainsKey("Payment") Then tabSaleItems.TabPages("Payment").Text = "Payment"
            ' The Tables tab is renamed only when g_TableSystem is set and the tab exists.
            If g_TableSystem And tabSaleItems.TabPages.ContainsKey("Tables") Then
                tabSaleItems.TabPages("Tables").Text = "Tables"
            End If

            If tabSaleItems.TabPages.ContainsKey("Sales") Then tabSaleItems.TabPages("Sales").Text = "Sales"
            If tabSaleItems.TabPages.ContainsKey("packing") Then tabSaleItems.TabPages("packing").Text = "Customer"
            ' These assignments overwrite the earlier ones, so the final cell caption is "Customer
            ' Cell#".
            CustName_LBL.Text = "Customer Name"
            CustCell_LBL.Text = "Customer Cell#"
            CustAddress_LBL.Text = "Customer Address"


        Else
            Screens_CMS.RightToLeft = RightToLeft.Yes
            Screens_BTN.Text = "الشاشات"
            Item_MI.Text = "الأصناف (مع الصورة)"
            Item2_MI.Text = "الأصناف (الضريبة والقسيمة)"
            ItemOnline_MI.Text = "الأصناف (على الخادم)"
            Currency_MI.Text = "العملة"
            Config_MI.Text = "الإعدادات"
            Utility_MI.Text = "أدوات"
            CPV_MI.Text = "سند صرف نقدي"
            CRV_MI.Text = "سند قبض نقدي"
            DayClosing_MI.Text = "إغلاق اليوم"
            OPCash_MI.Text = "النقد الافتتاحي"
            Reports_MI.Text = "التقارير"
            UserSales_MI.Text = "مبيعات المستخدم"
            FbrUpload_MI.Text = "الترحيل إلى FBR"
            Downloader_MI.Text = "التنزيل"
            LabelDesign_MI.Text = "تصميم الملصق"
            BarcodeLabels_MI.Text = "ملصقات الباركود"
            ProdSearch_MI.Text = "البحث عن منتج"
            ShowStock_MI.Text = "المخزون المباشر"
            Customer_TAB.RightToLeft = RightToLeft.Yes

            CustName_LBL.Text = "اسم الزبون"

            CustCell_LBL.Text = "المحمول العملاء"
            CustAddress_LBL.Text = "عنوان العميل"


            Exit2_BTN.Text = "أغلق"
            SaveCustTab_BTN.Text = "حفظ"
            ' Only the Arabic branch renames the first page of TabControl1. Switching back to
            ' English leaves that Arabic caption in place.
            TabControl1.TabPages(0).Text = "عميل جديد"

            Name_LBL.Text = "اسم الزبون"
            CellPhone_LBL.Text = "المحمول العملاء"
            Address_LBL.Text = "عنوان العميل"


            Me.RightToLeft = RightToLeft.Yes
            dgvSale.RightToLeft = RightToLeft.Yes
            Exit_BTN.Text = "أغلق"


            Exit_BTN.Text = "أغلق"


            CancelBill_BTN.Text = "إلغاء الفاتورة"
            DeleteLine_BTN.Text = "حذف السطر"
            ChangeQty_BTN.Text = "تعديل الكمية"
            GoDown_BTN.Text = " إلى الاسفل"
            GoUp_BTN.Text = "إلى الاعلى"
            lblTotalAmt.Text = "المبلغ الإجمالي"
            lblNetPayable.Text = "صافي المبلغ المستحق"
            Discount_BTN.Text = "خصم"

            Disc100_LBL.Text = "الخصم(%)"

            DiscAmt_LBL.Text = "كمية الخصم"
            btnQty.Text = "الكمية"

            From_SS_LBL.Text = "من "
            To_SS_LBL.Text = "إلى"
            Show_SS_BTN.Text = "إظهار"

            TabPage8.Text = "مبيعات"
            TabPage9.Text = "مرتجعات المبيعات"

            Sales2_SS_DGV.RightToLeft = RightToLeft.Yes
            Sales2_SS_DGV.Columns(0).HeaderText = "Sale ID"

            Sales2_SS_DGV.Columns(4).HeaderText = "بيع عدد"
            Sales2_SS_DGV.Columns(5).HeaderText = "التاريخ / الوقت"
            Sales2_SS_DGV.Columns(6).HeaderText = "زبون"
            Sales2_SS_DGV.Columns(7).HeaderText = "كمية"
            Sales2_SS_DGV.Columns(8).HeaderText = "الحالة"
            Sales2_SS_DGV.Columns(9).HeaderText = "ملاحظات"
            If Sales2_SS_DGV.ColumnCount > 11 Then
                Sales2_SS_DGV.Columns(10).HeaderText = "قسيمة الخصم"
                Sales2_SS_DGV.Columns(11).Visible = False
            End If

            Sales3_SS_DGV.RightToLeft = RightToLeft.Yes
            Sales3_SS_DGV.Columns(0).HeaderText = "Sale ID"

            Sales3_SS_DGV.Columns(1).HeaderText = "بيع عدد"
            Sales3_SS_DGV.Columns(2).HeaderText = "التاريخ / الوقت"
            Sales3_SS_DGV.Columns(3).HeaderText = "زبون"
            Sales3_SS_DGV.Columns(4).HeaderText = "كمية"
            Sales3_SS_DGV.Columns(5).HeaderText = "الحالة"
            Sales3_SS_DGV.Columns(6).HeaderText = "ملاحظات"
            Sales3_SS_DGV.Columns(7).HeaderText = "قسيمة الخصم"
            Sales3_SS_DGV.Columns(8).Visible = False

            With dgvSale
                .Columns(1).HeaderText = "المنتج"
                .Columns(2).HeaderText = "كمية"
                .Columns(3).HeaderText = "وحدة"
                .Columns(4).HeaderText = "سعر الوحدة"
                .Columns(5).HeaderText = "السعر الكلي"
                .Columns(6).HeaderText = "تخفيض السعر"
                .Columns(10).HeaderText = "القيمة"
                .Columns(13).HeaderText = "Serial#"
                .Columns(14).HeaderText = "سعر التكلفة"

            End With

            tabSaleItems.TabPages("Items").Text = "العناصر"
            If tabSaleItems.TabPages.ContainsKey("Payment") Then tabSaleItems.TabPages("Payment").Text = "دفع"


            If g_TableSystem And tabSaleItems.TabPages.ContainsKey("Tables") Then
                tabSaleItems.TabPages("Tables").Text = "طاولة"
            End If

            If tabSaleItems.TabPages.ContainsKey("Sales") Then tabSaleItems.TabPages("Sales").Text = "بيع"
            If tabSaleItems.TabPages.ContainsKey("packing") Then tabSaleItems.TabPages("packing").Text = "زبون"

            CustName_LBL.Text = "اسم الزبون"
            CustCell_LBL.Text = "رقم الجوال"
            CustAddress_LBL.Text = "عنوان العميل"
        End If

        ' Shows the form again after all captions and layout directions have been applied.
        Me.Visible = True

    End Sub


    ''' <summary>
    ''' Passes the "save" mode to DoSave_.
    ''' </summary>
    Private Sub Save_Pic_Click_1(sender As Object, e As EventArgs)
        DoSave_("save")
    End Sub

    ''' <summary>
    ''' Hovering over the logo puts its image on fpItems1, the same background that btnItemClicked
    ''' uses for item pictures.
    ''' </summary>
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles Logo_PIC.MouseEnter

        fpItems1.BackgroundImage = Logo_PIC.BackgroundImage

    End Sub

    ''' <summary>
    ''' Prints or previews the last saved sale, using mLastSaleID and the amount in words from
    ''' mLastBillAmt. The last argument is True when mSF_PreviewSaleInvoice is off. Errors are
    ''' written to the log instead of being shown.
    ''' </summary>
    Private Sub btnPrintSaleBill_Click(sender As Object, e As EventArgs) Handles Print_BTN.Click
        Try
            ' The bill just saved, previewed or printed as the configuration says.
            Dim mSelectedSaleID As Long = mLastSaleID
            Dim mSaleNumber As Long = 0

            If IsNumeric(mSaleNumber) Then
                CLassSale.LoadSaleDetailReport(mSelectedSaleID, NumberToText(mLastBillAmt, Nothing, Nothing), Application.StartupPath & "\", Not mSF_PreviewSaleInvoice)
            End If
        Catch ex As Exception
            WriteLog(ex.Message)
        End Try
    End Sub

    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs)

        Try
            ' Saves both splitter positions to rps_config before closing. There is no Where
            ' clause, so every row is updated; for example, a distance of 420 gives "set
            ' sf_splitter=420". Failures are ignored so the form still closes.
            Using cmd20 As New OleDbCommand("update rps_config set sf_splitter=" & SplitContainer3.SplitterDistance.ToString, g_RPSCon)
                cmd20.ExecuteNonQuery()
            End Using
            Using cmd20 As New OleDbCommand("update rps_config set sf_splitteritems=" & SplitContainer1.SplitterDistance.ToString, g_RPSCon)
                cmd20.ExecuteNonQuery()
            End Using

        Catch ex As Exception

        End Try
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Filters items on every change while the box has text. Clearing the box fires this event with
    ''' length 0 and leaves the last result in place.
    ''' </summary>
    Private Sub ItemSearch_BTN_TextChanged(sender As Object, e As EventArgs) Handles ItemSearch_TXT.TextChanged
        If ItemSearch_TXT.Text.Length > 0 Then
            PopulateItems(ItemSearch_TXT.Text, "x", Color.Azure)
        End If
    End Sub

    Private Sub DelItemSearch_BTN_Click(sender As Object, e As EventArgs) Handles DelItemSearch_BTN.Click
        ItemSearch_TXT.Text = ""
    End Sub


    ''' <summary>
    ''' Enter writes the typed serial into column 13 (Serial #) of the current row, clears the box,
    ''' and returns focus to the barcode entry. A current row must exist.
    ''' </summary>
    Private Sub IMEI_TXT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IMEI_TXT.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            dgvSale.CurrentRow.Cells(13).Value = IMEI_TXT.Text
            IMEI_TXT.Text = ""
            txtItem_BarCode.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Sets the unit price (column 4) of the current row from the keypad. mCancelled = 1 means
    ''' cancel; empty input becomes "0". The keypad text is reset to 0 afterwards. CheckPromo runs
    ''' on every path, including cancel and an empty bill.
    ''' </summary>
    Private Sub ChangeRate_PIC_Click(sender As Object, e As EventArgs)
        With dgvSale
            If .RowCount > 0 Then
                ' The keypad opens empty here, so the old value is not shown as a starting point.
                frmNKP.txtScreen.Text = ""
                frmNKP.ShowDialog()
                If frmNKP.mCancelled = 1 Then
                Else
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
        CLassSale.CheckPromo()
    End Sub


    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Removes every selected row. Totals are not recalculated here, and errors are swallowed.
    ''' </summary>
    Private Sub DeleteLine_PIC_Click(sender As Object, e As EventArgs)
        Try
            For Each row As DataGridViewRow In dgvSale.SelectedRows
                dgvSale.Rows.Remove(row)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the price change, but it writes the quantity (column 2). The keypad is not
    ''' cleared first, and CheckPromo runs only when the bill has rows.
    ''' </summary>
    Private Sub ChangeQty_PIC_Click(sender As Object, e As EventArgs)
        With dgvSale
            If dgvSale.RowCount > 0 Then

                frmNKP.ShowDialog()
                If frmNKP.mCancelled = 1 Then
                Else
                    If String.IsNullOrEmpty(frmNKP.txtScreen.Text) Then
                        .CurrentRow.Cells(2).Value = "0"
                    Else
                        .CurrentRow.Cells(2).Value = frmNKP.txtScreen.Text
                    End If
                    frmNKP.txtScreen.Text = 0
                    SetSaleRow(.CurrentRow.Index)
                    Call SetBillFigures()
                End If
                CLassSale.CheckPromo()
            End If
        End With
    End Sub
    Private Sub Exit_LBL_Click(sender As Object, e As EventArgs)

        S_CloseForm()

    End Sub
    ''' <summary>
    ''' Stores the layout in My.Settings. Splitter2 is always saved as 0, and ItemView is saved
    ''' one-based, so the second tab (index 1) is stored as 2. It then reuses the LoginForm1 already
    ''' open: it clears the password, shows the login form, and disposes this form. First() throws
    ''' if no login form is open.
    ''' </summary>
    Private Sub S_CloseForm()
        Try
            My.Settings.Splitter1_SD = SplitContainer1.SplitterDistance
            My.Settings.Splitter2_SD = 0
            My.Settings.Splitter3_SD = SplitContainer3.SplitterDistance
            My.Settings.ItemView = ItemDisplayFormat_TAB.SelectedIndex + 1

            My.Settings.Save()
        Catch ex As Exception

        End Try


        ' The login screen is the one Application.Run started, not a new default instance.
        Dim mLogin As LoginForm1 = Application.OpenForms.OfType(Of LoginForm1)().First()
        mLogin.PasswordTextBox.Text = ""
        mLogin.Show()
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Moves the current cell up one row, onto column 1 so the Product cell is selected. On the
    ''' first row, index - 1 is -1 and nothing moves.
    ''' </summary>
    Private Sub GoUp_PNL_Click(sender As Object, e As EventArgs) Handles GoUp_PNL.Click
        Try
            With dgvSale
                If .RowCount > 0 Then
                    Dim currRow As Integer = (.CurrentRow.Index - 1)
                    If currRow >= 0 Then
                        Dim dgr As DataGridViewRow = .Rows(currRow)
                        .CurrentCell = dgr.Cells(1)
                        .Rows(currRow).Selected = True
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves down one row. With 3 rows and the current index at 2, the target 3 is past the last
    ''' index, 2, so nothing moves.
    ''' </summary>
    Private Sub GoDown_PNL_Click(sender As Object, e As EventArgs) Handles GoDown_PNL.Click
        Try
            With dgvSale
                If .RowCount > 0 Then
                    Dim currRow As Integer = (.CurrentRow.Index + 1)
                    If currRow <= .Rows.Count - 1 Then
                        Dim dgr As DataGridViewRow = .Rows(currRow)
                        .CurrentCell = dgr.Cells(1)
                        .Rows(currRow).Selected = True
                    End If
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears all bill lines and Sale_ID_TXT. The panel version of this action clears only the
    ''' lines.
    ''' </summary>
    Private Sub CancelBill_BTN_Click(sender As Object, e As EventArgs) Handles CancelBill_BTN.Click
        With dgvSale
            .Rows.Clear()
            Sale_ID_TXT.Text = ""
        End With
    End Sub

    ''' <summary>
    ''' Removes only the current row. If there is none, the error is swallowed.
    ''' </summary>
    Private Sub DeleteLine_BTN_Click(sender As Object, e As EventArgs) Handles DeleteLine_BTN.Click
        Try
            dgvSale.Rows.RemoveAt(dgvSale.CurrentRow.Index)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both this button and the ChangeQty panel call S_ChangeQty, so they behave the same way.
    ''' </summary>
    Private Sub ChangeQty_BTN_Click(sender As Object, e As EventArgs) Handles ChangeQty_BTN.Click
        S_ChangeQty()
    End Sub
    Private Sub ChangeQty_PNL_Click(sender As Object, e As EventArgs) Handles ChangeQty_PNL.Click
        S_ChangeQty()
    End Sub

    ''' <summary>
    ''' Clears the bill lines but leaves Sale_ID_TXT unchanged.
    ''' </summary>
    Private Sub CancelBill_PNL_Click(sender As Object, e As EventArgs) Handles CancelBill_PNL.Click
        With dgvSale
            .Rows.Clear()
        End With
    End Sub


End Class
