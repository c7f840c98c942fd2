Imports OPCR_Manager

''' <summary>The device list of this workstation and its edits, through FormMain.</summary>
Public Class DeviceTests
    Inherits ProgramTest

    ''' <summary>
    ''' Formatted Name cell of each grid row in display order, so the assertions compare what the
    ''' user sees.
    ''' </summary>
    Private Shared Function Names(ByVal main As FormMain) As String()
        Return main.DataGridDevices.Rows.Cast(Of DataGridViewRow).Select(Function(row) row.Cells(main.ColumnName.Index).FormattedValue.ToString).ToArray()
    End Function

    ''' <summary>
    ''' The row on OTHERHOST must not appear; the counter reads position "di" count, so Next moves
    ''' from 1 di 2 to 2 di 2 and Back returns to 1.
    ''' </summary>
    <Fact>
    Public Sub ListShowsOnlyThisWorkstationAndNavigates()
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OPERATIVE)
        TestDatabase.AddDevice("Bilancia 2", "192.168.1.101", STATUS.OFF)
        TestDatabase.AddDevice("Altra", "192.168.1.102", STATUS.OFF, "OTHERHOST")
        Dim main As FormMain = OpenMain()
        Assert.Equal({"Bilancia 1", "Bilancia 2"}, Names(main))
        Assert.Equal("192.168.1.101", main.DataGridDevices.Rows(1).Cells(main.ColumnIP.Index).FormattedValue)
        Assert.Equal("1 di 2", main.LblNumRecords.Text)
        main.BtnNext.PerformClick()
        Assert.Equal("2 di 2", main.LblNumRecords.Text)
        main.BtnBack.PerformClick()
        Assert.Equal("1 di 2", main.LblNumRecords.Text)
    End Sub

    ''' <summary>
    ''' With no rows, the counter shows " Lista vuota ", spaces included, and Modify and Delete are
    ''' disabled.
    ''' </summary>
    <Fact>
    Public Sub EmptyListSaysSoAndDisablesTheButtons()
        Dim main As FormMain = OpenMain()
        Assert.Equal(" Lista vuota ", main.LblNumRecords.Text)
        Assert.False(main.BtnModify.Enabled)
        Assert.False(main.BtnDelete.Enabled)
    End Sub

    <Fact>
    Public Sub UnreachableDatabaseIsReportedAndTheProgramRuns()
        OPCR_Manager.My.GlobalSettings.RemoteDatabaseEnabled = True
        OPCR_Manager.My.GlobalSettings.RemoteDatabaseServer = "localhost"
        OPCR_Manager.My.GlobalSettings.RemoteDatabaseName = "opcr_missing"
        Dim main As FormMain = Nothing
        Dim question As String = Dialogs.AnswerMessage(DialogResult.No, Sub() main = OpenMain())
        Assert.Contains("Impossibile accedere al database.", question)
        Assert.True(main.Visible)
        Assert.Equal(" Lista vuota ", main.LblNumRecords.Text)
    End Sub

    <Fact>
    Public Sub AddInsertsTheDeviceAndPlayRightAfterUpdatesThatRow()
        ' With Bilancia 1 at .100 already stored, the dialog proposes Bilancia 2 at .101, one more
        ' in both the name's number and the last part of the address.
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OFF)
        Dim main As FormMain = OpenMain()
        Dialogs.Answer(Of FormDevice)(Sub(device)
                                          Assert.Equal("Bilancia 2", device.DeviceName)
                                          Assert.Equal("192.168.1.101", device.DeviceIP)
                                          ' Padded on purpose: the query below finds the row only
                                          ' under the trimmed name 'Pesa nord'.
                                          device.TxbName.Text = "  Pesa nord "
                                          device.DeviceIP = "10.0.0.7"
                                          device.CmbUM.SelectedIndex = 0
                                          device.BtnOk.PerformClick()
                                      End Sub, Sub() main.BtnAdd.PerformClick())
        Dim id As Integer = CInt(TestDatabase.Execute("SELECT ID FROM Devices WHERE Name = 'Pesa nord' AND IP = '10.0.0.7' AND UM = 0 AND Status = 0 AND Workstation = @p0", Environment.MachineName))
        ' The binding source must sit on the new row with the database's ID, not on a negative
        ' placeholder.
        Assert.Equal(id, CInt(main.DevicesBindingSource.Current("ID")))
        ' A click on the image cell of the new row, index 1, opens the player panel that Play acts
        ' on; Play must store OPERATIVE, which is 2.
        RaiseGridEvent(main.DataGridDevices, "OnCellClick", main.ColumnImage.Index, 1)
        main.BtnPlay.PerformClick()
        Assert.Equal(CInt(STATUS.OPERATIVE), CInt(TestDatabase.Execute("SELECT Status FROM Devices WHERE ID = @p0", id)))
    End Sub

    ''' <summary>
    ''' Changing only the last box to 100 gives the address already in use; then 150 with the name
    ''' in capitals is refused by name, so the name check ignores case. Cancel leaves one row.
    ''' </summary>
    <Fact>
    Public Sub DuplicateNameOrAddressIsRefusedInTheDialog()
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OFF)
        Dim main As FormMain = OpenMain()
        Dim messages As New List(Of String)
        Dialogs.Answer(Of FormDevice)(Sub(device)
                                          device.TxbIP4.Text = "100"
                                          device.BtnOk.PerformClick()
                                          messages.Add(device.LblMessage.Text)
                                          device.TxbIP4.Text = "150"
                                          device.TxbName.Text = "BILANCIA 1"
                                          device.BtnOk.PerformClick()
                                          messages.Add(device.LblMessage.Text)
                                          device.BtnCancel.PerformClick()
                                      End Sub, Sub() main.BtnAdd.PerformClick())
        Assert.Contains("L'indirizzo 192.168.1.100 è già stato assegnato", messages(0))
        Assert.Contains("La descrizione 'BILANCIA 1' è già stata assegnata", messages(1))
        ' CLng because the provider may return the count as Integer or as Long.
        Assert.Equal(1L, CLng(TestDatabase.Execute("SELECT COUNT(*) FROM Devices")))
    End Sub

    ''' <summary>
    ''' Editing row 0 while keeping its own name must pass the duplicate check; the row then holds
    ''' the DNS name as its IP, with its name kept and UM 0.
    ''' </summary>
    <Fact>
    Public Sub ModifyByDoubleClickUpdatesTheRowKeepingItsOwnNameAndAddress()
        Dim id As Integer = TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OFF)
        Dim main As FormMain = OpenMain()
        Dialogs.Answer(Of FormDevice)(Sub(device)
                                          device.RdbDNS.Checked = True
                                          device.TxbDNS.Text = "pesa.example"
                                          device.CmbUM.SelectedIndex = 0
                                          device.BtnOk.PerformClick()
                                      End Sub, Sub() RaiseGridEvent(main.DataGridDevices, "OnCellDoubleClick", main.ColumnName.Index, 0))
        Assert.Equal("pesa.example", TestDatabase.Execute("SELECT IP FROM Devices WHERE ID = @p0 AND Name = 'Bilancia 1' AND UM = 0", id))
    End Sub

    ''' <summary>
    ''' Delete only shows the confirmation panel; the row is removed when BtnConfirmDelete is
    ''' clicked, and the list then reads empty.
    ''' </summary>
    <Fact>
    Public Sub DeleteAsksForConfirmationThenRemovesTheRow()
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OFF)
        Dim main As FormMain = OpenMain()
        main.BtnDelete.PerformClick()
        Assert.True(main.PnlConfirmDelete.Visible)
        Assert.Equal(1L, CLng(TestDatabase.Execute("SELECT COUNT(*) FROM Devices")))
        main.BtnConfirmDelete.PerformClick()
        Assert.Equal(0L, CLng(TestDatabase.Execute("SELECT COUNT(*) FROM Devices")))
        Assert.Equal(" Lista vuota ", main.LblNumRecords.Text)
    End Sub

    ''' <summary>
    ''' Next moves to the second device, which the image click on row 1 then opens; Pause stores 1
    ''' and hides the panel, so the panel is opened again before Stop stores 0.
    ''' </summary>
    <Fact>
    Public Sub PlayerPanelSavesTheStatusOfTheSelectedDevice()
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OFF)
        Dim id As Integer = TestDatabase.AddDevice("Bilancia 2", "192.168.1.101", STATUS.OFF)
        Dim main As FormMain = OpenMain()
        main.BtnNext.PerformClick()
        RaiseGridEvent(main.DataGridDevices, "OnCellClick", main.ColumnImage.Index, 1)
        Assert.True(main.PnlPlayer.Visible)
        main.BtnPause.PerformClick()
        Assert.Equal(CInt(STATUS.PAUSE), CInt(TestDatabase.Execute("SELECT Status FROM Devices WHERE ID = @p0", id)))
        Assert.False(main.PnlPlayer.Visible)
        RaiseGridEvent(main.DataGridDevices, "OnCellClick", main.ColumnImage.Index, 1)
        main.BtnStop.PerformClick()
        Assert.Equal(CInt(STATUS.OFF), CInt(TestDatabase.Execute("SELECT Status FROM Devices WHERE ID = @p0", id)))
    End Sub

    <Fact>
    Public Sub SearchSelectsByRowNumberExactAddressOrPartOfName()
        TestDatabase.AddDevice("Bilancia 1", "192.168.1.100", STATUS.OFF)
        TestDatabase.AddDevice("Pesa nord", "192.168.1.10", STATUS.OFF)
        TestDatabase.AddDevice("Pesa sud", "192.168.1.1", STATUS.OFF)
        Dim main As FormMain = OpenMain()
        main.TxbSearch.Text = "2"
        Assert.Equal(1, main.DataGridDevices.CurrentCell.RowIndex)
        main.TxbSearch.Text = "192.168.1.1"
        Assert.Equal(2, main.DataGridDevices.CurrentCell.RowIndex)
        main.TxbSearch.Text = "bilan"
        Assert.Equal(0, main.DataGridDevices.CurrentCell.RowIndex)
        main.TxbSearch.Text = "SUD"
        Assert.Equal(2, main.DataGridDevices.CurrentCell.RowIndex)
    End Sub

    <Fact>
    Public Sub AddressBoxesTakeFourPartsUpTo255ElseADnsName()
        Dim device As New FormDevice
        device.DeviceIP = "010.0.0.255"
        Assert.False(device.RdbDNS.Checked)
        Assert.Equal("10.0.0.255", device.DeviceIP)
        device.DeviceIP = "cam.plant.example.com"
        Assert.True(device.RdbDNS.Checked)
        Assert.Equal("cam.plant.example.com", device.DeviceIP)
        device.DeviceIP = "pesa.example"
        Assert.Equal("pesa.example", device.DeviceIP)
        device.DeviceIP = "pesa"
        Assert.Equal("pesa.example", device.DeviceIP)
    End Sub

    ''' <summary>
    ''' Each false case breaks one rule: three groups, an empty group, four digits, and a letter.
    ''' </summary>
    <Fact>
    Public Sub VerifyIPWantsFourDottedGroupsOfUpToThreeDigits()
        Dim main As New FormMain
        Assert.True(main.VerifyIP("192.168.1.100"))
        Assert.False(main.VerifyIP("192.168.1"))
        Assert.False(main.VerifyIP("192.168..1"))
        Assert.False(main.VerifyIP("1921.168.1.1"))
        Assert.False(main.VerifyIP("192.168.1.a"))
        ' The form is made but never shown, so it is disposed here.
        main.Dispose()
    End Sub

End Class
