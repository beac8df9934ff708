<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDayClosing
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SaveBTN = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.DCDate_DTP = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DayEndDGV = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalAmtLBL = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DCRemarksTXT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DCDateTimeLBL = New System.Windows.Forms.Label()
        Me.DC_Id = New System.Windows.Forms.Label()
        Me.DC_Num = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OpeningCashTXT = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CouponSaleLBL = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.AvailableCashLBL = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CardSaleLBL = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CashSaleLBL = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TotalSaleLBL = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ExpenseTotalLBL = New System.Windows.Forms.Label()
        Me.ExpenseDGV = New System.Windows.Forms.DataGridView()
        Me.exp_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exp_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exp_desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exp_amt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintBTN = New System.Windows.Forms.Button()
        Me.CloseDayBTN = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.DcClosedTXT = New System.Windows.Forms.TextBox()
        CType(Me.DayEndDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.OpeningCashTXT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpenseDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SaveBTN
        '
        Me.SaveBTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveBTN.Location = New System.Drawing.Point(847, 31)
        Me.SaveBTN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SaveBTN.Name = "SaveBTN"
        Me.SaveBTN.Size = New System.Drawing.Size(149, 55)
        Me.SaveBTN.TabIndex = 40
        Me.SaveBTN.Text = "Save"
        Me.SaveBTN.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(847, 350)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(149, 55)
        Me.btnExit.TabIndex = 39
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DCDate_DTP
        '
        Me.DCDate_DTP.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.DCDate_DTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DCDate_DTP.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DCDate_DTP.Location = New System.Drawing.Point(339, 88)
        Me.DCDate_DTP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DCDate_DTP.Name = "DCDate_DTP"
        Me.DCDate_DTP.Size = New System.Drawing.Size(190, 31)
        Me.DCDate_DTP.TabIndex = 46
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(682, 58)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 69)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "Show"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DayEndDGV
        '
        Me.DayEndDGV.AllowUserToAddRows = False
        Me.DayEndDGV.AllowUserToDeleteRows = False
        Me.DayEndDGV.AllowUserToResizeColumns = False
        Me.DayEndDGV.AllowUserToResizeRows = False
        Me.DayEndDGV.BackgroundColor = System.Drawing.Color.White
        Me.DayEndDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DayEndDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Amount})
        Me.DayEndDGV.GridColor = System.Drawing.Color.DarkGray
        Me.DayEndDGV.Location = New System.Drawing.Point(350, 253)
        Me.DayEndDGV.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DayEndDGV.Name = "DayEndDGV"
        Me.DayEndDGV.RowHeadersVisible = False
        Me.DayEndDGV.RowHeadersWidth = 51
        Me.DayEndDGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DayEndDGV.Size = New System.Drawing.Size(429, 274)
        Me.DayEndDGV.TabIndex = 49
        '
        'Column1
        '
        Me.Column1.HeaderText = "cn_id"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        Me.Column1.Width = 40
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column2.HeaderText = "Value of Note/Coin"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column3.HeaderText = "Number of notes/Coins"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        '
        'Amount
        '
        Me.Amount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle3
        Me.Amount.HeaderText = "Amount"
        Me.Amount.MinimumWidth = 6
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        '
        'TotalAmtLBL
        '
        Me.TotalAmtLBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TotalAmtLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalAmtLBL.Location = New System.Drawing.Point(599, 538)
        Me.TotalAmtLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TotalAmtLBL.Name = "TotalAmtLBL"
        Me.TotalAmtLBL.Size = New System.Drawing.Size(180, 35)
        Me.TotalAmtLBL.TabIndex = 50
        Me.TotalAmtLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(506, 535)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 25)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Total"
        '
        'DCRemarksTXT
        '
        Me.DCRemarksTXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DCRemarksTXT.Location = New System.Drawing.Point(131, 135)
        Me.DCRemarksTXT.Name = "DCRemarksTXT"
        Me.DCRemarksTXT.Size = New System.Drawing.Size(648, 30)
        Me.DCRemarksTXT.TabIndex = 52
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 140)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 25)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Remarks"
        '
        'DCDateTimeLBL
        '
        Me.DCDateTimeLBL.Location = New System.Drawing.Point(46, 583)
        Me.DCDateTimeLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DCDateTimeLBL.Name = "DCDateTimeLBL"
        Me.DCDateTimeLBL.Size = New System.Drawing.Size(256, 29)
        Me.DCDateTimeLBL.TabIndex = 54
        '
        'DC_Id
        '
        Me.DC_Id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DC_Id.Location = New System.Drawing.Point(541, 28)
        Me.DC_Id.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DC_Id.Name = "DC_Id"
        Me.DC_Id.Size = New System.Drawing.Size(92, 45)
        Me.DC_Id.TabIndex = 55
        Me.DC_Id.Visible = False
        '
        'DC_Num
        '
        Me.DC_Num.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DC_Num.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DC_Num.Location = New System.Drawing.Point(158, 74)
        Me.DC_Num.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DC_Num.Name = "DC_Num"
        Me.DC_Num.Size = New System.Drawing.Size(130, 45)
        Me.DC_Num.TabIndex = 56
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 80)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 25)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Day Closig #"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(345, 57)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 25)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Day Closing Date"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DcClosedTXT)
        Me.GroupBox1.Controls.Add(Me.OpeningCashTXT)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CouponSaleLBL)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.AvailableCashLBL)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.CardSaleLBL)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.CashSaleLBL)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TotalSaleLBL)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ExpenseTotalLBL)
        Me.GroupBox1.Controls.Add(Me.ExpenseDGV)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DC_Num)
        Me.GroupBox1.Controls.Add(Me.DC_Id)
        Me.GroupBox1.Controls.Add(Me.DCDateTimeLBL)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DCRemarksTXT)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TotalAmtLBL)
        Me.GroupBox1.Controls.Add(Me.DayEndDGV)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.DCDate_DTP)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(802, 892)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        '
        'OpeningCashTXT
        '
        Me.OpeningCashTXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpeningCashTXT.Location = New System.Drawing.Point(604, 210)
        Me.OpeningCashTXT.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.OpeningCashTXT.Name = "OpeningCashTXT"
        Me.OpeningCashTXT.Size = New System.Drawing.Size(165, 35)
        Me.OpeningCashTXT.TabIndex = 76
        Me.OpeningCashTXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(458, 208)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(139, 25)
        Me.Label10.TabIndex = 75
        Me.Label10.Text = "Opening Cash"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(345, 842)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 25)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Available Cash"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 387)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(141, 38)
        Me.Label8.TabIndex = 72
        Me.Label8.Text = "Coupon Sale"
        '
        'CouponSaleLBL
        '
        Me.CouponSaleLBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CouponSaleLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouponSaleLBL.Location = New System.Drawing.Point(164, 387)
        Me.CouponSaleLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CouponSaleLBL.Name = "CouponSaleLBL"
        Me.CouponSaleLBL.Size = New System.Drawing.Size(176, 45)
        Me.CouponSaleLBL.TabIndex = 71
        Me.CouponSaleLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(297, 914)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(362, 38)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "Total Available Cash"
        '
        'AvailableCashLBL
        '
        Me.AvailableCashLBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AvailableCashLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvailableCashLBL.Location = New System.Drawing.Point(541, 831)
        Me.AvailableCashLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.AvailableCashLBL.Name = "AvailableCashLBL"
        Me.AvailableCashLBL.Size = New System.Drawing.Size(238, 45)
        Me.AvailableCashLBL.TabIndex = 69
        Me.AvailableCashLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 321)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(141, 38)
        Me.Label11.TabIndex = 68
        Me.Label11.Text = "Card Sale"
        '
        'CardSaleLBL
        '
        Me.CardSaleLBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardSaleLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CardSaleLBL.Location = New System.Drawing.Point(164, 321)
        Me.CardSaleLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CardSaleLBL.Name = "CardSaleLBL"
        Me.CardSaleLBL.Size = New System.Drawing.Size(176, 45)
        Me.CardSaleLBL.TabIndex = 67
        Me.CardSaleLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 253)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 38)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "Cash Sale"
        '
        'CashSaleLBL
        '
        Me.CashSaleLBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CashSaleLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashSaleLBL.Location = New System.Drawing.Point(164, 253)
        Me.CashSaleLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CashSaleLBL.Name = "CashSaleLBL"
        Me.CashSaleLBL.Size = New System.Drawing.Size(176, 45)
        Me.CashSaleLBL.TabIndex = 65
        Me.CashSaleLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 449)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(141, 38)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "Total Sale"
        '
        'TotalSaleLBL
        '
        Me.TotalSaleLBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TotalSaleLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalSaleLBL.Location = New System.Drawing.Point(164, 449)
        Me.TotalSaleLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TotalSaleLBL.Name = "TotalSaleLBL"
        Me.TotalSaleLBL.Size = New System.Drawing.Size(176, 45)
        Me.TotalSaleLBL.TabIndex = 63
        Me.TotalSaleLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(345, 797)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 25)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "Total Expenses"
        '
        'ExpenseTotalLBL
        '
        Me.ExpenseTotalLBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ExpenseTotalLBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpenseTotalLBL.Location = New System.Drawing.Point(591, 787)
        Me.ExpenseTotalLBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ExpenseTotalLBL.Name = "ExpenseTotalLBL"
        Me.ExpenseTotalLBL.Size = New System.Drawing.Size(188, 35)
        Me.ExpenseTotalLBL.TabIndex = 61
        Me.ExpenseTotalLBL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExpenseDGV
        '
        Me.ExpenseDGV.AllowUserToResizeColumns = False
        Me.ExpenseDGV.AllowUserToResizeRows = False
        Me.ExpenseDGV.BackgroundColor = System.Drawing.Color.White
        Me.ExpenseDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ExpenseDGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.exp_id, Me.exp_date, Me.exp_desc, Me.exp_amt})
        Me.ExpenseDGV.GridColor = System.Drawing.Color.DarkGray
        Me.ExpenseDGV.Location = New System.Drawing.Point(20, 603)
        Me.ExpenseDGV.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ExpenseDGV.Name = "ExpenseDGV"
        Me.ExpenseDGV.RowHeadersVisible = False
        Me.ExpenseDGV.RowHeadersWidth = 51
        Me.ExpenseDGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ExpenseDGV.Size = New System.Drawing.Size(759, 179)
        Me.ExpenseDGV.TabIndex = 60
        '
        'exp_id
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exp_id.DefaultCellStyle = DataGridViewCellStyle4
        Me.exp_id.HeaderText = "exp_id"
        Me.exp_id.MinimumWidth = 6
        Me.exp_id.Name = "exp_id"
        Me.exp_id.ReadOnly = True
        Me.exp_id.Visible = False
        Me.exp_id.Width = 40
        '
        'exp_date
        '
        Me.exp_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.exp_date.DefaultCellStyle = DataGridViewCellStyle5
        Me.exp_date.HeaderText = "Date"
        Me.exp_date.MinimumWidth = 6
        Me.exp_date.Name = "exp_date"
        Me.exp_date.ReadOnly = True
        Me.exp_date.Visible = False
        Me.exp_date.Width = 90
        '
        'exp_desc
        '
        Me.exp_desc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exp_desc.DefaultCellStyle = DataGridViewCellStyle6
        Me.exp_desc.FillWeight = 13.95349!
        Me.exp_desc.HeaderText = "Expense Narration"
        Me.exp_desc.MinimumWidth = 6
        Me.exp_desc.Name = "exp_desc"
        '
        'exp_amt
        '
        Me.exp_amt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exp_amt.DefaultCellStyle = DataGridViewCellStyle7
        Me.exp_amt.FillWeight = 186.0465!
        Me.exp_amt.HeaderText = "Amount"
        Me.exp_amt.MinimumWidth = 6
        Me.exp_amt.Name = "exp_amt"
        Me.exp_amt.Width = 150
        '
        'PrintBTN
        '
        Me.PrintBTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBTN.Location = New System.Drawing.Point(847, 107)
        Me.PrintBTN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PrintBTN.Name = "PrintBTN"
        Me.PrintBTN.Size = New System.Drawing.Size(149, 55)
        Me.PrintBTN.TabIndex = 60
        Me.PrintBTN.Text = "Print"
        Me.PrintBTN.UseVisualStyleBackColor = True
        '
        'CloseDayBTN
        '
        Me.CloseDayBTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseDayBTN.Location = New System.Drawing.Point(847, 188)
        Me.CloseDayBTN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CloseDayBTN.Name = "CloseDayBTN"
        Me.CloseDayBTN.Size = New System.Drawing.Size(149, 106)
        Me.CloseDayBTN.TabIndex = 61
        Me.CloseDayBTN.Text = "Close the Day"
        Me.CloseDayBTN.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(853, 700)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(176, 204)
        Me.ListBox1.TabIndex = 62
        Me.ListBox1.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(853, 532)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(176, 154)
        Me.ListView1.TabIndex = 63
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'DcClosedTXT
        '
        Me.DcClosedTXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DcClosedTXT.Location = New System.Drawing.Point(88, 22)
        Me.DcClosedTXT.Name = "DcClosedTXT"
        Me.DcClosedTXT.Size = New System.Drawing.Size(125, 30)
        Me.DcClosedTXT.TabIndex = 78
        '
        'frmDayClosing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1041, 916)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.CloseDayBTN)
        Me.Controls.Add(Me.PrintBTN)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.SaveBTN)
        Me.Controls.Add(Me.btnExit)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDayClosing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Day Closing"
        CType(Me.DayEndDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.OpeningCashTXT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpenseDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveBTN As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents DCDate_DTP As DateTimePicker
    Friend WithEvents Button1 As Button
    Friend WithEvents DayEndDGV As DataGridView
    Friend WithEvents TotalAmtLBL As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Amount As DataGridViewTextBoxColumn
    Friend WithEvents DCRemarksTXT As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DCDateTimeLBL As Label
    Friend WithEvents DC_Id As Label
    Friend WithEvents DC_Num As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ExpenseDGV As DataGridView
    Friend WithEvents Label4 As Label
    Friend WithEvents ExpenseTotalLBL As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TotalSaleLBL As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents AvailableCashLBL As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents CardSaleLBL As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents CashSaleLBL As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents CouponSaleLBL As Label
    Friend WithEvents exp_id As DataGridViewTextBoxColumn
    Friend WithEvents exp_date As DataGridViewTextBoxColumn
    Friend WithEvents exp_desc As DataGridViewTextBoxColumn
    Friend WithEvents exp_amt As DataGridViewTextBoxColumn
    Friend WithEvents Label3 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PrintBTN As Button
    Friend WithEvents OpeningCashTXT As NumericUpDown
    Friend WithEvents CloseDayBTN As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListView1 As ListView
    Friend WithEvents DcClosedTXT As TextBox
End Class
