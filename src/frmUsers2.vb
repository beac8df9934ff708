Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports RPOS.CLS

''' <summary>
''' Manages users and their rights: the master users table and the detail rights table are loaded
''' into DS, joined by the "relation" on u_id, and saved back through DA and then DA2. The rights
''' flags are then copied into acs_users.
''' </summary>
Public Class frmUsers2
 Dim selectcommand As String
 Dim selectcommand2 As String
 Dim command As OleDbCommand

    Dim DA As New OleDb.OleDbDataAdapter
    Dim DA2 As New OleDb.OleDbDataAdapter
    Dim DA3 As New OleDb.OleDbDataAdapter

    Dim Table As DataTable
 Dim Table2 As DataTable
    Dim BS As New BindingSource
    Dim BS2 As New BindingSource

    Dim DS As New DataSet

 Dim Relation As DataRelation
 Private mNewUID As Int64 = 0


#Region "update database"
 ''' <summary>
 ''' Runs before each users row is written. For an insert it copies u_id into u_pk. For inserts and
 ''' updates it rejects a login name that another user already has, marking the row with
 ''' ErrorsOccurred so that OnRowUpdated reports it and skips it.
 ''' </summary>
 Private Sub OnRowUpdating(ByVal sender As Object, ByVal e As OleDbRowUpdatingEventArgs)
     If e.StatementType = StatementType.Insert Then
         e.Row("u_pk") = e.Row("u_id")

         ' Both sides are lowered, so "Admin" and "admin" count as the same login name.
         Dim u_newid As String = "select u_id from acs_users where lower(u_loginname) = ?"
         Using Command1 As New OleDbCommand(u_newid, g_RPSCon)
             Command1.Parameters.AddWithValue("@u_loginname", LCase(e.Row("u_loginname")))

             Using R21 As OleDbDataReader = Command1.ExecuteReader
                 If R21.HasRows Then
                     MsgBox(IIf(g_Lang = "eng", "This login name already exists", "هذا الاسم موجود بالفعل تسجيل الدخول"))
                     e.Status = UpdateStatus.ErrorsOccurred
                 End If

             End Using
         End Using

     End If
     If e.StatementType = StatementType.Update Then
         ' The row's own u_id is excluded, so a user who keeps their own login name is not a
         ' duplicate.
         Dim u_newid As String = "select u_id from acs_users where u_id <> ? and lower(u_loginname) = ?"
         Using Command1 As New OleDbCommand(u_newid, g_RPSCon)
             Command1.Parameters.AddWithValue("@u_id", e.Row("u_id"))
             Command1.Parameters.AddWithValue("@u_loginname", LCase(e.Row("u_loginname")))
             Using R2 As OleDbDataReader = Command1.ExecuteReader
                 If R2.HasRows Then
                     MsgBox(IIf(g_Lang = "eng", "This login name already exists", "هذا الاسم موجود بالفعل تسجيل الدخول"))
                     e.Status = UpdateStatus.ErrorsOccurred
                 End If
             End Using
         End Using
     End If
     If e.StatementType = StatementType.Delete Then
     End If
     If e.StatementType = StatementType.Select Then
     End If
 End Sub
 ''' <summary>
 ''' Runs after each users row is written. On failure it shows the error, keeps it in the row's
 ''' RowError and skips the row so the remaining rows still save. On success it reads the identity
 ''' and confirms the save, once per row.
 ''' </summary>
 Protected Sub OnRowUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

     If e.Status = UpdateStatus.ErrorsOccurred Then
         MessageBox.Show("Error Message: " & e.Errors.Message.ToString & " Source: " & e.Errors.Source.ToString)
         e.Row.RowError = e.Errors.Message
         e.Status = UpdateStatus.SkipCurrentRow
     Else
         Try
             ' @@identity is read on g_RPSCon, the connection the adapter used. A failed read is
             ' ignored, and mNewUID keeps the id that NewUser_BTN_Click gave it.
             Using Cmd As New OleDbCommand("select  @@identity;", g_RPSCon)
                 mNewUID = Cmd.ExecuteScalar()
             End Using
         Catch ex As Exception

         End Try
         MessageBox.Show(IIf(g_Lang = "eng", "Saved", "تم الحفظ"))
     End If
 End Sub
 ''' <summary>
 ''' Runs before each rights row is written. Inserted rights rows are given mNewUID as their user
 ''' id, the value left by the last users row that DA.Update saved.
 ''' </summary>
 Protected Sub OnRowUpdating2(ByVal sender As Object, ByVal e As OleDbRowUpdatingEventArgs)
     If e.StatementType = StatementType.Insert Then

         e.Row("u_id") = mNewUID
     End If
     If e.StatementType = StatementType.Update Then
     End If
     If e.StatementType = StatementType.Delete Then
     End If
     If e.StatementType = StatementType.Select Then
     End If
 End Sub
 ''' <summary>
 ''' Error handling for rights rows, the same as OnRowUpdated but with no identity read and no
 ''' message on success.
 ''' </summary>
 Protected Shared Sub OnRowUpdated2(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

     If e.Status = UpdateStatus.ErrorsOccurred Then
         MessageBox.Show("Error Message: " & e.Errors.Message.ToString & " Source: " & e.Errors.Source.ToString)
         e.Row.RowError = e.Errors.Message
         e.Status = UpdateStatus.SkipCurrentRow
     Else
     End If
 End Sub
#End Region

#Region "Buttons"
 ''' <summary>
 ''' Saves the users and rights tables, then copies each right's ur_value into the matching u_flag
 ''' column of its user. Any exception leaves typed passwords in place for another try.
 ''' </summary>
 Private Sub btnSave_Click_1(sender As Object, e As EventArgs) Handles btnSave.Click
     ' Maps each row whose password gets hashed to the text that was typed, so the catch block can
     ' put it back.
     Dim typed As New Dictionary(Of DataRow, Object)
     Try
         BS.EndEdit()
         ' the login compares myMD5 of the typed password: keep new and changed passwords that way
         For Each r As DataRow In DS.Tables("master").Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
             ' Only new rows, or rows whose password differs from the loaded value, are hashed. A
             ' row whose name changed but whose password did not keeps its stored hash and is not
             ' hashed twice.
             If r.RowState = DataRowState.Added OrElse Not r("u_password").Equals(r("u_password", DataRowVersion.Original)) Then typed(r) = r("u_password") : r("u_password") = myMD5(r("u_password").ToString)
         Next
         ' Users go first because OnRowUpdated sets the mNewUID that OnRowUpdating2 needs for the
         ' rights inserts.
         DA.Update(DS.Tables("master"))
         DA2.Update(DS.Tables("detail"))
         ' the sale screen reads a user's rights as acs_users.u_flagN, N the right's acs_objects.o_tag
         Dim tags As New DataTable
         Using tagDA As New OleDbDataAdapter("select o_id, o_tag from acs_objects", g_RPSCon)
             tagDA.Fill(tags)
         End Using
         ' Every rights row is written to the flags, changed or not, so the flags are rewritten
         ' for every user on each save.
         For Each r As DataRow In DS.Tables("detail").Rows
             Dim o() As DataRow = tags.Select("o_id = " & Val(r("or_id").ToString))
             ' A right whose object is not found in acs_objects gets tag 0.
             Dim tag As Integer = If(o.Length = 0, 0, Val(o(0)("o_tag").ToString))
             ' Only tags 1 to 30 name a flag column. For example, tag 7 updates u_flag7, while 0
             ' or 31 are skipped.
             If tag < 1 Or tag > 30 Then Continue For
             Using flagCmd As New OleDbCommand("update acs_users set u_flag" & tag & " = ? where u_id = ?", g_RPSCon)
                 ' A null or false ur_value stores 0, and a true one stores 1.
                 flagCmd.Parameters.AddWithValue("?", If(Not IsDBNull(r("ur_value")) AndAlso CBool(r("ur_value")), 1, 0))
                 flagCmd.Parameters.AddWithValue("?", r("u_id"))
                 flagCmd.ExecuteNonQuery()
             End Using
         Next
          
     Catch ex As Exception
         ' a row left unsaved gets its password back as typed, so that the next save hashes it once
         For Each t In typed
             ' Rows that DA.Update accepted are now Unchanged and keep their hash. Only rows still
             ' pending get their typed password back.
             If t.Key.RowState <> DataRowState.Unchanged Then t.Key("u_password") = t.Value
         Next
         MsgBox(IIf(g_Lang = "eng", "Not Saved successfully", "لا المحفوظة بنجاح"))
     End Try
 End Sub

 ''' <summary>
 ''' Exceptions from closing or disposing the form are ignored.
 ''' </summary>
 Private Sub btnExit_Click_1(sender As Object, e As EventArgs) Handles btnExit.Click
     Try
         Me.Close()
         Me.Dispose()
     Catch ex As Exception

     End Try
 End Sub


