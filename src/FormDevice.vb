''' <summary>
''' Edits one device's description and address, and holds a snapshot URL in the text of BtnSnapshot.
''' The caller sets DeviceName and DeviceIP before showing the form, and these setters record the
''' starting values. When OK is pressed, those starting values let the device's own row in
''' FormMain.DevicesBindingSource pass the duplicate check. The address is entered either as four
''' numeric boxes or as a DNS name, depending on RdbDNS. On Shown the form fades in while sliding to
''' the screen centre, and on closing it slides back to where it started. Errors appear in
''' PnlMessage instead of a message box.
''' </summary>
Public Class FormDevice
    ''' <summary>
    ''' Recorded in Shown before the slide starts, so the closing animation knows where to return.
    ''' </summary>
    Private startLocation As Point
    Private startDeviceName As String
    Private startDeviceIP As String
    ''' <summary>
    ''' Translated placeholder shown on BtnSnapshot whenever no URL is set; used by Load and by the
    ''' snapshot popup.
    ''' </summary>
    Private TXT_NOCAMERA As String
    Public Property DeviceName() As String
        Get
            Return TxbName.Text
        End Get
        Set(ByVal value As String)
            TxbName.Text = value
            ' Remembered so that OK lets one existing row carry this same name, the row being
            ' edited.
            startDeviceName = value
        End Set
    End Property

    Public Property DeviceIP() As String
        Get
            If RdbDNS.Checked Then
                Return TxbDNS.Text
            Else
                Return CInt(TxbIP1.Text) & "." & CInt(TxbIP2.Text) & "." & CInt(TxbIP3.Text) & "." & CInt(TxbIP4.Text)
            End If
        End Get
        Set(ByVal value As String)
            ' Empty values and values containing a comma are ignored. Four numeric parts of at
            ' most 255 select IP mode. Any other value with at least one dot, a four-part DNS name
            ' included, selects DNS mode.
            If value <> String.Empty And value.Contains(",") = False Then
                Dim values() As String = value.Split(".")
                Dim ValueIsOK As Boolean = values.Length = 4
                If ValueIsOK Then
                    For Each strValue As String In values
                        If Not IsNumeric(strValue) OrElse CInt(strValue) > 255 Then
                            ValueIsOK = False
                            Exit For
                        End If
                    Next
                End If
                If ValueIsOK Then
                    ' CInt normalises each part, e.g. "007" is shown as "7".
                    TxbIP1.Text = CInt(values(0)).ToString
                    TxbIP2.Text = CInt(values(1)).ToString
                    TxbIP3.Text = CInt(values(2)).ToString
                    TxbIP4.Text = CInt(values(3)).ToString
                    ' The duplicate check uses startDeviceIP to recognise an unchanged address.
                    startDeviceIP = value
                    RdbDNS.Checked = False
                    TxbDNS.Text = String.Empty
                ElseIf values.Length > 1 Then
                    RdbDNS.Checked = True
                    TxbDNS.Text = value
                    startDeviceIP = value
                End If
            End If
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Only spaces are trimmed from the ends; the name is then compared case-insensitively.
        TxbName.Text = TxbName.Text.TrimStart(" ").TrimEnd(" ")

        'Verifica se la descrizione è stata già digitata
        Dim VoidNameInt As Integer = 0         'Inizializza la variabile contatore
        Dim VoidIpInt As Integer = 0         'Inizializza la variabile contatore
        ' A value of 1 allows one match, because the loop below also counts the device's own row
        ' when the value is unchanged.
        If UCase(TxbName.Text) = UCase(startDeviceName) Then VoidNameInt = 1
        If DeviceIP = startDeviceIP Then VoidIpInt = 1
        'Ricerca il nome e l'indirizzo negli elementi già presenti in FormMain
        Dim NameInt As Integer = 0         'Inizializza la variabile contatore
        Dim IpInt As Integer = 0         'Inizializza la variabile contatore
        ' Example: editing "Scale A" without renaming it finds its own row, so NameInt is 1 and
        ' VoidNameInt is 1, and the name passes. A new device named "scale a" gets NameInt 1 and
        ' VoidNameInt 0, so it is rejected.
        For intRow As Integer = 0 To FormMain.DevicesBindingSource.Count - 1
            Dim Row As DataRowView = CType(FormMain.DevicesBindingSource(intRow), DataRowView)
            If TxbName.Text.ToUpper = Row("Name").ToString.ToUpper Then NameInt += 1
            ' Addresses are compared as exact strings, so here letter case matters, unlike the
            ' name check.
            If DeviceIP = Row("IP").ToString Then IpInt += 1
        Next
        'Se il nome o l'indirizzo è già stato assegnato ad un elemento genera un messaggio
        If IpInt > VoidIpInt Then
            ShowMessage(tr("L'indirizzo") & " " & DeviceIP & " " & tr("è già stato assegnato ad un altro dispositivo."))
        ElseIf NameInt > VoidNameInt Then
            ShowMessage(tr("La descrizione") & " '" & TxbName.Text & "' " & tr("è già stata assegnata ad un altro dispositivo."))
        Else
            ' DialogResult is set before Close so the caller reads OK. Close then runs the closing
            ' animation.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FormDevice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PnlControls.Visible = False
        'Dissolvenza in uscita della form
        Dim stepMove(1) As Double
        ' The gap back to startLocation is split into 20 equal steps, e.g. a 300 px gap moves 15
        ' px per step.
        stepMove(0) = (New Size(startLocation) - New Size(Me.Location)).Width / 20
        stepMove(1) = (New Size(startLocation) - New Size(Me.Location)).Height / 20

        ' Doubles carry the fractional steps, so rounding doesn't build up across the 20 integer
        ' assignments.
        Dim NewLeft As Double = Me.Left
        Dim NewTop As Double = Me.Top
        For i As Integer = 1 To 20
            ' Opacity falls from 0.965 at i=1 to 0.3 at i=20.
            Me.Opacity = (0.035 * (20 - i)) + 0.3
            NewLeft += stepMove(0)
            NewTop += stepMove(1)
            Me.Left = NewLeft
            Me.Top = NewTop
            ' The animation blocks the UI thread for about 200 ms; Refresh forces each frame to
            ' repaint.
            System.Threading.Thread.Sleep(10)
            Me.Refresh()
        Next
    End Sub

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form. 
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().
        My.Languages.DebugTranslate(Me)
        RdbIP.Text = tr("IP")
        RdbDNS.Text = tr("DNS")
        Label1.Text = tr("Descrizione:")
        Label3.Text = tr("Indirizzo:")
        Label2.Text = tr("Unità di misura:")
        ' Replaces the first two combo items in place, so the designer must supply at least two.
        CmbUM.Items.Item(0) = tr("Grammi")
        CmbUM.Items.Item(1) = tr("Chilogrammi")
        BtnCancel.Text = tr("Annulla")
        BtnOk.Text = tr("OK")
        TXT_NOCAMERA = tr("NESSUNA...")
    End Sub

    Private Sub FormDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.TopMost = My.Settings.TopMost
        ' Keeps the form invisible at its initial position until the Shown animation begins.
        Me.Opacity = 0
        LblTitle.Text = Me.Text
        ' An empty button text means no URL; a caller may preset a URL here before Load.
        If BtnSnapshot.Text = String.Empty Then BtnSnapshot.Text = TXT_NOCAMERA
    End Sub

    Private Sub FormDevice_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PnlControls.Visible = False
        startLocation = Me.Location
        'Dissolvenza in entrata della form
        Dim stepMove(1) As Double

        Dim newLocation As Point
        ' Centre is computed from the working area's width and height only.
        newLocation.X = CInt(My.Computer.Screen.WorkingArea.Width / 2 - Me.Width / 2)
        newLocation.Y = CInt(My.Computer.Screen.WorkingArea.Height / 2 - Me.Height / 2)
        stepMove(0) = (New Size(newLocation) - New Size(Me.Location)).Width / 20
        stepMove(1) = (New Size(newLocation) - New Size(Me.Location)).Height / 20

        Dim NewLeft As Double = Me.Left
        Dim NewTop As Double = Me.Top
        For i As Integer = 1 To 20
            ' Opacity rises from 0.335 at i=1 to 1.0 at i=20.
            Me.Opacity = (0.035 * i) + 0.3
            NewLeft += stepMove(0)
            NewTop += stepMove(1)
            Me.Left = NewLeft
            Me.Top = NewTop
            System.Threading.Thread.Sleep(10)
            Me.Refresh()
        Next
        ' Controls reappear only after the slide ends.
        PnlControls.Visible = True
    End Sub

    Private Sub TxbIP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxbIP1.KeyDown, TxbIP4.KeyDown, TxbIP3.KeyDown, TxbIP2.KeyDown
        ' Arrow keys hop between boxes in tab order. Right/Down leave only when the caret or
        ' selection reaches the end of the text, and Left/Up only at the start. The last box and
        ' the first box do not wrap.
        If (e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down) And sender IsNot TxbIP4 Then
            'Inizializza la TextBox e verifica se è già alla fine della stringa, in tal caso lo sposta alla textbox successiva
            Dim Txb As TextBox = CType(sender, TextBox)
            If Txb.SelectionStart + Txb.SelectionLength >= Txb.TextLength Then
                Me.SelectNextControl(Txb, True, True, True, True)
            End If
        ElseIf (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Up) And sender IsNot TxbIP1 Then
            Dim Txb As TextBox = CType(sender, TextBox)
            If Txb.SelectionStart <= 0 Then
                Me.SelectNextControl(Txb, False, True, True, True)
            End If
        End If
    End Sub

    Private Sub TxbIP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxbIP1.KeyPress, TxbIP4.KeyPress, TxbIP3.KeyPress, TxbIP2.KeyPress
        ' A dot typed at the end of a box drops any selected text and jumps to the next box.
        ' Elsewhere it beeps. In TxbIP4 a dot falls through to the rejecting branch below.
        If e.KeyChar = "." And sender IsNot TxbIP4 Then
            e.Handled = True
            'Inizializza la TextBox e verifica se è già alla fine della stringa, in tal caso cancella eventuali caratteri selezionati sostituendoli con un punto
            'e quindi lo sposta alla textbox successiva.
            Dim Txb As TextBox = CType(sender, TextBox)
            If Txb.SelectionStart + Txb.SelectionLength >= Txb.TextLength Then
                Txb.Text = Txb.Text.Remove(Txb.SelectionStart, Txb.SelectionLength)
                Me.SelectNextControl(Txb, True, True, True, True)
            Else
                Beep()
            End If
        ElseIf (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack Then
            e.Handled = False
        Else
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub TxbIP_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbIP1.Validated, TxbIP2.Validated, TxbIP3.Validated, TxbIP4.Validated
        Dim Txb As TextBox = CType(sender, TextBox)
        ' IsNumeric accepts decimals, hence the comma and dot checks. Text that is empty or not an
        ' integer becomes "0", and values above 255 are clamped, e.g. "300" becomes "255".
        If IsNumeric(Txb.Text) And Txb.Text.Contains(",") = False And Txb.Text.Contains(".") = False Then
            If CInt(Txb.Text) > 255 Then Txb.Text = "255"
        Else
            Txb.Text = "0"
        End If
    End Sub

    Private Sub ShowMessage(ByVal strMessage As String)
        ' The panel stays over the form until BtnBack hides it.
        LblMessage.Text = tr("OPS!") & vbNewLine & strMessage
        PnlMessage.Visible = True
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        PnlMessage.Visible = False
    End Sub

    ''' <summary>
    ''' Only the DNS box toggles; the IP boxes stay as they are.
    ''' </summary>
    Private Sub RdbDNS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbDNS.CheckedChanged
        If RdbDNS.Checked Then
            TxbDNS.Visible = True
        Else
            TxbDNS.Visible = False
        End If
    End Sub

    Private Sub BtnSnapshot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSnapshot.Click
        Dim popup As New FormUrlSnapshot
        ' The popup opens at the button's offset from the form's outer location.
        popup.Location = New Point(Me.Location.X + BtnSnapshot.Left, Me.Location.Y + BtnSnapshot.Top)
        ' Only text that CheckUrlHttp accepts is passed on, so the placeholder never appears as a
        ' URL.
        If CheckUrlHttp(BtnSnapshot.Text) Then
            popup.TxbUrl.Text = BtnSnapshot.Text
        Else
            popup.TxbUrl.Text = String.Empty
        End If
        popup.ShowDialog()
        ' Cancel keeps the current text. OK with an empty URL restores the placeholder.
        If popup.DialogResult = Windows.Forms.DialogResult.OK Then
            If popup.TxbUrl.Text <> String.Empty Then
                BtnSnapshot.Text = popup.TxbUrl.Text
            Else
                BtnSnapshot.Text = TXT_NOCAMERA
            End If
        End If
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' released here.
        popup.Dispose()
    End Sub

End Class
