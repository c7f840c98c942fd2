Imports System.ComponentModel
Imports System.Data.Common

Namespace DataSetMainTableAdapters

    ''' <summary>
    ''' Fills a table of DataSetMain through the provider and the connection chosen by
    ''' DatabaseManager.
    ''' </summary>
    Public MustInherit Class TableAdapterBase
        Inherits Component

        ''' <summary>
        ''' True makes Fill empty the table first; False keeps its rows, and thanks to the table's
        ''' primary key, rows coming back with the same key are refreshed in place.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' Each adapter's SELECT, with no WHERE clause; DevicesTableAdapter.Update appends one, so
        ''' the text must end where a WHERE can follow.
        ''' </summary>
        Protected MustOverride ReadOnly Property SelectText As String

        Protected Function CreateCommand(ByVal connection As DbConnection, ByVal text As String, ByVal ParamArray columns() As String) As DbCommand
            Dim command As DbCommand = connection.CreateCommand()
            command.CommandText = text
            For Each column As String In columns
                Dim parameter As DbParameter = command.CreateParameter()
                parameter.SourceColumn = column.Replace("Original_", String.Empty)
                If column.StartsWith("Original_") Then parameter.SourceVersion = DataRowVersion.Original
                parameter.ParameterName = "@" & column
                command.Parameters.Add(parameter)
            Next
            Return command
        End Function

        Protected Function CreateAdapter(ByVal connection As DbConnection) As DbDataAdapter
            ' Only the select command is set, which is all Fill needs; Update adds the insert,
            ' update and delete commands to its own adapter.
            Dim adapter As DbDataAdapter = DatabaseManager.ProviderFactory.CreateDataAdapter()
            adapter.SelectCommand = CreateCommand(connection, SelectText)
            Return adapter
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            ' A new connection for each call, disposed at the end; it is handed over closed, so
            ' the adapter opens and closes it itself.
            Using connection As DbConnection = DatabaseManager.CreateConnection()
                ' The table is cleared only after the connection is made, so a failure to create
                ' the connection leaves the table as it was.
                If ClearBeforeFill Then dataTable.Clear()
                Return CreateAdapter(connection).Fill(dataTable)
            End Using
        End Function

    End Class

    Public Class DevicesTableAdapter
        Inherits TableAdapterBase

        Protected Overrides ReadOnly Property SelectText As String
            Get
                Return "SELECT ID, Name, IP, UM, Status, Workstation, SnapshotUrl FROM Devices"
            End Get
        End Property

        ''' <summary>
        ''' Inserts, updates and deletes the changed rows; an inserted row gets the database's ID.
        ''' </summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Using connection As DbConnection = DatabaseManager.CreateConnection()
                Dim adapter As DbDataAdapter = CreateAdapter(connection)
                adapter.InsertCommand = CreateCommand(connection, "INSERT INTO Devices (Name, IP, UM, Status, Workstation, SnapshotUrl) VALUES (@Name, @IP, @UM, @Status, @Workstation, @SnapshotUrl); " & SelectText & " WHERE (ID = SCOPE_IDENTITY())", "Name", "IP", "UM", "Status", "Workstation", "SnapshotUrl")
                ' Copies the row returned by the SELECT after the insert into the DataRow, so its
                ' negative placeholder ID becomes the database's ID.
                adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
                ' Finds the row by the ID it was loaded with, through the Original_ parameter.
                adapter.UpdateCommand = CreateCommand(connection, "UPDATE Devices SET Name = @Name, IP = @IP, UM = @UM, Status = @Status, Workstation = @Workstation, SnapshotUrl = @SnapshotUrl WHERE (ID = @Original_ID)", "Name", "IP", "UM", "Status", "Workstation", "SnapshotUrl", "Original_ID")
                adapter.DeleteCommand = CreateCommand(connection, "DELETE FROM Devices WHERE (ID = @Original_ID)", "Original_ID")
                ' Sends each added, modified or deleted row through the matching command and
                ' returns how many rows changed; unchanged rows are skipped.
                Return adapter.Update(dataTable)
            End Using
        End Function

    End Class

    Public Class ConnectionsTableAdapter
        Inherits TableAdapterBase

        Protected Overrides ReadOnly Property SelectText As String
            Get
                Return "SELECT Device, Status, Workstation FROM Connections"
            End Get
        End Property

    End Class

    Public Class TransactionsTableAdapter
        Inherits TableAdapterBase

        Protected Overrides ReadOnly Property SelectText As String
            Get
                Return "SELECT ID, DateTime, Workstation FROM Transactions"
            End Get
        End Property

    End Class

End Namespace
