<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLOVItem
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.mUserActionx = New System.Windows.Forms.TextBox()
        Me.RefreshBTN = New System.Windows.Forms.Button()
        Me.CancelBTN = New System.Windows.Forms.Button()
        Me.OKbtn = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LOVDataGridView = New System.Windows.Forms.DataGridView()
        Me.FindBARCODETextBox = New System.Windows.Forms.TextBox()
        Me.FindITEMNameTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.LOVDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.mUserActionx)
        Me.Panel1.Controls.Add(Me.RefreshBTN)
        Me.Panel1.Controls.Add(Me.CancelBTN)
        Me.Panel1.Controls.Add(Me.OKbtn)
        Me.Panel1.Location = New System.Drawing.Point(12, 495)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(497, 37)
        Me.Panel1.TabIndex = 5
        '
        'mUserActionx
        '
        Me.mUserActionx.Location = New System.Drawing.Point(346, 11)
        Me.mUserActionx.Name = "mUserActionx"
        Me.mUserActionx.Size = New System.Drawing.Size(50, 20)
        Me.mUserActionx.TabIndex = 6
        Me.mUserActionx.Text = "0"
        Me.mUserActionx.Visible = False
        '
        'RefreshBTN
        '
        Me.RefreshBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RefreshBTN.Location = New System.Drawing.Point(10, 6)
        Me.RefreshBTN.Name = "RefreshBTN"
        Me.RefreshBTN.Size = New System.Drawing.Size(85, 28)
        Me.RefreshBTN.TabIndex = 5
        Me.RefreshBTN.Text = "Refresh"
        Me.RefreshBTN.UseVisualStyleBackColor = True
        '
        'CancelBTN
        '
        Me.CancelBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelBTN.Location = New System.Drawing.Point(402, 6)
        Me.CancelBTN.Name = "CancelBTN"
        Me.CancelBTN.Size = New System.Drawing.Size(85, 28)
        Me.CancelBTN.TabIndex = 4
        Me.CancelBTN.Text = "Cancel"
        Me.CancelBTN.UseVisualStyleBackColor = True
        '
        'OKbtn
        '
        Me.OKbtn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKbtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKbtn.Location = New System.Drawing.Point(176, 6)
        Me.OKbtn.MinimumSize = New System.Drawing.Size(85, 28)
        Me.OKbtn.Name = "OKbtn"
        Me.OKbtn.Size = New System.Drawing.Size(155, 28)
        Me.OKbtn.TabIndex = 0
        Me.OKbtn.Text = "OK"
        Me.OKbtn.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(497, 477)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LOVDataGridView)
        Me.TabPage1.Controls.Add(Me.FindBARCODETextBox)
        Me.TabPage1.Controls.Add(Me.FindITEMNameTextBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(489, 451)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Find"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LOVDataGridView
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LOVDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.LOVDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LOVDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.LOVDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LOVDataGridView.Location = New System.Drawing.Point(6, 35)
        Me.LOVDataGridView.MultiSelect = False
        Me.LOVDataGridView.Name = "LOVDataGridView"
        Me.LOVDataGridView.ReadOnly = True
        Me.LOVDataGridView.RowHeadersVisible = False
        Me.LOVDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LOVDataGridView.Size = New System.Drawing.Size(477, 410)
        Me.LOVDataGridView.TabIndex = 2
        '
        'FindBARCODETextBox
        '
        Me.FindBARCODETextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FindBARCODETextBox.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.FindBARCODETextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindBARCODETextBox.Location = New System.Drawing.Point(6, 9)
        Me.FindBARCODETextBox.Name = "FindBARCODETextBox"
        Me.FindBARCODETextBox.Size = New System.Drawing.Size(205, 22)
        Me.FindBARCODETextBox.TabIndex = 0
        '
        'FindITEMNameTextBox
        '
        Me.FindITEMNameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FindITEMNameTextBox.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.FindITEMNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindITEMNameTextBox.Location = New System.Drawing.Point(208, 9)
        Me.FindITEMNameTextBox.Name = "FindITEMNameTextBox"
        Me.FindITEMNameTextBox.Size = New System.Drawing.Size(275, 22)
        Me.FindITEMNameTextBox.TabIndex = 1
        '
        'frmLOVItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 544)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmLOVItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Item"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.LOVDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mUserActionx As System.Windows.Forms.TextBox
    Friend WithEvents RefreshBTN As System.Windows.Forms.Button
    Friend WithEvents CancelBTN As System.Windows.Forms.Button
    Friend WithEvents OKbtn As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LOVDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents FindBARCODETextBox As System.Windows.Forms.TextBox
    Friend WithEvents FindITEMNameTextBox As System.Windows.Forms.TextBox
End Class
