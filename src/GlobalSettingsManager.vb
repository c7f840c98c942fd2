Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Machine-wide settings shared with the recording service, kept in one plain XML file in the
''' common application data folder. Loaded the first time Default is read; Save writes them back.
''' </summary>
Public Class GlobalSettingsManager

    ''' <summary>
    ''' Filled by the first read of Default and returned by every later read, so all code in the
    ''' process shares one instance.
    ''' </summary>
    Private Shared defaultInstance As GlobalSettingsManager

    Public Property Autorun As Boolean
    Public Property RemoteDatabaseEnabled As Boolean
    ''' <summary>
    ''' Empty-string defaults give a new instance, or a file that lacks the element, empty text
    ''' rather than Nothing.
    ''' </summary>
    Public Property RemoteDatabaseServer As String = String.Empty
    Public Property RemoteDatabaseName As String = String.Empty
    Public Property RemoteDatabaseUser As String = String.Empty
    Public Property RemoteDatabasePassword As String = String.Empty
    Public Property CurrentSeparator As Integer
    Public Property ExportToFile As Boolean
    Public Property ExportDirectory As String = String.Empty
    Public Property ExportFileNameMode As Integer
    Public Property ExportExtension As Integer
    Public Property ExportDelimiter As Integer
    Public Property ExportOverwrite As Boolean
    Public Property EnableSnapshots As Boolean
    Public Property SNPSHT_FUN As String = String.Empty

    Friend Shared ReadOnly Property FilePath As String
        Get
            ' Common application data is the same folder for every user, so all users and the
            ' service read one file.
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "OPCR", "GlobalSettings.xml")
        End Get
    End Property

    Public Shared ReadOnly Property [Default] As GlobalSettingsManager
        Get
            If defaultInstance Is Nothing Then
                If File.Exists(FilePath) Then
                    Using reader As New StreamReader(FilePath)
                        ' A malformed file makes Deserialize throw and leaves defaultInstance as
                        ' Nothing, so the next read of Default tries the file again.
                        defaultInstance = CType(New XmlSerializer(GetType(GlobalSettingsManager)).Deserialize(reader), GlobalSettingsManager)
                    End Using
                Else
                    ' With no file yet, the defaults are used and nothing is written until Save.
                    defaultInstance = New GlobalSettingsManager
                End If
            End If
            Return defaultInstance
        End Get
    End Property

    Public Sub Save()
        ' Needed on the first save, when the OPCR folder may not exist yet; it does nothing if the
        ' folder is already there.
        Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
        Using writer As New StreamWriter(FilePath)
            Dim serializer As New XmlSerializer(GetType(GlobalSettingsManager))
            serializer.Serialize(writer, Me)
        End Using
    End Sub

End Class
