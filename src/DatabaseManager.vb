Imports System.Configuration
Imports System.Data.Common
Imports System.Data.Sql

''' <summary>
''' Chooses the database connection that every table adapter uses: the shared remote database of
''' the global settings, or the DatabaseConnectionString setting. The ADO.NET provider is the
''' providerName of that setting in App.config.
''' </summary>
Public Class DatabaseManager

    Private Const CONNECTION_STRING_NAME As String = "OPCR_Manager.My.MySettings.DatabaseConnectionString"

    ''' <summary>
    ''' The DatabaseConnectionString setting as App.config holds it, with its provider. Read here
    ''' rather than through My.Settings, which under Mono gives only the designer's default value.
    ''' </summary>
    Private Shared ReadOnly Property DatabaseConnectionSetting As ConnectionStringSettings
        Get
            Return ConfigurationManager.ConnectionStrings(CONNECTION_STRING_NAME)
        End Get
    End Property

    Private Shared connectionString As String = DatabaseConnectionSetting.ConnectionString

    Friend Shared ReadOnly Property ProviderFactory As DbProviderFactory
        Get
            Return DbProviderFactories.GetFactory(DatabaseConnectionSetting.ProviderName)
        End Get
    End Property

    Friend Shared Function CreateConnection() As DbConnection
        Dim connection As DbConnection = ProviderFactory.CreateConnection()
        connection.ConnectionString = connectionString
        Return connection
    End Function

    Public Sub InitializeDatabase(ByVal dataSet As DataSetMain)
        If My.GlobalSettings.RemoteDatabaseEnabled Then
            Dim builder As DbConnectionStringBuilder = ProviderFactory.CreateConnectionStringBuilder()
            builder("Server") = My.GlobalSettings.RemoteDatabaseServer
            builder("Database") = My.GlobalSettings.RemoteDatabaseName
            builder("User ID") = My.GlobalSettings.RemoteDatabaseUser
            builder("Password") = My.GlobalSettings.RemoteDatabasePassword
            connectionString = builder.ConnectionString
        Else
            connectionString = DatabaseConnectionSetting.ConnectionString
        End If
    End Sub

    ''' <summary>
    ''' The SQL Server instances on the network, as "server" or "server\instance".
    ''' </summary>
    Public Function SQLServerList() As String()
        Dim servers As New List(Of String)
        For Each row As DataRow In SqlDataSourceEnumerator.Instance.GetDataSources().Rows
            If row("InstanceName").ToString = String.Empty Then servers.Add(row("ServerName").ToString) Else servers.Add(row("ServerName").ToString & "\" & row("InstanceName").ToString)
        Next
        Return servers.ToArray()
    End Function

End Class
