Imports System.IO
Imports OPCR_Manager

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that run the program's forms behind the licence check, on the program's
''' user settings configuration: FormMain as the program joins it (My.Forms.FormMain), on the
''' tests' own database, from the default global settings.
''' The machine-wide global settings and the stand-in service's state are put back as they were
''' found.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Const SERVICE_NAME As String = "OPCR Service"
    Private ReadOnly settingsBackup As Byte()
    Private ReadOnly serviceBackup As Byte()

    Protected Sub New()
        settingsBackup = If(File.Exists(SettingsFile), File.ReadAllBytes(SettingsFile), Nothing)
        serviceBackup = File.ReadAllBytes(ServiceStateFile)
        File.Delete(SettingsFile)
        ReloadGlobalSettings()
        UseTheTestsConfiguration()
        OPCR_Manager.My.Settings.Reset()
        TestDatabase.Clear()
    End Sub

    ''' <summary>
    ''' Mono's settings provider reads the user settings under the entry assembly's .config, as
    ''' the program's own App.config; the test host has no entry assembly, so the provider is
    ''' pointed at the tests' App.config, which holds the same settings configuration.
    ''' </summary>
    Private Shared Sub UseTheTestsConfiguration()
        Const flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim provider As Object = GetType(Configuration.LocalFileSettingsProvider).GetField("impl", flags).GetValue(OPCR_Manager.My.Settings.Providers.Cast(Of Configuration.SettingsProvider).Single())
        provider.GetType().GetMethod("CreateExeMap", flags).Invoke(provider, Nothing)
        CType(provider.GetType().GetField("exeMapCurrent", flags).GetValue(provider), Configuration.ExeConfigurationFileMap).ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
    End Sub

    Protected Shared ReadOnly Property SettingsFile As String
        Get
            Return GlobalSettingsManager.FilePath
        End Get
    End Property

    Protected Shared ReadOnly Property ServiceStateFile As String
        Get
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ServiceControlManager", SERVICE_NAME & ".state")
        End Get
    End Property

    ''' <summary>Forgets the loaded global settings, as a new start of the program would.</summary>
    Protected Shared Sub ReloadGlobalSettings()
        GetType(GlobalSettingsManager).GetField("defaultInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
    End Sub

    Protected Shared Function ServiceStatus() As ServiceProcess.ServiceControllerStatus
        Return New ServiceProcess.ServiceController With {.ServiceName = SERVICE_NAME}.Status
    End Function

    Protected Shared Function ServiceStartMode() As String
        Return File.ReadAllLines(ServiceStateFile).Single(Function(line) line.StartsWith("StartMode=")).Substring("StartMode=".Length)
    End Function

    ''' <summary>Starts FormMain as the program does once the licence check has passed.</summary>
    Protected Function OpenMain() As FormMain
        OPCR_Manager.My.Languages.Initialize()
        Dim main As FormMain = OPCR_Manager.My.MyProject.Forms.FormMain
        main.Show()
        Pump(300)
        Return main
    End Function

    ''' <summary>Lets the program handle its events (timer ticks, paints) for a while.</summary>
    Protected Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>Raises a grid event as a click of the user does (e.g. "OnCellClick").</summary>
    Protected Shared Sub RaiseGridEvent(ByVal grid As DataGridView, ByVal onEvent As String, ByVal column As Integer, ByVal row As Integer)
        GetType(DataGridView).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {GetType(DataGridViewCellEventArgs)}, Nothing).Invoke(grid, {New DataGridViewCellEventArgs(column, row)})
    End Sub

    ''' <summary>Opens the tray icon's menu as a right click does.</summary>
    Protected Shared Sub OpenTrayMenu(ByVal main As FormMain)
        main.ApplicationContextMenu.Show(New Point(900, 700))
    End Sub

    ''' <summary>
    ''' Clicks a menu item as the mouse does, so that its menu raises ItemClicked (Mono's
    ''' PerformClick raises only the item's Click).
    ''' </summary>
    Protected Shared Sub ClickMenuItem(ByVal item As ToolStripItem)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item.Owner, {New ToolStripItemClickedEventArgs(item)})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            open.Dispose()
        Next
        If settingsBackup Is Nothing Then File.Delete(SettingsFile) Else File.WriteAllBytes(SettingsFile, settingsBackup)
        File.WriteAllBytes(ServiceStateFile, serviceBackup)
        ReloadGlobalSettings()
        OPCR_Manager.My.Settings.Reset()
    End Sub

End Class
