<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport_INV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport_INV))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnRunReport = New System.Windows.Forms.Button()
        Me.gbAccountsDates = New System.Windows.Forms.GroupBox()
        Me.lblCustName = New System.Windows.Forms.Label()
        Me.btnCustomer = New System.Windows.Forms.Button()
        Me.txtFromCustomer = New System.Windows.Forms.TextBox()
        Me.lblItemName = New System.Windows.Forms.Label()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.txtFromItem = New System.Windows.Forms.TextBox()
        Me.txtToSale = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFromSale = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lbReports = New System.Windows.Forms.ListBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.gbDate = New System.Windows.Forms.GroupBox()
        Me.gbSaleNum = New System.Windows.Forms.GroupBox()
        Me.gbQty = New System.Windows.Forms.GroupBox()
        Me.Qty_NUD = New System.Windows.Forms.NumericUpDown()
        Me.gbStatus = New System.Windows.Forms.GroupBox()
        Me.JobStatus_CMB = New System.Windows.Forms.ComboBox()
        Me.gbMargin = New System.Windows.Forms.GroupBox()
        Me.Bottom_LBL = New System.Windows.Forms.Label()
        Me.Right_LBL = New System.Windows.Forms.Label()
        Me.Left_LBL = New System.Windows.Forms.Label()
        Me.Top_LBL = New System.Windows.Forms.Label()
        Me.BottomM_NUD = New System.Windows.Forms.NumericUpDown()
        Me.LeftM_NUD = New System.Windows.Forms.NumericUpDown()
        Me.RightM_NUD = New System.Windows.Forms.NumericUpDown()
        Me.TopM_NUD = New System.Windows.Forms.NumericUpDown()
        Me.gbItem = New System.Windows.Forms.GroupBox()
        Me.gbStore = New System.Windows.Forms.GroupBox()
        Me.cmbStoreID = New System.Windows.Forms.ComboBox()
        Me.RpsStoreBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrintDirectly_CHK = New System.Windows.Forms.CheckBox()
        Me.Printers_CMB = New System.Windows.Forms.ComboBox()
        Me.Margin_CHK = New System.Windows.Forms.CheckBox()
        Me.gbAccountsDates.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.gbDate.SuspendLayout()
        Me.gbSaleNum.SuspendLayout()
        Me.gbQty.SuspendLayout()
        CType(Me.Qty_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbStatus.SuspendLayout()
        Me.gbMargin.SuspendLayout()
        CType(Me.BottomM_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftM_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightM_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopM_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbItem.SuspendLayout()
        Me.gbStore.SuspendLayout()
        CType(Me.RpsStoreBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(12, 436)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(94, 40)
        Me.btnExit.TabIndex = 13
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnRunReport
        '
        Me.btnRunReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRunReport.Location = New System.Drawing.Point(3, 698)
        Me.btnRunReport.Name = "btnRunReport"
        Me.btnRunReport.Size = New System.Drawing.Size(185, 81)
        Me.btnRunReport.TabIndex = 12
        Me.btnRunReport.Text = "Run Report"
        Me.btnRunReport.UseVisualStyleBackColor = True
        '
        'gbAccountsDates
        '
        Me.gbAccountsDates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbAccountsDates.Controls.Add(Me.lblCustName)
        Me.gbAccountsDates.Controls.Add(Me.btnCustomer)
        Me.gbAccountsDates.Controls.Add(Me.txtFromCustomer)
        Me.gbAccountsDates.Location = New System.Drawing.Point(3, 3)
        Me.gbAccountsDates.Name = "gbAccountsDates"
        Me.gbAccountsDates.Size = New System.Drawing.Size(323, 96)
        Me.gbAccountsDates.TabIndex = 5
        Me.gbAccountsDates.TabStop = False
        Me.gbAccountsDates.Visible = False
        '
        'lblCustName
        '
        Me.lblCustName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustName.Location = New System.Drawing.Point(6, 52)
        Me.lblCustName.Name = "lblCustName"
        Me.lblCustName.Size = New System.Drawing.Size(304, 34)
        Me.lblCustName.TabIndex = 19
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(7, 18)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(69, 23)
        Me.btnCustomer.TabIndex = 17
        Me.btnCustomer.Text = "Customer"
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtFromCustomer
        '
        Me.txtFromCustomer.Location = New System.Drawing.Point(82, 19)
        Me.txtFromCustomer.Name = "txtFromCustomer"
        Me.txtFromCustomer.Size = New System.Drawing.Size(103, 20)
        Me.txtFromCustomer.TabIndex = 9
        '
        'lblItemName
        '
        Me.lblItemName.Location = New System.Drawing.Point(140, 21)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(273, 18)
        Me.lblItemName.TabIndex = 18
        '
        'btnItem
        '
        Me.btnItem.Location = New System.Drawing.Point(7, 17)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(69, 23)
        Me.btnItem.TabIndex = 16
        Me.btnItem.Text = "Item"
        Me.btnItem.UseVisualStyleBackColor = True
        '
        'txtFromItem
        '
        Me.txtFromItem.Location = New System.Drawing.Point(82, 19)
        Me.txtFromItem.Name = "txtFromItem"
        Me.txtFromItem.Size = New System.Drawing.Size(46, 20)
        Me.txtFromItem.TabIndex = 5
        '
        'txtToSale
        '
        Me.txtToSale.Location = New System.Drawing.Point(82, 41)
        Me.txtToSale.Name = "txtToSale"
        Me.txtToSale.Size = New System.Drawing.Size(103, 20)
        Me.txtToSale.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "To Sale#:"
        '
        'txtFromSale
        '
        Me.txtFromSale.Location = New System.Drawing.Point(82, 19)
        Me.txtFromSale.Name = "txtFromSale"
        Me.txtFromSale.Size = New System.Drawing.Size(103, 20)
        Me.txtFromSale.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "From Sale#:"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(10, 33)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(213, 44)
        Me.dtpFromDate.TabIndex = 2
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(7, 15)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(59, 13)
        Me.lblFromDate.TabIndex = 0
        Me.lblFromDate.Text = "From Date:"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(14, 108)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(209, 44)
        Me.dtpToDate.TabIndex = 3
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(11, 92)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(49, 13)
        Me.lblToDate.TabIndex = 1
        Me.lblToDate.Text = "To Date:"
        '
        'lbReports
        '
        Me.lbReports.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReports.FormattingEnabled = True
        Me.lbReports.ItemHeight = 25
        Me.lbReports.Location = New System.Drawing.Point(3, 3)
        Me.lbReports.Name = "lbReports"
        Me.lbReports.Size = New System.Drawing.Size(371, 354)
        Me.lbReports.TabIndex = 3
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbAccountsDates)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbDate)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbSaleNum)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbQty)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbStatus)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbMargin)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbItem)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnRunReport)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbStore)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(380, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(385, 354)
        Me.FlowLayoutPanel1.TabIndex = 14
        '
        'gbDate
        '
        Me.gbDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDate.Controls.Add(Me.dtpToDate)
        Me.gbDate.Controls.Add(Me.lblToDate)
        Me.gbDate.Controls.Add(Me.lblFromDate)
        Me.gbDate.Controls.Add(Me.dtpFromDate)
        Me.gbDate.Location = New System.Drawing.Point(3, 105)
        Me.gbDate.Name = "gbDate"
        Me.gbDate.Size = New System.Drawing.Size(236, 158)
        Me.gbDate.TabIndex = 7
        Me.gbDate.TabStop = False
        Me.gbDate.Visible = False
        '
        'gbSaleNum
        '
        Me.gbSaleNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSaleNum.Controls.Add(Me.txtFromSale)
        Me.gbSaleNum.Controls.Add(Me.Label6)
        Me.gbSaleNum.Controls.Add(Me.Label5)
        Me.gbSaleNum.Controls.Add(Me.txtToSale)
        Me.gbSaleNum.Location = New System.Drawing.Point(3, 269)
        Me.gbSaleNum.Name = "gbSaleNum"
        Me.gbSaleNum.Size = New System.Drawing.Size(200, 66)
        Me.gbSaleNum.TabIndex = 8
        Me.gbSaleNum.TabStop = False
        Me.gbSaleNum.Text = "Sale No.:"
        Me.gbSaleNum.Visible = False
        '
        'gbQty
        '
        Me.gbQty.Controls.Add(Me.Qty_NUD)
        Me.gbQty.Location = New System.Drawing.Point(3, 341)
        Me.gbQty.Name = "gbQty"
        Me.gbQty.Size = New System.Drawing.Size(200, 65)
        Me.gbQty.TabIndex = 9
        Me.gbQty.TabStop = False
        Me.gbQty.Text = "Qty"
        Me.gbQty.Visible = False
        '
        'Qty_NUD
        '
        Me.Qty_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qty_NUD.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Qty_NUD.Location = New System.Drawing.Point(47, 12)
        Me.Qty_NUD.Name = "Qty_NUD"
        Me.Qty_NUD.Size = New System.Drawing.Size(114, 47)
        Me.Qty_NUD.TabIndex = 0
        Me.Qty_NUD.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.JobStatus_CMB)
        Me.gbStatus.Location = New System.Drawing.Point(3, 412)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(189, 62)
        Me.gbStatus.TabIndex = 10
        Me.gbStatus.TabStop = False
        Me.gbStatus.Text = "Job Status"
        Me.gbStatus.Visible = False
        '
        'JobStatus_CMB
        '
        Me.JobStatus_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JobStatus_CMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobStatus_CMB.FormattingEnabled = True
        Me.JobStatus_CMB.Items.AddRange(New Object() {"Pending", "Completed", "Cancelled"})
        Me.JobStatus_CMB.Location = New System.Drawing.Point(63, 21)
        Me.JobStatus_CMB.Name = "JobStatus_CMB"
        Me.JobStatus_CMB.Size = New System.Drawing.Size(120, 32)
        Me.JobStatus_CMB.TabIndex = 116
        '
        'gbMargin
        '
        Me.gbMargin.Controls.Add(Me.Bottom_LBL)
        Me.gbMargin.Controls.Add(Me.Right_LBL)
        Me.gbMargin.Controls.Add(Me.Left_LBL)
        Me.gbMargin.Controls.Add(Me.Top_LBL)
        Me.gbMargin.Controls.Add(Me.BottomM_NUD)
        Me.gbMargin.Controls.Add(Me.LeftM_NUD)
        Me.gbMargin.Controls.Add(Me.RightM_NUD)
        Me.gbMargin.Controls.Add(Me.TopM_NUD)
        Me.gbMargin.Location = New System.Drawing.Point(3, 480)
        Me.gbMargin.Name = "gbMargin"
        Me.gbMargin.Size = New System.Drawing.Size(237, 153)
        Me.gbMargin.TabIndex = 12
        Me.gbMargin.TabStop = False
        Me.gbMargin.Text = "Print Margin (in MM)"
        '
        'Bottom_LBL
        '
        Me.Bottom_LBL.AutoSize = True
        Me.Bottom_LBL.Location = New System.Drawing.Point(99, 109)
        Me.Bottom_LBL.Name = "Bottom_LBL"
        Me.Bottom_LBL.Size = New System.Drawing.Size(40, 13)
        Me.Bottom_LBL.TabIndex = 7
        Me.Bottom_LBL.Text = "Bottom"
        '
        'Right_LBL
        '
        Me.Right_LBL.AutoSize = True
        Me.Right_LBL.Location = New System.Drawing.Point(184, 67)
        Me.Right_LBL.Name = "Right_LBL"
        Me.Right_LBL.Size = New System.Drawing.Size(32, 13)
        Me.Right_LBL.TabIndex = 6
        Me.Right_LBL.Text = "Right"
        '
        'Left_LBL
        '
        Me.Left_LBL.AutoSize = True
        Me.Left_LBL.Location = New System.Drawing.Point(22, 67)
        Me.Left_LBL.Name = "Left_LBL"
        Me.Left_LBL.Size = New System.Drawing.Size(25, 13)
        Me.Left_LBL.TabIndex = 5
        Me.Left_LBL.Text = "Left"
        '
        'Top_LBL
        '
        Me.Top_LBL.AutoSize = True
        Me.Top_LBL.Location = New System.Drawing.Point(102, 27)
        Me.Top_LBL.Name = "Top_LBL"
        Me.Top_LBL.Size = New System.Drawing.Size(26, 13)
        Me.Top_LBL.TabIndex = 4
        Me.Top_LBL.Text = "Top"
        '
        'BottomM_NUD
        '
        Me.BottomM_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BottomM_NUD.Location = New System.Drawing.Point(95, 86)
        Me.BottomM_NUD.Name = "BottomM_NUD"
        Me.BottomM_NUD.Size = New System.Drawing.Size(46, 22)
        Me.BottomM_NUD.TabIndex = 3
        '
        'LeftM_NUD
        '
        Me.LeftM_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftM_NUD.Location = New System.Drawing.Point(50, 64)
        Me.LeftM_NUD.Name = "LeftM_NUD"
        Me.LeftM_NUD.Size = New System.Drawing.Size(46, 22)
        Me.LeftM_NUD.TabIndex = 2
        '
        'RightM_NUD
        '
        Me.RightM_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightM_NUD.Location = New System.Drawing.Point(140, 64)
        Me.RightM_NUD.Name = "RightM_NUD"
        Me.RightM_NUD.Size = New System.Drawing.Size(45, 22)
        Me.RightM_NUD.TabIndex = 1
        '
        'TopM_NUD
        '
        Me.TopM_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopM_NUD.Location = New System.Drawing.Point(95, 43)
        Me.TopM_NUD.Name = "TopM_NUD"
        Me.TopM_NUD.Size = New System.Drawing.Size(46, 22)
        Me.TopM_NUD.TabIndex = 0
        '
        'gbItem
        '
        Me.gbItem.Controls.Add(Me.txtFromItem)
        Me.gbItem.Controls.Add(Me.lblItemName)
        Me.gbItem.Controls.Add(Me.btnItem)
        Me.gbItem.Location = New System.Drawing.Point(3, 639)
        Me.gbItem.Name = "gbItem"
        Me.gbItem.Size = New System.Drawing.Size(425, 53)
        Me.gbItem.TabIndex = 11
        Me.gbItem.TabStop = False
        Me.gbItem.Visible = False
        '
        'gbStore
        '
        Me.gbStore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbStore.Controls.Add(Me.cmbStoreID)
        Me.gbStore.Location = New System.Drawing.Point(3, 785)
        Me.gbStore.Name = "gbStore"
        Me.gbStore.Size = New System.Drawing.Size(425, 54)
        Me.gbStore.TabIndex = 6
        Me.gbStore.TabStop = False
        Me.gbStore.Text = "Store:"
        Me.gbStore.Visible = False
        '
        'cmbStoreID
        '
        Me.cmbStoreID.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", Me.RpsStoreBindingSource, "Store_ID", True))
        Me.cmbStoreID.DataSource = Me.RpsStoreBindingSource
        Me.cmbStoreID.DisplayMember = "Store_Name"
        Me.cmbStoreID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStoreID.FormattingEnabled = True
        Me.cmbStoreID.Location = New System.Drawing.Point(9, 23)
        Me.cmbStoreID.Name = "cmbStoreID"
        Me.cmbStoreID.Size = New System.Drawing.Size(405, 21)
        Me.cmbStoreID.TabIndex = 0
        Me.cmbStoreID.ValueMember = "Store_ID"
        '
        'RpsStoreBindingSource
        '
        Me.RpsStoreBindingSource.DataMember = "rps_Store"
        '
        'PrintDirectly_CHK
        '
        Me.PrintDirectly_CHK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintDirectly_CHK.AutoSize = True
        Me.PrintDirectly_CHK.Location = New System.Drawing.Point(3, 375)
        Me.PrintDirectly_CHK.Name = "PrintDirectly_CHK"
        Me.PrintDirectly_CHK.Size = New System.Drawing.Size(85, 17)
        Me.PrintDirectly_CHK.TabIndex = 15
        Me.PrintDirectly_CHK.Text = "Print Directly"
        Me.PrintDirectly_CHK.UseVisualStyleBackColor = True
        '
        'Printers_CMB
        '
        Me.Printers_CMB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Printers_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Printers_CMB.Enabled = False
        Me.Printers_CMB.FormattingEnabled = True
        Me.Printers_CMB.Location = New System.Drawing.Point(3, 394)
        Me.Printers_CMB.Name = "Printers_CMB"
        Me.Printers_CMB.Size = New System.Drawing.Size(371, 21)
        Me.Printers_CMB.TabIndex = 16
        '
        'Margin_CHK
        '
        Me.Margin_CHK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Margin_CHK.AutoSize = True
        Me.Margin_CHK.Location = New System.Drawing.Point(292, 373)
        Me.Margin_CHK.Name = "Margin_CHK"
        Me.Margin_CHK.Size = New System.Drawing.Size(87, 17)
        Me.Margin_CHK.TabIndex = 17
        Me.Margin_CHK.Text = "Print Margins"
        Me.Margin_CHK.UseVisualStyleBackColor = True
        '
        'frmReport_INV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 488)
        Me.Controls.Add(Me.Margin_CHK)
        Me.Controls.Add(Me.Printers_CMB)
        Me.Controls.Add(Me.PrintDirectly_CHK)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbReports)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmReport_INV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report"
        Me.gbAccountsDates.ResumeLayout(False)
        Me.gbAccountsDates.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.gbDate.ResumeLayout(False)
        Me.gbDate.PerformLayout()
        Me.gbSaleNum.ResumeLayout(False)
        Me.gbSaleNum.PerformLayout()
        Me.gbQty.ResumeLayout(False)
        CType(Me.Qty_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStatus.ResumeLayout(False)
        Me.gbMargin.ResumeLayout(False)
        Me.gbMargin.PerformLayout()
        CType(Me.BottomM_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftM_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightM_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopM_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbItem.ResumeLayout(False)
        Me.gbItem.PerformLayout()
        Me.gbStore.ResumeLayout(False)
        CType(Me.RpsStoreBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnRunReport As System.Windows.Forms.Button
    Friend WithEvents gbAccountsDates As System.Windows.Forms.GroupBox
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lbReports As System.Windows.Forms.ListBox
    Friend WithEvents txtFromItem As System.Windows.Forms.TextBox
    Friend WithEvents txtToSale As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFromSale As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFromCustomer As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents gbStore As System.Windows.Forms.GroupBox
    Friend WithEvents cmbStoreID As System.Windows.Forms.ComboBox
    Friend WithEvents RpsStoreBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents gbDate As System.Windows.Forms.GroupBox
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents lblCustName As System.Windows.Forms.Label
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Friend WithEvents gbSaleNum As System.Windows.Forms.GroupBox
    Friend WithEvents gbQty As System.Windows.Forms.GroupBox
    Friend WithEvents Qty_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbStatus As System.Windows.Forms.GroupBox
    Friend WithEvents JobStatus_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents gbItem As System.Windows.Forms.GroupBox
    Friend WithEvents gbMargin As System.Windows.Forms.GroupBox
    Friend WithEvents Bottom_LBL As System.Windows.Forms.Label
    Friend WithEvents Right_LBL As System.Windows.Forms.Label
    Friend WithEvents Left_LBL As System.Windows.Forms.Label
    Friend WithEvents Top_LBL As System.Windows.Forms.Label
    Friend WithEvents BottomM_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents LeftM_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents RightM_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents TopM_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents PrintDirectly_CHK As CheckBox
    Friend WithEvents Printers_CMB As ComboBox
    Friend WithEvents Margin_CHK As CheckBox
End Class
