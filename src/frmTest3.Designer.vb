<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest3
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
        Me.lstServers = New System.Windows.Forms.ListBox()
        Me.lstDataBases = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lstServers
        '
        Me.lstServers.FormattingEnabled = True
        Me.lstServers.Location = New System.Drawing.Point(12, 12)
        Me.lstServers.Name = "lstServers"
        Me.lstServers.Size = New System.Drawing.Size(268, 95)
        Me.lstServers.TabIndex = 0
        '
        'lstDataBases
        '
        Me.lstDataBases.FormattingEnabled = True
        Me.lstDataBases.Location = New System.Drawing.Point(12, 127)
        Me.lstDataBases.Name = "lstDataBases"
        Me.lstDataBases.Size = New System.Drawing.Size(268, 95)
        Me.lstDataBases.TabIndex = 1
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lstDataBases)
        Me.Controls.Add(Me.lstServers)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstServers As ListBox
    Friend WithEvents lstDataBases As ListBox
End Class
