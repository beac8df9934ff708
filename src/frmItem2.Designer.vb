<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItem2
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tax_TXT = New System.Windows.Forms.TextBox()
        Me.TaxLBL = New System.Windows.Forms.Label()
        Me.Tax2_TXT = New System.Windows.Forms.TextBox()
        Me.Tax2LBL = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ItemPK_TXT = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ItemId_TXT = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ItemCodeTXT = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CategoryCMB = New System.Windows.Forms.ComboBox()
        Me.Unit_TXT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Close1_BTN = New System.Windows.Forms.Button()
        Me.Save1_BTN = New System.Windows.Forms.Button()
        Me.Barcode_TXT = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ItemName_TXT = New System.Windows.Forms.TextBox()
        Me.CouponItem_CHK = New System.Windows.Forms.CheckBox()
        Me.item_desc_TXT = New System.Windows.Forms.TextBox()
        Me.Price_TXT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Edit_BTN = New System.Windows.Forms.Button()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.Item_DGV = New System.Windows.Forms.DataGridView()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabControl1.Size = New System.Drawing.Size(802, 523)
        Me.TabControl1.TabIndex = 18
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Tax_TXT)
        Me.TabPage1.Controls.Add(Me.TaxLBL)
        Me.TabPage1.Controls.Add(Me.Tax2_TXT)
        Me.TabPage1.Controls.Add(Me.Tax2LBL)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.CategoryCMB)
        Me.TabPage1.Controls.Add(Me.Unit_TXT)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Close1_BTN)
        Me.TabPage1.Controls.Add(Me.Save1_BTN)
        Me.TabPage1.Controls.Add(Me.Barcode_TXT)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.ItemName_TXT)
        Me.TabPage1.Controls.Add(Me.CouponItem_CHK)
        Me.TabPage1.Controls.Add(Me.item_desc_TXT)
        Me.TabPage1.Controls.Add(Me.Price_TXT)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 42)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(794, 477)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "New"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(407, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 13)
        Me.Label11.TabIndex = 44
        Me.Label11.Text = "New Category"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Visible = False
        '
        'Tax_TXT
        '
        Me.Tax_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tax_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tax_TXT.Location = New System.Drawing.Point(123, 184)
        Me.Tax_TXT.Name = "Tax_TXT"
        Me.Tax_TXT.Text = "0"
        Me.Tax_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Tax_TXT.TabIndex = 42
        '
        'TaxLBL
        '
        Me.TaxLBL.AutoSize = True
        Me.TaxLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxLBL.Location = New System.Drawing.Point(31, 187)
        Me.TaxLBL.Name = "TaxLBL"
        Me.TaxLBL.Size = New System.Drawing.Size(62, 20)
        Me.TaxLBL.TabIndex = 43
        Me.TaxLBL.Text = "Tax (%)"
        Me.TaxLBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tax2_TXT
        '
        Me.Tax2_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Tax2_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tax2_TXT.Location = New System.Drawing.Point(123, 220)
        Me.Tax2_TXT.Name = "Tax2_TXT"
        Me.Tax2_TXT.Text = "0"
        Me.Tax2_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Tax2_TXT.TabIndex = 40
        '
        'Tax2LBL
        '
        Me.Tax2LBL.AutoSize = True
        Me.Tax2LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tax2LBL.Location = New System.Drawing.Point(31, 223)
        Me.Tax2LBL.Name = "Tax2LBL"
        Me.Tax2LBL.Size = New System.Drawing.Size(75, 20)
        Me.Tax2LBL.TabIndex = 41
        Me.Tax2LBL.Text = "Tax 2 (%)"
        Me.Tax2LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ItemPK_TXT)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ItemId_TXT)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ItemCodeTXT)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(508, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(219, 100)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'ItemPK_TXT
        '
        Me.ItemPK_TXT.Enabled = False
        Me.ItemPK_TXT.Location = New System.Drawing.Point(101, 67)
        Me.ItemPK_TXT.Name = "ItemPK_TXT"
        Me.ItemPK_TXT.Size = New System.Drawing.Size(75, 20)
        Me.ItemPK_TXT.TabIndex = 37
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "Item PK"
        '
        'ItemId_TXT
        '
        Me.ItemId_TXT.Enabled = False
        Me.ItemId_TXT.Location = New System.Drawing.Point(101, 19)
        Me.ItemId_TXT.Name = "ItemId_TXT"
        Me.ItemId_TXT.Size = New System.Drawing.Size(94, 20)
        Me.ItemId_TXT.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Item Code"
        '
        'ItemCodeTXT
        '
        Me.ItemCodeTXT.Enabled = False
        Me.ItemCodeTXT.Location = New System.Drawing.Point(101, 45)
        Me.ItemCodeTXT.Name = "ItemCodeTXT"
        Me.ItemCodeTXT.Size = New System.Drawing.Size(94, 20)
        Me.ItemCodeTXT.TabIndex = 31
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Item ID"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Item Code"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'CategoryCMB
        '
        Me.CategoryCMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryCMB.FormattingEnabled = True
        Me.CategoryCMB.Location = New System.Drawing.Point(123, 20)
        Me.CategoryCMB.Name = "CategoryCMB"
        Me.CategoryCMB.Size = New System.Drawing.Size(246, 28)
        Me.CategoryCMB.TabIndex = 35
        '
        'Unit_TXT
        '
        Me.Unit_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Unit_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit_TXT.Location = New System.Drawing.Point(123, 111)
        Me.Unit_TXT.Name = "Unit_TXT"
        Me.Unit_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Unit_TXT.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 20)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Unit"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Close1_BTN
        '
        Me.Close1_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Close1_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close1_BTN.Location = New System.Drawing.Point(675, 435)
        Me.Close1_BTN.Name = "Close1_BTN"
        Me.Close1_BTN.Size = New System.Drawing.Size(110, 35)
        Me.Close1_BTN.TabIndex = 30
        Me.Close1_BTN.Text = "Close"
        Me.Close1_BTN.UseVisualStyleBackColor = True
        '
        'Save1_BTN
        '
        Me.Save1_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Save1_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save1_BTN.Location = New System.Drawing.Point(5, 435)
        Me.Save1_BTN.Name = "Save1_BTN"
        Me.Save1_BTN.Size = New System.Drawing.Size(110, 35)
        Me.Save1_BTN.TabIndex = 29
        Me.Save1_BTN.Text = "Save"
        Me.Save1_BTN.UseVisualStyleBackColor = True
        '
        'Barcode_TXT
        '
        Me.Barcode_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Barcode_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode_TXT.Location = New System.Drawing.Point(123, 52)
        Me.Barcode_TXT.Name = "Barcode_TXT"
        Me.Barcode_TXT.Size = New System.Drawing.Size(140, 26)
        Me.Barcode_TXT.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 313)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Description"
        Me.Label14.Visible = False
        '
        'ItemName_TXT
        '
        Me.ItemName_TXT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ItemName_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemName_TXT.Location = New System.Drawing.Point(123, 81)
        Me.ItemName_TXT.Name = "ItemName_TXT"
        Me.ItemName_TXT.Size = New System.Drawing.Size(321, 26)
        Me.ItemName_TXT.TabIndex = 1
        '
        'CouponItem_CHK
        '
        Me.CouponItem_CHK.AutoSize = True
        Me.CouponItem_CHK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouponItem_CHK.Location = New System.Drawing.Point(277, 126)
        Me.CouponItem_CHK.Name = "CouponItem_CHK"
        Me.CouponItem_CHK.Size = New System.Drawing.Size(120, 24)
        Me.CouponItem_CHK.TabIndex = 14
        Me.CouponItem_CHK.Text = "Coupon Item"
        Me.CouponItem_CHK.UseVisualStyleBackColor = True
        '
        'item_desc_TXT
        '
        Me.item_desc_TXT.Location = New System.Drawing.Point(107, 313)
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
        Me.Price_TXT.Location = New System.Drawing.Point(123, 141)
        Me.Price_TXT.Name = "Price_TXT"
        Me.Price_TXT.Size = New System.Drawing.Size(94, 26)
        Me.Price_TXT.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Barcode"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Sale Price"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Edit_BTN)
        Me.TabPage2.Controls.Add(Me.Exit_BTN)
        Me.TabPage2.Controls.Add(Me.Item_DGV)
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(794, 477)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "List"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Edit_BTN
        '
        Me.Edit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Edit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Edit_BTN.Location = New System.Drawing.Point(5, 435)
        Me.Edit_BTN.Name = "Edit_BTN"
        Me.Edit_BTN.Size = New System.Drawing.Size(110, 35)
        Me.Edit_BTN.TabIndex = 18
        Me.Edit_BTN.Text = "Edit"
        Me.Edit_BTN.UseVisualStyleBackColor = True
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exit_BTN.Location = New System.Drawing.Point(675, 435)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(110, 35)
        Me.Exit_BTN.TabIndex = 13
        Me.Exit_BTN.Text = "Close"
        Me.Exit_BTN.UseVisualStyleBackColor = True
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
        Me.Item_DGV.Size = New System.Drawing.Size(783, 422)
        Me.Item_DGV.TabIndex = 0
        '
        'frmItem2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 539)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmItem2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Item"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Close1_BTN As Button
    Friend WithEvents Save1_BTN As Button
    Friend WithEvents Barcode_TXT As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ItemId_TXT As TextBox
    Friend WithEvents ItemName_TXT As TextBox
    Friend WithEvents CouponItem_CHK As CheckBox
    Friend WithEvents item_desc_TXT As TextBox
    Friend WithEvents Price_TXT As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Edit_BTN As Button
    Friend WithEvents Exit_BTN As Button
    Friend WithEvents Item_DGV As DataGridView
    Friend WithEvents Label4 As Label
    Friend WithEvents ItemCodeTXT As TextBox
    Friend WithEvents Unit_TXT As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents CategoryCMB As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ItemPK_TXT As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Tax_TXT As TextBox
    Friend WithEvents TaxLBL As Label
    Friend WithEvents Tax2_TXT As TextBox
    Friend WithEvents Tax2LBL As Label
    Friend WithEvents Label11 As Label
End Class
