' Lets the user add and edit categories in rps_Category2 over the shared connection g_RPSCon. The
' New tab inserts one name, reads back its identity and copies it into cat_id. The List tab fills
' a grid through the form's adapter, dataset and binding source, and saves edits back through
' commands the adapter builds from its select. Populate_Category must run before the List save,
' because only it sets the adapter's commands, and choosing the List tab runs it again so that
' newly added rows appear.
Imports System.Data.OleDb

Public Class frmCategory
    Dim DA As New OleDbDataAdapter
    Dim DS As New DataSet
    Dim BS As New BindingSource

    Private Sub frmCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Populate_Category()
        SetLang(g_Lang)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch on each call, so unsaved grid edits are discarded.
    ''' </summary>
    Private Sub Populate_Category()
        Try
            Brand_DGV.DataSource = Nothing

            Dim sql As String

            sql = "select cat_ID, cat_pk, cat_Name  " & _
                        " from rps_Category2 " & _
                        " order by cat_name"


            ' Opens the shared connection only if it is closed, and leaves it open afterwards.
            If g_RPSCon.State = ConnectionState.Open Then Else g_RPSCon.Open()
            DA.SelectCommand = New OleDbCommand(sql, g_RPSCon)
            ' Empties the table so that a repeat load does not stack rows on top of those already
            ' there.
            If DS.Tables.Contains("TBL1") Then DS.Tables("TBL1").Clear()
            DA.Fill(DS, "TBL1")
            ' The builder derives the update and insert commands from the select text, so they
            ' only cover the three selected columns.
            Dim cb As New OleDbCommandBuilder(DA)
            DA.UpdateCommand = cb.GetUpdateCommand
            DA.InsertCommand = cb.GetInsertCommand


            BS.DataSource = DS
            BS.DataMember = "TBL1"
            With Brand_DGV
                .DataSource = BS
                BN.BindingSource = .DataSource

                ' Columns are hidden by position: cat_ID and cat_pk are hidden and cat_Name is
                ' shown, so reordering the select changes what is hidden.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns(2).MinimumWidth = 100

                .Columns(2).HeaderText = "Category Name"
            End With

        Catch ex As Exception
            MsgBox("Problem while populating data ! " & ex.Message)
        End Try
    End Sub

    Private Sub SetLang(p_Lang As String)
        ' Only the exact value "eng" gives English captions; any other value gets the second set.
        ' The column header step needs the grid to be filled first, which is why Load calls
        ' Populate_Category before this.
        If p_Lang = "eng" Then
            Me.Text = "Category"
            SaveN_BTN.Text = "Save"
            SaveL_BTN.Text = "Save"
            Exit_BTN.Text = "Close"
            Exit2_BTN.Text = "Close"
            Name_LBL.Text = "Category Name"

            TabControl1.TabPages(0).Text = "New Category"
            TabControl1.TabPages(1).Text = "List"

            Brand_DGV.Columns(2).HeaderText = "Category Name"

        Else

            Me.Text = "فئة"
            SaveN_BTN.Text = "حفظ"
            SaveL_BTN.Text = "حفظ"
            Exit_BTN.Text = "اغلاق"
            Exit2_BTN.Text = "اغلاق"
            Name_LBL.Text = "اسم الفئة"


            TabControl1.TabPages(0).Text = "فئة جديدة"
            TabControl1.TabPages(1).Text = "قائمة"

            Brand_DGV.Columns(2).HeaderText = "اسم الفئة"

        End If

    End Sub
    Private Sub Exit_BTN_Click(sender As Object, e As EventArgs) Handles Exit_BTN.Click
        ' Closed before it is disposed, so that ShowDialog (frmitem's "New") ends and frmitem is enabled again.
        Me.Close()
        Dispose()
    End Sub

    Private Sub Save_BTN_Click(sender As Object, e As EventArgs) Handles SaveL_BTN.Click

        Try

            ' Commits any cell still being edited, so that Update sees it.
            BS.EndEdit()
            DA.Update(DS, "TBL1")
            ' Rows typed here are keyed as the New tab keys its row: cat_id = cat_pk.
            Using vCmd As OleDbCommand = New OleDbCommand("update rps_category2 set cat_id = cat_pk where cat_id is null", g_RPSCon)
                vCmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveN_BTN_Click(sender As Object, e As EventArgs) Handles SaveN_BTN.Click
        Try

            Dim vId As Long

            ' ExecuteScalar returns the identity from the trailing select. For example, if the new
            ' row gets cat_pk 42, the next command sets cat_id = 42 where cat_pk = 42.
            mQ = "Insert into rps_category2 ( cat_Name) " &
     "values (? ); select @@identity;"

            If g_RPSCon.State = ConnectionState.Open Then Else g_RPSCon.Open()
            Using iCmd As OleDbCommand = New OleDbCommand(mQ, g_RPSCon)
                iCmd.Parameters.AddWithValue("@cat_Name", Name_TXT.Text)
                vId = CLng(iCmd.ExecuteScalar())
            End Using

            Using vCmd As OleDbCommand = New OleDbCommand("update rps_category2 set cat_id = " & vId.ToString & " where cat_pk = " & vId.ToString, g_RPSCon)
                vCmd.ExecuteNonQuery()
            End Using
            MsgBox(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
            ' Clearing the box fires TextChanged, which disables the New save button until a name
            ' is typed again.
            Name_TXT.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Exit2_BTN_Click(sender As Object, e As EventArgs) Handles Exit2_BTN.Click
        ' Closed before it is disposed, so that ShowDialog (frmitem's "New") ends and frmitem is enabled again.
        Me.Close()
        Dispose()
    End Sub

    Private Sub Name_TXT_TextChanged(sender As Object, e As EventArgs) Handles Name_TXT.TextChanged
        ' A name made only of spaces still has a length above zero, so it enables saving.
        SaveN_BTN.Enabled = (Name_TXT.Text.Length > 0)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Index 1 is the List tab.
        If TabControl1.SelectedIndex = 1 Then
            Populate_Category()
        End If
    End Sub
End Class
