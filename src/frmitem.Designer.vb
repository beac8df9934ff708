<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmitem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmitem))
        Me.item_id_TXT = New System.Windows.Forms.TextBox()
        Me.item_name_TXT = New System.Windows.Forms.TextBox()
        Me.item_desc_TXT = New System.Windows.Forms.TextBox()
        Me.Item_Saleprice_TXT = New System.Windows.Forms.TextBox()
        Me.item_storeTextBox8 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Browse_BTN = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Brand_CMB = New System.Windows.Forms.ComboBox()
        Me.Save_BTN = New System.Windows.Forms.Button()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.item_todaymenuCHK = New System.Windows.Forms.CheckBox()
        Me.Cat_CMB = New System.Windows.Forms.ComboBox()
        Me.Item_PicPictureBox = New System.Windows.Forms.PictureBox()
        Me.item_Pk_TXT = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Barcode_BTN = New System.Windows.Forms.Button()
        Me.Close1_BTN = New System.Windows.Forms.Button()
        Me.Save1_BTN = New System.Windows.Forms.Button()
        Me.Barcode_TXT = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SizeNew_LBL = New System.Windows.Forms.Label()
        Me.ColorNew_LBL = New System.Windows.Forms.Label()
        Me.DesignNew_LBL = New System.Windows.Forms.Label()
        Me.BrandNew_LBL = New System.Windows.Forms.Label()
        Me.CatNew_LBL = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Size_CMB = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Design_CMB = New System.Windows.Forms.ComboBox()
        Me.Color_CMB = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gbItem = New System.Windows.Forms.GroupBox()
        Me.ShowBarcode_BTN = New System.Windows.Forms.Button()
        Me.txtFromItem = New System.Windows.Forms.TextBox()
        Me.PrintBarcode_BTN = New System.Windows.Forms.Button()
        Me.BarcodeQty_NUD = New System.Windows.Forms.NumericUpDown()
        Me.lblItemName = New System.Windows.Forms.Label()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.Edit_BTN = New System.Windows.Forms.Button()
        Me.rps_itemBindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Item_DGV = New System.Windows.Forms.DataGridView()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        CType(Me.Item_PicPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbItem.SuspendLayout()
        CType(Me.BarcodeQty_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rps_itemBindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rps_itemBindingNavigator1.SuspendLayout()
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'item_id_TXT
        '
        Me.item_id_TXT.Enabled = False
        Me.item_id_TXT.Location = New System.Drawing.Point(96, 15)
        Me.item_id_TXT.Name = "item_id_TXT"
        Me.item_id_TXT.Size = New System.Drawing.Size(90, 20)
        Me.item_id_TXT.TabIndex = 1
        '
        'item_name_TXT
        '
        Me.item_name_TXT.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.item_name_TXT.Location = New System.Drawing.Point(96, 74)
        Me.item_name_TXT.Name = "item_name_TXT"
        Me.item_name_TXT.Size = New System.Drawing.Size(321, 20)
        Me.item_name_TXT.TabIndex = 1
        '
        'item_desc_TXT
        '
        Me.item_desc_TXT.Location = New System.Drawing.Point(96, 102)
        Me.item_desc_TXT.Multiline = True
        Me.item_desc_TXT.Name = "item_desc_TXT"
        Me.item_desc_TXT.Size = New System.Drawing.Size(321, 47)
        Me.item_desc_TXT.TabIndex = 1
        Me.item_desc_TXT.Visible = False
        '
        'Item_Saleprice_TXT
        '
        Me.Item_Saleprice_TXT.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Item_Saleprice_TXT.Location = New System.Drawing.Point(96, 161)
        Me.Item_Saleprice_TXT.Name = "Item_Saleprice_TXT"
        Me.Item_Saleprice_TXT.Size = New System.Drawing.Size(66, 20)
        Me.Item_Saleprice_TXT.TabIndex = 1
        '
        'item_storeTextBox8
        '
        Me.item_storeTextBox8.Location = New System.Drawing.Point(353, 14)
        Me.item_storeTextBox8.Name = "item_storeTextBox8"
        Me.item_storeTextBox8.ReadOnly = True
        Me.item_storeTextBox8.Size = New System.Drawing.Size(40, 20)
        Me.item_storeTextBox8.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Item ID"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = " Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Barcode"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Brand/Company"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 198)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Category"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Saleprice"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 253)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Design"
        Me.Label9.Visible = False
        '
        'Browse_BTN
        '
        Me.Browse_BTN.Location = New System.Drawing.Point(578, 268)
        Me.Browse_BTN.Name = "Browse_BTN"
        Me.Browse_BTN.Size = New System.Drawing.Size(121, 41)
        Me.Browse_BTN.TabIndex = 11
        Me.Browse_BTN.Text = "Browse"
        Me.Browse_BTN.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Brand_CMB
        '
        Me.Brand_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Brand_CMB.FormattingEnabled = True
        Me.Brand_CMB.Location = New System.Drawing.Point(96, 222)
        Me.Brand_CMB.Name = "Brand_CMB"
        Me.Brand_CMB.Size = New System.Drawing.Size(297, 21)
        Me.Brand_CMB.TabIndex = 12
        Me.Brand_CMB.Visible = False
        '
        'Save_BTN
        '
        Me.Save_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Save_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save_BTN.Location = New System.Drawing.Point(659, 328)
        Me.Save_BTN.Name = "Save_BTN"
        Me.Save_BTN.Size = New System.Drawing.Size(41, 37)
        Me.Save_BTN.TabIndex = 13
        Me.Save_BTN.Text = "Save"
        Me.Save_BTN.UseVisualStyleBackColor = True
        Me.Save_BTN.Visible = False
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exit_BTN.Location = New System.Drawing.Point(729, 323)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(86, 60)
        Me.Exit_BTN.TabIndex = 13
        Me.Exit_BTN.Text = "Close"
        Me.Exit_BTN.UseVisualStyleBackColor = True
        '
        'item_todaymenuCHK
        '
        Me.item_todaymenuCHK.AutoSize = True
        Me.item_todaymenuCHK.Checked = True
        Me.item_todaymenuCHK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.item_todaymenuCHK.Location = New System.Drawing.Point(402, 15)
        Me.item_todaymenuCHK.Name = "item_todaymenuCHK"
        Me.item_todaymenuCHK.Size = New System.Drawing.Size(15, 14)
        Me.item_todaymenuCHK.TabIndex = 14
        Me.item_todaymenuCHK.UseVisualStyleBackColor = True
        Me.item_todaymenuCHK.Visible = False
        '
        'Cat_CMB
        '
        Me.Cat_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cat_CMB.FormattingEnabled = True
        Me.Cat_CMB.Location = New System.Drawing.Point(96, 195)
        Me.Cat_CMB.Name = "Cat_CMB"
        Me.Cat_CMB.Size = New System.Drawing.Size(297, 21)
        Me.Cat_CMB.TabIndex = 15
        '
        'Item_PicPictureBox
        '
        Me.Item_PicPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Item_PicPictureBox.Location = New System.Drawing.Point(465, 14)
        Me.Item_PicPictureBox.Name = "Item_PicPictureBox"
        Me.Item_PicPictureBox.Size = New System.Drawing.Size(234, 248)
        Me.Item_PicPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Item_PicPictureBox.TabIndex = 10
        Me.Item_PicPictureBox.TabStop = False
        '
        'item_Pk_TXT
        '
        Me.item_Pk_TXT.Enabled = False
        Me.item_Pk_TXT.Location = New System.Drawing.Point(221, 15)
        Me.item_Pk_TXT.Name = "item_Pk_TXT"
        Me.item_Pk_TXT.Size = New System.Drawing.Size(90, 20)
        Me.item_Pk_TXT.TabIndex = 16
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(42, 38)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(829, 453)
        Me.TabControl1.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Barcode_BTN)
        Me.TabPage1.Controls.Add(Me.Close1_BTN)
        Me.TabPage1.Controls.Add(Me.Save1_BTN)
        Me.TabPage1.Controls.Add(Me.Barcode_TXT)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.SizeNew_LBL)
        Me.TabPage1.Controls.Add(Me.ColorNew_LBL)
        Me.TabPage1.Controls.Add(Me.DesignNew_LBL)
        Me.TabPage1.Controls.Add(Me.BrandNew_LBL)
        Me.TabPage1.Controls.Add(Me.CatNew_LBL)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Size_CMB)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Design_CMB)
        Me.TabPage1.Controls.Add(Me.Color_CMB)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.item_Pk_TXT)
        Me.TabPage1.Controls.Add(Me.item_id_TXT)
        Me.TabPage1.Controls.Add(Me.Cat_CMB)
        Me.TabPage1.Controls.Add(Me.item_name_TXT)
        Me.TabPage1.Controls.Add(Me.item_todaymenuCHK)
        Me.TabPage1.Controls.Add(Me.item_desc_TXT)
        Me.TabPage1.Controls.Add(Me.Item_Saleprice_TXT)
        Me.TabPage1.Controls.Add(Me.item_storeTextBox8)
        Me.TabPage1.Controls.Add(Me.Brand_CMB)
        Me.TabPage1.Controls.Add(Me.Browse_BTN)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Item_PicPictureBox)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 42)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(821, 407)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "New"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Barcode_BTN
        '
        Me.Barcode_BTN.Location = New System.Drawing.Point(336, 42)
        Me.Barcode_BTN.Name = "Barcode_BTN"
        Me.Barcode_BTN.Size = New System.Drawing.Size(81, 21)
        Me.Barcode_BTN.TabIndex = 31
        Me.Barcode_BTN.Text = "Next Barcode"
        Me.Barcode_BTN.UseVisualStyleBackColor = True
        '
        'Close1_BTN
        '
        Me.Close1_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Close1_BTN.Location = New System.Drawing.Point(255, 331)
        Me.Close1_BTN.Name = "Close1_BTN"
        Me.Close1_BTN.Size = New System.Drawing.Size(109, 45)
        Me.Close1_BTN.TabIndex = 30
        Me.Close1_BTN.Text = "Close"
        Me.Close1_BTN.UseVisualStyleBackColor = True
        '
        'Save1_BTN
        '
        Me.Save1_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Save1_BTN.Location = New System.Drawing.Point(13, 331)
        Me.Save1_BTN.Name = "Save1_BTN"
        Me.Save1_BTN.Size = New System.Drawing.Size(109, 45)
        Me.Save1_BTN.TabIndex = 29
        Me.Save1_BTN.Text = "Save"
        Me.Save1_BTN.UseVisualStyleBackColor = True
        '
        'Barcode_TXT
        '
        Me.Barcode_TXT.Location = New System.Drawing.Point(96, 44)
        Me.Barcode_TXT.Name = "Barcode_TXT"
        Me.Barcode_TXT.Size = New System.Drawing.Size(234, 20)
        Me.Barcode_TXT.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Description"
        Me.Label14.Visible = False
        '
        'SizeNew_LBL
        '
        Me.SizeNew_LBL.AutoSize = True
        Me.SizeNew_LBL.ForeColor = System.Drawing.Color.Blue
        Me.SizeNew_LBL.Location = New System.Drawing.Point(396, 308)
        Me.SizeNew_LBL.Name = "SizeNew_LBL"
        Me.SizeNew_LBL.Size = New System.Drawing.Size(32, 13)
        Me.SizeNew_LBL.TabIndex = 26
        Me.SizeNew_LBL.Text = " New"
        Me.SizeNew_LBL.Visible = False
        '
        'ColorNew_LBL
        '
        Me.ColorNew_LBL.AutoSize = True
        Me.ColorNew_LBL.ForeColor = System.Drawing.Color.Blue
        Me.ColorNew_LBL.Location = New System.Drawing.Point(396, 281)
        Me.ColorNew_LBL.Name = "ColorNew_LBL"
        Me.ColorNew_LBL.Size = New System.Drawing.Size(32, 13)
        Me.ColorNew_LBL.TabIndex = 25
        Me.ColorNew_LBL.Text = " New"
        Me.ColorNew_LBL.Visible = False
        '
        'DesignNew_LBL
        '
        Me.DesignNew_LBL.AutoSize = True
        Me.DesignNew_LBL.ForeColor = System.Drawing.Color.Blue
        Me.DesignNew_LBL.Location = New System.Drawing.Point(396, 254)
        Me.DesignNew_LBL.Name = "DesignNew_LBL"
        Me.DesignNew_LBL.Size = New System.Drawing.Size(32, 13)
        Me.DesignNew_LBL.TabIndex = 24
        Me.DesignNew_LBL.Text = " New"
        Me.DesignNew_LBL.Visible = False
        '
        'BrandNew_LBL
        '
        Me.BrandNew_LBL.AutoSize = True
        Me.BrandNew_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrandNew_LBL.ForeColor = System.Drawing.Color.Blue
        Me.BrandNew_LBL.Location = New System.Drawing.Point(396, 227)
        Me.BrandNew_LBL.Name = "BrandNew_LBL"
        Me.BrandNew_LBL.Size = New System.Drawing.Size(44, 20)
        Me.BrandNew_LBL.TabIndex = 23
        Me.BrandNew_LBL.Text = " New"
        Me.BrandNew_LBL.Visible = False
        '
        'CatNew_LBL
        '
        Me.CatNew_LBL.AutoSize = True
        Me.CatNew_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CatNew_LBL.ForeColor = System.Drawing.Color.Blue
        Me.CatNew_LBL.Location = New System.Drawing.Point(396, 199)
        Me.CatNew_LBL.Name = "CatNew_LBL"
        Me.CatNew_LBL.Size = New System.Drawing.Size(44, 20)
        Me.CatNew_LBL.TabIndex = 22
        Me.CatNew_LBL.Text = " New"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 306)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Size"
        Me.Label8.Visible = False
        '
        'Size_CMB
        '
        Me.Size_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Size_CMB.FormattingEnabled = True
        Me.Size_CMB.Location = New System.Drawing.Point(96, 304)
        Me.Size_CMB.Name = "Size_CMB"
        Me.Size_CMB.Size = New System.Drawing.Size(297, 21)
        Me.Size_CMB.TabIndex = 20
        Me.Size_CMB.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 279)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Color"
        Me.Label7.Visible = False
        '
        'Design_CMB
        '
        Me.Design_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Design_CMB.FormattingEnabled = True
        Me.Design_CMB.Location = New System.Drawing.Point(96, 250)
        Me.Design_CMB.Name = "Design_CMB"
        Me.Design_CMB.Size = New System.Drawing.Size(297, 21)
        Me.Design_CMB.TabIndex = 18
        Me.Design_CMB.Visible = False
        '
        'Color_CMB
        '
        Me.Color_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Color_CMB.FormattingEnabled = True
        Me.Color_CMB.Location = New System.Drawing.Point(96, 277)
        Me.Color_CMB.Name = "Color_CMB"
        Me.Color_CMB.Size = New System.Drawing.Size(297, 21)
        Me.Color_CMB.TabIndex = 17
        Me.Color_CMB.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbItem)
        Me.TabPage2.Controls.Add(Me.Edit_BTN)
        Me.TabPage2.Controls.Add(Me.Exit_BTN)
        Me.TabPage2.Controls.Add(Me.rps_itemBindingNavigator1)
        Me.TabPage2.Controls.Add(Me.Save_BTN)
        Me.TabPage2.Controls.Add(Me.Item_DGV)
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(821, 407)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "List"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gbItem
        '
        Me.gbItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbItem.BackColor = System.Drawing.Color.PaleGreen
        Me.gbItem.Controls.Add(Me.ShowBarcode_BTN)
        Me.gbItem.Controls.Add(Me.txtFromItem)
        Me.gbItem.Controls.Add(Me.PrintBarcode_BTN)
        Me.gbItem.Controls.Add(Me.BarcodeQty_NUD)
        Me.gbItem.Controls.Add(Me.lblItemName)
        Me.gbItem.Controls.Add(Me.btnItem)
        Me.gbItem.Location = New System.Drawing.Point(130, 303)
        Me.gbItem.Name = "gbItem"
        Me.gbItem.Size = New System.Drawing.Size(570, 80)
        Me.gbItem.TabIndex = 34
        Me.gbItem.TabStop = False
        '
        'ShowBarcode_BTN
        '
        Me.ShowBarcode_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShowBarcode_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowBarcode_BTN.Location = New System.Drawing.Point(485, 12)
        Me.ShowBarcode_BTN.Name = "ShowBarcode_BTN"
        Me.ShowBarcode_BTN.Size = New System.Drawing.Size(79, 62)
        Me.ShowBarcode_BTN.TabIndex = 34
        Me.ShowBarcode_BTN.Text = "Show Barcode"
        Me.ShowBarcode_BTN.UseVisualStyleBackColor = True
        '
        'txtFromItem
        '
        Me.txtFromItem.Location = New System.Drawing.Point(82, 19)
        Me.txtFromItem.Name = "txtFromItem"
        Me.txtFromItem.Size = New System.Drawing.Size(46, 20)
        Me.txtFromItem.TabIndex = 5
        Me.txtFromItem.Visible = False
        '
        'PrintBarcode_BTN
        '
        Me.PrintBarcode_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintBarcode_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBarcode_BTN.Location = New System.Drawing.Point(395, 12)
        Me.PrintBarcode_BTN.Name = "PrintBarcode_BTN"
        Me.PrintBarcode_BTN.Size = New System.Drawing.Size(79, 62)
        Me.PrintBarcode_BTN.TabIndex = 32
        Me.PrintBarcode_BTN.Text = "Print Barcode"
        Me.PrintBarcode_BTN.UseVisualStyleBackColor = True
        '
        'BarcodeQty_NUD
        '
        Me.BarcodeQty_NUD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BarcodeQty_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeQty_NUD.Location = New System.Drawing.Point(10, 44)
        Me.BarcodeQty_NUD.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.BarcodeQty_NUD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BarcodeQty_NUD.Name = "BarcodeQty_NUD"
        Me.BarcodeQty_NUD.Size = New System.Drawing.Size(66, 31)
        Me.BarcodeQty_NUD.TabIndex = 33
        Me.BarcodeQty_NUD.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblItemName
        '
        Me.lblItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItemName.Location = New System.Drawing.Point(82, 14)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(286, 58)
        Me.lblItemName.TabIndex = 18
        '
        'btnItem
        '
        Me.btnItem.Location = New System.Drawing.Point(7, 10)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(69, 30)
        Me.btnItem.TabIndex = 16
        Me.btnItem.Text = "Item"
        Me.btnItem.UseVisualStyleBackColor = True
        '
        'Edit_BTN
        '
        Me.Edit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Edit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_BTN.Location = New System.Drawing.Point(6, 317)
        Me.Edit_BTN.Name = "Edit_BTN"
        Me.Edit_BTN.Size = New System.Drawing.Size(109, 37)
        Me.Edit_BTN.TabIndex = 18
        Me.Edit_BTN.Text = "Edit"
        Me.Edit_BTN.UseVisualStyleBackColor = True
        '
        'rps_itemBindingNavigator1
        '
        Me.rps_itemBindingNavigator1.AddNewItem = Nothing
        Me.rps_itemBindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.rps_itemBindingNavigator1.DeleteItem = Nothing
        Me.rps_itemBindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1})
        Me.rps_itemBindingNavigator1.Location = New System.Drawing.Point(3, 3)
        Me.rps_itemBindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.rps_itemBindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.rps_itemBindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.rps_itemBindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.rps_itemBindingNavigator1.Name = "rps_itemBindingNavigator1"
        Me.rps_itemBindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.rps_itemBindingNavigator1.Size = New System.Drawing.Size(815, 25)
        Me.rps_itemBindingNavigator1.TabIndex = 1
        Me.rps_itemBindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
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
        'Item_DGV
        '
        Me.Item_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Item_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Item_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Item_DGV.Location = New System.Drawing.Point(6, 31)
        Me.Item_DGV.Name = "Item_DGV"
        Me.Item_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Item_DGV.Size = New System.Drawing.Size(810, 273)
        Me.Item_DGV.TabIndex = 0
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'frmitem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 477)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmitem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item"
        CType(Me.Item_PicPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.gbItem.ResumeLayout(False)
        Me.gbItem.PerformLayout()
        CType(Me.BarcodeQty_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rps_itemBindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rps_itemBindingNavigator1.ResumeLayout(False)
        Me.rps_itemBindingNavigator1.PerformLayout()
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents item_id_TXT As System.Windows.Forms.TextBox
    Friend WithEvents item_name_TXT As System.Windows.Forms.TextBox
    Friend WithEvents item_desc_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Item_Saleprice_TXT As System.Windows.Forms.TextBox
    Friend WithEvents item_storeTextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Item_PicPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Browse_BTN As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Brand_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents Save_BTN As System.Windows.Forms.Button
    Friend WithEvents Exit_BTN As System.Windows.Forms.Button
    Friend WithEvents item_todaymenuCHK As System.Windows.Forms.CheckBox
    Friend WithEvents Cat_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents item_Pk_TXT As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Design_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents Color_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Size_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents SizeNew_LBL As System.Windows.Forms.Label
    Friend WithEvents ColorNew_LBL As System.Windows.Forms.Label
    Friend WithEvents DesignNew_LBL As System.Windows.Forms.Label
    Friend WithEvents BrandNew_LBL As System.Windows.Forms.Label
    Friend WithEvents CatNew_LBL As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Barcode_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Item_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents rps_itemBindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Edit_BTN As System.Windows.Forms.Button
    Friend WithEvents Close1_BTN As System.Windows.Forms.Button
    Friend WithEvents Save1_BTN As System.Windows.Forms.Button
    Friend WithEvents PrintBarcode_BTN As System.Windows.Forms.Button
    Friend WithEvents BarcodeQty_NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents Barcode_BTN As System.Windows.Forms.Button
    Friend WithEvents gbItem As System.Windows.Forms.GroupBox
    Friend WithEvents txtFromItem As System.Windows.Forms.TextBox
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents ShowBarcode_BTN As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
