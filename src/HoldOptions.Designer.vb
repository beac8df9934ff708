<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HoldOptions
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
        Me.CloseBTN = New System.Windows.Forms.Button()
        Me.CellNumTXT = New System.Windows.Forms.TextBox()
        Me.CellNumLBL = New System.Windows.Forms.Label()
        Me.NameLBL = New System.Windows.Forms.Label()
        Me.NameTXT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RemarksTXT = New System.Windows.Forms.TextBox()
        Me.HoldBTN = New System.Windows.Forms.Button()
        Me.ActionTaken = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CustomerBTN = New System.Windows.Forms.Button()
        Me.CustomerLL = New System.Windows.Forms.LinkLabel()
        Me.AddCustCHK = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'CloseBTN
        '
        Me.CloseBTN.Location = New System.Drawing.Point(287, 212)
        Me.CloseBTN.Name = "CloseBTN"
        Me.CloseBTN.Size = New System.Drawing.Size(98, 33)
        Me.CloseBTN.TabIndex = 0
        Me.CloseBTN.Text = "&Close"
        Me.CloseBTN.UseVisualStyleBackColor = True
        '
        'CellNumTXT
        '
        Me.CellNumTXT.Location = New System.Drawing.Point(76, 103)
        Me.CellNumTXT.Name = "CellNumTXT"
        Me.CellNumTXT.Size = New System.Drawing.Size(137, 20)
        Me.CellNumTXT.TabIndex = 1
        '
        'CellNumLBL
        '
        Me.CellNumLBL.AutoSize = True
        Me.CellNumLBL.Location = New System.Drawing.Point(16, 106)
        Me.CellNumLBL.Name = "CellNumLBL"
        Me.CellNumLBL.Size = New System.Drawing.Size(34, 13)
        Me.CellNumLBL.TabIndex = 2
        Me.CellNumLBL.Text = "Cell #"
        '
        'NameLBL
        '
        Me.NameLBL.AutoSize = True
        Me.NameLBL.Location = New System.Drawing.Point(16, 137)
        Me.NameLBL.Name = "NameLBL"
        Me.NameLBL.Size = New System.Drawing.Size(35, 13)
        Me.NameLBL.TabIndex = 4
        Me.NameLBL.Text = "Name"
        '
        'NameTXT
        '
        Me.NameTXT.Location = New System.Drawing.Point(76, 134)
        Me.NameTXT.Name = "NameTXT"
        Me.NameTXT.Size = New System.Drawing.Size(309, 20)
        Me.NameTXT.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Instructions/Remarks"
        '
        'RemarksTXT
        '
        Me.RemarksTXT.Location = New System.Drawing.Point(138, 166)
        Me.RemarksTXT.Name = "RemarksTXT"
        Me.RemarksTXT.Size = New System.Drawing.Size(247, 20)
        Me.RemarksTXT.TabIndex = 5
        '
        'HoldBTN
        '
        Me.HoldBTN.Location = New System.Drawing.Point(168, 212)
        Me.HoldBTN.Name = "HoldBTN"
        Me.HoldBTN.Size = New System.Drawing.Size(98, 33)
        Me.HoldBTN.TabIndex = 7
        Me.HoldBTN.Text = "&Hold"
        Me.HoldBTN.UseVisualStyleBackColor = True
        '
        'ActionTaken
        '
        Me.ActionTaken.Location = New System.Drawing.Point(76, 77)
        Me.ActionTaken.Name = "ActionTaken"
        Me.ActionTaken.Size = New System.Drawing.Size(137, 20)
        Me.ActionTaken.TabIndex = 8
        Me.ActionTaken.Text = "0"
        Me.ActionTaken.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(55, 212)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 33)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Hold && &Print"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CustomerBTN
        '
        Me.CustomerBTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustomerBTN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CustomerBTN.Location = New System.Drawing.Point(30, 22)
        Me.CustomerBTN.Name = "CustomerBTN"
        Me.CustomerBTN.Size = New System.Drawing.Size(50, 50)
        Me.CustomerBTN.TabIndex = 124
        Me.CustomerBTN.UseVisualStyleBackColor = True
        '
        'CustomerLL
        '
        Me.CustomerLL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustomerLL.BackColor = System.Drawing.Color.Gainsboro
        Me.CustomerLL.Location = New System.Drawing.Point(83, 23)
        Me.CustomerLL.Name = "CustomerLL"
        Me.CustomerLL.Size = New System.Drawing.Size(302, 45)
        Me.CustomerLL.TabIndex = 123
        Me.CustomerLL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddCustCHK
        '
        Me.AddCustCHK.AutoSize = True
        Me.AddCustCHK.Checked = True
        Me.AddCustCHK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddCustCHK.Location = New System.Drawing.Point(276, 105)
        Me.AddCustCHK.Name = "AddCustCHK"
        Me.AddCustCHK.Size = New System.Drawing.Size(109, 17)
        Me.AddCustCHK.TabIndex = 125
        Me.AddCustCHK.Text = "Add to Customers"
        Me.AddCustCHK.UseVisualStyleBackColor = True
        '
        'HoldOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 257)
        Me.Controls.Add(Me.AddCustCHK)
        Me.Controls.Add(Me.CustomerBTN)
        Me.Controls.Add(Me.CustomerLL)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ActionTaken)
        Me.Controls.Add(Me.HoldBTN)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RemarksTXT)
        Me.Controls.Add(Me.NameLBL)
        Me.Controls.Add(Me.NameTXT)
        Me.Controls.Add(Me.CellNumLBL)
        Me.Controls.Add(Me.CellNumTXT)
        Me.Controls.Add(Me.CloseBTN)
        Me.Name = "HoldOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HoldOptions"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CloseBTN As System.Windows.Forms.Button
    Friend WithEvents CellNumTXT As System.Windows.Forms.TextBox
    Friend WithEvents CellNumLBL As System.Windows.Forms.Label
    Friend WithEvents NameLBL As System.Windows.Forms.Label
    Friend WithEvents NameTXT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RemarksTXT As System.Windows.Forms.TextBox
    Friend WithEvents HoldBTN As System.Windows.Forms.Button
    Friend WithEvents ActionTaken As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CustomerBTN As System.Windows.Forms.Button
    Friend WithEvents CustomerLL As System.Windows.Forms.LinkLabel
    Friend WithEvents AddCustCHK As System.Windows.Forms.CheckBox
End Class
