' Lists the SQL Server instances that SMO finds on the network, then fills a second list with the
' database names of whichever server is selected, showing any error in a message box titled with
' the server name.
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management.Smo

Public Class frmTest3

    Private Sub frmTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Available_SQL_Servers As DataTable = SmoApplication.EnumAvailableSqlServers(True)

        ' Makes SelectedValue return the enumeration's Name column, which the selection handler
        ' connects to.
        lstServers.ValueMember = "Name"

        lstServers.DataSource = Available_SQL_Servers
    End Sub

    Private Sub lstServers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstServers.SelectedIndexChanged
        lstDataBases.Items.Clear()

        ' An index of -1 means nothing is selected, so the database list stays empty.
        If lstServers.SelectedIndex = -1 Then
            Exit Sub
        End If


        Dim Server_Name As String = lstServers.SelectedValue.ToString

        Dim Serverr As Management.Smo.Server = New Management.Smo.Server(Server_Name)

        Try
            ' Reading Databases contacts the server, so connection failures are raised here and
            ' reported.
            For Each DB As Microsoft.SqlServer.Management.Smo.Database In Serverr.Databases
                lstDataBases.Items.Add(DB.Name)
            Next
        Catch ex As Exception
            Dim strError As String = ex.Message
            MessageBox.Show(strError, Server_Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
