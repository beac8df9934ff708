' A settings form for choosing and saving the SQL Server connection string, with database tools
' beside it. The user lists servers and databases through SMO, builds a string from the controls
' into ConnString_TXT, can test it, and saves it to g_ConStr, user settings and ConStr.txt. The
' same server box also drives creating, restoring and running commands against master with Windows
' authentication. It can also launch a batch script that is given the server name.
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports System.IO

Public Class frmConnString
    ''' <summary>
    ''' Only LoadConnectionSetting reads this field; Button1_Click declares its own local builder,
    ''' so building a string never changes this one.
    ''' </summary>
    Dim builder As New System.Data.SqlClient.SqlConnectionStringBuilder

    ''' <summary>
    ''' Copies the builder's parts into the controls, then sets the credential boxes the same way
    ''' the check box handler does.
    ''' </summary>
    Private Sub LoadConnectionSetting()
        cmbServerName.Text = builder.DataSource

        cmbDatabase.Text = builder.InitialCatalog

        txtUserName.Text = builder.UserID
        txtPassword.Text = builder.Password
        ckBoxIntegratedSecurity.Checked = builder.IntegratedSecurity

        If ckBoxIntegratedSecurity.Checked Then
            txtUserName.Enabled = False
            txtPassword.Enabled = False
        Else
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' With Windows authentication the user name and password are not used, so their boxes are
    ''' locked.
    ''' </summary>
    Private Sub ckBoxIntegratedSecurity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckBoxIntegratedSecurity.CheckedChanged

        If ckBoxIntegratedSecurity.Checked Then
            txtUserName.Enabled = False
            txtPassword.Enabled = False

        Else
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The MARS option is added only to a non-empty string. For example, "Data
        ' Source=PC;Integrated Security=True" is saved as "Data Source=PC;Integrated
        ' Security=True;MultipleActiveResultsets=True;".
        g_ConStr = ConnString_TXT.Text &
        IIf(Len(ConnString_TXT.Text) > 0, ";MultipleActiveResultsets=True;", "")

        My.Settings.RPOSDBConnStr = g_ConStr
        My.Settings.Save()

        ' StreamWriter on a path overwrites any earlier ConStr.txt in the program folder.
        Using writer As New StreamWriter(Application.StartupPath & "\ConStr.txt")
            writer.Write(g_ConStr)
        End Using

        Me.Close()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnRefreshDB_Click(sender As Object, e As EventArgs) Handles btnRefreshDB.Click

        btnRefreshDB.Enabled = False

        Try

            cmbDatabase.Items.Clear()

            ' SelectedIndex is -1 when no listed server is selected, so a name only typed into the
            ' box loads no databases.
            If Not cmbServerName.SelectedIndex = -1 Then

                ' SelectedValue returns the "Name" column because btnRefreshServers_Click sets
                ' ValueMember.
                Dim ServerName1 As String = cmbServerName.SelectedValue.ToString()
                Dim smoServer As New Server(ServerName1)

                Try
                    For Each db As Database In smoServer.Databases
                        cmbDatabase.Items.Add(db.Name)
                    Next
                Catch ex As Exception
                    ' Enumeration errors are swallowed here, so the list can be left empty or
                    ' partial.
                    Dim Message As String = ex.Message
                End Try

            End If

            btnRefreshDB.Enabled = True
            ' On an empty list this throws, and the outer catch handles it.
            cmbDatabase.SelectedIndex = 0

        Catch ex As Exception
            btnRefreshDB.Enabled = True

        End Try

    End Sub

    Private Sub btnRefreshServers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshServers.Click

        Try
            btnRefreshServers.Enabled = False


            ' Passing False asks SMO to search the network and not only the local machine; the
            ' returned table has a "Name" column.
            Dim ServerNameDataTable As DataTable = SmoApplication.EnumAvailableSqlServers(False)
            ' using SMO EnumAvailableSqlServers and store in ServerNameDataTable
            cmbServerName.ValueMember = "Name"
            cmbServerName.DataSource = ServerNameDataTable ' Set datasource to data table

            cmbServerName.ValueMember = "Name"
            cmbServerName.DataSource = ServerNameDataTable ' Set datasource to data table

            ' If no server answered, this throws and the catch re-enables the button.
            cmbServerName.SelectedIndex = 0
            btnRefreshServers.Enabled = True


        Catch ex As Exception
            btnRefreshServers.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Connects to master using the server box and Windows authentication with pooling off, then
    ''' creates the database named in DBCreate_TXT.
    ''' </summary>
    Public Sub CreateDB()

        'create a connection to the database
        Dim myConnection = New SqlClient.SqlConnection("Data Source='" & Me.cmbServerName.Text & "';Initial Catalog=master;Integrated Security=True;Pooling=False")

        ' create the actual database
        Dim SQLString As String = "CREATE database [" & Me.DBCreate_TXT.Text.Replace("]", "]]") & "]"

        'create the command object
        Dim myCommand As New SqlClient.SqlCommand(SQLString, myConnection)

        'Try to open the database and execute the sql
        Try
            ' Doubling "]" above keeps a name inside the brackets, so "a]b" becomes [a]]b].
            myCommand.Connection.Open()
            myCommand.ExecuteNonQuery()
            myCommand.Connection.Close()

            'confirm that the database has been created
            MsgBox("Database created")

        Catch ex As Exception

            'handle errors
            MsgBox("Could not create database.  " & ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim builder As New System.Data.SqlClient.SqlConnectionStringBuilder


        ' When validation fails, only the error is shown. The string is still built below, without
        ' credentials.
        If (ckBoxIntegratedSecurity.Checked = False) Then
            If (txtUserName.Text = "") Then
                epMain.SetError(txtUserName, "Please enter the user name.")
                txtUserName.Focus()

            ElseIf (txtPassword.Text = "") Then

                epMain.SetError(txtPassword, "Please enter the password.")
                txtPassword.Focus()
            Else
                builder.UserID = txtUserName.Text


                builder.Password = txtPassword.Text
            End If
        End If


        ' A file path takes precedence over the database box. Only one of AttachDBFilename and
        ' InitialCatalog is set.
        If Len(DBFileNameTEXTBOX.Text) > 0 Then
            builder.AttachDBFilename = DBFileNameTEXTBOX.Text
        Else
            builder.InitialCatalog = cmbDatabase.Text
        End If

        builder.DataSource = cmbServerName.Text

        builder.IntegratedSecurity = ckBoxIntegratedSecurity.Checked


        ConnString_TXT.Text = builder.ConnectionString

    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click

        OpenFileDialog1.Title = "Please Select a File"
        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "All Files|*.*|SQL Server Files|*.mdf;*.sdf"

        ' If the dialog is cancelled, FileName stays at its earlier value, which may be empty.
        OpenFileDialog1.ShowDialog()
        DBFileNameTEXTBOX.Text = (OpenFileDialog1.FileName)

    End Sub

    Private Sub TestButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestButton.Click
        Try
            Dim conn = New System.Data.SqlClient.SqlConnection()

            ' A malformed string throws here and is reported by the outer catch. Failures to open
            ' are reported by the inner catch.
            conn.ConnectionString = ConnString_TXT.Text
            Try
                conn.Open()

                MsgBox("Connection Succeeded")
                conn.Close()

            Catch SQLexc As Exception

                MsgBox(SQLexc.Message)

            End Try

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub DBFileNameTEXTBOX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBFileNameTEXTBOX.TextChanged
        ' Mirrors Button1_Click: a file path means the database box is ignored, so it is disabled.
        If Len(DBFileNameTEXTBOX.Text) > 0 Then
            cmbDatabase.Enabled = False
        Else
            cmbDatabase.Enabled = True
        End If
    End Sub

    Private Sub CreateDB_BTN_Click(sender As Object, e As EventArgs) Handles DBCreate_BTN.Click
        CreateDB()
    End Sub

    Private Sub RestoreDB_BTN_Click(sender As Object, e As EventArgs) Handles RestoreDB_BTN.Click

        Try
            RestoreDB_BTN.Enabled = False

            Dim myConnection = New SqlClient.SqlConnection("Data Source=" & Me.cmbServerName.Text & ";Initial Catalog=master;Integrated Security=SSPI;")


            myConnection.Open()

            Dim myCommand = New SqlClient.SqlCommand(Me.RestoreDB_TXT.Text, myConnection)
            ' A timeout of 0 waits without limit, because a restore can run long.
            myCommand.CommandTimeout = 0
            myCommand.ExecuteNonQuery()
            MsgBox("Restore completed")
            RestoreDB_BTN.Enabled = True


        Catch ex As Exception

            MsgBox(ex.Message)
            RestoreDB_BTN.Enabled = True

        End Try

    End Sub

    Private Sub frmConnString_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Pre-fills a restore of RPOSDB_8.bak from the program folder. It moves the data and log
        ' files there, and REPLACE overwrites any existing database of that name. STATS = 10
        ' reports progress in steps of ten percent.
        Me.RestoreDB_TXT.Text = "  RESTORE DATABASE [RPOSDB_8] " & vbCrLf &
            " FROM  DISK = N'" & Application.StartupPath & "\RPOSDB_8.bak'  " & vbCrLf &
            " WITH  FILE = 2,   " & vbCrLf &
           " Move N'RPOSDB_8'     TO N'" & Application.StartupPath & "\rposdb_8.mdf',   " & vbCrLf &
           " Move N'RPOSDB_8_log' TO N'" & Application.StartupPath & "\rposdb_8.ldf',   " & vbCrLf &
           " NOUNLOAD, Replace, STATS = 10 "

    End Sub

    Private Sub Execute_BTN_Click(sender As Object, e As EventArgs) Handles Execute_BTN.Click
        Try
            Execute_BTN.Enabled = False

            Dim myConnection = New SqlClient.SqlConnection("Data Source=" & Me.cmbServerName.Text & ";Initial Catalog=master;Integrated Security=SSPI;")


            myConnection.Open()

            ' Runs the command text as typed, with the default command timeout.
            Dim myCommand = New SqlClient.SqlCommand(Me.ExecuteCommand_TXT.Text, myConnection)
            myCommand.ExecuteNonQuery()
            MsgBox("Command completed")
            Execute_BTN.Enabled = True


        Catch ex As Exception

            MsgBox(ex.Message)
            Execute_BTN.Enabled = True

        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Button2.Enabled = False

        Dim serverName As String = Me.cmbServerName.Text
        ' Server names containing any of & | < > ^ " % are refused before the command line is
        ' built.
        If serverName.IndexOfAny("&|<>^""%".ToCharArray()) >= 0 Then
            MsgBox("Invalid server name.")
            Button2.Enabled = True
            Exit Sub
        End If

        ' For example, server PC\SQLEXPRESS gives "<program folder>\CreateDB.CMD" PC\SQLEXPRESS,
        ' with the script path quoted.
        Dim cmd As String = """" & Application.StartupPath & "\CreateDB.CMD"" " & serverName & ""

        Shell(cmd, AppWinStyle.NormalFocus)


        ' Shell returns without waiting for the script, so the button is enabled again at once.
        Button2.Enabled = True
    End Sub


End Class
