<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupplierFRM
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtCust_Note = New System.Windows.Forms.TextBox()
        Me.chkCust_SendEmail = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbHA_ID = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtCust_CreditLimit = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbCustType_ID = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Save_BTN = New System.Windows.Forms.Button()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Exit2_BTN = New System.Windows.Forms.Button()
        Me.SaveCustTab_BTN = New System.Windows.Forms.Button()
        Me.Customer_GB = New System.Windows.Forms.GroupBox()
        Me.PK_TXT = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Remarks_TXT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tag_TXT = New System.Windows.Forms.TextBox()
        Me.City_LBL = New System.Windows.Forms.Label()
        Me.Email_LBL = New System.Windows.Forms.Label()
        Me.City_TXT = New System.Windows.Forms.TextBox()
        Me.lblCust_ID = New System.Windows.Forms.Label()
        Me.Name_LBL = New System.Windows.Forms.Label()
        Me.Email_TXT = New System.Windows.Forms.TextBox()
        Me.Name_TXT = New System.Windows.Forms.TextBox()
        Me.AcNum_LBL = New System.Windows.Forms.Label()
        Me.Address_LBL = New System.Windows.Forms.Label()
        Me.txtCust_Account = New System.Windows.Forms.TextBox()
        Me.Address_TXT = New System.Windows.Forms.TextBox()
        Me.Cell_TXT = New System.Windows.Forms.TextBox()
        Me.CellPhone_LBL = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ClearFilter_BTN = New System.Windows.Forms.Button()
        Me.ProdSearch_LBL = New System.Windows.Forms.Label()
        Me.SearchCell_TXT = New System.Windows.Forms.TextBox()
        Me.BarcodeSearch_LBL = New System.Windows.Forms.Label()
        Me.SearchName_TXT = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Cust_DGV = New System.Windows.Forms.DataGridView()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Customer_GB.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Cust_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtCust_Note)
        Me.GroupBox5.Location = New System.Drawing.Point(177, 525)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(48, 27)
        Me.GroupBox5.TabIndex = 98
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Notes"
        Me.GroupBox5.Visible = False
        '
        'txtCust_Note
        '
        Me.txtCust_Note.Location = New System.Drawing.Point(13, 33)
        Me.txtCust_Note.Multiline = True
        Me.txtCust_Note.Name = "txtCust_Note"
        Me.txtCust_Note.Size = New System.Drawing.Size(288, 142)
        Me.txtCust_Note.TabIndex = 0
        '
        'chkCust_SendEmail
        '
        Me.chkCust_SendEmail.AutoSize = True
        Me.chkCust_SendEmail.Location = New System.Drawing.Point(23, 175)
        Me.chkCust_SendEmail.Name = "chkCust_SendEmail"
        Me.chkCust_SendEmail.Size = New System.Drawing.Size(142, 17)
        Me.chkCust_SendEmail.TabIndex = 7
        Me.chkCust_SendEmail.Text = "Send Promotional Emails"
        Me.chkCust_SendEmail.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(169, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "How did customer hear about us ?"
        '
        'cmbHA_ID
        '
        Me.cmbHA_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHA_ID.FormattingEnabled = True
        Me.cmbHA_ID.Location = New System.Drawing.Point(11, 145)
        Me.cmbHA_ID.Name = "cmbHA_ID"
        Me.cmbHA_ID.Size = New System.Drawing.Size(288, 21)
        Me.cmbHA_ID.TabIndex = 5
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(23, 198)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(142, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "Send Promotional Emails"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtCust_CreditLimit
        '
        Me.txtCust_CreditLimit.Location = New System.Drawing.Point(115, 89)
        Me.txtCust_CreditLimit.Name = "txtCust_CreditLimit"
        Me.txtCust_CreditLimit.Size = New System.Drawing.Size(97, 20)
        Me.txtCust_CreditLimit.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 13)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Credit Limit"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Customer Type"
        '
        'cmbCustType_ID
        '
        Me.cmbCustType_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustType_ID.FormattingEnabled = True
        Me.cmbCustType_ID.Location = New System.Drawing.Point(11, 44)
        Me.cmbCustType_ID.Name = "cmbCustType_ID"
        Me.cmbCustType_ID.Size = New System.Drawing.Size(288, 21)
        Me.cmbCustType_ID.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtCust_CreditLimit)
        Me.GroupBox4.Controls.Add(Me.chkCust_SendEmail)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.cmbHA_ID)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.cmbCustType_ID)
        Me.GroupBox4.Location = New System.Drawing.Point(48, 521)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(56, 26)
        Me.GroupBox4.TabIndex = 97
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Misc"
        Me.GroupBox4.Visible = False
        '
        'Save_BTN
        '
        Me.Save_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_BTN.Location = New System.Drawing.Point(360, 438)
        Me.Save_BTN.Name = "Save_BTN"
        Me.Save_BTN.Size = New System.Drawing.Size(108, 46)
        Me.Save_BTN.TabIndex = 93
        Me.Save_BTN.Text = "Save"
        Me.Save_BTN.UseVisualStyleBackColor = True
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_BTN.Location = New System.Drawing.Point(495, 438)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(108, 46)
        Me.Exit_BTN.TabIndex = 92
        Me.Exit_BTN.Text = "Exit"
        Me.Exit_BTN.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.ItemSize = New System.Drawing.Size(81, 48)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(592, 444)
        Me.TabControl1.TabIndex = 100
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Exit2_BTN)
        Me.TabPage1.Controls.Add(Me.SaveCustTab_BTN)
        Me.TabPage1.Controls.Add(Me.Customer_GB)
        Me.TabPage1.Location = New System.Drawing.Point(4, 52)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(584, 388)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "New"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Exit2_BTN
        '
        Me.Exit2_BTN.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Exit2_BTN.Location = New System.Drawing.Point(458, 322)
        Me.Exit2_BTN.Name = "Exit2_BTN"
        Me.Exit2_BTN.Size = New System.Drawing.Size(108, 46)
        Me.Exit2_BTN.TabIndex = 102
        Me.Exit2_BTN.Text = "Exit"
        Me.Exit2_BTN.UseVisualStyleBackColor = True
        '
        'SaveCustTab_BTN
        '
        Me.SaveCustTab_BTN.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SaveCustTab_BTN.Enabled = False
        Me.SaveCustTab_BTN.Location = New System.Drawing.Point(332, 322)
        Me.SaveCustTab_BTN.Name = "SaveCustTab_BTN"
        Me.SaveCustTab_BTN.Size = New System.Drawing.Size(108, 46)
        Me.SaveCustTab_BTN.TabIndex = 101
        Me.SaveCustTab_BTN.Text = "Save"
        Me.SaveCustTab_BTN.UseVisualStyleBackColor = True
        '
        'Customer_GB
        '
        Me.Customer_GB.Controls.Add(Me.PK_TXT)
        Me.Customer_GB.Controls.Add(Me.Label1)
        Me.Customer_GB.Controls.Add(Me.Remarks_TXT)
        Me.Customer_GB.Controls.Add(Me.Label2)
        Me.Customer_GB.Controls.Add(Me.Tag_TXT)
        Me.Customer_GB.Controls.Add(Me.City_LBL)
        Me.Customer_GB.Controls.Add(Me.Email_LBL)
        Me.Customer_GB.Controls.Add(Me.City_TXT)
        Me.Customer_GB.Controls.Add(Me.lblCust_ID)
        Me.Customer_GB.Controls.Add(Me.Name_LBL)
        Me.Customer_GB.Controls.Add(Me.Email_TXT)
        Me.Customer_GB.Controls.Add(Me.Name_TXT)
        Me.Customer_GB.Controls.Add(Me.AcNum_LBL)
        Me.Customer_GB.Controls.Add(Me.Address_LBL)
        Me.Customer_GB.Controls.Add(Me.txtCust_Account)
        Me.Customer_GB.Controls.Add(Me.Address_TXT)
        Me.Customer_GB.Controls.Add(Me.Cell_TXT)
        Me.Customer_GB.Controls.Add(Me.CellPhone_LBL)
        Me.Customer_GB.Location = New System.Drawing.Point(15, 13)
        Me.Customer_GB.Name = "Customer_GB"
        Me.Customer_GB.Size = New System.Drawing.Size(553, 301)
        Me.Customer_GB.TabIndex = 97
        Me.Customer_GB.TabStop = False
        Me.Customer_GB.Text = "Customer"
        '
        'PK_TXT
        '
        Me.PK_TXT.Location = New System.Drawing.Point(304, 28)
        Me.PK_TXT.Name = "PK_TXT"
        Me.PK_TXT.Size = New System.Drawing.Size(67, 17)
        Me.PK_TXT.TabIndex = 28
        Me.PK_TXT.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(304, 249)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Tag"
        '
        'Remarks_TXT
        '
        Me.Remarks_TXT.Location = New System.Drawing.Point(24, 230)
        Me.Remarks_TXT.Multiline = True
        Me.Remarks_TXT.Name = "Remarks_TXT"
        Me.Remarks_TXT.Size = New System.Drawing.Size(225, 55)
        Me.Remarks_TXT.TabIndex = 23
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Remarks"
        '
        'Tag_TXT
        '
        Me.Tag_TXT.Location = New System.Drawing.Point(307, 265)
        Me.Tag_TXT.Name = "Tag_TXT"
        Me.Tag_TXT.Size = New System.Drawing.Size(225, 20)
        Me.Tag_TXT.TabIndex = 25
        '
        'City_LBL
        '
        Me.City_LBL.AutoSize = True
        Me.City_LBL.Location = New System.Drawing.Point(278, 41)
        Me.City_LBL.Name = "City_LBL"
        Me.City_LBL.Size = New System.Drawing.Size(24, 13)
        Me.City_LBL.TabIndex = 9
        Me.City_LBL.Text = "City"
        '
        'Email_LBL
        '
        Me.Email_LBL.AutoSize = True
        Me.Email_LBL.Location = New System.Drawing.Point(22, 140)
        Me.Email_LBL.Name = "Email_LBL"
        Me.Email_LBL.Size = New System.Drawing.Size(32, 13)
        Me.Email_LBL.TabIndex = 21
        Me.Email_LBL.Text = "Email"
        '
        'City_TXT
        '
        Me.City_TXT.Location = New System.Drawing.Point(281, 57)
        Me.City_TXT.Name = "City_TXT"
        Me.City_TXT.Size = New System.Drawing.Size(225, 20)
        Me.City_TXT.TabIndex = 8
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
        Me.Name_LBL.Location = New System.Drawing.Point(21, 41)
        Me.Name_LBL.Name = "Name_LBL"
        Me.Name_LBL.Size = New System.Drawing.Size(62, 13)
        Me.Name_LBL.TabIndex = 3
        Me.Name_LBL.Text = "Party Name"
        '
        'Email_TXT
        '
        Me.Email_TXT.Location = New System.Drawing.Point(24, 156)
        Me.Email_TXT.Name = "Email_TXT"
        Me.Email_TXT.Size = New System.Drawing.Size(225, 20)
        Me.Email_TXT.TabIndex = 20
        '
        'Name_TXT
        '
        Me.Name_TXT.Location = New System.Drawing.Point(24, 57)
        Me.Name_TXT.Name = "Name_TXT"
        Me.Name_TXT.Size = New System.Drawing.Size(225, 20)
        Me.Name_TXT.TabIndex = 2
        '
        'AcNum_LBL
        '
        Me.AcNum_LBL.AutoSize = True
        Me.AcNum_LBL.Location = New System.Drawing.Point(21, 25)
        Me.AcNum_LBL.Name = "AcNum_LBL"
        Me.AcNum_LBL.Size = New System.Drawing.Size(57, 13)
        Me.AcNum_LBL.TabIndex = 1
        Me.AcNum_LBL.Text = "Account #"
        Me.AcNum_LBL.Visible = False
        '
        'Address_LBL
        '
        Me.Address_LBL.AutoSize = True
        Me.Address_LBL.Location = New System.Drawing.Point(278, 94)
        Me.Address_LBL.Name = "Address_LBL"
        Me.Address_LBL.Size = New System.Drawing.Size(45, 13)
        Me.Address_LBL.TabIndex = 5
        Me.Address_LBL.Text = "Address"
        '
        'txtCust_Account
        '
        Me.txtCust_Account.Location = New System.Drawing.Point(84, 25)
        Me.txtCust_Account.Name = "txtCust_Account"
        Me.txtCust_Account.Size = New System.Drawing.Size(165, 20)
        Me.txtCust_Account.TabIndex = 0
        Me.txtCust_Account.Visible = False
        '
        'Address_TXT
        '
        Me.Address_TXT.Location = New System.Drawing.Point(281, 110)
        Me.Address_TXT.Multiline = True
        Me.Address_TXT.Name = "Address_TXT"
        Me.Address_TXT.Size = New System.Drawing.Size(225, 55)
        Me.Address_TXT.TabIndex = 4
        '
        'Cell_TXT
        '
        Me.Cell_TXT.Location = New System.Drawing.Point(24, 110)
        Me.Cell_TXT.Name = "Cell_TXT"
        Me.Cell_TXT.Size = New System.Drawing.Size(225, 20)
        Me.Cell_TXT.TabIndex = 16
        '
        'CellPhone_LBL
        '
        Me.CellPhone_LBL.AutoSize = True
        Me.CellPhone_LBL.Location = New System.Drawing.Point(21, 94)
        Me.CellPhone_LBL.Name = "CellPhone_LBL"
        Me.CellPhone_LBL.Size = New System.Drawing.Size(78, 13)
        Me.CellPhone_LBL.TabIndex = 17
        Me.CellPhone_LBL.Text = "Phone (Mobile)"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ClearFilter_BTN)
        Me.TabPage2.Controls.Add(Me.ProdSearch_LBL)
        Me.TabPage2.Controls.Add(Me.SearchCell_TXT)
        Me.TabPage2.Controls.Add(Me.BarcodeSearch_LBL)
        Me.TabPage2.Controls.Add(Me.SearchName_TXT)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Cust_DGV)
        Me.TabPage2.Controls.Add(Me.Save_BTN)
        Me.TabPage2.Controls.Add(Me.Exit_BTN)
        Me.TabPage2.Location = New System.Drawing.Point(4, 52)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(584, 388)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "List "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ClearFilter_BTN
        '
        Me.ClearFilter_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearFilter_BTN.Location = New System.Drawing.Point(215, 341)
        Me.ClearFilter_BTN.Name = "ClearFilter_BTN"
        Me.ClearFilter_BTN.Size = New System.Drawing.Size(68, 29)
        Me.ClearFilter_BTN.TabIndex = 487
        Me.ClearFilter_BTN.Text = "Clear Filter"
        Me.ClearFilter_BTN.UseVisualStyleBackColor = True
        '
        'ProdSearch_LBL
        '
        Me.ProdSearch_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProdSearch_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdSearch_LBL.Location = New System.Drawing.Point(12, 328)
        Me.ProdSearch_LBL.Name = "ProdSearch_LBL"
        Me.ProdSearch_LBL.Size = New System.Drawing.Size(44, 13)
        Me.ProdSearch_LBL.TabIndex = 483
        Me.ProdSearch_LBL.Text = "Name"
        Me.ProdSearch_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchCell_TXT
        '
        Me.SearchCell_TXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchCell_TXT.Location = New System.Drawing.Point(59, 349)
        Me.SearchCell_TXT.Name = "SearchCell_TXT"
        Me.SearchCell_TXT.Size = New System.Drawing.Size(146, 20)
        Me.SearchCell_TXT.TabIndex = 486
        Me.SearchCell_TXT.Tag = "itembarcode"
        '
        'BarcodeSearch_LBL
        '
        Me.BarcodeSearch_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BarcodeSearch_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeSearch_LBL.Location = New System.Drawing.Point(12, 349)
        Me.BarcodeSearch_LBL.Name = "BarcodeSearch_LBL"
        Me.BarcodeSearch_LBL.Size = New System.Drawing.Size(44, 13)
        Me.BarcodeSearch_LBL.TabIndex = 484
        Me.BarcodeSearch_LBL.Text = "Cell #"
        Me.BarcodeSearch_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchName_TXT
        '
        Me.SearchName_TXT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SearchName_TXT.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SearchName_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchName_TXT.Location = New System.Drawing.Point(59, 323)
        Me.SearchName_TXT.Name = "SearchName_TXT"
        Me.SearchName_TXT.Size = New System.Drawing.Size(146, 22)
        Me.SearchName_TXT.TabIndex = 485
        Me.SearchName_TXT.Tag = "itemname"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(486, 345)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 28)
        Me.Button1.TabIndex = 103
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Cust_DGV
        '
        Me.Cust_DGV.AllowUserToAddRows = False
        Me.Cust_DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Cust_DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Cust_DGV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Cust_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Cust_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Cust_DGV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Cust_DGV.Location = New System.Drawing.Point(9, 6)
        Me.Cust_DGV.MultiSelect = False
        Me.Cust_DGV.Name = "Cust_DGV"
        Me.Cust_DGV.ReadOnly = True
        Me.Cust_DGV.RowHeadersVisible = False
        Me.Cust_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Cust_DGV.Size = New System.Drawing.Size(569, 272)
        Me.Cust_DGV.TabIndex = 1
        '
        'SupplierFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 464)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Name = "SupplierFRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supplier"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Customer_GB.ResumeLayout(False)
        Me.Customer_GB.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Cust_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCust_Note As System.Windows.Forms.TextBox
    Friend WithEvents chkCust_SendEmail As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbHA_ID As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCust_CreditLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbCustType_ID As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Save_BTN As System.Windows.Forms.Button
    Friend WithEvents Exit_BTN As System.Windows.Forms.Button
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Email_LBL As System.Windows.Forms.Label
    Friend WithEvents Email_TXT As System.Windows.Forms.TextBox
    Friend WithEvents CellPhone_LBL As System.Windows.Forms.Label
    Friend WithEvents Cell_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Customer_GB As System.Windows.Forms.GroupBox
    Friend WithEvents lblCust_ID As System.Windows.Forms.Label
    Friend WithEvents Name_LBL As System.Windows.Forms.Label
    Friend WithEvents Name_TXT As System.Windows.Forms.TextBox
    Friend WithEvents AcNum_LBL As System.Windows.Forms.Label
    Friend WithEvents txtCust_Account As System.Windows.Forms.TextBox
    Friend WithEvents City_LBL As System.Windows.Forms.Label
    Friend WithEvents City_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Address_LBL As System.Windows.Forms.Label
    Friend WithEvents Address_TXT As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Cust_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents SaveCustTab_BTN As System.Windows.Forms.Button
    Friend WithEvents Exit2_BTN As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Remarks_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tag_TXT As System.Windows.Forms.TextBox
    Friend WithEvents ClearFilter_BTN As System.Windows.Forms.Button
    Friend WithEvents ProdSearch_LBL As System.Windows.Forms.Label
    Friend WithEvents SearchCell_TXT As System.Windows.Forms.TextBox
    Friend WithEvents BarcodeSearch_LBL As System.Windows.Forms.Label
    Friend WithEvents SearchName_TXT As System.Windows.Forms.TextBox
    Friend WithEvents PK_TXT As System.Windows.Forms.Label

End Class
