Imports System.IO
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Devices
Imports OPCR_Manager

''' <summary>Tray and window, About, network loss and unhandled errors.</summary>
Public Class WindowTests
    Inherits ProgramTest

    ''' <summary>
    ''' The private handler is called directly with the application as sender. Its name must match
    ''' exactly: otherwise GetMethod returns Nothing and Invoke throws NullReferenceException.
    ''' </summary>
    Private Shared Sub RaiseApplicationEvent(ByVal handler As String, ByVal args As EventArgs)
        Dim application As OPCR_Manager.My.MyApplication = OPCR_Manager.My.MyProject.Application
        GetType(OPCR_Manager.My.MyApplication).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(application, {application, args})
    End Sub

    ''' <summary>
    ''' This calls Control's protected On method, given by name, with a single left-button press at
    ''' x, y.
    ''' </summary>
    Private Shared Sub RaiseMouse(ByVal control As Control, ByVal onEvent As String, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Public Sub CloseButtonHidesTrayClickAndMenuShowTheForm()
        Dim main As FormMain = OpenMain()
        ' Closing moves the form off its place rather than closing it. A tray click, raised
        ' through NotifyIcon's protected OnMouseClick, puts it back.
        Dim shown As Point = main.Location
        main.BtnClose.PerformClick()
        Assert.NotEqual(shown, main.Location)
        Assert.Equal("L'applicazione resterà comunque attiva e connessa ai dispositivi selezionati.", main.IconBar.BalloonTipText)
        GetType(NotifyIcon).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.IconBar, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Assert.Equal(shown, main.Location)
        main.BtnClose.PerformClick()
        ' The show/hide item's text follows the form's state, and each click of it toggles the
        ' location.
        OpenTrayMenu(main)
        Assert.Equal("Mostra interfaccia", main.ContextMenuShowForm.Text)
        main.ContextMenuShowForm.PerformClick()
        Assert.Equal(shown, main.Location)
        OpenTrayMenu(main)
        Assert.Equal("Nascondi interfaccia", main.ContextMenuShowForm.Text)
        main.ContextMenuShowForm.PerformClick()
        Assert.NotEqual(shown, main.Location)
    End Sub

    <Fact>
    Public Sub TopMostNotificationsAndDraggedPlaceAreRememberedAfterExit()
        Dim main As FormMain = OpenMain()
        OpenTrayMenu(main)
        ' One click turns TopMost off. Clearing the balloon before closing shows that, with
        ' messages disabled, closing sets no hint.
        main.ContextMenuTopMost.PerformClick()
        Assert.False(main.TopMost)
        OpenTrayMenu(main)
        main.ContextMenuEnableMessages.PerformClick()
        Assert.False(main.ContextMenuEnableMessages.Checked)
        main.IconBar.BalloonTipText = String.Empty
        main.BtnClose.PerformClick()
        Assert.Equal(String.Empty, main.IconBar.BalloonTipText)
        OpenTrayMenu(main)
        main.ContextMenuShowForm.PerformClick()

        ' Dragging keeps the grab point under the cursor. The form lands at the cursor minus the
        ' press offset minus the panel's offset. For example, with the panel at 5, 5 the form goes
        ' to 385, 275.
        Cursor.Position = New Point(400, 300)
        RaiseMouse(main.PnlBorder, "OnMouseDown", 10, 20)
        RaiseMouse(main.PnlBorder, "OnMouseMove", 10, 20)
        Assert.Equal(New Point(400 - 10 - main.PnlBorder.Left, 300 - 20 - main.PnlBorder.Top), main.Location)
        OpenTrayMenu(main)
        ' Exiting with Yes saves these choices. Reload and a new OpenMain then prove they are
        ' restored.
        Dialogs.AnswerMessage(DialogResult.Yes, Sub() main.ContextMenuExit.PerformClick())

        OPCR_Manager.My.Settings.Reload()
        main = OpenMain()
        Assert.False(main.TopMost)
        Assert.False(main.ContextMenuEnableMessages.Checked)
        Assert.Equal(New Point(400 - 10 - main.PnlBorder.Left, 300 - 20 - main.PnlBorder.Top), main.Location)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndCloses()
        Dim main As FormMain = OpenMain()
        Dim texts As String() = Nothing
        OpenTrayMenu(main)
        ' The texts are copied inside the answer because OK closes the dialog right after.
        Dialogs.Answer(Of FormAbout)(Sub(about)
                                         texts = {about.LblTitle.Text, about.LblVersion.Text, about.LblCopyright.Text, about.LblCompany.Text}
                                         about.BtnOk.PerformClick()
                                     End Sub, Sub() main.ContextMenuAbout.PerformClick())
        Assert.Equal({"Ixdezo PC Recorder", "Versione 1.0.0.0", "Copyright © Ixdezo srl", "Ixdezo srl"}, texts)
    End Sub

    <Fact>
    Public Sub NetworkLossShowsTheWaitWindowOnlyForTheRemoteDatabase()
        ' With the local database, losing the network opens no wait window. With the remote one
        ' enabled, exactly one top-most visible window opens and disposes itself within 1.5
        ' seconds of pumping.
        RaiseApplicationEvent("MyApplication_NetworkAvailabilityChanged", New NetworkAvailableEventArgs(False))
        Assert.Empty(Application.OpenForms.OfType(Of FormWaitNetwork))
        OPCR_Manager.My.GlobalSettings.RemoteDatabaseEnabled = True
        RaiseApplicationEvent("MyApplication_NetworkAvailabilityChanged", New NetworkAvailableEventArgs(False))
        Dim wait As FormWaitNetwork = Application.OpenForms.OfType(Of FormWaitNetwork).Single()
        Assert.True(wait.TopMost And wait.Visible)
        Pump(1500)
        Assert.True(wait.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnhandledErrorIsLoggedToldAndClosesTheProgram()
        Dim args As New UnhandledExceptionEventArgs(True, New InvalidOperationException("Errore di prova 4711"))
        ' The handler shows a message box before closing, so AnswerMessage answers it with OK and
        ' returns its text.
        Dim message As String = Dialogs.AnswerMessage(DialogResult.OK, Sub() RaiseApplicationEvent("MyApplication_UnhandledException", args))
        Assert.Contains("verrà chiusa", message)
        Assert.True(args.ExitApplication)
        ' The event log directory is the part of MONO_EVENTLOG_TYPE after "local:". Any file under
        ' it holding the exception's message counts as the log entry.
        Dim log As String = Environment.GetEnvironmentVariable("MONO_EVENTLOG_TYPE").Substring("local:".Length)
        Assert.Contains(Directory.GetFiles(log, "*", SearchOption.AllDirectories), Function(entry) File.ReadAllText(entry).Contains("Errore di prova 4711"))
    End Sub

End Class
