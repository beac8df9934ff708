Public Class frmLOVemp
    ''' <summary>
    ''' Set to 1 only by OKbtn_Click and the grid double-click; CancelBTN_Click leaves it unchanged,
    ''' so callers should reset it before showing the form.
    ''' </summary>
    Property UserAction_LOV As Long
    Property Emp_ID_LOV As String
    Property Emp_Name_LOV As String

    Private Sub frmLOVemp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid lists the local employees by name.
        Dim EmpDS As New DataSet
        ' The selection handlers take cell 0 as Emp_Name and cell 4 as Emp_ID, so the grid columns
        ' must keep this order.
        Dim EmpDA As New OleDb.OleDbDataAdapter("select Emp_Name, Emp_MiddleName, Emp_LastName, Emp_Code, Emp_ID from rps_emp order by Emp_Name", g_RPSCon)
        EmpDA.Fill(EmpDS, "rps_Emp")
        Rps_EmpBindingSource.DataSource = EmpDS
        ' rebinding the grid binds its columns to the filled list
        Rps_EmpDataGridView.DataSource = Nothing
        Rps_EmpDataGridView.DataSource = Rps_EmpBindingSource
    End Sub

    Private Sub FindChDescTextBox_TextChanged(sender As Object, e As EventArgs) Handles FindChDescTextBox.TextChanged
        ' Each search box replaces the whole filter, so typing in one discards the other's filter;
        ' empty text matches every non-null name.
        Rps_EmpBindingSource.Filter = " emp_name  LIKE '%" & EscapeFilterText(FindChDescTextBox.Text) & "%'"
    End Sub

    Private Sub FindChCodeTextBox_TextChanged(sender As Object, e As EventArgs) Handles FindChCodeTextBox.TextChanged
        Rps_EmpBindingSource.Filter = " emp_code  LIKE '%" & EscapeFilterText(FindChCodeTextBox.Text) & "%'"
    End Sub

    Private Sub OKbtn_Click(sender As Object, e As EventArgs) Handles OKbtn.Click
        ' With no current row, nothing is set and the form stays open.
        If Me.Rps_EmpDataGridView.CurrentRow Is Nothing Then Exit Sub
        UserAction_LOV = 1
        Emp_ID_LOV = Me.Rps_EmpDataGridView.CurrentRow.Cells(4).Value
        Emp_Name_LOV = Me.Rps_EmpDataGridView.CurrentRow.Cells(0).Value

        ' Hiding rather than closing keeps the form and its properties readable by the caller.
        Me.Hide()

    End Sub

    Private Sub CancelBTN_Click(sender As Object, e As EventArgs) Handles CancelBTN.Click
        Me.Hide()

    End Sub

    Private Sub RefreshBTN_Click(sender As Object, e As EventArgs) Handles RefreshBTN.Click
        ' This only redraws the bound rows from the DataSet already in memory; it does not query
        ' rps_emp again.
        Rps_EmpBindingSource.ResetBindings(False)

    End Sub

    Private Sub Rps_EmpDataGridView_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Rps_EmpDataGridView.CellContentClick

    End Sub

    Private Sub Rps_EmpDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Rps_EmpDataGridView.CellDoubleClick
        ' A RowIndex of -1 means the column header was double-clicked.
        If e.RowIndex < 0 OrElse Me.Rps_EmpDataGridView.CurrentRow Is Nothing Then Exit Sub
        UserAction_LOV = 1
        Emp_ID_LOV = Me.Rps_EmpDataGridView.CurrentRow.Cells(4).Value
        Emp_Name_LOV = Me.Rps_EmpDataGridView.CurrentRow.Cells(0).Value

        Me.Hide()
    End Sub
End Class
