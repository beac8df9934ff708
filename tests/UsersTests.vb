Imports System.Reflection

''' <summary>
''' Users and rights (frmUsers2), the login screen's helpers and the SQL Server tools, run through
''' the program's own forms.
''' </summary>
Public Class UsersTests

    ''' <summary>
    ''' Last() picks the most recently opened login form and throws if none is open, so every test
    ''' calls EnsureStarted before using it.
    ''' </summary>
    Private Shared Function LoginScreen() As LoginForm1
        Return Application.OpenForms.OfType(Of LoginForm1)().Last()
    End Function

    ''' <summary>A local user as frmUsers2 or Download_user leaves it, with one rights row.</summary>
    Private Shared Sub AddLocalUser(login As String, id As Integer, pass As String, enabled As Integer, fromDate As Date, toDate As Date)
        ' The login doubles as the display name, and the password is stored as myMD5 of the plain
        ' text, the same form the users form writes (checked at 80).
        LocalScalar("insert into acs_users (u_id, u_loginname, u_name, u_password, u_enabled, u_datefrom, u_dateto) values (?, ?, ?, ?, ?, ?, ?)",
                    id, login, login, myMD5(pass), enabled, fromDate, toDate)
        ' This gives the user exactly one rights row, for object 1 with value 1, so a user added
        ' here shows a single row in the rights grid.
        LocalScalar("insert into acs_userrights (u_id, or_id, ur_value) values (?, 1, 1)", id)
    End Sub

    Private Shared Sub DropLocalUser(login As String)
        ' Rights go first because the subquery finds the u_id through acs_users; deleting the user
        ' first would leave its rights rows behind with nothing to match them.
        LocalScalar("delete from acs_userrights where u_id in (select u_id from acs_users where u_loginname = ?)", login)
        LocalScalar("delete from acs_users where u_loginname = ?", login)
    End Sub

    ''' <summary>A control of a form by its name (the SQL tools' controls are private).</summary>
    Private Shared Function Ctl(f As Form, name As String) As Control
        ' Find searches nested containers too; Single throws if the name matches no control or
        ' more than one, so a renamed control fails the test here.
        Return f.Controls.Find(name, True).Single()
    End Function

    <Fact>
    Public Sub UserAddedInTheUsersFormLogsInWithTheRightsGivenThere()
        EnsureStarted()
        ' saveSale and saleReturn are or_id values; TickAndSave matches them against the rights
        ' grid's column 1 values.
        Const user = "h12user", pass = "h12pass", saveSale = 10, saleReturn = 3
        Try
            ' the login screen's "Username" caption opens the users form
            Dim objects = CInt(LocalScalar("select count(*) from acs_objects where o_active = 1"))
            ' The names are sorted by o_name and joined with '|' to compare, as one string, with
            ' the grid's displayed names.
            Dim names = CStr(LocalScalar("select group_concat(o_name, '|') from (select o_name from acs_objects where o_active = 1 order by 1)"))
            ' A second user gives the navigator another record, so the test can see the rights
            ' grid switch between users.
            AddLocalUser("h12other", 64024, "1234", 1, Today, Today)
            ' Opening the users form from the login screen must raise no message box.
            Dim opening = MessagesDuring(Sub() OnUi(Sub() Raise(LoginScreen(), "UserName_LBL_Click")))
            Assert.Empty(opening)
            Dim newId = 0
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     Dim f = OpenForm(Of frmUsers2)()
                                                     Assert.Equal("Enabled", f.URights_DGV.Columns(2).HeaderText)
                                                     Assert.Equal("Add new user", f.NewUser_BTN.Text)
                                                     ' the rights grid follows the current user
                                                     f.BindingNavigatorMoveFirstItem.PerformClick()
                                                     ' The loop stops on the record inserted at 39.
                                                     While f.U_LoginNameTextBox.Text <> "h12other"
                                                         f.BindingNavigatorMoveNextItem.PerformClick()
                                                     End While
                                                     ' While h12other is current, the grid holds only its
                                                     ' one rights row from AddLocalUser.
                                                     Assert.Equal({64024}, GridUserIds(f))
                                                     f.NewUser_BTN.PerformClick()
                                                     ' The id shown for the unsaved new user is the one
                                                     ' later found in acs_users (79).
                                                     newId = CInt(f.U_IDTextBox.Text)
                                                     Assert.Equal(Enumerable.Repeat(newId, objects), GridUserIds(f))
                                                     ' each right by its name, in the order stored
                                                     Assert.Equal(names, String.Join("|", f.URights_DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).FormattedValue)))
                                                     ' from the new user's 7th right to the user before it, with one, and back
                                                     f.URights_DGV.CurrentCell = f.URights_DGV.Rows(6).Cells(1)
                                                     ' Moving back while a cell of the 7th row is current
                                                     ' must still switch the grid to h12other's single
                                                     ' row; Rows(6) needs at least seven active objects.
                                                     f.BindingNavigatorMovePreviousItem.PerformClick()
                                                     Assert.Equal({64024}, GridUserIds(f))
                                                     ' The unsaved new user is the last record, so
                                                     ' MoveLast brings its full set of rights back into
                                                     ' the grid.
                                                     f.BindingNavigatorMoveLastItem.PerformClick()
                                                     Assert.Equal(Enumerable.Repeat(newId, objects), GridUserIds(f))
                                                 End Sub))
            ' Browsing between users must raise no message.
            Assert.Empty(msgs)
            msgs = MessagesDuring(Sub() OnUi(Sub()
                                                 Dim f = OpenForm(Of frmUsers2)()
                                                 f.U_NameTextBox.Text = "H12 User"
                                                 f.U_LoginNameTextBox.Text = user
                                                 f.U_PasswordTextBox.Text = pass
                                                 ' what leaving each box does: its binding writes the text into the row
                                                 For Each box In {f.U_NameTextBox, f.U_LoginNameTextBox, f.U_PasswordTextBox}
                                                     box.DataBindings(0).WriteValue()
                                                 Next
                                                 ' Ticks or_id 10 for the new user, then saves.
                                                 TickAndSave(f, saveSale)
                                             End Sub))
            Assert.Equal({"Saved"}, msgs)
            Dim id = CInt(LocalScalar("select u_id from acs_users where u_loginname = ?", user))
            Assert.Equal(newId, id)
            Assert.Equal(myMD5(pass), CStr(LocalScalar("select u_password from acs_users where u_loginname = ?", user)))
            Assert.Equal(objects, CInt(LocalScalar("select count(*) from acs_userrights where u_id = ?", id)))
            ' Only or_id 10 has ur_value 1, so group_concat gives "10".
            Assert.Equal(CStr(saveSale), CStr(LocalScalar("select group_concat(or_id) from acs_userrights where u_id = ? and ur_value = 1", id)))
            ' a second save, with "Sale Return" ticked too
            msgs = MessagesDuring(Sub() OnUi(Sub() TickAndSave(OpenForm(Of frmUsers2)(), saleReturn)))
            ' Unlike the first save, saving again over the already saved user raises no message.
            Assert.Empty(msgs)
            ' Sorting by or_id makes the result "3,10" whatever order the rows were written in.
            Assert.Equal(saleReturn & "," & saveSale, CStr(LocalScalar("select group_concat(or_id) from (select or_id from acs_userrights where u_id = ? and ur_value = 1 order by or_id)", id)))
            OnUi(Sub() OpenForm(Of frmUsers2)().btnExit.PerformClick())

            ' LogIn returns the sale screen on success and Nothing when refused (see the date and
            ' enabled test).
            Dim sale = LogIn(user, pass)
            Assert.NotNull(sale)
            Assert.Equal(user, g_User_LoginName)
            ' g_User_Id is a UShort, so the id is converted; ids here must stay within 0 to 65535.
            Assert.Equal(CUShort(id), g_User_Id)
            ' the sale screen shows Save and Sale Return, both ticked
            Assert.Equal({True, True}, OnUi(Function() {sale.Save_BTN.Visible, sale.SaleReturn_BTN.Visible}))
            OnUi(Sub() sale.Close())
        Finally
            ' ?. covers the case where the form has already been closed by Exit.
            OnUi(Sub() OpenForm(Of frmUsers2)()?.Close())
            DropLocalUser(user)
            DropLocalUser("h12other")
        End Try
    End Sub

    ''' <summary>Ticks a right in the rights grid (its name, its cell, then the space bar), then presses Save.</summary>
    Private Shared Sub TickAndSave(f As frmUsers2, right As Integer)
        Dim g = f.URights_DGV
        ' The grid needs focus for the simulated key to act as a real key press would.
        g.Select()
        ' Column 1 holds the object's or_id as its value and shows its name as FormattedValue
        ' (compare 57), so the row is found by id.
        Dim row = g.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells(1).Value) = right)
        g.CurrentCell = row.Cells(1)
        ' Editing starts on the name cell and the current cell then moves to the Enabled cell, the
        ' path a user's clicks take.
        g.BeginEdit(True)
        g.CurrentCell = row.Cells(2)
        ' ProcessDataGridViewKey is not public, so it is called through reflection; Space on a
        ' check box cell toggles it.
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {New KeyEventArgs(Keys.Space)})
        ' Focus leaves the grid before the click, as it would when the user clicks Save.
        f.btnSave.Select()
        f.btnSave.PerformClick()
    End Sub

    Private Shared Function GridUserIds(f As frmUsers2) As List(Of Integer)
        ' Each row's u_id comes from its bound DataRowView, showing whose rights the grid holds.
        Return f.URights_DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(CType(r.DataBoundItem, DataRowView)("u_id"))).ToList()
    End Function

    <Fact>
    Public Sub UsersFormRefusesALoginNameThatExistsAndSavesItCorrected()
        EnsureStarted()
        Try
            ' This existing user's name differs only in case from the name tried at 129.
            AddLocalUser("h12dup", 64026, "1234", 1, Today, Today)
            OnUi(Sub() Raise(LoginScreen(), "UserName_LBL_Click"))
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     Dim f = OpenForm(Of frmUsers2)()
                                                     f.NewUser_BTN.PerformClick()
                                                     f.U_LoginNameTextBox.Text = "H12Dup"
                                                     f.U_PasswordTextBox.Text = "5678"
                                                     f.U_LoginNameTextBox.DataBindings(0).WriteValue()
                                                     f.U_PasswordTextBox.DataBindings(0).WriteValue()
                                                     f.btnSave.PerformClick()
                                                 End Sub))
            ' A case-only duplicate is refused, with both messages in this order.
            Assert.Equal({"This login name already exists", "Not Saved successfully"}, msgs)
            ' Comparing lower-cased names shows no second user slipped in under a different case.
            Assert.Equal(1, CInt(LocalScalar("select count(*) from acs_users where lower(u_loginname) = 'h12dup'")))
            ' the name corrected and saved again: the password is stored hashed once, and logs in
            msgs = MessagesDuring(Sub() OnUi(Sub()
                                                 Dim f = OpenForm(Of frmUsers2)()
                                                 ' The second block edits the record left unsaved by
                                                 ' the refused save.
                                                 f.U_LoginNameTextBox.Text = "h12dup2"
                                                 f.U_LoginNameTextBox.DataBindings(0).WriteValue()
                                                 f.btnSave.PerformClick()
                                                 f.Close()
                                             End Sub))
            Assert.Equal({"Saved"}, msgs)
            ' A successful login with the original plain password shows the stored hash matches
            ' myMD5 of it.
            Assert.NotNull(LogIn("h12dup2", "5678"))
        Finally
            OnUi(Sub() OpenForm(Of frmUsers2)()?.Close())
            DropLocalUser("h12dup")
            DropLocalUser("h12dup2")
        End Try
    End Sub

    <Fact>
    Public Sub LoginKeepsToTheUsersDateWindowAndEnabledFlag()
        EnsureStarted()
        Try
            ' Enabled, but its date window ended yesterday.
            AddLocalUser("h12old", 64021, "1234", 1, Today.AddYears(-2), Today.AddDays(-1))
            ' Disabled, though its date window spans today.
            AddLocalUser("h12off", 64022, "1234", 0, Today.AddYears(-2), Today.AddYears(2))
            Dim shown As PurchaseFRM = Nothing
            Dim msgs = MessagesDuring(Sub() shown = LogIn("h12old", "1234"))
            Assert.Null(shown)
            ' Only the start of the message is checked, since it goes on with the window's dates.
            Assert.Contains(msgs, Function(m) m.StartsWith("User: Date must be between"))
            msgs = MessagesDuring(Sub() shown = LogIn("h12off", "1234"))
            Assert.Null(shown)
            Assert.Contains("User is disabled", msgs)
        Finally
            DropLocalUser("h12old")
            DropLocalUser("h12off")
        End Try
    End Sub

    <Fact>
    Public Sub UserDeletedFromTheLoginListTakesItsRightsAlong()
        EnsureStarted()
        Try
            AddLocalUser("h12del", 64023, "1234", 1, Today, Today)
            OnUi(Sub()
                     Dim f = LoginScreen()
                     Raise(f, "Populate_UserList")
                     Raise(f, "UserBackPIC_Click")
                     ' Selecting the name in the list copies it into the username box, which the
                     ' delete then acts on.
                     f.Users_LST.SelectedItem = "h12del"
                     Assert.Equal("h12del", f.UsernameTextBox.Text)
                     Raise(f, "DelUserLBL_Click")
                     Raise(f, "UserBackPIC_Click")
                     ' After the delete and the list raised again, the name is gone from it.
                     Assert.DoesNotContain("h12del", f.Users_LST.Items.Cast(Of Object).Select(Function(x) CStr(x)))
                 End Sub)
            Assert.Equal(0, CInt(LocalScalar("select count(*) from acs_users where u_loginname = 'h12del'")))
            ' The user's rights rows are deleted along with the user.
            Assert.Equal(0, CInt(LocalScalar("select count(*) from acs_userrights where u_id = 64023")))
        Finally
            DropLocalUser("h12del")
        End Try
    End Sub

    <Fact>
    Public Sub KeypadAndLanguageButtonsWorkOnTheLoginScreen()
        EnsureStarted()
        Try
            OnUi(Sub()
                     Dim f = LoginScreen()
                     ' The login screen may be hidden after an earlier log-in, so it is shown
                     ' before its handlers are raised.
                     If Not f.Visible Then f.Show()
                     ' Raising GotFocus points the keypad at the password box.
                     Raise(f, "PasswordTextBox_GotFocus")
                     f.PasswordTextBox.Text = ""
                     ' Keypad digits append in the order pressed, giving "42".
                     f.btn4NKP.PerformClick() : f.btn2NKP.PerformClick()
                     Assert.Equal("42", f.PasswordTextBox.Text)
                     f.btnCLRNKP.PerformClick()
                     Assert.Equal("", f.PasswordTextBox.Text)

                     Raise(f, "ArabicPIC_Click")
                     Assert.Equal("اسم المستخدم", f.UserName_LBL.Text)
                     Assert.Equal(RightToLeft.Yes, f.RightToLeft)
                     ' The chosen language is written to the application settings as well as the
                     ' screen.
                     Assert.Equal("ar", Global.RPOS.My.MySettings.Default.Lang)
                     Raise(f, "EnglishPIC_Click")
                     Assert.Equal("Username", f.UserName_LBL.Text)
                     ' the Urdu picture (hidden by default) sets "ur", shown as Arabic
                     GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.UrduPIC, {EventArgs.Empty})
                     Assert.Equal("ur", g_Lang)
                     Assert.Equal("اسم المستخدم", f.UserName_LBL.Text)
                 End Sub)
        Finally
            ' English is restored even if an assertion failed, so later tests see English
            ' captions.
            OnUi(Sub() Raise(LoginScreen(), "EnglishPIC_Click"))
        End Try
        ' The English picture sets g_Lang to "eng".
        Assert.Equal("eng", g_Lang)
    End Sub

    <Fact>
    Public Sub SqlServerToolsRunUpToTheServerAndReportItsAbsence()
        EnsureStarted()
        ' Address and port in SQL Server's "host,port" form; the test expects no server to answer
        ' there.
        Const server = "127.0.0.1,1"
        ' The connection string setting is saved and restored in Finally, since
        ' frmConnectionString overwrites it.
        Dim saved = Global.RPOS.My.MySettings.Default.RPOSDBConnStr
        Try
            ' frmConnString: build, test, create and execute against a server that does not answer
            Dim msgs = MessagesDuring(Sub() OnUi(Sub()
                                                     Dim f As New frmConnString
                                                     f.Show()
                                                     CType(Ctl(f, "btnRefreshServers"), Button).PerformClick()
                                                     Ctl(f, "cmbServerName").Text = server
                                                     Ctl(f, "cmbDatabase").Text = "rposdb"
                                                     ' Button1 builds the connection string from the
                                                     ' server and database boxes, checked at 240 and 241.
                                                     CType(Ctl(f, "Button1"), Button).PerformClick()
                                                     Assert.Contains("Data Source=" & server, Ctl(f, "ConnString_TXT").Text)
                                                     Assert.Contains("Initial Catalog=rposdb", Ctl(f, "ConnString_TXT").Text)
                                                     CType(Ctl(f, "TestButton"), Button).PerformClick()
                                                     Ctl(f, "DBCreate_TXT").Text = "h12db"
                                                     CType(Ctl(f, "DBCreate_BTN"), Button).PerformClick()
                                                     CType(Ctl(f, "TabControl1"), TabControl).SelectedIndex = 1
                                                     Ctl(f, "ExecuteCommand_TXT").Text = "select 1"
                                                     CType(Ctl(f, "Execute_BTN"), Button).PerformClick()
                                                     f.Close()
                                                 End Sub))
            ' Three messages are expected from test, create and execute; the second is the create
            ' failure.
            Assert.Equal(3, msgs.Count)
            Assert.DoesNotContain("Connection Succeeded", msgs)
            Assert.StartsWith("Could not create database.", msgs(1))
            Assert.DoesNotContain("Command completed", msgs)

            ' frmConnectionString: the string is kept in the setting; the local database stays open
            msgs = MessagesDuring(Sub() OnUi(Sub()
                                                 Dim f As New frmConnectionString
                                                 f.Show()
                                                 Ctl(f, "cmbServerName").Text = server
                                                 Ctl(f, "cmbDatabase").Text = "rposdb"
                                                 CType(Ctl(f, "ckBoxIntegratedSecurity"), CheckBox).Checked = True
                                                 CType(Ctl(f, "btnSave"), Button).PerformClick()
                                             End Sub))
            ' The one message is the connection string itself, which must match the saved setting.
            Assert.Single(msgs)
            Assert.Equal(msgs(0), Global.RPOS.My.MySettings.Default.RPOSDBConnStr)
            Assert.Contains("Data Source=" & server, Global.RPOS.My.MySettings.Default.RPOSDBConnStr)
            ' Saving a server string must not close the program's local database connection.
            Assert.Equal(ConnectionState.Open, g_RPSCon.State)
            ' Exactly one i_whousepc row exists for this machine after the save.
            Assert.Equal(1, CInt(LocalScalar("select count(*) from i_whousepc where whpc_name = ?", Environment.MachineName)))
        Finally
            Global.RPOS.My.MySettings.Default.RPOSDBConnStr = saved
            ' Save persists the restored value so the changed string does not outlive the test.
            Global.RPOS.My.MySettings.Default.Save()
            OnUi(Sub()
                     ' ToArray copies the matching forms first, because closing them changes
                     ' OpenForms during the loop.
                     For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is frmConnString OrElse TypeOf x Is frmConnectionString).ToArray()
                         f.Close()
                     Next
                 End Sub)
        End Try
    End Sub
End Class
