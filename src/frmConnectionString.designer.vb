<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnectionString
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
        Me.btnSave = New System.Windows.Forms.Button()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRefreshDB = New System.Windows.Forms.Button()
        Me.btnRefreshServers = New System.Windows.Forms.Button()
        Me.cmbDatabase = New System.Windows.Forms.ComboBox()
        Me.cmbServerName = New System.Windows.Forms.ComboBox()
        Me.ckBoxIntegratedSecurity = New System.Windows.Forms.CheckBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtDatabaseNameX = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtServerNameX = New System.Windows.Forms.TextBox()
        Me.lblServerName = New System.Windows.Forms.Label()
        Me.epMain = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnExit = New System.Windows.Forms.Button()
        Me.groupBox1.SuspendLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(248, 231)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(93, 40)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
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
        Me.groupBox1.Location = New System.Drawing.Point(16, 17)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(424, 197)
        Me.groupBox1.TabIndex = 2
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Connection Setting"
        '
        'btnRefreshDB
        '
        Me.btnRefreshDB.Location = New System.Drawing.Point(361, 63)
        Me.btnRefreshDB.Name = "btnRefreshDB"
        Me.btnRefreshDB.Size = New System.Drawing.Size(52, 21)
        Me.btnRefreshDB.TabIndex = 11
        Me.btnRefreshDB.Text = "Refresh"
        Me.btnRefreshDB.UseVisualStyleBackColor = True
        '
        'btnRefreshServers
        '
        Me.btnRefreshServers.Location = New System.Drawing.Point(360, 34)
        Me.btnRefreshServers.Name = "btnRefreshServers"
        Me.btnRefreshServers.Size = New System.Drawing.Size(52, 21)
        Me.btnRefreshServers.TabIndex = 10
        Me.btnRefreshServers.Text = "Refresh"
        Me.btnRefreshServers.UseVisualStyleBackColor = True
        '
        'cmbDatabase
        '
        Me.cmbDatabase.FormattingEnabled = True
        Me.cmbDatabase.Location = New System.Drawing.Point(103, 62)
        Me.cmbDatabase.Name = "cmbDatabase"
        Me.cmbDatabase.Size = New System.Drawing.Size(250, 21)
        Me.cmbDatabase.TabIndex = 9
        '
        'cmbServerName
        '
        Me.cmbServerName.FormattingEnabled = True
        Me.cmbServerName.Location = New System.Drawing.Point(104, 34)
        Me.cmbServerName.Name = "cmbServerName"
        Me.cmbServerName.Size = New System.Drawing.Size(250, 21)
        Me.cmbServerName.TabIndex = 8
        '
        'ckBoxIntegratedSecurity
        '
        Me.ckBoxIntegratedSecurity.AutoSize = True
        Me.ckBoxIntegratedSecurity.Location = New System.Drawing.Point(104, 141)
        Me.ckBoxIntegratedSecurity.Name = "ckBoxIntegratedSecurity"
        Me.ckBoxIntegratedSecurity.Size = New System.Drawing.Size(115, 17)
        Me.ckBoxIntegratedSecurity.TabIndex = 1
        Me.ckBoxIntegratedSecurity.Text = "Integrated Security"
        Me.ckBoxIntegratedSecurity.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(104, 115)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(249, 20)
        Me.txtPassword.TabIndex = 7
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(15, 119)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(56, 13)
        Me.label2.TabIndex = 6
        Me.label2.Text = "Password:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(104, 89)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(249, 20)
        Me.txtUserName.TabIndex = 5
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(15, 93)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(63, 13)
        Me.label3.TabIndex = 4
        Me.label3.Text = "User Name:"
        '
        'txtDatabaseNameX
        '
        Me.txtDatabaseNameX.Location = New System.Drawing.Point(361, 119)
        Me.txtDatabaseNameX.Name = "txtDatabaseNameX"
        Me.txtDatabaseNameX.Size = New System.Drawing.Size(188, 20)
        Me.txtDatabaseNameX.TabIndex = 3
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(15, 67)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(87, 13)
        Me.label1.TabIndex = 2
        Me.label1.Text = "Database Name:"
        '
        'txtServerNameX
        '
        Me.txtServerNameX.Location = New System.Drawing.Point(359, 93)
        Me.txtServerNameX.Name = "txtServerNameX"
        Me.txtServerNameX.Size = New System.Drawing.Size(188, 20)
        Me.txtServerNameX.TabIndex = 1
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
        Me.btnExit.Location = New System.Drawing.Point(347, 231)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(93, 40)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmConnectionString
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 287)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.groupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConnectionString"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Connection String"
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.epMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents ckBoxIntegratedSecurity As System.Windows.Forms.CheckBox
    Private WithEvents txtPassword As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txtUserName As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents txtDatabaseNameX As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txtServerNameX As System.Windows.Forms.TextBox
    Private WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents epMain As System.Windows.Forms.ErrorProvider
    Private WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents cmbDatabase As System.Windows.Forms.ComboBox
    Friend WithEvents cmbServerName As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshDB As System.Windows.Forms.Button
    Friend WithEvents btnRefreshServers As System.Windows.Forms.Button
End Class
