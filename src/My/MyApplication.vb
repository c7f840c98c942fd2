' Handles application events. Startup initializes translations, upgrades settings after a version
' change, then makes the activation form the main form unless the system is registered or
' temporarily allowed. A network loss with the remote database enabled shows a waiting window, and
' unhandled exceptions are logged, reported and end the application.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

            'Inizializzazione del traduttore
            Languages.Initialize()

            'Verifica aggiornamento del .NET
            If My.Settings.NewVersion Then
                ' Upgrade carries over the previous version's user settings and Reload refreshes
                ' them; clearing and saving NewVersion keeps this from repeating at the next
                ' start.
                My.Settings.Upgrade()
                My.Settings.Reload()
                My.Settings.NewVersion = False
                My.Settings.Save()
            End If

            'Schermata di verifica/richiesta licenza
            Dim Activation As New SoftwareActivation
            ' When registered, the activation object is disposed and the configured main form
            ' loads; when temporary, it is left undisposed.
            If Activation.Registered Then

                'Sistema registrato: posso caricare sulla MainForm
                Activation.Dispose()

            ElseIf Activation.Temporary Then

                'Richiesta avvio non controllato completato: posso caricare sulla MainForm

            Else

                'Sistema non registrato: mostro la sezione per l'avvio controllato
                Me.HideSplashScreen()
                Me.MainForm = Activation

            End If

        End Sub

        Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged

            'Mostro la finestra di attesa riconnessione
            If Not e.IsNetworkAvailable AndAlso GlobalSettings.RemoteDatabaseEnabled Then

                ' A new window is created and shown modelessly for each loss event, with no
                ' reference kept here.
                With New FormWaitNetwork()
                    .TopMost = True
                    .TopLevel = True
                    .Show()
                End With

            End If

        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

            WriteLog(e.Exception)
            MsgBox(tr("A causa di un problema l'interfaccia OPCR Manager verrà chiusa.") & vbNewLine & tr("Per un'analisi dettagliata del problema controllare il log degli eventi dell'applicazione o contattare Ixdezo srl."), MsgBoxStyle.Information, "Ixdezo PC Recorder  -  " & tr("Problema imprevisto"))
            ' Without this, the application would keep running after the message.
            e.ExitApplication = True

        End Sub

    End Class

End Namespace
