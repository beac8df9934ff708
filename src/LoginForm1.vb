''' <summary>
''' Serves as the start-up login window. On load it looks up this computer's name in i_whousepc,
''' copies the matching active row into the global store, company and upload-interval settings, and
''' starts the uploader timer. It then fills the user list and applies the saved language and the
''' theme images. The on-screen keypad writes into whichever box mFocused names. OkClick checks the
''' user name and the MD5 of the password against acs_users, then hides this form and shows
''' PurchaseFRM. Load has to finish before OkClick runs, because it sets mOnline and the g_ company
''' and store globals that later screens read.
''' </summary>
Public Class LoginForm1
    ''' <summary>
    ''' Holds "Name" or "Password". The two GotFocus handlers set it, and the keypad and Clear
    ''' handlers read it to pick the text box that gets the input. Any value other than "Name"
    ''' routes input to the password box.
    ''' </summary>
    Private mFocused As String = "Name"
    Private myCMD As New MySql.Data.MySqlClient.MySqlCommand
    Private myAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter
    Private myDS As New DataSet
    ''' <summary>
    ''' Set only from My.Settings.Online = 1 during Load. OkClick uses it to decide whether to call
    ''' Download_Info and whether the one-time-login deletion may run.
    ''' </summary>
    Private mOnline As Boolean = False
    ''' <summary>
    ''' Becomes True only when Load finds a configuration row for this PC with whpc_active = 1.
    ''' </summary>
    Private mPcAuthenticated As Boolean = False

    ''' <summary>
    ''' Put in front of every file name SetTheme loads, so Login_back.png is read as
    ''' theme\T2_Login_back.png under the startup folder.
    ''' </summary>
    Private mThemePrefix As String = "T2_"
    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles Me.Load

        WriteLog("Entering Login_load")
        ' Reset to 0 first, so the uploader timer stays disabled when no active row is found or
        ' the lookup throws.
        g_UploadInterval = 0
        Try
            Upload_PCInfo()
            ' Top 1 with order by wh_id takes the row with the lowest wh_id for this PC name.
            ' Appending "" turns a Nothing name into an empty string before it is bound.
            Using mCom As New Data.OleDb.OleDbCommand("select top 1 * from i_whousepc where whpc_name=? order by wh_id", g_RPSCon)
                mCom.Parameters.AddWithValue("@whpc_name", PC_GetHWInfo("pcname") & "")
                WriteLog("loginload:1:" & mCom.CommandText)
                Using rdr As Data.OleDb.OleDbDataReader = mCom.ExecuteReader
                    WriteLog("loginload:2:")
                    ' With no row for this PC the form closes and Load stops. A row that exists
                    ' but is not active falls through, and OK is not made visible here.
                    If rdr.HasRows Then
                        WriteLog("loginload:3:")
                        Do While rdr.Read
                            WriteLog("loginload:4:")
                            ' The top 1 query means this loop body runs at most once.
                            If rdr("whpc_active") = 1 Then
                                WriteLog("loginload:5:whpc_docprefix:" & rdr("whpc_docprefix").ToString)
                                g_Cmp_ID = rdr("cmp_id")
                                g_Store_ID = rdr("wh_id")
                                g_FbrLocalURL = rdr("whpc_FbrURL").ToString
                                g_FbrPosId = rdr("whpc_fbrposid").ToString
                                g_FbrUSIN = rdr("whpc_FbrUSIN").ToString
                                g_CmpShortName = rdr("cmp_shortname").ToString
                                g_Store_DocPrefix = rdr("whpc_docprefix").ToString
                                ' The stored interval counts minutes. A value of 5 gives 5 × 60000
                                ' = 300000 ms. Val returns 0 for non-numeric text, which leaves
                                ' the timer disabled.
                                g_UploadInterval = 60000 * (Val(rdr("whpc_uploadinterval").ToString))
                                mPcAuthenticated = True
                                OK.Visible = True
                                OK.Tag = "ok"
                            End If
                        Loop
                    Else
                        WriteLog("No Computer configuration found. Exiting..")
                        MsgBox("No Computer configuration found. Exiting..")
                        ' Exit Sub right after closing skips the timer, settings, user-list and
                        ' theme steps below.
                        Me.Close()
                        MyBase.Dispose()
                        Exit Sub
                    End If
                End Using
            End Using
        Catch ex As Exception
            ' Errors from the lookup are only logged. Load then carries on with whatever globals
            ' were already set.
            WriteLog("LoginForm:Load:x1:" & ex.Message)
        End Try
        WriteLog("exiting Login_load")
        Try
            WriteLog("login:uploaderTimer:A1:g_uploadinterval=" & g_UploadInterval.ToString)
            ' Zero means no uploads, so the timer stays off. Any other value becomes the tick
            ' period in milliseconds.
            If g_UploadInterval = 0 Then
                UploaderTMR.Enabled = False
            Else
                UploaderTMR.Enabled = True
                UploaderTMR.Interval = g_UploadInterval
            End If
        Catch ex As Exception
            WriteLog("login:UploaderTimer:A!!!  " & ex.Message)
        End Try
        WriteLog("A-2")
        Try
            ' Errors from this step are logged and do not stop the login form from loading.
            ExecuteSQLFile()
        Catch ex As Exception
            WriteLog(ex.Message)
        End Try

        WriteLog("A-1")
        Try
            ' Errors from reading the configuration are ignored, and Load continues.
            ReadConfig()
        Catch ex As Exception

        End Try
        WriteLog("A-1b")
        Try
            ' Online mode is on only when the saved setting equals 1, and only then does the
            ' one-time-login checkbox appear.
            If My.Settings.Online = 1 Then
                mOnline = True
                OneTimeLogin_CHK.Visible = True
            End If
        Catch ex As Exception

        End Try
        ' No Try is needed here, because Populate_UserList catches its own errors.
        Populate_UserList()
        WriteLog("A")
        Try
            Dim ImgFNm As String = g_SystemFiles & "\pos_logo.png"
            ' When the logo file is missing, the picture box is hidden instead of left empty.
            If IO.File.Exists(ImgFNm) Then Logo_PIC.BackgroundImage = Image.FromFile(ImgFNm) Else Logo_PIC.Visible = False
        Catch ex As Exception
        End Try
        WriteLog("A1")
        Try
            ' Restores the language saved by the language click handlers, so the form opens in the
            ' last choice.
            g_Lang = My.Settings.Lang
            SetLang(g_Lang)

        Catch ex As Exception

        End Try
        SetTheme()
        ' The user name is already filled from the first list entry, so the caret starts in the
        ' password box.
        PasswordTextBox.Focus()
        WriteLog("A3")
    End Sub
    ''' <summary>
    ''' Loads every acs_users login name in sorted order into Users_LST. If there is at least one,
    ''' it selects the first and copies it into the user-name box. If there are none, it hides the
    ''' list. Load calls it, and DelUserLBL_Click calls it after a deletion to refresh the list.
    ''' </summary>
    Private Sub Populate_UserList()
        WriteLog("Ax")
        Try
            Using mCom As New Data.OleDb.OleDbCommand("select u_loginname from acs_users order by 1", g_RPSCon)
                Dim rdr As Data.OleDb.OleDbDataReader
                rdr = mCom.ExecuteReader()

                Users_LST.Items.Clear()
                If rdr.HasRows Then
                    Do While rdr.Read
                        Users_LST.Items.Add(rdr("u_loginname"))
                    Loop
                    rdr.Close()
                    If Users_LST.Items.Count > 0 Then
                        ' Setting SelectedIndex raises SelectedIndexChanged, which
                        ' Users_LST_SelectedIndexChanged_1 handles by copying the name and
                        ' focusing the password box. The next line then writes the same name
                        ' again.
                        Users_LST.SelectedIndex = 0
                        UsernameTextBox.Text = Users_LST.SelectedItems(0).ToString
                    End If

                Else
                    rdr.Close()
                    ' With no users, the list is hidden, so UserBackPIC's toggle later starts from
                    ' a hidden state.
                    Users_LST.Visible = False
                End If
            End Using
            Try
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every image shares one Try block. If one file is missing, the exception skips every
    ''' assignment after it, including the transparent back colours.
    ''' </summary>
    Private Sub SetTheme()
        Try
            Dim ImgFolder As String = Application.StartupPath & "\theme\" & mThemePrefix
            Me.BackgroundImage = Image.FromFile(ImgFolder & "Login_back.png")
            ArabicPIC.BackgroundImage = Image.FromFile(ImgFolder & "Login_Lang_AR.png")
            UrduPIC.BackgroundImage = Image.FromFile(ImgFolder & "Login_Lang_UR.png")
            EnglishPIC.BackgroundImage = Image.FromFile(ImgFolder & "Login_Lang_EN.png")
            ExitLBL.BackgroundImage = Image.FromFile(ImgFolder & "Login_Exit.png")
            OK.Image = Image.FromFile(ImgFolder & "Login_OK.png")
            UserBackPIC.BackgroundImage = Image.FromFile(ImgFolder & "Login_UserBack.png")
            PasswordBackPIC.BackgroundImage = Image.FromFile(ImgFolder & "Login_PasswordBack.png")
            ' Transparent back colours let the form's background image show through these
            ' controls.
            ExitLBL.BackColor = Color.Transparent
            OK.BackColor = Color.Transparent
            EnglishPIC.BackColor = Color.Transparent
            UrduPIC.BackColor = Color.Transparent
            ArabicPIC.BackColor = Color.Transparent
            UserBackPIC.BackColor = Color.Transparent
            PasswordBackPIC.BackColor = Color.Transparent
            Logo_PIC.BackColor = Color.Transparent
            OneTimeLogin_CHK.BackColor = Color.Transparent
            btn0NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn1NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn2NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn3NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn4NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn5NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn6NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn7NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn8NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btn9NKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btnDotNKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")
            btnClrNKP.BackgroundImage = Image.FromFile(ImgFolder & "Login_button_back.png")

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' End stops the whole process, not only this form.
        Me.Close()
        End
    End Sub
    Private Sub UsernameTextBox_GotFocus(sender As Object, e As EventArgs) Handles UsernameTextBox.GotFocus
        mFocused = "Name"
        UsernameTextBox.BackColor = Color.LightYellow
    End Sub
    Private Sub UsernameTextBox_LostFocus(sender As Object, e As EventArgs) Handles UsernameTextBox.LostFocus
        UsernameTextBox.BackColor = Color.White
    End Sub
    Private Sub UsernameTextBox_TextChanged(sender As Object, e As EventArgs) Handles UsernameTextBox.TextChanged
    End Sub

    Private Sub PasswordTextBox_GotFocus(sender As Object, e As EventArgs) Handles PasswordTextBox.GotFocus
        mFocused = "Password"
        PasswordTextBox.BackColor = Color.LightYellow
    End Sub
    Private Sub PasswordTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles PasswordTextBox.KeyDown
        ' Key code 13 is Enter, so pressing Enter in the password box submits the same way as
        ' clicking OK.
        If e.KeyCode = 13 Then
            OkClick()
        End If
    End Sub

    Private Sub PasswordTextBox_LostFocus(sender As Object, e As EventArgs) Handles PasswordTextBox.LostFocus
        PasswordTextBox.BackColor = Color.White
    End Sub
    Private Sub PasswordTextBox_TextChanged(sender As Object, e As EventArgs) Handles PasswordTextBox.TextChanged
    End Sub
    ''' <summary>
    ''' Clears only the box that last got focus, as tracked by mFocused.
    ''' </summary>
    Private Sub btnCLRNKP_Click(sender As Object, e As EventArgs) Handles btnCLRNKP.Click
        If mFocused = "Name" Then
            UsernameTextBox.Text = ""
        Else
            PasswordTextBox.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all eleven keypad buttons. Each button's Tag holds the text it adds, and
    ''' that text is appended to the focused box.
    ''' </summary>
    Private Sub btnDOTNKP_Click(sender As Object, e As EventArgs) Handles btnDOTNKP.Click, btn0NKP.Click, btn8NKP.Click, btn9NKP.Click, btn4NKP.Click, btn5NKP.Click, btn6NKP.Click, btn1NKP.Click, btn2NKP.Click, btn3NKP.Click, btn7NKP.Click
        If mFocused = "Name" Then
            UsernameTextBox.Text &= CType(sender, Button).Tag
        Else
            PasswordTextBox.Text &= CType(sender, Button).Tag
        End If
    End Sub

    Private Sub Arabic_LBL_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Only "eng" gives English labels and left-to-right layout. Every other code, including "ur"
    ''' and "ar", takes the second branch, with Arabic labels and right-to-left layout.
    ''' </summary>
    Private Sub SetLang(p_Lang As String)
        If p_Lang = "eng" Then
            UserName_LBL.Text = "Username"
            Password_LBL.Text = "Password"
            OK.Text = "Login"
            OneTimeLogin_CHK.Text = "One time login"
            ExitLBL.Text = "Exit"
            btnCLRNKP.Text = "Clear"
            Config_BTN.Text = "Connection"
            Servers_BTN.Text = "SQL Servers"
            Label3.Text = "DB Utility"
            Me.Text = "Login"
            Me.RightToLeft = Windows.Forms.RightToLeft.No
        Else
            UserName_LBL.Text = "اسم المستخدم"
            Password_LBL.Text = "كلمة السر"
            OK.Text = "موافق"
            OneTimeLogin_CHK.Text = "دخول مرة واحدة"
            ExitLBL.Text = "خروج"
            btnCLRNKP.Text = "إزالة"
            Config_BTN.Text = "الاتصال"
            Servers_BTN.Text = "خوادم SQL"
            Label3.Text = "أداة قاعدة البيانات"
            Me.Text = "تسجيل الدخول"
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        End If
    End Sub

    Private Sub English_LBL_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub RectangleShape1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles Logo_PIC.Click

    End Sub

    Private Sub Config_BTN_Click(sender As Object, e As EventArgs) Handles Config_BTN.Click
        ' Config_BTN, Label3 and Servers_BTN each open their dialog modally, so the login form
        ' waits until it closes.
        frmConnectionString.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        frmUsers2.ShowDialog()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        frmConnString.ShowDialog()
    End Sub

    Private Sub Servers_BTN_Click(sender As Object, e As EventArgs) Handles Servers_BTN.Click
        frmTest3.ShowDialog()
    End Sub

    Private Sub UserName_LBL_Click(sender As Object, e As EventArgs) Handles UserName_LBL.Click
        ' Unlike the other dialogs, this one opens non-modally, so the login form stays usable
        ' while it is open.
        frmUsers2.Show()
    End Sub

    Private Sub Users_LST_SelectedIndexChanged(sender As Object, e As EventArgs)
        UsernameTextBox.Text = Users_LST.SelectedItems(0).ToString
    End Sub

    Private Sub Users_LST_SelectedValueChanged(sender As Object, e As EventArgs)
        UsernameTextBox.Text = Users_LST.SelectedValue
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        ItemImport()
    End Sub

    ''' <summary>
    ''' Reads the fixed text file line by line and runs each line as a SQL statement on g_RPSCon
    ''' after removing all semicolons. A line that fails is skipped inside the Try, and reading goes
    ''' on. The loop ends when ReadLine returns Nothing at end of file.
    ''' </summary>
    Sub ItemImport()
        Dim myFile As String = "e:\data_3\rpos_pelnetix\itemsimport.txt"
        Dim myReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(myFile)
        Dim myString As String
        Using oCmd As New OleDb.OleDbCommand
            With oCmd
                .Connection = g_RPSCon

            End With
            Do
                Try
                    myString = myReader.ReadLine
                    If myString Is Nothing Then Exit Do
                    myString = myString.Replace(";", "")
                    oCmd.CommandText = myString
                    oCmd.ExecuteNonQuery()
                Catch ex As Exception

                End Try
            Loop Until myString Is Nothing
        End Using
        myReader.Close()
    End Sub

    ''' <summary>
    ''' On each tick, looks for a running process named RPOS_US and starts RPOS_US.exe from the
    ''' startup folder if none is found. The timer therefore restarts the uploader at most once per
    ''' interval when it has exited.
    ''' </summary>
    Private Sub UploaderTMR_Tick(sender As Object, e As EventArgs) Handles UploaderTMR.Tick
        Try
            WriteLog("Login:UploaderTMR:A:entered")
            Dim AppName As String = "RPOS_US"
            Dim p() As Process
            Dim found As Boolean = False
            Try
                p = Process.GetProcesses
                For Each myProcess As Process In p
                    ' ProcessName has no ".exe" extension, which is why it is compared with the
                    ' bare AppName.
                    If AppName = myProcess.ProcessName Then
                        found = True
                    End If
                Next
                If Not found Then
                    Process.Start(Application.StartupPath & "\" & AppName & ".exe")
                Else
                    WriteLog("Login:UploaderTMR:A3:alreadyrunning")
                End If

            Catch ex As Exception

                WriteLog("Login:UploaderTMR:AX:" & ex.Message)
            End Try

            WriteLog("Login:UploaderTMR:A:Exiting")
        Catch ex As Exception
            WriteLog("Login:UploaderTMR:X:Exiting with error: " & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox3_Click_1(sender As Object, e As EventArgs)
        Try
            Debug.Print(myMD5("rti"))
        Catch ex As Exception

        End Try
        MsgBox(myMD5("rti"))
    End Sub

    Private Sub HwInfo_LBL_Click(sender As Object, e As EventArgs)
        ' Shows the machine name and the hardware values from PC_GetHWInfo, one per line.
        MsgBox(PC_GetHWInfo("pcname") & vbCrLf & PC_GetHWInfo("mac") & vbCrLf & PC_GetHWInfo("hdds") & vbCrLf & PC_GetHWInfo("mbs"))
    End Sub

    Private Sub ExitBTN_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ArabicBTN_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub EnglishBTN_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Each language click sets g_Lang, relabels the form and saves the code to My.Settings, so the
    ''' next Load restores it.
    ''' </summary>
    Private Sub UrduBTN_Click(sender As Object, e As EventArgs) Handles UrduPIC.Click
        g_Lang = "ur"
        SetLang(g_Lang)
        My.Settings.Lang = g_Lang
        My.Settings.Save()
    End Sub

    Private Sub EnglishPIC_Click(sender As Object, e As EventArgs) Handles EnglishPIC.Click
        g_Lang = "eng"
        SetLang(g_Lang)
        My.Settings.Lang = g_Lang
        My.Settings.Save()
    End Sub

    Private Sub ArabicPIC_Click(sender As Object, e As EventArgs) Handles ArabicPIC.Click
        g_Lang = "ar"
        SetLang(g_Lang)
        My.Settings.Lang = g_Lang
        My.Settings.Save()
    End Sub

    Private Sub ExitLBL_Click(sender As Object, e As EventArgs) Handles ExitLBL.Click
        ' Closes the form and ends the process, the same as Cancel_Click.
        Me.Close()
        End
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        OkClick()
    End Sub
    ''' <summary>
    ''' Runs the login in two stages. The first opens the connection, may refresh the local user
    ''' record through Download_user, and, when online, calls Download_Info, ignoring errors from
    ''' both. The second checks the credentials locally. Only when a matching, enabled user whose
    ''' date range covers today is found does it set the session globals and open PurchaseFRM.
    ''' </summary>
    Private Sub OkClick()
        Dim LoginOK As Boolean = False
        Try
            ' The connection may have been closed elsewhere, so it is reopened only when not
            ' already open.
            If g_RPSCon.State <> ConnectionState.Open Then g_RPSCon.Open()

            Try
                ' Runs before the local checks so a refreshed user record can already be in
                ' acs_users; any failure is ignored.
                Download_user(UsernameTextBox.Text, PasswordTextBox.Text)

            Catch ex As Exception
            End Try
            Dim NewUser As Boolean = False
            mQ = " select  u_loginname from acs_users  WHERE u_LoginName = ?  "
            Using mCMD As New Data.OleDb.OleDbCommand(mQ, g_RPSCon)
                mCMD.Parameters.AddWithValue("@u_LoginName", Trim(UsernameTextBox.Text))
                ' rdr and mQ are not declared in this method, so they are shared variables owned
                ' outside this class.
                rdr = mCMD.ExecuteReader()
                If Not rdr.HasRows Then
                    NewUser = True
                End If
                rdr.Close()
                Try
                    ' Download_Info runs only in online mode, and its failures do not block the
                    ' local check below.
                    If mOnline Then Download_Info(UsernameTextBox.Text, PasswordTextBox.Text)
                Catch ex As Exception
                End Try
            End Using

        Catch ex As Exception

        End Try
        Try
            Dim mQuery As String
            ' Matches the trimmed login name and the MD5 of the trimmed password against the
            ' stored u_password, so a password typed with extra spaces still matches. The left
            ' join keeps users who have no employee row.
            mQuery = " SELECT u.u_id, u.u_name, u.u_loginname, u.emp_id, u.u_enabled, u.u_fromdatetime, u.u_todatetime, u.u_datefrom, u.u_dateto, u.cmp_datefrom, u.cmp_dateto, " & _
                     " u.u_timedependant, u.u_password, e.emp_name, u.store_id, u.cmp_id " & _
                     " FROM acs_users as u left outer join  rps_emp as e on u.Emp_ID = e.Emp_ID " & _
                     " WHERE u.u_LoginName = ? and        u.u_password =  ?"

            Using mCMD As New Data.OleDb.OleDbCommand(mQuery, g_RPSCon)
                mCMD.Parameters.AddWithValue("@u_LoginName", Trim(UsernameTextBox.Text))
                mCMD.Parameters.AddWithValue("@u_password", myMD5(Trim(PasswordTextBox.Text)) & "")
                rdr = mCMD.ExecuteReader()
                Dim err As String = ""
                ' No matching row means the name or password is wrong, and LoginOK stays False.
                If Not rdr.HasRows Then
                    rdr.Close()
                    MsgBox("Incorrect Username/Password")
                Else
                    Do While rdr.Read
                        ' A disabled user is rejected before the date range is checked.
                        If rdr("u_Enabled") = False Then
                            If g_Lang = "ar" Then
                                err = "User is disabled"
                            Else
                                err = "User is disabled"
                            End If
                            MsgBox(err)
                        Else
                            ' Both ends of the range count as valid. A user whose u_dateto equals
                            ' today's date passes, because only Now.Date > u_dateto rejects.
                            If Now.Date < rdr("u_datefrom") Or Now.Date > rdr("u_dateto") Then
                                If g_Lang = "ar" Then
                                    err = rdr("u_dateto").ToString & " و " & rdr("u_datefrom").ToString & "يجب أن يكون التاريخ بين "
                                Else
                                    err = "User: Date must be between " & rdr("u_datefrom").ToString & " and " & rdr("u_dateto").ToString
                                End If
                                MsgBox(err)
                            Else
                                LoginOK = True
                                ' A null u_Name becomes a single space, so g_User_Name is never
                                ' DBNull.
                                g_User_Name = IIf(IsDBNull(rdr("u_Name")), " ", rdr("u_Name"))
                                g_User_Id = rdr("u_id").ToString
                            End If
                        End If
                    Loop
                    rdr.Close()
                End If
            End Using

        Catch ex As Exception
            WriteLog("LoginForm:OkClick:" & ex.Message)
            MsgBox(ex.Message)
        End Try
        If LoginOK Then
            ' The employee id is always set to 1 here, whatever emp_id the user row holds. The
            ' currency comes from the combo's selected value.
            g_Emp_ID = 1
            g_Currency_ID = cmbCurrency_ID.SelectedValue
            g_User_LoginName = UsernameTextBox.Text
            GetWebRights()
            If mOnline Then
                Try
                    ' In online mode with one-time login checked, the local acs_users row for this
                    ' name is deleted after a successful login.
                    If OneTimeLogin_CHK.Checked Then
                        Dim NewUser As Boolean = False
                        mQ = "delete from acs_users  WHERE u_LoginName = ?  "
                        Using mCMD As New Data.OleDb.OleDbCommand(mQ, g_RPSCon)
                            mCMD.Parameters.AddWithValue("@u_LoginName", Trim(UsernameTextBox.Text))
                            mCMD.ExecuteNonQuery()
                        End Using
                    End If
                Catch ex As Exception
                End Try
            End If
            Try
                ' The login form is hidden, not closed, so its timer keeps running. The main form
                ' is hidden, set to minimized and then shown again.
                Me.Hide()
                ' The default instance, which CLfrmSale1 addresses as PurchaseFRM.
                Dim fMain As PurchaseFRM = PurchaseFRM
                fMain.Hide()

                fMain.WindowState = FormWindowState.Minimized
                fMain.Show()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        ' Shows the current myDB value in a message box.
        MsgBox(myDB)
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
    End Sub
    ''UserBackedPic clicked
    Private Sub UserBackPIC_Click(sender As Object, e As EventArgs) Handles UserBackPIC.Click
        ' Flips the list and the delete label together, so they stay paired as long as both start
        ' with the same visibility.
        Users_LST.Visible = Not Users_LST.Visible
        DelUserLBL.Visible = Not DelUserLBL.Visible
    End Sub

    Private Sub Users_LST_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles Users_LST.SelectedIndexChanged
        ' This is the handler actually wired to the list. It copies the chosen name and moves
        ' focus to the password box.
        UsernameTextBox.Text = Users_LST.SelectedItem
        PasswordTextBox.Focus()
    End Sub

    Private Sub DelUserLBL_Click(sender As Object, e As EventArgs) Handles DelUserLBL.Click
        ' Rights are deleted first because that statement finds the u_id through acs_users.
        ' Deleting the user first would leave the subquery matching nothing and the rights rows in
        ' place. Afterwards the list is reloaded.
        Using os As New Data.OleDb.OleDbCommand("delete from acs_userrights where u_id in (select u_id from acs_users where u_loginname = ?)", g_RPSCon)
            os.Parameters.AddWithValue("@u_loginname", CStr(Users_LST.SelectedItem) & "")
            os.ExecuteNonQuery()
        End Using
        Using os As New Data.OleDb.OleDbCommand("delete from acs_users where u_loginname = ?", g_RPSCon)
            os.Parameters.AddWithValue("@u_loginname", CStr(Users_LST.SelectedItem) & "")
            os.ExecuteNonQuery()
        End Using
        Populate_UserList()
    End Sub
End Class
