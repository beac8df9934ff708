<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowStock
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
        Me.Barcode_TXT = New System.Windows.Forms.TextBox()
        Me.Title_LBL = New System.Windows.Forms.Label()
        Me.Close_BTN = New System.Windows.Forms.Button()
        Me.Result_LBL = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Barcode_LBL = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Barcode_TXT
        '
        Me.Barcode_TXT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Barcode_TXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode_TXT.Location = New System.Drawing.Point(31, 43)
        Me.Barcode_TXT.Name = "Barcode_TXT"
        Me.Barcode_TXT.Size = New System.Drawing.Size(581, 26)
        Me.Barcode_TXT.TabIndex = 0
        '
        'Title_LBL
        '
        Me.Title_LBL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Title_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Title_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title_LBL.Location = New System.Drawing.Point(31, 11)
        Me.Title_LBL.Name = "Title_LBL"
        Me.Title_LBL.Size = New System.Drawing.Size(581, 30)
        Me.Title_LBL.TabIndex = 1
        Me.Title_LBL.Text = "Barcode"
        Me.Title_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Close_BTN
        '
        Me.Close_BTN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Close_BTN.Location = New System.Drawing.Point(81, 403)
        Me.Close_BTN.Name = "Close_BTN"
        Me.Close_BTN.Size = New System.Drawing.Size(544, 38)
        Me.Close_BTN.TabIndex = 2
        Me.Close_BTN.Text = "Close"
        Me.Close_BTN.UseVisualStyleBackColor = True
        '
        'Result_LBL
        '
        Me.Result_LBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Result_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Result_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Result_LBL.Location = New System.Drawing.Point(31, 180)
        Me.Result_LBL.Name = "Result_LBL"
        Me.Result_LBL.Size = New System.Drawing.Size(626, 154)
        Me.Result_LBL.TabIndex = 3
        Me.Result_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(615, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(43, 57)
        Me.Button1.TabIndex = 4
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Barcode_LBL
        '
        Me.Barcode_LBL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Barcode_LBL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Barcode_LBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Barcode_LBL.Location = New System.Drawing.Point(32, 89)
        Me.Barcode_LBL.Name = "Barcode_LBL"
        Me.Barcode_LBL.Size = New System.Drawing.Size(626, 80)
        Me.Barcode_LBL.TabIndex = 5
        Me.Barcode_LBL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmShowStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 453)
        Me.Controls.Add(Me.Barcode_LBL)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Result_LBL)
        Me.Controls.Add(Me.Close_BTN)
        Me.Controls.Add(Me.Title_LBL)
        Me.Controls.Add(Me.Barcode_TXT)
        Me.Name = "frmShowStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Barcode_TXT As System.Windows.Forms.TextBox
    Friend WithEvents Title_LBL As System.Windows.Forms.Label
    Friend WithEvents Close_BTN As System.Windows.Forms.Button
    Friend WithEvents Result_LBL As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Barcode_LBL As System.Windows.Forms.Label
End Class
