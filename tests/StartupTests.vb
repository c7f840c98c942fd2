Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports OPCR_Manager

''' <summary>The start path of the program and its licence check.</summary>
Public Class StartupTests
    Inherits ProgramTest

    <Fact>
    Public Sub UnregisteredWorkstationRunsTheActivationWindowWhichRefusesCodes()
        ' A fresh MyApplication gets its protected OnStartup invoked with an empty command line,
        ' as the framework does on launch. The protected MainForm then shows which window startup
        ' chose, and TryCast yields Nothing if it is not the activation window.
        Dim application As New OPCR_Manager.My.MyApplication
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(application, {New StartupEventArgs(New ReadOnlyCollection(Of String)({}))})
        Dim activation As SoftwareActivation = TryCast(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(application), SoftwareActivation)
        Assert.NotNull(activation)
        ' Reload reads back what startup saved, so the NewVersion flag is checked as stored on
        ' disk.
        OPCR_Manager.My.Settings.Reload()
        Assert.False(OPCR_Manager.My.Settings.NewVersion)
        activation.Show()
        ' A refused code must leave a message, keep the window open and set neither Registered nor
        ' Temporary. Or evaluates both flags.
        activation.TxbCode.Text = "ABCD-1234-EFGH"
        activation.BtnSend.PerformClick()
        Assert.Equal("Codice di attivazione rifiutato dal server delle licenze.", activation.LblMessage.Text)
        Assert.True(activation.Visible)
        Assert.False(activation.Registered Or activation.Temporary)
    End Sub

End Class
