' Exposes GlobalSettingsManager.Default under the My namespace, reading that property on each
' access without caching it.
Namespace My

    Friend Module GlobalSettingsProperty

        ''' <summary>
        ''' Accede alle impostazioni globali
        ''' </summary>
        Friend ReadOnly Property GlobalSettings() As GlobalSettingsManager
            Get
                Return GlobalSettingsManager.Default
            End Get
        End Property
    End Module

End Namespace
