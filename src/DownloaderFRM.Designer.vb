<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloaderFRM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DownloaderFRM))
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Options_LBL = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DownloadItem_BTN = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.WithImage_CHK = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Buttons2_FP = New System.Windows.Forms.FlowLayoutPanel()
        Me.DownloadCoupon_BTN = New System.Windows.Forms.Button()
        Me.DownloadStore_BTN = New System.Windows.Forms.Button()
        Me.DMDownload_BTN = New System.Windows.Forms.Button()
        Me.COADownload_BTN = New System.Windows.Forms.Button()
        Me.DownloadCustomer_BTN = New System.Windows.Forms.Button()
        Me.InsDownload_BTN = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ShowItems_BTN = New System.Windows.Forms.Button()
        Me.Connect_BTN = New System.Windows.Forms.Button()
        Me.DownloadSelectedItem_BTN = New System.Windows.Forms.Button()
        Me.Item_DGV = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Buttons_FP = New System.Windows.Forms.FlowLayoutPanel()
        Me.UploadSale_BTN = New System.Windows.Forms.Button()
        Me.UploadVoucher_BTN = New System.Windows.Forms.Button()
        Me.UploadAtnd_BTN = New System.Windows.Forms.Button()
        Me.UploadCUsomer_BTN = New System.Windows.Forms.Button()
        Me.DownloadSale_BTN = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvLogs = New System.Windows.Forms.ListView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PBar1 = New System.Windows.Forms.ProgressBar()
        Me.Wait_LBL = New System.Windows.Forms.Label()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.Upload_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.TC1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Buttons2_FP.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Buttons_FP.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC1
        '
        Me.TC1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TC1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TC1.Controls.Add(Me.TabPage1)
        Me.TC1.Controls.Add(Me.TabPage2)
        Me.TC1.Controls.Add(Me.TabPage5)
        Me.TC1.Controls.Add(Me.TabPage3)
        Me.TC1.Controls.Add(Me.TabPage4)
        Me.TC1.ItemSize = New System.Drawing.Size(122, 41)
        Me.TC1.Location = New System.Drawing.Point(12, 12)
        Me.TC1.Multiline = True
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(530, 395)
        Me.TC1.TabIndex = 28
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.WithImage_CHK)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(522, 346)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Download Products"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Options_LBL)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.DownloadItem_BTN)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.Button7)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(396, 55)
        Me.Panel2.TabIndex = 31
        '
        'Options_LBL
        '
        Me.Options_LBL.AutoSize = True
        Me.Options_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options_LBL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Options_LBL.Location = New System.Drawing.Point(323, 27)
        Me.Options_LBL.Name = "Options_LBL"
        Me.Options_LBL.Size = New System.Drawing.Size(70, 13)
        Me.Options_LBL.TabIndex = 32
        Me.Options_LBL.Text = "More Options"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(68, 4)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(244, 42)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Download  All Products"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(296, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = ".2"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 385)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 44)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "30"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 42)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "0"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 333)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 43)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "15"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DownloadItem_BTN
        '
        Me.DownloadItem_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.DownloadItem_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadItem_BTN.ForeColor = System.Drawing.Color.Black
        Me.DownloadItem_BTN.Location = New System.Drawing.Point(68, 54)
        Me.DownloadItem_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadItem_BTN.Name = "DownloadItem_BTN"
        Me.DownloadItem_BTN.Size = New System.Drawing.Size(308, 62)
        Me.DownloadItem_BTN.TabIndex = 4
        Me.DownloadItem_BTN.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Today)"
        Me.DownloadItem_BTN.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 44)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "10"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(68, 124)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(308, 44)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Since Last 2 Days)"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 229)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 44)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "7"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.Control
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(68, 176)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(308, 44)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Since Last 3 Days)"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 43)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(68, 228)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(308, 44)
        Me.Button4.TabIndex = 19
        Me.Button4.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Since Last 7 Days)"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(5, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 44)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Control
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(68, 280)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(308, 44)
        Me.Button5.TabIndex = 20
        Me.Button5.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Since Last 10 Days)"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 61)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.SystemColors.Control
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(68, 332)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(308, 44)
        Me.Button6.TabIndex = 21
        Me.Button6.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Since Last 15 Days)"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(68, 384)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(308, 44)
        Me.Button7.TabIndex = 22
        Me.Button7.Text = "Download Items " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(which are Created/Updated Since Last 30 Days)"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'WithImage_CHK
        '
        Me.WithImage_CHK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WithImage_CHK.AutoSize = True
        Me.WithImage_CHK.Location = New System.Drawing.Point(434, 323)
        Me.WithImage_CHK.Name = "WithImage_CHK"
        Me.WithImage_CHK.Size = New System.Drawing.Size(80, 17)
        Me.WithImage_CHK.TabIndex = 16
        Me.WithImage_CHK.Text = "With Image"
        Me.WithImage_CHK.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Buttons2_FP)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(522, 346)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Download Others"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Buttons2_FP
        '
        Me.Buttons2_FP.AutoScroll = True
        Me.Buttons2_FP.Controls.Add(Me.DownloadCoupon_BTN)
        Me.Buttons2_FP.Controls.Add(Me.DownloadStore_BTN)
        Me.Buttons2_FP.Controls.Add(Me.DMDownload_BTN)
        Me.Buttons2_FP.Controls.Add(Me.COADownload_BTN)
        Me.Buttons2_FP.Controls.Add(Me.DownloadCustomer_BTN)
        Me.Buttons2_FP.Controls.Add(Me.InsDownload_BTN)
        Me.Buttons2_FP.Location = New System.Drawing.Point(7, 7)
        Me.Buttons2_FP.Margin = New System.Windows.Forms.Padding(4)
        Me.Buttons2_FP.Name = "Buttons2_FP"
        Me.Buttons2_FP.Size = New System.Drawing.Size(507, 332)
        Me.Buttons2_FP.TabIndex = 21
        '
        'DownloadCoupon_BTN
        '
        Me.DownloadCoupon_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.DownloadCoupon_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadCoupon_BTN.ForeColor = System.Drawing.Color.Black
        Me.DownloadCoupon_BTN.Location = New System.Drawing.Point(4, 4)
        Me.DownloadCoupon_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadCoupon_BTN.Name = "DownloadCoupon_BTN"
        Me.DownloadCoupon_BTN.Size = New System.Drawing.Size(231, 55)
        Me.DownloadCoupon_BTN.TabIndex = 17
        Me.DownloadCoupon_BTN.Text = "Download Coupons"
        Me.DownloadCoupon_BTN.UseVisualStyleBackColor = False
        '
        'DownloadStore_BTN
        '
        Me.DownloadStore_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.DownloadStore_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadStore_BTN.ForeColor = System.Drawing.Color.Black
        Me.DownloadStore_BTN.Location = New System.Drawing.Point(243, 4)
        Me.DownloadStore_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadStore_BTN.Name = "DownloadStore_BTN"
        Me.DownloadStore_BTN.Size = New System.Drawing.Size(231, 55)
        Me.DownloadStore_BTN.TabIndex = 5
        Me.DownloadStore_BTN.Text = "Download Store"
        Me.DownloadStore_BTN.UseVisualStyleBackColor = False
        '
        'DMDownload_BTN
        '
        Me.DMDownload_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.DMDownload_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMDownload_BTN.ForeColor = System.Drawing.Color.Black
        Me.DMDownload_BTN.Location = New System.Drawing.Point(4, 67)
        Me.DMDownload_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DMDownload_BTN.Name = "DMDownload_BTN"
        Me.DMDownload_BTN.Size = New System.Drawing.Size(231, 55)
        Me.DMDownload_BTN.TabIndex = 13
        Me.DMDownload_BTN.Text = "Download Deliveryman"
        Me.DMDownload_BTN.UseVisualStyleBackColor = False
        '
        'COADownload_BTN
        '
        Me.COADownload_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.COADownload_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COADownload_BTN.ForeColor = System.Drawing.Color.Black
        Me.COADownload_BTN.Location = New System.Drawing.Point(243, 67)
        Me.COADownload_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.COADownload_BTN.Name = "COADownload_BTN"
        Me.COADownload_BTN.Size = New System.Drawing.Size(231, 55)
        Me.COADownload_BTN.TabIndex = 11
        Me.COADownload_BTN.Text = "Download Expense Heads"
        Me.COADownload_BTN.UseVisualStyleBackColor = False
        '
        'DownloadCustomer_BTN
        '
        Me.DownloadCustomer_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.DownloadCustomer_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadCustomer_BTN.ForeColor = System.Drawing.Color.Black
        Me.DownloadCustomer_BTN.Location = New System.Drawing.Point(4, 130)
        Me.DownloadCustomer_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadCustomer_BTN.Name = "DownloadCustomer_BTN"
        Me.DownloadCustomer_BTN.Size = New System.Drawing.Size(231, 55)
        Me.DownloadCustomer_BTN.TabIndex = 16
        Me.DownloadCustomer_BTN.Text = "Download Customer"
        Me.DownloadCustomer_BTN.UseVisualStyleBackColor = False
        Me.DownloadCustomer_BTN.Visible = False
        '
        'InsDownload_BTN
        '
        Me.InsDownload_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsDownload_BTN.ForeColor = System.Drawing.Color.Black
        Me.InsDownload_BTN.Location = New System.Drawing.Point(243, 130)
        Me.InsDownload_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.InsDownload_BTN.Name = "InsDownload_BTN"
        Me.InsDownload_BTN.Size = New System.Drawing.Size(231, 55)
        Me.InsDownload_BTN.TabIndex = 14
        Me.InsDownload_BTN.Text = "Download Instructions"
        Me.InsDownload_BTN.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ShowItems_BTN)
        Me.TabPage5.Controls.Add(Me.Connect_BTN)
        Me.TabPage5.Controls.Add(Me.DownloadSelectedItem_BTN)
        Me.TabPage5.Controls.Add(Me.Item_DGV)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(522, 346)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Download Selected Products"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ShowItems_BTN
        '
        Me.ShowItems_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShowItems_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowItems_BTN.ForeColor = System.Drawing.Color.Black
        Me.ShowItems_BTN.Location = New System.Drawing.Point(167, 288)
        Me.ShowItems_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowItems_BTN.Name = "ShowItems_BTN"
        Me.ShowItems_BTN.Size = New System.Drawing.Size(88, 51)
        Me.ShowItems_BTN.TabIndex = 17
        Me.ShowItems_BTN.Text = "Show Items"
        Me.ShowItems_BTN.UseVisualStyleBackColor = True
        '
        'Connect_BTN
        '
        Me.Connect_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Connect_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.Connect_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Connect_BTN.ForeColor = System.Drawing.Color.Black
        Me.Connect_BTN.Location = New System.Drawing.Point(7, 288)
        Me.Connect_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.Connect_BTN.Name = "Connect_BTN"
        Me.Connect_BTN.Size = New System.Drawing.Size(135, 51)
        Me.Connect_BTN.TabIndex = 16
        Me.Connect_BTN.Text = "Connect To Server"
        Me.Connect_BTN.UseVisualStyleBackColor = False
        '
        'DownloadSelectedItem_BTN
        '
        Me.DownloadSelectedItem_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DownloadSelectedItem_BTN.BackColor = System.Drawing.SystemColors.Control
        Me.DownloadSelectedItem_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadSelectedItem_BTN.ForeColor = System.Drawing.Color.Black
        Me.DownloadSelectedItem_BTN.Location = New System.Drawing.Point(283, 288)
        Me.DownloadSelectedItem_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadSelectedItem_BTN.Name = "DownloadSelectedItem_BTN"
        Me.DownloadSelectedItem_BTN.Size = New System.Drawing.Size(133, 51)
        Me.DownloadSelectedItem_BTN.TabIndex = 19
        Me.DownloadSelectedItem_BTN.Text = "Download Selected Items"
        Me.DownloadSelectedItem_BTN.UseVisualStyleBackColor = False
        '
        'Item_DGV
        '
        Me.Item_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Item_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Item_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Item_DGV.Location = New System.Drawing.Point(6, 7)
        Me.Item_DGV.Margin = New System.Windows.Forms.Padding(4)
        Me.Item_DGV.Name = "Item_DGV"
        Me.Item_DGV.ReadOnly = True
        Me.Item_DGV.RowHeadersVisible = False
        Me.Item_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Item_DGV.Size = New System.Drawing.Size(506, 273)
        Me.Item_DGV.TabIndex = 18
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Buttons_FP)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(522, 346)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Upload"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Buttons_FP
        '
        Me.Buttons_FP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Buttons_FP.Controls.Add(Me.UploadSale_BTN)
        Me.Buttons_FP.Controls.Add(Me.UploadVoucher_BTN)
        Me.Buttons_FP.Controls.Add(Me.UploadAtnd_BTN)
        Me.Buttons_FP.Controls.Add(Me.UploadCUsomer_BTN)
        Me.Buttons_FP.Controls.Add(Me.DownloadSale_BTN)
        Me.Buttons_FP.Location = New System.Drawing.Point(7, 7)
        Me.Buttons_FP.Margin = New System.Windows.Forms.Padding(4)
        Me.Buttons_FP.Name = "Buttons_FP"
        Me.Buttons_FP.Size = New System.Drawing.Size(409, 332)
        Me.Buttons_FP.TabIndex = 14
        '
        'UploadSale_BTN
        '
        Me.UploadSale_BTN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UploadSale_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadSale_BTN.ForeColor = System.Drawing.Color.White
        Me.UploadSale_BTN.Location = New System.Drawing.Point(4, 4)
        Me.UploadSale_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.UploadSale_BTN.Name = "UploadSale_BTN"
        Me.UploadSale_BTN.Size = New System.Drawing.Size(191, 52)
        Me.UploadSale_BTN.TabIndex = 6
        Me.UploadSale_BTN.Text = "Upload Sale"
        Me.UploadSale_BTN.UseVisualStyleBackColor = False
        '
        'UploadVoucher_BTN
        '
        Me.UploadVoucher_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadVoucher_BTN.ForeColor = System.Drawing.Color.White
        Me.UploadVoucher_BTN.Image = CType(resources.GetObject("UploadVoucher_BTN.Image"), System.Drawing.Image)
        Me.UploadVoucher_BTN.Location = New System.Drawing.Point(203, 4)
        Me.UploadVoucher_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.UploadVoucher_BTN.Name = "UploadVoucher_BTN"
        Me.UploadVoucher_BTN.Size = New System.Drawing.Size(191, 62)
        Me.UploadVoucher_BTN.TabIndex = 12
        Me.UploadVoucher_BTN.Text = "Upload Expenses"
        Me.UploadVoucher_BTN.UseVisualStyleBackColor = True
        '
        'UploadAtnd_BTN
        '
        Me.UploadAtnd_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadAtnd_BTN.ForeColor = System.Drawing.Color.White
        Me.UploadAtnd_BTN.Image = CType(resources.GetObject("UploadAtnd_BTN.Image"), System.Drawing.Image)
        Me.UploadAtnd_BTN.Location = New System.Drawing.Point(4, 74)
        Me.UploadAtnd_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.UploadAtnd_BTN.Name = "UploadAtnd_BTN"
        Me.UploadAtnd_BTN.Size = New System.Drawing.Size(191, 62)
        Me.UploadAtnd_BTN.TabIndex = 13
        Me.UploadAtnd_BTN.Text = "Upload Attendance"
        Me.UploadAtnd_BTN.UseVisualStyleBackColor = True
        Me.UploadAtnd_BTN.Visible = False
        '
        'UploadCUsomer_BTN
        '
        Me.UploadCUsomer_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadCUsomer_BTN.ForeColor = System.Drawing.Color.White
        Me.UploadCUsomer_BTN.Image = CType(resources.GetObject("UploadCUsomer_BTN.Image"), System.Drawing.Image)
        Me.UploadCUsomer_BTN.Location = New System.Drawing.Point(203, 74)
        Me.UploadCUsomer_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.UploadCUsomer_BTN.Name = "UploadCUsomer_BTN"
        Me.UploadCUsomer_BTN.Size = New System.Drawing.Size(191, 57)
        Me.UploadCUsomer_BTN.TabIndex = 14
        Me.UploadCUsomer_BTN.Text = "Upload Customer"
        Me.UploadCUsomer_BTN.UseVisualStyleBackColor = True
        '
        'DownloadSale_BTN
        '
        Me.DownloadSale_BTN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadSale_BTN.ForeColor = System.Drawing.Color.White
        Me.DownloadSale_BTN.Image = CType(resources.GetObject("DownloadSale_BTN.Image"), System.Drawing.Image)
        Me.DownloadSale_BTN.Location = New System.Drawing.Point(4, 144)
        Me.DownloadSale_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.DownloadSale_BTN.Name = "DownloadSale_BTN"
        Me.DownloadSale_BTN.Size = New System.Drawing.Size(191, 57)
        Me.DownloadSale_BTN.TabIndex = 15
        Me.DownloadSale_BTN.Text = "Download/Print Order"
        Me.DownloadSale_BTN.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvLogs)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(522, 346)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "."
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lvLogs
        '
        Me.lvLogs.Location = New System.Drawing.Point(22, 32)
        Me.lvLogs.Margin = New System.Windows.Forms.Padding(4)
        Me.lvLogs.Name = "lvLogs"
        Me.lvLogs.Size = New System.Drawing.Size(394, 215)
        Me.lvLogs.TabIndex = 23
        Me.lvLogs.UseCompatibleStateImageBehavior = False
        Me.lvLogs.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.PBar1)
        Me.Panel1.Controls.Add(Me.Wait_LBL)
        Me.Panel1.Location = New System.Drawing.Point(12, 406)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 85)
        Me.Panel1.TabIndex = 30
        Me.Panel1.Visible = False
        '
        'PBar1
        '
        Me.PBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBar1.Location = New System.Drawing.Point(4, 44)
        Me.PBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.PBar1.Name = "PBar1"
        Me.PBar1.Size = New System.Drawing.Size(422, 38)
        Me.PBar1.TabIndex = 18
        '
        'Wait_LBL
        '
        Me.Wait_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wait_LBL.Location = New System.Drawing.Point(4, 4)
        Me.Wait_LBL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Wait_LBL.Name = "Wait_LBL"
        Me.Wait_LBL.Size = New System.Drawing.Size(134, 36)
        Me.Wait_LBL.TabIndex = 15
        Me.Wait_LBL.Text = "Please wait ..."
        Me.Wait_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_BTN.Location = New System.Drawing.Point(468, 449)
        Me.Exit_BTN.Margin = New System.Windows.Forms.Padding(4)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(62, 40)
        Me.Exit_BTN.TabIndex = 29
        Me.Exit_BTN.Text = "Exit"
        Me.Exit_BTN.UseVisualStyleBackColor = True
        '
        'DownloaderFRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 498)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Exit_BTN)
        Me.Controls.Add(Me.TC1)
        Me.Name = "DownloaderFRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Downloader"
        Me.TC1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Buttons2_FP.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Buttons_FP.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TC1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents WithImage_CHK As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DownloadItem_BTN As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Buttons2_FP As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents InsDownload_BTN As System.Windows.Forms.Button
    Friend WithEvents DMDownload_BTN As System.Windows.Forms.Button
    Friend WithEvents DownloadStore_BTN As System.Windows.Forms.Button
    Friend WithEvents COADownload_BTN As System.Windows.Forms.Button
    Friend WithEvents DownloadCustomer_BTN As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Buttons_FP As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents UploadSale_BTN As System.Windows.Forms.Button
    Friend WithEvents UploadVoucher_BTN As System.Windows.Forms.Button
    Friend WithEvents UploadAtnd_BTN As System.Windows.Forms.Button
    Friend WithEvents UploadCUsomer_BTN As System.Windows.Forms.Button
    Friend WithEvents DownloadSale_BTN As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lvLogs As System.Windows.Forms.ListView
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ShowItems_BTN As System.Windows.Forms.Button
    Friend WithEvents Connect_BTN As System.Windows.Forms.Button
    Friend WithEvents DownloadSelectedItem_BTN As System.Windows.Forms.Button
    Friend WithEvents Item_DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Wait_LBL As System.Windows.Forms.Label
    Friend WithEvents Exit_BTN As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Options_LBL As System.Windows.Forms.Label
    Friend WithEvents Upload_Timer As System.Windows.Forms.Timer
    Friend WithEvents DownloadCoupon_BTN As System.Windows.Forms.Button
End Class
