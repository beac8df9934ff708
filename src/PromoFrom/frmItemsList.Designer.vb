Namespace PromoFrom
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemsList
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvItemList = New System.Windows.Forms.DataGridView()
        Me.rpsItemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.itemidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itembarcodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.itemnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvItemList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpsItemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvItemList
        '
        Me.dgvItemList.AllowUserToAddRows = False
        Me.dgvItemList.AllowUserToDeleteRows = False
        Me.dgvItemList.AutoGenerateColumns = False
        Me.dgvItemList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvItemList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.itemidDataGridViewTextBoxColumn, Me.itembarcodeDataGridViewTextBoxColumn, Me.itemnameDataGridViewTextBoxColumn})
        Me.dgvItemList.DataSource = Me.rpsItemBindingSource
        Me.dgvItemList.Location = New System.Drawing.Point(2, 21)
        Me.dgvItemList.Name = "dgvItemList"
        Me.dgvItemList.ReadOnly = True
        Me.dgvItemList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItemList.Size = New System.Drawing.Size(412, 356)
        Me.dgvItemList.TabIndex = 0
        '
        'itemidDataGridViewTextBoxColumn
        '
        Me.itemidDataGridViewTextBoxColumn.DataPropertyName = "item_id"
        Me.itemidDataGridViewTextBoxColumn.HeaderText = "Id"
        Me.itemidDataGridViewTextBoxColumn.Name = "itemidDataGridViewTextBoxColumn"
        Me.itemidDataGridViewTextBoxColumn.Width = 60
        '
        'itembarcodeDataGridViewTextBoxColumn
        '
        Me.itembarcodeDataGridViewTextBoxColumn.DataPropertyName = "item_barcode"
        Me.itembarcodeDataGridViewTextBoxColumn.HeaderText = "Barcode"
        Me.itembarcodeDataGridViewTextBoxColumn.Name = "itembarcodeDataGridViewTextBoxColumn"
        '
        'itemnameDataGridViewTextBoxColumn
        '
        Me.itemnameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.itemnameDataGridViewTextBoxColumn.DataPropertyName = "item_name"
        Me.itemnameDataGridViewTextBoxColumn.HeaderText = "Item"
        Me.itemnameDataGridViewTextBoxColumn.Name = "itemnameDataGridViewTextBoxColumn"
        '
        'frmItemsList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 389)
        Me.Controls.Add(Me.dgvItemList)
        Me.Name = "frmItemsList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Item List"
        CType(Me.dgvItemList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rpsItemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents dgvItemList As System.Windows.Forms.DataGridView
    Private rpsItemBindingSource As System.Windows.Forms.BindingSource
    Private itemidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Private itembarcodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Private itemnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
