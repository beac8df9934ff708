<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class custFrm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CustDGV = New System.Windows.Forms.DataGridView()
        Me.ActionTXT = New System.Windows.Forms.TextBox()
        Me.OK_BTN = New System.Windows.Forms.Button()
        Me.Cancel_BTN = New System.Windows.Forms.Button()
        CType(Me.CustDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CustDGV
        '
        Me.CustDGV.AllowUserToAddRows = False
        Me.CustDGV.AllowUserToDeleteRows = False
        Me.CustDGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustDGV.BackgroundColor = System.Drawing.Color.White
        Me.CustDGV.Location = New System.Drawing.Point(12, 12)
        Me.CustDGV.MultiSelect = False
        Me.CustDGV.Name = "CustDGV"
        Me.CustDGV.ReadOnly = True
        Me.CustDGV.RowHeadersVisible = False
        Me.CustDGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.CustDGV.Size = New System.Drawing.Size(460, 356)
        Me.CustDGV.TabIndex = 1
        '
        'ActionTXT
        '
        Me.ActionTXT.Location = New System.Drawing.Point(12, 380)
        Me.ActionTXT.Name = "ActionTXT"
        Me.ActionTXT.Size = New System.Drawing.Size(20, 20)
        Me.ActionTXT.TabIndex = 4
        Me.ActionTXT.Visible = False
        '
        'OK_BTN
        '
        Me.OK_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_BTN.Location = New System.Drawing.Point(296, 376)
        Me.OK_BTN.Name = "OK_BTN"
        Me.OK_BTN.Size = New System.Drawing.Size(85, 31)
        Me.OK_BTN.TabIndex = 2
        Me.OK_BTN.Text = "OK"
        Me.OK_BTN.UseVisualStyleBackColor = True
        '
        'Cancel_BTN
        '
        Me.Cancel_BTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_BTN.Location = New System.Drawing.Point(387, 376)
        Me.Cancel_BTN.Name = "Cancel_BTN"
        Me.Cancel_BTN.Size = New System.Drawing.Size(85, 31)
        Me.Cancel_BTN.TabIndex = 3
        Me.Cancel_BTN.Text = "Cancel"
        Me.Cancel_BTN.UseVisualStyleBackColor = True
        '
        'custFrm
        '
        Me.AcceptButton = Me.OK_BTN
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_BTN
        Me.ClientSize = New System.Drawing.Size(484, 415)
        Me.Controls.Add(Me.Cancel_BTN)
        Me.Controls.Add(Me.OK_BTN)
        Me.Controls.Add(Me.ActionTXT)
        Me.Controls.Add(Me.CustDGV)
        Me.Name = "custFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customers"
        CType(Me.CustDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CustDGV As System.Windows.Forms.DataGridView
    Friend WithEvents ActionTXT As System.Windows.Forms.TextBox
    Friend WithEvents OK_BTN As System.Windows.Forms.Button
    Friend WithEvents Cancel_BTN As System.Windows.Forms.Button
End Class
