''' <summary>
''' A pick-list dialog that loads the chart of accounts into a grid, lets the user narrow it by
''' typing part of a description or code, and returns the chosen row through public properties. OK
''' or a double-click sets mUserAction to 1 and fills ch_Code_LOV from cell 1 and ch_Desc_LOV from
''' cell 0 before hiding the form, so the caller can still read them.
''' </summary>
Public Class frmLOVChart
    Public Property mUserAction As Long
    Public Property ch_Code_LOV As String
    Public Property ch_Desc_LOV As String

    Private Sub frmLOVChart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid lists the local chart of accounts by title.
        Dim ChartDS As New DataSet
        Dim ChartDA As New OleDb.OleDbDataAdapter("select ch_desc, ch_code, ch_parent, ch_opdr, ch_opcr, ch_type from rps_chartofaccount order by ch_desc", g_RPSCon)
        ChartDA.Fill(ChartDS, "rps_ChartOfAccount")
        Me.Rps_ChartOfAccountBindingSource.DataSource = ChartDS.Tables("rps_ChartOfAccount")
        ' rebinding the grid binds its columns to the filled list
        Me.Rps_ChartOfAccountDataGridView.DataSource = Nothing
        Me.Rps_ChartOfAccountDataGridView.DataSource = Me.Rps_ChartOfAccountBindingSource
    End Sub

    Private Sub CancelBTN_Click(sender As Object, e As EventArgs) Handles CancelBTN.Click
        ' Cancel hides without touching mUserAction, so the caller sees whatever value it held
        ' before.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Typed text is upper-cased and passed through EscapeFilterText, then wrapped in % wildcards,
    ''' so typing "cash" filters for descriptions containing CASH.
    ''' </summary>
    Private Sub FindChDescTextBox_TextChanged(sender As Object, e As EventArgs) Handles FindChDescTextBox.TextChanged
        ' Setting Filter replaces any code filter, so only the box edited last applies.
        Me.Rps_ChartOfAccountBindingSource.Filter = " ch_desc  LIKE '%" & EscapeFilterText(UCase(Me.FindChDescTextBox.Text)) & "%'"
    End Sub

    Private Sub FindChCodeTextBox_TextChanged(sender As Object, e As EventArgs) Handles FindChCodeTextBox.TextChanged
        ' Code text is escaped but not upper-cased.
        Me.Rps_ChartOfAccountBindingSource.Filter = " ch_code  LIKE '%" & EscapeFilterText(Me.FindChCodeTextBox.Text) & "%'"
    End Sub

    Private Sub OKbtn_Click(sender As Object, e As EventArgs) Handles OKbtn.Click
        ' With no current row, for example when a filter empties the grid, OK does nothing and the
        ' form stays open.
        If Me.Rps_ChartOfAccountDataGridView.CurrentRow Is Nothing Then Exit Sub
        mUserAction = 1
        ch_Code_LOV = Me.Rps_ChartOfAccountDataGridView.CurrentRow.Cells(1).Value
        ch_Desc_LOV = Me.Rps_ChartOfAccountDataGridView.CurrentRow.Cells(0).Value
        Me.Hide()
    End Sub

    Private Sub RefreshBTN_Click(sender As Object, e As EventArgs) Handles RefreshBTN.Click
        ' This only re-reads the already-filled table; it does not query the database again.
        Me.Rps_ChartOfAccountBindingSource.ResetBindings(False)
    End Sub

    Private Sub Rps_ChartOfAccountDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Rps_ChartOfAccountDataGridView.CellContentClick

    End Sub

    Private Sub Rps_ChartOfAccountDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Rps_ChartOfAccountDataGridView.CellDoubleClick
        ' A negative RowIndex means the header was double-clicked, which must not count as a
        ' choice.
        If e.RowIndex < 0 OrElse Me.Rps_ChartOfAccountDataGridView.CurrentRow Is Nothing Then Exit Sub
        mUserAction = 1
        ch_Code_LOV = Me.Rps_ChartOfAccountDataGridView.CurrentRow.Cells(1).Value
        ch_Desc_LOV = Me.Rps_ChartOfAccountDataGridView.CurrentRow.Cells(0).Value
        Me.Hide()
    End Sub
End Class
