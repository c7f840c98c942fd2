''' <summary>
''' Shown while the network is gone and the remote database is in use; closes itself when the
''' network is back.
''' </summary>
Public Class FormWaitNetwork

    Public Sub New()
        InitializeComponent()
        My.Languages.DebugTranslate(Me)
    End Sub

    Private Sub TimerNetwork_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerNetwork.Tick
        If My.Computer.Network.IsAvailable Then Me.Close()
    End Sub

End Class
