' Exposes TranslationManager.Default as My.Languages; HideModuleName keeps the module name out of
' IntelliSense, and DebuggerNonUserCode lets the debugger step over it.
Namespace My

    <HideModuleName(), DebuggerNonUserCode()>
    Friend Module LanguagesProperties

        ''' <summary>
        ''' Accede al gestore delle traduzioni
        ''' </summary>
        Friend ReadOnly Property Languages() As TranslationManager
            Get
                Return TranslationManager.Default
            End Get
        End Property

    End Module

End Namespace
