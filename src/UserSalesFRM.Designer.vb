<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UserSalesFRM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.To_SS_LBL = New System.Windows.Forms.Label()
        Me.From_SS_LBL = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Show_SS_BTN = New System.Windows.Forms.Button()
        Me.dtpToTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromTime = New System.Windows.Forms.DateTimePicker()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.CreditSale_SS1_LBL = New System.Windows.Forms.Label()
        Me.Entries_SS1_LBL = New System.Windows.Forms.Label()
        Me.CouponSale_SS1_LBL = New System.Windows.Forms.Label()
        Me.TotalSale_SS1_LBL = New System.Windows.Forms.Label()
        Me.CardSale_SS1_LBL = New System.Windows.Forms.Label()
        Me.CashSale_SS1_LBL = New System.Windows.Forms.Label()
        Me.Sale_DGV = New System.Windows.Forms.DataGridView()
        Me.Close_BTN = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.SelectAll_LL = New System.Windows.Forms.LinkLabel()
        Me.Paid_BTN = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.User = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel22.SuspendLayout()
        CType(Me.Sale_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'To_SS_LBL
        '
        Me.To_SS_LBL.Location = New System.Drawing.Point(134, 17)
        Me.To_SS_LBL.Name = "To_SS_LBL"
        Me.To_SS_LBL.Size = New System.Drawing.Size(100, 13)
        Me.To_SS_LBL.TabIndex = 92
        Me.To_SS_LBL.Text = "To:"
        Me.To_SS_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'From_SS_LBL
        '
        Me.From_SS_LBL.Location = New System.Drawing.Point(25, 17)
        Me.From_SS_LBL.Name = "From_SS_LBL"
        Me.From_SS_LBL.Size = New System.Drawing.Size(98, 13)
        Me.From_SS_LBL.TabIndex = 91
        Me.From_SS_LBL.Text = "From:"
        Me.From_SS_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = "d/m/y"
        Me.dtpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(134, 37)
        Me.dtpToDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(100, 22)
        Me.dtpToDate.TabIndex = 88
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = "d/m/y"
        Me.dtpFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(23, 37)
        Me.dtpFromDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(100, 22)
        Me.dtpFromDate.TabIndex = 87
        '
        'Show_SS_BTN
        '
        Me.Show_SS_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show_SS_BTN.Location = New System.Drawing.Point(462, 57)
        Me.Show_SS_BTN.Name = "Show_SS_BTN"
        Me.Show_SS_BTN.Size = New System.Drawing.Size(105, 33)
        Me.Show_SS_BTN.TabIndex = 93
        Me.Show_SS_BTN.Text = "Show"
        Me.Show_SS_BTN.UseVisualStyleBackColor = True
        '
        'dtpToTime
        '
        Me.dtpToTime.CustomFormat = "d/m/y"
        Me.dtpToTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpToTime.Location = New System.Drawing.Point(134, 66)
        Me.dtpToTime.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpToTime.Name = "dtpToTime"
        Me.dtpToTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpToTime.ShowUpDown = True
        Me.dtpToTime.Size = New System.Drawing.Size(100, 22)
        Me.dtpToTime.TabIndex = 90
        '
        'dtpFromTime
        '
        Me.dtpFromTime.CustomFormat = "d/m/y"
        Me.dtpFromTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpFromTime.Location = New System.Drawing.Point(23, 66)
        Me.dtpFromTime.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpFromTime.Name = "dtpFromTime"
        Me.dtpFromTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.dtpFromTime.ShowUpDown = True
        Me.dtpFromTime.Size = New System.Drawing.Size(100, 22)
        Me.dtpFromTime.TabIndex = 89
        '
        'Panel22
        '
        Me.Panel22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel22.Controls.Add(Me.CreditSale_SS1_LBL)
        Me.Panel22.Controls.Add(Me.Entries_SS1_LBL)
        Me.Panel22.Controls.Add(Me.CouponSale_SS1_LBL)
        Me.Panel22.Controls.Add(Me.TotalSale_SS1_LBL)
        Me.Panel22.Controls.Add(Me.CardSale_SS1_LBL)
        Me.Panel22.Controls.Add(Me.CashSale_SS1_LBL)
        Me.Panel22.Location = New System.Drawing.Point(12, 427)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(263, 73)
        Me.Panel22.TabIndex = 96
        '
        'CreditSale_SS1_LBL
        '
        Me.CreditSale_SS1_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CreditSale_SS1_LBL.BackColor = System.Drawing.Color.Gainsboro
        Me.CreditSale_SS1_LBL.Location = New System.Drawing.Point(3, 51)
        Me.CreditSale_SS1_LBL.Name = "CreditSale_SS1_LBL"
        Me.CreditSale_SS1_LBL.Size = New System.Drawing.Size(115, 20)
        Me.CreditSale_SS1_LBL.TabIndex = 95
        '
        'Entries_SS1_LBL
        '
        Me.Entries_SS1_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Entries_SS1_LBL.BackColor = System.Drawing.Color.Gainsboro
        Me.Entries_SS1_LBL.Location = New System.Drawing.Point(3, 26)
        Me.Entries_SS1_LBL.Name = "Entries_SS1_LBL"
        Me.Entries_SS1_LBL.Size = New System.Drawing.Size(115, 20)
        Me.Entries_SS1_LBL.TabIndex = 94
        '
        'CouponSale_SS1_LBL
        '
        Me.CouponSale_SS1_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CouponSale_SS1_LBL.BackColor = System.Drawing.Color.Gainsboro
        Me.CouponSale_SS1_LBL.Location = New System.Drawing.Point(140, 49)
        Me.CouponSale_SS1_LBL.Name = "CouponSale_SS1_LBL"
        Me.CouponSale_SS1_LBL.Size = New System.Drawing.Size(115, 20)
        Me.CouponSale_SS1_LBL.TabIndex = 93
        '
        'TotalSale_SS1_LBL
        '
        Me.TotalSale_SS1_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalSale_SS1_LBL.BackColor = System.Drawing.Color.Gainsboro
        Me.TotalSale_SS1_LBL.Location = New System.Drawing.Point(3, 3)
        Me.TotalSale_SS1_LBL.Name = "TotalSale_SS1_LBL"
        Me.TotalSale_SS1_LBL.Size = New System.Drawing.Size(115, 20)
        Me.TotalSale_SS1_LBL.TabIndex = 90
        '
        'CardSale_SS1_LBL
        '
        Me.CardSale_SS1_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CardSale_SS1_LBL.BackColor = System.Drawing.Color.Gainsboro
        Me.CardSale_SS1_LBL.Location = New System.Drawing.Point(140, 26)
        Me.CardSale_SS1_LBL.Name = "CardSale_SS1_LBL"
        Me.CardSale_SS1_LBL.Size = New System.Drawing.Size(115, 20)
        Me.CardSale_SS1_LBL.TabIndex = 92
        '
        'CashSale_SS1_LBL
        '
        Me.CashSale_SS1_LBL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CashSale_SS1_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CashSale_SS1_LBL.Location = New System.Drawing.Point(140, 3)
        Me.CashSale_SS1_LBL.Name = "CashSale_SS1_LBL"
        Me.CashSale_SS1_LBL.Size = New System.Drawing.Size(115, 20)
        Me.CashSale_SS1_LBL.TabIndex = 91
        '
        'Sale_DGV
        '
        Me.Sale_DGV.AllowUserToAddRows = False
        Me.Sale_DGV.AllowUserToResizeRows = False
        Me.Sale_DGV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Sale_DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sale_DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Sale_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Sale_DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn47, Me.chk, Me.Column1, Me.Column2, Me.DataGridViewTextBoxColumn52, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column31, Me.User})
        Me.Sale_DGV.Location = New System.Drawing.Point(10, 133)
        Me.Sale_DGV.MultiSelect = False
        Me.Sale_DGV.Name = "Sale_DGV"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.PaleGreen
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sale_DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Sale_DGV.RowHeadersVisible = False
        Me.Sale_DGV.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Sale_DGV.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.Sale_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Sale_DGV.Size = New System.Drawing.Size(820, 288)
        Me.Sale_DGV.TabIndex = 85
        '
        'Close_BTN
        '
        Me.Close_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Close_BTN.Location = New System.Drawing.Point(718, 459)
        Me.Close_BTN.Name = "Close_BTN"
        Me.Close_BTN.Size = New System.Drawing.Size(112, 32)
        Me.Close_BTN.TabIndex = 88
        Me.Close_BTN.Text = "Close"
        Me.Close_BTN.UseVisualStyleBackColor = True
        Me.Close_BTN.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(258, 62)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(175, 28)
        Me.ComboBox1.TabIndex = 96
        '
        'SelectAll_LL
        '
        Me.SelectAll_LL.AutoSize = True
        Me.SelectAll_LL.Location = New System.Drawing.Point(7, 117)
        Me.SelectAll_LL.Name = "SelectAll_LL"
        Me.SelectAll_LL.Size = New System.Drawing.Size(111, 13)
        Me.SelectAll_LL.TabIndex = 97
        Me.SelectAll_LL.TabStop = True
        Me.SelectAll_LL.Text = "Select All      اختر الكل"
        '
        'Paid_BTN
        '
        Me.Paid_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Paid_BTN.Location = New System.Drawing.Point(590, 457)
        Me.Paid_BTN.Name = "Paid_BTN"
        Me.Paid_BTN.Size = New System.Drawing.Size(95, 34)
        Me.Paid_BTN.TabIndex = 98
        Me.Paid_BTN.Text = "Paid"
        Me.Paid_BTN.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(255, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 22)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "User Name        اسم االمستخدم"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Sale ID"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Visible = False
        '
        'chk
        '
        Me.chk.FalseValue = "False"
        Me.chk.HeaderText = ""
        Me.chk.IndeterminateValue = "False"
        Me.chk.Name = "chk"
        Me.chk.TrueValue = "True"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Sale #"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Sale Date/Time"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 140
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Width = 80
        '
        'Column4
        '
        Me.Column4.HeaderText = "Voucher"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Card"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.HeaderText = "Cash"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Status"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column31
        '
        Me.Column31.HeaderText = "Discount"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        Me.Column31.Visible = False
        '
        'User
        '
        Me.User.HeaderText = "User"
        Me.User.Name = "User"
        '
        'UserSalesFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(842, 503)
        Me.Controls.Add(Me.Close_BTN)
        Me.Controls.Add(Me.Paid_BTN)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.SelectAll_LL)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Sale_DGV)
        Me.Controls.Add(Me.To_SS_LBL)
        Me.Controls.Add(Me.From_SS_LBL)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.Show_SS_BTN)
        Me.Controls.Add(Me.dtpToTime)
        Me.Controls.Add(Me.dtpFromTime)
        Me.Name = "UserSalesFRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UserSalesFRM"
        Me.Panel22.ResumeLayout(False)
        CType(Me.Sale_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents To_SS_LBL As Label
    Friend WithEvents From_SS_LBL As Label
    Friend WithEvents dtpToDate As DateTimePicker
    Friend WithEvents dtpFromDate As DateTimePicker
    Friend WithEvents Show_SS_BTN As Button
    Friend WithEvents dtpToTime As DateTimePicker
    Friend WithEvents dtpFromTime As DateTimePicker
    Friend WithEvents Panel22 As Panel
    Friend WithEvents CreditSale_SS1_LBL As Label
    Friend WithEvents Entries_SS1_LBL As Label
    Friend WithEvents CouponSale_SS1_LBL As Label
    Friend WithEvents TotalSale_SS1_LBL As Label
    Friend WithEvents CardSale_SS1_LBL As Label
    Friend WithEvents CashSale_SS1_LBL As Label
    Friend WithEvents Sale_DGV As DataGridView
    Friend WithEvents Close_BTN As Button
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents SelectAll_LL As LinkLabel
    Friend WithEvents Paid_BTN As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridViewTextBoxColumn47 As DataGridViewTextBoxColumn
    Friend WithEvents chk As DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column31 As DataGridViewTextBoxColumn
    Friend WithEvents User As DataGridViewTextBoxColumn
End Class
