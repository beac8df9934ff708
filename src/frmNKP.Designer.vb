<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNKP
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
        Me.txtScreen = New System.Windows.Forms.TextBox()
        Me.btn7NKP = New System.Windows.Forms.Button()
        Me.btn8NKP = New System.Windows.Forms.Button()
        Me.btn9NKP = New System.Windows.Forms.Button()
        Me.btn4NKP = New System.Windows.Forms.Button()
        Me.btn5NKP = New System.Windows.Forms.Button()
        Me.btn6NKP = New System.Windows.Forms.Button()
        Me.btn1NKP = New System.Windows.Forms.Button()
        Me.btn2NKP = New System.Windows.Forms.Button()
        Me.btn3NKP = New System.Windows.Forms.Button()
        Me.btn0NKP = New System.Windows.Forms.Button()
        Me.btnDOTNKP = New System.Windows.Forms.Button()
        Me.btnCLRNKP = New System.Windows.Forms.Button()
        Me.btnOKNKP = New System.Windows.Forms.Button()
        Me.btnCancelNKP = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtScreen
        '
        Me.txtScreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScreen.Location = New System.Drawing.Point(10, 10)
        Me.txtScreen.Name = "txtScreen"
        Me.txtScreen.Size = New System.Drawing.Size(220, 35)
        Me.txtScreen.TabIndex = 0
        Me.txtScreen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn7NKP
        '
        Me.btn7NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7NKP.Location = New System.Drawing.Point(10, 55)
        Me.btn7NKP.Name = "btn7NKP"
        Me.btn7NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn7NKP.TabIndex = 1
        Me.btn7NKP.Tag = "7"
        Me.btn7NKP.Text = "7"
        Me.btn7NKP.UseVisualStyleBackColor = True
        '
        'btn8NKP
        '
        Me.btn8NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8NKP.Location = New System.Drawing.Point(85, 55)
        Me.btn8NKP.Name = "btn8NKP"
        Me.btn8NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn8NKP.TabIndex = 2
        Me.btn8NKP.Tag = "8"
        Me.btn8NKP.Text = "8"
        Me.btn8NKP.UseVisualStyleBackColor = True
        '
        'btn9NKP
        '
        Me.btn9NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9NKP.Location = New System.Drawing.Point(160, 55)
        Me.btn9NKP.Name = "btn9NKP"
        Me.btn9NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn9NKP.TabIndex = 3
        Me.btn9NKP.Tag = "9"
        Me.btn9NKP.Text = "9"
        Me.btn9NKP.UseVisualStyleBackColor = True
        '
        'btn4NKP
        '
        Me.btn4NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4NKP.Location = New System.Drawing.Point(10, 110)
        Me.btn4NKP.Name = "btn4NKP"
        Me.btn4NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn4NKP.TabIndex = 4
        Me.btn4NKP.Tag = "4"
        Me.btn4NKP.Text = "4"
        Me.btn4NKP.UseVisualStyleBackColor = True
        '
        'btn5NKP
        '
        Me.btn5NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5NKP.Location = New System.Drawing.Point(85, 110)
        Me.btn5NKP.Name = "btn5NKP"
        Me.btn5NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn5NKP.TabIndex = 5
        Me.btn5NKP.Tag = "5"
        Me.btn5NKP.Text = "5"
        Me.btn5NKP.UseVisualStyleBackColor = True
        '
        'btn6NKP
        '
        Me.btn6NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6NKP.Location = New System.Drawing.Point(160, 110)
        Me.btn6NKP.Name = "btn6NKP"
        Me.btn6NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn6NKP.TabIndex = 6
        Me.btn6NKP.Tag = "6"
        Me.btn6NKP.Text = "6"
        Me.btn6NKP.UseVisualStyleBackColor = True
        '
        'btn1NKP
        '
        Me.btn1NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1NKP.Location = New System.Drawing.Point(10, 165)
        Me.btn1NKP.Name = "btn1NKP"
        Me.btn1NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn1NKP.TabIndex = 7
        Me.btn1NKP.Tag = "1"
        Me.btn1NKP.Text = "1"
        Me.btn1NKP.UseVisualStyleBackColor = True
        '
        'btn2NKP
        '
        Me.btn2NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2NKP.Location = New System.Drawing.Point(85, 165)
        Me.btn2NKP.Name = "btn2NKP"
        Me.btn2NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn2NKP.TabIndex = 8
        Me.btn2NKP.Tag = "2"
        Me.btn2NKP.Text = "2"
        Me.btn2NKP.UseVisualStyleBackColor = True
        '
        'btn3NKP
        '
        Me.btn3NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3NKP.Location = New System.Drawing.Point(160, 165)
        Me.btn3NKP.Name = "btn3NKP"
        Me.btn3NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn3NKP.TabIndex = 9
        Me.btn3NKP.Tag = "3"
        Me.btn3NKP.Text = "3"
        Me.btn3NKP.UseVisualStyleBackColor = True
        '
        'btn0NKP
        '
        Me.btn0NKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0NKP.Location = New System.Drawing.Point(10, 220)
        Me.btn0NKP.Name = "btn0NKP"
        Me.btn0NKP.Size = New System.Drawing.Size(70, 50)
        Me.btn0NKP.TabIndex = 10
        Me.btn0NKP.Tag = "0"
        Me.btn0NKP.Text = "0"
        Me.btn0NKP.UseVisualStyleBackColor = True
        '
        'btnDOTNKP
        '
        Me.btnDOTNKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDOTNKP.Location = New System.Drawing.Point(85, 220)
        Me.btnDOTNKP.Name = "btnDOTNKP"
        Me.btnDOTNKP.Size = New System.Drawing.Size(70, 50)
        Me.btnDOTNKP.TabIndex = 11
        Me.btnDOTNKP.Tag = "."
        Me.btnDOTNKP.Text = "."
        Me.btnDOTNKP.UseVisualStyleBackColor = True
        '
        'btnCLRNKP
        '
        Me.btnCLRNKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLRNKP.Location = New System.Drawing.Point(160, 220)
        Me.btnCLRNKP.Name = "btnCLRNKP"
        Me.btnCLRNKP.Size = New System.Drawing.Size(70, 50)
        Me.btnCLRNKP.TabIndex = 12
        Me.btnCLRNKP.Text = "C"
        Me.btnCLRNKP.UseVisualStyleBackColor = True
        '
        'btnOKNKP
        '
        Me.btnOKNKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOKNKP.Location = New System.Drawing.Point(10, 275)
        Me.btnOKNKP.Name = "btnOKNKP"
        Me.btnOKNKP.Size = New System.Drawing.Size(105, 50)
        Me.btnOKNKP.TabIndex = 13
        Me.btnOKNKP.Text = "OK"
        Me.btnOKNKP.UseVisualStyleBackColor = True
        '
        'btnCancelNKP
        '
        Me.btnCancelNKP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelNKP.Location = New System.Drawing.Point(125, 275)
        Me.btnCancelNKP.Name = "btnCancelNKP"
        Me.btnCancelNKP.Size = New System.Drawing.Size(105, 50)
        Me.btnCancelNKP.TabIndex = 14
        Me.btnCancelNKP.Text = "Cancel"
        Me.btnCancelNKP.UseVisualStyleBackColor = True
        '
        'frmNKP
        '
        Me.AcceptButton = Me.btnOKNKP
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancelNKP
        Me.ClientSize = New System.Drawing.Size(240, 335)
        Me.Controls.Add(Me.btnCancelNKP)
        Me.Controls.Add(Me.btnOKNKP)
        Me.Controls.Add(Me.btnCLRNKP)
        Me.Controls.Add(Me.btnDOTNKP)
        Me.Controls.Add(Me.btn0NKP)
        Me.Controls.Add(Me.btn3NKP)
        Me.Controls.Add(Me.btn2NKP)
        Me.Controls.Add(Me.btn1NKP)
        Me.Controls.Add(Me.btn6NKP)
        Me.Controls.Add(Me.btn5NKP)
        Me.Controls.Add(Me.btn4NKP)
        Me.Controls.Add(Me.btn9NKP)
        Me.Controls.Add(Me.btn8NKP)
        Me.Controls.Add(Me.btn7NKP)
        Me.Controls.Add(Me.txtScreen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNKP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Keypad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtScreen As System.Windows.Forms.TextBox
    Friend WithEvents btn7NKP As System.Windows.Forms.Button
    Friend WithEvents btn8NKP As System.Windows.Forms.Button
    Friend WithEvents btn9NKP As System.Windows.Forms.Button
    Friend WithEvents btn4NKP As System.Windows.Forms.Button
    Friend WithEvents btn5NKP As System.Windows.Forms.Button
    Friend WithEvents btn6NKP As System.Windows.Forms.Button
    Friend WithEvents btn1NKP As System.Windows.Forms.Button
    Friend WithEvents btn2NKP As System.Windows.Forms.Button
    Friend WithEvents btn3NKP As System.Windows.Forms.Button
    Friend WithEvents btn0NKP As System.Windows.Forms.Button
    Friend WithEvents btnDOTNKP As System.Windows.Forms.Button
    Friend WithEvents btnCLRNKP As System.Windows.Forms.Button
    Friend WithEvents btnOKNKP As System.Windows.Forms.Button
    Friend WithEvents btnCancelNKP As System.Windows.Forms.Button
End Class
