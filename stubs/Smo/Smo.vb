' Stand-in for SQL Server Management Objects (Microsoft.SqlServer.Management.Smo), which no
' package registry here serves. Only what the connection forms use: listing SQL Server
' instances and the databases of one server. It hands on to System.Data.Sql and
' System.Data.SqlClient, so a server that cannot be reached fails the same way it would there.
Imports System.Data.SqlClient

Namespace Global.Microsoft.SqlServer.Management.Smo

    Public NotInheritable Class SmoApplication
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The SQL Server instances that answer on the network (or, with localOnly, those on this
        ''' machine). Columns: Name (server or server\instance), Server, Instance, IsClustered,
        ''' Version, IsLocal.
        ''' </summary>
        Public Shared Function EnumAvailableSqlServers(localOnly As Boolean) As DataTable
            Dim result As New DataTable("SqlServers")
            result.Columns.Add("Name", GetType(String))
            result.Columns.Add("Server", GetType(String))
            result.Columns.Add("Instance", GetType(String))
            result.Columns.Add("IsClustered", GetType(Boolean))
            result.Columns.Add("Version", GetType(String))
            result.Columns.Add("IsLocal", GetType(Boolean))
            Dim found As DataTable
            Try
                found = System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()
            Catch ex As NotImplementedException ' Mono has no server browser client: no server answers
                Return result
            End Try
            For Each r As DataRow In found.Rows
                Dim server As String = Convert.ToString(r("ServerName"))
                Dim instance As String = Convert.ToString(r("InstanceName"))
                Dim isLocal As Boolean = String.Equals(server, Environment.MachineName, StringComparison.OrdinalIgnoreCase)
                If localOnly AndAlso Not isLocal Then Continue For
                Dim name As String = If(instance = "", server, server & "\" & instance)
                Dim clustered As Boolean = String.Equals(Convert.ToString(r("IsClustered")), "Yes", StringComparison.OrdinalIgnoreCase)
                result.Rows.Add(name, server, instance, clustered, Convert.ToString(r("Version")), isLocal)
            Next
            Return result
        End Function
    End Class

    ''' <summary>A SQL Server instance, reached with integrated security.</summary>
    Public Class Server
        Private mDatabases As List(Of Database)

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        ''' <summary>The connection string used to reach the server.</summary>
        Public ReadOnly Property ConnectionString As String
            Get
                Dim b As New SqlConnectionStringBuilder()
                b.DataSource = Name
                b.InitialCatalog = "master"
                b.IntegratedSecurity = True
                Return b.ConnectionString
            End Get
        End Property

        ''' <summary>The server's databases, read on first use with `select name from sys.databases`.</summary>
        Public ReadOnly Property Databases As IList(Of Database)
            Get
                If mDatabases Is Nothing Then
                    Dim list As New List(Of Database)
                    Using cn As New SqlConnection(ConnectionString)
                        cn.Open()
                        Using cmd As New SqlCommand("select name from sys.databases", cn)
                            Using rdr As SqlDataReader = cmd.ExecuteReader()
                                While rdr.Read()
                                    list.Add(New Database(Me, rdr.GetString(0)))
                                End While
                            End Using
                        End Using
                    End Using
                    mDatabases = list
                End If
                Return mDatabases.AsReadOnly()
            End Get
        End Property
    End Class

    Public Class Database
        Friend Sub New(parent As Server, name As String)
            Me.Parent = parent
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Parent As Server
    End Class

End Namespace
