<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig2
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
        Dim Label10 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Config_IDLabel As System.Windows.Forms.Label
        Dim Width_LBL As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig2))
        Me.PreviewSalesInvoice_CHK = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tp_Sale = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SaleDate_DTP = New System.Windows.Forms.DateTimePicker()
        Me.SaleDate_LBL = New System.Windows.Forms.Label()
        Me.DayClosingCHK = New System.Windows.Forms.CheckBox()
        Me.TableSystem_CHK = New System.Windows.Forms.CheckBox()
        Me.Retail_CHK = New System.Windows.Forms.CheckBox()
        Me.ShowTax_CHK = New System.Windows.Forms.CheckBox()
        Me.Copies2_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Copies3_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LastClosing_LBL = New System.Windows.Forms.Label()
        Me.LastClosing_DTP = New System.Windows.Forms.DateTimePicker()
        Me.NetworkPrinter3_LBL = New System.Windows.Forms.Label()
        Me.NetworkPrinter2_LBL = New System.Windows.Forms.Label()
        Me.Printer2_TXT = New System.Windows.Forms.TextBox()
        Me.Printer3_TXT = New System.Windows.Forms.TextBox()
        Me.IMEI_CHK = New System.Windows.Forms.CheckBox()
        Me.showPacking_CHK = New System.Windows.Forms.CheckBox()
        Me.ShowItemPage_CHK = New System.Windows.Forms.CheckBox()
        Me.SF_ShowDiscountColumn = New System.Windows.Forms.CheckBox()
        Me.PrintSaleInvoice_CHK = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Currency_GB = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SF_DisplayCustNoteCheckBox = New System.Windows.Forms.CheckBox()
        Me.Config_IDTextBox = New System.Windows.Forms.TextBox()
        Me.SF_EnableSaleBonusPointsCheckBox = New System.Windows.Forms.CheckBox()
        Me.Config_ActiveCheckBox = New System.Windows.Forms.CheckBox()
        Me.SF_DisplayCustCreditLimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.SF_DisplayCustAddressCheckBox = New System.Windows.Forms.CheckBox()
        Me.H3_LBL = New System.Windows.Forms.Label()
        Me.W3_LBL = New System.Windows.Forms.Label()
        Me.btnCurrency = New System.Windows.Forms.Button()
        Me.SF_CurrencyBtn_Width_NUD = New System.Windows.Forms.NumericUpDown()
        Me.SF_CurrencyBtn_Height_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Item_GB = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.H2_LBL = New System.Windows.Forms.Label()
        Me.W2_LBL = New System.Windows.Forms.Label()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.ItemBtnHeight_NUD = New System.Windows.Forms.NumericUpDown()
        Me.ItemBtnWidth_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Category_GB = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.H1_LBL = New System.Windows.Forms.Label()
        Me.W1_LBL = New System.Windows.Forms.Label()
        Me.btnCategory = New System.Windows.Forms.Button()
        Me.CatBtnWidth_NUD = New System.Windows.Forms.NumericUpDown()
        Me.CatBtnHeight_NUD = New System.Windows.Forms.NumericUpDown()
        Me.tp_System = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.tp_Email = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.SMSes_LBL = New System.Windows.Forms.Label()
        Me.SMS_TXT = New System.Windows.Forms.TextBox()
        Me.Characters_LBL = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkEmail_Enabled = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtEmail_CC = New System.Windows.Forms.TextBox()
        Me.txtEmail_From = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtEmail_Password = New System.Windows.Forms.TextBox()
        Me.txtEmail_Username = New System.Windows.Forms.TextBox()
        Me.txtEmail_SMTPServer = New System.Windows.Forms.TextBox()
        Me.tp_Login = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.UserList_CHK = New System.Windows.Forms.CheckBox()
        Me.tp_Printers = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Printers_DGV = New System.Windows.Forms.DataGridView()
        Me.BN = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.StartingBillNumLBL = New System.Windows.Forms.Label()
        Me.StartingBillNumNUD = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Config_IDLabel = New System.Windows.Forms.Label()
        Width_LBL = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.tp_Sale.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Copies2_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Copies3_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Currency_GB.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.SF_CurrencyBtn_Width_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SF_CurrencyBtn_Height_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Item_GB.SuspendLayout()
        CType(Me.ItemBtnHeight_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemBtnWidth_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Category_GB.SuspendLayout()
        CType(Me.CatBtnWidth_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CatBtnHeight_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp_System.SuspendLayout()
        Me.tp_Email.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.tp_Login.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tp_Printers.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Printers_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BN.SuspendLayout()
        CType(Me.StartingBillNumNUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(16, 67)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(81, 13)
        Label10.TabIndex = 60
        Label10.Text = "Email ID for CC:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(16, 32)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(108, 13)
        Label9.TabIndex = 57
        Label9.Text = "'From' Email address::"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(16, 98)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(56, 13)
        Label8.TabIndex = 55
        Label8.Text = "Password:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(16, 63)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(63, 13)
        Label7.TabIndex = 53
        Label7.Text = "User Name:"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(16, 28)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(74, 13)
        Label6.TabIndex = 51
        Label6.Text = "SMTP Server:"
        '
        'Config_IDLabel
        '
        Config_IDLabel.AutoSize = True
        Config_IDLabel.Location = New System.Drawing.Point(19, 114)
        Config_IDLabel.Name = "Config_IDLabel"
        Config_IDLabel.Size = New System.Drawing.Size(86, 13)
        Config_IDLabel.TabIndex = 30
        Config_IDLabel.Text = "Configuration ID:"
        Config_IDLabel.Visible = False
        '
        'Width_LBL
        '
        Width_LBL.Location = New System.Drawing.Point(0, 0)
        Width_LBL.Name = "Width_LBL"
        Width_LBL.Size = New System.Drawing.Size(100, 23)
        Width_LBL.TabIndex = 56
        Width_LBL.Visible = False
        '
        'PreviewSalesInvoice_CHK
        '
        Me.PreviewSalesInvoice_CHK.Location = New System.Drawing.Point(16, 56)
        Me.PreviewSalesInvoice_CHK.Name = "PreviewSalesInvoice_CHK"
        Me.PreviewSalesInvoice_CHK.Size = New System.Drawing.Size(154, 24)
        Me.PreviewSalesInvoice_CHK.TabIndex = 34
        Me.PreviewSalesInvoice_CHK.Text = "Preview Sale Invoice"
        Me.PreviewSalesInvoice_CHK.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(672, 421)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(101, 46)
        Me.btnSave.TabIndex = 37
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(785, 422)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(101, 46)
        Me.btnExit.TabIndex = 36
        Me.btnExit.Text = "Close"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.tp_Sale)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tp_System)
        Me.TabControl1.Controls.Add(Me.tp_Email)
        Me.TabControl1.Controls.Add(Me.tp_Login)
        Me.TabControl1.Controls.Add(Me.tp_Printers)
        Me.TabControl1.ItemSize = New System.Drawing.Size(42, 40)
        Me.TabControl1.Location = New System.Drawing.Point(13, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(873, 403)
        Me.TabControl1.TabIndex = 35
        '
        'tp_Sale
        '
        Me.tp_Sale.Controls.Add(Me.GroupBox1)
        Me.tp_Sale.Location = New System.Drawing.Point(4, 44)
        Me.tp_Sale.Name = "tp_Sale"
        Me.tp_Sale.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Sale.Size = New System.Drawing.Size(865, 355)
        Me.tp_Sale.TabIndex = 0
        Me.tp_Sale.Text = "Sale"
        Me.tp_Sale.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.StartingBillNumNUD)
        Me.GroupBox1.Controls.Add(Me.StartingBillNumLBL)
        Me.GroupBox1.Controls.Add(Me.GroupBox11)
        Me.GroupBox1.Controls.Add(Me.TableSystem_CHK)
        Me.GroupBox1.Controls.Add(Me.Retail_CHK)
        Me.GroupBox1.Controls.Add(Me.ShowTax_CHK)
        Me.GroupBox1.Controls.Add(Me.Copies2_NUD)
        Me.GroupBox1.Controls.Add(Me.Copies3_NUD)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LastClosing_LBL)
        Me.GroupBox1.Controls.Add(Me.LastClosing_DTP)
        Me.GroupBox1.Controls.Add(Me.NetworkPrinter3_LBL)
        Me.GroupBox1.Controls.Add(Me.NetworkPrinter2_LBL)
        Me.GroupBox1.Controls.Add(Me.Printer2_TXT)
        Me.GroupBox1.Controls.Add(Me.Printer3_TXT)
        Me.GroupBox1.Controls.Add(Me.IMEI_CHK)
        Me.GroupBox1.Controls.Add(Me.showPacking_CHK)
        Me.GroupBox1.Controls.Add(Me.ShowItemPage_CHK)
        Me.GroupBox1.Controls.Add(Me.SF_ShowDiscountColumn)
        Me.GroupBox1.Controls.Add(Me.PreviewSalesInvoice_CHK)
        Me.GroupBox1.Controls.Add(Me.PrintSaleInvoice_CHK)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(833, 333)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel1)
        Me.GroupBox11.Controls.Add(Me.DayClosingCHK)
        Me.GroupBox11.Location = New System.Drawing.Point(413, 146)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(205, 135)
        Me.GroupBox11.TabIndex = 56
        Me.GroupBox11.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.SaleDate_DTP)
        Me.Panel1.Controls.Add(Me.SaleDate_LBL)
        Me.Panel1.Location = New System.Drawing.Point(12, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(187, 80)
        Me.Panel1.TabIndex = 56
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(7, 44)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(170, 29)
        Me.Button3.TabIndex = 47
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'SaleDate_DTP
        '
        Me.SaleDate_DTP.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.SaleDate_DTP.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.SaleDate_DTP.Location = New System.Drawing.Point(66, 12)
        Me.SaleDate_DTP.Name = "SaleDate_DTP"
        Me.SaleDate_DTP.Size = New System.Drawing.Size(112, 20)
        Me.SaleDate_DTP.TabIndex = 45
        '
        'SaleDate_LBL
        '
        Me.SaleDate_LBL.AutoSize = True
        Me.SaleDate_LBL.Location = New System.Drawing.Point(3, 16)
        Me.SaleDate_LBL.Name = "SaleDate_LBL"
        Me.SaleDate_LBL.Size = New System.Drawing.Size(57, 13)
        Me.SaleDate_LBL.TabIndex = 46
        Me.SaleDate_LBL.Text = "Sale Date:"
        '
        'DayClosingCHK
        '
        Me.DayClosingCHK.Location = New System.Drawing.Point(10, 19)
        Me.DayClosingCHK.Name = "DayClosingCHK"
        Me.DayClosingCHK.Size = New System.Drawing.Size(144, 24)
        Me.DayClosingCHK.TabIndex = 55
        Me.DayClosingCHK.Text = "Enable Day Closing"
        Me.DayClosingCHK.UseVisualStyleBackColor = True
        '
        'TableSystem_CHK
        '
        Me.TableSystem_CHK.AutoSize = True
        Me.TableSystem_CHK.Location = New System.Drawing.Point(196, 215)
        Me.TableSystem_CHK.Name = "TableSystem_CHK"
        Me.TableSystem_CHK.Size = New System.Drawing.Size(132, 17)
        Me.TableSystem_CHK.TabIndex = 0
        Me.TableSystem_CHK.Text = "Table System Enabled"
        Me.TableSystem_CHK.UseVisualStyleBackColor = True
        '
        'Retail_CHK
        '
        Me.Retail_CHK.AutoSize = True
        Me.Retail_CHK.Location = New System.Drawing.Point(196, 176)
        Me.Retail_CHK.Name = "Retail_CHK"
        Me.Retail_CHK.Size = New System.Drawing.Size(137, 17)
        Me.Retail_CHK.TabIndex = 54
        Me.Retail_CHK.Text = "Show Retail/wholeSale"
        Me.Retail_CHK.UseVisualStyleBackColor = True
        Me.Retail_CHK.Visible = False
        '
        'ShowTax_CHK
        '
        Me.ShowTax_CHK.Location = New System.Drawing.Point(196, 18)
        Me.ShowTax_CHK.Name = "ShowTax_CHK"
        Me.ShowTax_CHK.Size = New System.Drawing.Size(144, 24)
        Me.ShowTax_CHK.TabIndex = 53
        Me.ShowTax_CHK.Text = "Show Tax Column"
        Me.ShowTax_CHK.UseVisualStyleBackColor = True
        '
        'Copies2_NUD
        '
        Me.Copies2_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copies2_NUD.Location = New System.Drawing.Point(670, 36)
        Me.Copies2_NUD.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Copies2_NUD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Copies2_NUD.Name = "Copies2_NUD"
        Me.Copies2_NUD.Size = New System.Drawing.Size(36, 26)
        Me.Copies2_NUD.TabIndex = 52
        Me.Copies2_NUD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Copies2_NUD.Visible = False
        '
        'Copies3_NUD
        '
        Me.Copies3_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copies3_NUD.Location = New System.Drawing.Point(670, 88)
        Me.Copies3_NUD.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Copies3_NUD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Copies3_NUD.Name = "Copies3_NUD"
        Me.Copies3_NUD.Size = New System.Drawing.Size(36, 26)
        Me.Copies3_NUD.TabIndex = 51
        Me.Copies3_NUD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Copies3_NUD.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(669, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Copies"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(669, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Copies"
        Me.Label2.Visible = False
        '
        'LastClosing_LBL
        '
        Me.LastClosing_LBL.AutoSize = True
        Me.LastClosing_LBL.Location = New System.Drawing.Point(14, 268)
        Me.LastClosing_LBL.Name = "LastClosing_LBL"
        Me.LastClosing_LBL.Size = New System.Drawing.Size(133, 13)
        Me.LastClosing_LBL.TabIndex = 44
        Me.LastClosing_LBL.Text = "Today Working Started At:"
        Me.LastClosing_LBL.Visible = False
        '
        'LastClosing_DTP
        '
        Me.LastClosing_DTP.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.LastClosing_DTP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.LastClosing_DTP.Location = New System.Drawing.Point(14, 287)
        Me.LastClosing_DTP.Name = "LastClosing_DTP"
        Me.LastClosing_DTP.Size = New System.Drawing.Size(156, 20)
        Me.LastClosing_DTP.TabIndex = 43
        Me.LastClosing_DTP.Visible = False
        '
        'NetworkPrinter3_LBL
        '
        Me.NetworkPrinter3_LBL.AutoSize = True
        Me.NetworkPrinter3_LBL.Location = New System.Drawing.Point(412, 72)
        Me.NetworkPrinter3_LBL.Name = "NetworkPrinter3_LBL"
        Me.NetworkPrinter3_LBL.Size = New System.Drawing.Size(55, 13)
        Me.NetworkPrinter3_LBL.TabIndex = 42
        Me.NetworkPrinter3_LBL.Text = "3rd Printer"
        Me.NetworkPrinter3_LBL.Visible = False
        '
        'NetworkPrinter2_LBL
        '
        Me.NetworkPrinter2_LBL.AutoSize = True
        Me.NetworkPrinter2_LBL.Location = New System.Drawing.Point(412, 21)
        Me.NetworkPrinter2_LBL.Name = "NetworkPrinter2_LBL"
        Me.NetworkPrinter2_LBL.Size = New System.Drawing.Size(53, 13)
        Me.NetworkPrinter2_LBL.TabIndex = 41
        Me.NetworkPrinter2_LBL.Text = "A4 Printer"
        '
        'Printer2_TXT
        '
        Me.Printer2_TXT.Location = New System.Drawing.Point(413, 40)
        Me.Printer2_TXT.Name = "Printer2_TXT"
        Me.Printer2_TXT.Size = New System.Drawing.Size(251, 20)
        Me.Printer2_TXT.TabIndex = 40
        '
        'Printer3_TXT
        '
        Me.Printer3_TXT.Location = New System.Drawing.Point(413, 88)
        Me.Printer3_TXT.Name = "Printer3_TXT"
        Me.Printer3_TXT.Size = New System.Drawing.Size(251, 20)
        Me.Printer3_TXT.TabIndex = 39
        Me.Printer3_TXT.Visible = False
        '
        'IMEI_CHK
        '
        Me.IMEI_CHK.Location = New System.Drawing.Point(196, 146)
        Me.IMEI_CHK.Name = "IMEI_CHK"
        Me.IMEI_CHK.Size = New System.Drawing.Size(170, 24)
        Me.IMEI_CHK.TabIndex = 38
        Me.IMEI_CHK.Text = "Serial # System"
        Me.IMEI_CHK.UseVisualStyleBackColor = True
        '
        'showPacking_CHK
        '
        Me.showPacking_CHK.Location = New System.Drawing.Point(196, 116)
        Me.showPacking_CHK.Name = "showPacking_CHK"
        Me.showPacking_CHK.Size = New System.Drawing.Size(144, 24)
        Me.showPacking_CHK.TabIndex = 37
        Me.showPacking_CHK.Text = "Show Packing Panel"
        Me.showPacking_CHK.UseVisualStyleBackColor = True
        '
        'ShowItemPage_CHK
        '
        Me.ShowItemPage_CHK.Location = New System.Drawing.Point(196, 86)
        Me.ShowItemPage_CHK.Name = "ShowItemPage_CHK"
        Me.ShowItemPage_CHK.Size = New System.Drawing.Size(144, 24)
        Me.ShowItemPage_CHK.TabIndex = 36
        Me.ShowItemPage_CHK.Text = "Show Items Page"
        Me.ShowItemPage_CHK.UseVisualStyleBackColor = True
        '
        'SF_ShowDiscountColumn
        '
        Me.SF_ShowDiscountColumn.Location = New System.Drawing.Point(196, 56)
        Me.SF_ShowDiscountColumn.Name = "SF_ShowDiscountColumn"
        Me.SF_ShowDiscountColumn.Size = New System.Drawing.Size(144, 24)
        Me.SF_ShowDiscountColumn.TabIndex = 35
        Me.SF_ShowDiscountColumn.Text = "Show Discount Column"
        Me.SF_ShowDiscountColumn.UseVisualStyleBackColor = True
        '
        'PrintSaleInvoice_CHK
        '
        Me.PrintSaleInvoice_CHK.Location = New System.Drawing.Point(16, 19)
        Me.PrintSaleInvoice_CHK.Name = "PrintSaleInvoice_CHK"
        Me.PrintSaleInvoice_CHK.Size = New System.Drawing.Size(154, 24)
        Me.PrintSaleInvoice_CHK.TabIndex = 33
        Me.PrintSaleInvoice_CHK.Text = "Print Sale Invoice"
        Me.PrintSaleInvoice_CHK.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 44)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(865, 355)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Button Size"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Currency_GB)
        Me.GroupBox2.Controls.Add(Me.Item_GB)
        Me.GroupBox2.Controls.Add(Me.Category_GB)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(807, 343)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'Currency_GB
        '
        Me.Currency_GB.Controls.Add(Me.GroupBox3)
        Me.Currency_GB.Controls.Add(Me.H3_LBL)
        Me.Currency_GB.Controls.Add(Me.W3_LBL)
        Me.Currency_GB.Controls.Add(Me.btnCurrency)
        Me.Currency_GB.Controls.Add(Me.SF_CurrencyBtn_Width_NUD)
        Me.Currency_GB.Controls.Add(Me.SF_CurrencyBtn_Height_NUD)
        Me.Currency_GB.Location = New System.Drawing.Point(470, 21)
        Me.Currency_GB.Name = "Currency_GB"
        Me.Currency_GB.Size = New System.Drawing.Size(345, 238)
        Me.Currency_GB.TabIndex = 60
        Me.Currency_GB.TabStop = False
        Me.Currency_GB.Text = "Currency Button"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.SF_DisplayCustNoteCheckBox)
        Me.GroupBox3.Controls.Add(Me.Config_IDTextBox)
        Me.GroupBox3.Controls.Add(Me.SF_EnableSaleBonusPointsCheckBox)
        Me.GroupBox3.Controls.Add(Me.Config_ActiveCheckBox)
        Me.GroupBox3.Controls.Add(Config_IDLabel)
        Me.GroupBox3.Controls.Add(Me.SF_DisplayCustCreditLimitCheckBox)
        Me.GroupBox3.Controls.Add(Me.SF_DisplayCustAddressCheckBox)
        Me.GroupBox3.Location = New System.Drawing.Point(111, 91)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(214, 123)
        Me.GroupBox3.TabIndex = 61
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GroupBox3"
        Me.GroupBox3.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 13
        '
        'SF_DisplayCustNoteCheckBox
        '
        Me.SF_DisplayCustNoteCheckBox.Location = New System.Drawing.Point(24, 0)
        Me.SF_DisplayCustNoteCheckBox.Name = "SF_DisplayCustNoteCheckBox"
        Me.SF_DisplayCustNoteCheckBox.Size = New System.Drawing.Size(144, 24)
        Me.SF_DisplayCustNoteCheckBox.TabIndex = 8
        Me.SF_DisplayCustNoteCheckBox.Text = "Display Customer Notes"
        Me.SF_DisplayCustNoteCheckBox.UseVisualStyleBackColor = True
        Me.SF_DisplayCustNoteCheckBox.Visible = False
        '
        'Config_IDTextBox
        '
        Me.Config_IDTextBox.Location = New System.Drawing.Point(34, 141)
        Me.Config_IDTextBox.Name = "Config_IDTextBox"
        Me.Config_IDTextBox.Size = New System.Drawing.Size(64, 20)
        Me.Config_IDTextBox.TabIndex = 31
        Me.Config_IDTextBox.Visible = False
        '
        'SF_EnableSaleBonusPointsCheckBox
        '
        Me.SF_EnableSaleBonusPointsCheckBox.Location = New System.Drawing.Point(39, 16)
        Me.SF_EnableSaleBonusPointsCheckBox.Name = "SF_EnableSaleBonusPointsCheckBox"
        Me.SF_EnableSaleBonusPointsCheckBox.Size = New System.Drawing.Size(164, 24)
        Me.SF_EnableSaleBonusPointsCheckBox.TabIndex = 10
        Me.SF_EnableSaleBonusPointsCheckBox.Text = "Enable/Display Bonus Points"
        Me.SF_EnableSaleBonusPointsCheckBox.UseVisualStyleBackColor = True
        Me.SF_EnableSaleBonusPointsCheckBox.Visible = False
        '
        'Config_ActiveCheckBox
        '
        Me.Config_ActiveCheckBox.Location = New System.Drawing.Point(50, 86)
        Me.Config_ActiveCheckBox.Name = "Config_ActiveCheckBox"
        Me.Config_ActiveCheckBox.Size = New System.Drawing.Size(64, 24)
        Me.Config_ActiveCheckBox.TabIndex = 32
        Me.Config_ActiveCheckBox.Text = "Active"
        Me.Config_ActiveCheckBox.UseVisualStyleBackColor = True
        Me.Config_ActiveCheckBox.Visible = False
        '
        'SF_DisplayCustCreditLimitCheckBox
        '
        Me.SF_DisplayCustCreditLimitCheckBox.Location = New System.Drawing.Point(32, 56)
        Me.SF_DisplayCustCreditLimitCheckBox.Name = "SF_DisplayCustCreditLimitCheckBox"
        Me.SF_DisplayCustCreditLimitCheckBox.Size = New System.Drawing.Size(177, 24)
        Me.SF_DisplayCustCreditLimitCheckBox.TabIndex = 12
        Me.SF_DisplayCustCreditLimitCheckBox.Text = "Display Customer Credit Limit"
        Me.SF_DisplayCustCreditLimitCheckBox.UseVisualStyleBackColor = True
        Me.SF_DisplayCustCreditLimitCheckBox.Visible = False
        '
        'SF_DisplayCustAddressCheckBox
        '
        Me.SF_DisplayCustAddressCheckBox.Location = New System.Drawing.Point(44, 39)
        Me.SF_DisplayCustAddressCheckBox.Name = "SF_DisplayCustAddressCheckBox"
        Me.SF_DisplayCustAddressCheckBox.Size = New System.Drawing.Size(153, 24)
        Me.SF_DisplayCustAddressCheckBox.TabIndex = 6
        Me.SF_DisplayCustAddressCheckBox.Text = "Display Customer Address"
        Me.SF_DisplayCustAddressCheckBox.UseVisualStyleBackColor = True
        Me.SF_DisplayCustAddressCheckBox.Visible = False
        '
        'H3_LBL
        '
        Me.H3_LBL.AutoSize = True
        Me.H3_LBL.Location = New System.Drawing.Point(108, 26)
        Me.H3_LBL.Name = "H3_LBL"
        Me.H3_LBL.Size = New System.Drawing.Size(38, 13)
        Me.H3_LBL.TabIndex = 60
        Me.H3_LBL.Text = "Height"
        '
        'W3_LBL
        '
        Me.W3_LBL.AutoSize = True
        Me.W3_LBL.Location = New System.Drawing.Point(17, 26)
        Me.W3_LBL.Name = "W3_LBL"
        Me.W3_LBL.Size = New System.Drawing.Size(35, 13)
        Me.W3_LBL.TabIndex = 59
        Me.W3_LBL.Text = "Width"
        '
        'btnCurrency
        '
        Me.btnCurrency.Location = New System.Drawing.Point(9, 91)
        Me.btnCurrency.Name = "btnCurrency"
        Me.btnCurrency.Size = New System.Drawing.Size(86, 62)
        Me.btnCurrency.TabIndex = 57
        Me.btnCurrency.UseVisualStyleBackColor = True
        '
        'SF_CurrencyBtn_Width_NUD
        '
        Me.SF_CurrencyBtn_Width_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_CurrencyBtn_Width_NUD.Location = New System.Drawing.Point(20, 42)
        Me.SF_CurrencyBtn_Width_NUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.SF_CurrencyBtn_Width_NUD.Name = "SF_CurrencyBtn_Width_NUD"
        Me.SF_CurrencyBtn_Width_NUD.Size = New System.Drawing.Size(75, 38)
        Me.SF_CurrencyBtn_Width_NUD.TabIndex = 22
        '
        'SF_CurrencyBtn_Height_NUD
        '
        Me.SF_CurrencyBtn_Height_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_CurrencyBtn_Height_NUD.Location = New System.Drawing.Point(111, 42)
        Me.SF_CurrencyBtn_Height_NUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.SF_CurrencyBtn_Height_NUD.Name = "SF_CurrencyBtn_Height_NUD"
        Me.SF_CurrencyBtn_Height_NUD.Size = New System.Drawing.Size(75, 38)
        Me.SF_CurrencyBtn_Height_NUD.TabIndex = 24
        '
        'Item_GB
        '
        Me.Item_GB.Controls.Add(Me.Button2)
        Me.Item_GB.Controls.Add(Me.H2_LBL)
        Me.Item_GB.Controls.Add(Me.W2_LBL)
        Me.Item_GB.Controls.Add(Me.btnItem)
        Me.Item_GB.Controls.Add(Me.ItemBtnHeight_NUD)
        Me.Item_GB.Controls.Add(Me.ItemBtnWidth_NUD)
        Me.Item_GB.Location = New System.Drawing.Point(238, 21)
        Me.Item_GB.Name = "Item_GB"
        Me.Item_GB.Size = New System.Drawing.Size(226, 238)
        Me.Item_GB.TabIndex = 59
        Me.Item_GB.TabStop = False
        Me.Item_GB.Text = "Item Button :"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 26)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 27)
        Me.Button2.TabIndex = 62
        Me.Button2.Text = "Font"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'H2_LBL
        '
        Me.H2_LBL.AutoSize = True
        Me.H2_LBL.Location = New System.Drawing.Point(109, 56)
        Me.H2_LBL.Name = "H2_LBL"
        Me.H2_LBL.Size = New System.Drawing.Size(38, 13)
        Me.H2_LBL.TabIndex = 60
        Me.H2_LBL.Text = "Height"
        '
        'W2_LBL
        '
        Me.W2_LBL.AutoSize = True
        Me.W2_LBL.Location = New System.Drawing.Point(18, 56)
        Me.W2_LBL.Name = "W2_LBL"
        Me.W2_LBL.Size = New System.Drawing.Size(35, 13)
        Me.W2_LBL.TabIndex = 59
        Me.W2_LBL.Text = "Width"
        '
        'btnItem
        '
        Me.btnItem.Location = New System.Drawing.Point(9, 125)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(86, 62)
        Me.btnItem.TabIndex = 56
        Me.btnItem.UseVisualStyleBackColor = True
        '
        'ItemBtnHeight_NUD
        '
        Me.ItemBtnHeight_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemBtnHeight_NUD.Location = New System.Drawing.Point(112, 72)
        Me.ItemBtnHeight_NUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.ItemBtnHeight_NUD.Name = "ItemBtnHeight_NUD"
        Me.ItemBtnHeight_NUD.Size = New System.Drawing.Size(75, 38)
        Me.ItemBtnHeight_NUD.TabIndex = 20
        '
        'ItemBtnWidth_NUD
        '
        Me.ItemBtnWidth_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemBtnWidth_NUD.Location = New System.Drawing.Point(18, 72)
        Me.ItemBtnWidth_NUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.ItemBtnWidth_NUD.Name = "ItemBtnWidth_NUD"
        Me.ItemBtnWidth_NUD.Size = New System.Drawing.Size(75, 38)
        Me.ItemBtnWidth_NUD.TabIndex = 18
        '
        'Category_GB
        '
        Me.Category_GB.Controls.Add(Me.Button1)
        Me.Category_GB.Controls.Add(Me.H1_LBL)
        Me.Category_GB.Controls.Add(Me.W1_LBL)
        Me.Category_GB.Controls.Add(Me.btnCategory)
        Me.Category_GB.Controls.Add(Width_LBL)
        Me.Category_GB.Controls.Add(Me.CatBtnWidth_NUD)
        Me.Category_GB.Controls.Add(Me.CatBtnHeight_NUD)
        Me.Category_GB.Location = New System.Drawing.Point(14, 21)
        Me.Category_GB.Name = "Category_GB"
        Me.Category_GB.Size = New System.Drawing.Size(215, 238)
        Me.Category_GB.TabIndex = 58
        Me.Category_GB.TabStop = False
        Me.Category_GB.Text = "Category Button"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 27)
        Me.Button1.TabIndex = 61
        Me.Button1.Text = "Font"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'H1_LBL
        '
        Me.H1_LBL.AutoSize = True
        Me.H1_LBL.Location = New System.Drawing.Point(102, 56)
        Me.H1_LBL.Name = "H1_LBL"
        Me.H1_LBL.Size = New System.Drawing.Size(38, 13)
        Me.H1_LBL.TabIndex = 58
        Me.H1_LBL.Text = "Height"
        '
        'W1_LBL
        '
        Me.W1_LBL.AutoSize = True
        Me.W1_LBL.Location = New System.Drawing.Point(11, 56)
        Me.W1_LBL.Name = "W1_LBL"
        Me.W1_LBL.Size = New System.Drawing.Size(35, 13)
        Me.W1_LBL.TabIndex = 57
        Me.W1_LBL.Text = "Width"
        '
        'btnCategory
        '
        Me.btnCategory.Location = New System.Drawing.Point(9, 125)
        Me.btnCategory.Name = "btnCategory"
        Me.btnCategory.Size = New System.Drawing.Size(86, 62)
        Me.btnCategory.TabIndex = 55
        Me.btnCategory.UseVisualStyleBackColor = True
        '
        'CatBtnWidth_NUD
        '
        Me.CatBtnWidth_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatBtnWidth_NUD.Location = New System.Drawing.Point(14, 72)
        Me.CatBtnWidth_NUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.CatBtnWidth_NUD.Name = "CatBtnWidth_NUD"
        Me.CatBtnWidth_NUD.Size = New System.Drawing.Size(75, 38)
        Me.CatBtnWidth_NUD.TabIndex = 14
        '
        'CatBtnHeight_NUD
        '
        Me.CatBtnHeight_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatBtnHeight_NUD.Location = New System.Drawing.Point(105, 72)
        Me.CatBtnHeight_NUD.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.CatBtnHeight_NUD.Name = "CatBtnHeight_NUD"
        Me.CatBtnHeight_NUD.Size = New System.Drawing.Size(75, 38)
        Me.CatBtnHeight_NUD.TabIndex = 16
        '
        'tp_System
        '
        Me.tp_System.Controls.Add(Me.GroupBox6)
        Me.tp_System.Location = New System.Drawing.Point(4, 44)
        Me.tp_System.Name = "tp_System"
        Me.tp_System.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_System.Size = New System.Drawing.Size(865, 355)
        Me.tp_System.TabIndex = 1
        Me.tp_System.Text = "System"
        Me.tp_System.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Location = New System.Drawing.Point(13, 11)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(839, 255)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        '
        'tp_Email
        '
        Me.tp_Email.Controls.Add(Me.GroupBox5)
        Me.tp_Email.Controls.Add(Me.GroupBox7)
        Me.tp_Email.Location = New System.Drawing.Point(4, 44)
        Me.tp_Email.Name = "tp_Email"
        Me.tp_Email.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Email.Size = New System.Drawing.Size(865, 355)
        Me.tp_Email.TabIndex = 2
        Me.tp_Email.Text = "Email/SMS"
        Me.tp_Email.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.SMSes_LBL)
        Me.GroupBox5.Controls.Add(Me.SMS_TXT)
        Me.GroupBox5.Controls.Add(Me.Characters_LBL)
        Me.GroupBox5.Location = New System.Drawing.Point(442, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(403, 250)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "SMS"
        '
        'SMSes_LBL
        '
        Me.SMSes_LBL.Location = New System.Drawing.Point(353, 227)
        Me.SMSes_LBL.Name = "SMSes_LBL"
        Me.SMSes_LBL.Size = New System.Drawing.Size(39, 13)
        Me.SMSes_LBL.TabIndex = 4
        '
        'SMS_TXT
        '
        Me.SMS_TXT.Location = New System.Drawing.Point(12, 59)
        Me.SMS_TXT.Multiline = True
        Me.SMS_TXT.Name = "SMS_TXT"
        Me.SMS_TXT.Size = New System.Drawing.Size(380, 161)
        Me.SMS_TXT.TabIndex = 3
        '
        'Characters_LBL
        '
        Me.Characters_LBL.Location = New System.Drawing.Point(16, 227)
        Me.Characters_LBL.Name = "Characters_LBL"
        Me.Characters_LBL.Size = New System.Drawing.Size(68, 12)
        Me.Characters_LBL.TabIndex = 2
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkEmail_Enabled)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 13)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(410, 364)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Visible = False
        '
        'chkEmail_Enabled
        '
        Me.chkEmail_Enabled.Location = New System.Drawing.Point(14, 19)
        Me.chkEmail_Enabled.Name = "chkEmail_Enabled"
        Me.chkEmail_Enabled.Size = New System.Drawing.Size(197, 24)
        Me.chkEmail_Enabled.TabIndex = 62
        Me.chkEmail_Enabled.Text = "Email System Enabled"
        Me.chkEmail_Enabled.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Label10)
        Me.GroupBox9.Controls.Add(Me.txtEmail_CC)
        Me.GroupBox9.Controls.Add(Label9)
        Me.GroupBox9.Controls.Add(Me.txtEmail_From)
        Me.GroupBox9.Location = New System.Drawing.Point(14, 224)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(381, 128)
        Me.GroupBox9.TabIndex = 61
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Email Sending"
        '
        'txtEmail_CC
        '
        Me.txtEmail_CC.Location = New System.Drawing.Point(128, 65)
        Me.txtEmail_CC.Name = "txtEmail_CC"
        Me.txtEmail_CC.Size = New System.Drawing.Size(229, 20)
        Me.txtEmail_CC.TabIndex = 59
        '
        'txtEmail_From
        '
        Me.txtEmail_From.Location = New System.Drawing.Point(128, 30)
        Me.txtEmail_From.Name = "txtEmail_From"
        Me.txtEmail_From.Size = New System.Drawing.Size(229, 20)
        Me.txtEmail_From.TabIndex = 56
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Label8)
        Me.GroupBox8.Controls.Add(Me.txtEmail_Password)
        Me.GroupBox8.Controls.Add(Label7)
        Me.GroupBox8.Controls.Add(Me.txtEmail_Username)
        Me.GroupBox8.Controls.Add(Label6)
        Me.GroupBox8.Controls.Add(Me.txtEmail_SMTPServer)
        Me.GroupBox8.Location = New System.Drawing.Point(14, 58)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(381, 135)
        Me.GroupBox8.TabIndex = 58
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Server"
        '
        'txtEmail_Password
        '
        Me.txtEmail_Password.Location = New System.Drawing.Point(128, 96)
        Me.txtEmail_Password.Name = "txtEmail_Password"
        Me.txtEmail_Password.Size = New System.Drawing.Size(229, 20)
        Me.txtEmail_Password.TabIndex = 54
        '
        'txtEmail_Username
        '
        Me.txtEmail_Username.Location = New System.Drawing.Point(128, 61)
        Me.txtEmail_Username.Name = "txtEmail_Username"
        Me.txtEmail_Username.Size = New System.Drawing.Size(229, 20)
        Me.txtEmail_Username.TabIndex = 52
        '
        'txtEmail_SMTPServer
        '
        Me.txtEmail_SMTPServer.Location = New System.Drawing.Point(128, 26)
        Me.txtEmail_SMTPServer.Name = "txtEmail_SMTPServer"
        Me.txtEmail_SMTPServer.Size = New System.Drawing.Size(229, 20)
        Me.txtEmail_SMTPServer.TabIndex = 0
        '
        'tp_Login
        '
        Me.tp_Login.Controls.Add(Me.GroupBox4)
        Me.tp_Login.Location = New System.Drawing.Point(4, 44)
        Me.tp_Login.Name = "tp_Login"
        Me.tp_Login.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Login.Size = New System.Drawing.Size(865, 355)
        Me.tp_Login.TabIndex = 3
        Me.tp_Login.Text = "Login"
        Me.tp_Login.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.UserList_CHK)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(829, 357)
        Me.GroupBox4.TabIndex = 63
        Me.GroupBox4.TabStop = False
        '
        'UserList_CHK
        '
        Me.UserList_CHK.Location = New System.Drawing.Point(34, 43)
        Me.UserList_CHK.Name = "UserList_CHK"
        Me.UserList_CHK.Size = New System.Drawing.Size(197, 24)
        Me.UserList_CHK.TabIndex = 64
        Me.UserList_CHK.Text = "User List"
        Me.UserList_CHK.UseVisualStyleBackColor = True
        '
        'tp_Printers
        '
        Me.tp_Printers.Controls.Add(Me.GroupBox10)
        Me.tp_Printers.Location = New System.Drawing.Point(4, 44)
        Me.tp_Printers.Name = "tp_Printers"
        Me.tp_Printers.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_Printers.Size = New System.Drawing.Size(865, 355)
        Me.tp_Printers.TabIndex = 4
        Me.tp_Printers.Text = "Additional Printers  طابعات إضافية"
        Me.tp_Printers.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.Printers_DGV)
        Me.GroupBox10.Location = New System.Drawing.Point(17, 17)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(830, 315)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        '
        'Printers_DGV
        '
        Me.Printers_DGV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Printers_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Printers_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Printers_DGV.GridColor = System.Drawing.Color.White
        Me.Printers_DGV.Location = New System.Drawing.Point(21, 30)
        Me.Printers_DGV.Name = "Printers_DGV"
        Me.Printers_DGV.RowHeadersVisible = False
        Me.Printers_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Printers_DGV.Size = New System.Drawing.Size(787, 266)
        Me.Printers_DGV.TabIndex = 1
        '
        'BN
        '
        Me.BN.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BN.CountItem = Me.BindingNavigatorCountItem
        Me.BN.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BN.Location = New System.Drawing.Point(0, 0)
        Me.BN.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BN.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BN.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BN.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BN.Name = "BN"
        Me.BN.PositionItem = Me.BindingNavigatorPositionItem
        Me.BN.Size = New System.Drawing.Size(769, 25)
        Me.BN.TabIndex = 38
        Me.BN.Text = "BindingNavigator1"
        Me.BN.Visible = False
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'StartingBillNumLBL
        '
        Me.StartingBillNumLBL.AutoSize = True
        Me.StartingBillNumLBL.Location = New System.Drawing.Point(13, 104)
        Me.StartingBillNumLBL.Name = "StartingBillNumLBL"
        Me.StartingBillNumLBL.Size = New System.Drawing.Size(69, 13)
        Me.StartingBillNumLBL.TabIndex = 58
        Me.StartingBillNumLBL.Text = "Starting Bill #"
        '
        'StartingBillNumNUD
        '
        Me.StartingBillNumNUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartingBillNumNUD.Location = New System.Drawing.Point(17, 120)
        Me.StartingBillNumNUD.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.StartingBillNumNUD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StartingBillNumNUD.Name = "StartingBillNumNUD"
        Me.StartingBillNumNUD.Size = New System.Drawing.Size(120, 26)
        Me.StartingBillNumNUD.TabIndex = 59
        Me.StartingBillNumNUD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label3.Location = New System.Drawing.Point(14, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 44)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "It will be effective only if Database is empty."
        '
        'frmConfig2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 478)
        Me.Controls.Add(Me.BN)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConfig2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration"
        Me.TabControl1.ResumeLayout(False)
        Me.tp_Sale.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Copies2_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Copies3_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Currency_GB.ResumeLayout(False)
        Me.Currency_GB.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.SF_CurrencyBtn_Width_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SF_CurrencyBtn_Height_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Item_GB.ResumeLayout(False)
        Me.Item_GB.PerformLayout()
        CType(Me.ItemBtnHeight_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemBtnWidth_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Category_GB.ResumeLayout(False)
        Me.Category_GB.PerformLayout()
        CType(Me.CatBtnWidth_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CatBtnHeight_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp_System.ResumeLayout(False)
        Me.tp_Email.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.tp_Login.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.tp_Printers.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.Printers_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BN.ResumeLayout(False)
        Me.BN.PerformLayout()
        CType(Me.StartingBillNumNUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PreviewSalesInvoice_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tp_System As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableSystem_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents tp_Sale As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tp_Email As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEmail_Enabled As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEmail_CC As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail_From As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEmail_Password As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail_Username As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail_SMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents PrintSaleInvoice_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents BN As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SF_ShowDiscountColumn As System.Windows.Forms.CheckBox
    Friend WithEvents showPacking_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents ShowItemPage_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents IMEI_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents NetworkPrinter3_LBL As System.Windows.Forms.Label
    Friend WithEvents NetworkPrinter2_LBL As System.Windows.Forms.Label
    Friend WithEvents Printer2_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Printer3_TXT As System.Windows.Forms.TextBox
    Friend WithEvents tp_Login As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents UserList_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents LastClosing_LBL As System.Windows.Forms.Label
    Friend WithEvents LastClosing_DTP As System.Windows.Forms.DateTimePicker
    Friend WithEvents SaleDate_LBL As System.Windows.Forms.Label
    Friend WithEvents SaleDate_DTP As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents SMSes_LBL As System.Windows.Forms.Label
    Friend WithEvents SMS_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Characters_LBL As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Copies2_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Copies3_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents tp_Printers As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Printers_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents ShowTax_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents Retail_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Currency_GB As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SF_DisplayCustNoteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Config_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SF_EnableSaleBonusPointsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Config_ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SF_DisplayCustCreditLimitCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SF_DisplayCustAddressCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents H3_LBL As System.Windows.Forms.Label
    Friend WithEvents W3_LBL As System.Windows.Forms.Label
    Friend WithEvents btnCurrency As System.Windows.Forms.Button
    Friend WithEvents SF_CurrencyBtn_Width_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents SF_CurrencyBtn_Height_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Item_GB As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents H2_LBL As System.Windows.Forms.Label
    Friend WithEvents W2_LBL As System.Windows.Forms.Label
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents ItemBtnHeight_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents ItemBtnWidth_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Category_GB As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents H1_LBL As System.Windows.Forms.Label
    Friend WithEvents W1_LBL As System.Windows.Forms.Label
    Friend WithEvents btnCategory As System.Windows.Forms.Button
    Friend WithEvents CatBtnWidth_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents CatBtnHeight_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents DayClosingCHK As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents StartingBillNumNUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents StartingBillNumLBL As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
