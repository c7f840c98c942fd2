''' <summary>
''' Functions shared by every form: link check, translation and event log.
''' </summary>
Public Module GlobalFunctions

    ''' <summary>
    ''' True for a well-formed absolute http or https link; False otherwise, empty text included.
    ''' </summary>
    Public Function CheckUrlHttp(ByVal text As String) As Boolean
        Dim link As Uri = Nothing
        Return Uri.TryCreate(text, UriKind.Absolute, link) AndAlso (link.Scheme = Uri.UriSchemeHttp OrElse link.Scheme = Uri.UriSchemeHttps)
    End Function

    ''' <summary>
    ''' Translation of an Italian text in the current language; the text itself when it has none.
    ''' </summary>
    Public Function tr(ByVal text As String) As String
        Return My.Languages.Translate(text)
    End Function

    ''' <summary>
    ''' Writes the exception to the application event log.
    ''' </summary>
    Public Sub WriteLog(ByVal ex As Exception)
        EventLog.WriteEntry(My.Application.Info.Title, ex.ToString, EventLogEntryType.Error)
    End Sub

End Module
