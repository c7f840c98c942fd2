''' <summary>
''' A storage-settings dialog that translates its captions when built, glides toward the centre of
''' the screen while fading in once shown, fills the server list, and only then reveals the option
''' panels that match their checkboxes. When it closes, it glides back to where it started while
''' fading out. The position is saved in startLocation during Shown and read again in FormClosing.
''' OK and Cancel set DialogResult, so the caller of ShowDialog can tell the two buttons apart.
''' </summary>
Public Class FormSettings
    'Comportamento dei pulsanti
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Translation must come after InitializeComponent, because only then do the combo items and
    ''' labels exist. Items are overwritten by index, so each list must already hold at least that
    ''' many entries.
    ''' </summary>
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        My.Languages.DebugTranslate(Me)
        Me.Text = tr("Impostazioni archiviazione")
        CmbDelimiter.Items(0) = tr("Spazio")
        CmbDelimiter.Items(1) = tr("Virgola")
        CmbDelimiter.Items(2) = tr("Tabulazione")
        CmbDelimiter.Items(3) = tr("Punto virgola")
        CmbFileNameMode.Items(0) = tr("Generico (WEIGHTS)")
        CmbFileNameMode.Items(1) = tr("Data (gg-MM-aaaa)")
        CmbFileNameMode.Items(2) = tr("Server")
        CmbFileNameMode.Items(3) = tr("Server + Data")
        CmbFileNameMode.Items(4) = tr("Dispositivo")
        CmbFileNameMode.Items(5) = tr("Dispositivo + Data")
        CmbFileNameMode.Items(6) = tr("Codice 1")
        CmbFileNameMode.Items(7) = tr("Codice 1 + Data")
        CmbFileNameMode.Items(8) = tr("Codice 2")
        CmbFileNameMode.Items(9) = tr("Codice 2 + Data")
        ' Indexes 10 to 21 are not touched here and keep the text set in the designer, so
        ' CmbFileNameMode needs at least 24 items or this assignment throws.
        CmbFileNameMode.Items(22) = tr("Progressivo")
        CmbFileNameMode.Items(23) = tr("Progressivo + Data")
        CmbCurrentSeparator.Items(0) = tr("Virgola "" , """)
        CmbCurrentSeparator.Items(1) = tr("Punto  "" . """)
        BtnExportDirectory.Text = tr("Seleziona cartella...")
        ChbOverwrite.Text = tr("Sovrascrivi file con lo stesso nome ad ogni pesata")
        Label8.Text = tr("Delimita con:")
        Label6.Text = tr("Ridenominazione file:")
        Label7.Text = tr("Estensione:")
        ChbExportToFile.Text = tr("Esporta direttamente file in questo percorso:")
        Label5.Text = tr("Separatore decimale:")
        LblWait.Text = tr("Attendere...")
        Label4.Text = tr("Password:")
        Label1.Text = tr("Server:")
        Label2.Text = tr("Database:")
        Label3.Text = tr("User:")
        BtnOk.Text = tr("OK")
        BtnCancel.Text = tr("Annulla")
        ChbSnapshots.Text = tr("Abilita l'acquisizione di istantanee con la pesata")
        ChbRemoteDatabase.Text = tr("Utilizza database Microsoft SQL Server condiviso")

    End Sub

    Dim startLocation As Point
    Private Sub FormSettings_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        ' The designer's visibility for the snapshot row is saved here and restored once loading
        ' is done, instead of forcing it visible.
        Dim snapshotsVisible As Boolean = TlpSnapshots.Visible
        TlpSnapshots.Visible = False
        Label5.Visible = False
        ChbExportToFile.Visible = False
        CmbCurrentSeparator.Visible = False
        PnlRemoteDatabase.Visible = False
        PnlExportToFile.Visible = False
        ' Saved so that FormClosing can slide the form back to this point.
        startLocation = Me.Location
        Dim delta(1) As Double
        Dim locB As Point = Me.Location
        ' This is the top-left corner that centres the form in the working area. For example, a
        ' 1920x1040 area and a 600x400 form give (660, 320).
        Dim locE As Point = New Point(CInt(My.Computer.Screen.WorkingArea.Width / 2 - Me.Width / 2), CInt(My.Computer.Screen.WorkingArea.Height / 2 - Me.Height / 2))
        Dim siz As Size = New Size(locE.X - locB.X, locE.Y - locB.Y)
        ' The distance is split into 20 equal steps kept as Double, so rounding does not add up.
        ' Moving from x=100 to x=660 takes steps of 28 pixels.
        delta(0) = siz.Width / 20
        delta(1) = siz.Height / 20
        Dim startLeft As Double = Me.Left
        Dim startTop As Double = Me.Top
        For i As Integer = 1 To 20
            ' Opacity rises from 0.335 at the first step to 1.0 at the twentieth.
            Me.Opacity = 0.035 * i + 0.3
            startLeft += delta(0)
            startTop += delta(1)
            Me.Left = CType(startLeft, Integer)
            Me.Top = CType(startTop, Integer)
            ' Sleep and Refresh run on the UI thread, so the animation blocks input for at least
            ' about 200 ms.
            Threading.Thread.Sleep(10)
            Me.Refresh()
        Next

        ' Any failure while listing servers is swallowed, and the list may stay empty or only
        ' partly filled.
        Try
            Me.CmbServer.Items.Clear()
            Dim dbManager As New DatabaseManager
            Dim servers() As String = dbManager.SQLServerList()
            For Each server As String In servers
                Me.CmbServer.Items.Add(server)
            Next
        Catch

        End Try
        Label5.Visible = True
        ChbExportToFile.Visible = True
        CmbCurrentSeparator.Visible = True
        TlpSnapshots.Visible = snapshotsVisible
        ' The panels come back only for options that are checked, matching the CheckedChanged
        ' handlers below.
        If ChbRemoteDatabase.Checked = True Then
            PnlRemoteDatabase.Visible = True
        End If
        If ChbExportToFile.Checked = True Then
            PnlExportToFile.Visible = True
        End If
        LblWait.Visible = False
        Me.Cursor = Cursors.Default
        ' Applied last, after the animation and loading, from the saved user setting.
        Me.TopMost = My.Settings.TopMost
    End Sub
    Private Sub ChbRemoteDatabase_CheckedChanged(sender As Object, e As EventArgs) Handles ChbRemoteDatabase.CheckedChanged
        If ChbRemoteDatabase.Checked = True Then
            PnlRemoteDatabase.Visible = True
        Else
            PnlRemoteDatabase.Visible = False
        End If
    End Sub
    Private Sub ChbExportToFile_CheckedChanged(sender As Object, e As EventArgs) Handles ChbExportToFile.CheckedChanged
        If ChbExportToFile.Checked = True Then
            PnlExportToFile.Visible = True
        Else
            PnlExportToFile.Visible = False
        End If
    End Sub
    Private Sub BtnExportDirectory_Click(sender As Object, e As EventArgs) Handles BtnExportDirectory.Click
        Dim fbd As New FolderBrowserDialog
        fbd.Description = tr("Percorso di esportazione file")
        ' The browser opens at the folder currently typed in the box.
        fbd.SelectedPath = TxbExportDirectory.Text
        fbd.ShowNewFolderButton = True
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxbExportDirectory.Text = fbd.SelectedPath
        End If
        fbd.Dispose()
    End Sub
    Private Sub FormSettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The panels are hidden before the slide-out so that less has to be repainted at each
        ' step.
        PnlRemoteDatabase.Visible = False
        PnlExportToFile.Visible = False
        Dim delta(1) As Double
        Dim locB As Point = Me.Location
        ' If Shown never ran, startLocation is still the default (0, 0), and the form slides there
        ' instead.
        Dim locE As Point = startLocation
        Dim siz As Size = New Size(locE.X - locB.X, locE.Y - locB.Y)
        delta(0) = siz.Width / 20
        delta(1) = siz.Height / 20
        Dim startLeft As Double = Me.Left
        Dim startTop As Double = Me.Top
        For i As Integer = 1 To 20
            ' Opacity falls from 0.965 to 0.3 at the last step, so the form is still partly
            ' visible when it closes.
            Me.Opacity = 0.035 * (20 - i) + 0.3
            startLeft += delta(0)
            startTop += delta(1)
            Me.Left = CType(startLeft, Integer)
            Me.Top = CType(startTop, Integer)
            Threading.Thread.Sleep(10)
            Me.Refresh()
        Next
    End Sub
End Class
