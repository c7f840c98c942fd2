''' <summary>
''' Form that only loads its designer layout and translates its texts.
''' </summary>
Public Class ServiceEmulator

    Public Sub New()
        InitializeComponent()
        My.Languages.DebugTranslate(Me)
    End Sub

End Class
