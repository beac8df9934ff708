<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnString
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ConnString_TXT = New System.Windows.Forms.TextBox()
        Me.TestButton = New System.Windows.Forms.Button()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DBFileNameTEXTBOX = New System.Windows.Forms.TextBox()
        Me.btnRefreshDB = New System.Windows.Forms.Button()
        Me.btnRefreshServers = New System.Windows.Forms.Button()
        Me.cmbDatabase = New System.Windows.Forms.ComboBox()
        Me.txtServerNameX = New System.Windows.Forms.TextBox()
        Me.txtDatabaseNameX = New System.Windows.Forms.TextBox()
        Me.cmbServerName = New System.Windows.Forms.ComboBox()
        Me.ckBoxIntegratedSecurity = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.lblServerName = New System.Windows.Forms.Label()
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DBCreate_BTN = New System.Windows.Forms.Button()
        Me.RestoreDB_BTN = New System.Windows.Forms.Button()
        Me.RestoreDB_TXT = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DBCreate_TXT = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ExecuteCommand_TXT = New System.Windows.Forms.TextBox()
        Me.Execute_BTN = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.groupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(9, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 40)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Show"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.groupBox1.Controls.Add(Me.GroupBox2)
        Me.groupBox1.Controls.Add(Me.BrowseButton)
        Me.groupBox1.Controls.Add(Me.Label4)
        Me.groupBox1.Controls.Add(Me.DBFileNameTEXTBOX)
        Me.groupBox1.Controls.Add(Me.btnRefreshDB)
        Me.groupBox1.Controls.Add(Me.btnRefreshServers)
        Me.groupBox1.Controls.Add(Me.cmbDatabase)
        Me.groupBox1.Controls.Add(Me.txtServerNameX)
        Me.groupBox1.Controls.Add(Me.txtDatabaseNameX)
        Me.groupBox1.Controls.Add(Me.cmbServerName)
        Me.groupBox1.Controls.Add(Me.ckBoxIntegratedSecurity)
        Me.groupBox1.Controls.Add(Me.txtPassword)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.txtUserName)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.lblServerName)
        Me.groupBox1.Location = New System.Drawing.Point(10, 9)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(433, 396)
        Me.groupBox1.TabIndex = 10
        Me.groupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ConnString_TXT)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.TestButton)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 233)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(413, 150)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Connection String"
        '
        'ConnString_TXT
        '
        Me.ConnString_TXT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConnString_TXT.Location = New System.Drawing.Point(11, 19)
        Me.ConnString_TXT.Multiline = True
        Me.ConnString_TXT.Name = "ConnString_TXT"
        Me.ConnString_TXT.Size = New System.Drawing.Size(392, 68)
        Me.ConnString_TXT.TabIndex = 12
        '
        'TestButton
        '
        Me.TestButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TestButton.Location = New System.Drawing.Point(97, 99)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(54, 40)
        Me.TestButton.TabIndex = 14
        Me.TestButton.Text = "Test"
        Me.TestButton.UseVisualStyleBackColor = True
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.Location = New System.Drawing.Point(369, 164)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(50, 21)
        Me.BrowseButton.TabIndex = 15
        Me.BrowseButton.Text = "Browse"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Attach DB File:"
        '
        'DBFileNameTEXTBOX
        '
        Me.DBFileNameTEXTBOX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBFileNameTEXTBOX.Location = New System.Drawing.Point(103, 164)
        Me.DBFileNameTEXTBOX.Name = "DBFileNameTEXTBOX"
        Me.DBFileNameTEXTBOX.Size = New System.Drawing.Size(248, 20)
        Me.DBFileNameTEXTBOX.TabIndex = 13
        '
        'btnRefreshDB
        '
        Me.btnRefreshDB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshDB.Location = New System.Drawing.Point(357, 191)
        Me.btnRefreshDB.Name = "btnRefreshDB"
        Me.btnRefreshDB.Size = New System.Drawing.Size(62, 21)
        Me.btnRefreshDB.TabIndex = 11
        Me.btnRefreshDB.Text = "Refresh"
        Me.btnRefreshDB.UseVisualStyleBackColor = True
        '
        'btnRefreshServers
        '
        Me.btnRefreshServers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshServers.Location = New System.Drawing.Point(357, 34)
        Me.btnRefreshServers.Name = "btnRefreshServers"
        Me.btnRefreshServers.Size = New System.Drawing.Size(64, 21)
        Me.btnRefreshServers.TabIndex = 10
        Me.btnRefreshServers.Text = "Refresh"
        Me.btnRefreshServers.UseVisualStyleBackColor = True
        '
        'cmbDatabase
        '
        Me.cmbDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbDatabase.FormattingEnabled = True
        Me.cmbDatabase.Location = New System.Drawing.Point(104, 190)
        Me.cmbDatabase.Name = "cmbDatabase"
        Me.cmbDatabase.Size = New System.Drawing.Size(247, 21)
        Me.cmbDatabase.TabIndex = 9
        '
        'txtServerNameX
        '
        Me.txtServerNameX.Location = New System.Drawing.Point(241, 118)
        Me.txtServerNameX.Name = "txtServerNameX"
        Me.txtServerNameX.Size = New System.Drawing.Size(41, 20)
        Me.txtServerNameX.TabIndex = 1
        Me.txtServerNameX.Visible = False
        '
        'txtDatabaseNameX
        '
        Me.txtDatabaseNameX.Location = New System.Drawing.Point(300, 118)
        Me.txtDatabaseNameX.Name = "txtDatabaseNameX"
        Me.txtDatabaseNameX.Size = New System.Drawing.Size(53, 20)
        Me.txtDatabaseNameX.TabIndex = 3
        Me.txtDatabaseNameX.Visible = False
        '
        'cmbServerName
        '
        Me.cmbServerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbServerName.FormattingEnabled = True
        Me.cmbServerName.Location = New System.Drawing.Point(104, 34)
        Me.cmbServerName.Name = "cmbServerName"
        Me.cmbServerName.Size = New System.Drawing.Size(247, 21)
        Me.cmbServerName.TabIndex = 8
        '
        'ckBoxIntegratedSecurity
        '
        Me.ckBoxIntegratedSecurity.AutoSize = True
        Me.ckBoxIntegratedSecurity.Checked = True
        Me.ckBoxIntegratedSecurity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckBoxIntegratedSecurity.Location = New System.Drawing.Point(104, 118)
        Me.ckBoxIntegratedSecurity.Name = "ckBoxIntegratedSecurity"
        Me.ckBoxIntegratedSecurity.Size = New System.Drawing.Size(115, 17)
        Me.ckBoxIntegratedSecurity.TabIndex = 1
        Me.ckBoxIntegratedSecurity.Text = "Integrated Security"
        Me.ckBoxIntegratedSecurity.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Enabled = False
        Me.txtPassword.Location = New System.Drawing.Point(104, 92)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(247, 20)
        Me.txtPassword.TabIndex = 7
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(15, 96)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(56, 13)
        Me.label2.TabIndex = 6
        Me.label2.Text = "Password:"
        '
        'txtUserName
        '
        Me.txtUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserName.Enabled = False
        Me.txtUserName.Location = New System.Drawing.Point(104, 66)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(247, 20)
        Me.txtUserName.TabIndex = 5
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(15, 70)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(63, 13)
        Me.label3.TabIndex = 4
        Me.label3.Text = "User Name:"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(16, 195)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(87, 13)
        Me.label1.TabIndex = 2
        Me.label1.Text = "Database Name:"
        '
        'lblServerName
        '
        Me.lblServerName.AutoSize = True
        Me.lblServerName.Location = New System.Drawing.Point(15, 37)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(72, 13)
        Me.lblServerName.TabIndex = 0
        Me.lblServerName.Text = "Server Name:"
        '
        'epMain
        '
        Me.epMain.ContainerControl = Me
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(759, 422)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(93, 40)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(660, 422)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 40)
        Me.btnSave.TabIndex = 11
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'DBCreate_BTN
        '
        Me.DBCreate_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBCreate_BTN.Location = New System.Drawing.Point(186, 37)
        Me.DBCreate_BTN.Name = "DBCreate_BTN"
        Me.DBCreate_BTN.Size = New System.Drawing.Size(81, 31)
        Me.DBCreate_BTN.TabIndex = 15
        Me.DBCreate_BTN.Text = "Create DB"
        Me.DBCreate_BTN.UseVisualStyleBackColor = True
        '
        'RestoreDB_BTN
        '
        Me.RestoreDB_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RestoreDB_BTN.Location = New System.Drawing.Point(12, 168)
        Me.RestoreDB_BTN.Name = "RestoreDB_BTN"
        Me.RestoreDB_BTN.Size = New System.Drawing.Size(83, 35)
        Me.RestoreDB_BTN.TabIndex = 16
        Me.RestoreDB_BTN.Text = "Restore DB"
        Me.RestoreDB_BTN.UseVisualStyleBackColor = True
        '
        'RestoreDB_TXT
        '
        Me.RestoreDB_TXT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestoreDB_TXT.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreDB_TXT.Location = New System.Drawing.Point(11, 40)
        Me.RestoreDB_TXT.Multiline = True
        Me.RestoreDB_TXT.Name = "RestoreDB_TXT"
        Me.RestoreDB_TXT.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.RestoreDB_TXT.Size = New System.Drawing.Size(353, 120)
        Me.RestoreDB_TXT.TabIndex = 17
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.RestoreDB_TXT)
        Me.GroupBox3.Controls.Add(Me.RestoreDB_BTN)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 107)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(371, 211)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Restore DB"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Command to Resotre DB:"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(444, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(408, 361)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(400, 335)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Create/Restore DB"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.DBCreate_BTN)
        Me.GroupBox4.Controls.Add(Me.DBCreate_TXT)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(371, 78)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Create DB"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "DB Name to Create:"
        '
        'DBCreate_TXT
        '
        Me.DBCreate_TXT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DBCreate_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBCreate_TXT.Location = New System.Drawing.Point(14, 41)
        Me.DBCreate_TXT.Name = "DBCreate_TXT"
        Me.DBCreate_TXT.Size = New System.Drawing.Size(166, 22)
        Me.DBCreate_TXT.TabIndex = 17
        Me.DBCreate_TXT.Text = "RPOSDB_8"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(400, 335)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Execute DB Command"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.ExecuteCommand_TXT)
        Me.GroupBox5.Controls.Add(Me.Execute_BTN)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 14)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(384, 315)
        Me.GroupBox5.TabIndex = 19
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Execute Command:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Command text to execute:"
        '
        'ExecuteCommand_TXT
        '
        Me.ExecuteCommand_TXT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExecuteCommand_TXT.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExecuteCommand_TXT.Location = New System.Drawing.Point(11, 40)
        Me.ExecuteCommand_TXT.Multiline = True
        Me.ExecuteCommand_TXT.Name = "ExecuteCommand_TXT"
        Me.ExecuteCommand_TXT.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ExecuteCommand_TXT.Size = New System.Drawing.Size(366, 224)
        Me.ExecuteCommand_TXT.TabIndex = 17
        '
        'Execute_BTN
        '
        Me.Execute_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Execute_BTN.Location = New System.Drawing.Point(12, 272)
        Me.Execute_BTN.Name = "Execute_BTN"
        Me.Execute_BTN.Size = New System.Drawing.Size(83, 35)
        Me.Execute_BTN.TabIndex = 16
        Me.Execute_BTN.Text = "Execute"
        Me.Execute_BTN.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(273, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 31)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Create Tables"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmConnString
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 474)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "frmConnString"
        Me.Text = "DB Utility"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents Button1 As Button
    Private WithEvents groupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Private WithEvents ConnString_TXT As TextBox
    Friend WithEvents BrowseButton As Button
    Private WithEvents Label4 As Label
    Private WithEvents DBFileNameTEXTBOX As TextBox
    Friend WithEvents btnRefreshDB As Button
    Friend WithEvents btnRefreshServers As Button
    Friend WithEvents cmbDatabase As ComboBox
    Private WithEvents txtServerNameX As TextBox
    Private WithEvents txtDatabaseNameX As TextBox
    Friend WithEvents cmbServerName As ComboBox
    Private WithEvents ckBoxIntegratedSecurity As CheckBox
    Private WithEvents txtPassword As TextBox
    Private WithEvents label2 As Label
    Private WithEvents txtUserName As TextBox
    Private WithEvents label3 As Label
    Private WithEvents label1 As Label
    Private WithEvents lblServerName As Label
    Friend WithEvents epMain As ErrorProvider
    Private WithEvents btnExit As Button
    Private WithEvents TestButton As Button
    Private WithEvents btnSave As Button
    Private WithEvents DBCreate_BTN As Button
    Friend WithEvents RestoreDB_BTN As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RestoreDB_TXT As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Private WithEvents DBCreate_TXT As TextBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ExecuteCommand_TXT As TextBox
    Friend WithEvents Execute_BTN As Button
    Private WithEvents Button2 As Button
End Class
