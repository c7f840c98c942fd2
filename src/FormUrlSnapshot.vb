''' <summary>
''' Dialog that collects an HTTP link, checks it on OK and animates itself in and out. When shown,
''' it records its starting position, then slides to the centre of the screen's working area in ten
''' steps while fading in. Closing reverses this, sliding back to that recorded position while
''' fading out. Shown must therefore run before FormClosing, since startLocation is only set there.
''' An invalid link reveals a message panel instead of closing, and Back hides it again.
''' </summary>
Public Class FormUrlSnapshot


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        TxbUrl.Text = TxbUrl.Text.Replace(Chr(32), Chr(37) & Chr(50) & Chr(48))

        ' Empty text still closes with OK; only non-empty text that fails CheckUrlHttp keeps the
        ' dialog open.
        If TxbUrl.Text <> String.Empty AndAlso GlobalFunctions.CheckUrlHttp(TxbUrl.Text) = False Then
            ' Link non valido
            Me.PnlMessage.Visible = True
        Else
            ' Link valido
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for both buttons and for any other close.
    ''' </summary>
    Private Sub FormUrlSnapshot_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.PnlControls.Visible = False
        Dim moveTo(1) As Double
        ' Each of ten steps covers a tenth of the gap back to startLocation, e.g. a 300-pixel gap
        ' gives 30 per step.
        moveTo(0) = (startLocation - Me.Location).X / 10.0
        moveTo(1) = (startLocation - Me.Location).Y / 10.0

        ' Positions accumulate as Doubles so fractional steps are not lost to rounding on each
        ' move.
        Dim formTop As Double = Me.Top
        Dim formLeft As Double = Me.Left

        For x = 1 To 10
            ' Opacity falls from 0.93 at x=1 to 0.3 at x=10.
            Me.Opacity = ((10 - x) * 7) / 100 + 0.3
            formLeft = formLeft + moveTo(0)
            formTop = formTop + moveTo(1)
            Me.Left = formLeft
            Me.Top = formTop
            ' Sleeping on the UI thread blocks input for roughly 100 ms during the animation.
            Threading.Thread.Sleep(10)
            Me.Refresh()
        Next
    End Sub

#Region "Custom titlebar - Graphic resources"

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Translation errors are ignored so the form still opens.
        Try
            ' Ricerca corrispondenze per tutti i controlli figli
            My.Languages.DebugTranslate(Me)
        Catch : End Try

        LblMessage.Text = tr("Inserisci un indirizzo HTTP valido.") & vbCrLf & tr("Puoi consultare le specifiche della tua videocamera per ottenere un link corretto.")
        Label1.Text = tr("Inserisci qui il link completo per l'acquisizione delle immagini dalla tua videocamera")
        LblTitle.Text = tr("Acquisizione istantanee")
        BtnCancel.Text = tr("Annulla")
        BtnOk.Text = tr("OK")

    End Sub

    Dim startLocation As Point

    ''' <summary>
    ''' Inizializzazione della form con effetto dissolvenza
    ''' </summary>
    Private Sub FormUrlSnapshot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = LblTitle.Text
        Me.TopMost = My.Settings.TopMost
        ' Starting transparent keeps the form hidden until Shown fades it in.
        Me.Opacity = 0.0
    End Sub

    Private Sub FormUrlSnapshot_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Render not visible
        Me.PnlControls.Visible = False

        ' Salvo la posizione iniziale della form
        startLocation = Me.Location

        ' Application Initialization
        Dim moveTo(1) As Double
        ' The target is the working-area centre minus half the form's size.
        moveTo(0) = (New Point(My.Computer.Screen.WorkingArea.Width / 2 - Me.Width / 2, My.Computer.Screen.WorkingArea.Height / 2 - Me.Height / 2) - Me.Location).X / 10.0
        moveTo(1) = (New Point(My.Computer.Screen.WorkingArea.Width / 2 - Me.Width / 2, My.Computer.Screen.WorkingArea.Height / 2 - Me.Height / 2) - Me.Location).Y / 10.0

        Dim formTop As Double = Me.Top
        Dim formLeft As Double = Me.Left

        For x = 1 To 10
            ' Opacity rises from 0.37 at x=1 to 1.0 at x=10.
            Me.Opacity = (7 * x) / 100 + 0.3
            formLeft = formLeft + moveTo(0)
            formTop = formTop + moveTo(1)
            Me.Left = formLeft
            Me.Top = formTop
            Threading.Thread.Sleep(10)
            Me.Refresh()
        Next

        ' Controls reappear only after the slide ends.
        Me.PnlControls.Visible = True
    End Sub

#End Region

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        Me.PnlMessage.Visible = False
        TxbUrl.SelectAll()
        TxbUrl.Focus()
    End Sub

    Private Sub TxbUrl_Validated(sender As Object, e As EventArgs) Handles TxbUrl.Validated
        If TxbUrl.Text <> String.Empty And Not TxbUrl.Text.StartsWith("http") Then
            If Not TxbUrl.Text.StartsWith(":") Then
                If Not TxbUrl.Text.StartsWith("//") Then
                    TxbUrl.Text = "http://" & TxbUrl.Text
                Else
                    TxbUrl.Text = "http:" & TxbUrl.Text
                End If
            Else
                TxbUrl.Text = "http" & TxbUrl.Text
            End If
        End If
    End Sub

End Class
