''' <summary>
''' Answers the modal windows that a user would answer while the program's code waits on them.
''' </summary>
Friend Module Dialogs

    ''' <summary>
    ''' Runs action; the first visible window of type T that opens meanwhile is handed to answer.
    ''' </summary>
    Friend Sub Answer(Of T As Form)(ByVal answer As Action(Of T), ByVal action As Action)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If TypeOf open Is T AndAlso open.Visible Then
                                           timer.Stop()
                                           answer(CType(open, T))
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
    End Sub

End Module
