''' <summary>
''' Windows Forms screen for editing the point-of-sale settings. It loads the single configuration
''' row from rps_config and every row of rps_ItemGroup through two OleDb adapters on the shared
''' connection g_RPSCon, then binds them to the controls and the printer grid. Load runs in a fixed
''' order: printers and grid columns first, then the config bindings, language texts, the currency
''' button image and the A4 printer setting. Save writes both tables back, stores the font sizes and
''' the A4 printer name in My.Settings, updates the matching globals and finally calls ReadConfig.
''' Sample buttons preview sizes and fonts live.
''' </summary>
Public Class frmConfig2
    ''' <summary>
    ''' The first adapter, DS and BS serve the config row, and the adapter keeps the generated
    ''' update and insert commands so Save can write back the same query; sAdapter2, DS2 and BS2 do
    ''' the same for the item group grid.
    ''' </summary>
    Private sAdapter As New OleDb.OleDbDataAdapter
    Private sAdapter2 As New OleDb.OleDbDataAdapter
    Private DS As New DataSet
    Private BS As New BindingSource
    Private DS2 As New DataSet
    Private BS2 As New BindingSource

    Private Sub frmConfig2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Populate_config later either binds this picker to cfg_trndate or sets it to today,
            ' so g_SaleDate only stays shown if that method fails before reaching the date.
            SaleDate_DTP.Value = g_SaleDate
        Catch ex As Exception

        End Try
        Try
            ' Grid columns exist only after this fill, because the grid's columns come from the
            ' select * query, so the index-based setup below depends on rps_ItemGroup's column
            ' order; a table with fewer than five columns throws and is logged.
            Populate_Printers()
            Printers_DGV.Columns(0).Visible = False
            Printers_DGV.Columns(1).HeaderText = "Group ID"
            Printers_DGV.Columns(2).HeaderText = "Kitchen/Item Group Name"
            Printers_DGV.Columns(3).HeaderText = "Printer Name"
            Printers_DGV.Columns(4).HeaderText = "Copies to print"
            Printers_DGV.Columns(1).Width = 40
            Printers_DGV.Columns(2).Width = 150
            Printers_DGV.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Printers_DGV.Columns(3).MinimumWidth = 100
            Printers_DGV.Columns(4).Width = 60
        Catch ex As Exception
            WriteLog("Populate_printers: " & ex.Message)
        End Try
        Try
            Populate_config()
        Catch ex As Exception

        End Try
        Try
            Set_Lang(g_Lang)
        Catch ex As Exception

        End Try
        Try
            ' The image is read from the application folder, and a missing or unreadable file is
            ' ignored, leaving the button without a background.
            btnCurrency.BackgroundImage = Image.FromFile(Application.StartupPath & "\Currency1.png")
            btnCurrency.BackgroundImageLayout = ImageLayout.Stretch
        Catch ex As Exception

        End Try
        Try
            ' This replaces the text the binding just showed from sf_Netprinter2 with the A4
            ' printer name stored in the local settings.
            Printer2_TXT.Text = My.Settings.A4PrinterName
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Populate_config()
        Try
            ' Config_ID must stay in this select, because the command builder needs a key column
            ' to generate the update command.
            Dim sSQl As String = "select Config_ID, sf_ShowDiscountColumn, sf_showtaxColumn, sf_printsaleinvoice, sf_previewsaleinvoice, " &
                " sf_catbtn_height, sf_catbtn_width, sf_itembtn_height, sf_itembtn_width, sf_currencybtn_width, " &
                " sf_currencybtn_height, cnf_tablesystem, sf_showpackingpanel, sf_showitemspage, " &
                " sf_SerialSystem, sf_Netprinter2, sf_Netprinter3, login_userlist, sale_LastClosedAt, sms_text, " &
                " sf_Printer2Copies, sf_Printer3Copies, cfg_trndate, sale_overnight, sf_startingbillnum " &
                " from rps_config  "
            ' The connection is opened only when it is not already open and is left open
            ' afterwards for the other methods.
            If g_RPSCon.State = ConnectionState.Open Then Else g_RPSCon.Open()
            sAdapter.SelectCommand = New OleDb.OleDbCommand(sSQl, g_RPSCon)
            ' Fill adds rows to DS's TBL table, so running this method a second time would
            ' duplicate rows and the DataBindings.Add calls would throw on controls already bound.
            sAdapter.Fill(DS, "TBL")
            Dim BR As New OleDb.OleDbCommandBuilder(sAdapter)
            sAdapter.UpdateCommand() = BR.GetUpdateCommand()
            sAdapter.InsertCommand() = BR.GetInsertCommand()
            BS.DataSource = DS
            BS.DataMember = "TBL"

            PrintSaleInvoice_CHK.DataBindings.Add("checked", BS, "SF_PrintSaleInvoice")
            PreviewSalesInvoice_CHK.DataBindings.Add("checked", BS, "SF_PreviewSaleInvoice")
            SF_ShowDiscountColumn.DataBindings.Add("checked", BS, "SF_ShowDiscountColumn")
            ShowTax_CHK.DataBindings.Add("checked", BS, "SF_ShowTaxColumn")
            Config_IDTextBox.DataBindings.Add("text", BS, "Config_ID")
            CatBtnHeight_NUD.DataBindings.Add("value", BS, "SF_CatBtn_Height")
            CatBtnWidth_NUD.DataBindings.Add("value", BS, "SF_CatBtn_Width")
            ItemBtnHeight_NUD.DataBindings.Add("value", BS, "SF_ItemBtn_Height")
            ItemBtnWidth_NUD.DataBindings.Add("value", BS, "SF_ItemBtn_Width")
            SF_CurrencyBtn_Width_NUD.DataBindings.Add("value", BS, "SF_CurrencyBtn_Width")
            SF_CurrencyBtn_Height_NUD.DataBindings.Add("value", BS, "SF_CurrencyBtn_height")
            ShowItemPage_CHK.DataBindings.Add("checked", BS, "sf_showitemspage")
            showPacking_CHK.DataBindings.Add("checked", BS, "sf_showpackingpanel")
            IMEI_CHK.DataBindings.Add("checked", BS, "sf_SerialSystem")
            Printer2_TXT.DataBindings.Add("text", BS, "sf_Netprinter2")
            Printer3_TXT.DataBindings.Add("text", BS, "sf_Netprinter3")
            TableSystem_CHK.DataBindings.Add("checked", BS, "cnf_tablesystem")
            UserList_CHK.DataBindings.Add("checked", BS, "login_userlist")
            SMS_TXT.DataBindings.Add("text", BS, "sms_text")
            Copies2_NUD.DataBindings.Add("value", BS, "sf_printer2copies")
            Copies3_NUD.DataBindings.Add("value", BS, "sf_printer3copies")
            DayClosingCHK.DataBindings.Add("checked", BS, "sale_overnight")
            ' Only row 0 is used; an empty table throws here, skipping the remaining bindings and
            ' the navigator, and shows the message. A null date cannot be bound to the picker's
            ' Value, so today's date is shown unbound instead, and Save then does not write it to
            ' cfg_trndate.
            If IsDBNull(DS.Tables(0).Rows(0)("cfg_trndate")) Then
                SaleDate_DTP.Value = Now.Date
            Else

                SaleDate_DTP.DataBindings.Add("value", BS, "cfg_trndate")
            End If

            StartingBillNumNUD.DataBindings.Add("value", BS, "sf_startingbillnum")
            BN.BindingSource = BS

            Try
                ' A zero or invalid g_BtnItemFontSize makes the Font constructor throw, which is
                ' ignored so the button keeps its designer font.
                btnItem.Font = New Font("arial", g_BtnItemFontSize)
            Catch ex As Exception

            End Try
            Try
                btnCategory.Font = New Font("arial", g_BtnCatFontSize)
            Catch ex As Exception

            End Try
        Catch ex As Exception
            MsgBox("Problem with config ! " & ex.Message)
        End Try
    End Sub
    Private Sub Populate_Printers()
        Try
            ' All columns are selected so the grid shows the group ID, name, printer and copies
            ' columns that Load then labels by position.
            Dim sSQl As String = "select * from rps_ItemGroup  "
            If g_RPSCon.State = ConnectionState.Open Then Else g_RPSCon.Open()
            sAdapter2.SelectCommand = New OleDb.OleDbCommand(sSQl, g_RPSCon)
            sAdapter2.Fill(DS2, "TBL")
            Dim BR2 As New OleDb.OleDbCommandBuilder(sAdapter2)
            sAdapter2.UpdateCommand() = BR2.GetUpdateCommand()
            sAdapter2.InsertCommand() = BR2.GetInsertCommand()
            BS2.DataSource = DS2
            BS2.DataMember = "TBL"
            Printers_DGV.DataSource = BS2
        Catch ex As Exception
            MsgBox("Problem with config ! " & ex.Message)
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Try
            ' The global sale date changes even if the update below fails.
            g_SaleDate = SaleDate_DTP.Value
            ' EndEdit commits the pending edit of the current row into DS; without it the last
            ' changed control value would not be part of the update.
            BS.EndEdit()
            ' Update sends only rows whose state changed, using the commands generated in
            ' Populate_config.
            sAdapter.Update(DS, "TBL")
        Catch ex As Exception
            MsgBox("Problem with config ! " & ex.Message)
        End Try
        Try
            ' The A4 printer name is stored locally whatever happened to the database update.
            My.Settings.A4PrinterName = Printer2_TXT.Text.ToString
        Catch ex As Exception

        End Try
        Try
            ' Ends any grid edit still in progress so the edited cell reaches DS2 before the item
            ' group update.
            BS2.EndEdit()
            sAdapter2.Update(DS2, "TBL")
        Catch ex As Exception
            MsgBox("Problem with config ! " & ex.Message)
        End Try
        Try
            ' The sample buttons hold whatever font the font dialogs chose, so their sizes become
            ' the stored and global button font sizes.
            My.Settings.BtnCat_FontSize = btnCategory.Font.Size
            g_BtnCatFontSize = btnCategory.Font.Size
        Catch ex As Exception

        End Try
        Try
            My.Settings.BtnItem_FontSize = btnItem.Font.Size
            g_BtnItemFontSize = btnItem.Font.Size
        Catch ex As Exception

        End Try
        Try
            ' Without Save the settings changed above last only for this run.
            My.Settings.Save()
        Catch ex As Exception

        End Try
        Try
            ' This runs last, so anything it reads from the database or settings already has the
            ' saved values.
            ReadConfig()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The sample button resizes as soon as the value changes, including when the binding first
    ''' loads it; the Decimal value is converted to Integer, and any failure is ignored.
    ''' </summary>
    Private Sub CatBtnWidth_NUD_ValueChanged(sender As Object, e As EventArgs) Handles CatBtnWidth_NUD.ValueChanged
        Try
            btnCategory.Width = CatBtnWidth_NUD.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CatBtnHeight_NUD_ValueChanged(sender As Object, e As EventArgs) Handles CatBtnHeight_NUD.ValueChanged
        Try
            btnCategory.Height = CatBtnHeight_NUD.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ItemBtnWidth_NUD_ValueChanged(sender As Object, e As EventArgs) Handles ItemBtnWidth_NUD.ValueChanged
        Try
            btnItem.Width = ItemBtnWidth_NUD.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ItemBtnHeight_NUD_ValueChanged(sender As Object, e As EventArgs) Handles ItemBtnHeight_NUD.ValueChanged
        Try
            btnItem.Height = ItemBtnHeight_NUD.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            Me.Dispose()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only the exact value "eng" gives English texts; any other value, including an empty one,
    ''' gives the Arabic texts. The login tab is looked up by the name tp_login, and if it is
    ''' missing the exception is swallowed and the later controls keep their current text.
    ''' </summary>
    Private Sub Set_Lang(ByVal p_Lang As String)
        Try
            If p_Lang = "eng" Then
                Me.Text = "Configuration"
                PrintSaleInvoice_CHK.Text = "Print Sale Invoice"
                PreviewSalesInvoice_CHK.Text = "Preview Sale Invoice"
                TabControl1.TabPages(0).Text = "Sale"
                TabControl1.TabPages(1).Text = "Button Size"
                TabControl1.TabPages("tp_login").Text = "Login"
                btnItem.Text = "Item"
                btnCategory.Text = "Category"
                Category_GB.Text = "Category Button"
                Item_GB.Text = "Item Button"
                Currency_GB.Text = "Currency Button"
                W1_LBL.Text = "Width"
                W2_LBL.Text = "Width"
                W3_LBL.Text = "Widh"
                H1_LBL.Text = "Height"
                H2_LBL.Text = "Height"
                H3_LBL.Text = "Height"
                SF_ShowDiscountColumn.Text = "Show Discount Column"
                ShowItemPage_CHK.Text = "Show Items Page"
                showPacking_CHK.Text = "Show Packing panel"
                IMEI_CHK.Text = "Same item on new line"
                TableSystem_CHK.Text = "Display Tables"
                NetworkPrinter2_LBL.Text = "A4 Printer"
                NetworkPrinter3_LBL.Text = "3rd Printer"
                UserList_CHK.Text = "User List"
                LastClosing_LBL.Text = "Today Working Started At:"
                SaleDate_LBL.Text = "Sale Date"
                btnSave.Text = "Save"
                btnExit.Text = "Exit"
                StartingBillNumLBL.Text = "Starting Bill #"
            Else
                Me.Text = "وضع حالة"
                PrintSaleInvoice_CHK.Text = "طباعة فاتورة البيع"
                PreviewSalesInvoice_CHK.Text = "معاينة فاتورة بيع"
                TabControl1.TabPages(0).Text = "بيع"
                TabControl1.TabPages(1).Text = "نظام"
                TabControl1.TabPages("tp_login").Text = "تسجيل الدخول"
                btnItem.Text = "العنصر"
                btnCategory.Text = "فئة"
                Category_GB.Text = "فئة زر"
                Item_GB.Text = "زر البند"
                Currency_GB.Text = "زر العملة"
                W1_LBL.Text = "العرض"
                W2_LBL.Text = "العرض"
                W3_LBL.Text = "العرض"
                H1_LBL.Text = "طول"
                H2_LBL.Text = "طول"
                H3_LBL.Text = "طول"
                SF_ShowDiscountColumn.Text = "مشاهدة الخصم العمود"
                ShowItemPage_CHK.Text = "إظهار العناصر الصفحة"
                showPacking_CHK.Text = "عرض لوحة التعبئة"
                IMEI_CHK.Text = "نظام الرقم التسلسلي"
                TableSystem_CHK.Text = "طاولات"
                NetworkPrinter2_LBL.Text = " طابعة A4"
                NetworkPrinter3_LBL.Text = "طابعة الثالثة"
                UserList_CHK.Text = "قائمة المستخدمين"
                LastClosing_LBL.Text = "اليوم العمل بدأ في"
                SaleDate_LBL.Text = "تاريخ البيع"
                btnSave.Text = "حفظ"
                btnExit.Text = "خروج"
                StartingBillNumLBL.Text = "رقم الفاتورة الافتتاحية"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same live preview as the category and item sizes, for the currency button.
    ''' </summary>
    Private Sub SF_CurrencyBtn_Width_NUD_ValueChanged(sender As Object, e As EventArgs) Handles SF_CurrencyBtn_Width_NUD.ValueChanged
        Try
            btnCurrency.Width = SF_CurrencyBtn_Width_NUD.Value
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SF_CurrencyBtn_Height_NUD_ValueChanged(sender As Object, e As EventArgs) Handles SF_CurrencyBtn_Height_NUD.ValueChanged
        Try
            btnCurrency.Height = SF_CurrencyBtn_Height_NUD.Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the character count and how many 160-character messages the text needs; for example
    ''' 161 characters gives 161 / 160 = 1.00625, rounded up to 2, and empty text gives 0.
    ''' </summary>
    Private Sub SMS_TXT_TextChanged(sender As Object, e As EventArgs) Handles SMS_TXT.TextChanged
        Try
            Characters_LBL.Text = Len(SMS_TXT.Text)
            SMSes_LBL.Text = Math.Ceiling(Len(SMS_TXT.Text) / 160)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Printer2_TXT_TextChanged(sender As Object, e As EventArgs) Handles Printer2_TXT.TextChanged

    End Sub

    Private Sub Printer3_TXT_TextChanged(sender As Object, e As EventArgs) Handles Printer3_TXT.TextChanged

    End Sub

    ''' <summary>
    ''' The dialog starts with the button's current font; the dialog result is not checked, and a
    ''' cancelled dialog leaves its Font unchanged, so the button keeps the font it had.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FontDialog1.Font = btnCategory.Font
        FontDialog1.ShowDialog()
        btnCategory.Font = FontDialog1.Font
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Try
            FontDialog1.ShowDialog()
            btnCategory.Font = FontDialog1.Font
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same as the category font picker, for the item sample button.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FontDialog1.Font = btnItem.Font
        FontDialog1.ShowDialog()
        btnItem.Font = FontDialog1.Font
    End Sub

    ''' <summary>
    ''' The sale date can be edited only while the overnight option is checked; the sale_overnight
    ''' binding sets the box on load, which sets the picker's state too.
    ''' </summary>
    Private Sub DayClosingCHK_CheckedChanged(sender As Object, e As EventArgs) Handles DayClosingCHK.CheckedChanged
        If DayClosingCHK.Checked Then
            SaleDate_DTP.Enabled = True
        Else
            SaleDate_DTP.Enabled = False
        End If
    End Sub
End Class
