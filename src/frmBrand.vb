' Lets the user maintain the rps_brand table from two tabs. One tab inserts a single brand name
' with a parameterized command. The other shows all brands in a grid bound through the shared
' adapter, dataset and binding source. Populate_Brand fills TBL1 and derives update and insert
' commands, so saving grid edits works only after a fill.
Imports System.Data.OleDb


Public Class frmBrand
    Dim DA As New OleDb.OleDbDataAdapter
    Dim DS As New DataSet
    Dim BS As New BindingSource
    Private Sub frmBrand_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Populate_Brand()
        SetLang(g_Lang)
    End Sub
    Private Sub Populate_Brand()
        Try

            Dim qry As String
            qry = "select brand_ID, brand_pk, brand_Name   from rps_brand  order by brand_name"
            If g_RPSCon.State = ConnectionState.Open Then
            Else : g_RPSCon.Open()
            End If
            DA.SelectCommand = New OleDbCommand(qry, g_RPSCon)
            ' Clearing first stops repeated reloads from piling duplicate rows into TBL1.
            If DS.Tables.Contains("TBL1") Then DS.Tables("TBL1").Clear()
            DA.Fill(DS, "TBL1")
            ' The builder derives its commands from the select text.
            Dim DBProvider As New OleDbCommandBuilder(DA)
            DA.UpdateCommand = DBProvider.GetUpdateCommand()
            DA.InsertCommand = DBProvider.GetInsertCommand()
            BS.DataSource = DS
            BS.DataMember = "TBL1"
            With Brand_DGV
                .DataSource = BS
                BN.BindingSource = .DataSource
                ' Indexes follow the select order: the ID and pk columns are hidden, leaving only
                ' the name to edit.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).MinimumWidth = 100
                .Columns(2).HeaderText = "Brand/Company Name"

            End With

        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)

        End Try


    End Sub
    Private Sub SetLang(p_Lang As String)

    End Sub
    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Dispose()
        Close()
    End Sub

    Private Sub Save_BTN_Click(sender As Object, e As EventArgs) Handles SaveL_BTN.Click
        Try
            ' Commits the grid row still being edited, so Update sees it.
            BS.EndEdit()
            DA.Update(DS, "TBL1")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveN_BTN_Click(sender As Object, e As EventArgs) Handles SaveN_BTN.Click

        Try

            ' OleDb binds ? placeholders by position, so parameter order matters, not the name.
            mQ = "Insert into rps_brand (  Brand_Name) values ( ? )"

            If g_RPSCon.State = ConnectionState.Open Then
            Else : g_RPSCon.Open()
            End If
            Using cmd = New OleDbCommand(mQ, g_RPSCon)
                cmd.Parameters.AddWithValue("@Brand_Name", Name_TXT.Text)
                cmd.ExecuteNonQuery()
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
        Dispose()
        Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 1 holds the grid, so rows inserted on the other tab appear.
        If TabControl1.SelectedIndex = 1 Then
            Populate_Brand()
        End If
    End Sub
End Class
