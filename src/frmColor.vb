''' <summary>
''' Lists color names in a grid, saves grid edits back to the table, and inserts single new names
''' typed into a text box. The adapter, dataset and binding source are shared across the form:
''' Populate_Color fills table "TBL1" and sets the adapter's update and insert commands, which the
''' save button then uses. Populate_Color runs on load and again whenever the second tab is
''' selected, so names inserted from the text box appear in the grid.
''' </summary>
Public Class frmColor
    Dim DA As New OleDb.OleDbDataAdapter
    Dim DS As New DataSet
    Dim BS As New BindingSource
    Private Sub frmColor_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Populate_Color()
        SetLang(g_Lang)

    End Sub


    Private Sub Populate_Color()
        Dim MQ As String
        Dim I As Integer
        Try
            Color_DGV.DataSource = Nothing
            MQ = "select Color_ID, Color_pk, Color_Name   from rps_Color  order by Color_name"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            DA.SelectCommand = New OleDb.OleDbCommand(MQ, g_RPSCon)

            ' Clearing first keeps a reload from leaving stale rows or adding copies of rows
            ' already in the table.
            If DS.Tables.Contains("TBL1") Then DS.Tables("TBL1").Clear()
            I = DA.Fill(DS, "TBL1")
            ' The builder derives update and insert SQL from the select command, so the select
            ' must return a key column.
            Dim Temp1 As New OleDb.OleDbCommandBuilder(DA)
            DA.UpdateCommand = Temp1.GetUpdateCommand()
            DA.InsertCommand = Temp1.GetInsertCommand()

            BS.DataSource = DS
            BS.DataMember = "TBL1"
            With Color_DGV
                .DataSource = BS
                BN.BindingSource = .DataSource
                ' Indexes follow the select's column order, so only Color_Name is left visible.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).MinimumWidth = 100
                .Columns(2).HeaderText = "Color Name"

            End With
        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)
        End Try

    End Sub
    Private Sub SetLang(p_Lang As String)

    End Sub
    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Save_BTN_Click(sender As Object, e As EventArgs) Handles SaveL_BTN.Click
        Try
            ' Commits the row still being edited in the grid, which Update would otherwise miss.
            BS.EndEdit()
            DA.Update(DS, "TBL1")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub SaveN_BTN_Click(sender As Object, e As EventArgs) Handles SaveN_BTN.Click
        'Insert  new record
        Try
            mQ = "Insert into rps_color ( color_Name) values (? )"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()

            Using Temp1 As New OleDb.OleDbCommand(mQ, g_RPSCon)
                ' OleDb parameters are positional, so this value fills the single "?" placeholder.
                Temp1.Parameters.AddWithValue("?", Name_TXT.Text)
                Temp1.ExecuteNonQuery()
            End Using
            ' Any language other than "eng" gets the Arabic message.
            MsgBox(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
        Catch chex As Exception
            MsgBox(chex.Message)
        End Try
    End Sub

    Private Sub Name_TXT_TextChanged(sender As Object, e As EventArgs) Handles Name_TXT.TextChanged
        SaveN_BTN.Enabled = Name_TXT.Text.Length > 0

    End Sub

    Private Sub Exit2_BTN_Click(sender As Object, e As EventArgs) Handles Exit2_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Index 1 is the second tab.
        If TabControl1.SelectedIndex = 1 Then
            Call Populate_Color()
        End If

    End Sub
End Class
