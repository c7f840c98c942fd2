<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Dim ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
        Dim ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridDevices = New System.Windows.Forms.DataGridView()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColumnPin = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnIP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnUm = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DevicesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New OPCR_Manager.DataSetMain()
        Me.TlpNavigator = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.PnlSearch1 = New System.Windows.Forms.Panel()
        Me.PnlCancelIcon = New System.Windows.Forms.Panel()
        Me.PnlSearchIcon = New System.Windows.Forms.Panel()
        Me.TxbSearch = New System.Windows.Forms.TextBox()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnModify = New System.Windows.Forms.Button()
        Me.LblNumRecords = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.PnlConfirmDelete = New System.Windows.Forms.Panel()
        Me.BtnConfirmDelete = New System.Windows.Forms.Button()
        Me.PnlPlayer = New System.Windows.Forms.Panel()
        Me.PnlPlayerButtons = New System.Windows.Forms.Panel()
        Me.PnlPlayerBorder = New System.Windows.Forms.Panel()
        Me.TlpPlayer = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnPause = New System.Windows.Forms.Button()
        Me.BtnPlay = New System.Windows.Forms.Button()
        Me.PnlPlayerPin = New System.Windows.Forms.Panel()
        Me.IconBar = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ApplicationContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuShowForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuOPCRService = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPCRServiceContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuServiceStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuServiceRestart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuEnableMessages = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuTopMost = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.OPCRServiceController = New System.ServiceProcess.ServiceController()
        Me.DevicesTableAdapter = New OPCR_Manager.DataSetMainTableAdapters.DevicesTableAdapter()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TransactionsTableAdapter = New OPCR_Manager.DataSetMainTableAdapters.TransactionsTableAdapter()
        Me.ConnectionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ConnectionsTableAdapter = New OPCR_Manager.DataSetMainTableAdapters.ConnectionsTableAdapter()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuAutorun = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PnlBorder.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        CType(Me.DataGridDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpNavigator.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlConfirmDelete.SuspendLayout()
        Me.PnlPlayer.SuspendLayout()
        Me.PnlPlayerButtons.SuspendLayout()
        Me.PnlPlayerBorder.SuspendLayout()
        Me.TlpPlayer.SuspendLayout()
        Me.ApplicationContextMenu.SuspendLayout()
        Me.LanguageContextMenu.SuspendLayout()
        Me.OPCRServiceContextMenu.SuspendLayout()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripSeparator1
        '
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(220, 6)
        '
        'ToolStripSeparator2
        '
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(220, 6)
        '
        'ToolStripSeparator3
        '
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New System.Drawing.Size(220, 6)
        '
        'TimerApplication
        '
        Me.TimerApplication.Interval = 500
        '
        'PnlBorder
        '
        Me.PnlBorder.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlBorder.Controls.Add(Me.PnlMain)
        Me.PnlBorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBorder.Location = New System.Drawing.Point(6, 6)
        Me.PnlBorder.Name = "PnlBorder"
        Me.PnlBorder.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlBorder.Size = New System.Drawing.Size(498, 249)
        Me.PnlBorder.TabIndex = 0
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.TlpMain)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Padding = New System.Windows.Forms.Padding(6)
        Me.PnlMain.Size = New System.Drawing.Size(496, 247)
        Me.PnlMain.TabIndex = 0
        '
        'TlpMain
        '
        Me.TlpMain.ColumnCount = 1
        Me.TlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.Controls.Add(Me.DataGridDevices, 0, 1)
        Me.TlpMain.Controls.Add(Me.TlpNavigator, 0, 0)
        Me.TlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMain.Location = New System.Drawing.Point(6, 6)
        Me.TlpMain.Name = "TlpMain"
        Me.TlpMain.RowCount = 2
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpMain.Size = New System.Drawing.Size(484, 235)
        Me.TlpMain.TabIndex = 0
        '
        'DataGridDevices
        '
        Me.DataGridDevices.AllowUserToAddRows = False
        Me.DataGridDevices.AllowUserToDeleteRows = False
        Me.DataGridDevices.AutoGenerateColumns = False
        Me.DataGridDevices.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.DataGridDevices.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridDevices.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DataGridDevices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridDevices.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridDevices.ColumnHeadersHeight = 32
        Me.DataGridDevices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridDevices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnID, Me.ColumnImage, Me.ColumnPin, Me.ColumnName, Me.ColumnIP, Me.ColumnStatus, Me.ColumnUm})
        Me.DataGridDevices.DataSource = Me.DevicesBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridDevices.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridDevices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridDevices.EnableHeadersVisualStyles = False
        Me.DataGridDevices.GridColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.DataGridDevices.Location = New System.Drawing.Point(2, 41)
        Me.DataGridDevices.Margin = New System.Windows.Forms.Padding(2, 5, 2, 2)
        Me.DataGridDevices.MultiSelect = False
        Me.DataGridDevices.Name = "DataGridDevices"
        Me.DataGridDevices.ReadOnly = True
        Me.DataGridDevices.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(121, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridDevices.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridDevices.RowHeadersVisible = False
        Me.DataGridDevices.RowHeadersWidth = 32
        Me.DataGridDevices.RowTemplate.Height = 32
        Me.DataGridDevices.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridDevices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridDevices.Size = New System.Drawing.Size(480, 192)
        Me.DataGridDevices.TabIndex = 6
        '
        'ColumnID
        '
        Me.ColumnID.DataPropertyName = "ID"
        Me.ColumnID.Frozen = True
        Me.ColumnID.HeaderText = "ID"
        Me.ColumnID.MinimumWidth = 10
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        Me.ColumnID.Visible = False
        Me.ColumnID.Width = 200
        '
        'ColumnImage
        '
        Me.ColumnImage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = CType(resources.GetObject("DataGridViewCellStyle2.NullValue"), Object)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ColumnImage.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnImage.Frozen = True
        Me.ColumnImage.HeaderText = "..."
        Me.ColumnImage.Image = CType(resources.GetObject("ColumnImage.Image"), System.Drawing.Image)
        Me.ColumnImage.MinimumWidth = 10
        Me.ColumnImage.Name = "ColumnImage"
        Me.ColumnImage.ReadOnly = True
        Me.ColumnImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnImage.Width = 32
        '
        'ColumnPin
        '
        Me.ColumnPin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = CType(resources.GetObject("DataGridViewCellStyle3.NullValue"), Object)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ColumnPin.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnPin.Frozen = True
        Me.ColumnPin.HeaderText = " "
        Me.ColumnPin.Image = CType(resources.GetObject("ColumnPin.Image"), System.Drawing.Image)
        Me.ColumnPin.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.ColumnPin.MinimumWidth = 10
        Me.ColumnPin.Name = "ColumnPin"
        Me.ColumnPin.ReadOnly = True
        Me.ColumnPin.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColumnPin.Width = 16
        '
        'ColumnName
        '
        Me.ColumnName.DataPropertyName = "Name"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnName.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnName.HeaderText = "Bilancia"
        Me.ColumnName.MinimumWidth = 10
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        Me.ColumnName.Width = 75
        '
        'ColumnIP
        '
        Me.ColumnIP.DataPropertyName = "IP"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnIP.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnIP.HeaderText = "Indirizzo"
        Me.ColumnIP.MinimumWidth = 10
        Me.ColumnIP.Name = "ColumnIP"
        Me.ColumnIP.ReadOnly = True
        Me.ColumnIP.Width = 90
        '
        'ColumnStatus
        '
        Me.ColumnStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ColumnStatus.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnStatus.HeaderText = "Stato"
        Me.ColumnStatus.MinimumWidth = 10
        Me.ColumnStatus.Name = "ColumnStatus"
        Me.ColumnStatus.ReadOnly = True
        '
        'ColumnUm
        '
        Me.ColumnUm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnUm.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumnUm.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.ColumnUm.DisplayStyleForCurrentCellOnly = True
        Me.ColumnUm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColumnUm.HeaderText = "UM"
        Me.ColumnUm.MinimumWidth = 10
        Me.ColumnUm.Name = "ColumnUm"
        Me.ColumnUm.ReadOnly = True
        Me.ColumnUm.ToolTipText = "Unità di misura"
        Me.ColumnUm.Width = 30
        '
        'DevicesBindingSource
        '
        Me.DevicesBindingSource.DataMember = "Devices"
        Me.DevicesBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TlpNavigator
        '
        Me.TlpNavigator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpNavigator.ColumnCount = 12
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 6.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 6.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpNavigator.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpNavigator.Controls.Add(Me.BtnClose, 11, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSearch, 9, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnAdd, 4, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator1, 3, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnDelete, 6, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnModify, 5, 0)
        Me.TlpNavigator.Controls.Add(Me.LblNumRecords, 1, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnNext, 2, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnBack, 0, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlConfirmDelete, 7, 0)
        Me.TlpNavigator.Location = New System.Drawing.Point(2, 2)
        Me.TlpNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.TlpNavigator.Name = "TlpNavigator"
        Me.TlpNavigator.RowCount = 1
        Me.TlpNavigator.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpNavigator.Size = New System.Drawing.Size(480, 32)
        Me.TlpNavigator.TabIndex = 15
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.BackgroundImage = CType(resources.GetObject("BtnClose.BackgroundImage"), System.Drawing.Image)
        Me.BtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnClose.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnClose.Location = New System.Drawing.Point(448, 0)
        Me.BtnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(32, 32)
        Me.BtnClose.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.BtnClose, "Chudi interfaccia")
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'PnlSearch
        '
        Me.PnlSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlSearch.BackColor = System.Drawing.Color.DimGray
        Me.PnlSearch.Controls.Add(Me.PnlSearch1)
        Me.PnlSearch.Location = New System.Drawing.Point(327, 2)
        Me.PnlSearch.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlSearch.Name = "PnlSearch"
        Me.PnlSearch.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSearch.Size = New System.Drawing.Size(112, 28)
        Me.PnlSearch.TabIndex = 14
        '
        'PnlSearch1
        '
        Me.PnlSearch1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlSearch1.Controls.Add(Me.PnlCancelIcon)
        Me.PnlSearch1.Controls.Add(Me.PnlSearchIcon)
        Me.PnlSearch1.Controls.Add(Me.TxbSearch)
        Me.PnlSearch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSearch1.Location = New System.Drawing.Point(1, 1)
        Me.PnlSearch1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlSearch1.Name = "PnlSearch1"
        Me.PnlSearch1.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlSearch1.Size = New System.Drawing.Size(110, 26)
        Me.PnlSearch1.TabIndex = 1
        '
        'PnlCancelIcon
        '
        Me.PnlCancelIcon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCancelIcon.BackgroundImage = CType(resources.GetObject("PnlCancelIcon.BackgroundImage"), System.Drawing.Image)
        Me.PnlCancelIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlCancelIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCancelIcon.Location = New System.Drawing.Point(84, 0)
        Me.PnlCancelIcon.Name = "PnlCancelIcon"
        Me.PnlCancelIcon.Size = New System.Drawing.Size(26, 26)
        Me.PnlCancelIcon.TabIndex = 14
        Me.PnlCancelIcon.Visible = False
        '
        'PnlSearchIcon
        '
        Me.PnlSearchIcon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PnlSearchIcon.BackgroundImage = CType(resources.GetObject("PnlSearchIcon.BackgroundImage"), System.Drawing.Image)
        Me.PnlSearchIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlSearchIcon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PnlSearchIcon.Location = New System.Drawing.Point(0, 0)
        Me.PnlSearchIcon.Name = "PnlSearchIcon"
        Me.PnlSearchIcon.Size = New System.Drawing.Size(26, 26)
        Me.PnlSearchIcon.TabIndex = 13
        '
        'TxbSearch
        '
        Me.TxbSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSearch.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.TxbSearch.ForeColor = System.Drawing.Color.DimGray
        Me.TxbSearch.Location = New System.Drawing.Point(6, 4)
        Me.TxbSearch.Name = "TxbSearch"
        Me.TxbSearch.Size = New System.Drawing.Size(78, 19)
        Me.TxbSearch.TabIndex = 0
        '
        'BtnAdd
        '
        Me.BtnAdd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAdd.BackgroundImage = CType(resources.GetObject("BtnAdd.BackgroundImage"), System.Drawing.Image)
        Me.BtnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnAdd.FlatAppearance.BorderSize = 0
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdd.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnAdd.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnAdd.Location = New System.Drawing.Point(128, 0)
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(32, 32)
        Me.BtnAdd.TabIndex = 14
        Me.ToolTip.SetToolTip(Me.BtnAdd, "Aggiungi dispositivo...")
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'PnlSeparator1
        '
        Me.PnlSeparator1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.PnlSeparator1.BackColor = System.Drawing.Color.DimGray
        Me.PnlSeparator1.Location = New System.Drawing.Point(122, 0)
        Me.PnlSeparator1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlSeparator1.Name = "PnlSeparator1"
        Me.PnlSeparator1.Size = New System.Drawing.Size(1, 32)
        Me.PnlSeparator1.TabIndex = 6
        '
        'BtnDelete
        '
        Me.BtnDelete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDelete.BackgroundImage = CType(resources.GetObject("BtnDelete.BackgroundImage"), System.Drawing.Image)
        Me.BtnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDelete.FlatAppearance.BorderSize = 0
        Me.BtnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnDelete.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnDelete.Location = New System.Drawing.Point(192, 0)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(32, 32)
        Me.BtnDelete.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.BtnDelete, "Elimina dispositivo...")
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnModify
        '
        Me.BtnModify.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnModify.BackgroundImage = CType(resources.GetObject("BtnModify.BackgroundImage"), System.Drawing.Image)
        Me.BtnModify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnModify.FlatAppearance.BorderSize = 0
        Me.BtnModify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnModify.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnModify.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnModify.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnModify.Location = New System.Drawing.Point(160, 0)
        Me.BtnModify.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnModify.Name = "BtnModify"
        Me.BtnModify.Size = New System.Drawing.Size(32, 32)
        Me.BtnModify.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.BtnModify, "Modifica dispositivo...")
        Me.BtnModify.UseVisualStyleBackColor = True
        '
        'LblNumRecords
        '
        Me.LblNumRecords.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblNumRecords.AutoEllipsis = True
        Me.LblNumRecords.AutoSize = True
        Me.LblNumRecords.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblNumRecords.ForeColor = System.Drawing.Color.DarkGray
        Me.LblNumRecords.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblNumRecords.Location = New System.Drawing.Point(35, 7)
        Me.LblNumRecords.Name = "LblNumRecords"
        Me.LblNumRecords.Size = New System.Drawing.Size(48, 17)
        Me.LblNumRecords.TabIndex = 5
        Me.LblNumRecords.Text = "1 di 25"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.BackgroundImage = CType(resources.GetObject("BtnNext.BackgroundImage"), System.Drawing.Image)
        Me.BtnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnNext.FlatAppearance.BorderSize = 0
        Me.BtnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNext.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnNext.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnNext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnNext.Location = New System.Drawing.Point(86, 0)
        Me.BtnNext.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(32, 32)
        Me.BtnNext.TabIndex = 5
        Me.ToolTip.SetToolTip(Me.BtnNext, "Successivo")
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.BackgroundImage = CType(resources.GetObject("BtnBack.BackgroundImage"), System.Drawing.Image)
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnBack.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBack.Location = New System.Drawing.Point(0, 0)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(32, 32)
        Me.BtnBack.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.BtnBack, "Precedente")
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'PnlConfirmDelete
        '
        Me.PnlConfirmDelete.BackgroundImage = CType(resources.GetObject("PnlConfirmDelete.BackgroundImage"), System.Drawing.Image)
        Me.PnlConfirmDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PnlConfirmDelete.Controls.Add(Me.BtnConfirmDelete)
        Me.PnlConfirmDelete.Location = New System.Drawing.Point(224, 0)
        Me.PnlConfirmDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlConfirmDelete.Name = "PnlConfirmDelete"
        Me.PnlConfirmDelete.Size = New System.Drawing.Size(94, 32)
        Me.PnlConfirmDelete.TabIndex = 7
        Me.PnlConfirmDelete.Visible = False
        '
        'BtnConfirmDelete
        '
        Me.BtnConfirmDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnConfirmDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.BtnConfirmDelete.FlatAppearance.BorderSize = 0
        Me.BtnConfirmDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnConfirmDelete.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.BtnConfirmDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnConfirmDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnConfirmDelete.Location = New System.Drawing.Point(13, 2)
        Me.BtnConfirmDelete.Name = "BtnConfirmDelete"
        Me.BtnConfirmDelete.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.BtnConfirmDelete.Size = New System.Drawing.Size(78, 28)
        Me.BtnConfirmDelete.TabIndex = 3
        Me.BtnConfirmDelete.Text = "Conferma"
        Me.BtnConfirmDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnConfirmDelete.UseVisualStyleBackColor = False
        '
        'PnlPlayer
        '
        Me.PnlPlayer.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PnlPlayer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PnlPlayer.Controls.Add(Me.PnlPlayerButtons)
        Me.PnlPlayer.Controls.Add(Me.PnlPlayerPin)
        Me.PnlPlayer.Location = New System.Drawing.Point(1, 204)
        Me.PnlPlayer.Name = "PnlPlayer"
        Me.PnlPlayer.Size = New System.Drawing.Size(139, 52)
        Me.PnlPlayer.TabIndex = 1
        Me.PnlPlayer.Visible = False
        '
        'PnlPlayerButtons
        '
        Me.PnlPlayerButtons.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlPlayerButtons.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.PnlPlayerButtons.Controls.Add(Me.PnlPlayerBorder)
        Me.PnlPlayerButtons.Location = New System.Drawing.Point(12, 0)
        Me.PnlPlayerButtons.Name = "PnlPlayerButtons"
        Me.PnlPlayerButtons.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlPlayerButtons.Size = New System.Drawing.Size(127, 52)
        Me.PnlPlayerButtons.TabIndex = 1
        '
        'PnlPlayerBorder
        '
        Me.PnlPlayerBorder.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlPlayerBorder.Controls.Add(Me.TlpPlayer)
        Me.PnlPlayerBorder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPlayerBorder.Location = New System.Drawing.Point(3, 3)
        Me.PnlPlayerBorder.Name = "PnlPlayerBorder"
        Me.PnlPlayerBorder.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPlayerBorder.Size = New System.Drawing.Size(121, 46)
        Me.PnlPlayerBorder.TabIndex = 1
        '
        'TlpPlayer
        '
        Me.TlpPlayer.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TlpPlayer.ColumnCount = 3
        Me.TlpPlayer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.0!))
        Me.TlpPlayer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.0!))
        Me.TlpPlayer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.0!))
        Me.TlpPlayer.Controls.Add(Me.BtnStop, 2, 0)
        Me.TlpPlayer.Controls.Add(Me.BtnPause, 1, 0)
        Me.TlpPlayer.Controls.Add(Me.BtnPlay, 0, 0)
        Me.TlpPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpPlayer.Location = New System.Drawing.Point(1, 1)
        Me.TlpPlayer.Name = "TlpPlayer"
        Me.TlpPlayer.RowCount = 1
        Me.TlpPlayer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpPlayer.Size = New System.Drawing.Size(119, 44)
        Me.TlpPlayer.TabIndex = 1
        '
        'BtnStop
        '
        Me.BtnStop.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.BtnStop.BackgroundImage = CType(resources.GetObject("BtnStop.BackgroundImage"), System.Drawing.Image)
        Me.BtnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnStop.FlatAppearance.BorderSize = 0
        Me.BtnStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnStop.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnStop.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnStop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnStop.Location = New System.Drawing.Point(80, 6)
        Me.BtnStop.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(32, 32)
        Me.BtnStop.TabIndex = 8
        Me.ToolTip.SetToolTip(Me.BtnStop, "Disattiva")
        Me.BtnStop.UseVisualStyleBackColor = False
        '
        'BtnPause
        '
        Me.BtnPause.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnPause.BackgroundImage = CType(resources.GetObject("BtnPause.BackgroundImage"), System.Drawing.Image)
        Me.BtnPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnPause.FlatAppearance.BorderSize = 0
        Me.BtnPause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPause.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPause.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPause.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnPause.Location = New System.Drawing.Point(43, 6)
        Me.BtnPause.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(32, 32)
        Me.BtnPause.TabIndex = 7
        Me.ToolTip.SetToolTip(Me.BtnPause, "Pausa")
        Me.BtnPause.UseVisualStyleBackColor = False
        '
        'BtnPlay
        '
        Me.BtnPlay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnPlay.BackgroundImage = CType(resources.GetObject("BtnPlay.BackgroundImage"), System.Drawing.Image)
        Me.BtnPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnPlay.FlatAppearance.BorderSize = 0
        Me.BtnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPlay.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnPlay.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPlay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnPlay.Location = New System.Drawing.Point(6, 6)
        Me.BtnPlay.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnPlay.Name = "BtnPlay"
        Me.BtnPlay.Size = New System.Drawing.Size(32, 32)
        Me.BtnPlay.TabIndex = 6
        Me.ToolTip.SetToolTip(Me.BtnPlay, "Attiva")
        Me.BtnPlay.UseVisualStyleBackColor = False
        '
        'PnlPlayerPin
        '
        Me.PnlPlayerPin.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlPlayerPin.BackgroundImage = CType(resources.GetObject("PnlPlayerPin.BackgroundImage"), System.Drawing.Image)
        Me.PnlPlayerPin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PnlPlayerPin.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlPlayerPin.Location = New System.Drawing.Point(0, 0)
        Me.PnlPlayerPin.Name = "PnlPlayerPin"
        Me.PnlPlayerPin.Size = New System.Drawing.Size(12, 52)
        Me.PnlPlayerPin.TabIndex = 1
        '
        'IconBar
        '
        Me.IconBar.ContextMenuStrip = Me.ApplicationContextMenu
        Me.IconBar.Icon = CType(resources.GetObject("IconBar.Icon"), System.Drawing.Icon)
        Me.IconBar.Text = "Ixdezo PC Recorder"
        Me.IconBar.Visible = True
        '
        'ApplicationContextMenu
        '
        Me.ApplicationContextMenu.BackColor = System.Drawing.Color.White
        Me.ApplicationContextMenu.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ApplicationContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuTitle, ToolStripSeparator1, Me.ContextMenuShowForm, Me.ContextMenuLanguage, Me.ContextMenuOPCRService, Me.ContextMenuEnableMessages, Me.ContextMenuTopMost, Me.ContextMenuDatabase, ToolStripSeparator2, Me.ContextMenuAbout, ToolStripSeparator3, Me.ContextMenuExit})
        Me.ApplicationContextMenu.Name = "IconBarContextMenu"
        Me.ApplicationContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ApplicationContextMenu.ShowCheckMargin = True
        Me.ApplicationContextMenu.ShowImageMargin = False
        Me.ApplicationContextMenu.Size = New System.Drawing.Size(224, 220)
        '
        'ContextMenuTitle
        '
        Me.ContextMenuTitle.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuTitle.ForeColor = System.Drawing.Color.Teal
        Me.ContextMenuTitle.Name = "ContextMenuTitle"
        Me.ContextMenuTitle.ShowShortcutKeys = False
        Me.ContextMenuTitle.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuTitle.Text = "Ixdezo PC Recorder"
        '
        'ContextMenuShowForm
        '
        Me.ContextMenuShowForm.Name = "ContextMenuShowForm"
        Me.ContextMenuShowForm.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuShowForm.Text = "Mostra interfaccia"
        '
        'ContextMenuLanguage
        '
        Me.ContextMenuLanguage.DropDown = Me.LanguageContextMenu
        Me.ContextMenuLanguage.Name = "ContextMenuLanguage"
        Me.ContextMenuLanguage.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuLanguage.Text = "Imposta lingua"
        '
        'LanguageContextMenu
        '
        Me.LanguageContextMenu.BackColor = System.Drawing.Color.White
        Me.LanguageContextMenu.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.LanguageContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.LanguageContextMenu.Name = "IconBarContextMenu"
        Me.LanguageContextMenu.OwnerItem = Me.ContextMenuLanguage
        Me.LanguageContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.LanguageContextMenu.ShowCheckMargin = True
        Me.LanguageContextMenu.ShowImageMargin = False
        Me.LanguageContextMenu.Size = New System.Drawing.Size(114, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripMenuItem1.Text = "Italiano"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripMenuItem2.Text = "Inglese"
        '
        'ContextMenuOPCRService
        '
        Me.ContextMenuOPCRService.DropDown = Me.OPCRServiceContextMenu
        Me.ContextMenuOPCRService.Name = "ContextMenuOPCRService"
        Me.ContextMenuOPCRService.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuOPCRService.Text = "Gestione servizio"
        '
        'OPCRServiceContextMenu
        '
        Me.OPCRServiceContextMenu.BackColor = System.Drawing.Color.White
        Me.OPCRServiceContextMenu.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.OPCRServiceContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuServiceStatus, Me.ContextMenuServiceRestart, Me.ToolStripSeparator4, Me.ContextMenuAutorun})
        Me.OPCRServiceContextMenu.Name = "IconBarContextMenu"
        Me.OPCRServiceContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OPCRServiceContextMenu.ShowCheckMargin = True
        Me.OPCRServiceContextMenu.ShowImageMargin = False
        Me.OPCRServiceContextMenu.Size = New System.Drawing.Size(169, 76)
        '
        'ContextMenuServiceStatus
        '
        Me.ContextMenuServiceStatus.Name = "ContextMenuServiceStatus"
        Me.ContextMenuServiceStatus.Size = New System.Drawing.Size(168, 22)
        Me.ContextMenuServiceStatus.Text = "Arresta il servizio"
        '
        'ContextMenuServiceRestart
        '
        Me.ContextMenuServiceRestart.Name = "ContextMenuServiceRestart"
        Me.ContextMenuServiceRestart.Size = New System.Drawing.Size(168, 22)
        Me.ContextMenuServiceRestart.Text = "Riavvia il servizio"
        '
        'ContextMenuEnableMessages
        '
        Me.ContextMenuEnableMessages.Name = "ContextMenuEnableMessages"
        Me.ContextMenuEnableMessages.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuEnableMessages.Text = "Consenti notifiche"
        '
        'ContextMenuTopMost
        '
        Me.ContextMenuTopMost.Name = "ContextMenuTopMost"
        Me.ContextMenuTopMost.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuTopMost.Text = "Sempre in primo piano"
        '
        'ContextMenuDatabase
        '
        Me.ContextMenuDatabase.Name = "ContextMenuDatabase"
        Me.ContextMenuDatabase.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuDatabase.Text = "Impostazioni archiviazione..."
        '
        'ContextMenuAbout
        '
        Me.ContextMenuAbout.Name = "ContextMenuAbout"
        Me.ContextMenuAbout.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuAbout.Text = "Informazioni su..."
        '
        'ContextMenuExit
        '
        Me.ContextMenuExit.Name = "ContextMenuExit"
        Me.ContextMenuExit.Size = New System.Drawing.Size(223, 22)
        Me.ContextMenuExit.Text = "Esci..."
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.NullValue = CType(resources.GetObject("DataGridViewCellStyle10.NullValue"), Object)
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewImageColumn1.HeaderText = "..."
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.BtnStop
        Me.DataGridViewImageColumn1.MinimumWidth = 10
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.Width = 32
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.NullValue = CType(resources.GetObject("DataGridViewCellStyle11.NullValue"), Object)
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewImageColumn2.HeaderText = " "
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.DataGridViewImageColumn2.MinimumWidth = 10
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn2.Width = 16
        '
        'OPCRServiceController
        '
        Me.OPCRServiceController.ServiceName = "OPCR Service"
        '
        'DevicesTableAdapter
        '
        Me.DevicesTableAdapter.ClearBeforeFill = True
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'ConnectionsBindingSource
        '
        Me.ConnectionsBindingSource.DataMember = "Connections"
        Me.ConnectionsBindingSource.DataSource = Me.DataSetMain
        '
        'ConnectionsTableAdapter
        '
        Me.ConnectionsTableAdapter.ClearBeforeFill = True
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(165, 6)
        '
        'ContextMenuAutorun
        '
        Me.ContextMenuAutorun.Name = "ContextMenuAutorun"
        Me.ContextMenuAutorun.Size = New System.Drawing.Size(168, 22)
        Me.ContextMenuAutorun.Text = "Avvio automatico"
        '
        'FormMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(510, 261)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlPlayer)
        Me.Controls.Add(Me.PnlBorder)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ixdezo PC Recorder"
        Me.TopMost = True
        Me.PnlBorder.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        CType(Me.DataGridDevices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevicesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpNavigator.ResumeLayout(False)
        Me.TlpNavigator.PerformLayout()
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlConfirmDelete.ResumeLayout(False)
        Me.PnlPlayer.ResumeLayout(False)
        Me.PnlPlayerButtons.ResumeLayout(False)
        Me.PnlPlayerBorder.ResumeLayout(False)
        Me.TlpPlayer.ResumeLayout(False)
        Me.ApplicationContextMenu.ResumeLayout(False)
        Me.LanguageContextMenu.ResumeLayout(False)
        Me.OPCRServiceContextMenu.ResumeLayout(False)
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerApplication As System.Windows.Forms.Timer
    Friend WithEvents DevicesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetMain As DataSetMain
    Friend WithEvents DevicesTableAdapter As DataSetMainTableAdapters.DevicesTableAdapter
    Friend WithEvents TransactionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TransactionsTableAdapter As DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents PnlBorder As System.Windows.Forms.Panel
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpNavigator As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlSearch As System.Windows.Forms.Panel
    Friend WithEvents PnlSearch1 As System.Windows.Forms.Panel
    Friend WithEvents PnlSearchIcon As System.Windows.Forms.Panel
    Friend WithEvents TxbSearch As System.Windows.Forms.TextBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents PnlSeparator1 As System.Windows.Forms.Panel
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnModify As System.Windows.Forms.Button
    Friend WithEvents LblNumRecords As System.Windows.Forms.Label
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents PnlConfirmDelete As System.Windows.Forms.Panel
    Friend WithEvents BtnConfirmDelete As System.Windows.Forms.Button
    Friend WithEvents IconBar As System.Windows.Forms.NotifyIcon
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridDevices As System.Windows.Forms.DataGridView
    Friend WithEvents PnlPlayer As System.Windows.Forms.Panel
    Friend WithEvents TlpPlayer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents BtnPause As System.Windows.Forms.Button
    Friend WithEvents BtnPlay As System.Windows.Forms.Button
    Friend WithEvents PnlPlayerPin As System.Windows.Forms.Panel
    Friend WithEvents PnlPlayerButtons As System.Windows.Forms.Panel
    Friend WithEvents PnlPlayerBorder As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ApplicationContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PnlCancelIcon As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuTopMost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuShowForm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuEnableMessages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ConnectionsTableAdapter As OPCR_Manager.DataSetMainTableAdapters.ConnectionsTableAdapter
    Friend WithEvents OPCRServiceController As System.ServiceProcess.ServiceController
    Friend WithEvents ColumnID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnImage As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColumnPin As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnUm As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ContextMenuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPCRServiceContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuServiceStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuServiceRestart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuOPCRService As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuAutorun As System.Windows.Forms.ToolStripMenuItem

End Class
