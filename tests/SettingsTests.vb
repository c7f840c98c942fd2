Imports System.IO
Imports OPCR_Manager

''' <summary>The storage settings dialog and the global settings file.</summary>
Public Class SettingsTests
    Inherits ProgramTest

    ''' <summary>
    ''' The inner Answer handles FormSettings, opened by the database menu item. The outer
    ''' AnswerMessage answers, with restart, any box shown after the dialog closes, and returns that
    ''' box's text or Nothing when none appeared. The tray menu is opened first so the item can be
    ''' clicked.
    ''' </summary>
    Private Shared Function ShowSettings(ByVal main As FormMain, ByVal answer As Action(Of FormSettings), Optional ByVal restart As DialogResult = DialogResult.No) As String
        OpenTrayMenu(main)
        Return Dialogs.AnswerMessage(restart, Sub() Dialogs.Answer(answer, Sub() main.ContextMenuDatabase.PerformClick()))
    End Function

    <Fact>
    Public Sub OkSavesEveryFieldAndTheRestartedProgramUsesTheRemoteDatabase()
        Dim main As FormMain = OpenMain()
        Dim question As String = ShowSettings(main, Sub(settings)
                                                        ' Before anything is saved, the export directory
                                                        ' shown is the user's documents folder.
                                                        Assert.Equal(OPCR_Manager.My.Computer.FileSystem.SpecialDirectories.MyDocuments, settings.TxbExportDirectory.Text)
                                                        settings.ChbRemoteDatabase.Checked = True
                                                        settings.CmbServer.Text = "localhost"
                                                        settings.TxbDatabase.Text = TestDatabase.REMOTE_DATABASE
                                                        settings.TxbUser.Text = "opcr"
                                                        settings.TxbPassword.Text = "opcr"
                                                        ' These combo indices come back as CurrentSeparator
                                                        ' 1, ExportFileNameMode 3, ExportExtension 2 and
                                                        ' ExportDelimiter 1 once the file is reloaded.
                                                        settings.CmbCurrentSeparator.SelectedIndex = 1
                                                        settings.ChbExportToFile.Checked = True
                                                        settings.TxbExportDirectory.Text = "/tmp/export"
                                                        settings.CmbFileNameMode.SelectedIndex = 3
                                                        settings.CmbExtension.SelectedIndex = 2
                                                        settings.CmbDelimiter.SelectedIndex = 1
                                                        settings.ChbOverwrite.Checked = True
                                                        settings.BtnOk.PerformClick()
                                                    End Sub)
        ' Switching to a remote database asks for a restart, answered No here. The export options
        ' are already applied to ExportToFile without one.
        Assert.Contains("Riavviare adesso", question)
        Assert.Equal("/tmp/export", ExportToFile.ExportDirectory)
        Assert.Equal(3, ExportToFile.ExportFileNameMode)
        ' Disposing the form and then reloading the global settings mimics a restart that reads
        ' only the saved file.
        main.Dispose()

        ReloadGlobalSettings()
        With OPCR_Manager.My.GlobalSettings
            Assert.True(.RemoteDatabaseEnabled)
            Assert.Equal({"localhost", TestDatabase.REMOTE_DATABASE, "opcr", "opcr", "/tmp/export"}, { .RemoteDatabaseServer, .RemoteDatabaseName, .RemoteDatabaseUser, .RemoteDatabasePassword, .ExportDirectory})
            Assert.Equal({1, 3, 2, 1}, { .CurrentSeparator, .ExportFileNameMode, .ExportExtension, .ExportDelimiter})
            ' And does not short-circuit on Booleans, so both flags must be True.
            Assert.True(.ExportToFile And .ExportOverwrite)
        End With
        ' The local row goes into the tests' own database. The remote database is then cleared and
        ' given a different row. Finally resets Database so that later Execute calls, including
        ' the next test's Clear, go back to the tests' database even if an insert fails.
        TestDatabase.AddDevice("Bilancia locale", "192.168.1.100", STATUS.OFF)
        Try
            TestDatabase.Database = TestDatabase.REMOTE_DATABASE
            TestDatabase.Clear()
            TestDatabase.AddDevice("Bilancia remota", "192.168.1.200", STATUS.OFF)
        Finally
            TestDatabase.Database = Nothing
        End Try
        ' The disposed form is replaced by a fresh My.Forms instance. Finding exactly one row, the
        ' remote one, proves the program now reads the remote database.
        main = OpenMain()
        Assert.Equal("Bilancia remota", main.DataGridDevices.Rows(0).Cells(main.ColumnName.Index).FormattedValue)
        Assert.Equal(1, main.DataGridDevices.Rows.Count)
    End Sub

    <Fact>
    Public Sub CancelWritesNothingAndExportOptionsNeedNoRestart()
        Dim main As FormMain = OpenMain()
        ' Cancel shows no restart question. It writes no settings file either: the constructor
        ' deleted the file, so its absence shows nothing was written.
        Assert.Null(ShowSettings(main, Sub(settings)
                                           settings.TxbDatabase.Text = "altro"
                                           settings.BtnCancel.PerformClick()
                                       End Sub))
        Assert.False(File.Exists(SettingsFile))
        ' OK with only an export option changed writes the file, but a Nothing result means it
        ' asks for no restart.
        Assert.Null(ShowSettings(main, Sub(settings)
                                           settings.ChbOverwrite.Checked = True
                                           settings.BtnOk.PerformClick()
                                       End Sub))
        Assert.True(File.Exists(SettingsFile))
    End Sub

    <Fact>
    Public Sub SnapshotSectionAndButtonFollowTheSettings()
        ' The snapshot options are saved and the cache dropped before launch, so the program reads
        ' them from the file.
        OPCR_Manager.My.GlobalSettings.SNPSHT_FUN = "1"
        OPCR_Manager.My.GlobalSettings.EnableSnapshots = True
        OPCR_Manager.My.GlobalSettings.Save()
        ReloadGlobalSettings()
        Dim main As FormMain = OpenMain()
        Dim snapshotButtonVisible As Boolean = False
        ' The button's visibility is read inside the answer because the device dialog is closed
        ' right after by Cancel.
        Dialogs.Answer(Of FormDevice)(Sub(device)
                                          snapshotButtonVisible = device.BtnSnapshot.Visible
                                          device.BtnCancel.PerformClick()
                                      End Sub, Sub() main.BtnAdd.PerformClick())
        Assert.True(snapshotButtonVisible)
        ' Unchecking the snapshots in the settings must hide the device dialog's snapshot button
        ' the next time that dialog opens.
        ShowSettings(main, Sub(settings)
                               Assert.True(settings.TlpSnapshots.Visible)
                               Assert.True(settings.ChbSnapshots.Checked)
                               settings.ChbSnapshots.Checked = False
                               settings.BtnOk.PerformClick()
                           End Sub)
        Dialogs.Answer(Of FormDevice)(Sub(device)
                                          snapshotButtonVisible = device.BtnSnapshot.Visible
                                          device.BtnCancel.PerformClick()
                                      End Sub, Sub() main.BtnAdd.PerformClick())
        Assert.False(snapshotButtonVisible)
        ' With SNPSHT_FUN empty, the whole snapshot section of the settings dialog is hidden. The
        ' value is changed in memory only.
        OPCR_Manager.My.GlobalSettings.SNPSHT_FUN = String.Empty
        ShowSettings(main, Sub(settings)
                               Assert.False(settings.TlpSnapshots.Visible)
                               settings.BtnCancel.PerformClick()
                           End Sub)
    End Sub

End Class
