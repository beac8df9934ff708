' Lets the user view, edit and add design names held in rps_Design. Populate_Design fills DataSet
' table TBL1 through the shared adapter and binds it to the grid and navigator through BS. It also
' builds the adapter's update and insert commands, so it must run before Save_BTN_Click.
' SaveN_BTN_Click instead inserts one name directly through g_RPSCon, which each path opens when
' it is not open.
Option Strict On
Option Explicit On
Imports System.Data.OleDb

Public Class frmDesign
    ''' <summary>
    ''' DA, DS and BS are shared by Populate_Design and Save_BTN_Click, and the adapter's commands
    ''' come from the last Populate_Design call.
    ''' </summary>
    Private DA As New OleDbDataAdapter
    Private DS As New DataSet
    Private BS As New BindingSource
    Private Sub frmDesign_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Populate_Design()
        SetLang(g_Lang)
    End Sub
    Private Sub Populate_Design()
        Try
            Me.Design_DGV.DataSource = Nothing
            Dim selectSql As String = ""
            ' Design_ID and Design_pk become columns 0 and 1, which are hidden below, and
            ' Design_Name becomes the visible column 2.
            selectSql = "select Design_ID, Design_pk, Design_Name   from rps_Design  order by Design_name"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            DA.SelectCommand = New OleDbCommand(selectSql, g_RPSCon)
            ' Clearing TBL1 first stops a reload from appending the same rows a second time.
            If DS.Tables.Contains("TBL1") Then DS.Tables("TBL1").Clear()
            DA.Fill(DS, "TBL1")
            Dim CB As OleDbCommandBuilder  'update
            ' The builder derives its SQL from the select above, which needs a key column of
            ' rps_Design in that select.
            CB = New OleDbCommandBuilder(DA)
            DA.UpdateCommand = CB.GetUpdateCommand  'update
            DA.InsertCommand = CB.GetInsertCommand  'Insert
            BS.DataSource = DS
            BS.DataMember = "TBL1"
            'Bind DGV and NAV
            With Design_DGV
                .DataSource = BS
                BN.BindingSource = DirectCast(.DataSource, BindingSource)
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).MinimumWidth = 100
                .Columns(2).HeaderText = "Design Name"
            End With

        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)
        End Try
    End Sub
    Private Sub SetLang(p_Lang As String)
    End Sub
    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Call Me.Dispose()
        Me.Close()
    End Sub
    Private Sub Save_BTN_Click(sender As Object, e As EventArgs) Handles SaveL_BTN.Click
        Try
            ' EndEdit commits the row being edited in the grid, so Update sends it along with the
            ' other changed and added rows.
            BS.EndEdit()
            DA.Update(DS, "TBL1")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub SaveN_BTN_Click(sender As Object, e As EventArgs) Handles SaveN_BTN.Click
        Try

            ' OLE DB binds ? placeholders by position, so only the order of parameters matters,
            ' not their names.
            mQ = "Insert into rps_Design (  Design_Name) values ( ? )"
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()
            Using mCmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                mCmd.Parameters.AddWithValue("@Design_Name", Name_TXT.Text)
                mCmd.ExecuteNonQuery()
            End Using
            MsgBox(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Name_TXT_TextChanged(sender As Object, e As EventArgs) Handles Name_TXT.TextChanged
        ' An empty name keeps the insert button disabled.
        SaveN_BTN.Enabled = Name_TXT.Text.Length > 0
    End Sub
    Private Sub Exit2_BTN_Click(sender As Object, e As EventArgs) Handles Exit2_BTN.Click
        Call Me.Dispose()
        Me.Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Reloading on tab index 1 shows rows added by SaveN_BTN_Click.
        If TabControl1.SelectedIndex = 1 Then
            Call Populate_Design()
        End If

    End Sub
End Class
