' Lists the rows of rps_size in a grid, edits them, and inserts new size names. Populate_size
' fills the shared adapter, dataset and binding source, and also builds the update and insert
' commands that the grid save later uses through DA.Update. New names go in through a separate
' parameterized insert on the shared connection g_RPSCon, which each method opens only if it is
' not already open.
Imports System.Data.OleDb
Public Class frmSize
    Dim DA As New OleDbDataAdapter
    Dim DS As New DataSet
    Dim BS As New BindingSource

    Private Sub frmSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Populate_size()
        SetLang(g_Lang)
    End Sub
    Private Sub Populate_size()
        Try
            Size_DGV.DataSource = Nothing
            Dim Q = "select size_ID, size_pk, size_Name   from rps_size  order by size_name"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            DA.SelectCommand = New System.Data.OleDb.OleDbCommand(Q, g_RPSCon)
            ' The table is cleared before Fill so that reloading replaces the rows instead of
            ' appending duplicates.
            If DS.Tables.Contains("TBL1") Then DS.Tables("TBL1").Clear()
            DA.Fill(DS, "TBL1")
            ' The command builder derives its commands from the select text, so the select must
            ' keep returning the key columns even though they are hidden.
            Dim Builder = New OleDbCommandBuilder(DA)
            DA.UpdateCommand = Builder.GetUpdateCommand
            DA.InsertCommand = Builder.GetInsertCommand
            BS.DataSource = DS
            BS.DataMember = "TBL1"
            With Size_DGV
                .DataSource = BS
                BN.BindingSource = .DataSource
                ' Column indexes follow the select order: size_ID and size_pk are hidden, and
                ' size_Name fills the grid.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).MinimumWidth = 100
                .Columns(2).HeaderText = "Size Name"
            End With
        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)
        End Try
    End Sub
    Private Sub SetLang(ByVal p_Lang As String)
    End Sub


    Private Sub Exit_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub
    Private Sub Save_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveL_BTN.Click
        Try
            ' EndEdit commits the cell still being edited to the DataTable, so Update also sends
            ' that last change.
            BS.EndEdit()
            DA.Update(DS, "TBL1")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#Region "New"
    Private Sub SaveN_BTN_Click(sender As System.Object, e As System.EventArgs) Handles SaveN_BTN.Click
        Try
            mQ = "Insert into rps_size (  size_Name) values (? )"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            Using cmD = New OleDbCommand(mQ, g_RPSCon)
                ' OleDb binds parameters by position to the ? marker, so the name given here is
                ' only a label.
                cmD.Parameters.AddWithValue("@size_Name", Name_TXT.Text)
                cmD.ExecuteNonQuery()
            End Using
            MsgBox(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
    Private Sub Name_TXT_TextChanged(sender As System.Object, e As System.EventArgs) Handles Name_TXT.TextChanged
        ' The insert button is enabled only when a name is typed, so this button never inserts an
        ' empty name.
        SaveN_BTN.Enabled = Name_TXT.Text.Length > 0
    End Sub


    Private Sub Exit2_BTN_Click(sender As System.Object, e As System.EventArgs) Handles Exit2_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Selecting the tab at index 1 reloads the grid, which shows any rows inserted by
        ' SaveN_BTN_Click since the last load.
        If TabControl1.SelectedIndex = 1 Then Populate_size()
    End Sub
End Class
