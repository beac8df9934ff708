<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProdSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProdSearch))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnShowHideKB = New System.Windows.Forms.Button()
        Me.btn_Select = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Rps_ItemCatUnit_VUBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnPLUS_KB = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.btnMINUS_KB = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnEnter_KB = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.btnL_KB = New System.Windows.Forms.Button()
        Me.btnK_KB = New System.Windows.Forms.Button()
        Me.btnJ_KB = New System.Windows.Forms.Button()
        Me.btnH_KB = New System.Windows.Forms.Button()
        Me.btnG_KB = New System.Windows.Forms.Button()
        Me.btnD_KB = New System.Windows.Forms.Button()
        Me.btn2_KB = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.btnS_KB = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.btnA_KB = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.btnSPACE_KB = New System.Windows.Forms.Button()
        Me.btnM_KB = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.btnN_KB = New System.Windows.Forms.Button()
        Me.btnB_KB = New System.Windows.Forms.Button()
        Me.btnV_KB = New System.Windows.Forms.Button()
        Me.btnC_KB = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.btnX_KB = New System.Windows.Forms.Button()
        Me.btnZ_KB = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.btnBKSP_KB = New System.Windows.Forms.Button()
        Me.btn0_KB = New System.Windows.Forms.Button()
        Me.btn9_KB = New System.Windows.Forms.Button()
        Me.btn8_KB = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.btn7_KB = New System.Windows.Forms.Button()
        Me.btn6_KB = New System.Windows.Forms.Button()
        Me.btn5_KB = New System.Windows.Forms.Button()
        Me.btn4_KB = New System.Windows.Forms.Button()
        Me.btn3_KB = New System.Windows.Forms.Button()
        Me.btn1_KB = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.btnF_KB = New System.Windows.Forms.Button()
        Me.btnP_KB = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.btnO_KB = New System.Windows.Forms.Button()
        Me.btnI_KB = New System.Windows.Forms.Button()
        Me.btnU_KB = New System.Windows.Forms.Button()
        Me.btnY_KB = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.btnT_KB = New System.Windows.Forms.Button()
        Me.btnR_KB = New System.Windows.Forms.Button()
        Me.btnE_KB = New System.Windows.Forms.Button()
        Me.btnW_KB = New System.Windows.Forms.Button()
        Me.btnQ_KB = New System.Windows.Forms.Button()
        Me.btnTAB_KB = New System.Windows.Forms.Button()
        Me.Rps_ItemCatUnit_VUBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.gbKB = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PrintBarcodeLBL = New System.Windows.Forms.Label()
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SearchCode_TXT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SearchName_TXT = New System.Windows.Forms.TextBox()
        Me.SelectedCode = New System.Windows.Forms.TextBox()
        CType(Me.Rps_ItemCatUnit_VUBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rps_ItemCatUnit_VUBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Rps_ItemCatUnit_VUBindingNavigator.SuspendLayout()
        Me.gbKB.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FilterItem_GB.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.ItemList_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnShowHideKB
        '
        Me.btnShowHideKB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShowHideKB.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnShowHideKB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowHideKB.Location = New System.Drawing.Point(823, 361)
        Me.btnShowHideKB.Name = "btnShowHideKB"
        Me.btnShowHideKB.Size = New System.Drawing.Size(177, 41)
        Me.btnShowHideKB.TabIndex = 450
        Me.btnShowHideKB.Text = "Show Keyboard"
        Me.btnShowHideKB.UseVisualStyleBackColor = False
        Me.btnShowHideKB.Visible = False
        '
        'btn_Select
        '
        Me.btn_Select.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Select.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btn_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Select.ForeColor = System.Drawing.Color.Black
        Me.btn_Select.Location = New System.Drawing.Point(823, 408)
        Me.btn_Select.Name = "btn_Select"
        Me.btn_Select.Size = New System.Drawing.Size(177, 41)
        Me.btn_Select.TabIndex = 381
        Me.btn_Select.Text = "Select"
        Me.btn_Select.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(823, 450)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(177, 41)
        Me.btnCancel.TabIndex = 449
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Rps_ItemCatUnit_VUBindingSource
        '
        Me.Rps_ItemCatUnit_VUBindingSource.DataMember = "rps_ItemCatUnit_VU"
        '
        'btnPLUS_KB
        '
        Me.btnPLUS_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPLUS_KB.Location = New System.Drawing.Point(675, 13)
        Me.btnPLUS_KB.Name = "btnPLUS_KB"
        Me.btnPLUS_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnPLUS_KB.TabIndex = 507
        Me.btnPLUS_KB.Tag = "+"
        Me.btnPLUS_KB.Text = "+"
        Me.btnPLUS_KB.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Enabled = False
        Me.Button30.Location = New System.Drawing.Point(749, 63)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(45, 45)
        Me.Button30.TabIndex = 509
        Me.Button30.Text = "}  ]"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'btnMINUS_KB
        '
        Me.btnMINUS_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMINUS_KB.Location = New System.Drawing.Point(726, 13)
        Me.btnMINUS_KB.Name = "btnMINUS_KB"
        Me.btnMINUS_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnMINUS_KB.TabIndex = 506
        Me.btnMINUS_KB.Tag = "-"
        Me.btnMINUS_KB.Text = "-"
        Me.btnMINUS_KB.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Enabled = False
        Me.Button31.Location = New System.Drawing.Point(697, 63)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(45, 45)
        Me.Button31.TabIndex = 508
        Me.Button31.Text = "{  ["
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(684, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 45)
        Me.Button1.TabIndex = 505
        Me.Button1.Text = "Alt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnEnter_KB
        '
        Me.btnEnter_KB.Enabled = False
        Me.btnEnter_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter_KB.Location = New System.Drawing.Point(773, 114)
        Me.btnEnter_KB.Name = "btnEnter_KB"
        Me.btnEnter_KB.Size = New System.Drawing.Size(75, 45)
        Me.btnEnter_KB.TabIndex = 488
        Me.btnEnter_KB.Text = "Enter"
        Me.btnEnter_KB.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Enabled = False
        Me.Button45.Location = New System.Drawing.Point(663, 114)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(45, 45)
        Me.Button45.TabIndex = 486
        Me.Button45.Text = ":  ;"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'btnL_KB
        '
        Me.btnL_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnL_KB.Location = New System.Drawing.Point(607, 114)
        Me.btnL_KB.Name = "btnL_KB"
        Me.btnL_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnL_KB.TabIndex = 485
        Me.btnL_KB.Tag = "L"
        Me.btnL_KB.Text = "L"
        Me.btnL_KB.UseVisualStyleBackColor = False
        '
        'btnK_KB
        '
        Me.btnK_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnK_KB.Location = New System.Drawing.Point(551, 114)
        Me.btnK_KB.Name = "btnK_KB"
        Me.btnK_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnK_KB.TabIndex = 484
        Me.btnK_KB.Tag = "K"
        Me.btnK_KB.Text = "K"
        Me.btnK_KB.UseVisualStyleBackColor = False
        '
        'btnJ_KB
        '
        Me.btnJ_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnJ_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ_KB.Location = New System.Drawing.Point(495, 114)
        Me.btnJ_KB.Name = "btnJ_KB"
        Me.btnJ_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnJ_KB.TabIndex = 483
        Me.btnJ_KB.Tag = "J"
        Me.btnJ_KB.Text = "J"
        Me.btnJ_KB.UseVisualStyleBackColor = False
        '
        'btnH_KB
        '
        Me.btnH_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnH_KB.Location = New System.Drawing.Point(439, 114)
        Me.btnH_KB.Name = "btnH_KB"
        Me.btnH_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnH_KB.TabIndex = 482
        Me.btnH_KB.Tag = "H"
        Me.btnH_KB.Text = "H"
        Me.btnH_KB.UseVisualStyleBackColor = False
        '
        'btnG_KB
        '
        Me.btnG_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnG_KB.Location = New System.Drawing.Point(383, 114)
        Me.btnG_KB.Name = "btnG_KB"
        Me.btnG_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnG_KB.TabIndex = 481
        Me.btnG_KB.Tag = "G"
        Me.btnG_KB.Text = "G"
        Me.btnG_KB.UseVisualStyleBackColor = False
        '
        'btnD_KB
        '
        Me.btnD_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnD_KB.Location = New System.Drawing.Point(271, 114)
        Me.btnD_KB.Name = "btnD_KB"
        Me.btnD_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnD_KB.TabIndex = 479
        Me.btnD_KB.Tag = "D"
        Me.btnD_KB.Text = "D"
        Me.btnD_KB.UseVisualStyleBackColor = False
        '
        'btn2_KB
        '
        Me.btn2_KB.Location = New System.Drawing.Point(173, 13)
        Me.btn2_KB.Name = "btn2_KB"
        Me.btn2_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn2_KB.TabIndex = 454
        Me.btn2_KB.Tag = "2"
        Me.btn2_KB.Text = "2"
        Me.btn2_KB.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Enabled = False
        Me.Button44.Location = New System.Drawing.Point(719, 114)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(45, 45)
        Me.Button44.TabIndex = 487
        Me.Button44.Text = "" & Global.Microsoft.VisualBasic.ChrW(34) & "        '"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'btnS_KB
        '
        Me.btnS_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnS_KB.Location = New System.Drawing.Point(215, 114)
        Me.btnS_KB.Name = "btnS_KB"
        Me.btnS_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnS_KB.TabIndex = 478
        Me.btnS_KB.Tag = "S"
        Me.btnS_KB.Text = "S"
        Me.btnS_KB.UseVisualStyleBackColor = False
        '
        'Button57
        '
        Me.Button57.Enabled = False
        Me.Button57.Location = New System.Drawing.Point(740, 165)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(108, 45)
        Me.Button57.TabIndex = 504
        Me.Button57.Text = "Shift"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'btnA_KB
        '
        Me.btnA_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnA_KB.Location = New System.Drawing.Point(159, 114)
        Me.btnA_KB.Name = "btnA_KB"
        Me.btnA_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnA_KB.TabIndex = 477
        Me.btnA_KB.Tag = "A"
        Me.btnA_KB.Text = "A"
        Me.btnA_KB.UseVisualStyleBackColor = False
        '
        'Button60
        '
        Me.Button60.Enabled = False
        Me.Button60.Location = New System.Drawing.Point(684, 165)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(45, 45)
        Me.Button60.TabIndex = 503
        Me.Button60.Tag = ""
        Me.Button60.Text = "?   /"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Enabled = False
        Me.Button61.Location = New System.Drawing.Point(628, 165)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(45, 45)
        Me.Button61.TabIndex = 502
        Me.Button61.Text = ">   ."
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Enabled = False
        Me.Button62.Location = New System.Drawing.Point(572, 165)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(45, 45)
        Me.Button62.TabIndex = 501
        Me.Button62.Text = "<   ,"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'btnSPACE_KB
        '
        Me.btnSPACE_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSPACE_KB.Location = New System.Drawing.Point(229, 216)
        Me.btnSPACE_KB.Name = "btnSPACE_KB"
        Me.btnSPACE_KB.Size = New System.Drawing.Size(449, 45)
        Me.btnSPACE_KB.TabIndex = 496
        Me.btnSPACE_KB.Tag = " "
        Me.btnSPACE_KB.Text = "Space"
        Me.btnSPACE_KB.UseVisualStyleBackColor = True
        '
        'btnM_KB
        '
        Me.btnM_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnM_KB.Location = New System.Drawing.Point(516, 165)
        Me.btnM_KB.Name = "btnM_KB"
        Me.btnM_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnM_KB.TabIndex = 500
        Me.btnM_KB.Tag = "M"
        Me.btnM_KB.Text = "M"
        Me.btnM_KB.UseVisualStyleBackColor = False
        '
        'Button73
        '
        Me.Button73.Enabled = False
        Me.Button73.Location = New System.Drawing.Point(745, 216)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(103, 45)
        Me.Button73.TabIndex = 499
        Me.Button73.Text = "Ctrl"
        Me.Button73.UseVisualStyleBackColor = True
        '
        'btnN_KB
        '
        Me.btnN_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnN_KB.Location = New System.Drawing.Point(460, 165)
        Me.btnN_KB.Name = "btnN_KB"
        Me.btnN_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnN_KB.TabIndex = 498
        Me.btnN_KB.Tag = "N"
        Me.btnN_KB.Text = "N"
        Me.btnN_KB.UseVisualStyleBackColor = False
        '
        'btnB_KB
        '
        Me.btnB_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnB_KB.Location = New System.Drawing.Point(404, 165)
        Me.btnB_KB.Name = "btnB_KB"
        Me.btnB_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnB_KB.TabIndex = 497
        Me.btnB_KB.Tag = "B"
        Me.btnB_KB.Text = "B"
        Me.btnB_KB.UseVisualStyleBackColor = False
        '
        'btnV_KB
        '
        Me.btnV_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnV_KB.Location = New System.Drawing.Point(348, 165)
        Me.btnV_KB.Name = "btnV_KB"
        Me.btnV_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnV_KB.TabIndex = 494
        Me.btnV_KB.Tag = "V"
        Me.btnV_KB.Text = "V"
        Me.btnV_KB.UseVisualStyleBackColor = False
        '
        'btnC_KB
        '
        Me.btnC_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnC_KB.Location = New System.Drawing.Point(292, 165)
        Me.btnC_KB.Name = "btnC_KB"
        Me.btnC_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnC_KB.TabIndex = 492
        Me.btnC_KB.Tag = "C"
        Me.btnC_KB.Text = "C"
        Me.btnC_KB.UseVisualStyleBackColor = False
        '
        'Button58
        '
        Me.Button58.Enabled = False
        Me.Button58.Location = New System.Drawing.Point(164, 216)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(54, 45)
        Me.Button58.TabIndex = 495
        Me.Button58.Text = "Alt"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'btnX_KB
        '
        Me.btnX_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnX_KB.Location = New System.Drawing.Point(236, 165)
        Me.btnX_KB.Name = "btnX_KB"
        Me.btnX_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnX_KB.TabIndex = 491
        Me.btnX_KB.Tag = "X"
        Me.btnX_KB.Text = "X"
        Me.btnX_KB.UseVisualStyleBackColor = False
        '
        'btnZ_KB
        '
        Me.btnZ_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnZ_KB.Location = New System.Drawing.Point(180, 165)
        Me.btnZ_KB.Name = "btnZ_KB"
        Me.btnZ_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnZ_KB.TabIndex = 490
        Me.btnZ_KB.Tag = "Z"
        Me.btnZ_KB.Text = "Z"
        Me.btnZ_KB.UseVisualStyleBackColor = False
        '
        'Button70
        '
        Me.Button70.Enabled = False
        Me.Button70.Location = New System.Drawing.Point(62, 165)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(112, 43)
        Me.Button70.TabIndex = 489
        Me.Button70.Text = "Shift"
        Me.Button70.UseVisualStyleBackColor = True
        '
        'btnBKSP_KB
        '
        Me.btnBKSP_KB.Location = New System.Drawing.Point(777, 13)
        Me.btnBKSP_KB.Name = "btnBKSP_KB"
        Me.btnBKSP_KB.Size = New System.Drawing.Size(71, 45)
        Me.btnBKSP_KB.TabIndex = 463
        Me.btnBKSP_KB.Text = "Back Space"
        Me.btnBKSP_KB.UseVisualStyleBackColor = True
        '
        'btn0_KB
        '
        Me.btn0_KB.Location = New System.Drawing.Point(621, 13)
        Me.btn0_KB.Name = "btn0_KB"
        Me.btn0_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn0_KB.TabIndex = 462
        Me.btn0_KB.Tag = "0"
        Me.btn0_KB.Text = "0"
        Me.btn0_KB.UseVisualStyleBackColor = True
        '
        'btn9_KB
        '
        Me.btn9_KB.Location = New System.Drawing.Point(565, 13)
        Me.btn9_KB.Name = "btn9_KB"
        Me.btn9_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn9_KB.TabIndex = 461
        Me.btn9_KB.Tag = "9"
        Me.btn9_KB.Text = "9"
        Me.btn9_KB.UseVisualStyleBackColor = True
        '
        'btn8_KB
        '
        Me.btn8_KB.Location = New System.Drawing.Point(509, 13)
        Me.btn8_KB.Name = "btn8_KB"
        Me.btn8_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn8_KB.TabIndex = 460
        Me.btn8_KB.Tag = "8"
        Me.btn8_KB.Text = "8"
        Me.btn8_KB.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Enabled = False
        Me.Button29.Location = New System.Drawing.Point(801, 63)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(47, 45)
        Me.Button29.TabIndex = 476
        Me.Button29.Text = "|   \"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'btn7_KB
        '
        Me.btn7_KB.Location = New System.Drawing.Point(453, 13)
        Me.btn7_KB.Name = "btn7_KB"
        Me.btn7_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn7_KB.TabIndex = 459
        Me.btn7_KB.Tag = "7"
        Me.btn7_KB.Text = "7"
        Me.btn7_KB.UseVisualStyleBackColor = True
        '
        'btn6_KB
        '
        Me.btn6_KB.Location = New System.Drawing.Point(397, 13)
        Me.btn6_KB.Name = "btn6_KB"
        Me.btn6_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn6_KB.TabIndex = 458
        Me.btn6_KB.Tag = "6"
        Me.btn6_KB.Text = "6"
        Me.btn6_KB.UseVisualStyleBackColor = True
        '
        'btn5_KB
        '
        Me.btn5_KB.Location = New System.Drawing.Point(341, 13)
        Me.btn5_KB.Name = "btn5_KB"
        Me.btn5_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn5_KB.TabIndex = 457
        Me.btn5_KB.Tag = "5"
        Me.btn5_KB.Text = "5"
        Me.btn5_KB.UseVisualStyleBackColor = True
        '
        'btn4_KB
        '
        Me.btn4_KB.Location = New System.Drawing.Point(285, 13)
        Me.btn4_KB.Name = "btn4_KB"
        Me.btn4_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn4_KB.TabIndex = 456
        Me.btn4_KB.Tag = "4"
        Me.btn4_KB.Text = "4"
        Me.btn4_KB.UseVisualStyleBackColor = True
        '
        'btn3_KB
        '
        Me.btn3_KB.Location = New System.Drawing.Point(229, 13)
        Me.btn3_KB.Name = "btn3_KB"
        Me.btn3_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn3_KB.TabIndex = 455
        Me.btn3_KB.Tag = "3"
        Me.btn3_KB.Text = "3"
        Me.btn3_KB.UseVisualStyleBackColor = True
        '
        'btn1_KB
        '
        Me.btn1_KB.Location = New System.Drawing.Point(117, 13)
        Me.btn1_KB.Name = "btn1_KB"
        Me.btn1_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn1_KB.TabIndex = 453
        Me.btn1_KB.Tag = "1"
        Me.btn1_KB.Text = "1"
        Me.btn1_KB.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Enabled = False
        Me.Button15.Location = New System.Drawing.Point(62, 13)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(45, 45)
        Me.Button15.TabIndex = 452
        Me.Button15.Text = "~        `"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'btnF_KB
        '
        Me.btnF_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnF_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF_KB.Location = New System.Drawing.Point(327, 114)
        Me.btnF_KB.Name = "btnF_KB"
        Me.btnF_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnF_KB.TabIndex = 480
        Me.btnF_KB.Tag = "F"
        Me.btnF_KB.Text = "F"
        Me.btnF_KB.UseVisualStyleBackColor = False
        '
        'btnP_KB
        '
        Me.btnP_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnP_KB.Location = New System.Drawing.Point(640, 63)
        Me.btnP_KB.Name = "btnP_KB"
        Me.btnP_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnP_KB.TabIndex = 474
        Me.btnP_KB.Tag = "P"
        Me.btnP_KB.Text = "P"
        Me.btnP_KB.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(62, 114)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(86, 45)
        Me.Button13.TabIndex = 475
        Me.Button13.Text = "Caps Lock"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'btnO_KB
        '
        Me.btnO_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnO_KB.Location = New System.Drawing.Point(584, 63)
        Me.btnO_KB.Name = "btnO_KB"
        Me.btnO_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnO_KB.TabIndex = 473
        Me.btnO_KB.Tag = "O"
        Me.btnO_KB.Text = "O"
        Me.btnO_KB.UseVisualStyleBackColor = False
        '
        'btnI_KB
        '
        Me.btnI_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnI_KB.Location = New System.Drawing.Point(528, 63)
        Me.btnI_KB.Name = "btnI_KB"
        Me.btnI_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnI_KB.TabIndex = 472
        Me.btnI_KB.Tag = "I"
        Me.btnI_KB.Text = "I"
        Me.btnI_KB.UseVisualStyleBackColor = False
        '
        'btnU_KB
        '
        Me.btnU_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnU_KB.Location = New System.Drawing.Point(472, 63)
        Me.btnU_KB.Name = "btnU_KB"
        Me.btnU_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnU_KB.TabIndex = 471
        Me.btnU_KB.Tag = "U"
        Me.btnU_KB.Text = "U"
        Me.btnU_KB.UseVisualStyleBackColor = False
        '
        'btnY_KB
        '
        Me.btnY_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnY_KB.Location = New System.Drawing.Point(416, 63)
        Me.btnY_KB.Name = "btnY_KB"
        Me.btnY_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnY_KB.TabIndex = 470
        Me.btnY_KB.Tag = "Y"
        Me.btnY_KB.Text = "Y"
        Me.btnY_KB.UseVisualStyleBackColor = False
        '
        'Button59
        '
        Me.Button59.Enabled = False
        Me.Button59.Location = New System.Drawing.Point(63, 216)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(95, 45)
        Me.Button59.TabIndex = 493
        Me.Button59.Text = "Ctrl"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'btnT_KB
        '
        Me.btnT_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnT_KB.Location = New System.Drawing.Point(360, 63)
        Me.btnT_KB.Name = "btnT_KB"
        Me.btnT_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnT_KB.TabIndex = 469
        Me.btnT_KB.Tag = "T"
        Me.btnT_KB.Text = "T"
        Me.btnT_KB.UseVisualStyleBackColor = False
        '
        'btnR_KB
        '
        Me.btnR_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnR_KB.Location = New System.Drawing.Point(304, 63)
        Me.btnR_KB.Name = "btnR_KB"
        Me.btnR_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnR_KB.TabIndex = 468
        Me.btnR_KB.Tag = "R"
        Me.btnR_KB.Text = "R"
        Me.btnR_KB.UseVisualStyleBackColor = False
        '
        'btnE_KB
        '
        Me.btnE_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnE_KB.Location = New System.Drawing.Point(248, 63)
        Me.btnE_KB.Name = "btnE_KB"
        Me.btnE_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnE_KB.TabIndex = 467
        Me.btnE_KB.Tag = "E"
        Me.btnE_KB.Text = "E"
        Me.btnE_KB.UseVisualStyleBackColor = False
        '
        'btnW_KB
        '
        Me.btnW_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnW_KB.Location = New System.Drawing.Point(192, 63)
        Me.btnW_KB.Name = "btnW_KB"
        Me.btnW_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnW_KB.TabIndex = 466
        Me.btnW_KB.Tag = "W"
        Me.btnW_KB.Text = "W"
        Me.btnW_KB.UseVisualStyleBackColor = False
        '
        'btnQ_KB
        '
        Me.btnQ_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnQ_KB.Location = New System.Drawing.Point(136, 63)
        Me.btnQ_KB.Name = "btnQ_KB"
        Me.btnQ_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnQ_KB.TabIndex = 465
        Me.btnQ_KB.Tag = "Q"
        Me.btnQ_KB.Text = "Q"
        Me.btnQ_KB.UseVisualStyleBackColor = False
        '
        'btnTAB_KB
        '
        Me.btnTAB_KB.Enabled = False
        Me.btnTAB_KB.Location = New System.Drawing.Point(62, 63)
        Me.btnTAB_KB.Name = "btnTAB_KB"
        Me.btnTAB_KB.Size = New System.Drawing.Size(68, 45)
        Me.btnTAB_KB.TabIndex = 464
        Me.btnTAB_KB.Text = "Tab"
        Me.btnTAB_KB.UseVisualStyleBackColor = True
        '
        'Rps_ItemCatUnit_VUBindingNavigator
        '
        Me.Rps_ItemCatUnit_VUBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Rps_ItemCatUnit_VUBindingNavigator.BindingSource = Me.Rps_ItemCatUnit_VUBindingSource
        Me.Rps_ItemCatUnit_VUBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem})
        Me.Rps_ItemCatUnit_VUBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.Rps_ItemCatUnit_VUBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.Name = "Rps_ItemCatUnit_VUBindingNavigator"
        Me.Rps_ItemCatUnit_VUBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.Rps_ItemCatUnit_VUBindingNavigator.Size = New System.Drawing.Size(1022, 25)
        Me.Rps_ItemCatUnit_VUBindingNavigator.TabIndex = 511
        Me.Rps_ItemCatUnit_VUBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.Visible = False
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
        Me.BindingNavigatorDeleteItem.Visible = False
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
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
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
        'Rps_ItemCatUnit_VUBindingNavigatorSaveItem
        '
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem.Image = CType(resources.GetObject("Rps_ItemCatUnit_VUBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem.Name = "Rps_ItemCatUnit_VUBindingNavigatorSaveItem"
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem.Text = "Save Data"
        Me.Rps_ItemCatUnit_VUBindingNavigatorSaveItem.Visible = False
        '
        'gbKB
        '
        Me.gbKB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbKB.Controls.Add(Me.btnPLUS_KB)
        Me.gbKB.Controls.Add(Me.Button30)
        Me.gbKB.Controls.Add(Me.btnMINUS_KB)
        Me.gbKB.Controls.Add(Me.Button31)
        Me.gbKB.Controls.Add(Me.btnEnter_KB)
        Me.gbKB.Controls.Add(Me.Button1)
        Me.gbKB.Controls.Add(Me.Button45)
        Me.gbKB.Controls.Add(Me.btnSPACE_KB)
        Me.gbKB.Controls.Add(Me.Button73)
        Me.gbKB.Controls.Add(Me.btnL_KB)
        Me.gbKB.Controls.Add(Me.Button58)
        Me.gbKB.Controls.Add(Me.btnK_KB)
        Me.gbKB.Controls.Add(Me.Button59)
        Me.gbKB.Controls.Add(Me.btnJ_KB)
        Me.gbKB.Controls.Add(Me.btnH_KB)
        Me.gbKB.Controls.Add(Me.btnG_KB)
        Me.gbKB.Controls.Add(Me.btnD_KB)
        Me.gbKB.Controls.Add(Me.btn2_KB)
        Me.gbKB.Controls.Add(Me.Button44)
        Me.gbKB.Controls.Add(Me.btnS_KB)
        Me.gbKB.Controls.Add(Me.Button57)
        Me.gbKB.Controls.Add(Me.btnA_KB)
        Me.gbKB.Controls.Add(Me.Button60)
        Me.gbKB.Controls.Add(Me.Button61)
        Me.gbKB.Controls.Add(Me.Button62)
        Me.gbKB.Controls.Add(Me.btnM_KB)
        Me.gbKB.Controls.Add(Me.btnN_KB)
        Me.gbKB.Controls.Add(Me.btnB_KB)
        Me.gbKB.Controls.Add(Me.btnV_KB)
        Me.gbKB.Controls.Add(Me.btnC_KB)
        Me.gbKB.Controls.Add(Me.btnX_KB)
        Me.gbKB.Controls.Add(Me.btnZ_KB)
        Me.gbKB.Controls.Add(Me.Button70)
        Me.gbKB.Controls.Add(Me.btnBKSP_KB)
        Me.gbKB.Controls.Add(Me.btn0_KB)
        Me.gbKB.Controls.Add(Me.btn9_KB)
        Me.gbKB.Controls.Add(Me.btn8_KB)
        Me.gbKB.Controls.Add(Me.Button29)
        Me.gbKB.Controls.Add(Me.btn7_KB)
        Me.gbKB.Controls.Add(Me.btn6_KB)
        Me.gbKB.Controls.Add(Me.btn5_KB)
        Me.gbKB.Controls.Add(Me.btn4_KB)
        Me.gbKB.Controls.Add(Me.btn3_KB)
        Me.gbKB.Controls.Add(Me.btn1_KB)
        Me.gbKB.Controls.Add(Me.Button15)
        Me.gbKB.Controls.Add(Me.btnF_KB)
        Me.gbKB.Controls.Add(Me.btnP_KB)
        Me.gbKB.Controls.Add(Me.Button13)
        Me.gbKB.Controls.Add(Me.btnO_KB)
        Me.gbKB.Controls.Add(Me.btnI_KB)
        Me.gbKB.Controls.Add(Me.btnU_KB)
        Me.gbKB.Controls.Add(Me.btnY_KB)
        Me.gbKB.Controls.Add(Me.btnT_KB)
        Me.gbKB.Controls.Add(Me.btnR_KB)
        Me.gbKB.Controls.Add(Me.btnE_KB)
        Me.gbKB.Controls.Add(Me.btnW_KB)
        Me.gbKB.Controls.Add(Me.btnQ_KB)
        Me.gbKB.Controls.Add(Me.btnTAB_KB)
        Me.gbKB.Location = New System.Drawing.Point(14, 234)
        Me.gbKB.Name = "gbKB"
        Me.gbKB.Size = New System.Drawing.Size(792, 267)
        Me.gbKB.TabIndex = 514
        Me.gbKB.TabStop = False
        Me.gbKB.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PrintBarcodeLBL)
        Me.GroupBox1.Controls.Add(Me.FilterItem_GB)
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel3)
        Me.GroupBox1.Controls.Add(Me.KeyF3_LBL)
        Me.GroupBox1.Controls.Add(Me.KeyF2_LBL)
        Me.GroupBox1.Controls.Add(Me.KeyF1_LBL)
        Me.GroupBox1.Controls.Add(Me.ItemList_DGV)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.SearchCode_TXT)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.SearchName_TXT)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(788, 464)
        Me.GroupBox1.TabIndex = 515
        Me.GroupBox1.TabStop = False
        '
        'PrintBarcodeLBL
        '
        Me.PrintBarcodeLBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintBarcodeLBL.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PrintBarcodeLBL.ForeColor = System.Drawing.Color.Black
        Me.PrintBarcodeLBL.Location = New System.Drawing.Point(6, 370)
        Me.PrintBarcodeLBL.Name = "PrintBarcodeLBL"
        Me.PrintBarcodeLBL.Size = New System.Drawing.Size(37, 28)
        Me.PrintBarcodeLBL.TabIndex = 483
        Me.PrintBarcodeLBL.Tag = "A"
        Me.PrintBarcodeLBL.Text = "Bar code"
        Me.PrintBarcodeLBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FilterItem_GB
        '
        Me.FilterItem_GB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterItem_GB.Controls.Add(Me.FilterAnywhere_RB)
        Me.FilterItem_GB.Controls.Add(Me.FilterLeft_RB)
        Me.FilterItem_GB.Location = New System.Drawing.Point(649, 11)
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
        Me.FilterAnywhere_RB.Size = New System.Drawing.Size(98, 17)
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
        Me.FilterLeft_RB.Size = New System.Drawing.Size(69, 17)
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
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(46, 401)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Padding = New System.Windows.Forms.Padding(5)
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(736, 58)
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
        Me.KeyO_LBL.Location = New System.Drawing.Point(512, 5)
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
        Me.KeyP_LBL.Location = New System.Drawing.Point(548, 5)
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
        Me.KeyQ_LBL.Location = New System.Drawing.Point(584, 5)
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
        Me.KeyR_LBL.Location = New System.Drawing.Point(620, 5)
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
        Me.KeyS_LBL.Location = New System.Drawing.Point(656, 5)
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
        Me.KeyT_LBL.Location = New System.Drawing.Point(692, 5)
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
        Me.KeyU_LBL.Location = New System.Drawing.Point(8, 28)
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
        Me.KeyV_LBL.Location = New System.Drawing.Point(44, 28)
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
        Me.KeyW_LBL.Location = New System.Drawing.Point(80, 28)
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
        Me.KeyX_LBL.Location = New System.Drawing.Point(116, 28)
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
        Me.KeyY_LBL.Location = New System.Drawing.Point(152, 28)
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
        Me.KeyZ_LBL.Location = New System.Drawing.Point(188, 28)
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
        Me.KeyF3_LBL.Visible = False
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
        Me.KeyF2_LBL.Visible = False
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
        Me.KeyF1_LBL.Visible = False
        '
        'ItemList_DGV
        '
        Me.ItemList_DGV.AllowUserToAddRows = False
        Me.ItemList_DGV.AllowUserToDeleteRows = False
        Me.ItemList_DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Gainsboro
        Me.ItemList_DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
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
        Me.ItemList_DGV.Size = New System.Drawing.Size(736, 311)
        Me.ItemList_DGV.TabIndex = 451
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(275, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 47)
        Me.Button2.TabIndex = 449
        Me.Button2.Text = "Clear Filter"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Product Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SearchCode_TXT
        '
        Me.SearchCode_TXT.Location = New System.Drawing.Point(124, 41)
        Me.SearchCode_TXT.Name = "SearchCode_TXT"
        Me.SearchCode_TXT.Size = New System.Drawing.Size(146, 20)
        Me.SearchCode_TXT.TabIndex = 26
        Me.SearchCode_TXT.Tag = "itembarcode"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Product Bar Code"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'SelectedCode
        '
        Me.SelectedCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectedCode.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.SelectedCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectedCode.Location = New System.Drawing.Point(823, 61)
        Me.SelectedCode.Name = "SelectedCode"
        Me.SelectedCode.Size = New System.Drawing.Size(146, 22)
        Me.SelectedCode.TabIndex = 516
        Me.SelectedCode.Tag = "itemname"
        Me.SelectedCode.Visible = False
        '
        'frmProdSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 512)
        Me.Controls.Add(Me.SelectedCode)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbKB)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnShowHideKB)
        Me.Controls.Add(Me.btn_Select)
        Me.Controls.Add(Me.Rps_ItemCatUnit_VUBindingNavigator)
        Me.Name = "frmProdSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Search"
        CType(Me.Rps_ItemCatUnit_VUBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rps_ItemCatUnit_VUBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Rps_ItemCatUnit_VUBindingNavigator.ResumeLayout(False)
        Me.Rps_ItemCatUnit_VUBindingNavigator.PerformLayout()
        Me.gbKB.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FilterItem_GB.ResumeLayout(False)
        Me.FilterItem_GB.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        CType(Me.ItemList_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnShowHideKB As System.Windows.Forms.Button
    Friend WithEvents btn_Select As System.Windows.Forms.Button
    Friend WithEvents btnPLUS_KB As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents btnMINUS_KB As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnEnter_KB As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents btnL_KB As System.Windows.Forms.Button
    Friend WithEvents btnK_KB As System.Windows.Forms.Button
    Friend WithEvents btnJ_KB As System.Windows.Forms.Button
    Friend WithEvents btnH_KB As System.Windows.Forms.Button
    Friend WithEvents btnG_KB As System.Windows.Forms.Button
    Friend WithEvents btnD_KB As System.Windows.Forms.Button
    Friend WithEvents btn2_KB As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents btnS_KB As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents btnA_KB As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents btnSPACE_KB As System.Windows.Forms.Button
    Friend WithEvents btnM_KB As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents btnN_KB As System.Windows.Forms.Button
    Friend WithEvents btnB_KB As System.Windows.Forms.Button
    Friend WithEvents btnV_KB As System.Windows.Forms.Button
    Friend WithEvents btnC_KB As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents btnX_KB As System.Windows.Forms.Button
    Friend WithEvents btnZ_KB As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents btnBKSP_KB As System.Windows.Forms.Button
    Friend WithEvents btn0_KB As System.Windows.Forms.Button
    Friend WithEvents btn9_KB As System.Windows.Forms.Button
    Friend WithEvents btn8_KB As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents btn7_KB As System.Windows.Forms.Button
    Friend WithEvents btn6_KB As System.Windows.Forms.Button
    Friend WithEvents btn5_KB As System.Windows.Forms.Button
    Friend WithEvents btn4_KB As System.Windows.Forms.Button
    Friend WithEvents btn3_KB As System.Windows.Forms.Button
    Friend WithEvents btn1_KB As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents btnF_KB As System.Windows.Forms.Button
    Friend WithEvents btnP_KB As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents btnO_KB As System.Windows.Forms.Button
    Friend WithEvents btnI_KB As System.Windows.Forms.Button
    Friend WithEvents btnU_KB As System.Windows.Forms.Button
    Friend WithEvents btnY_KB As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents btnT_KB As System.Windows.Forms.Button
    Friend WithEvents btnR_KB As System.Windows.Forms.Button
    Friend WithEvents btnE_KB As System.Windows.Forms.Button
    Friend WithEvents btnW_KB As System.Windows.Forms.Button
    Friend WithEvents btnQ_KB As System.Windows.Forms.Button
    Friend WithEvents btnTAB_KB As System.Windows.Forms.Button
    Friend WithEvents Rps_ItemCatUnit_VUBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Rps_ItemCatUnit_VUBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents Rps_ItemCatUnit_VUBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbKB As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintBarcodeLBL As System.Windows.Forms.Label
    Friend WithEvents FilterItem_GB As System.Windows.Forms.GroupBox
    Friend WithEvents FilterAnywhere_RB As System.Windows.Forms.RadioButton
    Friend WithEvents FilterLeft_RB As System.Windows.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents KeyA_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyB_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyC_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyD_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyE_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyF_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyG_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyH_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyI_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyJ_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyK_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyL_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyM_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyN_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyO_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyP_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyQ_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyR_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyS_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyT_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyU_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyV_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyW_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyX_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyY_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyZ_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyF3_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyF2_LBL As System.Windows.Forms.Label
    Friend WithEvents KeyF1_LBL As System.Windows.Forms.Label
    Friend WithEvents ItemList_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SearchCode_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SearchName_TXT As System.Windows.Forms.TextBox
    Friend WithEvents SelectedCode As System.Windows.Forms.TextBox
End Class
