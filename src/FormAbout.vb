Public Class FormAbout

    Public Sub New()
        InitializeComponent()
        My.Languages.DebugTranslate(Me)
        Me.Text = tr("Informazioni su") & " " & My.Application.Info.Title
        LblTitle.Text = My.Application.Info.Title
        LblVersion.Text = tr("Versione") & " " & My.Application.Info.Version.ToString
        LblCopyright.Text = My.Application.Info.Copyright
        LblCompany.Text = My.Application.Info.CompanyName
    End Sub

End Class
