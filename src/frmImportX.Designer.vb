<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportX))
        Me.Item_DGV = New System.Windows.Forms.DataGridView()
        Me.Item_BN = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.Connect_BTN = New System.Windows.Forms.Button()
        Me.ShowItems_BTN = New System.Windows.Forms.Button()
        Me.DownloadItem_BTN = New System.Windows.Forms.Button()
        Me.DownloadStore_BTN = New System.Windows.Forms.Button()
        Me.UploadSale_BTN = New System.Windows.Forms.Button()
        Me.Save_BTN = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Exit_BTN = New System.Windows.Forms.Button()
        Me.Wait_LBL = New System.Windows.Forms.Label()
        Me.Buttons_FP = New System.Windows.Forms.FlowLayoutPanel()
        Me.COADownload_BTN = New System.Windows.Forms.Button()
        Me.UploadVoucher_BTN = New System.Windows.Forms.Button()
        Me.DMDownload_BTN = New System.Windows.Forms.Button()
        Me.InsDownload_BTN = New System.Windows.Forms.Button()
        Me.downloadselected_BTN = New System.Windows.Forms.Button()
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Item_BN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Item_BN.SuspendLayout()
        Me.Buttons_FP.SuspendLayout()
        Me.SuspendLayout()
        '
        'Item_DGV
        '
        Me.Item_DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Item_DGV.BackgroundColor = System.Drawing.Color.White
        Me.Item_DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Item_DGV.Location = New System.Drawing.Point(440, 90)
        Me.Item_DGV.Name = "Item_DGV"
        Me.Item_DGV.ReadOnly = True
        Me.Item_DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Item_DGV.Size = New System.Drawing.Size(420, 377)
        Me.Item_DGV.TabIndex = 0
        '
        'Item_BN
        '
        Me.Item_BN.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.Item_BN.CountItem = Me.BindingNavigatorCountItem
        Me.Item_BN.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.Item_BN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.Item_BN.Location = New System.Drawing.Point(0, 0)
        Me.Item_BN.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Item_BN.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Item_BN.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Item_BN.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Item_BN.Name = "Item_BN"
        Me.Item_BN.PositionItem = Me.BindingNavigatorPositionItem
        Me.Item_BN.Size = New System.Drawing.Size(874, 25)
        Me.Item_BN.TabIndex = 1
        Me.Item_BN.Text = "BindingNavigator1"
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
        'Connect_BTN
        '
        Me.Connect_BTN.Location = New System.Drawing.Point(3, 3)
        Me.Connect_BTN.Name = "Connect_BTN"
        Me.Connect_BTN.Size = New System.Drawing.Size(199, 38)
        Me.Connect_BTN.TabIndex = 2
        Me.Connect_BTN.Text = "Coinnect To Server"
        Me.Connect_BTN.UseVisualStyleBackColor = True
        '
        'ShowItems_BTN
        '
        Me.ShowItems_BTN.Location = New System.Drawing.Point(208, 3)
        Me.ShowItems_BTN.Name = "ShowItems_BTN"
        Me.ShowItems_BTN.Size = New System.Drawing.Size(199, 38)
        Me.ShowItems_BTN.TabIndex = 3
        Me.ShowItems_BTN.Text = "Show Items"
        Me.ShowItems_BTN.UseVisualStyleBackColor = True
        '
        'DownloadItem_BTN
        '
        Me.DownloadItem_BTN.Location = New System.Drawing.Point(3, 47)
        Me.DownloadItem_BTN.Name = "DownloadItem_BTN"
        Me.DownloadItem_BTN.Size = New System.Drawing.Size(199, 79)
        Me.DownloadItem_BTN.TabIndex = 4
        Me.DownloadItem_BTN.Text = "Download Items (With Images)"
        Me.DownloadItem_BTN.UseVisualStyleBackColor = True
        '
        'DownloadStore_BTN
        '
        Me.DownloadStore_BTN.Location = New System.Drawing.Point(3, 132)
        Me.DownloadStore_BTN.Name = "DownloadStore_BTN"
        Me.DownloadStore_BTN.Size = New System.Drawing.Size(199, 38)
        Me.DownloadStore_BTN.TabIndex = 5
        Me.DownloadStore_BTN.Text = "Download Store"
        Me.DownloadStore_BTN.UseVisualStyleBackColor = True
        '
        'UploadSale_BTN
        '
        Me.UploadSale_BTN.Location = New System.Drawing.Point(208, 132)
        Me.UploadSale_BTN.Name = "UploadSale_BTN"
        Me.UploadSale_BTN.Size = New System.Drawing.Size(199, 38)
        Me.UploadSale_BTN.TabIndex = 6
        Me.UploadSale_BTN.Text = "Upload Sale"
        Me.UploadSale_BTN.UseVisualStyleBackColor = True
        '
        'Save_BTN
        '
        Me.Save_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Save_BTN.Location = New System.Drawing.Point(440, 472)
        Me.Save_BTN.Name = "Save_BTN"
        Me.Save_BTN.Size = New System.Drawing.Size(59, 38)
        Me.Save_BTN.TabIndex = 7
        Me.Save_BTN.Text = "Save"
        Me.Save_BTN.UseVisualStyleBackColor = True
        Me.Save_BTN.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(208, 47)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(199, 79)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Download Items"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Exit_BTN
        '
        Me.Exit_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exit_BTN.Location = New System.Drawing.Point(208, 220)
        Me.Exit_BTN.Name = "Exit_BTN"
        Me.Exit_BTN.Size = New System.Drawing.Size(199, 38)
        Me.Exit_BTN.TabIndex = 9
        Me.Exit_BTN.Text = "Exit"
        Me.Exit_BTN.UseVisualStyleBackColor = True
        '
        'Wait_LBL
        '
        Me.Wait_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wait_LBL.Location = New System.Drawing.Point(8, 41)
        Me.Wait_LBL.Name = "Wait_LBL"
        Me.Wait_LBL.Size = New System.Drawing.Size(206, 33)
        Me.Wait_LBL.TabIndex = 10
        Me.Wait_LBL.Text = "Please wait ..."
        Me.Wait_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Buttons_FP
        '
        Me.Buttons_FP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Buttons_FP.Controls.Add(Me.Connect_BTN)
        Me.Buttons_FP.Controls.Add(Me.ShowItems_BTN)
        Me.Buttons_FP.Controls.Add(Me.DownloadItem_BTN)
        Me.Buttons_FP.Controls.Add(Me.Button1)
        Me.Buttons_FP.Controls.Add(Me.DownloadStore_BTN)
        Me.Buttons_FP.Controls.Add(Me.UploadSale_BTN)
        Me.Buttons_FP.Controls.Add(Me.COADownload_BTN)
        Me.Buttons_FP.Controls.Add(Me.UploadVoucher_BTN)
        Me.Buttons_FP.Controls.Add(Me.DMDownload_BTN)
        Me.Buttons_FP.Controls.Add(Me.Exit_BTN)
        Me.Buttons_FP.Controls.Add(Me.InsDownload_BTN)
        Me.Buttons_FP.Controls.Add(Me.downloadselected_BTN)
        Me.Buttons_FP.Location = New System.Drawing.Point(7, 33)
        Me.Buttons_FP.Name = "Buttons_FP"
        Me.Buttons_FP.Size = New System.Drawing.Size(427, 469)
        Me.Buttons_FP.TabIndex = 11
        '
        'COADownload_BTN
        '
        Me.COADownload_BTN.Location = New System.Drawing.Point(3, 176)
        Me.COADownload_BTN.Name = "COADownload_BTN"
        Me.COADownload_BTN.Size = New System.Drawing.Size(199, 38)
        Me.COADownload_BTN.TabIndex = 11
        Me.COADownload_BTN.Text = "Download Expense Heads"
        Me.COADownload_BTN.UseVisualStyleBackColor = True
        '
        'UploadVoucher_BTN
        '
        Me.UploadVoucher_BTN.Location = New System.Drawing.Point(208, 176)
        Me.UploadVoucher_BTN.Name = "UploadVoucher_BTN"
        Me.UploadVoucher_BTN.Size = New System.Drawing.Size(199, 38)
        Me.UploadVoucher_BTN.TabIndex = 12
        Me.UploadVoucher_BTN.Text = "Upload Expense Voucher"
        Me.UploadVoucher_BTN.UseVisualStyleBackColor = True
        '
        'DMDownload_BTN
        '
        Me.DMDownload_BTN.Location = New System.Drawing.Point(3, 220)
        Me.DMDownload_BTN.Name = "DMDownload_BTN"
        Me.DMDownload_BTN.Size = New System.Drawing.Size(199, 38)
        Me.DMDownload_BTN.TabIndex = 13
        Me.DMDownload_BTN.Text = "Download Deliveryman"
        Me.DMDownload_BTN.UseVisualStyleBackColor = True
        '
        'InsDownload_BTN
        '
        Me.InsDownload_BTN.Location = New System.Drawing.Point(3, 264)
        Me.InsDownload_BTN.Name = "InsDownload_BTN"
        Me.InsDownload_BTN.Size = New System.Drawing.Size(199, 38)
        Me.InsDownload_BTN.TabIndex = 14
        Me.InsDownload_BTN.Text = "Download Instructions"
        Me.InsDownload_BTN.UseVisualStyleBackColor = True
        '
        'downloadselected_BTN
        '
        Me.downloadselected_BTN.Location = New System.Drawing.Point(208, 264)
        Me.downloadselected_BTN.Name = "downloadselected_BTN"
        Me.downloadselected_BTN.Size = New System.Drawing.Size(199, 79)
        Me.downloadselected_BTN.TabIndex = 15
        Me.downloadselected_BTN.Text = "Download selected Item"
        Me.downloadselected_BTN.UseVisualStyleBackColor = True
        '
        'frmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 514)
        Me.Controls.Add(Me.Buttons_FP)
        Me.Controls.Add(Me.Wait_LBL)
        Me.Controls.Add(Me.Item_BN)
        Me.Controls.Add(Me.Item_DGV)
        Me.Controls.Add(Me.Save_BTN)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utility"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Item_DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Item_BN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Item_BN.ResumeLayout(False)
        Me.Item_BN.PerformLayout()
        Me.Buttons_FP.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Item_DGV As DataGridView
    Friend WithEvents Item_BN As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents Connect_BTN As Button
    Friend WithEvents ShowItems_BTN As Button
    Friend WithEvents DownloadItem_BTN As Button
    Friend WithEvents DownloadStore_BTN As Button
    Friend WithEvents UploadSale_BTN As Button
    Friend WithEvents Save_BTN As Button
    Friend WithEvents Exit_BTN As Button
    Friend WithEvents Wait_LBL As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Buttons_FP As FlowLayoutPanel
    Friend WithEvents COADownload_BTN As Button
    Friend WithEvents UploadVoucher_BTN As Button
    Friend WithEvents DMDownload_BTN As Button
    Friend WithEvents InsDownload_BTN As Button
    Friend WithEvents downloadselected_BTN As Button
End Class
