<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPartySearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPartySearch))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.btn_SelectItem = New System.Windows.Forms.Button()
        Me.btnPLUS_KB = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.btnMINUS_KB = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.txtTown = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtPhoneCell = New System.Windows.Forms.TextBox()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPhoneWork = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPhoneHome = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.btn_Find = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClearFilter = New System.Windows.Forms.Button()
        Me.Rps_CustomerBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Rps_CustomerBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.Rps_CustomerDataGridView = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnShowHideKB = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Rps_CustomerBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Rps_CustomerBindingNavigator.SuspendLayout()
        CType(Me.Rps_CustomerDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(639, 565)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 45)
        Me.Button1.TabIndex = 440
        Me.Button1.Text = "Alt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnEnter_KB
        '
        Me.btnEnter_KB.Enabled = False
        Me.btnEnter_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter_KB.Location = New System.Drawing.Point(728, 459)
        Me.btnEnter_KB.Name = "btnEnter_KB"
        Me.btnEnter_KB.Size = New System.Drawing.Size(75, 45)
        Me.btnEnter_KB.TabIndex = 423
        Me.btnEnter_KB.Text = "Enter"
        Me.btnEnter_KB.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Enabled = False
        Me.Button45.Location = New System.Drawing.Point(618, 459)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(45, 45)
        Me.Button45.TabIndex = 421
        Me.Button45.Text = ":  ;"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'btnL_KB
        '
        Me.btnL_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnL_KB.Location = New System.Drawing.Point(562, 459)
        Me.btnL_KB.Name = "btnL_KB"
        Me.btnL_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnL_KB.TabIndex = 420
        Me.btnL_KB.Tag = "L"
        Me.btnL_KB.Text = "L"
        Me.btnL_KB.UseVisualStyleBackColor = False
        '
        'btnK_KB
        '
        Me.btnK_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnK_KB.Location = New System.Drawing.Point(506, 459)
        Me.btnK_KB.Name = "btnK_KB"
        Me.btnK_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnK_KB.TabIndex = 419
        Me.btnK_KB.Tag = "K"
        Me.btnK_KB.Text = "K"
        Me.btnK_KB.UseVisualStyleBackColor = False
        '
        'btnJ_KB
        '
        Me.btnJ_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnJ_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ_KB.Location = New System.Drawing.Point(450, 459)
        Me.btnJ_KB.Name = "btnJ_KB"
        Me.btnJ_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnJ_KB.TabIndex = 418
        Me.btnJ_KB.Tag = "J"
        Me.btnJ_KB.Text = "J"
        Me.btnJ_KB.UseVisualStyleBackColor = False
        '
        'btnH_KB
        '
        Me.btnH_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnH_KB.Location = New System.Drawing.Point(394, 459)
        Me.btnH_KB.Name = "btnH_KB"
        Me.btnH_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnH_KB.TabIndex = 417
        Me.btnH_KB.Tag = "H"
        Me.btnH_KB.Text = "H"
        Me.btnH_KB.UseVisualStyleBackColor = False
        '
        'btnG_KB
        '
        Me.btnG_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnG_KB.Location = New System.Drawing.Point(338, 459)
        Me.btnG_KB.Name = "btnG_KB"
        Me.btnG_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnG_KB.TabIndex = 416
        Me.btnG_KB.Tag = "G"
        Me.btnG_KB.Text = "G"
        Me.btnG_KB.UseVisualStyleBackColor = False
        '
        'btnD_KB
        '
        Me.btnD_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnD_KB.Location = New System.Drawing.Point(226, 459)
        Me.btnD_KB.Name = "btnD_KB"
        Me.btnD_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnD_KB.TabIndex = 414
        Me.btnD_KB.Tag = "D"
        Me.btnD_KB.Text = "D"
        Me.btnD_KB.UseVisualStyleBackColor = False
        '
        'btn2_KB
        '
        Me.btn2_KB.Location = New System.Drawing.Point(128, 358)
        Me.btn2_KB.Name = "btn2_KB"
        Me.btn2_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn2_KB.TabIndex = 385
        Me.btn2_KB.Tag = "2"
        Me.btn2_KB.Text = "2"
        Me.btn2_KB.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Enabled = False
        Me.Button44.Location = New System.Drawing.Point(674, 459)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(45, 45)
        Me.Button44.TabIndex = 422
        Me.Button44.Text = """        '"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'btnS_KB
        '
        Me.btnS_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnS_KB.Location = New System.Drawing.Point(170, 459)
        Me.btnS_KB.Name = "btnS_KB"
        Me.btnS_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnS_KB.TabIndex = 413
        Me.btnS_KB.Tag = "S"
        Me.btnS_KB.Text = "S"
        Me.btnS_KB.UseVisualStyleBackColor = False
        '
        'Button57
        '
        Me.Button57.Enabled = False
        Me.Button57.Location = New System.Drawing.Point(695, 510)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(108, 45)
        Me.Button57.TabIndex = 439
        Me.Button57.Text = "Shift"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'btnA_KB
        '
        Me.btnA_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnA_KB.Location = New System.Drawing.Point(114, 459)
        Me.btnA_KB.Name = "btnA_KB"
        Me.btnA_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnA_KB.TabIndex = 412
        Me.btnA_KB.Tag = "A"
        Me.btnA_KB.Text = "A"
        Me.btnA_KB.UseVisualStyleBackColor = False
        '
        'Button60
        '
        Me.Button60.Enabled = False
        Me.Button60.Location = New System.Drawing.Point(639, 510)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(45, 45)
        Me.Button60.TabIndex = 438
        Me.Button60.Tag = ""
        Me.Button60.Text = "?   /"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Enabled = False
        Me.Button61.Location = New System.Drawing.Point(583, 510)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(45, 45)
        Me.Button61.TabIndex = 437
        Me.Button61.Text = ">   ."
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Enabled = False
        Me.Button62.Location = New System.Drawing.Point(527, 510)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(45, 45)
        Me.Button62.TabIndex = 436
        Me.Button62.Text = "<   ,"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'btnSPACE_KB
        '
        Me.btnSPACE_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSPACE_KB.Location = New System.Drawing.Point(184, 565)
        Me.btnSPACE_KB.Name = "btnSPACE_KB"
        Me.btnSPACE_KB.Size = New System.Drawing.Size(449, 45)
        Me.btnSPACE_KB.TabIndex = 431
        Me.btnSPACE_KB.Tag = " "
        Me.btnSPACE_KB.Text = "Space"
        Me.btnSPACE_KB.UseVisualStyleBackColor = True
        '
        'btnM_KB
        '
        Me.btnM_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnM_KB.Location = New System.Drawing.Point(471, 510)
        Me.btnM_KB.Name = "btnM_KB"
        Me.btnM_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnM_KB.TabIndex = 435
        Me.btnM_KB.Tag = "M"
        Me.btnM_KB.Text = "M"
        Me.btnM_KB.UseVisualStyleBackColor = False
        '
        'Button73
        '
        Me.Button73.Enabled = False
        Me.Button73.Location = New System.Drawing.Point(700, 565)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(103, 45)
        Me.Button73.TabIndex = 434
        Me.Button73.Text = "Ctrl"
        Me.Button73.UseVisualStyleBackColor = True
        '
        'btnN_KB
        '
        Me.btnN_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnN_KB.Location = New System.Drawing.Point(415, 510)
        Me.btnN_KB.Name = "btnN_KB"
        Me.btnN_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnN_KB.TabIndex = 433
        Me.btnN_KB.Tag = "N"
        Me.btnN_KB.Text = "N"
        Me.btnN_KB.UseVisualStyleBackColor = False
        '
        'btnB_KB
        '
        Me.btnB_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnB_KB.Location = New System.Drawing.Point(359, 510)
        Me.btnB_KB.Name = "btnB_KB"
        Me.btnB_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnB_KB.TabIndex = 432
        Me.btnB_KB.Tag = "B"
        Me.btnB_KB.Text = "B"
        Me.btnB_KB.UseVisualStyleBackColor = False
        '
        'btnV_KB
        '
        Me.btnV_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnV_KB.Location = New System.Drawing.Point(303, 510)
        Me.btnV_KB.Name = "btnV_KB"
        Me.btnV_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnV_KB.TabIndex = 429
        Me.btnV_KB.Tag = "V"
        Me.btnV_KB.Text = "V"
        Me.btnV_KB.UseVisualStyleBackColor = False
        '
        'btnC_KB
        '
        Me.btnC_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnC_KB.Location = New System.Drawing.Point(247, 510)
        Me.btnC_KB.Name = "btnC_KB"
        Me.btnC_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnC_KB.TabIndex = 427
        Me.btnC_KB.Tag = "C"
        Me.btnC_KB.Text = "C"
        Me.btnC_KB.UseVisualStyleBackColor = False
        '
        'Button58
        '
        Me.Button58.Enabled = False
        Me.Button58.Location = New System.Drawing.Point(119, 565)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(54, 45)
        Me.Button58.TabIndex = 430
        Me.Button58.Text = "Alt"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'btnX_KB
        '
        Me.btnX_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnX_KB.Location = New System.Drawing.Point(191, 510)
        Me.btnX_KB.Name = "btnX_KB"
        Me.btnX_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnX_KB.TabIndex = 426
        Me.btnX_KB.Tag = "X"
        Me.btnX_KB.Text = "X"
        Me.btnX_KB.UseVisualStyleBackColor = False
        '
        'btnZ_KB
        '
        Me.btnZ_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnZ_KB.Location = New System.Drawing.Point(135, 510)
        Me.btnZ_KB.Name = "btnZ_KB"
        Me.btnZ_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnZ_KB.TabIndex = 425
        Me.btnZ_KB.Tag = "Z"
        Me.btnZ_KB.Text = "Z"
        Me.btnZ_KB.UseVisualStyleBackColor = False
        '
        'Button70
        '
        Me.Button70.Enabled = False
        Me.Button70.Location = New System.Drawing.Point(17, 510)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(112, 43)
        Me.Button70.TabIndex = 424
        Me.Button70.Text = "Shift"
        Me.Button70.UseVisualStyleBackColor = True
        '
        'btnBKSP_KB
        '
        Me.btnBKSP_KB.Location = New System.Drawing.Point(732, 358)
        Me.btnBKSP_KB.Name = "btnBKSP_KB"
        Me.btnBKSP_KB.Size = New System.Drawing.Size(71, 45)
        Me.btnBKSP_KB.TabIndex = 396
        Me.btnBKSP_KB.Text = "Back Space"
        Me.btnBKSP_KB.UseVisualStyleBackColor = True
        '
        'btn0_KB
        '
        Me.btn0_KB.Location = New System.Drawing.Point(576, 358)
        Me.btn0_KB.Name = "btn0_KB"
        Me.btn0_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn0_KB.TabIndex = 393
        Me.btn0_KB.Tag = "0"
        Me.btn0_KB.Text = "0"
        Me.btn0_KB.UseVisualStyleBackColor = True
        '
        'btn9_KB
        '
        Me.btn9_KB.Location = New System.Drawing.Point(520, 358)
        Me.btn9_KB.Name = "btn9_KB"
        Me.btn9_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn9_KB.TabIndex = 392
        Me.btn9_KB.Tag = "9"
        Me.btn9_KB.Text = "9"
        Me.btn9_KB.UseVisualStyleBackColor = True
        '
        'btn8_KB
        '
        Me.btn8_KB.Location = New System.Drawing.Point(464, 358)
        Me.btn8_KB.Name = "btn8_KB"
        Me.btn8_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn8_KB.TabIndex = 391
        Me.btn8_KB.Tag = "8"
        Me.btn8_KB.Text = "8"
        Me.btn8_KB.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Enabled = False
        Me.Button29.Location = New System.Drawing.Point(756, 408)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(47, 45)
        Me.Button29.TabIndex = 411
        Me.Button29.Text = "|   \"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'btn7_KB
        '
        Me.btn7_KB.Location = New System.Drawing.Point(408, 358)
        Me.btn7_KB.Name = "btn7_KB"
        Me.btn7_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn7_KB.TabIndex = 390
        Me.btn7_KB.Tag = "7"
        Me.btn7_KB.Text = "7"
        Me.btn7_KB.UseVisualStyleBackColor = True
        '
        'btn6_KB
        '
        Me.btn6_KB.Location = New System.Drawing.Point(352, 358)
        Me.btn6_KB.Name = "btn6_KB"
        Me.btn6_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn6_KB.TabIndex = 389
        Me.btn6_KB.Tag = "6"
        Me.btn6_KB.Text = "6"
        Me.btn6_KB.UseVisualStyleBackColor = True
        '
        'btn5_KB
        '
        Me.btn5_KB.Location = New System.Drawing.Point(296, 358)
        Me.btn5_KB.Name = "btn5_KB"
        Me.btn5_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn5_KB.TabIndex = 388
        Me.btn5_KB.Tag = "5"
        Me.btn5_KB.Text = "5"
        Me.btn5_KB.UseVisualStyleBackColor = True
        '
        'btn4_KB
        '
        Me.btn4_KB.Location = New System.Drawing.Point(240, 358)
        Me.btn4_KB.Name = "btn4_KB"
        Me.btn4_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn4_KB.TabIndex = 387
        Me.btn4_KB.Tag = "4"
        Me.btn4_KB.Text = "4"
        Me.btn4_KB.UseVisualStyleBackColor = True
        '
        'btn3_KB
        '
        Me.btn3_KB.Location = New System.Drawing.Point(184, 358)
        Me.btn3_KB.Name = "btn3_KB"
        Me.btn3_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn3_KB.TabIndex = 386
        Me.btn3_KB.Tag = "3"
        Me.btn3_KB.Text = "3"
        Me.btn3_KB.UseVisualStyleBackColor = True
        '
        'btn1_KB
        '
        Me.btn1_KB.Location = New System.Drawing.Point(72, 358)
        Me.btn1_KB.Name = "btn1_KB"
        Me.btn1_KB.Size = New System.Drawing.Size(45, 45)
        Me.btn1_KB.TabIndex = 384
        Me.btn1_KB.Tag = "1"
        Me.btn1_KB.Text = "1"
        Me.btn1_KB.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Enabled = False
        Me.Button15.Location = New System.Drawing.Point(17, 358)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(45, 45)
        Me.Button15.TabIndex = 383
        Me.Button15.Text = "~        `"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'btnF_KB
        '
        Me.btnF_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnF_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF_KB.Location = New System.Drawing.Point(282, 459)
        Me.btnF_KB.Name = "btnF_KB"
        Me.btnF_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnF_KB.TabIndex = 415
        Me.btnF_KB.Tag = "F"
        Me.btnF_KB.Text = "F"
        Me.btnF_KB.UseVisualStyleBackColor = False
        '
        'btnP_KB
        '
        Me.btnP_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnP_KB.Location = New System.Drawing.Point(595, 408)
        Me.btnP_KB.Name = "btnP_KB"
        Me.btnP_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnP_KB.TabIndex = 407
        Me.btnP_KB.Tag = "P"
        Me.btnP_KB.Text = "P"
        Me.btnP_KB.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(17, 459)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(86, 45)
        Me.Button13.TabIndex = 410
        Me.Button13.Text = "Caps Lock"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'btnO_KB
        '
        Me.btnO_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnO_KB.Location = New System.Drawing.Point(539, 408)
        Me.btnO_KB.Name = "btnO_KB"
        Me.btnO_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnO_KB.TabIndex = 406
        Me.btnO_KB.Tag = "O"
        Me.btnO_KB.Text = "O"
        Me.btnO_KB.UseVisualStyleBackColor = False
        '
        'btnI_KB
        '
        Me.btnI_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnI_KB.Location = New System.Drawing.Point(483, 408)
        Me.btnI_KB.Name = "btnI_KB"
        Me.btnI_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnI_KB.TabIndex = 405
        Me.btnI_KB.Tag = "I"
        Me.btnI_KB.Text = "I"
        Me.btnI_KB.UseVisualStyleBackColor = False
        '
        'btnU_KB
        '
        Me.btnU_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnU_KB.Location = New System.Drawing.Point(427, 408)
        Me.btnU_KB.Name = "btnU_KB"
        Me.btnU_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnU_KB.TabIndex = 404
        Me.btnU_KB.Tag = "U"
        Me.btnU_KB.Text = "U"
        Me.btnU_KB.UseVisualStyleBackColor = False
        '
        'btnY_KB
        '
        Me.btnY_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnY_KB.Location = New System.Drawing.Point(371, 408)
        Me.btnY_KB.Name = "btnY_KB"
        Me.btnY_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnY_KB.TabIndex = 403
        Me.btnY_KB.Tag = "Y"
        Me.btnY_KB.Text = "Y"
        Me.btnY_KB.UseVisualStyleBackColor = False
        '
        'Button59
        '
        Me.Button59.Enabled = False
        Me.Button59.Location = New System.Drawing.Point(18, 565)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(95, 45)
        Me.Button59.TabIndex = 428
        Me.Button59.Text = "Ctrl"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'btnT_KB
        '
        Me.btnT_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnT_KB.Location = New System.Drawing.Point(315, 408)
        Me.btnT_KB.Name = "btnT_KB"
        Me.btnT_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnT_KB.TabIndex = 402
        Me.btnT_KB.Tag = "T"
        Me.btnT_KB.Text = "T"
        Me.btnT_KB.UseVisualStyleBackColor = False
        '
        'btnR_KB
        '
        Me.btnR_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnR_KB.Location = New System.Drawing.Point(259, 408)
        Me.btnR_KB.Name = "btnR_KB"
        Me.btnR_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnR_KB.TabIndex = 401
        Me.btnR_KB.Tag = "R"
        Me.btnR_KB.Text = "R"
        Me.btnR_KB.UseVisualStyleBackColor = False
        '
        'btnE_KB
        '
        Me.btnE_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnE_KB.Location = New System.Drawing.Point(203, 408)
        Me.btnE_KB.Name = "btnE_KB"
        Me.btnE_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnE_KB.TabIndex = 400
        Me.btnE_KB.Tag = "E"
        Me.btnE_KB.Text = "E"
        Me.btnE_KB.UseVisualStyleBackColor = False
        '
        'btnW_KB
        '
        Me.btnW_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnW_KB.Location = New System.Drawing.Point(147, 408)
        Me.btnW_KB.Name = "btnW_KB"
        Me.btnW_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnW_KB.TabIndex = 399
        Me.btnW_KB.Tag = "W"
        Me.btnW_KB.Text = "W"
        Me.btnW_KB.UseVisualStyleBackColor = False
        '
        'btnQ_KB
        '
        Me.btnQ_KB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnQ_KB.Location = New System.Drawing.Point(91, 408)
        Me.btnQ_KB.Name = "btnQ_KB"
        Me.btnQ_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnQ_KB.TabIndex = 398
        Me.btnQ_KB.Tag = "Q"
        Me.btnQ_KB.Text = "Q"
        Me.btnQ_KB.UseVisualStyleBackColor = False
        '
        'btnTAB_KB
        '
        Me.btnTAB_KB.Enabled = False
        Me.btnTAB_KB.Location = New System.Drawing.Point(17, 408)
        Me.btnTAB_KB.Name = "btnTAB_KB"
        Me.btnTAB_KB.Size = New System.Drawing.Size(68, 45)
        Me.btnTAB_KB.TabIndex = 397
        Me.btnTAB_KB.Text = "Tab"
        Me.btnTAB_KB.UseVisualStyleBackColor = True
        '
        'btn_SelectItem
        '
        Me.btn_SelectItem.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btn_SelectItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SelectItem.ForeColor = System.Drawing.Color.Black
        Me.btn_SelectItem.Location = New System.Drawing.Point(135, 264)
        Me.btn_SelectItem.Name = "btn_SelectItem"
        Me.btn_SelectItem.Size = New System.Drawing.Size(521, 41)
        Me.btn_SelectItem.TabIndex = 381
        Me.btn_SelectItem.Text = "Select Highlighted Customer"
        Me.btn_SelectItem.UseVisualStyleBackColor = False
        '
        'btnPLUS_KB
        '
        Me.btnPLUS_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPLUS_KB.Location = New System.Drawing.Point(630, 358)
        Me.btnPLUS_KB.Name = "btnPLUS_KB"
        Me.btnPLUS_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnPLUS_KB.TabIndex = 443
        Me.btnPLUS_KB.Tag = "+"
        Me.btnPLUS_KB.Text = "+"
        Me.btnPLUS_KB.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Enabled = False
        Me.Button30.Location = New System.Drawing.Point(704, 408)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(45, 45)
        Me.Button30.TabIndex = 445
        Me.Button30.Text = "}  ]"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'btnMINUS_KB
        '
        Me.btnMINUS_KB.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMINUS_KB.Location = New System.Drawing.Point(681, 358)
        Me.btnMINUS_KB.Name = "btnMINUS_KB"
        Me.btnMINUS_KB.Size = New System.Drawing.Size(45, 45)
        Me.btnMINUS_KB.TabIndex = 442
        Me.btnMINUS_KB.Tag = "-"
        Me.btnMINUS_KB.Text = "-"
        Me.btnMINUS_KB.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Enabled = False
        Me.Button31.Location = New System.Drawing.Point(652, 408)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(45, 45)
        Me.Button31.TabIndex = 444
        Me.Button31.Text = "{  ["
        Me.Button31.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(7, 20)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(262, 231)
        Me.FlowLayoutPanel1.TabIndex = 446
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtCounty)
        Me.Panel1.Controls.Add(Me.txtTown)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtNotes)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtFax)
        Me.Panel1.Controls.Add(Me.txtPhoneCell)
        Me.Panel1.Controls.Add(Me.txtAccount)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtPhoneWork)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtPhoneHome)
        Me.Panel1.Controls.Add(Me.txtAddress)
        Me.Panel1.Controls.Add(Me.txtPostCode)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(237, 304)
        Me.Panel1.TabIndex = 44
        '
        'txtAddress2
        '
        Me.txtAddress2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress2.Location = New System.Drawing.Point(102, 73)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(130, 20)
        Me.txtAddress2.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "Address Line 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Town"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "County"
        '
        'txtCounty
        '
        Me.txtCounty.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCounty.Location = New System.Drawing.Point(102, 94)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(130, 20)
        Me.txtCounty.TabIndex = 48
        '
        'txtTown
        '
        Me.txtTown.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTown.Location = New System.Drawing.Point(102, 115)
        Me.txtTown.Name = "txtTown"
        Me.txtTown.Size = New System.Drawing.Size(130, 20)
        Me.txtTown.TabIndex = 47
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 281)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Note"
        '
        'txtNotes
        '
        Me.txtNotes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNotes.Location = New System.Drawing.Point(102, 276)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(130, 20)
        Me.txtNotes.TabIndex = 38
        '
        'txtEmail
        '
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmail.Location = New System.Drawing.Point(102, 251)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(130, 20)
        Me.txtEmail.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 234)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Fax"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 256)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Email"
        '
        'txtFax
        '
        Me.txtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFax.Location = New System.Drawing.Point(102, 230)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(130, 20)
        Me.txtFax.TabIndex = 32
        '
        'txtPhoneCell
        '
        Me.txtPhoneCell.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhoneCell.Location = New System.Drawing.Point(102, 205)
        Me.txtPhoneCell.Name = "txtPhoneCell"
        Me.txtPhoneCell.Size = New System.Drawing.Size(130, 20)
        Me.txtPhoneCell.TabIndex = 29
        '
        'txtAccount
        '
        Me.txtAccount.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccount.Location = New System.Drawing.Point(102, 3)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(130, 20)
        Me.txtAccount.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Account #"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Phone (Mobile)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Post Code"
        '
        'txtPhoneWork
        '
        Me.txtPhoneWork.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhoneWork.Location = New System.Drawing.Point(102, 184)
        Me.txtPhoneWork.Name = "txtPhoneWork"
        Me.txtPhoneWork.Size = New System.Drawing.Size(130, 20)
        Me.txtPhoneWork.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 167)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Phone (Home)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Customer Name"
        '
        'txtName
        '
        Me.txtName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtName.Location = New System.Drawing.Point(102, 25)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(130, 20)
        Me.txtName.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Phone (Work)"
        '
        'txtPhoneHome
        '
        Me.txtPhoneHome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPhoneHome.Location = New System.Drawing.Point(102, 163)
        Me.txtPhoneHome.Name = "txtPhoneHome"
        Me.txtPhoneHome.Size = New System.Drawing.Size(130, 20)
        Me.txtPhoneHome.TabIndex = 25
        '
        'txtAddress
        '
        Me.txtAddress.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAddress.Location = New System.Drawing.Point(102, 52)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(130, 20)
        Me.txtAddress.TabIndex = 23
        '
        'txtPostCode
        '
        Me.txtPostCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPostCode.Location = New System.Drawing.Point(102, 136)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(130, 20)
        Me.txtPostCode.TabIndex = 24
        '
        'btn_Find
        '
        Me.btn_Find.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.Location = New System.Drawing.Point(835, 363)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(70, 38)
        Me.btn_Find.TabIndex = 447
        Me.btn_Find.Text = "Find"
        Me.btn_Find.UseVisualStyleBackColor = True
        Me.btn_Find.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(817, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 310)
        Me.GroupBox1.TabIndex = 447
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Criteria"
        '
        'btnClearFilter
        '
        Me.btnClearFilter.Location = New System.Drawing.Point(934, 365)
        Me.btnClearFilter.Name = "btnClearFilter"
        Me.btnClearFilter.Size = New System.Drawing.Size(130, 38)
        Me.btnClearFilter.TabIndex = 448
        Me.btnClearFilter.Text = "Clear Filter"
        Me.btnClearFilter.UseVisualStyleBackColor = True
        '
        'Rps_CustomerBindingNavigator
        '
        Me.Rps_CustomerBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.Rps_CustomerBindingNavigator.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Rps_CustomerBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.Rps_CustomerBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Rps_CustomerBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.Rps_CustomerBindingNavigatorSaveItem})
        Me.Rps_CustomerBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.Rps_CustomerBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Rps_CustomerBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Rps_CustomerBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Rps_CustomerBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Rps_CustomerBindingNavigator.Name = "Rps_CustomerBindingNavigator"
        Me.Rps_CustomerBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.Rps_CustomerBindingNavigator.Size = New System.Drawing.Size(1101, 25)
        Me.Rps_CustomerBindingNavigator.TabIndex = 448
        Me.Rps_CustomerBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        'Rps_CustomerBindingNavigatorSaveItem
        '
        Me.Rps_CustomerBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Rps_CustomerBindingNavigatorSaveItem.Name = "Rps_CustomerBindingNavigatorSaveItem"
        Me.Rps_CustomerBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.Rps_CustomerBindingNavigatorSaveItem.Text = "Save Data"
        Me.Rps_CustomerBindingNavigatorSaveItem.Visible = False
        '
        'Rps_CustomerDataGridView
        '
        Me.Rps_CustomerDataGridView.AllowUserToAddRows = False
        Me.Rps_CustomerDataGridView.AllowUserToDeleteRows = False
        Me.Rps_CustomerDataGridView.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Snow
        Me.Rps_CustomerDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Rps_CustomerDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.Rps_CustomerDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Rps_CustomerDataGridView.Location = New System.Drawing.Point(6, 14)
        Me.Rps_CustomerDataGridView.MultiSelect = False
        Me.Rps_CustomerDataGridView.Name = "Rps_CustomerDataGridView"
        Me.Rps_CustomerDataGridView.RowHeadersVisible = False
        Me.Rps_CustomerDataGridView.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rps_CustomerDataGridView.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Rps_CustomerDataGridView.RowTemplate.ReadOnly = True
        Me.Rps_CustomerDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Rps_CustomerDataGridView.Size = New System.Drawing.Size(781, 246)
        Me.Rps_CustomerDataGridView.TabIndex = 448
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(669, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 41)
        Me.Button2.TabIndex = 449
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnShowHideKB
        '
        Me.btnShowHideKB.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnShowHideKB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowHideKB.Location = New System.Drawing.Point(6, 264)
        Me.btnShowHideKB.Name = "btnShowHideKB"
        Me.btnShowHideKB.Size = New System.Drawing.Size(118, 41)
        Me.btnShowHideKB.TabIndex = 450
        Me.btnShowHideKB.Text = "Show Keyboard"
        Me.btnShowHideKB.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Rps_CustomerDataGridView)
        Me.GroupBox2.Controls.Add(Me.btnShowHideKB)
        Me.GroupBox2.Controls.Add(Me.btn_SelectItem)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(796, 312)
        Me.GroupBox2.TabIndex = 451
        Me.GroupBox2.TabStop = False
        '
        'frmPartySearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClearFilter)
        Me.Controls.Add(Me.btn_Find)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Rps_CustomerBindingNavigator)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPLUS_KB)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.btnMINUS_KB)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnEnter_KB)
        Me.Controls.Add(Me.Button45)
        Me.Controls.Add(Me.btnL_KB)
        Me.Controls.Add(Me.btnK_KB)
        Me.Controls.Add(Me.btnJ_KB)
        Me.Controls.Add(Me.btnH_KB)
        Me.Controls.Add(Me.btnG_KB)
        Me.Controls.Add(Me.btnD_KB)
        Me.Controls.Add(Me.btn2_KB)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.btnS_KB)
        Me.Controls.Add(Me.Button57)
        Me.Controls.Add(Me.btnA_KB)
        Me.Controls.Add(Me.Button60)
        Me.Controls.Add(Me.Button61)
        Me.Controls.Add(Me.Button62)
        Me.Controls.Add(Me.btnSPACE_KB)
        Me.Controls.Add(Me.btnM_KB)
        Me.Controls.Add(Me.Button73)
        Me.Controls.Add(Me.btnN_KB)
        Me.Controls.Add(Me.btnB_KB)
        Me.Controls.Add(Me.btnV_KB)
        Me.Controls.Add(Me.btnC_KB)
        Me.Controls.Add(Me.Button58)
        Me.Controls.Add(Me.btnX_KB)
        Me.Controls.Add(Me.btnZ_KB)
        Me.Controls.Add(Me.Button70)
        Me.Controls.Add(Me.btnBKSP_KB)
        Me.Controls.Add(Me.btn0_KB)
        Me.Controls.Add(Me.btn9_KB)
        Me.Controls.Add(Me.btn8_KB)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.btn7_KB)
        Me.Controls.Add(Me.btn6_KB)
        Me.Controls.Add(Me.btn5_KB)
        Me.Controls.Add(Me.btn4_KB)
        Me.Controls.Add(Me.btn3_KB)
        Me.Controls.Add(Me.btn1_KB)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.btnF_KB)
        Me.Controls.Add(Me.btnP_KB)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.btnO_KB)
        Me.Controls.Add(Me.btnI_KB)
        Me.Controls.Add(Me.btnU_KB)
        Me.Controls.Add(Me.btnY_KB)
        Me.Controls.Add(Me.Button59)
        Me.Controls.Add(Me.btnT_KB)
        Me.Controls.Add(Me.btnR_KB)
        Me.Controls.Add(Me.btnE_KB)
        Me.Controls.Add(Me.btnW_KB)
        Me.Controls.Add(Me.btnQ_KB)
        Me.Controls.Add(Me.btnTAB_KB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmPartySearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Customer"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Rps_CustomerBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Rps_CustomerBindingNavigator.ResumeLayout(False)
        Me.Rps_CustomerBindingNavigator.PerformLayout()
        CType(Me.Rps_CustomerDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents btn_SelectItem As System.Windows.Forms.Button
    Friend WithEvents btnPLUS_KB As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents btnMINUS_KB As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rps_CustomerBindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents Rps_CustomerBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents Rps_CustomerDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Find As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnClearFilter As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtTown As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhoneCell As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneWork As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneHome As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPostCode As System.Windows.Forms.TextBox
    Friend WithEvents btnShowHideKB As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
