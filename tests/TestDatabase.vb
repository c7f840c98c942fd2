Imports System.Configuration
Imports System.Data.Common

''' <summary>
''' Direct access to the tests' own database, to prepare rows as the recording service would and
''' to check what the program wrote.
''' </summary>
Friend Module TestDatabase

    ''' <summary>The tests' second database, standing for a shared remote one.</summary>
    Friend Const REMOTE_DATABASE As String = "opcr_test_remote"

    ''' <summary>Where Execute goes: the tests' database, or REMOTE_DATABASE when set.</summary>
    Friend Database As String

    Private Function Open() As DbConnection
        Dim setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("OPCR_Manager.My.MySettings.DatabaseConnectionString")
        Dim factory As DbProviderFactory = DbProviderFactories.GetFactory(setting.ProviderName)
        Dim builder As DbConnectionStringBuilder = factory.CreateConnectionStringBuilder()
        builder.ConnectionString = setting.ConnectionString
        If Database IsNot Nothing Then builder("Database") = Database
        Dim connection As DbConnection = factory.CreateConnection()
        connection.ConnectionString = builder.ConnectionString
        connection.Open()
        Return connection
    End Function

    ''' <summary>Runs sql with @p0, @p1... taken from values; returns the first value of the result.</summary>
    Friend Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using connection As DbConnection = Open(), command As DbCommand = connection.CreateCommand()
            command.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim parameter As DbParameter = command.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = values(i)
                command.Parameters.Add(parameter)
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    Friend Sub Clear()
        Execute("DELETE FROM Devices; DELETE FROM Connections; DELETE FROM Transactions")
    End Sub

    Friend Function AddDevice(ByVal name As String, ByVal ip As String, ByVal status As Integer, Optional ByVal workstation As String = Nothing) As Integer
        Return CInt(Execute("INSERT INTO Devices (Name, IP, UM, Status, Workstation) VALUES (@p0, @p1, 0, @p2, @p3) RETURNING ID", name, ip, status, If(workstation, Environment.MachineName)))
    End Function

End Module
