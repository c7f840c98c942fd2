Imports System.IO

''' <summary>
''' Languages of the interface. The source language is Italian, the text of the code and the
''' designers; every other language is a file in the Languages folder beside the program, one
''' "Italian text[TAB]translation" pair per line, named after the language.
''' </summary>
Public Class TranslationManager

    Public Class Language
        Public Property Id As Integer
        Public Property Name As String
        Public Property Texts As New Dictionary(Of String, String)
    End Class

    Public Shared ReadOnly Property [Default] As New TranslationManager

    Public ReadOnly Property List As New List(Of Language)
    Public ReadOnly Property Current As Language

    ''' <summary>
    ''' Loads the languages and selects the one remembered in My.Settings.Language.
    ''' </summary>
    Public Sub Initialize()
        List.Clear()
        List.Add(New Language With {.Id = 0, .Name = "Italiano"})
        Dim folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Languages")
        If Directory.Exists(folder) Then
            For Each file As String In Directory.GetFiles(folder, "*.txt").OrderBy(Function(f) f)
                Dim item As New Language With {.Id = List.Count, .Name = Path.GetFileNameWithoutExtension(file)}
                For Each line As String In IO.File.ReadAllLines(file)
                    Dim pair() As String = line.Split(ControlChars.Tab)
                    If pair.Length = 2 Then item.Texts(pair(0)) = pair(1)
                Next
                List.Add(item)
            Next
        End If
        If My.Settings.Language >= 0 And My.Settings.Language < List.Count Then _Current = List(My.Settings.Language) Else _Current = List(0)
    End Sub

    Public Sub SetCurrent(ByVal index As Integer)
        _Current = List(index)
        My.Settings.Language = index
    End Sub

    Public Function Translate(ByVal text As String) As String
        Dim translation As String = Nothing
        If Current IsNot Nothing AndAlso text IsNot Nothing AndAlso Current.Texts.TryGetValue(text, translation) Then Return translation
        Return text
    End Function

    ''' <summary>
    ''' Gives the control's text, and the text of all its child controls, its translation.
    ''' </summary>
    Public Sub DebugTranslate(ByVal control As Control)
        control.Text = Translate(control.Text)
        For Each child As Control In control.Controls
            DebugTranslate(child)
        Next
    End Sub

End Class
