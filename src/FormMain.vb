' Runs the main window of a tray application that keeps a per-computer list of devices in a
' database, controls a Windows service through OPCRServiceController and shows each device's
' connection state. Load fills the Transactions, Devices and Connections tables filtered by
' My.Computer.Name, starts the service and builds the remaining controls, and Shown then slides
' the form in from below the screen. On each tick TimerApplication refills Connections, and
' UpdateDeviceComponents then redraws every grid row from it. ErrMesgCounter counts ticks that
' have communication problems until a tray balloon is raised. Device changes go through a modal
' FormDevice dialog and are saved at once with Validate, EndEdit and TableAdapter.Update. There is
' no hidden flag: the form counts as hidden when Location equals hiddenLocation, a test shared by
' the tray icon, the context menus, the timer and the slide animations.
Imports System.ServiceProcess

Public Class FormMain

    '------------------------------------------------------------------------------------------------
    '   CONSTANTS
    '------------------------------------------------------------------------------------------------
    Private ICONBAR_ERROR_MESSAGE As String     'error ballontip text
    ''' <summary>
    ''' Number of consecutive TimerApplication ticks with a problem on an active device before the
    ''' warning balloon is raised. The counter starts at 0, so the balloon fires on the 121st such
    ''' tick, and counting then restarts.
    ''' </summary>
    Private Const ICONBAR_ERROR_TIMEOUT As Integer = 120
    ''' <summary>
    ''' The five codes below are compared with the Status column of Connections rows in
    ''' UpdateDeviceComponents. DISCONNECTED is also the fallback when a device has no Connections
    ''' row or the lookup throws.
    ''' </summary>
    Private Const DISCONNECTED As Integer = 0
    Private Const CONNECTING As Integer = 1
    Private Const CONNECTED As Integer = 2
    Private Const ONE_RETRY As Integer = 3
    Private Const GETTING As Integer = 4


    '------------------------------------------------------------------------------------------------
    '   VARIABLES
    '------------------------------------------------------------------------------------------------
    Private ErrMesgCounter As Integer   'icon bar error message timeout counter
    ''' <summary>
    ''' Where the form rests when visible. It is set from settings in InitializeComponents, replaced
    ''' whenever the user drags the form, and written back to My.Settings.StartPosition on closing.
    ''' </summary>
    Private showedLocation As Point 'form showed position variable
    ''' <summary>
    ''' Off-screen parking spot just below the bottom edge of the screen. The form counts as hidden
    ''' exactly when Location equals this point, a test used by the tray click, the context menus,
    ''' the timer and the balloon handling.
    ''' </summary>
    Private hiddenLocation As Point 'form hidden position variable
    ''' <summary>
    ''' Negated click offset inside the pressed control. Point.Empty means no drag is in progress,
    ''' so a press at exactly (0,0) of a control does not start a drag.
    ''' </summary>
    Private mousePoint As Point = Point.Empty   'mouse point offset for mouse movement handler


    '------------------------------------------------------------------------------------------------
    '   APPLICATION EVENTS
    '------------------------------------------------------------------------------------------------
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'close the form and quit application
        If My.GlobalSettings.Autorun = False Then
            ' Without autorun the service lives only as long as this window, so it is stopped
            ' here. With autorun it keeps running after the application exits.
            StopService()
        End If
        ' Saved even when the form is currently hidden, because showedLocation, not Location,
        ' holds the visible position.
        My.Settings.StartPosition = showedLocation
        ' Only user-initiated closings persist My.Settings, and closings for other reasons skip
        ' it. Nothing else in this form calls Save, so TopMost and EnableMessages changes made
        ' during the session are also written only here.
        If e.CloseReason = CloseReason.UserClosing Then
            My.Settings.Save()
        End If
    End Sub


    '------------------------------------------------------------------------------------------------
    '   FORM INITIALIZATION
    '------------------------------------------------------------------------------------------------
    Public Sub New()

        'this call is required by the designer
        InitializeComponent()

        'form initialization
        My.Languages.DebugTranslate(Me)
        ' Runs before Load, so controls already carry their texts when the form first appears. It
        ' also fills ICONBAR_ERROR_MESSAGE, which the timer and the balloon click handler depend
        ' on.
        TranslateControls()

    End Sub

    ''' <summary>
    ''' Passes each literal through tr and assigns the result to a column header, menu item or
    ''' tooltip. It is called from the constructor and again after a language switch, so every text
    ''' set here follows the current language choice.
    ''' </summary>
    Private Sub TranslateControls()
        ColumnName.HeaderText = tr("Bilancia")
        ColumnIP.HeaderText = tr("Indirizzo")
        ColumnStatus.HeaderText = tr("Stato")
        ColumnUm.HeaderText = tr("UM")
        ColumnUm.ToolTipText = tr("Unità di misura")
        BtnConfirmDelete.Text = tr("Conferma")
        ContextMenuShowForm.Text = tr("Nascondi interfaccia")
        ContextMenuLanguage.Text = tr("Imposta lingua")
        ContextMenuEnableMessages.Text = tr("Consenti notifiche")
        ContextMenuAutorun.Text = tr("Avvio automatico")
        ContextMenuTopMost.Text = tr("Sempre in primo piano")
        ContextMenuDatabase.Text = tr("Impostazioni archiviazione...")
        ContextMenuAbout.Text = tr("Informazioni su...")
        ContextMenuExit.Text = tr("Esci...")
        ToolTip.SetToolTip(BtnStop, tr("Disattiva"))
        ToolTip.SetToolTip(BtnPause, tr("Pausa"))
        ToolTip.SetToolTip(BtnPlay, tr("Attiva"))
        ToolTip.SetToolTip(BtnClose, tr("Chudi interfaccia"))
        ToolTip.SetToolTip(BtnAdd, tr("Aggiungi dispositivo..."))
        ToolTip.SetToolTip(BtnDelete, tr("Elimina dispositivo..."))
        ToolTip.SetToolTip(BtnModify, tr("Modifica dispositivo..."))
        ToolTip.SetToolTip(BtnNext, tr("Successivo"))
        ToolTip.SetToolTip(BtnBack, tr("Precedente"))
        ContextMenuOPCRService.Text = tr("Gestione servizio")
        ContextMenuServiceStatus.Text = tr("Arresta il servizio")
        ContextMenuServiceRestart.Text = tr("Riavvia il servizio")
        ' Assigned here instead of being declared Const so that it follows the language choice.
        ' IconBar_BalloonTipClicked compares the balloon text with this field, so a balloon raised
        ' before a language switch no longer matches it.
        ICONBAR_ERROR_MESSAGE = tr("Attenzione! Possibile perdita di dati. Alcuni dispositivi presentano problemi di comunicazione.")
        ' Refreshes the record counter label, whose separator word and empty-list text also come
        ' from tr.
        UpdateNavigatorControls()
    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'languages loading
        LanguageContextMenu.Items.Clear()
        ' Menu items are added in the same order as My.Languages.List, so an item's index equals
        ' its language index. LanguageContextMenu_ItemClicked relies on that match.
        For i As Integer = 0 To My.Languages.List.Count - 1
            Dim item As New ToolStripMenuItem(My.Languages.List(i).Name)
            If My.Languages.Current.Id = i Then item.Checked = True
            LanguageContextMenu.Items.Add(item)
        Next

        'database connection
        Dim dbManager As New DatabaseManager
        ' DataSetMain has to be prepared before any TableAdapter.Fill below uses it.
        dbManager.InitializeDatabase(DataSetMain)

        'add event handlers to deviceBindingSource
        AddHandler DevicesBindingSource.ListChanged, AddressOf DevicesBindingSource_ListChanged
        ' These handlers are attached by hand after database setup and before InitializeDevices
        ' fills Devices, so the navigator buttons and pin icons update as rows arrive.
        AddHandler DevicesBindingSource.CurrentChanged, AddressOf DevicesBindingSource_CurrentChanged

        'load transactions from database
        Try
            With TransactionsBindingSource
                ' The filter is set before Fill and limits the view to rows from the start of the
                ' current date on, whose Workstation matches this computer's name.
                .Filter = "(DateTime >= '" & Now.Date.ToString & "') AND (Workstation LIKE '" & My.Computer.Name & "')"
            End With
            TransactionsTableAdapter.Fill(DataSetMain.Transactions)
        Catch ex As Exception
            ' A failed fill does not stop loading. The user may open the settings dialog, and the
            ' service, device and component steps below run either way.
            If MsgBox(tr("Impossibile accedere al database.") & ControlChars.NewLine & ControlChars.NewLine & tr("Si desidera modificare le impostazioni di accesso al database?"), MsgBoxStyle.YesNo, "Ixdezo PC Recorder") = MsgBoxResult.Yes Then
                ShowDatabaseSettings()
            End If
        End Try

        'load service
        InitializeService()

        'load devices from database
        InitializeDevices()

        'components initialization
        InitializeComponents()

        'load export settings from globalSettings
        ExportToFile.LoadExportSettings()

    End Sub


    '------------------------------------------------------------------------------------------------
    '   SERVICE COMPONENTS EVENTS
    '------------------------------------------------------------------------------------------------
    Private Sub InitializeService()
        ' Points the controller at the service on this computer. StartService then starts it if it
        ' is stopped.
        OPCRServiceController.MachineName = My.Computer.Name
        StartService()
    End Sub

    Private Sub StartService()
        Try
            ' Only a fully stopped service is started, and any other state, including pending
            ' ones, is left as is. WaitForStatus has no timeout here, so the UI thread blocks
            ' until the service reports Running.
            If OPCRServiceController.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                OPCRServiceController.Start()
                OPCRServiceController.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
            End If
        Catch ex As Exception
            ' Errors such as a missing service or insufficient rights are shown and swallowed, so
            ' the caller continues as if the call had succeeded.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub StopService()
        Try
            ' Any state other than Stopped, including a start still pending, is asked to stop. The
            ' UI thread then waits without a timeout.
            If OPCRServiceController.Status <> ServiceProcess.ServiceControllerStatus.Stopped Then
                OPCRServiceController.Stop()
                OPCRServiceController.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RestartService()
        Try
            ' A restart is attempted only from Running; in any other state the method returns
            ' silently. This matches the menu item, which is enabled only for Running.
            If OPCRServiceController.Status = ServiceProcess.ServiceControllerStatus.Running Then
                OPCRServiceController.Stop()
                OPCRServiceController.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
                OPCRServiceController.Start()
                OPCRServiceController.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    '------------------------------------------------------------------------------------------------
    '   APPLICATION BUSINESS LOGIC
    '------------------------------------------------------------------------------------------------
    Private Sub TimerApplication_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerApplication.Tick

        'update connections status from database
        CheckConnections()

        'update devices components
        UpdateDeviceComponents()

        'check if timeout is expired
        If ErrMesgCounter >= ICONBAR_ERROR_TIMEOUT Then
            ' Order within the tick matters. CheckConnections refreshes Connections, then
            ' UpdateDeviceComponents reads it and resets ErrMesgCounter to 0 when no active device
            ' has a problem, so the counter only climbs across consecutive problem ticks. On
            ' reaching the timeout it restarts from 0.
            ErrMesgCounter = 0
            ' The balloon is raised only while the form is hidden, because the visible grid
            ' already shows the orange rows. The counter restarts in both cases.
            If Me.Location.Equals(hiddenLocation) Then ShowMessage(ICONBAR_ERROR_MESSAGE)
        Else
            ' With problems on every tick the counter goes 0, 1, … 120, and the tick after it
            ' reaches 120 shows the balloon.
            ErrMesgCounter += 1
        End If

    End Sub

    ''' <summary>
    ''' indexDevice is a DevicesBindingSource position, not a grid row index. A negative value,
    ''' meaning no current item, does nothing.
    ''' </summary>
    Private Sub ChangeDeviceStatus(ByVal indexDevice As Integer, ByVal newStatus As Integer)
        If indexDevice >= 0 Then
            Dim device As DataRowView = DevicesBindingSource.Item(indexDevice)
            ' The write is skipped when the status is unchanged, so pressing the same button again
            ' costs no database round-trip.
            If device("Status").Equals(newStatus) = False Then
                device("Status") = newStatus
                ' Validate commits pending control edits, EndEdit commits the row view edit, and
                ' Update then sends the changed Devices rows to the database. Calling Update
                ' before EndEdit would not include the change.
                Me.Validate()
                DevicesBindingSource.EndEdit()
                DevicesTableAdapter.Update(Me.DataSetMain.Devices)
            End If
        End If
    End Sub


    '------------------------------------------------------------------------------------------------
    '   DEVICE MANAGEMENT
    '------------------------------------------------------------------------------------------------
    Private Sub SearchDevice(ByVal filter As String)
        ' Select Case True takes the first matching case, so the order sets the priority: blank
        ' text, then row number, then exact IP address, then a name substring.
        Select Case True
            ' Blank or spaces-only input leaves the current row unchanged. This is also what
            ' happens when the cancel icon clears the box.
            Case filter.Replace(" ", String.Empty) = String.Empty
                Exit Sub
            ' A whole positive number up to the row count is a 1-based row number: "3" with five
            ' rows selects the third row. With three rows, "5" fails here and in VerifyIP, so it
            ' falls through to a name search for "5". AndAlso keeps CDbl from running on
            ' non-numeric text.
            Case IsNumeric(filter) And Not filter.Contains(".") And Not filter.Contains(",") AndAlso CDbl(filter) > 0 AndAlso CDbl(filter) <= DataGridDevices.RowCount
                DataGridDevices.CurrentCell = DataGridDevices.Item(ColumnName.Index, CInt(filter) - 1)
            ' Only text with the full dotted shape accepted by VerifyIP gets here. A partial
            ' address with fewer than three dots falls through to the name search.
            Case VerifyIP(filter)
                ' There is no early exit, so if several rows show the same IP the last one becomes
                ' current.
                For Each row As DataGridViewRow In DataGridDevices.Rows
                    If row.Cells(ColumnIP.Index).FormattedValue.ToString = filter Then DataGridDevices.CurrentCell = row.Cells(ColumnName.Index)
                Next
            Case Else
                For Each row As DataGridViewRow In DataGridDevices.Rows
                    ' Case-insensitive substring match on the name column. The first matching row
                    ' in grid order wins and the search stops there.
                    If row.Cells(ColumnName.Index).FormattedValue.ToString.ToUpper.Contains(filter.ToUpper) Then
                        DataGridDevices.CurrentCell = row.Cells(ColumnName.Index) : Exit Sub
                    End If
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Proposes a default name and address for a new device and shows FormDevice modally. Only when
    ''' the dialog returns OK is the row inserted and saved.
    ''' </summary>
    Private Sub AddDevice()
        'get a free name number
        Dim index As Integer = 1
        ' Finds the lowest unused number for the default name. If the base word followed by 1 and
        ' by 2 both exist, index ends at 3.
        Do Until DevicesBindingSource.Find("Name", tr("Bilancia") & " " & index) < 0
            index += 1
        Loop
        Dim freeName As String = tr("Bilancia") & " " & index
        'get a free ip number
        index = 100
        ' Scans the last part of the address from 100 upward for a value not already in use. The
        ' loop also stops at 255, so when 100 through 254 are all taken, 255 is offered.
        Do While DevicesBindingSource.Find("IP", "192.168.1." & index) >= 0 And index < 255
            index += 1
        Loop
        Dim freeIp As String = "192.168.1." & index
        'start new device form
        Dim frm As New FormDevice
        frm.Text = tr("Nuovo dispositivo")
        frm.Location = Me.Location
        frm.DeviceName = freeName
        frm.DeviceIP = freeIp
        ' Index 1 is the KG row of the unit table built in InitializeComponents, so new devices
        ' default to kilograms.
        frm.CmbUM.SelectedIndex = 1
        ' BtnSnapshot's Text carries the snapshot URL between this form and the dialog; empty text
        ' means there is no URL.
        frm.BtnSnapshot.Text = String.Empty
        If My.GlobalSettings.EnableSnapshots Then frm.BtnSnapshot.Visible = True Else frm.BtnSnapshot.Visible = False
        frm.ShowDialog()
        ' Cancelling the dialog leaves both the table and the database untouched.
        If frm.DialogResult <> DialogResult.OK Then Exit Sub
        'insert the new device in the database
        Dim newDevice As DataRowView
        Try
            newDevice = DevicesBindingSource.AddNew
            ' Mono's BindingSource.AddNew leaves Position where it was; the new row must be current
            ' for EndEdit to commit it, as it is on .NET.
            DevicesBindingSource.Position = DevicesBindingSource.IndexOf(newDevice)
            ' Only spaces are trimmed from both ends; tabs and other whitespace stay.
            newDevice("Name") = frm.TxbName.Text.TrimStart(" "c).TrimEnd(" "c)
            newDevice("IP") = frm.DeviceIP
            newDevice("UM") = frm.CmbUM.SelectedIndex
            ' New devices start switched off, so they add no connection text and do not feed the
            ' tray warning until they are activated.
            newDevice("Status") = STATUS.OFF
            ' Stamping this computer's name keeps the row inside the Workstation filter set in
            ' InitializeDevices, so it stays visible here.
            newDevice("Workstation") = My.Computer.Name
            ' Anything CheckUrlHttp rejects, including empty text, is stored as a database NULL.
            If CheckUrlHttp(frm.BtnSnapshot.Text) Then newDevice("SnapshotUrl") = frm.BtnSnapshot.Text Else newDevice("SnapshotUrl") = DBNull.Value
            Me.Validate()
            DevicesBindingSource.EndEdit()
            ' Same Validate, EndEdit, Update sequence as ChangeDeviceStatus. The catch only shows
            ' the message.
            DevicesTableAdapter.Update(Me.DataSetMain.Devices)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Ixdezo PC Recorder")
        End Try
    End Sub

    Private Sub ModifyDevice()
        ' Needs a current device; Position is -1 when the list is empty.
        If DevicesBindingSource.Position < 0 Then Exit Sub
        'start modify device form
        Dim currentDevice As DataRowView = DevicesBindingSource.Current
        Dim frm As New FormDevice
        frm.Text = tr("Modifica dispositivo")
        frm.Location = Me.Location
        frm.DeviceName = currentDevice("Name").ToString
        frm.DeviceIP = currentDevice("IP").ToString
        ' UM stores the row ID of the unit table (0 GR, 1 KG), and that ID doubles as the combo
        ' box index.
        frm.CmbUM.SelectedIndex = currentDevice("UM")
        ' A NULL URL (its ToString is empty) or one that CheckUrlHttp rejects is shown as empty.
        If CheckUrlHttp(currentDevice("SnapshotUrl").ToString) Then frm.BtnSnapshot.Text = currentDevice("SnapshotUrl").ToString Else frm.BtnSnapshot.Text = String.Empty
        If My.GlobalSettings.EnableSnapshots Then frm.BtnSnapshot.Visible = True Else frm.BtnSnapshot.Visible = False
        frm.ShowDialog()
        If frm.DialogResult <> DialogResult.OK Then Exit Sub
        'update device in the database
        Try
            currentDevice("Name") = frm.TxbName.Text.TrimStart(" "c).TrimEnd(" "c)
            currentDevice("IP") = frm.DeviceIP
            currentDevice("UM") = frm.CmbUM.SelectedIndex
            ' Clearing the box or entering text that CheckUrlHttp rejects removes the stored URL.
            If CheckUrlHttp(frm.BtnSnapshot.Text) Then currentDevice("SnapshotUrl") = frm.BtnSnapshot.Text Else currentDevice("SnapshotUrl") = DBNull.Value
            Me.Validate()
            DevicesBindingSource.EndEdit()
            DevicesTableAdapter.Update(Me.DataSetMain.Devices)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Ixdezo PC Recorder")
        End Try
    End Sub

    ''' <summary>
    ''' Reached only through the confirmation panel. RemoveCurrent marks the row as deleted, and
    ''' Update sends the deletion to the database.
    ''' </summary>
    Private Sub DeleteDevice()
        If DevicesBindingSource.Position < 0 Then Exit Sub
        Try
            DevicesBindingSource.RemoveCurrent()
            Me.Validate()
            DevicesBindingSource.EndEdit()
            DevicesTableAdapter.Update(Me.DataSetMain.Devices)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Ixdezo PC Recorder")
        End Try
    End Sub


    '------------------------------------------------------------------------------------------------
    '   COMPONENTS INITIALIZATION
    '------------------------------------------------------------------------------------------------
    Private Sub InitializeComponents()

        'disable the form effect
        Me.Opacity = 0

        'disable the form main control
        TlpMain.Visible = False

        'set form title
        Me.Text = My.Application.Info.Title

        'set the form location variables
        showedLocation = My.Settings.StartPosition
        If showedLocation.X = 0 Or showedLocation.X + Me.Width > My.Computer.Screen.WorkingArea.Right Then
            showedLocation = New Point(My.Computer.Screen.WorkingArea.Right - Me.Width - 10, showedLocation.Y)
        End If
        If showedLocation.Y = 0 Or showedLocation.Y + Me.Height > My.Computer.Screen.WorkingArea.Bottom Then
            showedLocation = New Point(showedLocation.X, My.Computer.Screen.WorkingArea.Bottom - Me.Height - 10)
        End If
        hiddenLocation = New Point(My.Computer.Screen.WorkingArea.Right - Me.Width - 10, My.Computer.Screen.Bounds.Bottom)

        'set the form start position
        Me.Location = hiddenLocation

        'create unit measure data set
        Dim unitMeasureLists As New DataSet
        'create the table data component
        unitMeasureLists.Tables.Add("UM")
        'add table columns
        unitMeasureLists.Tables("UM").Columns.Add("ID", Type.GetType("System.Int32"))
        unitMeasureLists.Tables("UM").Columns.Add("UNIT_MEASURE", Type.GetType("System.String"))
        'add table rows
        Dim rowData(1) As Object
        rowData(0) = 0 : rowData(1) = "GR"
        unitMeasureLists.Tables("UM").Rows.Add(rowData)
        rowData(0) = 1 : rowData(1) = "KG"
        unitMeasureLists.Tables("UM").Rows.Add(rowData)
        'set the data grid combobox column data source
        With ColumnUm
            .DataSource = unitMeasureLists.Tables("UM")
            .DisplayMember = "UNIT_MEASURE"
            .ValueMember = "ID"
        End With
        ColumnUm.DataPropertyName = "UM"

        'topmost settings
        Me.TopMost = My.Settings.TopMost
        ContextMenuTopMost.Checked = Me.TopMost

        'autorun settings
        ContextMenuAutorun.Checked = My.GlobalSettings.Autorun
        Try
            SetAutorunService(My.GlobalSettings.Autorun)
        Catch ex As Exception
            WriteLog(ex)
        End Try

        'enablemessages settings
        ContextMenuEnableMessages.Checked = My.Settings.EnableMessages

        'create a low height separator
        Dim mnuLabel As New Label
        mnuLabel.Text = ApplicationContextMenu.Items(0).Text
        mnuLabel.Font = ApplicationContextMenu.Items(0).Font
        mnuLabel.ForeColor = ApplicationContextMenu.Items(0).ForeColor
        mnuLabel.BackColor = ApplicationContextMenu.BackColor
        Dim mnuLabelHost As New ToolStripControlHost(mnuLabel)
        ApplicationContextMenu.Items.Insert(0, mnuLabelHost)
        ApplicationContextMenu.Items.RemoveAt(1)
        ApplicationContextMenu.Items.RemoveAt(1)
        ApplicationContextMenu.Items.Insert(1, New ToolStripSeparator)

    End Sub

    ''' <summary>
    ''' Shown fires after InitializeComponents has parked the form at hiddenLocation with Opacity 0
    ''' and TlpMain hidden, so the slide-in starts below the screen.
    ''' </summary>
    Private Sub FormMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'shows the form
        ShowForm()
    End Sub

    ''' <summary>
    ''' Slides the form from its current Location to showedLocation in 20 steps of about 10 ms,
    ''' raising Opacity from 0.335 to 1.0 (20 × 0.035 + 0.3), and only then reveals TlpMain. The UI
    ''' thread is busy for the whole animation.
    ''' </summary>
    Private Sub ShowForm()

        'effect vectors
        Dim stepMove(1) As Double
        Dim formPosition As Point = Me.Location
        ' The total distance to travel; each step covers one twentieth of it. Moving from y 1080
        ' to 700 gives -380, so each step moves -19 pixels.
        Dim formDimension As Size = New Size(showedLocation.X - formPosition.X, showedLocation.Y - formPosition.Y)
        stepMove(0) = formDimension.Width / 20
        stepMove(1) = formDimension.Height / 20

        'position update
        Dim leftSum As Double = Me.Left
        ' The sums are kept as Double so fractional steps are not rounded away. Only the
        ' assignment to Left and Top rounds, so after 20 steps the form sits on the target to the
        ' nearest pixel.
        Dim topSum As Double = Me.Top
        For stepNumber As Integer = 1 To 20
            Me.Opacity = stepNumber * 0.035 + 0.3
            leftSum += stepMove(0)
            topSum += stepMove(1)
            Me.Left = leftSum
            Me.Top = topSum
            System.Threading.Thread.Sleep(10)
            ' Refresh repaints between steps, because the loop holds the UI thread and no paint
            ' messages would be processed otherwise.
            Me.Refresh()
        Next

        'enable the form main control
        TlpMain.Visible = True

    End Sub

    ''' <summary>
    ''' Mirror of ShowForm towards hiddenLocation: TlpMain is hidden first and Opacity falls from
    ''' 0.965 to 0.3. The final position has to equal hiddenLocation for the hidden test used
    ''' elsewhere to hold afterwards.
    ''' </summary>
    Private Sub HideForm()

        'disable the form main control
        TlpMain.Visible = False

        'effect vectors
        Dim stepMove(1) As Double
        Dim formPosition As Point = Me.Location
        Dim formDimension As Size = New Size(hiddenLocation.X - formPosition.X, hiddenLocation.Y - formPosition.Y)
        stepMove(0) = formDimension.Width / 20
        stepMove(1) = formDimension.Height / 20

        'position update
        Dim leftSum As Double = Me.Left
        Dim topSum As Double = Me.Top
        For stepNumber As Integer = 1 To 20
            ' At step 20 this gives 0 × 0.035 + 0.3 = 0.3, so the form stays partly opaque but
            ' sits below the screen edge.
            Me.Opacity = (20 - stepNumber) * 0.035 + 0.3
            leftSum += stepMove(0)
            topSum += stepMove(1)
            Me.Left = leftSum
            Me.Top = topSum
            System.Threading.Thread.Sleep(10)
            Me.Refresh()
        Next

    End Sub

    ''' <summary>
    ''' Redraws every grid row from the Devices and Connections tables. It resets ErrMesgCounter
    ''' when no device above STATUS.PAUSE shows a connection problem, which keeps the tray warning
    ''' from building up.
    ''' </summary>
    Private Sub UpdateDeviceComponents()

        'status vector to check if any device is in error state
        Dim ok As Boolean = True

        'for each row in datagrid
        For Each row As DataGridViewRow In DataGridDevices.Rows

            'bind row with DevicesDataSet
            Dim index As Integer = DevicesBindingSource.Find("ID", row.Cells(ColumnID.Index).Value)
            ' Grid rows whose ID is not found in DevicesBindingSource are left untouched.
            If index >= 0 Then

                'declare device properties variables
                Dim deviceStatus As Integer
                Dim connectionStatus As Integer
                Dim cellStatusImage As Image
                Dim cellStatusText As String
                Dim cellForeColor As Color
                Dim cellSelectionForeColor As Color
                Dim DeviceRow As DataRowView

                'read device status from DevicesDataSet
                DeviceRow = DevicesBindingSource.Item(index)
                deviceStatus = DeviceRow("Status")

                'find connection status in ConnectionsDataSet
                connectionStatus = DISCONNECTED
                ' Any lookup failure keeps DISCONNECTED, so a missing or unreadable Connections
                ' row is shown as an unreachable device.
                Try
                    'find connection status in ConnectionsDataSet
                    Dim conIndex As Integer = ConnectionsBindingSource.Find("Device", DeviceRow("ID"))
                    If conIndex >= 0 Then
                        Dim conRow As DataRowView = ConnectionsBindingSource.Item(conIndex)
                        connectionStatus = conRow("Status")
                    End If
                Catch
                    'stop the code execution and keep the connectionStatus unchanged
                End Try

                'read data grid view default color values
                cellForeColor = DataGridDevices.DefaultCellStyle.ForeColor
                ' Colours start from the grid defaults; only the problem cases below switch them
                ' to orange.
                cellSelectionForeColor = DataGridDevices.DefaultCellStyle.SelectionForeColor

                'get the image and the text for the status column
                Select Case deviceStatus
                    Case STATUS.OFF  'device disabled by user
                        cellStatusImage = My.Resources.BtnStop
                        cellStatusText = tr("Disattivato") & "..."
                    Case STATUS.PAUSE  'device in pause
                        cellStatusImage = My.Resources.BtnPause
                        cellStatusText = tr("Pausa") & "..."
                    Case STATUS.OPERATIVE  'device active
                        cellStatusImage = My.Resources.BtnPlay
                        cellStatusText = tr("Attivo") & "..."
                End Select

                'add communication status notifies to the status string and update communication error check vector
                If deviceStatus <> STATUS.OFF Then
                    Select Case connectionStatus
                        ' Transfer-in-progress codes only add text; the colour and ok stay
                        ' unchanged.
                        Case ONE_RETRY, GETTING
                            cellStatusText = cellStatusText & "  " & tr("Comunicazione in corso") & "..."
                            'ok = True! no communication problems
                        Case CONNECTED
                            cellStatusText = cellStatusText & "  " & tr("Comunicazione assente") & "..."
                            cellForeColor = Color.DarkOrange
                            cellSelectionForeColor = DataGridDevices.BackgroundColor
                            ' Only statuses above STATUS.PAUSE clear ok. A paused device is
                            ' coloured orange but does not count toward the tray warning.
                            If deviceStatus > STATUS.PAUSE Then ok = False
                        Case CONNECTING
                            cellStatusText = cellStatusText & "  " & tr("Connessione in corso") & "..."
                            cellForeColor = Color.DarkOrange
                            cellSelectionForeColor = DataGridDevices.BackgroundColor
                            If deviceStatus > STATUS.PAUSE Then ok = False
                        Case DISCONNECTED
                            cellStatusText = cellStatusText & "  " & tr("Dispositivo irraggiungibile") & "..."
                            cellForeColor = Color.DarkOrange
                            cellSelectionForeColor = DataGridDevices.BackgroundColor
                            If deviceStatus > STATUS.PAUSE Then ok = False
                    End Select
                End If

                'change the status cell font color
                If row.DefaultCellStyle.ForeColor <> cellForeColor Then
                    row.DefaultCellStyle.ForeColor = cellForeColor
                    row.DefaultCellStyle.SelectionForeColor = cellSelectionForeColor
                Else
                    row.DefaultCellStyle.ForeColor = DataGridDevices.DefaultCellStyle.ForeColor
                    row.DefaultCellStyle.SelectionForeColor = DataGridDevices.DefaultCellStyle.SelectionForeColor
                End If

                'update the row
                row.Cells(ColumnImage.Index).Value = cellStatusImage
                row.Cells(ColumnStatus.Index).Value = cellStatusText
                'update the UM cell toolTip
                Select Case CInt(row.Cells(ColumnUm.Index).Value)
                    ' The cases match the unit table IDs built in InitializeComponents: 0 GR and 1
                    ' KG.
                    Case 0
                        row.Cells(ColumnUm.Index).ToolTipText = tr("Grammi")
                    Case 1
                        row.Cells(ColumnUm.Index).ToolTipText = tr("Chilogrammi")
                    Case Else
                        row.Cells(ColumnUm.Index).ToolTipText = tr("Unità di misura")
                End Select
                'update the status cell toolTip
                row.Cells(ColumnImage.Index).ToolTipText = tr("Cambia stato") & "..."

            End If

        Next

        'vector check
        If ok = True Then ErrMesgCounter = 0

    End Sub

    ''' <summary>
    ''' Stores the press position negated. MouseMove adds it to the cursor's screen position so the
    ''' same point of the form stays under the cursor.
    ''' </summary>
    Private Sub Border_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PnlBorder.MouseDown, PnlMain.MouseDown
        'set offset point for mouse move
        mousePoint = New Point(0 - e.X, 0 - e.Y)
    End Sub

    ''' <summary>
    ''' Leaving the control ends any drag by restoring the sentinel value.
    ''' </summary>
    Private Sub Border_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave, PnlBorder.MouseLeave, PnlMain.MouseLeave
        'reset offset point for mouse move
        mousePoint = Point.Empty
    End Sub

    ''' <summary>
    ''' Drags the borderless form. e.X and e.Y are relative to the pressed control, so that
    ''' control's offset inside the form is subtracted too. With the cursor at screen (500,400) and
    ''' a press at (20,10) in PnlBorder placed at (5,5), the form moves to (475,385).
    ''' </summary>
    Private Sub Border_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, PnlBorder.MouseMove, PnlMain.MouseMove

        'move just if left button is clicked and only if containers are in normal WindowStates and mousePoint is valid
        If Me.WindowState = FormWindowState.Normal And e.Button = Windows.Forms.MouseButtons.Left And mousePoint <> Point.Empty Then

            'update the location according to the mouse move
            Dim newLocation As Point = Control.MousePosition
            If sender Is PnlBorder Then
                '         mouseAbsPos - pointOffset - this control position inside container
                newLocation.Offset(mousePoint.X - PnlBorder.Left, mousePoint.Y - PnlBorder.Top)
            ElseIf sender Is PnlMain Then
                ' PnlMain's position is taken relative to PnlBorder, so both offsets are
                ' subtracted.
                newLocation.Offset(mousePoint.X - PnlBorder.Left - PnlMain.Left, mousePoint.Y - PnlBorder.Top - PnlMain.Top)
            Else
                newLocation.Offset(mousePoint.X, mousePoint.Y)
            End If

            'set the new location
            Me.Location = newLocation

            'update the showed location variable
            showedLocation = Me.Location

        End If

    End Sub


    '------------------------------------------------------------------------------------------------
    '   BUSINESS LOGIC COMPONENT EVENTS
    '------------------------------------------------------------------------------------------------
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' Moving the position raises CurrentChanged, which updates the pin icons and the counter
        ' label.
        DevicesBindingSource.MoveNext()
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        DevicesBindingSource.MovePrevious()
    End Sub

    Private Sub BtnAddModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click, BtnModify.Click
        If sender Is BtnAdd Then
            AddDevice()
        ElseIf sender Is BtnModify Then
            ModifyDevice()
        End If
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' Deleting takes two clicks: this one shows the confirmation panel, and BtnConfirmDelete
        ' performs the deletion.
        PnlConfirmDelete.Visible = True
    End Sub

    Private Sub BtnDelete_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Leave
        ' Clicking the confirm button moves focus to it, so the panel must stay open in that case.
        ' Any other focus change hides it.
        If Me.ActiveControl Is BtnConfirmDelete Then Exit Sub
        PnlConfirmDelete.Visible = False
    End Sub

    ''' <summary>
    ''' Marks the current device's row with the blue pin and clears the pin on the others. Rows are
    ''' matched by ID, not by index, because grid order and binding positions are compared through
    ''' the ID column.
    ''' </summary>
    Private Sub DevicesBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdateNavigatorControls()
        For Each row As DataGridViewRow In DataGridDevices.Rows
            If DevicesBindingSource.Position >= 0 Then
                Dim indexID As Integer = DevicesBindingSource.Current("ID")
                If CInt(row.Cells(ColumnID.Index).Value) = indexID Then
                    row.Cells(ColumnPin.Index).Value = My.Resources.PinBlue
                Else
                    row.Cells(ColumnPin.Index).Value = My.Resources.PinEmpty
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the same pin update as CurrentChanged on every list change, such as a fill, add, delete
    ''' or edit, and then selects the current grid row again.
    ''' </summary>
    Private Sub DevicesBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        UpdateNavigatorControls()
        For Each Row As DataGridViewRow In DataGridDevices.Rows
            If DevicesBindingSource.Position >= 0 Then
                Dim indexID As Integer = DevicesBindingSource.Current("ID")
                If CInt(Row.Cells(ColumnID.Index).Value) = indexID Then
                    Row.Cells(ColumnPin.Index).Value = My.Resources.PinBlue
                Else
                    Row.Cells(ColumnPin.Index).Value = My.Resources.PinEmpty
                End If
            End If
        Next
        If DataGridDevices.CurrentRow IsNot Nothing AndAlso DataGridDevices.CurrentRow.Selected = False Then DataGridDevices.CurrentRow.Selected = True
    End Sub

    Private Sub DataGridDevices_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridDevices.CellClick
        ' Only the status image column of a data row opens the player panel; header clicks have a
        ' RowIndex of -1.
        If e.ColumnIndex <> ColumnImage.Index Or e.RowIndex < 0 Then Exit Sub
        ' Places PnlPlayer next to the clicked row, using the pin column's left edge and the row's
        ' top edge plus fixed offsets.
        Dim playerLeft As Integer = DataGridDevices.GetColumnDisplayRectangle(ColumnPin.Index, True).Left + DataGridDevices.Left + 12
        Dim playerTop As Integer = DataGridDevices.GetRowDisplayRectangle(e.RowIndex, True).Top + 42
        PnlPlayer.Location = New Point(playerLeft, playerTop)
        PnlPlayer.Visible = True
    End Sub

    Private Sub DataGridDevices_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridDevices.CellLeave
        ' Clicking a player button moves focus to it before its Click event, so the panel stays
        ' visible for that click.
        If Me.ActiveControl Is BtnPlay Or Me.ActiveControl Is BtnPause Or Me.ActiveControl Is BtnStop Then Exit Sub
        PnlPlayer.Visible = False
    End Sub

    ''' <summary>
    ''' Applies the chosen status to the current device through ChangeDeviceStatus. The panel is
    ''' closed afterwards even when no device is current.
    ''' </summary>
    Private Sub BtnPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlay.Click, BtnPause.Click, BtnStop.Click
        If DevicesBindingSource.Position >= 0 Then
            Dim newStatus As Integer
            If sender Is BtnPlay Then
                newStatus = STATUS.OPERATIVE
            ElseIf sender Is BtnPause Then
                newStatus = STATUS.PAUSE
            ElseIf sender Is BtnStop Then
                newStatus = STATUS.OFF
            End If
            ChangeDeviceStatus(DevicesBindingSource.Position, newStatus)
        End If
        PnlPlayer.Visible = False
    End Sub

    Private Sub DataGridDevices_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridDevices.CellDoubleClick
        ' Double-clicking any data row opens the edit dialog for the current device.
        If e.RowIndex >= 0 Then ModifyDevice()
    End Sub

    Private Sub DataGridDevices_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridDevices.CellMouseEnter
        If e.ColumnIndex = ColumnImage.Index And e.RowIndex >= 0 Then
            Try
                ' The cast throws if the cell is not an image cell. That failure is ignored and
                ' the layout stays as it was.
                Dim cell As DataGridViewImageCell = DataGridDevices.Item(e.ColumnIndex, e.RowIndex)
                ' Hovering enlarges the status image; CellMouseLeave restores the normal layout.
                cell.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
            Catch

            End Try
        End If
    End Sub

    Private Sub DataGridDevices_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridDevices.CellMouseLeave
        If e.ColumnIndex = ColumnImage.Index And e.RowIndex >= 0 Then
            Try
                Dim cell As DataGridViewImageCell = DataGridDevices.Item(e.ColumnIndex, e.RowIndex)
                cell.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Normal
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables the buttons and builds the counter label from the binding source.
    ''' Position 2 of 5 shows 3, the word from tr("di"), and 5.
    ''' </summary>
    Private Sub UpdateNavigatorControls()
        If DevicesBindingSource.Count > 0 Then
            BtnModify.Enabled = True
            BtnDelete.Enabled = True
            Dim numRecords As String = "0"
            If DevicesBindingSource.Position >= 0 Then
                ' Position is zero-based, so one is added for display.
                numRecords = DevicesBindingSource.Position + 1
                BtnNext.Enabled = True
                BtnBack.Enabled = True
            Else
                ' Rows exist but none is current, so editing and deleting are disabled.
                BtnModify.Enabled = False
                BtnDelete.Enabled = False
            End If
            numRecords = numRecords & " " & tr("di") & " " & DevicesBindingSource.Count
            LblNumRecords.Text = numRecords
        Else
            LblNumRecords.Text = tr(" Lista vuota ")
            BtnNext.Enabled = False
            BtnBack.Enabled = False
            BtnModify.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    Private Sub BtnConfirmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfirmDelete.Click
        DeleteDevice()
        PnlConfirmDelete.Visible = False
    End Sub

    Private Sub TxbSearch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbSearch.Enter
        ' The search icon works as a placeholder inside the box while it is empty and unfocused.
        PnlSearchIcon.Visible = False
    End Sub

    Private Sub TxbSearch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbSearch.Leave
        If TxbSearch.Text = String.Empty Then PnlSearchIcon.Visible = True
    End Sub

    Private Sub PnlSearchIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlSearchIcon.Click
        TxbSearch.Focus()
    End Sub

    Private Sub PnlCancelIcon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PnlCancelIcon.Click
        TxbSearch.Text = String.Empty
        ' Clearing focus fires TxbSearch.Leave, which shows the placeholder icon again because the
        ' text is now empty.
        Me.ActiveControl = Nothing
    End Sub

    Private Sub TxbSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxbSearch.TextChanged
        If TxbSearch.Text <> String.Empty Then PnlCancelIcon.Visible = True Else PnlCancelIcon.Visible = False
        ' The search runs on every keystroke, so the current row follows the text as it is typed.
        SearchDevice(TxbSearch.Text)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        HideForm()
        ' ShowMessage displays this only when notifications are enabled.
        ShowMessage(tr("L'applicazione resterà comunque attiva e connessa ai dispositivi selezionati."))
    End Sub

    Private Sub InitializeDevices()
        ' Stopping the timer keeps ticks from reading Devices and Connections while they are being
        ' filtered and filled.
        TimerApplication.Stop()
        Try
            ' Both binding sources show only rows whose Workstation equals this computer's name,
            ' and Fill then loads the tables.
            DevicesBindingSource.Filter = "Workstation LIKE '" & My.Computer.Name & "'"
            DevicesTableAdapter.Fill(Me.DataSetMain.Devices)
            ConnectionsBindingSource.Filter = "Workstation LIKE '" & My.Computer.Name & "'"
            ConnectionsTableAdapter.Fill(Me.DataSetMain.Connections)
        Catch
        End Try
        ' The timer is restarted even after a failure, so the status loop runs whether or not the
        ' fill worked.
        TimerApplication.Start()
    End Sub

    Private Sub CheckConnections()
        Try
            ' Called on every tick to pick up status changes in the Connections table. A failed
            ' refill is ignored, and the tick goes on with whatever rows the table holds.
            ConnectionsTableAdapter.Fill(Me.DataSetMain.Connections)
        Catch

        End Try
    End Sub

    Public Function VerifyIP(ByVal ip As String) As Boolean
        Dim numCounter As Integer = 0
        Dim pointCounter As Integer = 0
        For i As Integer = 0 To ip.Length - 1
            Select Case True
                Case IsNumeric(ip(i))
                    numCounter += 1
                    ' A fourth digit in one group rejects the text.
                    If numCounter > 3 Then
                        Return False
                    End If
                Case ip(i) = "."
                    ' A dot with no digits before it, at the start or right after another dot,
                    ' rejects the text.
                    If numCounter = 0 Then
                        Return False
                    End If
                    numCounter = 0
                    pointCounter += 1
                Case Else
                    Return False
            End Select
        Next
        ' Exactly three separators are required.
        If pointCounter <> 3 Then Return False Else Return True
    End Function

    ''' <summary>
    ''' A left click brings the form back if it is hidden and activates it. Other buttons are left
    ''' to the context menu.
    ''' </summary>
    Private Sub IconBar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IconBar.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Me.Location.Equals(hiddenLocation) = True Then ShowForm()
            Me.Activate()
        End If
    End Sub

    Private Sub ApplicationContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ApplicationContextMenu.Opening
        ' The menu text reflects the hidden test at the moment the menu opens.
        If Me.Location.Equals(hiddenLocation) Then
            ContextMenuShowForm.Text = tr("Mostra interfaccia")
        Else
            ContextMenuShowForm.Text = tr("Nascondi interfaccia")
        End If
    End Sub

    Private Sub OPCRServiceContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OPCRServiceContextMenu.Opening
        ' Reading Status throws if the service is not installed or cannot be queried; the Catch
        ' then disables both service actions.
        Try
            ' The toggle label depends on whether the service is stopped. Restart is offered only
            ' when the service is Running, which matches RestartService.
            If OPCRServiceController.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                ContextMenuServiceStatus.Text = tr("Avvia il servizio")
            Else
                ContextMenuServiceStatus.Text = tr("Arresta il servizio")
            End If
            If OPCRServiceController.Status = ServiceProcess.ServiceControllerStatus.Running Then
                ContextMenuServiceRestart.Enabled = True
            Else
                ContextMenuServiceRestart.Enabled = False
            End If
        Catch
            ContextMenuServiceStatus.Text = tr("Avvia il servizio")
            ContextMenuServiceStatus.Enabled = False
            ContextMenuServiceRestart.Enabled = False
        End Try
    End Sub

    Private Sub ContextMenuServiceStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuServiceStatus.Click
        Try
            ' Starting needs no confirmation, but stopping asks first.
            If OPCRServiceController.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                StartService()
            Else
                If MsgBox(tr("Arrestando il servizio eventuali dati trasmessi dai dispositivi non potranno essere memorizzati in archivio.") & ControlChars.NewLine & ControlChars.NewLine & tr("Sospendere definitivamente la memorizzazione dati?"), MsgBoxStyle.YesNo, "Ixdezo PC Recorder") = MsgBoxResult.Yes Then StopService()
            End If
        Catch

        End Try
    End Sub

    Private Sub ContextMenuServiceRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuServiceRestart.Click
        ' The user must confirm before RestartService runs.
        If MsgBox(tr("Durante il riavvio eventuali dati trasmessi dai dispositivi non potranno essere memorizzati in archivio.") & ControlChars.NewLine & ControlChars.NewLine & tr("Procedere con il riavvio del servizio?"), MsgBoxStyle.YesNo, "Ixdezo PC Recorder") = MsgBoxResult.Yes Then RestartService()
    End Sub

    Private Sub ContextMenuShowForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuShowForm.Click
        ' Uses the same hidden test as the tray click. Hiding also shows a balloon saying the
        ' application keeps running.
        If Me.Location.Equals(hiddenLocation) Then
            ShowForm()
        Else
            HideForm()
            ShowMessage(tr("L'applicazione resterà comunque attiva e connessa ai dispositivi selezionati."))
        End If
    End Sub

    Private Sub LanguageContextMenu_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles LanguageContextMenu.ItemClicked
        If e.ClickedItem IsNot Nothing Then
            'set current language
            Dim currentItemIndex As Integer = LanguageContextMenu.Items.IndexOf(e.ClickedItem)
            My.Languages.SetCurrent(currentItemIndex)
            'clear and fill languages toolstrip
            LanguageContextMenu.Items.Clear()
            'languages loading
            For i As Integer = 0 To My.Languages.List.Count - 1
                Dim item As New ToolStripMenuItem(My.Languages.List(i).Name)
                If My.Languages.Current.Id = i Then item.Checked = True
                LanguageContextMenu.Items.Add(item)
            Next
            'translate controls
            TranslateControls()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the check and stores it in My.Settings. ShowMessage reads the check, so the change
    ''' applies at once, but it is persisted only by the Save in FormClosing.
    ''' </summary>
    Private Sub ContextMenuEnableMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuEnableMessages.Click
        If ContextMenuEnableMessages.Checked Then
            ContextMenuEnableMessages.Checked = False
        Else
            ContextMenuEnableMessages.Checked = True
        End If
        My.Settings.EnableMessages = ContextMenuEnableMessages.Checked
    End Sub

    ''' <summary>
    ''' Toggles based on the stored GlobalSettings value, not the menu check, and saves
    ''' GlobalSettings at once. It then changes the service start mode, which FormClosing and the
    ''' exit item also rely on.
    ''' </summary>
    Private Sub ContextMenuAutorun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuAutorun.Click

        'autorun check bool value
        Dim autorun As Boolean = True

        'toggle the autorun check value
        If My.GlobalSettings.Autorun Then autorun = False
        ContextMenuAutorun.Checked = autorun

        'save the settings
        My.GlobalSettings.Autorun = autorun
        My.GlobalSettings.Save()

        'set the service start mode
        Try
            ' Errors from sc are shown, but the setting has already been saved by this point.
            SetAutorunService(autorun)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Ixdezo PC Recorder")
        End Try

    End Sub

    Private Sub SetAutorunService(ByVal autoRun As Boolean)
        SetServiceStartMode(OPCRServiceController.ServiceName, autoRun)
    End Sub

    Private Sub ContextMenuTopMost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTopMost.Click
        If Me.TopMost Then
            Me.TopMost = False
            ContextMenuTopMost.Checked = False
        Else
            Me.TopMost = True
            ContextMenuTopMost.Checked = True
        End If
        ' Like EnableMessages, this is persisted only when FormClosing saves My.Settings.
        My.Settings.TopMost = Me.TopMost
    End Sub

    Private Sub ContextMenuDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuDatabase.Click
        ShowDatabaseSettings()
    End Sub

    Private Sub ContextMenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuAbout.Click
        Dim frm As New FormAbout
        frm.ShowDialog()
    End Sub

    Private Sub ContextMenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuExit.Click
        ' With autorun, exiting needs no confirmation because FormClosing then leaves the service
        ' running. Otherwise the user must agree, since FormClosing will stop the service.
        If My.GlobalSettings.Autorun OrElse MsgBox(tr("Chiudendo l'applicazione eventuali dati trasmessi dai dispositivi non potranno essere memorizzati in archivio.") & ControlChars.NewLine & ControlChars.NewLine & tr("Sospendere definitivamente la memorizzazione dati?"), MsgBoxStyle.YesNo, "Ixdezo PC Recorder") = MsgBoxResult.Yes Then
            ' The form slides off before it closes.
            HideForm()
            If My.GlobalSettings.Autorun Then ShowMessage(tr("Il servizio Ixdezo PC Recorder resterà comunque attivo e connesso ai dispositivi selezionati."))
            Me.Close()
        End If
    End Sub

    Private Sub IconBar_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconBar.BalloonTipClicked
        ' Only the connection warning balloon opens the form, and other balloons are ignored. The
        ' comparison uses the current text of ICONBAR_ERROR_MESSAGE.
        If IconBar.BalloonTipText = ICONBAR_ERROR_MESSAGE Then
            ShowForm()
        End If
    End Sub

    ''' <summary>
    ''' Opens a ServiceEmulator window of 260 × 126 placed above showedLocation, its height plus 20
    ''' pixels higher. Y is raised in steps of 10 until it is no longer negative: with a showed Y of
    ''' 50, Y = 50 − 126 − 20 = −96, which becomes 4 after ten steps.
    ''' </summary>
    Private Sub ShowServiceEmulator()
        Dim frm As New ServiceEmulator
        frm.Size = New Size(260, 126)
        Dim X As Integer = showedLocation.X
        Dim Y As Integer = showedLocation.Y
        Y = Y - frm.Height
        Y -= 20
        While Y < 0
            Y += 10
        End While
        Dim emulatorLocation As New Point(X, Y)
        frm.Location = emulatorLocation
        frm.Show()
    End Sub

    Private Sub CloseServiceEmulator()
        ' Looks up an open form by the Name of the ServiceEmulator default instance and closes it
        ' if one is found.
        Dim frm As Form = My.Application.OpenForms(My.Forms.ServiceEmulator.Name)
        If frm IsNot Nothing Then frm.Close()
    End Sub

    ''' <summary>
    ''' Sets the service start type by running the system's sc.exe. Autorun gives the arguments
    ''' config "&lt;name&gt;" start=delayed-auto, otherwise start=demand. The service name is quoted
    ''' so a name with spaces stays a single argument.
    ''' </summary>
    Private Sub SetServiceStartMode(ByVal nameService As String, ByVal autorun As Boolean)
        Dim startMode As String = "demand"
        If autorun Then
            startMode = "delayed-auto"
        End If
        Dim processStartInfoArguments As New System.Text.StringBuilder()
        With processStartInfoArguments
            .Append("config ")
            .AppendFormat("""{0}"" ", nameService)
            .Append("start=" & startMode)
        End With
        Dim processStartInfo As New System.Diagnostics.ProcessStartInfo()
        Dim filePath As String = String.Format("{0}\sc.exe", _
            System.Environment.GetFolderPath(Environment.SpecialFolder.System))
        processStartInfo.FileName = filePath
        processStartInfo.Arguments = processStartInfoArguments.ToString()
        processStartInfo.CreateNoWindow = True
        processStartInfo.UseShellExecute = False

        ' Blocks until sc exits. Its exit code is not read, so only a failure to launch it reaches
        ' the caller's Catch.
        Dim sc As System.Diagnostics.Process = System.Diagnostics.Process.Start(processStartInfo)
        sc.WaitForExit()
        sc.Dispose()
    End Sub

    ''' <summary>
    ''' Modal dialog for the database, export and snapshot settings. It loads the current values,
    ''' and on OK saves all of them to GlobalSettings.
    ''' </summary>
    Private Sub ShowDatabaseSettings()
        'start database settings form
        Dim frm As New FormSettings
        frm.Location = Me.Location

        'save the old settings
        Dim remoteDatabaseEnabled As Boolean = My.GlobalSettings.RemoteDatabaseEnabled
        Dim remoteDatabaseServer As String = My.GlobalSettings.RemoteDatabaseServer
        Dim remoteDatabaseName As String = My.GlobalSettings.RemoteDatabaseName
        Dim remoteDatabaseUser As String = My.GlobalSettings.RemoteDatabaseUser
        Dim remoteDatabasePassword As String = My.GlobalSettings.RemoteDatabasePassword

        'load database settings
        frm.ChbRemoteDatabase.Checked = remoteDatabaseEnabled
        frm.CmbServer.Text = remoteDatabaseServer
        frm.TxbDatabase.Text = remoteDatabaseName
        frm.TxbUser.Text = remoteDatabaseUser
        frm.TxbPassword.Text = remoteDatabasePassword

        'load export to file settings
        frm.CmbCurrentSeparator.SelectedIndex = My.GlobalSettings.CurrentSeparator
        frm.ChbExportToFile.Checked = My.GlobalSettings.ExportToFile
        frm.TxbExportDirectory.Text = My.GlobalSettings.ExportDirectory
        ' An empty export directory is shown as the user's Documents folder, and accepting the
        ' dialog stores that path.
        If frm.TxbExportDirectory.Text = String.Empty Then frm.TxbExportDirectory.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        frm.CmbFileNameMode.SelectedIndex = My.GlobalSettings.ExportFileNameMode
        frm.CmbExtension.SelectedIndex = My.GlobalSettings.ExportExtension
        frm.CmbDelimiter.SelectedIndex = My.GlobalSettings.ExportDelimiter
        frm.ChbOverwrite.Checked = My.GlobalSettings.ExportOverwrite

        'load snapshots settings
        frm.ChbSnapshots.Checked = My.GlobalSettings.EnableSnapshots
        ' The snapshot section is shown only when SNPSHT_FUN has a value.
        If My.GlobalSettings.SNPSHT_FUN = String.Empty Then
            frm.TlpSnapshots.Visible = False
        Else
            frm.TlpSnapshots.Visible = True
        End If

        'show database settings form
        frm.ShowDialog()
        ' Cancelling leaves every setting unchanged.
        If frm.DialogResult <> DialogResult.OK Then Exit Sub

        'save new settings
        My.GlobalSettings.RemoteDatabaseEnabled = frm.ChbRemoteDatabase.Checked
        My.GlobalSettings.RemoteDatabaseServer = frm.CmbServer.Text
        My.GlobalSettings.RemoteDatabaseName = frm.TxbDatabase.Text
        My.GlobalSettings.RemoteDatabaseUser = frm.TxbUser.Text
        My.GlobalSettings.RemoteDatabasePassword = frm.TxbPassword.Text

        'save export to file settings
        My.GlobalSettings.CurrentSeparator = frm.CmbCurrentSeparator.SelectedIndex
        My.GlobalSettings.ExportToFile = frm.ChbExportToFile.Checked
        My.GlobalSettings.ExportDirectory = frm.TxbExportDirectory.Text
        My.GlobalSettings.ExportFileNameMode = frm.CmbFileNameMode.SelectedIndex
        My.GlobalSettings.ExportExtension = frm.CmbExtension.SelectedIndex
        My.GlobalSettings.ExportDelimiter = frm.CmbDelimiter.SelectedIndex
        My.GlobalSettings.ExportOverwrite = frm.ChbOverwrite.Checked

        'save snapshots settings
        My.GlobalSettings.EnableSnapshots = frm.ChbSnapshots.Checked

        'save all settings
        My.GlobalSettings.Save()
        ' Export settings take effect at once, while database connection changes apply only after
        ' a restart.
        ExportToFile.LoadExportSettings()

        'restart dialog
        If (frm.ChbRemoteDatabase.Checked <> remoteDatabaseEnabled Or _
            frm.CmbServer.Text <> remoteDatabaseServer Or _
            frm.TxbDatabase.Text <> remoteDatabaseName Or _
            frm.TxbUser.Text <> remoteDatabaseUser Or _
            frm.TxbPassword.Text <> remoteDatabasePassword) _
            AndAlso MsgBox(tr("I parametri di accesso al database sono stati modificati") & tr(", per rendere effettiva la modifica sarà necessario riavviare l'applicazione.") & ControlChars.NewLine & ControlChars.NewLine & tr("Riavviare adesso Ixdezo PC Recorder?"), MsgBoxStyle.YesNo, "Ixdezo PC Recorder") = MsgBoxResult.Yes Then
            ' If any of the five connection fields changed and the user agrees, the process
            ' restarts so the new connection is used.
            Application.Restart()
        End If

    End Sub

    ''' <summary>
    ''' Balloons appear only while notifications are enabled, and each one asks for a 1000 ms
    ''' timeout.
    ''' </summary>
    Private Sub ShowMessage(ByVal message As String)
        If ContextMenuEnableMessages.Checked Then
            IconBar.BalloonTipText = message
            IconBar.BalloonTipIcon = ToolTipIcon.Info
            IconBar.BalloonTipTitle = My.Application.Info.Title
            IconBar.ShowBalloonTip(1000)
        End If
    End Sub


End Class
