''' <summary>
''' The tables the program reads and writes. Devices are edited here; Connections (one row per
''' device, written by the recording service) and Transactions are only read.
''' </summary>
Public Class DataSetMain
    Inherits DataSet

    ''' <summary>
    ''' Builds the three tables by hand; their table and column names match the SELECT texts of the
    ''' table adapters, since Fill puts each result column into the column of the same name.
    ''' </summary>
    Public Sub New()
        DataSetName = "DataSetMain"

        Dim devicesTable As New DataTable("Devices")
        ' Rows added here get negative placeholder IDs until the database gives them theirs.
        With devicesTable.Columns.Add("ID", GetType(Integer))
            .AutoIncrement = True
            ' Seed and step of -1 mean the first new row gets -1 and the next -2, so new rows
            ' never share a key; DevicesTableAdapter.Update then overwrites each one with the ID
            ' the database returns.
            .AutoIncrementSeed = -1
            .AutoIncrementStep = -1
        End With
        devicesTable.Columns.Add("Name", GetType(String))
        devicesTable.Columns.Add("IP", GetType(String))
        devicesTable.Columns.Add("UM", GetType(Integer))
        devicesTable.Columns.Add("Status", GetType(Integer))
        devicesTable.Columns.Add("Workstation", GetType(String))
        devicesTable.Columns.Add("SnapshotUrl", GetType(String))
        ' With ID as the key, a Fill into a table that was not cleared refreshes the row with a
        ' matching ID instead of adding a second one.
        devicesTable.PrimaryKey = {devicesTable.Columns("ID")}
        Tables.Add(devicesTable)

        Dim connectionsTable As New DataTable("Connections")
        connectionsTable.Columns.Add("Device", GetType(Integer))
        connectionsTable.Columns.Add("Status", GetType(Integer))
        connectionsTable.Columns.Add("Workstation", GetType(String))
        ' Keyed on Device, so a device has at most one row here; a repeated Device in a Fill
        ' updates the existing row.
        connectionsTable.PrimaryKey = {connectionsTable.Columns("Device")}
        Tables.Add(connectionsTable)

        Dim transactionsTable As New DataTable("Transactions")
        transactionsTable.Columns.Add("ID", GetType(Integer))
        transactionsTable.Columns.Add("DateTime", GetType(Date))
        transactionsTable.Columns.Add("Workstation", GetType(String))
        transactionsTable.PrimaryKey = {transactionsTable.Columns("ID")}
        Tables.Add(transactionsTable)
    End Sub

    Public ReadOnly Property Devices As DataTable
        Get
            Return Tables("Devices")
        End Get
    End Property

    Public ReadOnly Property Connections As DataTable
        Get
            Return Tables("Connections")
        End Get
    End Property

    Public ReadOnly Property Transactions As DataTable
        Get
            Return Tables("Transactions")
        End Get
    End Property

End Class
