<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarcode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarcode))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.sss = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Canvas_PNL = New System.Windows.Forms.Panel()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.RS1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Left_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Top_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Height_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Width_NUD = New System.Windows.Forms.NumericUpDown()
        Me.PLength_NUD = New System.Windows.Forms.NumericUpDown()
        Me.PWidth_NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Barcode_TXT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextInsert_BTN = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TL_BTN = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BC_BTN = New System.Windows.Forms.Button()
        Me.CR_BTN = New System.Windows.Forms.Button()
        Me.CC_BTN = New System.Windows.Forms.Button()
        Me.BR_BTN = New System.Windows.Forms.Button()
        Me.TR_BTN = New System.Windows.Forms.Button()
        Me.BL_BTN = New System.Windows.Forms.Button()
        Me.TC_BTN = New System.Windows.Forms.Button()
        Me.CL_BTN = New System.Windows.Forms.Button()
        Me.ProdNameInsert_BTN = New System.Windows.Forms.Button()
        Me.BarcodeInsert_BTN = New System.Windows.Forms.Button()
        Me.BarcodeFigInsert_BTN = New System.Windows.Forms.Button()
        Me.PriceInsert_BTN = New System.Windows.Forms.Button()
        Me.Font_BTN = New System.Windows.Forms.Button()
        Me.Del_BTN = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Canvas_PNL.SuspendLayout()
        CType(Me.Left_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Top_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Height_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Width_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLength_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PWidth_NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(242, 382)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 53)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Prepare"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'sss
        '
        Me.sss.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sss.Location = New System.Drawing.Point(14, 164)
        Me.sss.Name = "sss"
        Me.sss.Size = New System.Drawing.Size(98, 20)
        Me.sss.TabIndex = 4
        Me.sss.Text = "Left"
        Me.sss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Width"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Canvas_PNL
        '
        Me.Canvas_PNL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Canvas_PNL.AutoScroll = True
        Me.Canvas_PNL.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Canvas_PNL.Controls.Add(Me.ShapeContainer2)
        Me.Canvas_PNL.Location = New System.Drawing.Point(231, 70)
        Me.Canvas_PNL.Name = "Canvas_PNL"
        Me.Canvas_PNL.Size = New System.Drawing.Size(487, 268)
        Me.Canvas_PNL.TabIndex = 7
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RS1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(487, 268)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'RS1
        '
        Me.RS1.BorderColor = System.Drawing.Color.Blue
        Me.RS1.BorderWidth = 3
        Me.RS1.Location = New System.Drawing.Point(245, 157)
        Me.RS1.Name = "RS1"
        Me.RS1.Size = New System.Drawing.Size(44, 32)
        Me.RS1.Tag = "RS"
        Me.RS1.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(120, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Top"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(120, 243)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Height"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Left_NUD
        '
        Me.Left_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Left_NUD.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Left_NUD.Location = New System.Drawing.Point(12, 187)
        Me.Left_NUD.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Left_NUD.Name = "Left_NUD"
        Me.Left_NUD.Size = New System.Drawing.Size(100, 38)
        Me.Left_NUD.TabIndex = 12
        Me.Left_NUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Left_NUD.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Top_NUD
        '
        Me.Top_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Top_NUD.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Top_NUD.Location = New System.Drawing.Point(120, 187)
        Me.Top_NUD.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Top_NUD.Name = "Top_NUD"
        Me.Top_NUD.Size = New System.Drawing.Size(100, 38)
        Me.Top_NUD.TabIndex = 13
        Me.Top_NUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Top_NUD.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Height_NUD
        '
        Me.Height_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Height_NUD.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Height_NUD.Location = New System.Drawing.Point(120, 266)
        Me.Height_NUD.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Height_NUD.Name = "Height_NUD"
        Me.Height_NUD.Size = New System.Drawing.Size(100, 38)
        Me.Height_NUD.TabIndex = 15
        Me.Height_NUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Height_NUD.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Width_NUD
        '
        Me.Width_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Width_NUD.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Width_NUD.Location = New System.Drawing.Point(12, 266)
        Me.Width_NUD.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Width_NUD.Name = "Width_NUD"
        Me.Width_NUD.Size = New System.Drawing.Size(100, 38)
        Me.Width_NUD.TabIndex = 14
        Me.Width_NUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Width_NUD.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'PLength_NUD
        '
        Me.PLength_NUD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PLength_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLength_NUD.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PLength_NUD.Location = New System.Drawing.Point(788, 134)
        Me.PLength_NUD.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.PLength_NUD.Name = "PLength_NUD"
        Me.PLength_NUD.Size = New System.Drawing.Size(100, 38)
        Me.PLength_NUD.TabIndex = 19
        Me.PLength_NUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PLength_NUD.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'PWidth_NUD
        '
        Me.PWidth_NUD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PWidth_NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWidth_NUD.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PWidth_NUD.Location = New System.Drawing.Point(788, 59)
        Me.PWidth_NUD.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.PWidth_NUD.Name = "PWidth_NUD"
        Me.PWidth_NUD.Size = New System.Drawing.Size(100, 38)
        Me.PWidth_NUD.TabIndex = 18
        Me.PWidth_NUD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.PWidth_NUD.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(786, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Page Height"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(786, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 20)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Page Width"
        '
        'Barcode_TXT
        '
        Me.Barcode_TXT.Enabled = False
        Me.Barcode_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode_TXT.Location = New System.Drawing.Point(12, 68)
        Me.Barcode_TXT.Name = "Barcode_TXT"
        Me.Barcode_TXT.Size = New System.Drawing.Size(208, 29)
        Me.Barcode_TXT.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Text"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextInsert_BTN
        '
        Me.TextInsert_BTN.Location = New System.Drawing.Point(231, 24)
        Me.TextInsert_BTN.Name = "TextInsert_BTN"
        Me.TextInsert_BTN.Size = New System.Drawing.Size(54, 40)
        Me.TextInsert_BTN.TabIndex = 24
        Me.TextInsert_BTN.Tag = "text"
        Me.TextInsert_BTN.Text = "ABC"
        Me.TextInsert_BTN.UseVisualStyleBackColor = True
        '
        'TL_BTN
        '
        Me.TL_BTN.Location = New System.Drawing.Point(0, -1)
        Me.TL_BTN.Name = "TL_BTN"
        Me.TL_BTN.Size = New System.Drawing.Size(31, 31)
        Me.TL_BTN.TabIndex = 26
        Me.TL_BTN.Text = " "
        Me.TL_BTN.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BC_BTN)
        Me.Panel1.Controls.Add(Me.CR_BTN)
        Me.Panel1.Controls.Add(Me.CC_BTN)
        Me.Panel1.Controls.Add(Me.BR_BTN)
        Me.Panel1.Controls.Add(Me.TR_BTN)
        Me.Panel1.Controls.Add(Me.BL_BTN)
        Me.Panel1.Controls.Add(Me.TC_BTN)
        Me.Panel1.Controls.Add(Me.CL_BTN)
        Me.Panel1.Controls.Add(Me.TL_BTN)
        Me.Panel1.Location = New System.Drawing.Point(12, 329)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(114, 111)
        Me.Panel1.TabIndex = 27
        '
        'BC_BTN
        '
        Me.BC_BTN.Location = New System.Drawing.Point(37, 75)
        Me.BC_BTN.Name = "BC_BTN"
        Me.BC_BTN.Size = New System.Drawing.Size(31, 31)
        Me.BC_BTN.TabIndex = 31
        Me.BC_BTN.Text = " "
        Me.BC_BTN.UseVisualStyleBackColor = True
        '
        'CR_BTN
        '
        Me.CR_BTN.Location = New System.Drawing.Point(74, 37)
        Me.CR_BTN.Name = "CR_BTN"
        Me.CR_BTN.Size = New System.Drawing.Size(31, 31)
        Me.CR_BTN.TabIndex = 30
        Me.CR_BTN.Text = " "
        Me.CR_BTN.UseVisualStyleBackColor = True
        '
        'CC_BTN
        '
        Me.CC_BTN.Location = New System.Drawing.Point(37, 37)
        Me.CC_BTN.Name = "CC_BTN"
        Me.CC_BTN.Size = New System.Drawing.Size(31, 31)
        Me.CC_BTN.TabIndex = 29
        Me.CC_BTN.Text = " "
        Me.CC_BTN.UseVisualStyleBackColor = True
        '
        'BR_BTN
        '
        Me.BR_BTN.Location = New System.Drawing.Point(74, 75)
        Me.BR_BTN.Name = "BR_BTN"
        Me.BR_BTN.Size = New System.Drawing.Size(31, 31)
        Me.BR_BTN.TabIndex = 28
        Me.BR_BTN.Text = " "
        Me.BR_BTN.UseVisualStyleBackColor = True
        '
        'TR_BTN
        '
        Me.TR_BTN.Location = New System.Drawing.Point(74, -1)
        Me.TR_BTN.Name = "TR_BTN"
        Me.TR_BTN.Size = New System.Drawing.Size(31, 31)
        Me.TR_BTN.TabIndex = 28
        Me.TR_BTN.Text = " "
        Me.TR_BTN.UseVisualStyleBackColor = True
        '
        'BL_BTN
        '
        Me.BL_BTN.Location = New System.Drawing.Point(0, 75)
        Me.BL_BTN.Name = "BL_BTN"
        Me.BL_BTN.Size = New System.Drawing.Size(31, 31)
        Me.BL_BTN.TabIndex = 27
        Me.BL_BTN.Text = " "
        Me.BL_BTN.UseVisualStyleBackColor = True
        '
        'TC_BTN
        '
        Me.TC_BTN.Location = New System.Drawing.Point(37, -1)
        Me.TC_BTN.Name = "TC_BTN"
        Me.TC_BTN.Size = New System.Drawing.Size(31, 31)
        Me.TC_BTN.TabIndex = 27
        Me.TC_BTN.Text = " "
        Me.TC_BTN.UseVisualStyleBackColor = True
        '
        'CL_BTN
        '
        Me.CL_BTN.Location = New System.Drawing.Point(0, 36)
        Me.CL_BTN.Name = "CL_BTN"
        Me.CL_BTN.Size = New System.Drawing.Size(31, 31)
        Me.CL_BTN.TabIndex = 26
        Me.CL_BTN.Text = " "
        Me.CL_BTN.UseVisualStyleBackColor = True
        '
        'ProdNameInsert_BTN
        '
        Me.ProdNameInsert_BTN.Location = New System.Drawing.Point(303, 24)
        Me.ProdNameInsert_BTN.Name = "ProdNameInsert_BTN"
        Me.ProdNameInsert_BTN.Size = New System.Drawing.Size(91, 40)
        Me.ProdNameInsert_BTN.TabIndex = 29
        Me.ProdNameInsert_BTN.Tag = "productname"
        Me.ProdNameInsert_BTN.Text = "Product Name"
        Me.ProdNameInsert_BTN.UseVisualStyleBackColor = True
        '
        'BarcodeInsert_BTN
        '
        Me.BarcodeInsert_BTN.Location = New System.Drawing.Point(412, 24)
        Me.BarcodeInsert_BTN.Name = "BarcodeInsert_BTN"
        Me.BarcodeInsert_BTN.Size = New System.Drawing.Size(68, 40)
        Me.BarcodeInsert_BTN.TabIndex = 30
        Me.BarcodeInsert_BTN.Tag = "barcode"
        Me.BarcodeInsert_BTN.Text = "Barcode"
        Me.BarcodeInsert_BTN.UseVisualStyleBackColor = True
        '
        'BarcodeFigInsert_BTN
        '
        Me.BarcodeFigInsert_BTN.Location = New System.Drawing.Point(496, 24)
        Me.BarcodeFigInsert_BTN.Name = "BarcodeFigInsert_BTN"
        Me.BarcodeFigInsert_BTN.Size = New System.Drawing.Size(103, 40)
        Me.BarcodeFigInsert_BTN.TabIndex = 31
        Me.BarcodeFigInsert_BTN.Tag = "barcodefigure"
        Me.BarcodeFigInsert_BTN.Text = "Barcode Figure"
        Me.BarcodeFigInsert_BTN.UseVisualStyleBackColor = True
        '
        'PriceInsert_BTN
        '
        Me.PriceInsert_BTN.Location = New System.Drawing.Point(605, 24)
        Me.PriceInsert_BTN.Name = "PriceInsert_BTN"
        Me.PriceInsert_BTN.Size = New System.Drawing.Size(103, 40)
        Me.PriceInsert_BTN.TabIndex = 32
        Me.PriceInsert_BTN.Tag = "price"
        Me.PriceInsert_BTN.Text = "Sale Price"
        Me.PriceInsert_BTN.UseVisualStyleBackColor = True
        '
        'Font_BTN
        '
        Me.Font_BTN.Location = New System.Drawing.Point(152, 328)
        Me.Font_BTN.Name = "Font_BTN"
        Me.Font_BTN.Size = New System.Drawing.Size(68, 44)
        Me.Font_BTN.TabIndex = 33
        Me.Font_BTN.Text = "Font"
        Me.Font_BTN.UseVisualStyleBackColor = True
        '
        'Del_BTN
        '
        Me.Del_BTN.Location = New System.Drawing.Point(152, 391)
        Me.Del_BTN.Name = "Del_BTN"
        Me.Del_BTN.Size = New System.Drawing.Size(68, 44)
        Me.Del_BTN.TabIndex = 34
        Me.Del_BTN.Text = "X"
        Me.Del_BTN.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmBarcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 474)
        Me.Controls.Add(Me.Del_BTN)
        Me.Controls.Add(Me.Font_BTN)
        Me.Controls.Add(Me.PriceInsert_BTN)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BarcodeFigInsert_BTN)
        Me.Controls.Add(Me.BarcodeInsert_BTN)
        Me.Controls.Add(Me.ProdNameInsert_BTN)
        Me.Controls.Add(Me.TextInsert_BTN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Barcode_TXT)
        Me.Controls.Add(Me.PLength_NUD)
        Me.Controls.Add(Me.PWidth_NUD)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Height_NUD)
        Me.Controls.Add(Me.Width_NUD)
        Me.Controls.Add(Me.Top_NUD)
        Me.Controls.Add(Me.Left_NUD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Canvas_PNL)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.sss)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmBarcode"
        Me.Text = "frmTest"
        Me.Canvas_PNL.ResumeLayout(False)
        CType(Me.Left_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Top_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Height_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Width_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLength_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PWidth_NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As Button
    Friend WithEvents sss As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Canvas_PNL As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Left_NUD As NumericUpDown
    Friend WithEvents Top_NUD As NumericUpDown
    Friend WithEvents Height_NUD As NumericUpDown
    Friend WithEvents Width_NUD As NumericUpDown
    Friend WithEvents PLength_NUD As NumericUpDown
    Friend WithEvents PWidth_NUD As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Barcode_TXT As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents RS1 As PowerPacks.RectangleShape
    Friend WithEvents TextInsert_BTN As Button
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents TL_BTN As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BC_BTN As Button
    Friend WithEvents CR_BTN As Button
    Friend WithEvents CC_BTN As Button
    Friend WithEvents BR_BTN As Button
    Friend WithEvents TR_BTN As Button
    Friend WithEvents BL_BTN As Button
    Friend WithEvents TC_BTN As Button
    Friend WithEvents CL_BTN As Button
    Friend WithEvents ProdNameInsert_BTN As Button
    Friend WithEvents BarcodeInsert_BTN As Button
    Friend WithEvents BarcodeFigInsert_BTN As Button
    Friend WithEvents ShapeContainer2 As PowerPacks.ShapeContainer
    Friend WithEvents PriceInsert_BTN As Button
    Friend WithEvents Font_BTN As Button
    Friend WithEvents Del_BTN As Button
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
End Class
