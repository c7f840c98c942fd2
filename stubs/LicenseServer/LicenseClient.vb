' Stand-in for the licence server, which can't be had here. It answers every request as the
' server does for a workstation it holds no activation for: not registered, no temporary start,
' every activation code refused.
Namespace LicenseServer

    Public Class LicenseClient

        ''' <summary>True when the workstation holds an activation.</summary>
        Public Function IsRegistered(ByVal workstation As String) As Boolean
            Return False
        End Function

        ''' <summary>True when a temporary, uncontrolled start was granted to the workstation.</summary>
        Public Function IsTemporary(ByVal workstation As String) As Boolean
            Return False
        End Function

        ''' <summary>Sends an activation code for the workstation; True when the server accepts it.</summary>
        Public Function Activate(ByVal workstation As String, ByVal code As String) As Boolean
            Return False
        End Function

    End Class

End Namespace
