Imports System.IO
Imports OPCR_Manager
Imports System.ServiceProcess

''' <summary>The recording service, its start mode and the exit.</summary>
Public Class ServiceTests
    Inherits ProgramTest

    ''' <summary>
    ''' This constructor runs after ProgramTest's constructor has saved the service state file, so
    ''' each test starts with the service stopped and Dispose still restores the state that was
    ''' found.
    ''' </summary>
    Public Sub New()
        Call New ServiceController With {.ServiceName = SERVICE_NAME}.Stop()
    End Sub

    ''' <summary>Right click on the tray icon, then the service submenu.</summary>
    Private Shared Sub OpenServiceMenu(ByVal main As FormMain)
        OpenTrayMenu(main)
        main.ContextMenuOPCRService.ShowDropDown()
    End Sub

    <Fact>
    Public Sub LaunchStartsTheServiceAndTheMenuStopsAndRestartsIt()
        ' The service is stopped before the program opens and running once OpenMain returns, so
        ' starting the program starts it.
        Assert.Equal(ServiceControllerStatus.Stopped, ServiceStatus())
        Dim main As FormMain = OpenMain()
        Assert.Equal(ServiceControllerStatus.Running, ServiceStatus())
        OpenServiceMenu(main)
        Assert.Equal("Arresta il servizio", main.ContextMenuServiceStatus.Text)
        Assert.True(main.ContextMenuServiceRestart.Enabled)
        ' A non-Nothing result proves a confirmation box was shown. Answering No must leave the
        ' service running.
        Assert.NotNull(Dialogs.AnswerMessage(DialogResult.No, Sub() main.ContextMenuServiceStatus.PerformClick()))
        Assert.Equal(ServiceControllerStatus.Running, ServiceStatus())
        OpenServiceMenu(main)
        Dim question As String = Dialogs.AnswerMessage(DialogResult.Yes, Sub() main.ContextMenuServiceStatus.PerformClick())
        Assert.Contains("Sospendere definitivamente la memorizzazione dati?", question)
        Assert.Equal(ServiceControllerStatus.Stopped, ServiceStatus())
        OpenServiceMenu(main)
        ' Once the service has stopped, the same item offers to start it and restart is greyed.
        ' The start is clicked without AnswerMessage, so it must not show a modal box, which would
        ' block the test.
        Assert.Equal("Avvia il servizio", main.ContextMenuServiceStatus.Text)
        Assert.False(main.ContextMenuServiceRestart.Enabled)
        main.ContextMenuServiceStatus.PerformClick()
        Assert.Equal(ServiceControllerStatus.Running, ServiceStatus())
        OpenServiceMenu(main)
        ' Restart asks first, and after a Yes the service is running again.
        question = Dialogs.AnswerMessage(DialogResult.Yes, Sub() main.ContextMenuServiceRestart.PerformClick())
        Assert.Contains("Procedere con il riavvio del servizio?", question)
        Assert.Equal(ServiceControllerStatus.Running, ServiceStatus())
    End Sub

    <Fact>
    Public Sub ServiceNotInstalledGreysTheMenuAndTheProgramRuns()
        ' Without its state file the service is unknown to the service controller. OpenMain is
        ' wrapped in AnswerMessage because startup then shows a box naming the service, which
        ' would otherwise block. main is assigned inside the lambda.
        File.Delete(ServiceStateFile)
        Dim main As FormMain = Nothing
        Dim message As String = Dialogs.AnswerMessage(DialogResult.OK, Sub() main = OpenMain())
        Assert.Contains(SERVICE_NAME, message)
        OpenServiceMenu(main)
        Assert.False(main.ContextMenuServiceStatus.Enabled)
        Assert.False(main.ContextMenuServiceRestart.Enabled)
        Assert.True(main.Visible)
    End Sub

    <Fact>
    Public Sub AutorunToggleIsSavedAndSetAsStartMode()
        Dim main As FormMain = OpenMain()
        OpenServiceMenu(main)
        ' Each toggle is written two ways: as the service start mode in the state file, and as
        ' Autorun in the global settings file. ReloadGlobalSettings drops the cached instance so
        ' that the value is read back from the file.
        main.ContextMenuAutorun.PerformClick()
        Assert.True(main.ContextMenuAutorun.Checked)
        Assert.Equal("delayed-auto", ServiceStartMode())
        ReloadGlobalSettings()
        Assert.True(OPCR_Manager.My.GlobalSettings.Autorun)
        OpenServiceMenu(main)
        main.ContextMenuAutorun.PerformClick()
        Assert.False(main.ContextMenuAutorun.Checked)
        Assert.Equal("demand", ServiceStartMode())
        ReloadGlobalSettings()
        Assert.False(OPCR_Manager.My.GlobalSettings.Autorun)
    End Sub

    <Fact>
    Public Sub LaunchAppliesTheSavedAutorun()
        ' Autorun is saved before launch, so the start mode must be set by startup alone, with no
        ' click.
        OPCR_Manager.My.GlobalSettings.Autorun = True
        OPCR_Manager.My.GlobalSettings.Save()
        Dim main As FormMain = OpenMain()
        Assert.True(main.ContextMenuAutorun.Checked)
        Assert.Equal("delayed-auto", ServiceStartMode())
    End Sub

    <Fact>
    Public Sub ExitAsksThenStopsTheServiceAndSavesThePosition()
        Dim main As FormMain = OpenMain()
        OpenTrayMenu(main)
        ' Answering No keeps the form alive. Its location is taken while it is still shown, and it
        ' is later compared with the saved StartPosition.
        Assert.NotNull(Dialogs.AnswerMessage(DialogResult.No, Sub() main.ContextMenuExit.PerformClick()))
        Assert.False(main.IsDisposed)
        Dim shown As Point = main.Location
        OpenTrayMenu(main)
        ' Yes disposes the form, stops the service and saves the position. Reload reads the user
        ' settings back from disk.
        Dim question As String = Dialogs.AnswerMessage(DialogResult.Yes, Sub() main.ContextMenuExit.PerformClick())
        Assert.Contains("Chiudendo l'applicazione", question)
        Assert.True(main.IsDisposed)
        Assert.Equal(ServiceControllerStatus.Stopped, ServiceStatus())
        OPCR_Manager.My.Settings.Reload()
        Assert.Equal(shown, OPCR_Manager.My.Settings.StartPosition)
    End Sub

    <Fact>
    Public Sub ExitWithAutorunClosesWithoutAskingAndLeavesTheServiceRunning()
        ' Autorun is set in memory only, without Save. A Nothing result means no box was shown,
        ' yet AnswerMessage still keeps an unexpected box from blocking the test.
        OPCR_Manager.My.GlobalSettings.Autorun = True
        Dim main As FormMain = OpenMain()
        OpenTrayMenu(main)
        Assert.Null(Dialogs.AnswerMessage(DialogResult.No, Sub() main.ContextMenuExit.PerformClick()))
        Assert.True(main.IsDisposed)
        Assert.Equal(ServiceControllerStatus.Running, ServiceStatus())
    End Sub

End Class
