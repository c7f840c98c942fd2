''' <summary>
''' Licence check of this workstation, answered by the licence server. Shown as the main form when
''' the workstation is neither registered nor granted a temporary start.
''' </summary>
Public Class SoftwareActivation

    Private ReadOnly server As New LicenseServer.LicenseClient

    Public Sub New()
        InitializeComponent()
        My.Languages.DebugTranslate(Me)
    End Sub

    Public ReadOnly Property Registered As Boolean
        Get
            Return server.IsRegistered(My.Computer.Name)
        End Get
    End Property

    Public ReadOnly Property Temporary As Boolean
        Get
            Return server.IsTemporary(My.Computer.Name)
        End Get
    End Property

    Private Sub BtnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        If server.Activate(My.Computer.Name, TxbCode.Text.Trim) Then
            Application.Restart()
        Else
            LblMessage.Text = tr("Codice di attivazione rifiutato dal server delle licenze.")
        End If
    End Sub

End Class
