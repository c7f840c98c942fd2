Imports OPCR_Manager

''' <summary>Live status from the Connections rows the recording service writes.</summary>
Public Class StatusTests
    Inherits ProgramTest

    ''' <summary>
    ''' The status cell's Value is used rather than its formatted text, and ToString throws if the
    ''' cell holds Nothing.
    ''' </summary>
    Private Shared Function StatusText(ByVal main As FormMain, ByVal row As Integer) As String
        Return main.DataGridDevices.Rows(row).Cells(main.ColumnStatus.Index).Value.ToString
    End Function

    <Fact>
    Public Sub EachTickRereadsConnections()
        ' AddDevice returns the new ID, which links the Connections rows to their devices. The
        ' third device has no Connections row at all.
        Dim active As Integer = TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OPERATIVE)
        Dim paused As Integer = TestDatabase.AddDevice("Bilancia 2", "192.168.1.101", STATUS.PAUSE)
        TestDatabase.AddDevice("Bilancia 3", "192.168.1.102", STATUS.OFF)
        TestDatabase.Execute("INSERT INTO Connections (Device, Status, Workstation) VALUES (@p0, 0, @p2), (@p1, 1, @p2)", active, paused, Environment.MachineName)
        Dim main As FormMain = OpenMain()
        ' Pumping lets TimerApplication tick, so each cell combines the device status with its
        ' Connections row.
        Pump(700)
        Assert.Equal("Attivo...  Dispositivo irraggiungibile...", StatusText(main, 0))
        Assert.Equal("Pausa...  Connessione in corso...", StatusText(main, 1))
        Assert.Equal("Disattivato...", StatusText(main, 2))
        ' Only the Connections rows change here, so new texts after the next ticks prove each tick
        ' rereads that table.
        TestDatabase.Execute("UPDATE Connections SET Status = 4 WHERE Device = @p0", active)
        TestDatabase.Execute("UPDATE Connections SET Status = 2 WHERE Device = @p0", paused)
        Pump(700)
        Assert.Equal("Attivo...  Comunicazione in corso...", StatusText(main, 0))
        Assert.Equal("Pausa...  Comunicazione assente...", StatusText(main, 1))
    End Sub

    <Fact>
    Public Sub ErrorBalloonAfter120TicksOfTroubleOnlyWhileHidden()
        Dim active As Integer = TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OPERATIVE)
        Dim main As FormMain = OpenMain()
        ' An extra handler counts ticks, and an interval of 1 makes them come fast. The first loop
        ' passes 120 ticks while the form is shown, and the error balloon must still not be set.
        Dim ticks As Integer = 0
        AddHandler main.TimerApplication.Tick, Sub() ticks += 1
        main.TimerApplication.Interval = 1
        Do While ticks < 130
            Pump(50)
        Loop
        Assert.NotEqual(GetErrorMessage(), main.IconBar.BalloonTipText)
        ' Closing hides the form and sets the hint balloon. The second loop then waits, for at
        ' most about 300 counted ticks, until the error balloon replaces it.
        main.BtnClose.PerformClick()
        Assert.Equal("L'applicazione resterà comunque attiva e connessa ai dispositivi selezionati.", main.IconBar.BalloonTipText)
        ticks = 0
        Do While ticks <= 300 AndAlso main.IconBar.BalloonTipText <> GetErrorMessage()
            Pump(50)
        Loop
        Assert.Equal(GetErrorMessage(), main.IconBar.BalloonTipText)
    End Sub

    Private Shared Function GetErrorMessage() As String
        Return "Attenzione! Possibile perdita di dati. Alcuni dispositivi presentano problemi di comunicazione."
    End Function

End Class
