''' <summary>
''' Export-to-file options, loaded from the global settings shared with the recording service.
''' </summary>
Public Module ExportToFile

    ''' <summary>
    ''' Module-wide copies of the export settings, valid once LoadExportSettings has run.
    ''' </summary>
    Public Enabled As Boolean
    Public ExportDirectory As String
    Public ExportFileNameMode As Integer
    Public ExportExtension As Integer
    Public ExportDelimiter As Integer
    Public CurrentSeparator As Integer
    Public ExportOverwrite As Boolean

    ''' <summary>
    ''' Takes a snapshot: a later change to My.GlobalSettings reaches these fields only when this
    ''' runs again.
    ''' </summary>
    Public Sub LoadExportSettings()
        Enabled = My.GlobalSettings.ExportToFile
        ExportDirectory = My.GlobalSettings.ExportDirectory
        ExportFileNameMode = My.GlobalSettings.ExportFileNameMode
        ExportExtension = My.GlobalSettings.ExportExtension
        ExportDelimiter = My.GlobalSettings.ExportDelimiter
        CurrentSeparator = My.GlobalSettings.CurrentSeparator
        ExportOverwrite = My.GlobalSettings.ExportOverwrite
    End Sub

End Module
