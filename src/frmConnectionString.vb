' Edits the SQL Server connection string kept in the RPOSDBConnStr setting through one shared
' SqlConnectionStringBuilder, parsed from the setting when the form is created. Load copies its
' parts into the controls, and Save writes the controls back into that same builder before
' persisting it. The refresh buttons use SMO to list servers, then the databases of the selected
' server, so servers must be refreshed before databases can be listed.
Option Explicit On
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Public Class frmConnectionString
    ''' <summary>
    ''' Save edits this parsed instance rather than a fresh one, so any keywords the form does not
    ''' show survive in the saved string.
    ''' </summary>
    Private builder As New SqlConnectionStringBuilder(My.Settings.RPOSDBConnStr)




    Private Sub LoadConnectionSetting()
        Dim constr As String = My.Settings.RPOSDBConnStr
        cmbServerName.Text = builder.DataSource
        cmbDatabase.Text = builder.InitialCatalog
        txtUserName.Text = builder.UserID
        txtPassword.Text = builder.Password
        ' The user name and password boxes are disabled under integrated security, in the same way
        ' as the CheckedChanged handler.
        ckBoxIntegratedSecurity.Checked = builder.IntegratedSecurity
        If ckBoxIntegratedSecurity.Checked = True Then
            txtUserName.Enabled = False
            txtPassword.Enabled = False
        Else
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        End If
    End Sub

    Private Sub frmConnectionString_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadConnectionSetting()
    End Sub

    Private Sub ckBoxIntegratedSecurity_CheckedChanged(sender As Object, e As EventArgs) Handles ckBoxIntegratedSecurity.CheckedChanged
        If ckBoxIntegratedSecurity.Checked = True Then
            txtUserName.Enabled = False
            txtPassword.Enabled = False
        Else
            txtUserName.Enabled = True
            txtPassword.Enabled = True
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' With integrated security on, the builder's existing UserID and Password are left as they
        ' were. With it off, the user name is checked before the password, so only one error is
        ' flagged per click.
        If ckBoxIntegratedSecurity.Checked = False Then
            If txtUserName.Text = "" Then
                epMain.SetError(txtUserName, "Please enter the user name.")
                txtUserName.Focus()
                Exit Sub
            ElseIf txtPassword.Text = "" Then
                epMain.SetError(txtPassword, "Please enter the password.")
                txtPassword.Focus()
                Exit Sub
            Else
                If ckBoxIntegratedSecurity.Checked = False Then
                    builder.UserID = txtUserName.Text
                    builder.Password = txtPassword.Text
                End If
            End If
        End If
        ' The server and database are copied unchecked, so empty text is stored as empty values.
        builder.DataSource = cmbServerName.Text
        builder.InitialCatalog = cmbDatabase.Text
        builder.IntegratedSecurity = ckBoxIntegratedSecurity.Checked
        MsgBox(builder.ConnectionString)
        My.Settings.RPOSDBConnStr = builder.ConnectionString
        My.Settings.Save()
        ' The local database stays on its own OleDb connection (g_RPSCon); this SQL Server string
        ' is kept in the setting only.
        Me.Close()

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnRefreshDB_Click(sender As Object, e As EventArgs) Handles btnRefreshDB.Click
        cmbDatabase.Items.Clear()
        ' Text typed into the server box without picking a list item gives index -1, so nothing is
        ' listed. SelectedValue is the Name column chosen as ValueMember.
        If Not cmbServerName.SelectedIndex = -1 Then
            Dim servername As String = cmbServerName.SelectedValue.ToString()
            Dim server As New Server(servername)

            Try
                For Each db As Database In server.Databases
                    cmbDatabase.Items.Add(db.Name)
                Next
            Catch ex As Exception
                Dim msg As String = ex.Message
            End Try
        End If
    End Sub

    Private Sub btnRefreshServers_Click(sender As Object, e As EventArgs) Handles btnRefreshServers.Click
        ' False asks for servers found across the network, not only local ones. The returned table
        ' has the Name column used below.
        Dim dt As System.Data.DataTable = SmoApplication.EnumAvailableSqlServers(False)
        cmbServerName.ValueMember = "Name"
        cmbServerName.DataSource = dt
        cmbServerName.ValueMember = "Name"
        cmbServerName.DataSource = dt
    End Sub
End Class
