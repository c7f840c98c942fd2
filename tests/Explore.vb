Imports OPCR_Manager

Public Class Explore
    <Fact>
    Public Sub Run()
        TestDatabase.Clear()
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", 2)
        TestDatabase.AddDevice("Bilancia 2", "192.168.1.101", 0)
        TestDatabase.AddDevice("Other", "192.168.1.102", 0, "OTHERHOST")
        OPCR_Manager.My.Languages.Initialize()
        Dim main As FormMain = OPCR_Manager.My.MyProject.Forms.FormMain
        main.Show()
        For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
        Console.WriteLine("rows " & main.DataGridDevices.Rows.Count & " label " & main.LblNumRecords.Text & " loc " & main.Location.ToString)
        For Each r As DataGridViewRow In main.DataGridDevices.Rows
            Console.WriteLine(r.Cells(main.ColumnName.Index).FormattedValue & " | " & r.Cells(main.ColumnIP.Index).FormattedValue & " | " & r.Cells(main.ColumnStatus.Index).FormattedValue & " | " & r.Cells(main.ColumnUm.Index).FormattedValue)
        Next
        Process.Start("import", "-window root /tmp/main.png").WaitForExit()
        main.Dispose()
    End Sub
End Class
