''' <summary>
''' Answers the modal windows that a user would answer while the program's code waits on them.
''' </summary>
Friend Module Dialogs

    ''' <summary>
    ''' Runs action; the first visible window that matches and opens meanwhile is handed to answer.
    ''' A failure in answer closes that window and is thrown once action has returned.
    ''' </summary>
    Private Sub WhenOpen(ByVal match As Func(Of Form, Boolean), ByVal answer As Action(Of Form), ByVal action As Action)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.Visible AndAlso match(open) Then
                                           timer.Stop()
                                           Try
                                               answer(open)
                                           Catch ex As Exception
                                               failure = ex
                                               open.Close()
                                           End Try
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Xunit.Sdk.XunitException("In the dialog: " & failure.Message, failure)
    End Sub

    Friend Sub Answer(Of T As Form)(ByVal answer As Action(Of T), ByVal action As Action)
        WhenOpen(Function(open) TypeOf open Is T, Sub(open) answer(CType(open, T)), action)
    End Sub

    ''' <summary>
    ''' Runs action, answers the message box it shows with result and returns the box's message
    ''' (Nothing when no box was shown).
    ''' </summary>
    Friend Function AnswerMessage(ByVal result As DialogResult, ByVal action As Action) As String
        Dim message As String = Nothing
        WhenOpen(Function(open) open.GetType.Name = "MessageBoxForm",
                 Sub(box)
                     message = CStr(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                     box.DialogResult = result
                 End Sub, action)
        Return message
    End Function

End Module
