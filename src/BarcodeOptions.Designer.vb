<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarcodeOptions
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
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ShowBTN = New System.Windows.Forms.Button()
        Me.BackBTN = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.PrintBTN = New System.Windows.Forms.Button()
        Me.ActionTakenLBL = New System.Windows.Forms.Label()
        Me.Printers_CMB = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(90, 20)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(88, 31)
        Me.NumericUpDown1.TabIndex = 0
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ShowBTN
        '
        Me.ShowBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShowBTN.Location = New System.Drawing.Point(299, 227)
        Me.ShowBTN.Name = "ShowBTN"
        Me.ShowBTN.Size = New System.Drawing.Size(95, 40)
        Me.ShowBTN.TabIndex = 2
        Me.ShowBTN.Text = "Show Barcode"
        Me.ShowBTN.UseVisualStyleBackColor = True
        '
        'BackBTN
        '
        Me.BackBTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackBTN.Location = New System.Drawing.Point(400, 227)
        Me.BackBTN.Name = "BackBTN"
        Me.BackBTN.Size = New System.Drawing.Size(95, 40)
        Me.BackBTN.TabIndex = 3
        Me.BackBTN.Text = "Back"
        Me.BackBTN.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 31
        Me.ListBox1.Location = New System.Drawing.Point(13, 9)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(482, 159)
        Me.ListBox1.TabIndex = 4
        '
        'PrintBTN
        '
        Me.PrintBTN.Location = New System.Drawing.Point(11, 16)
        Me.PrintBTN.Name = "PrintBTN"
        Me.PrintBTN.Size = New System.Drawing.Size(73, 40)
        Me.PrintBTN.TabIndex = 5
        Me.PrintBTN.Text = "Print"
        Me.PrintBTN.UseVisualStyleBackColor = True
        '
        'ActionTakenLBL
        '
        Me.ActionTakenLBL.Location = New System.Drawing.Point(456, 171)
        Me.ActionTakenLBL.Name = "ActionTakenLBL"
        Me.ActionTakenLBL.Size = New System.Drawing.Size(28, 18)
        Me.ActionTakenLBL.TabIndex = 6
        Me.ActionTakenLBL.Text = "1"
        Me.ActionTakenLBL.Visible = False
        '
        'Printers_CMB
        '
        Me.Printers_CMB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Printers_CMB.FormattingEnabled = True
        Me.Printers_CMB.Location = New System.Drawing.Point(11, 62)
        Me.Printers_CMB.Name = "Printers_CMB"
        Me.Printers_CMB.Size = New System.Drawing.Size(219, 21)
        Me.Printers_CMB.TabIndex = 20
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Printers_CMB)
        Me.GroupBox1.Controls.Add(Me.PrintBTN)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 176)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 89)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'BarcodeOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 277)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ActionTakenLBL)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.BackBTN)
        Me.Controls.Add(Me.ShowBTN)
        Me.Name = "BarcodeOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BarcodeOptions"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents ShowBTN As Button
    Friend WithEvents BackBTN As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents PrintBTN As Button
    Friend WithEvents ActionTakenLBL As Label
    Friend WithEvents Printers_CMB As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
