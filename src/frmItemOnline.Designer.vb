<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemOnline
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Tax_TXT = New System.Windows.Forms.TextBox()
        Me.TaxLBL = New System.Windows.Forms.Label()
        Me.Unit_CMB = New System.Windows.Forms.ComboBox()
        Me.ItemGroupLBL = New System.Windows.Forms.Label()
        Me.GroupCMB = New System.Windows.Forms.ComboBox()
        Me.CategoryLBL = New System.Windows.Forms.Label()
        Me.CategoryCMB = New System.Windows.Forms.ComboBox()
        Me.Unit_TXT = New System.Windows.Forms.TextBox()
        Me.UnitLBL = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ItemCodeTXT = New System.Windows.Forms.TextBox()
        Me.Barcode_TXT = New System.Windows.Forms.TextBox()
        Me.DescriptionLBL = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ItemId_TXT = New System.Windows.Forms.TextBox()
        Me.ItemName_TXT = New System.Windows.Forms.TextBox()
        Me.CouponItem_CHK = New System.Windows.Forms.CheckBox()
        Me.item_desc_TXT = New System.Windows.Forms.TextBox()
        Me.Price_TXT = New System.Windows.Forms.TextBox()
        Me.NameLBL = New System.Windows.Forms.Label()
        Me.BarcodeLBL = New System.Windows.Forms.Label()
        Me.PriceLBL = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Item_DGV = New System.Windows.Forms.DataGridView()
        Me.Save1_BTN = New System.Windows.Forms.Button()
        Me.Edit_BTN = New System.Windows.Forms.Button()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Filter_BTN = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EditPNL = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditPNL.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(42, 38)
        Me.TabControl1.Location = New System.Drawing.Point(4, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(683, 435)
        Me.TabControl1.TabIndex = 18
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Tax_TXT)
        Me.TabPage1.Controls.Add(Me.TaxLBL)
        Me.TabPage1.Controls.Add(Me.Unit_CMB)
        Me.TabPage1.Controls.Add(Me.ItemGroupLBL)
        Me.TabPage1.Controls.Add(Me.GroupCMB)
        Me.TabPage1.Controls.Add(Me.CategoryLBL)
        Me.TabPage1.Controls.Add(Me.CategoryCMB)
        Me.TabPage1.Controls.Add(Me.Unit_TXT)
        Me.TabPage1.Controls.Add(Me.UnitLBL)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.ItemCodeTXT)
        Me.TabPage1.Controls.Add(Me.Barcode_TXT)
        Me.TabPage1.Controls.Add(Me.DescriptionLBL)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ItemId_TXT)
        Me.TabPage1.Controls.Add(Me.ItemName_TXT)
        Me.TabPage1.Controls.Add(Me.CouponItem_CHK)
        Me.TabPage1.Controls.Add(Me.item_desc_TXT)
        Me.TabPage1.Controls.Add(Me.Price_TXT)
        Me.TabPage1.Controls.Add(Me.NameLBL)
        Me.TabPage1.Controls.Add(Me.BarcodeLBL)
        Me.TabPage1.Controls.Add(Me.PriceLBL)
        Me.TabPage1.Location = New System.Drawing.Point(4, 42)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(675, 389)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "New"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Tax_TXT
        '
        Me.Tax_TXT.BackColor = System.Drawing.Color.White
        Me.Tax_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tax_TXT.Location = New System.Drawing.Point(120, 258)
        Me.Tax_TXT.Name = "Tax_TXT"
        Me.Tax_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Tax_TXT.TabIndex = 41
        Me.Tax_TXT.Text = "15"
        '
        'TaxLBL
        '
        Me.TaxLBL.AutoSize = True
        Me.TaxLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLBL.Location = New System.Drawing.Point(25, 261)
        Me.TaxLBL.Name = "TaxLBL"
        Me.TaxLBL.Size = New System.Drawing.Size(34, 20)
        Me.TaxLBL.TabIndex = 40
        Me.TaxLBL.Text = "Tax"
        '
        'Unit_CMB
        '
        Me.Unit_CMB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Unit_CMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit_CMB.FormattingEnabled = True
        Me.Unit_CMB.Location = New System.Drawing.Point(120, 185)
        Me.Unit_CMB.Name = "Unit_CMB"
        Me.Unit_CMB.Size = New System.Drawing.Size(94, 28)
        Me.Unit_CMB.TabIndex = 39
        '
        'ItemGroupLBL
        '
        Me.ItemGroupLBL.AutoSize = True
        Me.ItemGroupLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemGroupLBL.Location = New System.Drawing.Point(28, 293)
        Me.ItemGroupLBL.Name = "ItemGroupLBL"
        Me.ItemGroupLBL.Size = New System.Drawing.Size(90, 20)
        Me.ItemGroupLBL.TabIndex = 38
        Me.ItemGroupLBL.Text = "Item Group"
        '
        'GroupCMB
        '
        Me.GroupCMB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupCMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupCMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCMB.FormattingEnabled = True
        Me.GroupCMB.Location = New System.Drawing.Point(120, 290)
        Me.GroupCMB.Name = "GroupCMB"
        Me.GroupCMB.Size = New System.Drawing.Size(321, 28)
        Me.GroupCMB.TabIndex = 37
        '
        'CategoryLBL
        '
        Me.CategoryLBL.AutoSize = True
        Me.CategoryLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryLBL.Location = New System.Drawing.Point(28, 116)
        Me.CategoryLBL.Name = "CategoryLBL"
        Me.CategoryLBL.Size = New System.Drawing.Size(73, 20)
        Me.CategoryLBL.TabIndex = 36
        Me.CategoryLBL.Text = "Category"
        '
        'CategoryCMB
        '
        Me.CategoryCMB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CategoryCMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryCMB.FormattingEnabled = True
        Me.CategoryCMB.Location = New System.Drawing.Point(120, 115)
        Me.CategoryCMB.Name = "CategoryCMB"
        Me.CategoryCMB.Size = New System.Drawing.Size(321, 28)
        Me.CategoryCMB.TabIndex = 35
        '
        'Unit_TXT
        '
        Me.Unit_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Unit_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit_TXT.Location = New System.Drawing.Point(485, 192)
        Me.Unit_TXT.Name = "Unit_TXT"
        Me.Unit_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Unit_TXT.TabIndex = 33
        Me.Unit_TXT.Visible = False
        '
        'UnitLBL
        '
        Me.UnitLBL.AutoSize = True
        Me.UnitLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitLBL.Location = New System.Drawing.Point(28, 191)
        Me.UnitLBL.Name = "UnitLBL"
        Me.UnitLBL.Size = New System.Drawing.Size(38, 20)
        Me.UnitLBL.TabIndex = 34
        Me.UnitLBL.Text = "Unit"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Item ID"
        Me.Label4.Visible = False
        '
        'ItemCodeTXT
        '
        Me.ItemCodeTXT.Enabled = False
        Me.ItemCodeTXT.Location = New System.Drawing.Point(99, 43)
        Me.ItemCodeTXT.Name = "ItemCodeTXT"
        Me.ItemCodeTXT.Size = New System.Drawing.Size(140, 20)
        Me.ItemCodeTXT.TabIndex = 31
        Me.ItemCodeTXT.Visible = False
        '
        'Barcode_TXT
        '
        Me.Barcode_TXT.BackColor = System.Drawing.Color.White
        Me.Barcode_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode_TXT.Location = New System.Drawing.Point(120, 72)
        Me.Barcode_TXT.Name = "Barcode_TXT"
        Me.Barcode_TXT.Size = New System.Drawing.Size(140, 26)
        Me.Barcode_TXT.TabIndex = 28
        '
        'DescriptionLBL
        '
        Me.DescriptionLBL.AutoSize = True
        Me.DescriptionLBL.Location = New System.Drawing.Point(29, 321)
        Me.DescriptionLBL.Name = "DescriptionLBL"
        Me.DescriptionLBL.Size = New System.Drawing.Size(60, 13)
        Me.DescriptionLBL.TabIndex = 27
        Me.DescriptionLBL.Text = "Description"
        Me.DescriptionLBL.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Item Code"
        Me.Label1.Visible = False
        '
        'ItemId_TXT
        '
        Me.ItemId_TXT.Enabled = False
        Me.ItemId_TXT.Location = New System.Drawing.Point(99, 17)
        Me.ItemId_TXT.Name = "ItemId_TXT"
        Me.ItemId_TXT.Size = New System.Drawing.Size(140, 20)
        Me.ItemId_TXT.TabIndex = 1
        Me.ItemId_TXT.Visible = False
        '
        'ItemName_TXT
        '
        Me.ItemName_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemName_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemName_TXT.Location = New System.Drawing.Point(120, 153)
        Me.ItemName_TXT.Name = "ItemName_TXT"
        Me.ItemName_TXT.Size = New System.Drawing.Size(321, 26)
        Me.ItemName_TXT.TabIndex = 1
        '
        'CouponItem_CHK
        '
        Me.CouponItem_CHK.AutoSize = True
        Me.CouponItem_CHK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouponItem_CHK.Location = New System.Drawing.Point(246, 226)
        Me.CouponItem_CHK.Name = "CouponItem_CHK"
        Me.CouponItem_CHK.Size = New System.Drawing.Size(120, 24)
        Me.CouponItem_CHK.TabIndex = 14
        Me.CouponItem_CHK.Text = "Coupon Item"
        Me.CouponItem_CHK.UseVisualStyleBackColor = True
        '
        'item_desc_TXT
        '
        Me.item_desc_TXT.Location = New System.Drawing.Point(120, 323)
        Me.item_desc_TXT.Multiline = True
        Me.item_desc_TXT.Name = "item_desc_TXT"
        Me.item_desc_TXT.Size = New System.Drawing.Size(321, 47)
        Me.item_desc_TXT.TabIndex = 1
        Me.item_desc_TXT.Visible = False
        '
        'Price_TXT
        '
        Me.Price_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Price_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Price_TXT.Location = New System.Drawing.Point(120, 224)
        Me.Price_TXT.Name = "Price_TXT"
        Me.Price_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Price_TXT.TabIndex = 1
        '
        'NameLBL
        '
        Me.NameLBL.AutoSize = True
        Me.NameLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLBL.Location = New System.Drawing.Point(24, 156)
        Me.NameLBL.Name = "NameLBL"
        Me.NameLBL.Size = New System.Drawing.Size(55, 20)
        Me.NameLBL.TabIndex = 3
        Me.NameLBL.Text = " Name"
        Me.NameLBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BarcodeLBL
        '
        Me.BarcodeLBL.AutoSize = True
        Me.BarcodeLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarcodeLBL.Location = New System.Drawing.Point(25, 75)
        Me.BarcodeLBL.Name = "BarcodeLBL"
        Me.BarcodeLBL.Size = New System.Drawing.Size(69, 20)
        Me.BarcodeLBL.TabIndex = 4
        Me.BarcodeLBL.Text = "Barcode"
        '
        'PriceLBL
        '
        Me.PriceLBL.AutoSize = True
        Me.PriceLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceLBL.Location = New System.Drawing.Point(28, 227)
        Me.PriceLBL.Name = "PriceLBL"
        Me.PriceLBL.Size = New System.Drawing.Size(80, 20)
        Me.PriceLBL.TabIndex = 7
        Me.PriceLBL.Text = "Sale Price"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Item_DGV)
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(675, 389)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "List"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Item_DGV
        '
        Me.Item_DGV.AllowUserToResizeRows = False
        Me.Item_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Item_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Item_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Item_DGV.Location = New System.Drawing.Point(6, 6)
        Me.Item_DGV.MultiSelect = False
        Me.Item_DGV.Name = "Item_DGV"
        Me.Item_DGV.ReadOnly = True
        Me.Item_DGV.RowHeadersVisible = False
        Me.Item_DGV.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Item_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Item_DGV.Size = New System.Drawing.Size(664, 377)
        Me.Item_DGV.TabIndex = 0
        '
        'Save1_BTN
        '
        Me.Save1_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save1_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save1_BTN.Location = New System.Drawing.Point(463, 445)
        Me.Save1_BTN.Name = "Save1_BTN"
        Me.Save1_BTN.Size = New System.Drawing.Size(109, 37)
        Me.Save1_BTN.TabIndex = 29
        Me.Save1_BTN.Text = "Save"
        Me.Save1_BTN.UseVisualStyleBackColor = True
        '
        'Edit_BTN
        '
        Me.Edit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Edit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_BTN.Location = New System.Drawing.Point(4, 7)
        Me.Edit_BTN.Name = "Edit_BTN"
        Me.Edit_BTN.Size = New System.Drawing.Size(109, 37)
        Me.Edit_BTN.TabIndex = 18
        Me.Edit_BTN.Text = "Edit"
        Me.Edit_BTN.UseVisualStyleBackColor = True
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exit_BTN.Location = New System.Drawing.Point(578, 445)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(109, 37)
        Me.Exit_BTN.TabIndex = 13
        Me.Exit_BTN.Text = "Close"
        Me.Exit_BTN.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(198, 17)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(132, 20)
        Me.TextBox1.TabIndex = 30
        '
        'Filter_BTN
        '
        Me.Filter_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Filter_BTN.Location = New System.Drawing.Point(340, 16)
        Me.Filter_BTN.Name = "Filter_BTN"
        Me.Filter_BTN.Size = New System.Drawing.Size(48, 20)
        Me.Filter_BTN.TabIndex = 31
        Me.Filter_BTN.Text = "Filter"
        Me.Filter_BTN.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(182, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "X"
        '
        'EditPNL
        '
        Me.EditPNL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EditPNL.Controls.Add(Me.Label10)
        Me.EditPNL.Controls.Add(Me.Filter_BTN)
        Me.EditPNL.Controls.Add(Me.TextBox1)
        Me.EditPNL.Controls.Add(Me.Edit_BTN)
        Me.EditPNL.Location = New System.Drawing.Point(4, 438)
        Me.EditPNL.Name = "EditPNL"
        Me.EditPNL.Size = New System.Drawing.Size(409, 49)
        Me.EditPNL.TabIndex = 33
        Me.EditPNL.Visible = False
        '
        'frmItemOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 490)
        Me.Controls.Add(Me.EditPNL)
        Me.Controls.Add(Me.Exit_BTN)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Save1_BTN)
        Me.Name = "frmItemOnline"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditPNL.ResumeLayout(False)
        Me.EditPNL.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Save1_BTN As System.Windows.Forms.Button
    Friend WithEvents Barcode_TXT As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLBL As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ItemId_TXT As System.Windows.Forms.TextBox
    Friend WithEvents ItemName_TXT As System.Windows.Forms.TextBox
    Friend WithEvents CouponItem_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents item_desc_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Price_TXT As System.Windows.Forms.TextBox
    Friend WithEvents NameLBL As System.Windows.Forms.Label
    Friend WithEvents BarcodeLBL As System.Windows.Forms.Label
    Friend WithEvents PriceLBL As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Edit_BTN As System.Windows.Forms.Button
    Friend WithEvents Exit_BTN As System.Windows.Forms.Button
    Friend WithEvents Item_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ItemCodeTXT As System.Windows.Forms.TextBox
    Friend WithEvents Unit_TXT As System.Windows.Forms.TextBox
    Friend WithEvents UnitLBL As System.Windows.Forms.Label
    Friend WithEvents CategoryCMB As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryLBL As System.Windows.Forms.Label
    Friend WithEvents GroupCMB As System.Windows.Forms.ComboBox
    Friend WithEvents ItemGroupLBL As System.Windows.Forms.Label
    Friend WithEvents Unit_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents Tax_TXT As System.Windows.Forms.TextBox
    Friend WithEvents TaxLBL As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Filter_BTN As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EditPNL As System.Windows.Forms.Panel
End Class
