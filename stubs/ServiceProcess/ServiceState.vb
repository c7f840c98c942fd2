' Stand-in for the Windows service control manager's records: one small state file per service
' name, holding its status and start mode, shared by the ServiceController stand-in and sc.exe.
' A service with no state file is not installed.
Imports System.IO

Namespace System.ServiceProcess

    Friend Module ServiceState

        Friend Function StateFile(ByVal serviceName As String) As String
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "ServiceControlManager", serviceName & ".state")
        End Function

        ''' <summary>Reads the service's value for key (Status or StartMode).</summary>
        Friend Function Read(ByVal serviceName As String, ByVal key As String) As String
            If Not File.Exists(StateFile(serviceName)) Then Throw New InvalidOperationException("Service " & serviceName & " was not found on computer.")
            For Each line As String In File.ReadAllLines(StateFile(serviceName))
                If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
            Next
            Return String.Empty
        End Function

        Friend Sub Write(ByVal serviceName As String, ByVal key As String, ByVal value As String)
            Dim status As String = If(key = "Status", value, Read(serviceName, "Status"))
            Dim startMode As String = If(key = "StartMode", value, Read(serviceName, "StartMode"))
            Store(serviceName, status, startMode)
        End Sub

        ''' <summary>Installs the service: Stopped, start mode demand.</summary>
        Friend Sub Create(ByVal serviceName As String)
            Directory.CreateDirectory(Path.GetDirectoryName(StateFile(serviceName)))
            Store(serviceName, "Stopped", "demand")
        End Sub

        Private Sub Store(ByVal serviceName As String, ByVal status As String, ByVal startMode As String)
            File.WriteAllLines(StateFile(serviceName), {"Status=" & status, "StartMode=" & startMode})
        End Sub

    End Module

End Namespace
