Partial Class PurchaseFRM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseFRM))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostedToFbrTP = New System.Windows.Forms.TabPage()
        Me.Sales5_SS_DGV = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Sales3_SS_DGV = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn103 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn104 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn105 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn106 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn107 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn108 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn109 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastClosing_CHK = New System.Windows.Forms.CheckBox()
        Me.To_SS_LBL = New System.Windows.Forms.Label()
        Me.From_SS_LBL = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromTime = New System.Windows.Forms.DateTimePicker()
        Me.Show_SS_BTN = New System.Windows.Forms.Button()
        Me.dtpToTime = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostToFBR_BTN = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sales2_SS_DGV = New System.Windows.Forms.DataGridView()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.SS_TAB = New System.Windows.Forms.TabControl()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Purchases = New System.Windows.Forms.TabPage()
        Me.lblCust_ID = New System.Windows.Forms.Label()
        Me.Name_LBL = New System.Windows.Forms.Label()
        Me.txtCust_Town = New System.Windows.Forms.TextBox()
        Me.txtCust_Email = New System.Windows.Forms.TextBox()
        Me.txtCust_Name = New System.Windows.Forms.TextBox()
        Me.AcNum_LBL = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.City_LBL = New System.Windows.Forms.Label()
        Me.Email_LBL = New System.Windows.Forms.Label()
        Me.Contacts_GB = New System.Windows.Forms.GroupBox()
        Me.PostCode_LBL = New System.Windows.Forms.Label()
        Me.Fax_LBL = New System.Windows.Forms.Label()
        Me.txtCust_Fax = New System.Windows.Forms.TextBox()
        Me.txtCust_PostCode = New System.Windows.Forms.TextBox()
        Me.WorkPhone_LBL = New System.Windows.Forms.Label()
        Me.txtCust_PhoneWork = New System.Windows.Forms.TextBox()
        Me.Country_LBL = New System.Windows.Forms.Label()
        Me.HomePhone_LBL = New System.Windows.Forms.Label()
        Me.txtCust_PhoneHome = New System.Windows.Forms.TextBox()
        Me.txtCust_County = New System.Windows.Forms.TextBox()
        Me.CustList_DGV = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CellPhone_LBL = New System.Windows.Forms.Label()
        Me.Address_LBL = New System.Windows.Forms.Label()
        Me.txtCust_Account = New System.Windows.Forms.TextBox()
        Me.txtCust_Address = New System.Windows.Forms.TextBox()
        Me.txtCust_PhoneCell = New System.Windows.Forms.TextBox()
        Me.Logo_PIC = New System.Windows.Forms.PictureBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.SelectEmpEating_TXT = New System.Windows.Forms.Button()
        Me.CloseEmpEating_BTN = New System.Windows.Forms.Button()
        Me.EmpEating_emp_id = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.EmpEating_CHK = New System.Windows.Forms.CheckBox()
        Me.EmpEating_emp_Name = New System.Windows.Forms.Label()
        Me.Emp_PNL = New System.Windows.Forms.FlowLayoutPanel()
        Me.Layer2_PNL = New System.Windows.Forms.Panel()
        Me.Customer_TAB = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SelectCustomer_BTN = New System.Windows.Forms.Button()
        Me.CustTabClose_BTN = New System.Windows.Forms.Button()
        Me.Cust_DGV = New System.Windows.Forms.DataGridView()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.CustAddressFilter_TXT = New System.Windows.Forms.TextBox()
        Me.CustCellFilter_TXT = New System.Windows.Forms.TextBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.CustAddress_LBL = New System.Windows.Forms.Label()
        Me.SMS_Eng_TXT = New System.Windows.Forms.TextBox()
        Me.CustAddressFilterSet_BTN = New System.Windows.Forms.Button()
        Me.CustCell_LBL = New System.Windows.Forms.Label()
        Me.CustCellFilterSet_BTN = New System.Windows.Forms.Button()
        Me.CustNameFilterSet_BTN = New System.Windows.Forms.Button()
        Me.CustName_LBL = New System.Windows.Forms.Label()
        Me.CustFilterClear_LBL = New System.Windows.Forms.Label()
        Me.CustNameFilter_TXT = New System.Windows.Forms.TextBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btn_SearchCust = New System.Windows.Forms.Button()
        Me.CustAddress_TXT = New System.Windows.Forms.TextBox()
        Me.CustCell_TXT = New System.Windows.Forms.TextBox()
        Me.CustName_TXT = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Exit2_BTN = New System.Windows.Forms.Button()
        Me.SaveCustTab_BTN = New System.Windows.Forms.Button()
        Me.Customer_GB = New System.Windows.Forms.GroupBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.KeyF5_LBL = New System.Windows.Forms.Label()
        Me.Sale_ID_TXT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.IMEI_PNL = New System.Windows.Forms.Panel()
        Me.IMEI_TXT = New System.Windows.Forms.TextBox()
        Me.SerialNum_LBL = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblSelectedItem_ID = New System.Windows.Forms.Label()
        Me.NewParty_TXT = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Party_CMB = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CancelBill_PNL = New System.Windows.Forms.Panel()
        Me.CancelBill_BTN = New System.Windows.Forms.Button()
        Me.ChangeQty_PNL = New System.Windows.Forms.Panel()
        Me.ChangeQty_BTN = New System.Windows.Forms.Button()
        Me.Exit_PNL = New System.Windows.Forms.Panel()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.GoUp_PNL = New System.Windows.Forms.Panel()
        Me.GoUp_BTN = New System.Windows.Forms.Button()
        Me.GoDown_PNL = New System.Windows.Forms.Panel()
        Me.GoDown_BTN = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.DeleteLine_PNL = New System.Windows.Forms.Panel()
        Me.DeleteLine_BTN = New System.Windows.Forms.Button()
        Me.KeyF4_LBL = New System.Windows.Forms.Label()
        Me.btnQty = New System.Windows.Forms.Button()
        Me.InvDiscount_PNL = New System.Windows.Forms.Panel()
        Me.txtBillDiscountPercent = New System.Windows.Forms.TextBox()
        Me.Disc100_LBL = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotalAmount = New System.Windows.Forms.Label()
        Me.PromoDiscount_LBL = New System.Windows.Forms.Label()
        Me.lblTotalAmt = New System.Windows.Forms.Label()
        Me.DiscAmt_LBL = New System.Windows.Forms.Label()
        Me.txtBillDiscount = New System.Windows.Forms.TextBox()
        Me.txtQtySale1 = New System.Windows.Forms.TextBox()
        Me.pnlDiscount = New System.Windows.Forms.Panel()
        Me.lblNetPayable = New System.Windows.Forms.Label()
        Me.lblBillNetPayable = New System.Windows.Forms.Label()
        Me.txtItem_BarCode = New System.Windows.Forms.TextBox()
        Me.dgvSale = New System.Windows.Forms.DataGridView()
        Me.item_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.item_unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TaxAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinalValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Promo_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IMEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.costprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.extra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.parent_item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.extrafree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemgroup_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.store_taxPercent1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.store_taxPercent2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount_BTN = New System.Windows.Forms.Button()
        Me.Screens_BTN = New System.Windows.Forms.Button()
        Me.Screens_CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Item_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Item2_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemOnline_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Currency_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Config_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Utility_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.CPV_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.CRV_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DayClosing_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPCash_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Reports_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserSales_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FbrUpload_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.Downloader_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelDesign_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarcodeLabels_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdSearch_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowStock_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesList_MI = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Print_BTN = New System.Windows.Forms.Button()
        Me.Save_BTN = New System.Windows.Forms.Button()
        Me.NKP_RcvdAmt_BTN = New System.Windows.Forms.Button()
        Me.txtPaidCash = New System.Windows.Forms.TextBox()
        Me.txtPaidVoucher = New System.Windows.Forms.TextBox()
        Me.tabSaleGrid = New System.Windows.Forms.TabControl()
        Me.Customer_BTN = New System.Windows.Forms.Button()
        Me.NewCust_BTN = New System.Windows.Forms.Button()
        Me.Hold_BTN = New System.Windows.Forms.Button()
        Me.EditSale_TXT = New System.Windows.Forms.TextBox()
        Me.SaleReturn_BTN = New System.Windows.Forms.Button()
        Me.tabSaleItems = New System.Windows.Forms.TabControl()
        Me.Items = New System.Windows.Forms.TabPage()
        Me.ItemDisplayFormat_TAB = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Categories_FP = New System.Windows.Forms.FlowLayoutPanel()
        Me.fpItems1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.DelItemSearch_BTN = New System.Windows.Forms.Button()
        Me.ItemSearch_TXT = New System.Windows.Forms.TextBox()
        Me.ItemName2_LBL = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Filter_GB = New System.Windows.Forms.GroupBox()
        Me.FilterItem_GB = New System.Windows.Forms.GroupBox()
        Me.FilterAnywhere_RB = New System.Windows.Forms.RadioButton()
        Me.FilterLeft_RB = New System.Windows.Forms.RadioButton()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.KeyA_LBL = New System.Windows.Forms.Label()
        Me.KeyB_LBL = New System.Windows.Forms.Label()
        Me.KeyC_LBL = New System.Windows.Forms.Label()
        Me.KeyD_LBL = New System.Windows.Forms.Label()
        Me.KeyE_LBL = New System.Windows.Forms.Label()
        Me.KeyF_LBL = New System.Windows.Forms.Label()
        Me.KeyG_LBL = New System.Windows.Forms.Label()
        Me.KeyH_LBL = New System.Windows.Forms.Label()
        Me.KeyI_LBL = New System.Windows.Forms.Label()
        Me.KeyJ_LBL = New System.Windows.Forms.Label()
        Me.KeyK_LBL = New System.Windows.Forms.Label()
        Me.KeyL_LBL = New System.Windows.Forms.Label()
        Me.KeyM_LBL = New System.Windows.Forms.Label()
        Me.KeyN_LBL = New System.Windows.Forms.Label()
        Me.KeyO_LBL = New System.Windows.Forms.Label()
        Me.KeyP_LBL = New System.Windows.Forms.Label()
        Me.KeyQ_LBL = New System.Windows.Forms.Label()
        Me.KeyR_LBL = New System.Windows.Forms.Label()
        Me.KeyS_LBL = New System.Windows.Forms.Label()
        Me.KeyT_LBL = New System.Windows.Forms.Label()
        Me.KeyU_LBL = New System.Windows.Forms.Label()
        Me.KeyV_LBL = New System.Windows.Forms.Label()
        Me.KeyW_LBL = New System.Windows.Forms.Label()
        Me.KeyX_LBL = New System.Windows.Forms.Label()
        Me.KeyY_LBL = New System.Windows.Forms.Label()
        Me.KeyZ_LBL = New System.Windows.Forms.Label()
        Me.KeyF3_LBL = New System.Windows.Forms.Label()
        Me.KeyF2_LBL = New System.Windows.Forms.Label()
        Me.KeyF1_LBL = New System.Windows.Forms.Label()
        Me.ItemList_DGV = New System.Windows.Forms.DataGridView()
        Me.ClearFilter_BTN = New System.Windows.Forms.Button()
        Me.ProdSearch_LBL = New System.Windows.Forms.Label()
        Me.SearchCode_TXT = New System.Windows.Forms.TextBox()
        Me.BarcodeSearch_LBL = New System.Windows.Forms.Label()
        Me.SearchName_TXT = New System.Windows.Forms.TextBox()
        Me.Rps_CustomerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PostedToFbrTP.SuspendLayout()
        CType(Me.Sales5_SS_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.Sales3_SS_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sales2_SS_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.SS_TAB.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Purchases.SuspendLayout()
        Me.Contacts_GB.SuspendLayout()
        CType(Me.CustList_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.Logo_PIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.Layer2_PNL.SuspendLayout()
        Me.Customer_TAB.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Cust_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Customer_GB.SuspendLayout()
        Me.IMEI_PNL.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.CancelBill_PNL.SuspendLayout()
        Me.ChangeQty_PNL.SuspendLayout()
        Me.Exit_PNL.SuspendLayout()
        Me.GoUp_PNL.SuspendLayout()
        Me.GoDown_PNL.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.DeleteLine_PNL.SuspendLayout()
        Me.InvDiscount_PNL.SuspendLayout()
        Me.pnlDiscount.SuspendLayout()
        CType(Me.dgvSale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tabSaleItems.SuspendLayout()
        Me.Items.SuspendLayout()
        Me.ItemDisplayFormat_TAB.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Filter_GB.SuspendLayout()
        Me.FilterItem_GB.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.ItemList_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rps_CustomerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn81.HeaderText = "Customer"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Width = 80
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.HeaderText = "Sale Date/Time"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Width = 140
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        '
        'PostedToFbrTP
        '
        Me.PostedToFbrTP.Controls.Add(Me.Sales5_SS_DGV)
        Me.PostedToFbrTP.Location = New System.Drawing.Point(4, 42)
        Me.PostedToFbrTP.Name = "PostedToFbrTP"
        Me.PostedToFbrTP.Padding = New System.Windows.Forms.Padding(3)
        Me.PostedToFbrTP.Size = New System.Drawing.Size(543, 434)
        Me.PostedToFbrTP.TabIndex = 4
        Me.PostedToFbrTP.Text = "Posted To FBR"
        Me.PostedToFbrTP.UseVisualStyleBackColor = True
        '
        'Sales5_SS_DGV
        '
        Me.Sales5_SS_DGV.AllowUserToAddRows = False
        Me.Sales5_SS_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sales5_SS_DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sales5_SS_DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.Sales5_SS_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Sales5_SS_DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88})
        Me.Sales5_SS_DGV.Location = New System.Drawing.Point(6, 6)
        Me.Sales5_SS_DGV.MultiSelect = False
        Me.Sales5_SS_DGV.Name = "Sales5_SS_DGV"
        Me.Sales5_SS_DGV.ReadOnly = True
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.PaleGreen
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sales5_SS_DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.Sales5_SS_DGV.RowHeadersVisible = False
        Me.Sales5_SS_DGV.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Sales5_SS_DGV.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Sales5_SS_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Sales5_SS_DGV.Size = New System.Drawing.Size(531, 422)
        Me.Sales5_SS_DGV.TabIndex = 89
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.HeaderText = "Sale ID"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Visible = False
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "Sale #"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Width = 80
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Sales3_SS_DGV)
        Me.TabPage9.Location = New System.Drawing.Point(4, 42)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(543, 434)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "Returns"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Sales3_SS_DGV
        '
        Me.Sales3_SS_DGV.AllowUserToAddRows = False
        Me.Sales3_SS_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sales3_SS_DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sales3_SS_DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.Sales3_SS_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Sales3_SS_DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.Column29})
        Me.Sales3_SS_DGV.Location = New System.Drawing.Point(3, 3)
        Me.Sales3_SS_DGV.MultiSelect = False
        Me.Sales3_SS_DGV.Name = "Sales3_SS_DGV"
        Me.Sales3_SS_DGV.ReadOnly = True
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.PaleGreen
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sales3_SS_DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.Sales3_SS_DGV.RowHeadersVisible = False
        Me.Sales3_SS_DGV.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Sales3_SS_DGV.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Sales3_SS_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Sales3_SS_DGV.Size = New System.Drawing.Size(531, 428)
        Me.Sales3_SS_DGV.TabIndex = 87
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.HeaderText = "Sale ID"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.ReadOnly = True
        Me.DataGridViewTextBoxColumn101.Visible = False
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.HeaderText = "Sale #"
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.ReadOnly = True
        Me.DataGridViewTextBoxColumn102.Width = 80
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.HeaderText = "Sale Date/Time"
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.ReadOnly = True
        Me.DataGridViewTextBoxColumn103.Width = 140
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn104.HeaderText = "Customer"
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.ReadOnly = True
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.ReadOnly = True
        Me.DataGridViewTextBoxColumn105.Width = 80
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.ReadOnly = True
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        Me.DataGridViewTextBoxColumn107.ReadOnly = True
        '
        'DataGridViewTextBoxColumn108
        '
        Me.DataGridViewTextBoxColumn108.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        Me.DataGridViewTextBoxColumn108.ReadOnly = True
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        Me.DataGridViewTextBoxColumn109.ReadOnly = True
        '
        'Column29
        '
        Me.Column29.HeaderText = "Discount"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        '
        'Column30
        '
        Me.Column30.HeaderText = "Discount"
        Me.Column30.Name = "Column30"
        Me.Column30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.HeaderText = "Column7"
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.ReadOnly = True
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.ReadOnly = True
        Me.DataGridViewTextBoxColumn96.Width = 80
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.HeaderText = "Column6"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.ReadOnly = True
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.HeaderText = "Column4"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.ReadOnly = True
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.HeaderText = "Column5"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.ReadOnly = True
        '
        'EditSale_TXT
        '
        Me.EditSale_TXT.Location = New System.Drawing.Point(435, 31)
        Me.EditSale_TXT.Name = "EditSale_TXT"
        Me.EditSale_TXT.Size = New System.Drawing.Size(100, 20)
        Me.EditSale_TXT.TabIndex = 94
        '
        'LastClosing_CHK
        '
        Me.LastClosing_CHK.AutoSize = True
        Me.LastClosing_CHK.Location = New System.Drawing.Point(435, 63)
        Me.LastClosing_CHK.Name = "LastClosing_CHK"
        Me.LastClosing_CHK.Size = New System.Drawing.Size(131, 17)
        Me.LastClosing_CHK.TabIndex = 92
        Me.LastClosing_CHK.Text = "Since Last Closing"
        Me.LastClosing_CHK.UseVisualStyleBackColor = True
        Me.LastClosing_CHK.Visible = False
        '
        'To_SS_LBL
        '
        Me.To_SS_LBL.Location = New System.Drawing.Point(168, 14)
        Me.To_SS_LBL.Name = "To_SS_LBL"
        Me.To_SS_LBL.Size = New System.Drawing.Size(141, 13)
        Me.To_SS_LBL.TabIndex = 84
        Me.To_SS_LBL.Text = "To:"
        Me.To_SS_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'From_SS_LBL
        '
        Me.From_SS_LBL.Location = New System.Drawing.Point(8, 14)
        Me.From_SS_LBL.Name = "From_SS_LBL"
        Me.From_SS_LBL.Size = New System.Drawing.Size(143, 13)
        Me.From_SS_LBL.TabIndex = 83
        Me.From_SS_LBL.Text = "From:"
        Me.From_SS_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = "d/m/y"
        Me.dtpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(171, 34)
        Me.dtpToDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(138, 26)
        Me.dtpToDate.TabIndex = 80
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = "d/m/y"
        Me.dtpFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(11, 34)
        Me.dtpFromDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(140, 26)
        Me.dtpFromDate.TabIndex = 79
        '
        'dtpFromTime
        '
        Me.dtpFromTime.CustomFormat = "d/m/y"
        Me.dtpFromTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpFromTime.Location = New System.Drawing.Point(11, 63)
        Me.dtpFromTime.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpFromTime.Name = "dtpFromTime"
        Me.dtpFromTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpFromTime.ShowUpDown = True
        Me.dtpFromTime.Size = New System.Drawing.Size(140, 26)
        Me.dtpFromTime.TabIndex = 81
        '
        'Show_SS_BTN
        '
        Me.Show_SS_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show_SS_BTN.Location = New System.Drawing.Point(333, 31)
        Me.Show_SS_BTN.Name = "Show_SS_BTN"
        Me.Show_SS_BTN.Size = New System.Drawing.Size(96, 56)
        Me.Show_SS_BTN.TabIndex = 86
        Me.Show_SS_BTN.Text = "Show"
        Me.Show_SS_BTN.UseVisualStyleBackColor = True
        '
        'dtpToTime
        '
        Me.dtpToTime.CustomFormat = "d/m/y"
        Me.dtpToTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpToTime.Location = New System.Drawing.Point(171, 63)
        Me.dtpToTime.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpToTime.Name = "dtpToTime"
        Me.dtpToTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpToTime.ShowUpDown = True
        Me.dtpToTime.Size = New System.Drawing.Size(138, 26)
        Me.dtpToTime.TabIndex = 82
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn95.HeaderText = "Customer"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.HeaderText = "Sale Date/Time"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.Width = 140
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.HeaderText = "Sale #"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Width = 80
        '
        'PostToFBR_BTN
        '
        Me.PostToFBR_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PostToFBR_BTN.Location = New System.Drawing.Point(6, 399)
        Me.PostToFBR_BTN.Name = "PostToFBR_BTN"
        Me.PostToFBR_BTN.Size = New System.Drawing.Size(126, 29)
        Me.PostToFBR_BTN.TabIndex = 89
        Me.PostToFBR_BTN.Text = "Post to FBR"
        Me.PostToFBR_BTN.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.HeaderText = "Sale ID"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Visible = False
        '
        'Sales2_SS_DGV
        '
        Me.Sales2_SS_DGV.AllowUserToAddRows = False
        Me.Sales2_SS_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sales2_SS_DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sales2_SS_DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.Sales2_SS_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Sales2_SS_DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.Column30})
        Me.Sales2_SS_DGV.Location = New System.Drawing.Point(3, 3)
        Me.Sales2_SS_DGV.MultiSelect = False
        Me.Sales2_SS_DGV.Name = "Sales2_SS_DGV"
        Me.Sales2_SS_DGV.ReadOnly = True
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.PaleGreen
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sales2_SS_DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.Sales2_SS_DGV.RowHeadersVisible = False
        Me.Sales2_SS_DGV.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Sales2_SS_DGV.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Sales2_SS_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Sales2_SS_DGV.Size = New System.Drawing.Size(531, 390)
        Me.Sales2_SS_DGV.TabIndex = 86
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.PostToFBR_BTN)
        Me.TabPage8.Controls.Add(Me.Sales2_SS_DGV)
        Me.TabPage8.Location = New System.Drawing.Point(4, 42)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(543, 434)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Sales"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'SS_TAB
        '
        Me.SS_TAB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SS_TAB.Controls.Add(Me.TabPage8)
        Me.SS_TAB.Controls.Add(Me.TabPage9)
        Me.SS_TAB.Controls.Add(Me.PostedToFbrTP)
        Me.SS_TAB.ItemSize = New System.Drawing.Size(100, 38)
        Me.SS_TAB.Location = New System.Drawing.Point(6, 104)
        Me.SS_TAB.Name = "SS_TAB"
        Me.SS_TAB.SelectedIndex = 0
        Me.SS_TAB.Size = New System.Drawing.Size(551, 480)
        Me.SS_TAB.TabIndex = 93
        '
        'GroupBox2
        '
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.SS_TAB)
        Me.GroupBox2.Controls.Add(Me.LastClosing_CHK)
        Me.GroupBox2.Controls.Add(Me.To_SS_LBL)
        Me.GroupBox2.Controls.Add(Me.From_SS_LBL)
        Me.GroupBox2.Controls.Add(Me.dtpToDate)
        Me.GroupBox2.Controls.Add(Me.dtpFromDate)
        Me.GroupBox2.Controls.Add(Me.Show_SS_BTN)
        Me.GroupBox2.Controls.Add(Me.EditSale_TXT)
        Me.GroupBox2.Controls.Add(Me.dtpToTime)
        Me.GroupBox2.Controls.Add(Me.dtpFromTime)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(563, 590)
        Me.GroupBox2.TabIndex = 91
        Me.GroupBox2.TabStop = False
        '
        'Purchases
        '
        Me.Purchases.Controls.Add(Me.GroupBox2)
        Me.Purchases.Location = New System.Drawing.Point(4, 59)
        Me.Purchases.Name = "Purchases"
        Me.Purchases.Padding = New System.Windows.Forms.Padding(3)
        Me.Purchases.Size = New System.Drawing.Size(584, 514)
        Me.Purchases.TabIndex = 5
        Me.Purchases.Text = "Purchases"
        Me.Purchases.UseVisualStyleBackColor = True
        '
        'lblCust_ID
        '
        Me.lblCust_ID.AutoSize = True
        Me.lblCust_ID.Location = New System.Drawing.Point(112, 28)
        Me.lblCust_ID.Name = "lblCust_ID"
        Me.lblCust_ID.Size = New System.Drawing.Size(0, 13)
        Me.lblCust_ID.TabIndex = 4
        '
        'Name_LBL
        '
        Me.Name_LBL.AutoSize = True
        Me.Name_LBL.Location = New System.Drawing.Point(11, 43)
        Me.Name_LBL.Name = "Name_LBL"
        Me.Name_LBL.Size = New System.Drawing.Size(82, 13)
        Me.Name_LBL.TabIndex = 3
        Me.Name_LBL.Text = "Customer Name"
        '
        'txtCust_Town
        '
        Me.txtCust_Town.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCust_Town.Location = New System.Drawing.Point(108, 171)
        Me.txtCust_Town.Name = "txtCust_Town"
        Me.txtCust_Town.Size = New System.Drawing.Size(492, 20)
        Me.txtCust_Town.TabIndex = 8
        '
        'txtCust_Email
        '
        Me.txtCust_Email.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCust_Email.Location = New System.Drawing.Point(108, 143)
        Me.txtCust_Email.Name = "txtCust_Email"
        Me.txtCust_Email.Size = New System.Drawing.Size(492, 20)
        Me.txtCust_Email.TabIndex = 20
        '
        'txtCust_Name
        '
        Me.txtCust_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCust_Name.Location = New System.Drawing.Point(108, 43)
        Me.txtCust_Name.Name = "txtCust_Name"
        Me.txtCust_Name.Size = New System.Drawing.Size(492, 20)
        Me.txtCust_Name.TabIndex = 2
        '
        'AcNum_LBL
        '
        Me.AcNum_LBL.AutoSize = True
        Me.AcNum_LBL.Location = New System.Drawing.Point(11, 15)
        Me.AcNum_LBL.Name = "AcNum_LBL"
        Me.AcNum_LBL.Size = New System.Drawing.Size(57, 13)
        Me.AcNum_LBL.TabIndex = 1
        Me.AcNum_LBL.Text = "Account #"
        Me.AcNum_LBL.Visible = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(548, 597)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(108, 46)
        Me.Button2.TabIndex = 103
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'City_LBL
        '
        Me.City_LBL.AutoSize = True
        Me.City_LBL.Location = New System.Drawing.Point(11, 171)
        Me.City_LBL.Name = "City_LBL"
        Me.City_LBL.Size = New System.Drawing.Size(34, 13)
        Me.City_LBL.TabIndex = 9
        Me.City_LBL.Text = "Town"
        Me.City_LBL.Visible = False
        '
        'Email_LBL
        '
        Me.Email_LBL.AutoSize = True
        Me.Email_LBL.Location = New System.Drawing.Point(11, 143)
        Me.Email_LBL.Name = "Email_LBL"
        Me.Email_LBL.Size = New System.Drawing.Size(32, 13)
        Me.Email_LBL.TabIndex = 21
        Me.Email_LBL.Text = "Email"
        Me.Email_LBL.Visible = False
        '
        'Contacts_GB
        '
        Me.Contacts_GB.Controls.Add(Me.PostCode_LBL)
        Me.Contacts_GB.Controls.Add(Me.Fax_LBL)
        Me.Contacts_GB.Controls.Add(Me.txtCust_Fax)
        Me.Contacts_GB.Controls.Add(Me.txtCust_PostCode)
        Me.Contacts_GB.Controls.Add(Me.WorkPhone_LBL)
        Me.Contacts_GB.Controls.Add(Me.txtCust_PhoneWork)
        Me.Contacts_GB.Controls.Add(Me.Country_LBL)
        Me.Contacts_GB.Controls.Add(Me.HomePhone_LBL)
        Me.Contacts_GB.Controls.Add(Me.txtCust_PhoneHome)
        Me.Contacts_GB.Controls.Add(Me.txtCust_County)
        Me.Contacts_GB.Location = New System.Drawing.Point(14, 205)
        Me.Contacts_GB.Name = "Contacts_GB"
        Me.Contacts_GB.Size = New System.Drawing.Size(91, 28)
        Me.Contacts_GB.TabIndex = 98
        Me.Contacts_GB.TabStop = False
        Me.Contacts_GB.Text = "Contacts"
        Me.Contacts_GB.Visible = False
        '
        'PostCode_LBL
        '
        Me.PostCode_LBL.AutoSize = True
        Me.PostCode_LBL.Location = New System.Drawing.Point(16, 125)
        Me.PostCode_LBL.Name = "PostCode_LBL"
        Me.PostCode_LBL.Size = New System.Drawing.Size(56, 13)
        Me.PostCode_LBL.TabIndex = 13
        Me.PostCode_LBL.Text = "Post Code"
        '
        'Fax_LBL
        '
        Me.Fax_LBL.AutoSize = True
        Me.Fax_LBL.Location = New System.Drawing.Point(16, 66)
        Me.Fax_LBL.Name = "Fax_LBL"
        Me.Fax_LBL.Size = New System.Drawing.Size(24, 13)
        Me.Fax_LBL.TabIndex = 19
        Me.Fax_LBL.Text = "Fax"
        '
        'txtCust_Fax
        '
        Me.txtCust_Fax.Location = New System.Drawing.Point(113, 66)
        Me.txtCust_Fax.Name = "txtCust_Fax"
        Me.txtCust_Fax.Size = New System.Drawing.Size(225, 20)
        Me.txtCust_Fax.TabIndex = 18
        '
        'txtCust_PostCode
        '
        Me.txtCust_PostCode.Location = New System.Drawing.Point(113, 125)
        Me.txtCust_PostCode.Name = "txtCust_PostCode"
        Me.txtCust_PostCode.Size = New System.Drawing.Size(72, 20)
        Me.txtCust_PostCode.TabIndex = 12
        '
        'WorkPhone_LBL
        '
        Me.WorkPhone_LBL.AutoSize = True
        Me.WorkPhone_LBL.Location = New System.Drawing.Point(16, 40)
        Me.WorkPhone_LBL.Name = "WorkPhone_LBL"
        Me.WorkPhone_LBL.Size = New System.Drawing.Size(73, 13)
        Me.WorkPhone_LBL.TabIndex = 15
        Me.WorkPhone_LBL.Text = "Phone (Work)"
        '
        'txtCust_PhoneWork
        '
        Me.txtCust_PhoneWork.Location = New System.Drawing.Point(113, 40)
        Me.txtCust_PhoneWork.Name = "txtCust_PhoneWork"
        Me.txtCust_PhoneWork.Size = New System.Drawing.Size(225, 20)
        Me.txtCust_PhoneWork.TabIndex = 14
        '
        'Country_LBL
        '
        Me.Country_LBL.AutoSize = True
        Me.Country_LBL.Location = New System.Drawing.Point(16, 101)
        Me.Country_LBL.Name = "Country_LBL"
        Me.Country_LBL.Size = New System.Drawing.Size(40, 13)
        Me.Country_LBL.TabIndex = 11
        Me.Country_LBL.Text = "County"
        '
        'HomePhone_LBL
        '
        Me.HomePhone_LBL.AutoSize = True
        Me.HomePhone_LBL.Location = New System.Drawing.Point(16, 18)
        Me.HomePhone_LBL.Name = "HomePhone_LBL"
        Me.HomePhone_LBL.Size = New System.Drawing.Size(75, 13)
        Me.HomePhone_LBL.TabIndex = 13
        Me.HomePhone_LBL.Text = "Phone (Home)"
        '
        'txtCust_PhoneHome
        '
        Me.txtCust_PhoneHome.Location = New System.Drawing.Point(113, 18)
        Me.txtCust_PhoneHome.Name = "txtCust_PhoneHome"
        Me.txtCust_PhoneHome.Size = New System.Drawing.Size(225, 20)
        Me.txtCust_PhoneHome.TabIndex = 12
        '
        'txtCust_County
        '
        Me.txtCust_County.Location = New System.Drawing.Point(113, 101)
        Me.txtCust_County.Name = "txtCust_County"
        Me.txtCust_County.Size = New System.Drawing.Size(225, 20)
        Me.txtCust_County.TabIndex = 10
        '
        'CustList_DGV
        '
        Me.CustList_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustList_DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CustList_DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.CustList_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CustList_DGV.DefaultCellStyle = DataGridViewCellStyle37
        Me.CustList_DGV.Location = New System.Drawing.Point(9, 31)
        Me.CustList_DGV.Name = "CustList_DGV"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CustList_DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.CustList_DGV.Size = New System.Drawing.Size(650, 555)
        Me.CustList_DGV.TabIndex = 1
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(484, 713)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 46)
        Me.Button3.TabIndex = 93
        Me.Button3.Text = "Save"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(619, 713)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(108, 46)
        Me.Button4.TabIndex = 92
        Me.Button4.Text = "Exit"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button2)
        Me.TabPage5.Controls.Add(Me.CustList_DGV)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Controls.Add(Me.Button4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(638, 585)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "List of Customers "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'CellPhone_LBL
        '
        Me.CellPhone_LBL.AutoSize = True
        Me.CellPhone_LBL.Location = New System.Drawing.Point(11, 69)
        Me.CellPhone_LBL.Name = "CellPhone_LBL"
        Me.CellPhone_LBL.Size = New System.Drawing.Size(78, 13)
        Me.CellPhone_LBL.TabIndex = 17
        Me.CellPhone_LBL.Text = "Phone (Mobile)"
        '
        'Address_LBL
        '
        Me.Address_LBL.AutoSize = True
        Me.Address_LBL.Location = New System.Drawing.Point(11, 96)
        Me.Address_LBL.Name = "Address_LBL"
        Me.Address_LBL.Size = New System.Drawing.Size(45, 13)
        Me.Address_LBL.TabIndex = 5
        Me.Address_LBL.Text = "Address"
        '
        'txtCust_Account
        '
        Me.txtCust_Account.Location = New System.Drawing.Point(108, 15)
        Me.txtCust_Account.Name = "txtCust_Account"
        Me.txtCust_Account.Size = New System.Drawing.Size(72, 20)
        Me.txtCust_Account.TabIndex = 0
        Me.txtCust_Account.Visible = False
        '
        'txtCust_Address
        '
        Me.txtCust_Address.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCust_Address.Location = New System.Drawing.Point(108, 96)
        Me.txtCust_Address.Multiline = True
        Me.txtCust_Address.Name = "txtCust_Address"
        Me.txtCust_Address.Size = New System.Drawing.Size(492, 40)
        Me.txtCust_Address.TabIndex = 4
        '
        'txtCust_PhoneCell
        '
        Me.txtCust_PhoneCell.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCust_PhoneCell.Location = New System.Drawing.Point(108, 69)
        Me.txtCust_PhoneCell.Name = "txtCust_PhoneCell"
        Me.txtCust_PhoneCell.Size = New System.Drawing.Size(492, 20)
        Me.txtCust_PhoneCell.TabIndex = 16
        '
        'Logo_PIC
        '
        Me.Logo_PIC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Logo_PIC.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Logo_PIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Logo_PIC.Location = New System.Drawing.Point(1126, 6)
        Me.Logo_PIC.Name = "Logo_PIC"
        Me.Logo_PIC.Size = New System.Drawing.Size(44, 21)
        Me.Logo_PIC.TabIndex = 105
        Me.Logo_PIC.TabStop = False
        Me.Logo_PIC.Visible = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Location = New System.Drawing.Point(1151, 884)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(128, 37)
        Me.Button6.TabIndex = 118
        Me.Button6.Text = "Close"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'SelectEmpEating_TXT
        '
        Me.SelectEmpEating_TXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectEmpEating_TXT.Location = New System.Drawing.Point(579, 788)
        Me.SelectEmpEating_TXT.Name = "SelectEmpEating_TXT"
        Me.SelectEmpEating_TXT.Size = New System.Drawing.Size(124, 35)
        Me.SelectEmpEating_TXT.TabIndex = 119
        Me.SelectEmpEating_TXT.Text = "OK"
        Me.SelectEmpEating_TXT.UseVisualStyleBackColor = True
        '
        'CloseEmpEating_BTN
        '
        Me.CloseEmpEating_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseEmpEating_BTN.Location = New System.Drawing.Point(713, 788)
        Me.CloseEmpEating_BTN.Name = "CloseEmpEating_BTN"
        Me.CloseEmpEating_BTN.Size = New System.Drawing.Size(91, 35)
        Me.CloseEmpEating_BTN.TabIndex = 117
        Me.CloseEmpEating_BTN.Text = "Close"
        Me.CloseEmpEating_BTN.UseVisualStyleBackColor = True
        '
        'EmpEating_emp_id
        '
        Me.EmpEating_emp_id.Location = New System.Drawing.Point(19, 25)
        Me.EmpEating_emp_id.Name = "EmpEating_emp_id"
        Me.EmpEating_emp_id.Size = New System.Drawing.Size(195, 20)
        Me.EmpEating_emp_id.TabIndex = 115
        Me.EmpEating_emp_id.Visible = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage6.Controls.Add(Me.SelectEmpEating_TXT)
        Me.TabPage6.Controls.Add(Me.Button6)
        Me.TabPage6.Controls.Add(Me.CloseEmpEating_BTN)
        Me.TabPage6.Controls.Add(Me.EmpEating_emp_id)
        Me.TabPage6.Controls.Add(Me.EmpEating_CHK)
        Me.TabPage6.Controls.Add(Me.EmpEating_emp_Name)
        Me.TabPage6.Controls.Add(Me.Emp_PNL)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(16, 0)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "TabPage6"
        '
        'EmpEating_CHK
        '
        Me.EmpEating_CHK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmpEating_CHK.AutoSize = True
        Me.EmpEating_CHK.Enabled = False
        Me.EmpEating_CHK.Location = New System.Drawing.Point(694, 28)
        Me.EmpEating_CHK.Name = "EmpEating_CHK"
        Me.EmpEating_CHK.Size = New System.Drawing.Size(105, 17)
        Me.EmpEating_CHK.TabIndex = 114
        Me.EmpEating_CHK.Text = "Employee Eating"
        Me.EmpEating_CHK.UseVisualStyleBackColor = True
        Me.EmpEating_CHK.Visible = False
        '
        'EmpEating_emp_Name
        '
        Me.EmpEating_emp_Name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmpEating_emp_Name.BackColor = System.Drawing.Color.GreenYellow
        Me.EmpEating_emp_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmpEating_emp_Name.Location = New System.Drawing.Point(6, 6)
        Me.EmpEating_emp_Name.Name = "EmpEating_emp_Name"
        Me.EmpEating_emp_Name.Size = New System.Drawing.Size(651, 56)
        Me.EmpEating_emp_Name.TabIndex = 116
        Me.EmpEating_emp_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Emp_PNL
        '
        Me.Emp_PNL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Emp_PNL.AutoScroll = True
        Me.Emp_PNL.BackColor = System.Drawing.Color.Silver
        Me.Emp_PNL.Location = New System.Drawing.Point(8, 65)
        Me.Emp_PNL.Name = "Emp_PNL"
        Me.Emp_PNL.Size = New System.Drawing.Size(646, 542)
        Me.Emp_PNL.TabIndex = 113
        '
        'Layer2_PNL
        '
        Me.Layer2_PNL.BackColor = System.Drawing.Color.DimGray
        Me.Layer2_PNL.Controls.Add(Me.Customer_TAB)
        Me.Layer2_PNL.Location = New System.Drawing.Point(3, 41)
        Me.Layer2_PNL.Name = "Layer2_PNL"
        Me.Layer2_PNL.Size = New System.Drawing.Size(52, 40)
        Me.Layer2_PNL.TabIndex = 106
        Me.Layer2_PNL.Visible = False
        '
        'Customer_TAB
        '
        Me.Customer_TAB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Customer_TAB.Controls.Add(Me.TabPage2)
        Me.Customer_TAB.Controls.Add(Me.TabPage3)
        Me.Customer_TAB.Controls.Add(Me.TabPage6)
        Me.Customer_TAB.Location = New System.Drawing.Point(14, 14)
        Me.Customer_TAB.Name = "Customer_TAB"
        Me.Customer_TAB.SelectedIndex = 0
        Me.Customer_TAB.Size = New System.Drawing.Size(24, 12)
        Me.Customer_TAB.TabIndex = 102
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.NewCust_BTN)
        Me.TabPage2.Controls.Add(Me.SelectCustomer_BTN)
        Me.TabPage2.Controls.Add(Me.CustTabClose_BTN)
        Me.TabPage2.Controls.Add(Me.Cust_DGV)
        Me.TabPage2.Controls.Add(Me.Panel16)
        Me.TabPage2.Controls.Add(Me.Panel13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(16, 0)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SelectCustomer_BTN
        '
        Me.SelectCustomer_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectCustomer_BTN.Location = New System.Drawing.Point(-253, -44)
        Me.SelectCustomer_BTN.Name = "SelectCustomer_BTN"
        Me.SelectCustomer_BTN.Size = New System.Drawing.Size(159, 37)
        Me.SelectCustomer_BTN.TabIndex = 103
        Me.SelectCustomer_BTN.Text = "Select"
        Me.SelectCustomer_BTN.UseVisualStyleBackColor = True
        '
        'NewCust_BTN
        '
        Me.NewCust_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewCust_BTN.Location = New System.Drawing.Point(-359, -44)
        Me.NewCust_BTN.Name = "NewCust_BTN"
        Me.NewCust_BTN.Size = New System.Drawing.Size(100, 37)
        Me.NewCust_BTN.TabIndex = 104
        Me.NewCust_BTN.Text = "New Customer"
        Me.NewCust_BTN.UseVisualStyleBackColor = True
        '
        'CustTabClose_BTN
        '
        Me.CustTabClose_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustTabClose_BTN.Location = New System.Drawing.Point(-78, -44)
        Me.CustTabClose_BTN.Name = "CustTabClose_BTN"
        Me.CustTabClose_BTN.Size = New System.Drawing.Size(88, 37)
        Me.CustTabClose_BTN.TabIndex = 102
        Me.CustTabClose_BTN.Text = "Close"
        Me.CustTabClose_BTN.UseVisualStyleBackColor = True
        '
        'Cust_DGV
        '
        Me.Cust_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cust_DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cust_DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.Cust_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cust_DGV.DefaultCellStyle = DataGridViewCellStyle40
        Me.Cust_DGV.Location = New System.Drawing.Point(6, 199)
        Me.Cust_DGV.MultiSelect = False
        Me.Cust_DGV.Name = "Cust_DGV"
        Me.Cust_DGV.ReadOnly = True
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cust_DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.Cust_DGV.RowHeadersVisible = False
        Me.Cust_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Cust_DGV.Size = New System.Drawing.Size(4, 0)
        Me.Cust_DGV.TabIndex = 98
        '
        'Panel16
        '
        Me.Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel16.Controls.Add(Me.CustAddressFilter_TXT)
        Me.Panel16.Controls.Add(Me.CustCellFilter_TXT)
        Me.Panel16.Controls.Add(Me.WebBrowser1)
        Me.Panel16.Controls.Add(Me.CustAddress_LBL)
        Me.Panel16.Controls.Add(Me.SMS_Eng_TXT)
        Me.Panel16.Controls.Add(Me.CustAddressFilterSet_BTN)
        Me.Panel16.Controls.Add(Me.CustCell_LBL)
        Me.Panel16.Controls.Add(Me.CustCellFilterSet_BTN)
        Me.Panel16.Controls.Add(Me.CustNameFilterSet_BTN)
        Me.Panel16.Controls.Add(Me.CustName_LBL)
        Me.Panel16.Controls.Add(Me.CustFilterClear_LBL)
        Me.Panel16.Controls.Add(Me.CustNameFilter_TXT)
        Me.Panel16.Location = New System.Drawing.Point(6, 5)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(4, 61)
        Me.Panel16.TabIndex = 101
        '
        'CustAddressFilter_TXT
        '
        Me.CustAddressFilter_TXT.Location = New System.Drawing.Point(246, 32)
        Me.CustAddressFilter_TXT.Name = "CustAddressFilter_TXT"
        Me.CustAddressFilter_TXT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CustAddressFilter_TXT.Size = New System.Drawing.Size(109, 20)
        Me.CustAddressFilter_TXT.TabIndex = 108
        '
        'CustCellFilter_TXT
        '
        Me.CustCellFilter_TXT.Location = New System.Drawing.Point(131, 33)
        Me.CustCellFilter_TXT.Name = "CustCellFilter_TXT"
        Me.CustCellFilter_TXT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CustCellFilter_TXT.Size = New System.Drawing.Size(108, 20)
        Me.CustCellFilter_TXT.TabIndex = 107
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(333, 68)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(95, 25)
        Me.WebBrowser1.TabIndex = 106
        '
        'CustAddress_LBL
        '
        Me.CustAddress_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustAddress_LBL.Location = New System.Drawing.Point(236, 10)
        Me.CustAddress_LBL.Name = "CustAddress_LBL"
        Me.CustAddress_LBL.Size = New System.Drawing.Size(137, 20)
        Me.CustAddress_LBL.TabIndex = 93
        Me.CustAddress_LBL.Text = "Customer Address"
        Me.CustAddress_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SMS_Eng_TXT
        '
        Me.SMS_Eng_TXT.Location = New System.Drawing.Point(358, 69)
        Me.SMS_Eng_TXT.Name = "SMS_Eng_TXT"
        Me.SMS_Eng_TXT.Size = New System.Drawing.Size(94, 20)
        Me.SMS_Eng_TXT.TabIndex = 105
        '
        'CustAddressFilterSet_BTN
        '
        Me.CustAddressFilterSet_BTN.BackgroundImage = My.Resources.Resources.filter_data
        Me.CustAddressFilterSet_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustAddressFilterSet_BTN.Location = New System.Drawing.Point(10, 60)
        Me.CustAddressFilterSet_BTN.Name = "CustAddressFilterSet_BTN"
        Me.CustAddressFilterSet_BTN.Size = New System.Drawing.Size(39, 29)
        Me.CustAddressFilterSet_BTN.TabIndex = 104
        Me.CustAddressFilterSet_BTN.UseVisualStyleBackColor = True
        Me.CustAddressFilterSet_BTN.Visible = False
        '
        'CustCell_LBL
        '
        Me.CustCell_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustCell_LBL.Location = New System.Drawing.Point(133, 6)
        Me.CustCell_LBL.Name = "CustCell_LBL"
        Me.CustCell_LBL.Size = New System.Drawing.Size(106, 26)
        Me.CustCell_LBL.TabIndex = 92
        Me.CustCell_LBL.Text = "Customer Cell"
        Me.CustCell_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustCellFilterSet_BTN
        '
        Me.CustCellFilterSet_BTN.BackgroundImage = My.Resources.Resources.filter_data
        Me.CustCellFilterSet_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustCellFilterSet_BTN.Location = New System.Drawing.Point(157, 62)
        Me.CustCellFilterSet_BTN.Name = "CustCellFilterSet_BTN"
        Me.CustCellFilterSet_BTN.Size = New System.Drawing.Size(39, 29)
        Me.CustCellFilterSet_BTN.TabIndex = 103
        Me.CustCellFilterSet_BTN.UseVisualStyleBackColor = True
        Me.CustCellFilterSet_BTN.Visible = False
        '
        'CustNameFilterSet_BTN
        '
        Me.CustNameFilterSet_BTN.BackgroundImage = My.Resources.Resources.filter_data
        Me.CustNameFilterSet_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustNameFilterSet_BTN.Location = New System.Drawing.Point(287, 64)
        Me.CustNameFilterSet_BTN.Name = "CustNameFilterSet_BTN"
        Me.CustNameFilterSet_BTN.Size = New System.Drawing.Size(39, 29)
        Me.CustNameFilterSet_BTN.TabIndex = 102
        Me.CustNameFilterSet_BTN.UseVisualStyleBackColor = True
        Me.CustNameFilterSet_BTN.Visible = False
        '
        'CustName_LBL
        '
        Me.CustName_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustName_LBL.Location = New System.Drawing.Point(7, 7)
        Me.CustName_LBL.Name = "CustName_LBL"
        Me.CustName_LBL.Size = New System.Drawing.Size(116, 27)
        Me.CustName_LBL.TabIndex = 91
        Me.CustName_LBL.Text = "Customer Name"
        Me.CustName_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustFilterClear_LBL
        '
        Me.CustFilterClear_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustFilterClear_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustFilterClear_LBL.Location = New System.Drawing.Point(-37, 24)
        Me.CustFilterClear_LBL.Name = "CustFilterClear_LBL"
        Me.CustFilterClear_LBL.Size = New System.Drawing.Size(32, 28)
        Me.CustFilterClear_LBL.TabIndex = 101
        Me.CustFilterClear_LBL.Text = "X"
        Me.CustFilterClear_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustNameFilter_TXT
        '
        Me.CustNameFilter_TXT.Location = New System.Drawing.Point(10, 34)
        Me.CustNameFilter_TXT.Name = "CustNameFilter_TXT"
        Me.CustNameFilter_TXT.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CustNameFilter_TXT.Size = New System.Drawing.Size(115, 20)
        Me.CustNameFilter_TXT.TabIndex = 99
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.btn_SearchCust)
        Me.Panel13.Controls.Add(Me.CustAddress_TXT)
        Me.Panel13.Controls.Add(Me.CustCell_TXT)
        Me.Panel13.Controls.Add(Me.CustName_TXT)
        Me.Panel13.Location = New System.Drawing.Point(56, 104)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(288, 89)
        Me.Panel13.TabIndex = 94
        '
        'btn_SearchCust
        '
        Me.btn_SearchCust.BackColor = System.Drawing.Color.Lavender
        Me.btn_SearchCust.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SearchCust.Location = New System.Drawing.Point(165, 27)
        Me.btn_SearchCust.Name = "btn_SearchCust"
        Me.btn_SearchCust.Size = New System.Drawing.Size(75, 61)
        Me.btn_SearchCust.TabIndex = 73
        Me.btn_SearchCust.Text = "Search Customer"
        Me.btn_SearchCust.UseVisualStyleBackColor = False
        Me.btn_SearchCust.Visible = True
        '
        'CustAddress_TXT
        '
        Me.CustAddress_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CustAddress_TXT.Enabled = False
        Me.CustAddress_TXT.Location = New System.Drawing.Point(61, 62)
        Me.CustAddress_TXT.Multiline = True
        Me.CustAddress_TXT.Name = "CustAddress_TXT"
        Me.CustAddress_TXT.Size = New System.Drawing.Size(89, 26)
        Me.CustAddress_TXT.TabIndex = 89
        '
        'CustCell_TXT
        '
        Me.CustCell_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CustCell_TXT.Enabled = False
        Me.CustCell_TXT.Location = New System.Drawing.Point(61, 36)
        Me.CustCell_TXT.Name = "CustCell_TXT"
        Me.CustCell_TXT.Size = New System.Drawing.Size(89, 20)
        Me.CustCell_TXT.TabIndex = 90
        '
        'CustName_TXT
        '
        Me.CustName_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CustName_TXT.Enabled = False
        Me.CustName_TXT.Location = New System.Drawing.Point(61, 10)
        Me.CustName_TXT.Name = "CustName_TXT"
        Me.CustName_TXT.Size = New System.Drawing.Size(89, 20)
        Me.CustName_TXT.TabIndex = 88
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TabControl1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(16, 0)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(81, 0)
        Me.TabControl1.Location = New System.Drawing.Point(6, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(646, 611)
        Me.TabControl1.TabIndex = 101
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Exit2_BTN)
        Me.TabPage4.Controls.Add(Me.SaveCustTab_BTN)
        Me.TabPage4.Controls.Add(Me.Customer_GB)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(638, 585)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "New Customer"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Exit2_BTN
        '
        Me.Exit2_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit2_BTN.Location = New System.Drawing.Point(521, 537)
        Me.Exit2_BTN.Name = "Exit2_BTN"
        Me.Exit2_BTN.Size = New System.Drawing.Size(108, 38)
        Me.Exit2_BTN.TabIndex = 102
        Me.Exit2_BTN.Text = "Exit"
        Me.Exit2_BTN.UseVisualStyleBackColor = True
        '
        'SaveCustTab_BTN
        '
        Me.SaveCustTab_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveCustTab_BTN.Enabled = False
        Me.SaveCustTab_BTN.Location = New System.Drawing.Point(395, 537)
        Me.SaveCustTab_BTN.Name = "SaveCustTab_BTN"
        Me.SaveCustTab_BTN.Size = New System.Drawing.Size(108, 38)
        Me.SaveCustTab_BTN.TabIndex = 101
        Me.SaveCustTab_BTN.Text = "Save"
        Me.SaveCustTab_BTN.UseVisualStyleBackColor = True
        '
        'Customer_GB
        '
        Me.Customer_GB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Customer_GB.Controls.Add(Me.City_LBL)
        Me.Customer_GB.Controls.Add(Me.Email_LBL)
        Me.Customer_GB.Controls.Add(Me.Contacts_GB)
        Me.Customer_GB.Controls.Add(Me.txtCust_Town)
        Me.Customer_GB.Controls.Add(Me.lblCust_ID)
        Me.Customer_GB.Controls.Add(Me.Name_LBL)
        Me.Customer_GB.Controls.Add(Me.txtCust_Email)
        Me.Customer_GB.Controls.Add(Me.txtCust_Name)
        Me.Customer_GB.Controls.Add(Me.AcNum_LBL)
        Me.Customer_GB.Controls.Add(Me.Address_LBL)
        Me.Customer_GB.Controls.Add(Me.txtCust_Account)
        Me.Customer_GB.Controls.Add(Me.txtCust_Address)
        Me.Customer_GB.Controls.Add(Me.txtCust_PhoneCell)
        Me.Customer_GB.Controls.Add(Me.CellPhone_LBL)
        Me.Customer_GB.Location = New System.Drawing.Point(12, 11)
        Me.Customer_GB.Name = "Customer_GB"
        Me.Customer_GB.Size = New System.Drawing.Size(617, 520)
        Me.Customer_GB.TabIndex = 97
        Me.Customer_GB.TabStop = False
        '
        'KeyF5_LBL
        '
        Me.KeyF5_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyF5_LBL.ForeColor = System.Drawing.Color.Blue
        Me.KeyF5_LBL.Location = New System.Drawing.Point(3, 118)
        Me.KeyF5_LBL.Name = "KeyF5_LBL"
        Me.KeyF5_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyF5_LBL.TabIndex = 455
        Me.KeyF5_LBL.Text = "F5"
        Me.KeyF5_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sale_ID_TXT
        '
        Me.Sale_ID_TXT.Location = New System.Drawing.Point(480, 5)
        Me.Sale_ID_TXT.Name = "Sale_ID_TXT"
        Me.Sale_ID_TXT.Size = New System.Drawing.Size(60, 20)
        Me.Sale_ID_TXT.TabIndex = 85
        Me.Sale_ID_TXT.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 13)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "."
        '
        'IMEI_PNL
        '
        Me.IMEI_PNL.Controls.Add(Me.IMEI_TXT)
        Me.IMEI_PNL.Controls.Add(Me.SerialNum_LBL)
        Me.IMEI_PNL.Location = New System.Drawing.Point(209, 84)
        Me.IMEI_PNL.Name = "IMEI_PNL"
        Me.IMEI_PNL.Size = New System.Drawing.Size(230, 63)
        Me.IMEI_PNL.TabIndex = 78
        '
        'IMEI_TXT
        '
        Me.IMEI_TXT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IMEI_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMEI_TXT.Location = New System.Drawing.Point(9, 26)
        Me.IMEI_TXT.Name = "IMEI_TXT"
        Me.IMEI_TXT.Size = New System.Drawing.Size(218, 31)
        Me.IMEI_TXT.TabIndex = 76
        '
        'SerialNum_LBL
        '
        Me.SerialNum_LBL.AutoSize = True
        Me.SerialNum_LBL.Location = New System.Drawing.Point(9, 11)
        Me.SerialNum_LBL.Name = "SerialNum_LBL"
        Me.SerialNum_LBL.Size = New System.Drawing.Size(67, 13)
        Me.SerialNum_LBL.TabIndex = 77
        Me.SerialNum_LBL.Text = "IMEI/Serial#"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ops.ico")
        Me.ImageList1.Images.SetKeyName(1, "ops_store.ico")
        Me.ImageList1.Images.SetKeyName(2, "myLogo.png")
        Me.ImageList1.Images.SetKeyName(3, "uploader_1.png")
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer3.Location = New System.Drawing.Point(4, 6)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.AutoScroll = True
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label6)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.AutoScroll = True
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer3.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.tabSaleItems)
        Me.SplitContainer3.Size = New System.Drawing.Size(1166, 690)
        Me.SplitContainer3.SplitterDistance = 561
        Me.SplitContainer3.TabIndex = 104
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblSelectedItem_ID)
        Me.Panel3.Controls.Add(Me.NewParty_TXT)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Party_CMB)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel3.Controls.Add(Me.KeyF5_LBL)
        Me.Panel3.Controls.Add(Me.Sale_ID_TXT)
        Me.Panel3.Controls.Add(Me.KeyF4_LBL)
        Me.Panel3.Controls.Add(Me.btnQty)
        Me.Panel3.Controls.Add(Me.InvDiscount_PNL)
        Me.Panel3.Controls.Add(Me.txtQtySale1)
        Me.Panel3.Controls.Add(Me.pnlDiscount)
        Me.Panel3.Controls.Add(Me.txtItem_BarCode)
        Me.Panel3.Controls.Add(Me.txtPaidVoucher)
        Me.Panel3.Controls.Add(Me.IMEI_PNL)
        Me.Panel3.Controls.Add(Me.dgvSale)
        Me.Panel3.Controls.Add(Me.Discount_BTN)
        Me.Panel3.Controls.Add(Me.Screens_BTN)
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(550, 672)
        Me.Panel3.TabIndex = 455
        '
        'lblSelectedItem_ID
        '
        Me.lblSelectedItem_ID.AutoSize = True
        Me.lblSelectedItem_ID.Location = New System.Drawing.Point(144, 456)
        Me.lblSelectedItem_ID.Name = "lblSelectedItem_ID"
        Me.lblSelectedItem_ID.Size = New System.Drawing.Size(39, 13)
        Me.lblSelectedItem_ID.TabIndex = 466
        Me.lblSelectedItem_ID.Text = "Label8"
        '
        'NewParty_TXT
        '
        Me.NewParty_TXT.AutoSize = True
        Me.NewParty_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewParty_TXT.ForeColor = System.Drawing.Color.Blue
        Me.NewParty_TXT.Location = New System.Drawing.Point(367, 45)
        Me.NewParty_TXT.Name = "NewParty_TXT"
        Me.NewParty_TXT.Size = New System.Drawing.Size(31, 13)
        Me.NewParty_TXT.TabIndex = 465
        Me.NewParty_TXT.Text = "Party"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(27, 454)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 464
        Me.Label7.Text = "Remarks"
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(27, 470)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(147, 77)
        Me.TextBox2.TabIndex = 463
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(41, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 462
        Me.Label5.Text = "Item Code"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 461
        Me.Label4.Text = "Party"
        '
        'Party_CMB
        '
        Me.Party_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Party_CMB.FormattingEnabled = True
        Me.Party_CMB.Location = New System.Drawing.Point(84, 39)
        Me.Party_CMB.Name = "Party_CMB"
        Me.Party_CMB.Size = New System.Drawing.Size(272, 21)
        Me.Party_CMB.TabIndex = 460
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(82, 11)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(92, 20)
        Me.DateTimePicker1.TabIndex = 459
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 458
        Me.Label3.Text = "Invoice Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(209, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 457
        Me.Label2.Text = "Invoice #"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(267, 11)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(89, 20)
        Me.TextBox1.TabIndex = 456
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel2.Controls.Add(Me.CancelBill_PNL)
        Me.FlowLayoutPanel2.Controls.Add(Me.ChangeQty_PNL)
        Me.FlowLayoutPanel2.Controls.Add(Me.Exit_PNL)
        Me.FlowLayoutPanel2.Controls.Add(Me.GoUp_PNL)
        Me.FlowLayoutPanel2.Controls.Add(Me.GoDown_PNL)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(4, 580)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(536, 87)
        Me.FlowLayoutPanel2.TabIndex = 0
        '
        'CancelBill_PNL
        '
        Me.CancelBill_PNL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelBill_PNL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CancelBill_PNL.Controls.Add(Me.CancelBill_BTN)
        Me.CancelBill_PNL.Location = New System.Drawing.Point(3, 3)
        Me.CancelBill_PNL.Name = "CancelBill_PNL"
        Me.CancelBill_PNL.Size = New System.Drawing.Size(80, 80)
        Me.CancelBill_PNL.TabIndex = 106
        '
        'CancelBill_BTN
        '
        Me.CancelBill_BTN.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.CancelBill_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CancelBill_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CancelBill_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelBill_BTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CancelBill_BTN.Location = New System.Drawing.Point(0, 34)
        Me.CancelBill_BTN.Name = "CancelBill_BTN"
        Me.CancelBill_BTN.Size = New System.Drawing.Size(78, 44)
        Me.CancelBill_BTN.TabIndex = 105
        Me.CancelBill_BTN.Text = "Cancel Bill"
        Me.CancelBill_BTN.UseVisualStyleBackColor = False
        '
        'ChangeQty_PNL
        '
        Me.ChangeQty_PNL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ChangeQty_PNL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChangeQty_PNL.Controls.Add(Me.ChangeQty_BTN)
        Me.ChangeQty_PNL.Location = New System.Drawing.Point(89, 3)
        Me.ChangeQty_PNL.Name = "ChangeQty_PNL"
        Me.ChangeQty_PNL.Size = New System.Drawing.Size(80, 80)
        Me.ChangeQty_PNL.TabIndex = 106
        '
        'ChangeQty_BTN
        '
        Me.ChangeQty_BTN.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.ChangeQty_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ChangeQty_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChangeQty_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChangeQty_BTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ChangeQty_BTN.Location = New System.Drawing.Point(0, 34)
        Me.ChangeQty_BTN.Name = "ChangeQty_BTN"
        Me.ChangeQty_BTN.Size = New System.Drawing.Size(78, 44)
        Me.ChangeQty_BTN.TabIndex = 106
        Me.ChangeQty_BTN.Text = "Change Qty"
        Me.ChangeQty_BTN.UseVisualStyleBackColor = False
        '
        'Exit_PNL
        '
        Me.Exit_PNL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_PNL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Exit_PNL.Controls.Add(Me.Exit_BTN)
        Me.Exit_PNL.Location = New System.Drawing.Point(175, 3)
        Me.Exit_PNL.Name = "Exit_PNL"
        Me.Exit_PNL.Size = New System.Drawing.Size(80, 80)
        Me.Exit_PNL.TabIndex = 0
        '
        'Exit_BTN
        '
        Me.Exit_BTN.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Exit_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Exit_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exit_BTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Exit_BTN.Location = New System.Drawing.Point(0, 36)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(80, 44)
        Me.Exit_BTN.TabIndex = 107
        Me.Exit_BTN.Text = "Close"
        Me.Exit_BTN.UseVisualStyleBackColor = False
        '
        'GoUp_PNL
        '
        Me.GoUp_PNL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GoUp_PNL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoUp_PNL.Controls.Add(Me.GoUp_BTN)
        Me.GoUp_PNL.Location = New System.Drawing.Point(261, 3)
        Me.GoUp_PNL.Name = "GoUp_PNL"
        Me.GoUp_PNL.Size = New System.Drawing.Size(80, 80)
        Me.GoUp_PNL.TabIndex = 103
        '
        'GoUp_BTN
        '
        Me.GoUp_BTN.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.GoUp_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GoUp_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GoUp_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoUp_BTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GoUp_BTN.Location = New System.Drawing.Point(0, 36)
        Me.GoUp_BTN.Name = "GoUp_BTN"
        Me.GoUp_BTN.Size = New System.Drawing.Size(80, 44)
        Me.GoUp_BTN.TabIndex = 108
        Me.GoUp_BTN.Text = "Up"
        Me.GoUp_BTN.UseVisualStyleBackColor = False
        '
        'GoDown_PNL
        '
        Me.GoDown_PNL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GoDown_PNL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoDown_PNL.Controls.Add(Me.GoDown_BTN)
        Me.GoDown_PNL.Location = New System.Drawing.Point(347, 3)
        Me.GoDown_PNL.Name = "GoDown_PNL"
        Me.GoDown_PNL.Size = New System.Drawing.Size(80, 80)
        Me.GoDown_PNL.TabIndex = 104
        '
        'GoDown_BTN
        '
        Me.GoDown_BTN.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.GoDown_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GoDown_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GoDown_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GoDown_BTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GoDown_BTN.Location = New System.Drawing.Point(0, 36)
        Me.GoDown_BTN.Name = "GoDown_BTN"
        Me.GoDown_BTN.Size = New System.Drawing.Size(80, 44)
        Me.GoDown_BTN.TabIndex = 109
        Me.GoDown_BTN.Text = "Down"
        Me.GoDown_BTN.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.DeleteLine_PNL)
        Me.Panel6.Location = New System.Drawing.Point(433, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(100, 80)
        Me.Panel6.TabIndex = 3
        '
        'DeleteLine_PNL
        '
        Me.DeleteLine_PNL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteLine_PNL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DeleteLine_PNL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DeleteLine_PNL.Controls.Add(Me.DeleteLine_BTN)
        Me.DeleteLine_PNL.Location = New System.Drawing.Point(4, 3)
        Me.DeleteLine_PNL.Name = "DeleteLine_PNL"
        Me.DeleteLine_PNL.Size = New System.Drawing.Size(93, 80)
        Me.DeleteLine_PNL.TabIndex = 107
        '
        'DeleteLine_BTN
        '
        Me.DeleteLine_BTN.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.DeleteLine_BTN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DeleteLine_BTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DeleteLine_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeleteLine_BTN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DeleteLine_BTN.Location = New System.Drawing.Point(0, 34)
        Me.DeleteLine_BTN.Name = "DeleteLine_BTN"
        Me.DeleteLine_BTN.Size = New System.Drawing.Size(91, 44)
        Me.DeleteLine_BTN.TabIndex = 106
        Me.DeleteLine_BTN.Text = "Delete Line"
        Me.DeleteLine_BTN.UseVisualStyleBackColor = False
        '
        'KeyF4_LBL
        '
        Me.KeyF4_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyF4_LBL.ForeColor = System.Drawing.Color.Blue
        Me.KeyF4_LBL.Location = New System.Drawing.Point(3, 160)
        Me.KeyF4_LBL.Name = "KeyF4_LBL"
        Me.KeyF4_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyF4_LBL.TabIndex = 454
        Me.KeyF4_LBL.Text = "F4"
        Me.KeyF4_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnQty
        '
        Me.btnQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQty.Location = New System.Drawing.Point(498, 110)
        Me.btnQty.Name = "btnQty"
        Me.btnQty.Size = New System.Drawing.Size(42, 31)
        Me.btnQty.TabIndex = 1
        Me.btnQty.Text = "Qty"
        Me.btnQty.UseVisualStyleBackColor = True
        Me.btnQty.Visible = False
        '
        'InvDiscount_PNL
        '
        Me.InvDiscount_PNL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InvDiscount_PNL.Controls.Add(Me.txtBillDiscountPercent)
        Me.InvDiscount_PNL.Controls.Add(Me.Disc100_LBL)
        Me.InvDiscount_PNL.Controls.Add(Me.Label1)
        Me.InvDiscount_PNL.Controls.Add(Me.lblTotalAmount)
        Me.InvDiscount_PNL.Controls.Add(Me.PromoDiscount_LBL)
        Me.InvDiscount_PNL.Controls.Add(Me.lblTotalAmt)
        Me.InvDiscount_PNL.Controls.Add(Me.DiscAmt_LBL)
        Me.InvDiscount_PNL.Controls.Add(Me.txtBillDiscount)
        Me.InvDiscount_PNL.Location = New System.Drawing.Point(228, 438)
        Me.InvDiscount_PNL.Name = "InvDiscount_PNL"
        Me.InvDiscount_PNL.Size = New System.Drawing.Size(304, 72)
        Me.InvDiscount_PNL.TabIndex = 105
        Me.InvDiscount_PNL.Visible = False
        '
        'txtBillDiscountPercent
        '
        Me.txtBillDiscountPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBillDiscountPercent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillDiscountPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillDiscountPercent.Location = New System.Drawing.Point(139, 43)
        Me.txtBillDiscountPercent.Name = "txtBillDiscountPercent"
        Me.txtBillDiscountPercent.Size = New System.Drawing.Size(40, 22)
        Me.txtBillDiscountPercent.TabIndex = 4
        Me.txtBillDiscountPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Disc100_LBL
        '
        Me.Disc100_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Disc100_LBL.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Disc100_LBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Disc100_LBL.Location = New System.Drawing.Point(7, 4)
        Me.Disc100_LBL.Name = "Disc100_LBL"
        Me.Disc100_LBL.Size = New System.Drawing.Size(93, 31)
        Me.Disc100_LBL.TabIndex = 96
        Me.Disc100_LBL.Text = "Bill Discount (%)"
        Me.Disc100_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(128, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 16)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "(               %)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmount.Location = New System.Drawing.Point(211, 7)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(85, 22)
        Me.lblTotalAmount.TabIndex = 74
        Me.lblTotalAmount.Text = "0.0"
        Me.lblTotalAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PromoDiscount_LBL
        '
        Me.PromoDiscount_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PromoDiscount_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PromoDiscount_LBL.Location = New System.Drawing.Point(-2, 78)
        Me.PromoDiscount_LBL.Name = "PromoDiscount_LBL"
        Me.PromoDiscount_LBL.Size = New System.Drawing.Size(85, 22)
        Me.PromoDiscount_LBL.TabIndex = 98
        Me.PromoDiscount_LBL.Text = "0.0"
        Me.PromoDiscount_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PromoDiscount_LBL.Visible = False
        '
        'lblTotalAmt
        '
        Me.lblTotalAmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalAmt.AutoSize = True
        Me.lblTotalAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmt.Location = New System.Drawing.Point(112, 11)
        Me.lblTotalAmt.Name = "lblTotalAmt"
        Me.lblTotalAmt.Size = New System.Drawing.Size(87, 16)
        Me.lblTotalAmt.TabIndex = 1
        Me.lblTotalAmt.Text = "Total Amount"
        '
        'DiscAmt_LBL
        '
        Me.DiscAmt_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiscAmt_LBL.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.DiscAmt_LBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiscAmt_LBL.Location = New System.Drawing.Point(7, 39)
        Me.DiscAmt_LBL.Name = "DiscAmt_LBL"
        Me.DiscAmt_LBL.Size = New System.Drawing.Size(121, 31)
        Me.DiscAmt_LBL.TabIndex = 97
        Me.DiscAmt_LBL.Text = "Bill Discount Amount"
        Me.DiscAmt_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBillDiscount
        '
        Me.txtBillDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBillDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillDiscount.Location = New System.Drawing.Point(214, 43)
        Me.txtBillDiscount.Name = "txtBillDiscount"
        Me.txtBillDiscount.Size = New System.Drawing.Size(85, 22)
        Me.txtBillDiscount.TabIndex = 6
        Me.txtBillDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQtySale1
        '
        Me.txtQtySale1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtySale1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtySale1.Location = New System.Drawing.Point(442, 110)
        Me.txtQtySale1.Name = "txtQtySale1"
        Me.txtQtySale1.Size = New System.Drawing.Size(53, 31)
        Me.txtQtySale1.TabIndex = 10
        Me.txtQtySale1.Text = "1"
        Me.txtQtySale1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtQtySale1.Visible = False
        '
        'pnlDiscount
        '
        Me.pnlDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDiscount.BackColor = System.Drawing.Color.White
        Me.pnlDiscount.Controls.Add(Me.lblNetPayable)
        Me.pnlDiscount.Controls.Add(Me.lblBillNetPayable)
        Me.pnlDiscount.Location = New System.Drawing.Point(277, 511)
        Me.pnlDiscount.Name = "pnlDiscount"
        Me.pnlDiscount.Size = New System.Drawing.Size(255, 40)
        Me.pnlDiscount.TabIndex = 85
        '
        'lblNetPayable
        '
        Me.lblNetPayable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNetPayable.AutoSize = True
        Me.lblNetPayable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetPayable.Location = New System.Drawing.Point(8, 11)
        Me.lblNetPayable.Name = "lblNetPayable"
        Me.lblNetPayable.Size = New System.Drawing.Size(131, 16)
        Me.lblNetPayable.TabIndex = 9
        Me.lblNetPayable.Text = "Net Payable Amount"
        Me.lblNetPayable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBillNetPayable
        '
        Me.lblBillNetPayable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBillNetPayable.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBillNetPayable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillNetPayable.Location = New System.Drawing.Point(146, 3)
        Me.lblBillNetPayable.Name = "lblBillNetPayable"
        Me.lblBillNetPayable.Size = New System.Drawing.Size(103, 34)
        Me.lblBillNetPayable.TabIndex = 75
        Me.lblBillNetPayable.Text = "0.0"
        Me.lblBillNetPayable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtItem_BarCode
        '
        Me.txtItem_BarCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtItem_BarCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItem_BarCode.Location = New System.Drawing.Point(38, 114)
        Me.txtItem_BarCode.Name = "txtItem_BarCode"
        Me.txtItem_BarCode.Size = New System.Drawing.Size(168, 31)
        Me.txtItem_BarCode.TabIndex = 0
        '
        'dgvSale
        '
        Me.dgvSale.AllowUserToAddRows = False
        Me.dgvSale.AllowUserToResizeRows = False
        Me.dgvSale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSale.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSale.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSale.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.item_id, Me.itemname, Me.Qty, Me.item_unit, Me.Rate, Me.TotalPrice, Me.DiscountPercent, Me.DiscountAmt, Me.TaxPercent, Me.TaxAmt, Me.FinalValue, Me.Promo_ID, Me.DataGridViewTextBoxColumn90, Me.IMEI, Me.costprice, Me.extra, Me.parent_item, Me.extrafree, Me.itemgroup_id, Me.store_taxPercent1, Me.store_taxPercent2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSale.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSale.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSale.Location = New System.Drawing.Point(38, 158)
        Me.dgvSale.MultiSelect = False
        Me.dgvSale.Name = "dgvSale"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.PaleGreen
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSale.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSale.RowHeadersVisible = False
        Me.dgvSale.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvSale.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvSale.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSale.Size = New System.Drawing.Size(502, 274)
        Me.dgvSale.TabIndex = 103
        '
        'item_id
        '
        Me.item_id.HeaderText = "Item ID"
        Me.item_id.Name = "item_id"
        Me.item_id.ReadOnly = True
        Me.item_id.Visible = False
        Me.item_id.Width = 40
        '
        'itemname
        '
        Me.itemname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.itemname.HeaderText = "Product"
        Me.itemname.Name = "itemname"
        Me.itemname.ReadOnly = True
        Me.itemname.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.itemname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Qty
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle4
        Me.Qty.HeaderText = "Qty"
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 40
        '
        'item_unit
        '
        Me.item_unit.HeaderText = "Unit"
        Me.item_unit.Name = "item_unit"
        Me.item_unit.ReadOnly = True
        Me.item_unit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.item_unit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.item_unit.Width = 50
        '
        'Rate
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Rate.DefaultCellStyle = DataGridViewCellStyle5
        Me.Rate.HeaderText = "Unit Price"
        Me.Rate.Name = "Rate"
        Me.Rate.ReadOnly = True
        Me.Rate.Width = 55
        '
        'TotalPrice
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle6
        Me.TotalPrice.HeaderText = "Total Price"
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Width = 70
        '
        'DiscountPercent
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.DiscountPercent.DefaultCellStyle = DataGridViewCellStyle7
        Me.DiscountPercent.HeaderText = "Discount"
        Me.DiscountPercent.Name = "DiscountPercent"
        Me.DiscountPercent.ReadOnly = True
        Me.DiscountPercent.Width = 55
        '
        'DiscountAmt
        '
        Me.DiscountAmt.HeaderText = "Discount Amount"
        Me.DiscountAmt.Name = "DiscountAmt"
        Me.DiscountAmt.ReadOnly = True
        Me.DiscountAmt.Visible = False
        Me.DiscountAmt.Width = 50
        '
        'TaxPercent
        '
        Me.TaxPercent.HeaderText = "Tax (%)"
        Me.TaxPercent.Name = "TaxPercent"
        Me.TaxPercent.ReadOnly = True
        Me.TaxPercent.Width = 40
        '
        'TaxAmt
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TaxAmt.DefaultCellStyle = DataGridViewCellStyle8
        Me.TaxAmt.HeaderText = "Tax"
        Me.TaxAmt.Name = "TaxAmt"
        Me.TaxAmt.ReadOnly = True
        Me.TaxAmt.Width = 55
        '
        'FinalValue
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.FinalValue.DefaultCellStyle = DataGridViewCellStyle9
        Me.FinalValue.HeaderText = "Value"
        Me.FinalValue.Name = "FinalValue"
        Me.FinalValue.ReadOnly = True
        Me.FinalValue.Width = 80
        '
        'Promo_ID
        '
        Me.Promo_ID.HeaderText = "promo_ID"
        Me.Promo_ID.Name = "Promo_ID"
        Me.Promo_ID.ReadOnly = True
        Me.Promo_ID.Visible = False
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.HeaderText = "cat_id"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.ReadOnly = True
        Me.DataGridViewTextBoxColumn90.Visible = False
        Me.DataGridViewTextBoxColumn90.Width = 40
        '
        'IMEI
        '
        Me.IMEI.HeaderText = "Serial/IMEI #"
        Me.IMEI.Name = "IMEI"
        Me.IMEI.ReadOnly = True
        Me.IMEI.Visible = False
        '
        'costprice
        '
        Me.costprice.HeaderText = "Cost Price"
        Me.costprice.Name = "costprice"
        Me.costprice.ReadOnly = True
        Me.costprice.Visible = False
        '
        'extra
        '
        Me.extra.HeaderText = "Extra"
        Me.extra.Name = "extra"
        Me.extra.ReadOnly = True
        Me.extra.Visible = False
        '
        'parent_item
        '
        Me.parent_item.HeaderText = "parent_item"
        Me.parent_item.Name = "parent_item"
        Me.parent_item.ReadOnly = True
        Me.parent_item.Visible = False
        '
        'extrafree
        '
        Me.extrafree.HeaderText = "extrafree"
        Me.extrafree.Name = "extrafree"
        Me.extrafree.ReadOnly = True
        Me.extrafree.Visible = False
        '
        'itemgroup_id
        '
        Me.itemgroup_id.HeaderText = "itemgroup_id"
        Me.itemgroup_id.Name = "itemgroup_id"
        Me.itemgroup_id.ReadOnly = True
        Me.itemgroup_id.Visible = False
        '
        'store_taxPercent1
        '
        Me.store_taxPercent1.HeaderText = "store_taxPercent1"
        Me.store_taxPercent1.Name = "store_taxPercent1"
        Me.store_taxPercent1.ReadOnly = True
        Me.store_taxPercent1.Visible = False
        '
        'store_taxPercent2
        '
        Me.store_taxPercent2.HeaderText = "store_taxPercent2"
        Me.store_taxPercent2.Name = "store_taxPercent2"
        Me.store_taxPercent2.ReadOnly = True
        Me.store_taxPercent2.Visible = False
        '
        'Discount_BTN
        '
        Me.Discount_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Discount_BTN.Location = New System.Drawing.Point(202, 514)
        Me.Discount_BTN.Name = "Discount_BTN"
        Me.Discount_BTN.Size = New System.Drawing.Size(69, 34)
        Me.Discount_BTN.TabIndex = 105
        Me.Discount_BTN.Text = "Discount"
        Me.Discount_BTN.UseVisualStyleBackColor = True
        '
        'Screens_BTN
        '
        Me.Screens_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Screens_BTN.Location = New System.Drawing.Point(420, 35)
        Me.Screens_BTN.Name = "Screens_BTN"
        Me.Screens_BTN.Size = New System.Drawing.Size(110, 28)
        Me.Screens_BTN.TabIndex = 106
        Me.Screens_BTN.Text = "Screens"
        Me.Screens_BTN.UseVisualStyleBackColor = True
        '
        'Screens_CMS
        '
        Me.Screens_CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Item_MI, Me.Item2_MI, Me.ItemOnline_MI, Me.Currency_MI, Me.Config_MI, Me.Utility_MI, Me.CPV_MI, Me.CRV_MI, Me.DayClosing_MI, Me.OPCash_MI, Me.Reports_MI, Me.UserSales_MI, Me.FbrUpload_MI, Me.Downloader_MI, Me.LabelDesign_MI, Me.BarcodeLabels_MI, Me.ProdSearch_MI, Me.ShowStock_MI, Me.SalesList_MI})
        Me.Screens_CMS.Name = "Screens_CMS"
        '
        'Item_MI
        '
        Me.Item_MI.Name = "Item_MI"
        Me.Item_MI.Text = "Items (with Picture)"
        '
        'Item2_MI
        '
        Me.Item2_MI.Name = "Item2_MI"
        Me.Item2_MI.Text = "Items (Tax/Coupon)"
        '
        'ItemOnline_MI
        '
        Me.ItemOnline_MI.Name = "ItemOnline_MI"
        Me.ItemOnline_MI.Text = "Items (Online)"
        '
        'Currency_MI
        '
        Me.Currency_MI.Name = "Currency_MI"
        Me.Currency_MI.Text = "Currency"
        '
        'Config_MI
        '
        Me.Config_MI.Name = "Config_MI"
        Me.Config_MI.Text = "Configuration"
        '
        'Utility_MI
        '
        Me.Utility_MI.Name = "Utility_MI"
        Me.Utility_MI.Text = "Utility"
        '
        'CPV_MI
        '
        Me.CPV_MI.Name = "CPV_MI"
        Me.CPV_MI.Text = "Cash Payment Voucher"
        '
        'CRV_MI
        '
        Me.CRV_MI.Name = "CRV_MI"
        Me.CRV_MI.Text = "Cash Receipt Voucher"
        '
        'DayClosing_MI
        '
        Me.DayClosing_MI.Name = "DayClosing_MI"
        Me.DayClosing_MI.Text = "Day Closing"
        '
        'OPCash_MI
        '
        Me.OPCash_MI.Name = "OPCash_MI"
        Me.OPCash_MI.Text = "Opening Cash"
        '
        'Reports_MI
        '
        Me.Reports_MI.Name = "Reports_MI"
        Me.Reports_MI.Text = "Reports"
        '
        'UserSales_MI
        '
        Me.UserSales_MI.Name = "UserSales_MI"
        Me.UserSales_MI.Text = "User Sales"
        '
        'FbrUpload_MI
        '
        Me.FbrUpload_MI.Name = "FbrUpload_MI"
        Me.FbrUpload_MI.Text = "FBR Upload"
        '
        'Downloader_MI
        '
        Me.Downloader_MI.Name = "Downloader_MI"
        Me.Downloader_MI.Text = "Downloader"
        '
        'LabelDesign_MI
        '
        Me.LabelDesign_MI.Name = "LabelDesign_MI"
        Me.LabelDesign_MI.Text = "Label Designer"
        '
        'BarcodeLabels_MI
        '
        Me.BarcodeLabels_MI.Name = "BarcodeLabels_MI"
        Me.BarcodeLabels_MI.Text = "Barcode Labels"
        '
        'ProdSearch_MI
        '
        Me.ProdSearch_MI.Name = "ProdSearch_MI"
        Me.ProdSearch_MI.Text = "Product Search"
        '
        'ShowStock_MI
        '
        Me.ShowStock_MI.Name = "ShowStock_MI"
        Me.ShowStock_MI.Text = "Live Stock"
        '
        'SalesList_MI
        '
        Me.SalesList_MI.Name = "SalesList_MI"
        Me.SalesList_MI.Text = "Sales List"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Salmon
        Me.FlowLayoutPanel1.Controls.Add(Me.Print_BTN)
        Me.FlowLayoutPanel1.Controls.Add(Me.Save_BTN)
        Me.FlowLayoutPanel1.Controls.Add(Me.NKP_RcvdAmt_BTN)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtPaidCash)
        Me.FlowLayoutPanel1.Controls.Add(Me.SaleReturn_BTN)
        Me.FlowLayoutPanel1.Controls.Add(Me.Customer_BTN)
        Me.FlowLayoutPanel1.Controls.Add(Me.Hold_BTN)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 589)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(595, 97)
        Me.FlowLayoutPanel1.TabIndex = 99
        '
        'Print_BTN
        '
        Me.Print_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Print_BTN.BackgroundImage = My.Resources.Resources.print
        Me.Print_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Print_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Print_BTN.ForeColor = System.Drawing.Color.Red
        Me.Print_BTN.Location = New System.Drawing.Point(3, 3)
        Me.Print_BTN.Name = "Print_BTN"
        Me.Print_BTN.Size = New System.Drawing.Size(88, 93)
        Me.Print_BTN.TabIndex = 80
        Me.Print_BTN.Text = "Ctrl+P"
        Me.Print_BTN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Print_BTN.UseVisualStyleBackColor = True
        '
        'Save_BTN
        '
        Me.Save_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_BTN.BackgroundImage = My.Resources.Resources.Save
        Me.Save_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Save_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_BTN.ForeColor = System.Drawing.Color.Red
        Me.Save_BTN.Location = New System.Drawing.Point(97, 3)
        Me.Save_BTN.Name = "Save_BTN"
        Me.Save_BTN.Size = New System.Drawing.Size(88, 93)
        Me.Save_BTN.TabIndex = 77
        Me.Save_BTN.Text = "Ctrl+S"
        Me.Save_BTN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Save_BTN.UseVisualStyleBackColor = True
        '
        'NKP_RcvdAmt_BTN
        '
        Me.NKP_RcvdAmt_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NKP_RcvdAmt_BTN.BackgroundImage = My.Resources.Resources.kb2
        Me.NKP_RcvdAmt_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.NKP_RcvdAmt_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NKP_RcvdAmt_BTN.Location = New System.Drawing.Point(191, 3)
        Me.NKP_RcvdAmt_BTN.Name = "NKP_RcvdAmt_BTN"
        Me.NKP_RcvdAmt_BTN.Size = New System.Drawing.Size(88, 93)
        Me.NKP_RcvdAmt_BTN.TabIndex = 78
        Me.NKP_RcvdAmt_BTN.UseVisualStyleBackColor = True
        '
        'txtPaidCash
        '
        Me.txtPaidCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidCash.Name = "txtPaidCash"
        Me.txtPaidCash.Size = New System.Drawing.Size(105, 31)
        Me.txtPaidCash.TabIndex = 78
        Me.txtPaidCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPaidVoucher
        '
        Me.txtPaidVoucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidVoucher.Location = New System.Drawing.Point(220, 58)
        Me.txtPaidVoucher.Name = "txtPaidVoucher"
        Me.txtPaidVoucher.Size = New System.Drawing.Size(100, 31)
        Me.txtPaidVoucher.TabIndex = 79
        '
        'tabSaleGrid
        '
        Me.tabSaleGrid.Name = "tabSaleGrid"
        Me.tabSaleGrid.Size = New System.Drawing.Size(0, 0)
        Me.tabSaleGrid.Visible = False
        '
        'SaleReturn_BTN
        '
        Me.SaleReturn_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaleReturn_BTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SaleReturn_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaleReturn_BTN.Location = New System.Drawing.Point(285, 3)
        Me.SaleReturn_BTN.Name = "SaleReturn_BTN"
        Me.SaleReturn_BTN.Size = New System.Drawing.Size(105, 93)
        Me.SaleReturn_BTN.TabIndex = 79
        Me.SaleReturn_BTN.Tag = "S"
        Me.SaleReturn_BTN.Text = "Sale"
        Me.SaleReturn_BTN.UseVisualStyleBackColor = True
        '
        'Customer_BTN
        '
        Me.Customer_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Customer_BTN.Name = "Customer_BTN"
        Me.Customer_BTN.Size = New System.Drawing.Size(80, 93)
        Me.Customer_BTN.TabIndex = 81
        Me.Customer_BTN.Text = "Customer"
        Me.Customer_BTN.UseVisualStyleBackColor = True
        '
        'Hold_BTN
        '
        Me.Hold_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hold_BTN.Name = "Hold_BTN"
        Me.Hold_BTN.Size = New System.Drawing.Size(60, 93)
        Me.Hold_BTN.TabIndex = 82
        Me.Hold_BTN.Text = "Hold"
        Me.Hold_BTN.UseVisualStyleBackColor = True
        '
        'tabSaleItems
        '
        Me.tabSaleItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabSaleItems.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabSaleItems.Controls.Add(Me.Items)
        Me.tabSaleItems.Controls.Add(Me.Purchases)
        Me.tabSaleItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSaleItems.ItemSize = New System.Drawing.Size(125, 55)
        Me.tabSaleItems.Location = New System.Drawing.Point(6, 6)
        Me.tabSaleItems.Name = "tabSaleItems"
        Me.tabSaleItems.SelectedIndex = 0
        Me.tabSaleItems.Size = New System.Drawing.Size(592, 577)
        Me.tabSaleItems.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabSaleItems.TabIndex = 78
        '
        'Items
        '
        Me.Items.Controls.Add(Me.ItemDisplayFormat_TAB)
        Me.Items.ImageIndex = 1
        Me.Items.Location = New System.Drawing.Point(4, 59)
        Me.Items.Name = "Items"
        Me.Items.Size = New System.Drawing.Size(584, 514)
        Me.Items.TabIndex = 3
        Me.Items.Text = "Items"
        Me.Items.UseVisualStyleBackColor = True
        '
        'ItemDisplayFormat_TAB
        '
        Me.ItemDisplayFormat_TAB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemDisplayFormat_TAB.Controls.Add(Me.TabPage11)
        Me.ItemDisplayFormat_TAB.Controls.Add(Me.TabPage12)
        Me.ItemDisplayFormat_TAB.Location = New System.Drawing.Point(3, 7)
        Me.ItemDisplayFormat_TAB.Name = "ItemDisplayFormat_TAB"
        Me.ItemDisplayFormat_TAB.SelectedIndex = 0
        Me.ItemDisplayFormat_TAB.Size = New System.Drawing.Size(585, 505)
        Me.ItemDisplayFormat_TAB.TabIndex = 14
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.SplitContainer1)
        Me.TabPage11.Controls.Add(Me.DelItemSearch_BTN)
        Me.TabPage11.Controls.Add(Me.ItemSearch_TXT)
        Me.TabPage11.Controls.Add(Me.ItemName2_LBL)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(577, 479)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Category Format"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 8)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.Categories_FP)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.fpItems1)
        Me.SplitContainer1.Size = New System.Drawing.Size(565, 428)
        Me.SplitContainer1.SplitterDistance = 119
        Me.SplitContainer1.TabIndex = 13
        '
        'Categories_FP
        '
        Me.Categories_FP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Categories_FP.AutoScroll = True
        Me.Categories_FP.BackColor = System.Drawing.Color.Silver
        Me.Categories_FP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Categories_FP.Location = New System.Drawing.Point(4, 3)
        Me.Categories_FP.Name = "Categories_FP"
        Me.Categories_FP.Size = New System.Drawing.Size(558, 112)
        Me.Categories_FP.TabIndex = 1
        '
        'fpItems1
        '
        Me.fpItems1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fpItems1.AutoScroll = True
        Me.fpItems1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.fpItems1.Location = New System.Drawing.Point(4, 12)
        Me.fpItems1.Name = "fpItems1"
        Me.fpItems1.Size = New System.Drawing.Size(558, 290)
        Me.fpItems1.TabIndex = 0
        '
        'DelItemSearch_BTN
        '
        Me.DelItemSearch_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DelItemSearch_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelItemSearch_BTN.Location = New System.Drawing.Point(3, 442)
        Me.DelItemSearch_BTN.Name = "DelItemSearch_BTN"
        Me.DelItemSearch_BTN.Size = New System.Drawing.Size(39, 31)
        Me.DelItemSearch_BTN.TabIndex = 11
        Me.DelItemSearch_BTN.Text = "X"
        Me.DelItemSearch_BTN.UseVisualStyleBackColor = True
        '
        'ItemSearch_TXT
        '
        Me.ItemSearch_TXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ItemSearch_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemSearch_TXT.Location = New System.Drawing.Point(43, 442)
        Me.ItemSearch_TXT.Name = "ItemSearch_TXT"
        Me.ItemSearch_TXT.Size = New System.Drawing.Size(144, 31)
        Me.ItemSearch_TXT.TabIndex = 12
        Me.ItemSearch_TXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ItemName2_LBL
        '
        Me.ItemName2_LBL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemName2_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ItemName2_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemName2_LBL.ForeColor = System.Drawing.Color.Blue
        Me.ItemName2_LBL.Location = New System.Drawing.Point(193, 439)
        Me.ItemName2_LBL.Name = "ItemName2_LBL"
        Me.ItemName2_LBL.Size = New System.Drawing.Size(381, 38)
        Me.ItemName2_LBL.TabIndex = 2
        Me.ItemName2_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Filter_GB)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(577, 479)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "List Format"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Filter_GB
        '
        Me.Filter_GB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Filter_GB.Controls.Add(Me.FilterItem_GB)
        Me.Filter_GB.Controls.Add(Me.FlowLayoutPanel3)
        Me.Filter_GB.Controls.Add(Me.KeyF3_LBL)
        Me.Filter_GB.Controls.Add(Me.KeyF2_LBL)
        Me.Filter_GB.Controls.Add(Me.KeyF1_LBL)
        Me.Filter_GB.Controls.Add(Me.ItemList_DGV)
        Me.Filter_GB.Controls.Add(Me.ClearFilter_BTN)
        Me.Filter_GB.Controls.Add(Me.ProdSearch_LBL)
        Me.Filter_GB.Controls.Add(Me.SearchCode_TXT)
        Me.Filter_GB.Controls.Add(Me.BarcodeSearch_LBL)
        Me.Filter_GB.Controls.Add(Me.SearchName_TXT)
        Me.Filter_GB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Filter_GB.Location = New System.Drawing.Point(3, 3)
        Me.Filter_GB.Name = "Filter_GB"
        Me.Filter_GB.Size = New System.Drawing.Size(568, 473)
        Me.Filter_GB.TabIndex = 514
        Me.Filter_GB.TabStop = False
        '
        'FilterItem_GB
        '
        Me.FilterItem_GB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterItem_GB.Controls.Add(Me.FilterAnywhere_RB)
        Me.FilterItem_GB.Controls.Add(Me.FilterLeft_RB)
        Me.FilterItem_GB.Location = New System.Drawing.Point(429, 16)
        Me.FilterItem_GB.Name = "FilterItem_GB"
        Me.FilterItem_GB.Size = New System.Drawing.Size(129, 59)
        Me.FilterItem_GB.TabIndex = 482
        Me.FilterItem_GB.TabStop = False
        Me.FilterItem_GB.Text = "Search"
        '
        'FilterAnywhere_RB
        '
        Me.FilterAnywhere_RB.AutoSize = True
        Me.FilterAnywhere_RB.Location = New System.Drawing.Point(14, 36)
        Me.FilterAnywhere_RB.Name = "FilterAnywhere_RB"
        Me.FilterAnywhere_RB.Size = New System.Drawing.Size(111, 17)
        Me.FilterAnywhere_RB.TabIndex = 1
        Me.FilterAnywhere_RB.Text = "From &Anywhere"
        Me.FilterAnywhere_RB.UseVisualStyleBackColor = True
        '
        'FilterLeft_RB
        '
        Me.FilterLeft_RB.AutoSize = True
        Me.FilterLeft_RB.Checked = True
        Me.FilterLeft_RB.Location = New System.Drawing.Point(14, 17)
        Me.FilterLeft_RB.Name = "FilterLeft_RB"
        Me.FilterLeft_RB.Size = New System.Drawing.Size(78, 17)
        Me.FilterLeft_RB.TabIndex = 0
        Me.FilterLeft_RB.TabStop = True
        Me.FilterLeft_RB.Text = "From &Left"
        Me.FilterLeft_RB.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyA_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyB_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyC_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyD_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyE_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyF_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyG_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyH_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyI_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyJ_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyK_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyL_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyM_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyN_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyO_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyP_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyQ_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyR_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyS_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyT_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyU_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyV_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyW_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyX_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyY_LBL)
        Me.FlowLayoutPanel3.Controls.Add(Me.KeyZ_LBL)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(46, 410)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Padding = New System.Windows.Forms.Padding(5)
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(516, 58)
        Me.FlowLayoutPanel3.TabIndex = 481
        '
        'KeyA_LBL
        '
        Me.KeyA_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyA_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyA_LBL.Location = New System.Drawing.Point(8, 5)
        Me.KeyA_LBL.Name = "KeyA_LBL"
        Me.KeyA_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyA_LBL.TabIndex = 457
        Me.KeyA_LBL.Tag = "A"
        Me.KeyA_LBL.Text = "A"
        Me.KeyA_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyB_LBL
        '
        Me.KeyB_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyB_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyB_LBL.Location = New System.Drawing.Point(44, 5)
        Me.KeyB_LBL.Name = "KeyB_LBL"
        Me.KeyB_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyB_LBL.TabIndex = 455
        Me.KeyB_LBL.Tag = "B"
        Me.KeyB_LBL.Text = "B"
        Me.KeyB_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyC_LBL
        '
        Me.KeyC_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyC_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyC_LBL.Location = New System.Drawing.Point(80, 5)
        Me.KeyC_LBL.Name = "KeyC_LBL"
        Me.KeyC_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyC_LBL.TabIndex = 456
        Me.KeyC_LBL.Tag = "C"
        Me.KeyC_LBL.Text = "C"
        Me.KeyC_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyD_LBL
        '
        Me.KeyD_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyD_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyD_LBL.Location = New System.Drawing.Point(116, 5)
        Me.KeyD_LBL.Name = "KeyD_LBL"
        Me.KeyD_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyD_LBL.TabIndex = 458
        Me.KeyD_LBL.Tag = "D"
        Me.KeyD_LBL.Text = "D"
        Me.KeyD_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyE_LBL
        '
        Me.KeyE_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyE_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyE_LBL.Location = New System.Drawing.Point(152, 5)
        Me.KeyE_LBL.Name = "KeyE_LBL"
        Me.KeyE_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyE_LBL.TabIndex = 459
        Me.KeyE_LBL.Tag = "E"
        Me.KeyE_LBL.Text = "E"
        Me.KeyE_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyF_LBL
        '
        Me.KeyF_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyF_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyF_LBL.Location = New System.Drawing.Point(188, 5)
        Me.KeyF_LBL.Name = "KeyF_LBL"
        Me.KeyF_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyF_LBL.TabIndex = 460
        Me.KeyF_LBL.Tag = "F"
        Me.KeyF_LBL.Text = "F"
        Me.KeyF_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyG_LBL
        '
        Me.KeyG_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyG_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyG_LBL.Location = New System.Drawing.Point(224, 5)
        Me.KeyG_LBL.Name = "KeyG_LBL"
        Me.KeyG_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyG_LBL.TabIndex = 461
        Me.KeyG_LBL.Tag = "G"
        Me.KeyG_LBL.Text = "G"
        Me.KeyG_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyH_LBL
        '
        Me.KeyH_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyH_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyH_LBL.Location = New System.Drawing.Point(260, 5)
        Me.KeyH_LBL.Name = "KeyH_LBL"
        Me.KeyH_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyH_LBL.TabIndex = 462
        Me.KeyH_LBL.Tag = "H"
        Me.KeyH_LBL.Text = "H"
        Me.KeyH_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyI_LBL
        '
        Me.KeyI_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyI_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyI_LBL.Location = New System.Drawing.Point(296, 5)
        Me.KeyI_LBL.Name = "KeyI_LBL"
        Me.KeyI_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyI_LBL.TabIndex = 463
        Me.KeyI_LBL.Tag = "I"
        Me.KeyI_LBL.Text = "I"
        Me.KeyI_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyJ_LBL
        '
        Me.KeyJ_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyJ_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyJ_LBL.Location = New System.Drawing.Point(332, 5)
        Me.KeyJ_LBL.Name = "KeyJ_LBL"
        Me.KeyJ_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyJ_LBL.TabIndex = 464
        Me.KeyJ_LBL.Tag = "J"
        Me.KeyJ_LBL.Text = "J"
        Me.KeyJ_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyK_LBL
        '
        Me.KeyK_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyK_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyK_LBL.Location = New System.Drawing.Point(368, 5)
        Me.KeyK_LBL.Name = "KeyK_LBL"
        Me.KeyK_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyK_LBL.TabIndex = 465
        Me.KeyK_LBL.Tag = "K"
        Me.KeyK_LBL.Text = "K"
        Me.KeyK_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyL_LBL
        '
        Me.KeyL_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyL_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyL_LBL.Location = New System.Drawing.Point(404, 5)
        Me.KeyL_LBL.Name = "KeyL_LBL"
        Me.KeyL_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyL_LBL.TabIndex = 466
        Me.KeyL_LBL.Tag = "L"
        Me.KeyL_LBL.Text = "L"
        Me.KeyL_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyM_LBL
        '
        Me.KeyM_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyM_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyM_LBL.Location = New System.Drawing.Point(440, 5)
        Me.KeyM_LBL.Name = "KeyM_LBL"
        Me.KeyM_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyM_LBL.TabIndex = 467
        Me.KeyM_LBL.Tag = "M"
        Me.KeyM_LBL.Text = "M"
        Me.KeyM_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyN_LBL
        '
        Me.KeyN_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyN_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyN_LBL.Location = New System.Drawing.Point(476, 5)
        Me.KeyN_LBL.Name = "KeyN_LBL"
        Me.KeyN_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyN_LBL.TabIndex = 468
        Me.KeyN_LBL.Tag = "N"
        Me.KeyN_LBL.Text = "N"
        Me.KeyN_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyO_LBL
        '
        Me.KeyO_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyO_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyO_LBL.Location = New System.Drawing.Point(8, 28)
        Me.KeyO_LBL.Name = "KeyO_LBL"
        Me.KeyO_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyO_LBL.TabIndex = 469
        Me.KeyO_LBL.Tag = "O"
        Me.KeyO_LBL.Text = "O"
        Me.KeyO_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyP_LBL
        '
        Me.KeyP_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyP_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyP_LBL.Location = New System.Drawing.Point(44, 28)
        Me.KeyP_LBL.Name = "KeyP_LBL"
        Me.KeyP_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyP_LBL.TabIndex = 470
        Me.KeyP_LBL.Tag = "P"
        Me.KeyP_LBL.Text = "P"
        Me.KeyP_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyQ_LBL
        '
        Me.KeyQ_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyQ_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyQ_LBL.Location = New System.Drawing.Point(80, 28)
        Me.KeyQ_LBL.Name = "KeyQ_LBL"
        Me.KeyQ_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyQ_LBL.TabIndex = 471
        Me.KeyQ_LBL.Tag = "Q"
        Me.KeyQ_LBL.Text = "Q"
        Me.KeyQ_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyR_LBL
        '
        Me.KeyR_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyR_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyR_LBL.Location = New System.Drawing.Point(116, 28)
        Me.KeyR_LBL.Name = "KeyR_LBL"
        Me.KeyR_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyR_LBL.TabIndex = 472
        Me.KeyR_LBL.Tag = "R"
        Me.KeyR_LBL.Text = "R"
        Me.KeyR_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyS_LBL
        '
        Me.KeyS_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyS_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyS_LBL.Location = New System.Drawing.Point(152, 28)
        Me.KeyS_LBL.Name = "KeyS_LBL"
        Me.KeyS_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyS_LBL.TabIndex = 473
        Me.KeyS_LBL.Tag = "S"
        Me.KeyS_LBL.Text = "S"
        Me.KeyS_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyT_LBL
        '
        Me.KeyT_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyT_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyT_LBL.Location = New System.Drawing.Point(188, 28)
        Me.KeyT_LBL.Name = "KeyT_LBL"
        Me.KeyT_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyT_LBL.TabIndex = 474
        Me.KeyT_LBL.Tag = "T"
        Me.KeyT_LBL.Text = "T"
        Me.KeyT_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyU_LBL
        '
        Me.KeyU_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyU_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyU_LBL.Location = New System.Drawing.Point(224, 28)
        Me.KeyU_LBL.Name = "KeyU_LBL"
        Me.KeyU_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyU_LBL.TabIndex = 475
        Me.KeyU_LBL.Tag = "U"
        Me.KeyU_LBL.Text = "U"
        Me.KeyU_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyV_LBL
        '
        Me.KeyV_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyV_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyV_LBL.Location = New System.Drawing.Point(260, 28)
        Me.KeyV_LBL.Name = "KeyV_LBL"
        Me.KeyV_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyV_LBL.TabIndex = 476
        Me.KeyV_LBL.Tag = "V"
        Me.KeyV_LBL.Text = "V"
        Me.KeyV_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyW_LBL
        '
        Me.KeyW_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyW_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyW_LBL.Location = New System.Drawing.Point(296, 28)
        Me.KeyW_LBL.Name = "KeyW_LBL"
        Me.KeyW_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyW_LBL.TabIndex = 477
        Me.KeyW_LBL.Tag = "W"
        Me.KeyW_LBL.Text = "W"
        Me.KeyW_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyX_LBL
        '
        Me.KeyX_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyX_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyX_LBL.Location = New System.Drawing.Point(332, 28)
        Me.KeyX_LBL.Name = "KeyX_LBL"
        Me.KeyX_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyX_LBL.TabIndex = 478
        Me.KeyX_LBL.Tag = "X"
        Me.KeyX_LBL.Text = "X"
        Me.KeyX_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyY_LBL
        '
        Me.KeyY_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyY_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyY_LBL.Location = New System.Drawing.Point(368, 28)
        Me.KeyY_LBL.Name = "KeyY_LBL"
        Me.KeyY_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyY_LBL.TabIndex = 479
        Me.KeyY_LBL.Tag = "Y"
        Me.KeyY_LBL.Text = "Y"
        Me.KeyY_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyZ_LBL
        '
        Me.KeyZ_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyZ_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.KeyZ_LBL.Location = New System.Drawing.Point(404, 28)
        Me.KeyZ_LBL.Name = "KeyZ_LBL"
        Me.KeyZ_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyZ_LBL.TabIndex = 480
        Me.KeyZ_LBL.Tag = "Z"
        Me.KeyZ_LBL.Text = "Z"
        Me.KeyZ_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyF3_LBL
        '
        Me.KeyF3_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyF3_LBL.ForeColor = System.Drawing.Color.Blue
        Me.KeyF3_LBL.Location = New System.Drawing.Point(345, 27)
        Me.KeyF3_LBL.Name = "KeyF3_LBL"
        Me.KeyF3_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyF3_LBL.TabIndex = 454
        Me.KeyF3_LBL.Text = "F3"
        Me.KeyF3_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyF2_LBL
        '
        Me.KeyF2_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyF2_LBL.ForeColor = System.Drawing.Color.Blue
        Me.KeyF2_LBL.Location = New System.Drawing.Point(8, 83)
        Me.KeyF2_LBL.Name = "KeyF2_LBL"
        Me.KeyF2_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyF2_LBL.TabIndex = 453
        Me.KeyF2_LBL.Text = "F2"
        Me.KeyF2_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KeyF1_LBL
        '
        Me.KeyF1_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.KeyF1_LBL.ForeColor = System.Drawing.Color.Blue
        Me.KeyF1_LBL.Location = New System.Drawing.Point(88, 14)
        Me.KeyF1_LBL.Name = "KeyF1_LBL"
        Me.KeyF1_LBL.Size = New System.Drawing.Size(30, 23)
        Me.KeyF1_LBL.TabIndex = 452
        Me.KeyF1_LBL.Text = "F1"
        Me.KeyF1_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ItemList_DGV
        '
        Me.ItemList_DGV.AllowUserToAddRows = False
        Me.ItemList_DGV.AllowUserToDeleteRows = False
        Me.ItemList_DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Gainsboro
        Me.ItemList_DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.ItemList_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemList_DGV.BackgroundColor = System.Drawing.Color.White
        Me.ItemList_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ItemList_DGV.Location = New System.Drawing.Point(46, 84)
        Me.ItemList_DGV.MultiSelect = False
        Me.ItemList_DGV.Name = "ItemList_DGV"
        Me.ItemList_DGV.ReadOnly = True
        Me.ItemList_DGV.RowHeadersVisible = False
        Me.ItemList_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ItemList_DGV.Size = New System.Drawing.Size(516, 320)
        Me.ItemList_DGV.TabIndex = 451
        '
        'ClearFilter_BTN
        '
        Me.ClearFilter_BTN.Location = New System.Drawing.Point(275, 9)
        Me.ClearFilter_BTN.Name = "ClearFilter_BTN"
        Me.ClearFilter_BTN.Size = New System.Drawing.Size(68, 60)
        Me.ClearFilter_BTN.TabIndex = 449
        Me.ClearFilter_BTN.Text = "Clear Filter"
        Me.ClearFilter_BTN.UseVisualStyleBackColor = True
        '
        'ProdSearch_LBL
        '
        Me.ProdSearch_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdSearch_LBL.Location = New System.Drawing.Point(5, 18)
        Me.ProdSearch_LBL.Name = "ProdSearch_LBL"
        Me.ProdSearch_LBL.Size = New System.Drawing.Size(77, 13)
        Me.ProdSearch_LBL.TabIndex = 15
        Me.ProdSearch_LBL.Text = "Product Name"
        Me.ProdSearch_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchCode_TXT
        '
        Me.SearchCode_TXT.Location = New System.Drawing.Point(124, 49)
        Me.SearchCode_TXT.Name = "SearchCode_TXT"
        Me.SearchCode_TXT.Size = New System.Drawing.Size(146, 20)
        Me.SearchCode_TXT.TabIndex = 26
        Me.SearchCode_TXT.Tag = "itembarcode"
        '
        'BarcodeSearch_LBL
        '
        Me.BarcodeSearch_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeSearch_LBL.Location = New System.Drawing.Point(5, 49)
        Me.BarcodeSearch_LBL.Name = "BarcodeSearch_LBL"
        Me.BarcodeSearch_LBL.Size = New System.Drawing.Size(91, 13)
        Me.BarcodeSearch_LBL.TabIndex = 19
        Me.BarcodeSearch_LBL.Text = "Product Bar Code"
        Me.BarcodeSearch_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchName_TXT
        '
        Me.SearchName_TXT.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SearchName_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchName_TXT.Location = New System.Drawing.Point(124, 13)
        Me.SearchName_TXT.Name = "SearchName_TXT"
        Me.SearchName_TXT.Size = New System.Drawing.Size(146, 22)
        Me.SearchName_TXT.TabIndex = 23
        Me.SearchName_TXT.Tag = "itemname"
        '
        'PurchaseFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1173, 702)
        Me.Controls.Add(Me.tabSaleGrid)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Controls.Add(Me.Logo_PIC)
        Me.Controls.Add(Me.Layer2_PNL)
        Me.KeyPreview = True
        Me.Name = "PurchaseFRM"
        Me.Text = "PurchaseFRM"
        Me.PostedToFbrTP.ResumeLayout(False)
        CType(Me.Sales5_SS_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.Sales3_SS_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sales2_SS_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.SS_TAB.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Purchases.ResumeLayout(False)
        Me.Contacts_GB.ResumeLayout(False)
        Me.Contacts_GB.PerformLayout()
        CType(Me.CustList_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.Logo_PIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Layer2_PNL.ResumeLayout(False)
        Me.Customer_TAB.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.Cust_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Customer_GB.ResumeLayout(False)
        Me.Customer_GB.PerformLayout()
        Me.IMEI_PNL.ResumeLayout(False)
        Me.IMEI_PNL.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.CancelBill_PNL.ResumeLayout(False)
        Me.ChangeQty_PNL.ResumeLayout(False)
        Me.Exit_PNL.ResumeLayout(False)
        Me.GoUp_PNL.ResumeLayout(False)
        Me.GoDown_PNL.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.DeleteLine_PNL.ResumeLayout(False)
        Me.InvDiscount_PNL.ResumeLayout(False)
        Me.InvDiscount_PNL.PerformLayout()
        Me.pnlDiscount.ResumeLayout(False)
        Me.pnlDiscount.PerformLayout()
        CType(Me.dgvSale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.tabSaleItems.ResumeLayout(False)
        Me.Items.ResumeLayout(False)
        Me.ItemDisplayFormat_TAB.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.Filter_GB.ResumeLayout(False)
        Me.Filter_GB.PerformLayout()
        Me.FilterItem_GB.ResumeLayout(False)
        Me.FilterItem_GB.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        CType(Me.ItemList_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rps_CustomerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Screens_BTN As System.Windows.Forms.Button
    Friend WithEvents Screens_CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Item_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Item2_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemOnline_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Currency_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Config_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Utility_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CPV_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CRV_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DayClosing_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPCash_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Reports_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserSales_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FbrUpload_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Downloader_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelDesign_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarcodeLabels_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdSearch_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowStock_MI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesList_MI As System.Windows.Forms.ToolStripMenuItem

End Class
