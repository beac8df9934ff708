Imports System.Data.OleDb
Public Class frmOPCash

    Dim DA As New OleDbDataAdapter
    Dim DS As New DataSet
    Dim BS As New BindingSource

    ''' <summary>
    ''' Populate_Cash must run first: it binds the grid, so columns 0 and 1 exist when SetLang
    ''' renames their headers, which replaces the headers Populate_Cash set.
    ''' </summary>
    Private Sub frmOPCash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Populate_Cash()

        SetLang(g_Lang)
    End Sub

    ''' <summary>
    ''' Any value other than "eng" gets the Arabic captions.
    ''' </summary>
    Private Sub SetLang(ByVal p_lang As String)
        If p_lang = "eng" Then
            Me.Text = "Opening Cash"
            SaveL_BTN.Text = "Save"
            Exit_BTN.Text = "Exit"

            Design_DGV.Columns(0).HeaderText = "Date"
            Design_DGV.Columns(1).HeaderText = "Amount"

        Else
            Me.Text = "افتتاح النقدية"
            SaveL_BTN.Text = "حفظ"
            Exit_BTN.Text = "أغلق"

            Design_DGV.Columns(0).HeaderText = "التاريخ"
            Design_DGV.Columns(1).HeaderText = "النقدية"

        End If
    End Sub

    Private Sub Populate_Cash()

        Try

            Design_DGV.DataSource = Nothing

            ' Ordering by the first column descending puts the latest opening date at the top.
            Dim StrSQL As String = "select opc_date, opc_cash   from rps_OpeningCash  order by 1 desc "
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()

            DA.SelectCommand = New OleDbCommand(StrSQL, g_RPSCon)
            ' Filling again into the same DataSet would add rows to the existing TBL1 rather than
            ' replace it.
            DA.Fill(DS, "TBL1")
            ' The builder derives the update and insert SQL from the select, and the update
            ' command needs key information from rps_OpeningCash.
            Dim cb As New OleDbCommandBuilder(DA)
            DA.UpdateCommand = cb.GetUpdateCommand()
            DA.InsertCommand = cb.GetInsertCommand()

            BS.DataSource = DS
            BS.DataMember = "TBL1"

            With Design_DGV

                .DataSource = BS
                ' The navigator shares the grid's BindingSource, so both stay on the same row.
                BN.BindingSource = .DataSource

                .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(0).MinimumWidth = 100
                .Columns(0).HeaderText = IIf(g_Lang = "eng", "Date", "Date")

                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(1).MinimumWidth = 100
                .Columns(1).HeaderText = IIf(g_Lang = "eng", "Cash", "Cash")
            End With

        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)
        End Try

    End Sub

    Private Sub SaveL_BTN_Click(sender As Object, e As EventArgs) Handles SaveL_BTN.Click
        Try
            ' EndEdit commits the cell being edited into TBL1, so Update sees it.
            BS.EndEdit()
            DA.Update(DS, "TBL1")
        Catch ex As Exception
            MsgBox("Problem while saving data ! " & ex.Message)
        End Try
    End Sub

    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
