''' <summary>
''' Splash form that, on load, translates its texts and shows the program title and version.
''' </summary>
Public Class FormSplash

    Private Sub FormSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        My.Languages.DebugTranslate(Me)
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = tr("Versione") & " " & My.Application.Info.Version.ToString
    End Sub

End Class
