Imports System.Data.OleDb

Public Class frmLOVItem


    Property ItemID_LOV
    Property ItemName_LOV
    Public UserAction_LOV

    Private myCommand As OleDbCommand
    Private myAdapter As OleDbDataAdapter
    Private myDataSet As DataSet
    Private myDV As DataView

    Private mQ As String

    Property WhereClause_LOV() As String
        Get
            Return (mQ)
        End Get
        Set(ByVal value As String)
            ' Setting the condition stores it, runs the query and rebinds the grid.
            mQ = value
            PopulateData(value)
        End Set
    End Property

    Sub PopulateData(ByVal p_WhereClause As String)

        Dim sSQL As String = " SELECT  i.Item_BarCode, i.Item_name, i.Item_pk " & _
                " FROM    rps_Item as i "

        If Not String.IsNullOrEmpty(p_WhereClause) Then
            ' The condition is appended as written, so it must be a complete SQL condition that
            ' may refer to the table alias i.
            sSQL = sSQL & " WHERE " & p_WhereClause
        End If
        ' The ORDER BY uses column positions: item name, then barcode. Reordering the SELECT list
        ' changes the sort and the grid indexes 0 to 2 used below and in the pick handlers.
        sSQL = sSQL & " ORDER BY 2, 1 "

        Try

            ''Create the command object
            myCommand = New System.Data.OleDb.OleDbCommand(sSQL, g_RPSCon)

            ''Create a new dataadapter

            myAdapter = New OleDbDataAdapter()

            ''And a new dataset. We need to define the dataset scope at the class level
            myDataSet = New DataSet()

            myAdapter.SelectCommand = myCommand

            myAdapter.Fill(myDataSet, "Table1")

                ''Bind the dataset to the dataqrid, also when no row matches, so no earlier rows stay.
                Me.LOVDataGridView.DataSource = myDataSet.Tables("Table1")
                Me.LOVDataGridView.Columns(0).HeaderText = "BarCode"
                Me.LOVDataGridView.Columns(1).HeaderText = "Item"
                ' The key column is hidden but still read through Cells(2) when an item is picked.
                Me.LOVDataGridView.Columns(2).Visible = False
                Me.LOVDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)

        End Try


    End Sub

    Private Sub LOVDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LOVDataGridView.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        UserAction_LOV = 1
        ItemID_LOV = Me.LOVDataGridView.CurrentRow.Cells(2).Value ' pk

        ItemName_LOV = Me.LOVDataGridView.CurrentRow.Cells(1).Value
        ' Hide keeps the form alive so the caller can still read the chosen values; the
        ' DialogResult ends ShowDialog so that the caller's form is enabled again.
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        UserAction_LOV = 0
        Me.DialogResult = DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub OKbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKbtn.Click
        If Me.LOVDataGridView.CurrentRow Is Nothing Then Exit Sub
        UserAction_LOV = 1

        ItemID_LOV = Me.LOVDataGridView.CurrentRow.Cells(2).Value ' pk

        ItemName_LOV = Me.LOVDataGridView.CurrentRow.Cells(1).Value
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub


    Private Sub FindITEMNameTextBox_TextChanged(sender As Object, e As EventArgs) Handles FindITEMNameTextBox.TextChanged
        ' Each filter starts from the full table, so typing here replaces any barcode filter.
        myDV = New DataView(myDataSet.Tables(0), "Item_Name like '%" + EscapeFilterText(FindITEMNameTextBox.Text) + "%'", "Item_Name",
    DataViewRowState.CurrentRows)
        LOVDataGridView.DataSource = myDV

    End Sub
    Private Sub FindBARCODETextBox_TextChanged(sender As Object, e As EventArgs) Handles FindBARCODETextBox.TextChanged
        myDV = New DataView(myDataSet.Tables(0), "Item_BarCode like '%" + EscapeFilterText(FindBARCODETextBox.Text) + "%'", "Item_Name",
    DataViewRowState.CurrentRows)
        LOVDataGridView.DataSource = myDV

    End Sub

    Private Sub frmLOVItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
