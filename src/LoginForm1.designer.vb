<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm1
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
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm1))
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.cmbStore_ID = New System.Windows.Forms.ComboBox()
        Me.Rps_StoreBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbCurrency_ID = New System.Windows.Forms.ComboBox()
        Me.Rps_CurrencyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UserName_LBL = New System.Windows.Forms.Label()
        Me.Password_LBL = New System.Windows.Forms.Label()
        Me.pnlNKP = New System.Windows.Forms.Panel()
        Me.btnCLRNKP = New System.Windows.Forms.Button()
        Me.btnDOTNKP = New System.Windows.Forms.Button()
        Me.btn0NKP = New System.Windows.Forms.Button()
        Me.btn8NKP = New System.Windows.Forms.Button()
        Me.btn9NKP = New System.Windows.Forms.Button()
        Me.btn4NKP = New System.Windows.Forms.Button()
        Me.btn5NKP = New System.Windows.Forms.Button()
        Me.btn6NKP = New System.Windows.Forms.Button()
        Me.btn1NKP = New System.Windows.Forms.Button()
        Me.btn3NKP = New System.Windows.Forms.Button()
        Me.btn2NKP = New System.Windows.Forms.Button()
        Me.btn7NKP = New System.Windows.Forms.Button()
        Me.OneTimeLogin_CHK = New System.Windows.Forms.CheckBox()
        Me.Logo_PIC = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UploaderTMR = New System.Windows.Forms.Timer(Me.components)
        Me.Users_LST = New System.Windows.Forms.ListBox()
        Me.ArabicPIC = New System.Windows.Forms.PictureBox()
        Me.EnglishPIC = New System.Windows.Forms.PictureBox()
        Me.UrduPIC = New System.Windows.Forms.PictureBox()
        Me.OK = New System.Windows.Forms.Label()
        Me.ExitLBL = New System.Windows.Forms.Label()
        Me.PasswordBackPIC = New System.Windows.Forms.PictureBox()
        Me.UserBackPIC = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DelUserLBL = New System.Windows.Forms.Label()
        Me.Config_BTN = New System.Windows.Forms.Button()
        Me.Servers_BTN = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.Rps_StoreBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rps_CurrencyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNKP.SuspendLayout()
        CType(Me.Logo_PIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.ArabicPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnglishPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrduPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordBackPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserBackPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UsernameTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UsernameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameTextBox.Location = New System.Drawing.Point(601, 262)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(187, 24)
        Me.UsernameTextBox.TabIndex = 0
        Me.UsernameTextBox.Text = "serp1"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PasswordTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(601, 337)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(187, 24)
        Me.PasswordTextBox.TabIndex = 1
        Me.PasswordTextBox.Tag = "PASSWORD_PLACEHOLDER"
        '
        'cmbStore_ID
        '
        Me.cmbStore_ID.DataSource = Me.Rps_StoreBindingSource
        Me.cmbStore_ID.DisplayMember = "Store_Name"
        Me.cmbStore_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStore_ID.FormattingEnabled = True
        Me.cmbStore_ID.Location = New System.Drawing.Point(6, 3)
        Me.cmbStore_ID.Name = "cmbStore_ID"
        Me.cmbStore_ID.Size = New System.Drawing.Size(66, 21)
        Me.cmbStore_ID.TabIndex = 6
        Me.cmbStore_ID.ValueMember = "Store_ID"
        Me.cmbStore_ID.Visible = False
        '
        'cmbCurrency_ID
        '
        Me.cmbCurrency_ID.DataSource = Me.Rps_CurrencyBindingSource
        Me.cmbCurrency_ID.DisplayMember = "Currency_ShortName"
        Me.cmbCurrency_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurrency_ID.FormattingEnabled = True
        Me.cmbCurrency_ID.Location = New System.Drawing.Point(16, 454)
        Me.cmbCurrency_ID.Name = "cmbCurrency_ID"
        Me.cmbCurrency_ID.Size = New System.Drawing.Size(57, 21)
        Me.cmbCurrency_ID.TabIndex = 7
        Me.cmbCurrency_ID.ValueMember = "Currency_id"
        Me.cmbCurrency_ID.Visible = False
        '
        'UserName_LBL
        '
        Me.UserName_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserName_LBL.BackColor = System.Drawing.Color.Transparent
        Me.UserName_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserName_LBL.Location = New System.Drawing.Point(558, 233)
        Me.UserName_LBL.Name = "UserName_LBL"
        Me.UserName_LBL.Size = New System.Drawing.Size(244, 20)
        Me.UserName_LBL.TabIndex = 12
        Me.UserName_LBL.Text = "User"
        Me.UserName_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Password_LBL
        '
        Me.Password_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Password_LBL.BackColor = System.Drawing.Color.Transparent
        Me.Password_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Password_LBL.Location = New System.Drawing.Point(558, 313)
        Me.Password_LBL.Name = "Password_LBL"
        Me.Password_LBL.Size = New System.Drawing.Size(244, 20)
        Me.Password_LBL.TabIndex = 3
        Me.Password_LBL.Text = "Password"
        Me.Password_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlNKP
        '
        Me.pnlNKP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNKP.BackColor = System.Drawing.Color.White
        Me.pnlNKP.Controls.Add(Me.btnCLRNKP)
        Me.pnlNKP.Controls.Add(Me.btnDOTNKP)
        Me.pnlNKP.Controls.Add(Me.btn0NKP)
        Me.pnlNKP.Controls.Add(Me.btn8NKP)
        Me.pnlNKP.Controls.Add(Me.btn9NKP)
        Me.pnlNKP.Controls.Add(Me.btn4NKP)
        Me.pnlNKP.Controls.Add(Me.btn5NKP)
        Me.pnlNKP.Controls.Add(Me.btn6NKP)
        Me.pnlNKP.Controls.Add(Me.btn1NKP)
        Me.pnlNKP.Controls.Add(Me.btn3NKP)
        Me.pnlNKP.Controls.Add(Me.btn2NKP)
        Me.pnlNKP.Controls.Add(Me.btn7NKP)
        Me.pnlNKP.Location = New System.Drawing.Point(298, 137)
        Me.pnlNKP.Name = "pnlNKP"
        Me.pnlNKP.Size = New System.Drawing.Size(185, 232)
        Me.pnlNKP.TabIndex = 13
        '
        'btnCLRNKP
        '
        Me.btnCLRNKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnCLRNKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCLRNKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLRNKP.ForeColor = System.Drawing.Color.White
        Me.btnCLRNKP.Location = New System.Drawing.Point(128, 176)
        Me.btnCLRNKP.Name = "btnCLRNKP"
        Me.btnCLRNKP.Size = New System.Drawing.Size(50, 50)
        Me.btnCLRNKP.TabIndex = 11
        Me.btnCLRNKP.Tag = "CLR"
        Me.btnCLRNKP.Text = "CLR"
        Me.btnCLRNKP.UseVisualStyleBackColor = False
        '
        'btnDOTNKP
        '
        Me.btnDOTNKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnDOTNKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDOTNKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOTNKP.ForeColor = System.Drawing.Color.White
        Me.btnDOTNKP.Location = New System.Drawing.Point(68, 176)
        Me.btnDOTNKP.Name = "btnDOTNKP"
        Me.btnDOTNKP.Size = New System.Drawing.Size(50, 50)
        Me.btnDOTNKP.TabIndex = 10
        Me.btnDOTNKP.Tag = "."
        Me.btnDOTNKP.Text = "."
        Me.btnDOTNKP.UseVisualStyleBackColor = False
        '
        'btn0NKP
        '
        Me.btn0NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn0NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn0NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0NKP.ForeColor = System.Drawing.Color.White
        Me.btn0NKP.Location = New System.Drawing.Point(7, 176)
        Me.btn0NKP.Name = "btn0NKP"
        Me.btn0NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn0NKP.TabIndex = 9
        Me.btn0NKP.Tag = "0"
        Me.btn0NKP.Text = "0"
        Me.btn0NKP.UseVisualStyleBackColor = False
        '
        'btn8NKP
        '
        Me.btn8NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn8NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn8NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8NKP.ForeColor = System.Drawing.Color.White
        Me.btn8NKP.Location = New System.Drawing.Point(68, 6)
        Me.btn8NKP.Name = "btn8NKP"
        Me.btn8NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn8NKP.TabIndex = 8
        Me.btn8NKP.Tag = "8"
        Me.btn8NKP.Text = "8"
        Me.btn8NKP.UseVisualStyleBackColor = False
        '
        'btn9NKP
        '
        Me.btn9NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn9NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn9NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9NKP.ForeColor = System.Drawing.Color.White
        Me.btn9NKP.Location = New System.Drawing.Point(128, 6)
        Me.btn9NKP.Name = "btn9NKP"
        Me.btn9NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn9NKP.TabIndex = 7
        Me.btn9NKP.Tag = "9"
        Me.btn9NKP.Text = "9"
        Me.btn9NKP.UseVisualStyleBackColor = False
        '
        'btn4NKP
        '
        Me.btn4NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn4NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4NKP.ForeColor = System.Drawing.Color.White
        Me.btn4NKP.Location = New System.Drawing.Point(7, 62)
        Me.btn4NKP.Name = "btn4NKP"
        Me.btn4NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn4NKP.TabIndex = 6
        Me.btn4NKP.Tag = "4"
        Me.btn4NKP.Text = "4"
        Me.btn4NKP.UseVisualStyleBackColor = False
        '
        'btn5NKP
        '
        Me.btn5NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn5NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5NKP.ForeColor = System.Drawing.Color.White
        Me.btn5NKP.Location = New System.Drawing.Point(68, 62)
        Me.btn5NKP.Name = "btn5NKP"
        Me.btn5NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn5NKP.TabIndex = 5
        Me.btn5NKP.Tag = "5"
        Me.btn5NKP.Text = "5"
        Me.btn5NKP.UseVisualStyleBackColor = False
        '
        'btn6NKP
        '
        Me.btn6NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn6NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn6NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6NKP.ForeColor = System.Drawing.Color.White
        Me.btn6NKP.Location = New System.Drawing.Point(128, 62)
        Me.btn6NKP.Name = "btn6NKP"
        Me.btn6NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn6NKP.TabIndex = 4
        Me.btn6NKP.Tag = "6"
        Me.btn6NKP.Text = "6"
        Me.btn6NKP.UseVisualStyleBackColor = False
        '
        'btn1NKP
        '
        Me.btn1NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn1NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1NKP.ForeColor = System.Drawing.Color.White
        Me.btn1NKP.Location = New System.Drawing.Point(7, 119)
        Me.btn1NKP.Name = "btn1NKP"
        Me.btn1NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn1NKP.TabIndex = 3
        Me.btn1NKP.Tag = "1"
        Me.btn1NKP.Text = "1"
        Me.btn1NKP.UseVisualStyleBackColor = False
        '
        'btn3NKP
        '
        Me.btn3NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn3NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3NKP.ForeColor = System.Drawing.Color.White
        Me.btn3NKP.Location = New System.Drawing.Point(128, 119)
        Me.btn3NKP.Name = "btn3NKP"
        Me.btn3NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn3NKP.TabIndex = 2
        Me.btn3NKP.Tag = "3"
        Me.btn3NKP.Text = "3"
        Me.btn3NKP.UseVisualStyleBackColor = False
        '
        'btn2NKP
        '
        Me.btn2NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn2NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2NKP.ForeColor = System.Drawing.Color.White
        Me.btn2NKP.Location = New System.Drawing.Point(68, 119)
        Me.btn2NKP.Name = "btn2NKP"
        Me.btn2NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn2NKP.TabIndex = 1
        Me.btn2NKP.Tag = "2"
        Me.btn2NKP.Text = "2"
        Me.btn2NKP.UseVisualStyleBackColor = False
        '
        'btn7NKP
        '
        Me.btn7NKP.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btn7NKP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn7NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7NKP.ForeColor = System.Drawing.Color.White
        Me.btn7NKP.Location = New System.Drawing.Point(7, 6)
        Me.btn7NKP.Name = "btn7NKP"
        Me.btn7NKP.Size = New System.Drawing.Size(50, 50)
        Me.btn7NKP.TabIndex = 0
        Me.btn7NKP.Tag = "7"
        Me.btn7NKP.Text = "7"
        Me.btn7NKP.UseVisualStyleBackColor = False
        '
        'OneTimeLogin_CHK
        '
        Me.OneTimeLogin_CHK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OneTimeLogin_CHK.AutoSize = True
        Me.OneTimeLogin_CHK.Location = New System.Drawing.Point(16, 475)
        Me.OneTimeLogin_CHK.Name = "OneTimeLogin_CHK"
        Me.OneTimeLogin_CHK.Size = New System.Drawing.Size(101, 17)
        Me.OneTimeLogin_CHK.TabIndex = 14
        Me.OneTimeLogin_CHK.Text = "One Time Login"
        Me.OneTimeLogin_CHK.UseVisualStyleBackColor = True
        Me.OneTimeLogin_CHK.Visible = False
        '
        'Logo_PIC
        '
        Me.Logo_PIC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Logo_PIC.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Logo_PIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Logo_PIC.Location = New System.Drawing.Point(759, 12)
        Me.Logo_PIC.Name = "Logo_PIC"
        Me.Logo_PIC.Size = New System.Drawing.Size(59, 54)
        Me.Logo_PIC.TabIndex = 95
        Me.Logo_PIC.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Controls.Add(Me.cmbStore_ID)
        Me.Panel3.Location = New System.Drawing.Point(390, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(111, 64)
        Me.Panel3.TabIndex = 0
        Me.Panel3.Visible = False
        '
        'UploaderTMR
        '
        Me.UploaderTMR.Interval = 600000
        '
        'Users_LST
        '
        Me.Users_LST.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Users_LST.FormattingEnabled = True
        Me.Users_LST.ItemHeight = 25
        Me.Users_LST.Location = New System.Drawing.Point(557, 64)
        Me.Users_LST.Name = "Users_LST"
        Me.Users_LST.Size = New System.Drawing.Size(257, 129)
        Me.Users_LST.TabIndex = 108
        Me.Users_LST.Visible = False
        '
        'ArabicPIC
        '
        Me.ArabicPIC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ArabicPIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ArabicPIC.Location = New System.Drawing.Point(598, 454)
        Me.ArabicPIC.Name = "ArabicPIC"
        Me.ArabicPIC.Size = New System.Drawing.Size(65, 40)
        Me.ArabicPIC.TabIndex = 109
        Me.ArabicPIC.TabStop = False
        '
        'EnglishPIC
        '
        Me.EnglishPIC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnglishPIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.EnglishPIC.Location = New System.Drawing.Point(517, 454)
        Me.EnglishPIC.Name = "EnglishPIC"
        Me.EnglishPIC.Size = New System.Drawing.Size(65, 40)
        Me.EnglishPIC.TabIndex = 110
        Me.EnglishPIC.TabStop = False
        '
        'UrduPIC
        '
        Me.UrduPIC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UrduPIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UrduPIC.Location = New System.Drawing.Point(436, 454)
        Me.UrduPIC.Name = "UrduPIC"
        Me.UrduPIC.Size = New System.Drawing.Size(65, 40)
        Me.UrduPIC.TabIndex = 111
        Me.UrduPIC.TabStop = False
        Me.UrduPIC.Visible = False
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.ForeColor = System.Drawing.Color.White
        Me.OK.Location = New System.Drawing.Point(607, 381)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(157, 33)
        Me.OK.TabIndex = 2
        Me.OK.Text = "Ok"
        Me.OK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExitLBL
        '
        Me.ExitLBL.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ExitLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitLBL.ForeColor = System.Drawing.Color.Navy
        Me.ExitLBL.Location = New System.Drawing.Point(694, 454)
        Me.ExitLBL.Name = "ExitLBL"
        Me.ExitLBL.Size = New System.Drawing.Size(120, 40)
        Me.ExitLBL.TabIndex = 115
        Me.ExitLBL.Text = "Exit"
        Me.ExitLBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PasswordBackPIC
        '
        Me.PasswordBackPIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PasswordBackPIC.Location = New System.Drawing.Point(557, 333)
        Me.PasswordBackPIC.Name = "PasswordBackPIC"
        Me.PasswordBackPIC.Size = New System.Drawing.Size(257, 32)
        Me.PasswordBackPIC.TabIndex = 116
        Me.PasswordBackPIC.TabStop = False
        '
        'UserBackPIC
        '
        Me.UserBackPIC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.UserBackPIC.Location = New System.Drawing.Point(557, 258)
        Me.UserBackPIC.Name = "UserBackPIC"
        Me.UserBackPIC.Size = New System.Drawing.Size(257, 32)
        Me.UserBackPIC.TabIndex = 117
        Me.UserBackPIC.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(141, 479)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "v2.6.1   01-01-2026"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(557, 395)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 40)
        Me.Button2.TabIndex = 120
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'DelUserLBL
        '
        Me.DelUserLBL.AutoSize = True
        Me.DelUserLBL.Location = New System.Drawing.Point(542, 200)
        Me.DelUserLBL.Name = "DelUserLBL"
        Me.DelUserLBL.Size = New System.Drawing.Size(14, 13)
        Me.DelUserLBL.TabIndex = 121
        Me.DelUserLBL.Text = "X"
        Me.DelUserLBL.Visible = False
        '
        'Config_BTN
        '
        Me.Config_BTN.Location = New System.Drawing.Point(16, 12)
        Me.Config_BTN.Name = "Config_BTN"
        Me.Config_BTN.Size = New System.Drawing.Size(110, 26)
        Me.Config_BTN.TabIndex = 122
        Me.Config_BTN.Text = "Connection"
        Me.Config_BTN.UseVisualStyleBackColor = True
        '
        'Servers_BTN
        '
        Me.Servers_BTN.Location = New System.Drawing.Point(132, 12)
        Me.Servers_BTN.Name = "Servers_BTN"
        Me.Servers_BTN.Size = New System.Drawing.Size(110, 26)
        Me.Servers_BTN.TabIndex = 123
        Me.Servers_BTN.Text = "SQL Servers"
        Me.Servers_BTN.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(252, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "DB Utility"
        '
        'LoginForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(830, 500)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Servers_BTN)
        Me.Controls.Add(Me.Config_BTN)
        Me.Controls.Add(Me.DelUserLBL)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.UsernameTextBox)
        Me.Controls.Add(Me.UserBackPIC)
        Me.Controls.Add(Me.PasswordBackPIC)
        Me.Controls.Add(Me.ExitLBL)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.UrduPIC)
        Me.Controls.Add(Me.EnglishPIC)
        Me.Controls.Add(Me.ArabicPIC)
        Me.Controls.Add(Me.Users_LST)
        Me.Controls.Add(Me.UserName_LBL)
        Me.Controls.Add(Me.OneTimeLogin_CHK)
        Me.Controls.Add(Me.Password_LBL)
        Me.Controls.Add(Me.Logo_PIC)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlNKP)
        Me.Controls.Add(Me.cmbCurrency_ID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sample Online ERP Solutions (v2)"
        CType(Me.Rps_StoreBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rps_CurrencyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNKP.ResumeLayout(False)
        CType(Me.Logo_PIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.ArabicPIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnglishPIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrduPIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordBackPIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserBackPIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbStore_ID As System.Windows.Forms.ComboBox
    Friend WithEvents Rps_StoreBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cmbCurrency_ID As System.Windows.Forms.ComboBox
    Friend WithEvents Rps_CurrencyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UserName_LBL As System.Windows.Forms.Label
    Friend WithEvents Password_LBL As System.Windows.Forms.Label
    Friend WithEvents pnlNKP As System.Windows.Forms.Panel
    Friend WithEvents btnDOTNKP As System.Windows.Forms.Button
    Friend WithEvents btn0NKP As System.Windows.Forms.Button
    Friend WithEvents btn8NKP As System.Windows.Forms.Button
    Friend WithEvents btn9NKP As System.Windows.Forms.Button
    Friend WithEvents btn4NKP As System.Windows.Forms.Button
    Friend WithEvents btn5NKP As System.Windows.Forms.Button
    Friend WithEvents btn6NKP As System.Windows.Forms.Button
    Friend WithEvents btn1NKP As System.Windows.Forms.Button
    Friend WithEvents btn3NKP As System.Windows.Forms.Button
    Friend WithEvents btn2NKP As System.Windows.Forms.Button
    Friend WithEvents btn7NKP As System.Windows.Forms.Button
    Friend WithEvents btnCLRNKP As System.Windows.Forms.Button
    Friend WithEvents OneTimeLogin_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents Logo_PIC As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UploaderTMR As System.Windows.Forms.Timer
    Friend WithEvents Users_LST As System.Windows.Forms.ListBox
    Friend WithEvents ArabicPIC As System.Windows.Forms.PictureBox
    Friend WithEvents EnglishPIC As System.Windows.Forms.PictureBox
    Friend WithEvents UrduPIC As System.Windows.Forms.PictureBox
    Friend WithEvents OK As System.Windows.Forms.Label
    Friend WithEvents ExitLBL As System.Windows.Forms.Label
    Friend WithEvents PasswordBackPIC As System.Windows.Forms.PictureBox
    Friend WithEvents UserBackPIC As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DelUserLBL As System.Windows.Forms.Label
    Friend WithEvents Config_BTN As System.Windows.Forms.Button
    Friend WithEvents Servers_BTN As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
