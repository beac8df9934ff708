''' <summary>
''' A DataGridView whose new row adds one record to its bound list under Mono, as it does under .NET.
''' Mono's grid adds the record as soon as the new row is entered and re-enters its own add-row code
''' while doing so: it moves the current cell off the row it is replacing, cancels the add and adds
''' again. It also shows an extra row when the list announces the committed record a second time.
''' Here the record is added when the user starts editing the new row. Under .NET the base grid is
''' used unchanged.
''' </summary>
Public Class NewRowGrid
    Inherits DataGridView

    Private ReadOnly onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private addColumn As Integer = -1
    Private boundList As CurrencyManager
    Private pendingRow As DataRow

    Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
        If onMono AndAlso addColumn < 0 Then Return
        MyBase.OnUserAddedRow(e)
    End Sub

    Public Overrides Function BeginEdit(selectAll As Boolean) As Boolean
        If onMono AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = boundList.Count Then
            ' The new row has no record yet: leave it, commit the record added last, and add one in
            ' the same column.
            addColumn = CurrentCell.ColumnIndex
            CurrentCell = Nothing
            boundList.EndCurrentEdit()
            Try
                OnUserAddedRow(New DataGridViewRowEventArgs(Rows(NewRowIndex)))
            Finally
                addColumn = -1
            End Try
        End If
        Return MyBase.BeginEdit(selectAll)
    End Function

    Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
        If addColumn >= 0 AndAlso columnIndex >= 0 Then columnIndex = addColumn
        ' Entering the new row moves the list to its last record first, so that the grid's own move
        ' there (the list has no record at the new row) does not take the current cell off it.
        If onMono AndAlso addColumn < 0 AndAlso boundList IsNot Nothing AndAlso rowIndex > 0 AndAlso rowIndex = boundList.Count Then boundList.Position = rowIndex - 1
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
    End Function

    Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
        If onMono Then
            If boundList IsNot Nothing Then RemoveHandler boundList.ListChanged, AddressOf BoundList_ListChanged
            boundList = CType(BindingContext(DataSource, DataMember), CurrencyManager)
            AddHandler boundList.ListChanged, AddressOf BoundList_ListChanged
        End If
        MyBase.OnDataBindingComplete(e)
    End Sub

    ''' <summary>Drops the extra row the grid shows when the record added last is committed.</summary>
    Private Sub BoundList_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded Then Return
        Dim item = CType(boundList.List(e.NewIndex), DataRowView)
        If item.IsNew Then
            pendingRow = item.Row
        ElseIf item.Row Is pendingRow Then
            pendingRow = Nothing
            If Rows.Count > boundList.Count + 1 Then Rows.RemoveAt(boundList.Count)
        End If
    End Sub

End Class