#End Region

 ''' <summary>
 ''' The rights grid shows the current user's rights through the relation. It is bound again at
 ''' each move: Mono's grid does not follow BS's "relation" member or a child BindingSource.
 ''' </summary>
 Private Sub BS_CurrentChanged(sender As Object, e As EventArgs)
     If BS.Current IsNot Nothing Then URights_DGV.DataSource = CType(BS.Current, DataRowView).CreateChildView("relation")
 End Sub

 ''' <summary>The rights column shows the right's name from its list (Mono's combo cell would paint the id).</summary>
 Private Sub URights_DGV_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles URights_DGV.CellFormatting
     ' Only combo box columns are formatted. Null values are left to the grid.
     Dim CB1 = TryCast(URights_DGV.Columns(e.ColumnIndex), DataGridViewComboBoxColumn)
     If CB1 Is Nothing OrElse IsDBNull(e.Value) OrElse e.Value Is Nothing Then Exit Sub
     ' The lookup uses the object table loaded in frmUsers2_Load, so the shown name follows the
     ' language chosen at load time.
     Dim o() As DataRow = CType(CB1.DataSource, DataTable).Select("o_id = " & Val(e.Value.ToString))
     If o.Length > 0 Then e.Value = o(0)("o_Name").ToString : e.FormattingApplied = True
 End Sub

#Region "Set Language"
 ''' <summary>
 ''' Sets the captions for g_Lang. The Arabic branch leaves the rights grid's header as
 ''' frmUsers2_Load set it.
 ''' </summary>
 Private Sub SetLang(p_Lang As String)
     If p_Lang = "eng" Then
         Me.Text = "Users"

         Label1.Text = "ID"
         Label2.Text = "User Name"
         Label3.Text = "Login Name"
         Label4.Text = "Password"
         Label5.Text = "Note"

         U_EnabledCheckBox.Text = "Enabled"

         ' Column 2 is the UR_Value check box column added in frmUsers2_Load.
         URights_DGV.Columns(2).HeaderText = "Enabled"

         NewUser_BTN.Text = "Add new user"
         btnSave.Text = "Save"
         btnExit.Text = "Close"

     Else
         Me.Text = "مستخدمين"

         Label1.Text = "ID"
         Label2.Text = "اسم المستخدم"
         Label3.Text = "اسم الدخول"
         Label4.Text = "الرمز السري"
         Label5.Text = "ملاحظة"

         U_EnabledCheckBox.Text = "تمكين"

         NewUser_BTN.Text = "إضافة مستخدم جديد"
         btnSave.Text = "حفظ"
         btnExit.Text = "أغلق"
     End If
 End Sub
#End Region

 ''' <summary>
 ''' Loads the object and store lists and the users and rights tables, builds the relation and
 ''' bindings, and sets up the rights grid. SetLang runs even if loading failed.
 ''' </summary>
 Private Sub frmUsers2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
     Try


      ' The English or Arabic name column is aliased to o_Name, so the combo column and
      ' CellFormatting read one column name for both languages.
      Dim Command2 As New OleDbCommand("Select o_ID, o_NAME" & IIf(g_Lang = "eng", "", "A") & " as o_Name FROM ACS_Objects", g_RPSCon)
      Dim ds1 As New DataSet
      DA3 = New OleDbDataAdapter(Command2)
      DA3.Fill(ds1, "ACS_Objects")
      ' STORE combo box
      Dim CMD5 As New OleDbCommand("Select STORE_ID, STORE_NAME FROM RPS_Store", g_RPSCon)
      Dim ds5 As New DataSet
      ' DA briefly loads the stores here and is replaced below, so only the users adapter is used
      ' by the save.
      DA = New OleDbDataAdapter(CMD5)
      DA.Fill(ds5, "rps_Store")

      With Store_IDCOMOBOBOX
          .DataSource = ds5.Tables("rps_Store")
          .DisplayMember = "Store_Name"
          .ValueMember = "Store_id"

          'along with & relation
      End With
      ' bring data
      selectcommand = "select u_id, u_pk, u_name, u_loginname, u_enabled, u_password, u_notes, Store_ID, u_datefrom, u_dateto " &
                  " from  " & "acs_Users"
      selectcommand2 = "select ur_id, U_ID, u_pk, OR_ID, " &
      " UR_Value,  ur_value2, ur_value3, ur_value4, ur_value5 from " & "acs_UserRights"

      DA = New OleDbDataAdapter(selectcommand, g_RPSCon)
      ' Builds insert, update and delete commands for DA from its select statement.
      Dim Builder As New OleDbCommandBuilder(DA)
      AddHandler DA.RowUpdating, AddressOf OnRowUpdating
      AddHandler DA.RowUpdated, AddressOf OnRowUpdated
      DA.Fill(DS, "master")
      DA2 = New OleDbDataAdapter(selectcommand2, g_RPSCon)
      DA2.Fill(DS, "detail")
      Dim Builder2 As New OleDbCommandBuilder(DA2)
      AddHandler DA2.RowUpdating, AddressOf OnRowUpdating2
      AddHandler DA2.RowUpdated, AddressOf OnRowUpdated2
      ' set relation to connect left table with right tabele
      Dim DCParent As DataColumn = DS.Tables("master").Columns("U_id")
      Dim DCChild As DataColumn = DS.Tables("detail").Columns("U_id")
      ' The relation's parent is the users' u_id and its child is the rights rows' u_id.
      ' BS_CurrentChanged and the child view depend on the name "relation".
      Dim Relation As New DataRelation("relation", DCParent, DCChild)
      DS.Relations.Add(Relation)

      ' Rights rows whose u_id has no user row, or duplicate u_id values, do not raise constraint
      ' errors.
      DS.EnforceConstraints = False
      BS.DataSource = DS.Tables("master")
      Users_BN.BindingSource = BS

      '3# connect data to all form control
      ' 3-1# textBox
      U_IDTextBox.DataBindings.Add("Text", BS, "u_id", True)
      U_NameTextBox.DataBindings.Add("text", BS, "u_name", True)
      U_LoginNameTextBox.DataBindings.Add("Text", BS, "u_LoginName", True)
      U_EnabledCheckBox.DataBindings.Add("CHECKED", BS, "u_Enabled", True)
      U_PasswordTextBox.DataBindings.Add("text", BS, "u_Password", True)
      U_NotesTextBox.DataBindings.Add("text", BS, "u_Notes", True)
      Store_IDCOMOBOBOX.DataBindings.Add("SelectedValue", BS, "Store_ID", True)


      ' 3-4# datatGridView Propreties
      With URights_DGV
          .AutoGenerateColumns = False
          ' The handler is attached after BS already has a current row, so it is called once by
          ' hand to show the first user's rights.
          AddHandler BS.CurrentChanged, AddressOf BS_CurrentChanged
          BS_CurrentChanged(BS, EventArgs.Empty)
          ' Column order fixes the indexes used below and in SetLang: 0 is the hidden u_id, 1 the
          ' right, 2 UR_Value, and 3 to 6 the extra values.
          .Columns.Add("u_id", "u_id")
          .Columns(0).DataPropertyName = "u_id"
          .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
          Dim CB1 As New DataGridViewComboBoxColumn
          CB1.HeaderText = "OR_ID"
          CB1.DataPropertyName = "or_id"
          CB1.DataSource = ds1.Tables("ACS_Objects")
          CB1.DisplayMember = "O_Name"
          CB1.ValueMember = "O_id"
          CB1.ReadOnly = True ' a row's right is fixed (one row a right); Mono's combo cell can't store a choice
          .Columns.Add(CB1)

          Dim Cb2 As New DataGridViewCheckBoxColumn
          Cb2.HeaderText = IIf(g_Lang = "eng", "Active", "نشط")
          Cb2.DataPropertyName = "UR_Value"
          .Columns.Add(Cb2)
          .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

          Dim cboxcolumn5 As New DataGridViewCheckBoxColumn
          cboxcolumn5.HeaderText = IIf(g_Lang = "eng", "Extra 1", "إضافي 1")
          cboxcolumn5.DataPropertyName = "UR_Value2"
          .Columns.Add(cboxcolumn5)
          .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

          Dim cboxcolumn6 As New DataGridViewCheckBoxColumn
          cboxcolumn6.HeaderText = IIf(g_Lang = "eng", "Extra 2", "إضافي 2")
          cboxcolumn6.DataPropertyName = "UR_Value3"
          .Columns.Add(cboxcolumn6)
          .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

          Dim cboxcolumn7 As New DataGridViewCheckBoxColumn
          cboxcolumn7.HeaderText = IIf(g_Lang = "eng", "Extra 3", "إضافي 3")
          cboxcolumn7.DataPropertyName = "UR_Value4"
          .Columns.Add(cboxcolumn7)
          .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

          Dim cboxcolumn8 As New DataGridViewCheckBoxColumn
          cboxcolumn8.HeaderText = IIf(g_Lang = "eng", "Extra 4", "إضافي 4")
          cboxcolumn8.DataPropertyName = "UR_Value5"
          .Columns.Add(cboxcolumn8)
          .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

          .RowHeadersVisible = False
          .SelectionMode = DataGridViewSelectionMode.FullRowSelect
          .MultiSelect = False
          .Columns("u_id").Visible = False
          ' Column 1 takes the spare width through Fill and shows no header in either language.
          .Columns(1).Width = 500
          .Columns(1).HeaderText = IIf(g_Lang = "eng", "", "")
          .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
          .Columns(2).Width = 80
          .Columns(2).HeaderText = IIf(g_Lang = "eng", "Enabled", "تمكين")

      End With

     Catch ex As Exception
         MsgBox(ex.Message)
     End Try
     Try
         SetLang(g_Lang)
     Catch ex As Exception

     End Try
 End Sub

 ''' <summary>
 ''' Adds a user row with a new id, default dates, the first store and enabled set. It then adds one
 ''' rights row for each active object. Errors are ignored.
 ''' </summary>
 Private Sub NewUser_BTN_Click(sender As Object, e As EventArgs) Handles NewUser_BTN.Click

     Try

         BS.AddNew()
         BS.MoveLast() ' the new row is the current one (Mono's BindingSource.AddNew leaves the position)
         ' a new user's id (its rights rows carry it) and an open login date window
         mNewUID = Math.Max(Val(DS.Tables("master").Compute("max(u_id)", "").ToString), Val(DS.Tables("master").Compute("max(u_pk)", "").ToString)) + 1 ' OnRowUpdating stores it as u_pk too
         CType(BS.Current, DataRowView)("u_id") = mNewUID
         CType(BS.Current, DataRowView)("u_datefrom") = Today
         ' The login window opens today and ends at the latest date DateTime can hold.
         CType(BS.Current, DataRowView)("u_dateto") = Date.MaxValue.Date
         ' Gives 0 when stores exist and -1 when there are none.
         Store_IDCOMOBOBOX.SelectedIndex = Math.Min(0, Store_IDCOMOBOBOX.Items.Count - 1) ' none (-1) while there is no store
         ' Unchecking and then checking makes the check box change, so its binding writes True
         ' into the new row.
         U_EnabledCheckBox.Checked = False
         U_EnabledCheckBox.Checked = True
         If g_Lang = "eng" Then
             ' Only active objects get a rights row, ordered by their name in the current
             ' language.
             mQ = "select o_id, o_name from acs_objects where o_active = 1 order by 2"
         Else
             mQ = "select o_id, o_namea from acs_objects where o_active =1 order by 2"
         End If
         Using cmd As New OleDbCommand(mQ, g_RPSCon)


             Dim reader As OleDbDataReader = cmd.ExecuteReader()

             If reader.HasRows Then

                 Dim ROW As DataRow

                 While reader.Read()

                     ' Tables(1) is "detail". Items 1 and 3 are U_ID and OR_ID in the order of
                     ' selectcommand2.
                     ROW = DS.Tables(1).NewRow
                     ROW(1) = mNewUID
                     ROW(3) = reader.Item(0)
                     DS.Tables(1).Rows.Add(ROW)

                 End While
                 reader.Close()

             End If
             BS.EndEdit() ' the new user row joins the table, so the grid shows its rights rows


         End Using

     Catch ex As Exception

     End Try
 End Sub



End Class
