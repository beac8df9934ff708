' A supplier maintenance form loads every supplier row into a grid and filters it in memory by
' cell number and name. Double-clicking a row copies it into the edit fields and switches to the
' second tab. Saving updates that supplier when a key is present, or inserts a new one when it is
' not, then reloads the grid. The dataset kept in DS after each load is what the filter reads, so
' the form must load before any search runs.
Option Explicit On


Imports System.Data.OleDb
Imports System.Media


Public Class SupplierFRM

    ''' <summary>
    ''' DataSet from the last load. SetFilter builds its DataView over this dataset's first table.
    ''' </summary>
    Dim DA ' As SqlDataAdapter
    Dim DS ' As DataSet
    ''' <summary>
    ''' SQL text shared between loading and saving. Each method overwrites it before use.
    ''' </summary>
    Dim mQ As String

    Private Sub frmCust_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Populate_Cust()
        SetLang(g_Lang)
    End Sub

    Private Sub Populate_Cust()
        Try
            ' The column order here fixes the grid column indexes that the hiding, sizing and
            ' SetLang header code use: 0 id, 1 pk, 2 name, 3 cell, 4 email, 5 city, 6 address, 7
            ' remarks, 8 tag.
            mQ = "SELECT sup_id, sup_pk, sup_name, sup_cell, sup_email, sup_city, sup_address, sup_remarks, sup_tag " & _
                " FROM rps_supplier   order by sup_name"
            Using adapter As New OleDbDataAdapter(mQ, g_RPSCon)
                Using supplierData As New DataSet
                    adapter.Fill(supplierData, "x")
                    DS = supplierData
                    With Cust_DGV
                        .DataSource = supplierData.Tables(0)
                        ' The id and key columns stay hidden. The key is still read from the
                        ' current row on double-click.
                        Cust_DGV.Columns(0).Visible = False
                        Cust_DGV.Columns(1).Visible = False


                        ' Index 3 is sup_cell, so the cell-number column takes up the spare grid
                        ' width.
                        Cust_DGV.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        Cust_DGV.Columns(3).MinimumWidth = 100

                    End With

                End Using
            End Using
        Catch ex As Exception
            MsgBox("Problem with Customer data ! " & ex.Message)
        End Try
    End Sub

    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub SaveCust_BTN_Click(sender As Object, e As EventArgs) Handles SaveCustTab_BTN.Click
        Try

            ' A non-empty key means the row came from a grid double-click, so its record is
            ' updated. An empty key, as after ClearForm, means a new record is inserted.
            If Me.PK_TXT.Text.Length > 0 Then
                mQ = "update rps_supplier set " &
                     "sup_name=?, sup_city=?, sup_address=?, sup_tag=?, sup_cell=?, sup_email=?, sup_remarks=? " &
                     "where sup_pk = " & Me.PK_TXT.Text

            Else

                mQ = "Insert into rps_supplier (  sup_name, sup_city, sup_address, sup_tag, sup_cell, sup_email, sup_remarks  ) values ( " &
                    "? , ?,?,?,?,?,? )"
            End If

            If g_RPSCon.State <> ConnectionState.Open Then
                g_RPSCon.Open()
            End If

            ' OleDb binds ? placeholders by position and ignores parameter names. The values below
            ' must stay in the same name, city, address, tag, cell, email, remarks order used by
            ' both SQL texts.
            Using cmd As New OleDbCommand(mQ, g_RPSCon)
                cmd.Parameters.AddWithValue("@sup_name", Name_TXT.Text)
                cmd.Parameters.AddWithValue("@sup_city", City_TXT.Text)
                cmd.Parameters.AddWithValue("@sup_address", Address_TXT.Text)
                cmd.Parameters.AddWithValue("@sup_tag", Tag_TXT.Text)
                cmd.Parameters.AddWithValue("@sup_cell", Cell_TXT.Text)
                cmd.Parameters.AddWithValue("@sup_email", Email_TXT.Text)
                cmd.Parameters.AddWithValue("@sup_remarks", Remarks_TXT.Text)
                cmd.ExecuteNonQuery()
            End Using

            ' Reloading replaces the grid source with the full table. SetLang runs again because
            ' the new columns come back with their default headers.
            Populate_Cust()
            SetLang(g_Lang)
            MsgBox(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
            ' Clearing Name_TXT fires its TextChanged handler, which disables the save button
            ' until a name is typed.
            ClearForm()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' This sits outside the Try, so the list tab is shown again whether the save worked or
        ' failed.
        TabControl1.SelectedIndex = 0

    End Sub

    Private Sub ClearForm()
        PK_TXT.Text = ""
        Name_TXT.Text = ""
        City_TXT.Text = ""
        Address_TXT.Text = ""
        Tag_TXT.Text = ""
        Cell_TXT.Text = ""
        Email_TXT.Text = ""
        Remarks_TXT.Text = ""
    End Sub

    ''' <summary>
    ''' Only "eng" selects the left-to-right English texts. Any other value takes the right-to-left
    ''' branch. Errors, such as the grid lacking nine columns before a load, are logged rather than
    ''' shown.
    ''' </summary>
    Private Sub SetLang(p_Lang As String)
        Try
            If p_Lang = "eng" Then


                Me.RightToLeft = RightToLeft.No
                With Cust_DGV
                    .Columns(2).HeaderText = "Name"
                    .Columns(3).HeaderText = "Cell#"
                    .Columns(4).HeaderText = "Email"
                    .Columns(5).HeaderText = "City"
                    .Columns(6).HeaderText = "Address"
                    .Columns(7).HeaderText = "Remarks"
                    .Columns(8).HeaderText = "Tag"
                End With


                Save_BTN.Text = "Save"
                Exit_BTN.Text = "Exit"

            Else
                'arabi
                Me.RightToLeft = Windows.Forms.RightToLeft.Yes
                Me.Text = "زبون"
                Customer_GB.Text = "زبون"
                Save_BTN.Text = "حفظ"
                Exit_BTN.Text = "خروج"
                AcNum_LBL.Text = "Code"
                Name_LBL.Text = "Name"
                Address_LBL.Text = "عنوان"
                CellPhone_LBL.Text = "Phone (Cell)"
                Email_LBL.Text = "Email"

                With Cust_DGV
                    .Columns(0).HeaderText = "id"
                    .Columns(1).HeaderText = "pk"
                    .Columns(2).HeaderText = "Name"
                    .Columns(3).HeaderText = "Phone (Cell)"
                    .Columns(4).HeaderText = "Email"
                    .Columns(5).HeaderText = "City"
                    .Columns(6).HeaderText = "عنوان"
                    .Columns(7).HeaderText = "Remarks"
                    .Columns(8).HeaderText = "Tag"
                End With

                Save_BTN.Text = "Save"
                Exit_BTN.Text = "Exit"
            End If


        Catch ex As Exception
            WriteLog("Error while setting language:" & ex.Message)
        End Try

    End Sub


    Private Sub txtCust_Name_TextChanged(sender As Object, e As EventArgs) Handles Name_TXT.TextChanged
        ' Saving needs a non-empty name. Other fields may be blank.
        If Me.Name_TXT.Text.Length > 0 Then
            Me.SaveCustTab_BTN.Enabled = True
        Else
            Me.SaveCustTab_BTN.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' A DataView row filter is built from the two search boxes. Each term is a contains match,
    ''' with % on both sides and single quotes doubled. For cell "05" and name "Al", the filter
    ''' becomes " sup_cell like '%05%'  and   sup_name like '%Al%'". With both boxes empty, the
    ''' filter is "", which shows every row.
    ''' </summary>
    Private Sub SetFilter()
        Dim mFilter As String

        mFilter = ""
        Try
            Dim mstr As String = " "
            Dim mp As String = "%"

            If SearchCell_TXT.Text.Length > 0 Then
                mFilter = mFilter & mstr & " sup_cell like '" & mp & SearchCell_TXT.Text.Replace("'", "''") & "%' "
                ' The connector becomes " and " only after the cell term is added. A name-only
                ' search therefore starts with a plain space.
                mstr = " and "
            End If

            If SearchName_TXT.Text.Length > 0 Then
                mFilter = mFilter & mstr & "  sup_name like '" & mp & SearchName_TXT.Text.Replace("'", "''") & "%'  "
            End If


            ' The filter runs in memory over the last loaded DS, so the database is not queried
            ' again. If DS is Nothing, the error is caught and the filter text is logged.
            Dim dv As New DataView(DS.Tables(0), mFilter, "", DataViewRowState.CurrentRows)

            Cust_DGV.DataSource = dv
            ' Setting a new DataSource rebuilds the grid columns, so hiding and headers are
            ' applied again.
            Cust_DGV.Columns(0).Visible = False
            Cust_DGV.Columns(1).Visible = False
            SetLang(g_Lang)

        Catch ex As Exception
            WriteLog("Error while seting filer:" & mFilter)
        End Try

    End Sub

    Private Sub Exit2_BTN_Click(sender As Object, e As EventArgs) Handles Exit2_BTN.Click
        Me.Close()
    End Sub

    Private Sub Cust_DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Cust_DGV.CellContentClick

    End Sub

    Private Sub Cust_DGV_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Cust_DGV.CellContentDoubleClick

    End Sub

    Private Sub SearchName_TXT_TextChanged(sender As Object, e As EventArgs) Handles SearchName_TXT.TextChanged
        SetFilter()
    End Sub

    Private Sub SearchCell_TXT_TextChanged(sender As Object, e As EventArgs) Handles SearchCell_TXT.TextChanged
        SetFilter()
    End Sub

    Private Sub ClearFilter_BTN_Click(sender As Object, e As EventArgs) Handles ClearFilter_BTN.Click
        ' Each assignment fires SetFilter through its TextChanged handler. The explicit call below
        ' also covers boxes that were already empty.
        SearchCell_TXT.Text = ""
        SearchName_TXT.Text = ""


        SetFilter()
    End Sub

    Private Sub Cust_DGV_DoubleClick(sender As Object, e As EventArgs) Handles Cust_DGV.DoubleClick

        If Cust_DGV.CurrentRow Is Nothing Then Exit Sub

        ' Cells are read by column name, so this does not depend on grid order. The key fills
        ' PK_TXT, which makes the next save an update.
        PK_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_pk").Value.ToString
        Name_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_name").Value.ToString
        Cell_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_cell").Value.ToString
        Email_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_email").Value.ToString
        City_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_city").Value.ToString
        Address_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_address").Value.ToString
        Remarks_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_remarks").Value.ToString
        Tag_TXT.Text = Cust_DGV.CurrentRow.Cells("sup_tag").Value.ToString


        ' Tab 1 holds the edit fields. Saving sends the user back to tab 0.
        TabControl1.SelectedIndex = 1

    End Sub
End Class
