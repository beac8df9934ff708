<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsers2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsers2))
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.URights_DGV = New System.Windows.Forms.DataGridView()
        Me.U_IDTextBox = New System.Windows.Forms.TextBox()
        Me.U_NameTextBox = New System.Windows.Forms.TextBox()
        Me.U_LoginNameTextBox = New System.Windows.Forms.TextBox()
        Me.U_EnabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.U_PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.U_NotesTextBox = New System.Windows.Forms.TextBox()
        Me.Users_BN = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Store_IDCOMOBOBOX = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NewUser_BTN = New System.Windows.Forms.Button()
        CType(Me.URights_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Users_BN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Users_BN.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(647, 372)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(97, 48)
        Me.btnExit.TabIndex = 44
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(538, 372)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 48)
        Me.btnSave.TabIndex = 43
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'URights_DGV
        '
        Me.URights_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.URights_DGV.BackgroundColor = System.Drawing.Color.White
        Me.URights_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.URights_DGV.Location = New System.Drawing.Point(20, 169)
        Me.URights_DGV.AllowUserToAddRows = False
        Me.URights_DGV.Name = "URights_DGV"
        Me.URights_DGV.RowHeadersVisible = False
        Me.URights_DGV.Size = New System.Drawing.Size(724, 180)
        Me.URights_DGV.TabIndex = 42
        '
        'U_IDTextBox
        '
        Me.U_IDTextBox.Enabled = False
        Me.U_IDTextBox.Location = New System.Drawing.Point(90, 47)
        Me.U_IDTextBox.Name = "U_IDTextBox"
        Me.U_IDTextBox.Size = New System.Drawing.Size(74, 20)
        Me.U_IDTextBox.TabIndex = 25
        '
        'U_NameTextBox
        '
        Me.U_NameTextBox.Location = New System.Drawing.Point(90, 73)
        Me.U_NameTextBox.Name = "U_NameTextBox"
        Me.U_NameTextBox.Size = New System.Drawing.Size(205, 20)
        Me.U_NameTextBox.TabIndex = 27
        '
        'U_LoginNameTextBox
        '
        Me.U_LoginNameTextBox.Location = New System.Drawing.Point(90, 99)
        Me.U_LoginNameTextBox.Name = "U_LoginNameTextBox"
        Me.U_LoginNameTextBox.Size = New System.Drawing.Size(205, 20)
        Me.U_LoginNameTextBox.TabIndex = 29
        '
        'U_EnabledCheckBox
        '
        Me.U_EnabledCheckBox.Checked = True
        Me.U_EnabledCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.U_EnabledCheckBox.Location = New System.Drawing.Point(229, 43)
        Me.U_EnabledCheckBox.Name = "U_EnabledCheckBox"
        Me.U_EnabledCheckBox.Size = New System.Drawing.Size(81, 24)
        Me.U_EnabledCheckBox.TabIndex = 32
        Me.U_EnabledCheckBox.Text = "Enabled"
        Me.U_EnabledCheckBox.UseVisualStyleBackColor = True
        '
        'U_PasswordTextBox
        '
        Me.U_PasswordTextBox.Location = New System.Drawing.Point(90, 125)
        Me.U_PasswordTextBox.Name = "U_PasswordTextBox"
        Me.U_PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.U_PasswordTextBox.Size = New System.Drawing.Size(205, 20)
        Me.U_PasswordTextBox.TabIndex = 39
        '
        'U_NotesTextBox
        '
        Me.U_NotesTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.U_NotesTextBox.Location = New System.Drawing.Point(463, 50)
        Me.U_NotesTextBox.Multiline = True
        Me.U_NotesTextBox.Name = "U_NotesTextBox"
        Me.U_NotesTextBox.Size = New System.Drawing.Size(281, 65)
        Me.U_NotesTextBox.TabIndex = 41
        '
        'Users_BN
        '
        Me.Users_BN.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.Users_BN.CountItem = Me.BindingNavigatorCountItem
        Me.Users_BN.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Users_BN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.Users_BN.Location = New System.Drawing.Point(0, 0)
        Me.Users_BN.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Users_BN.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Users_BN.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Users_BN.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Users_BN.Name = "Users_BN"
        Me.Users_BN.PositionItem = Me.BindingNavigatorPositionItem
        Me.Users_BN.Size = New System.Drawing.Size(769, 25)
        Me.Users_BN.TabIndex = 45
        Me.Users_BN.Text = "BindingNavigator1"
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
        'Store_IDCOMOBOBOX
        '
        Me.Store_IDCOMOBOBOX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Store_IDCOMOBOBOX.FormattingEnabled = True
        Me.Store_IDCOMOBOBOX.Location = New System.Drawing.Point(464, 125)
        Me.Store_IDCOMOBOBOX.Name = "Store_IDCOMOBOBOX"
        Me.Store_IDCOMOBOBOX.Size = New System.Drawing.Size(248, 21)
        Me.Store_IDCOMOBOBOX.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(461, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Label5"
        '
        'NewUser_BTN
        '
        Me.NewUser_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NewUser_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewUser_BTN.Location = New System.Drawing.Point(20, 372)
        Me.NewUser_BTN.Name = "NewUser_BTN"
        Me.NewUser_BTN.Size = New System.Drawing.Size(144, 48)
        Me.NewUser_BTN.TabIndex = 52
        Me.NewUser_BTN.Text = "Add New User"
        Me.NewUser_BTN.UseVisualStyleBackColor = True
        '
        'frmUsers2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 432)
        Me.Controls.Add(Me.NewUser_BTN)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Store_IDCOMOBOBOX)
        Me.Controls.Add(Me.Users_BN)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.URights_DGV)
        Me.Controls.Add(Me.U_IDTextBox)
        Me.Controls.Add(Me.U_NameTextBox)
        Me.Controls.Add(Me.U_LoginNameTextBox)
        Me.Controls.Add(Me.U_EnabledCheckBox)
        Me.Controls.Add(Me.U_PasswordTextBox)
        Me.Controls.Add(Me.U_NotesTextBox)
        Me.Name = "frmUsers2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Users"
        CType(Me.URights_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Users_BN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Users_BN.ResumeLayout(False)
        Me.Users_BN.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents URights_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents U_IDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents U_NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents U_LoginNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents U_EnabledCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents U_PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents U_NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Users_BN As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents Store_IDCOMOBOBOX As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NewUser_BTN As Button
End Class
