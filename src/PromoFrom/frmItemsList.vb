' Shows every row of rps_item in a grid so the user can pick one item. Loading fills a DataTable
' and binds it to the grid through rpsItemBindingSource. In single-selection mode, a double-click
' stores the row's id and name in ItemId and ItemName and closes the form, so the caller reads
' those properties after the form closes.
Namespace PromoFrom
Public Class frmItemsList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property MultiRowSelection As Boolean

    Public Property ItemId As Int64

    Public Property ItemName As String

    Private Sub dgvItemList_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvItemList.CellMouseDoubleClick
        ' Header cells report RowIndex -1, so double-clicking a column header selects nothing.
        If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso e.RowIndex >= 0 Then
            If MultiRowSelection = False Then
                Me.Cursor = Cursors.WaitCursor
                ' Cells(0) and Cells(2) rely on the column order of the load query (item_id,
                ' item_barcode, item_name), so reordering that select would change which values
                ' are stored.
                Me.ItemId = Convert.ToInt64(Me.dgvItemList.Rows(e.RowIndex).Cells(0).Value)
                Me.ItemName = Me.dgvItemList.Rows(e.RowIndex).Cells(2).Value.ToString
                Me.Close()
                Me.Cursor = Cursors.Default
            ElseIf MultiRowSelection = True Then
                Dim IsCheck As Boolean = False
                Me.Cursor = Cursors.WaitCursor
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub frmItemsList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        ' Reads every item through g_RPSCon, sorted by item_name.
        Using da As New OleDb.OleDbDataAdapter("select item_id, item_barcode, item_name from rps_item order by item_name", g_RPSCon)
            da.Fill(dt)
        End Using
        rpsItemBindingSource.DataSource = dt
        dgvItemList.DataSource = Nothing
        dgvItemList.DataSource = rpsItemBindingSource

    End Sub
End Class
End Namespace
