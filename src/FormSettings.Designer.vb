<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettings
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSettings))
        Me.PnlDatabase = New System.Windows.Forms.Panel()
        Me.PnlDatabaseBackground = New System.Windows.Forms.Panel()
        Me.TxbDatabase = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.CmbServer = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ChbRemoteDatabase = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlUser = New System.Windows.Forms.Panel()
        Me.PnlUserBackground = New System.Windows.Forms.Panel()
        Me.TxbUser = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PnlPassword = New System.Windows.Forms.Panel()
        Me.PnlPasswordBackground = New System.Windows.Forms.Panel()
        Me.TxbPassword = New System.Windows.Forms.TextBox()
        Me.PnlRemoteDatabase = New System.Windows.Forms.Panel()
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpSnapshots = New System.Windows.Forms.TableLayoutPanel()
        Me.ChbSnapshots = New System.Windows.Forms.CheckBox()
        Me.PnlSnapshotIcon = New System.Windows.Forms.Panel()
        Me.PnlExportToFile = New System.Windows.Forms.Panel()
        Me.PnlExportDirectory = New System.Windows.Forms.Panel()
        Me.PnlExportDirectoryBackground = New System.Windows.Forms.Panel()
        Me.TxbExportDirectory = New System.Windows.Forms.TextBox()
        Me.BtnExportDirectory = New System.Windows.Forms.Button()
        Me.CmbDelimiter = New System.Windows.Forms.ComboBox()
        Me.ChbOverwrite = New System.Windows.Forms.CheckBox()
        Me.CmbExtension = New System.Windows.Forms.ComboBox()
        Me.CmbFileNameMode = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PnlSeparator2 = New System.Windows.Forms.Panel()
        Me.ChbExportToFile = New System.Windows.Forms.CheckBox()
        Me.CmbCurrentSeparator = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblWait = New System.Windows.Forms.Label()
        Me.PnlDatabase.SuspendLayout()
        Me.PnlDatabaseBackground.SuspendLayout()
        Me.PnlUser.SuspendLayout()
        Me.PnlUserBackground.SuspendLayout()
        Me.PnlPassword.SuspendLayout()
        Me.PnlPasswordBackground.SuspendLayout()
        Me.PnlRemoteDatabase.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpSnapshots.SuspendLayout()
        Me.PnlExportToFile.SuspendLayout()
        Me.PnlExportDirectory.SuspendLayout()
        Me.PnlExportDirectoryBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlDatabase
        '
        Me.PnlDatabase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlDatabase.BackColor = System.Drawing.Color.DimGray
        Me.PnlDatabase.Controls.Add(Me.PnlDatabaseBackground)
        Me.PnlDatabase.Location = New System.Drawing.Point(213, 22)
        Me.PnlDatabase.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlDatabase.Name = "PnlDatabase"
        Me.PnlDatabase.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlDatabase.Size = New System.Drawing.Size(175, 26)
        Me.PnlDatabase.TabIndex = 15
        '
        'PnlDatabaseBackground
        '
        Me.PnlDatabaseBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlDatabaseBackground.Controls.Add(Me.TxbDatabase)
        Me.PnlDatabaseBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDatabaseBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlDatabaseBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlDatabaseBackground.Name = "PnlDatabaseBackground"
        Me.PnlDatabaseBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlDatabaseBackground.Size = New System.Drawing.Size(173, 24)
        Me.PnlDatabaseBackground.TabIndex = 1
        '
        'TxbDatabase
        '
        Me.TxbDatabase.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbDatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbDatabase.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbDatabase.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbDatabase.ForeColor = System.Drawing.Color.White
        Me.TxbDatabase.Location = New System.Drawing.Point(4, 3)
        Me.TxbDatabase.Name = "TxbDatabase"
        Me.TxbDatabase.Size = New System.Drawing.Size(165, 18)
        Me.TxbDatabase.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoEllipsis = True
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnOk.Location = New System.Drawing.Point(308, 363)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 28)
        Me.BtnOk.TabIndex = 20
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoEllipsis = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancel.Location = New System.Drawing.Point(213, 363)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtnCancel.TabIndex = 21
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'CmbServer
        '
        Me.CmbServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbServer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbServer.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbServer.ForeColor = System.Drawing.Color.White
        Me.CmbServer.FormattingEnabled = True
        Me.CmbServer.Location = New System.Drawing.Point(19, 22)
        Me.CmbServer.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbServer.MaxDropDownItems = 5
        Me.CmbServer.Name = "CmbServer"
        Me.CmbServer.Size = New System.Drawing.Size(175, 25)
        Me.CmbServer.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 14)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Server:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(212, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Database:"
        '
        'ChbRemoteDatabase
        '
        Me.ChbRemoteDatabase.AutoSize = True
        Me.ChbRemoteDatabase.Location = New System.Drawing.Point(19, 17)
        Me.ChbRemoteDatabase.Name = "ChbRemoteDatabase"
        Me.ChbRemoteDatabase.Size = New System.Drawing.Size(331, 18)
        Me.ChbRemoteDatabase.TabIndex = 25
        Me.ChbRemoteDatabase.Text = "Utilizza database Microsoft SQL Server condiviso"
        Me.ChbRemoteDatabase.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 14)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "User:"
        '
        'PnlUser
        '
        Me.PnlUser.BackColor = System.Drawing.Color.DimGray
        Me.PnlUser.Controls.Add(Me.PnlUserBackground)
        Me.PnlUser.Location = New System.Drawing.Point(19, 76)
        Me.PnlUser.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlUser.Name = "PnlUser"
        Me.PnlUser.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlUser.Size = New System.Drawing.Size(175, 26)
        Me.PnlUser.TabIndex = 26
        '
        'PnlUserBackground
        '
        Me.PnlUserBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlUserBackground.Controls.Add(Me.TxbUser)
        Me.PnlUserBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlUserBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlUserBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlUserBackground.Name = "PnlUserBackground"
        Me.PnlUserBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlUserBackground.Size = New System.Drawing.Size(173, 24)
        Me.PnlUserBackground.TabIndex = 1
        '
        'TxbUser
        '
        Me.TxbUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbUser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbUser.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbUser.ForeColor = System.Drawing.Color.White
        Me.TxbUser.Location = New System.Drawing.Point(4, 3)
        Me.TxbUser.Name = "TxbUser"
        Me.TxbUser.Size = New System.Drawing.Size(165, 18)
        Me.TxbUser.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(212, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 14)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Password:"
        '
        'PnlPassword
        '
        Me.PnlPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlPassword.BackColor = System.Drawing.Color.DimGray
        Me.PnlPassword.Controls.Add(Me.PnlPasswordBackground)
        Me.PnlPassword.Location = New System.Drawing.Point(213, 76)
        Me.PnlPassword.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlPassword.Name = "PnlPassword"
        Me.PnlPassword.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPassword.Size = New System.Drawing.Size(175, 26)
        Me.PnlPassword.TabIndex = 28
        '
        'PnlPasswordBackground
        '
        Me.PnlPasswordBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlPasswordBackground.Controls.Add(Me.TxbPassword)
        Me.PnlPasswordBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPasswordBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlPasswordBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlPasswordBackground.Name = "PnlPasswordBackground"
        Me.PnlPasswordBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlPasswordBackground.Size = New System.Drawing.Size(173, 24)
        Me.PnlPasswordBackground.TabIndex = 1
        '
        'TxbPassword
        '
        Me.TxbPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbPassword.ForeColor = System.Drawing.Color.White
        Me.TxbPassword.Location = New System.Drawing.Point(4, 3)
        Me.TxbPassword.Name = "TxbPassword"
        Me.TxbPassword.Size = New System.Drawing.Size(165, 18)
        Me.TxbPassword.TabIndex = 0
        Me.TxbPassword.UseSystemPasswordChar = True
        '
        'PnlRemoteDatabase
        '
        Me.PnlRemoteDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlSeparator1)
        Me.PnlRemoteDatabase.Controls.Add(Me.CmbServer)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlDatabase)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label4)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label1)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlPassword)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label2)
        Me.PnlRemoteDatabase.Controls.Add(Me.Label3)
        Me.PnlRemoteDatabase.Controls.Add(Me.PnlUser)
        Me.PnlRemoteDatabase.Location = New System.Drawing.Point(0, 41)
        Me.PnlRemoteDatabase.Name = "PnlRemoteDatabase"
        Me.PnlRemoteDatabase.Size = New System.Drawing.Size(407, 120)
        Me.PnlRemoteDatabase.TabIndex = 30
        Me.PnlRemoteDatabase.Visible = False
        '
        'PnlSeparator1
        '
        Me.PnlSeparator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlSeparator1.BackColor = System.Drawing.Color.DimGray
        Me.PnlSeparator1.Location = New System.Drawing.Point(19, 115)
        Me.PnlSeparator1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlSeparator1.Name = "PnlSeparator1"
        Me.PnlSeparator1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSeparator1.Size = New System.Drawing.Size(369, 1)
        Me.PnlSeparator1.TabIndex = 37
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.TlpSnapshots)
        Me.PnlMain.Controls.Add(Me.PnlExportToFile)
        Me.PnlMain.Controls.Add(Me.ChbExportToFile)
        Me.PnlMain.Controls.Add(Me.CmbCurrentSeparator)
        Me.PnlMain.Controls.Add(Me.Label5)
        Me.PnlMain.Controls.Add(Me.LblWait)
        Me.PnlMain.Controls.Add(Me.PnlRemoteDatabase)
        Me.PnlMain.Controls.Add(Me.BtnOk)
        Me.PnlMain.Controls.Add(Me.ChbRemoteDatabase)
        Me.PnlMain.Controls.Add(Me.BtnCancel)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(407, 408)
        Me.PnlMain.TabIndex = 0
        '
        'TlpSnapshots
        '
        Me.TlpSnapshots.ColumnCount = 2
        Me.TlpSnapshots.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpSnapshots.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSnapshots.Controls.Add(Me.ChbSnapshots, 0, 0)
        Me.TlpSnapshots.Controls.Add(Me.PnlSnapshotIcon, 1, 0)
        Me.TlpSnapshots.Location = New System.Drawing.Point(17, 309)
        Me.TlpSnapshots.Name = "TlpSnapshots"
        Me.TlpSnapshots.RowCount = 1
        Me.TlpSnapshots.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpSnapshots.Size = New System.Drawing.Size(380, 28)
        Me.TlpSnapshots.TabIndex = 48
        '
        'ChbSnapshots
        '
        Me.ChbSnapshots.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ChbSnapshots.AutoSize = True
        Me.ChbSnapshots.Location = New System.Drawing.Point(3, 5)
        Me.ChbSnapshots.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.ChbSnapshots.Name = "ChbSnapshots"
        Me.ChbSnapshots.Size = New System.Drawing.Size(327, 18)
        Me.ChbSnapshots.TabIndex = 47
        Me.ChbSnapshots.Text = "Abilita l'acquisizione di istantanee con la pesata"
        Me.ChbSnapshots.UseVisualStyleBackColor = True
        '
        'PnlSnapshotIcon
        '
        Me.PnlSnapshotIcon.BackgroundImage = CType(resources.GetObject("PnlSnapshotIcon.BackgroundImage"), System.Drawing.Image)
        Me.PnlSnapshotIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlSnapshotIcon.Location = New System.Drawing.Point(330, 0)
        Me.PnlSnapshotIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlSnapshotIcon.Name = "PnlSnapshotIcon"
        Me.PnlSnapshotIcon.Size = New System.Drawing.Size(22, 22)
        Me.PnlSnapshotIcon.TabIndex = 48
        '
        'PnlExportToFile
        '
        Me.PnlExportToFile.Controls.Add(Me.PnlExportDirectory)
        Me.PnlExportToFile.Controls.Add(Me.BtnExportDirectory)
        Me.PnlExportToFile.Controls.Add(Me.CmbDelimiter)
        Me.PnlExportToFile.Controls.Add(Me.ChbOverwrite)
        Me.PnlExportToFile.Controls.Add(Me.CmbExtension)
        Me.PnlExportToFile.Controls.Add(Me.CmbFileNameMode)
        Me.PnlExportToFile.Controls.Add(Me.Label8)
        Me.PnlExportToFile.Controls.Add(Me.Label6)
        Me.PnlExportToFile.Controls.Add(Me.Label7)
        Me.PnlExportToFile.Controls.Add(Me.PnlSeparator2)
        Me.PnlExportToFile.Location = New System.Drawing.Point(0, 185)
        Me.PnlExportToFile.Name = "PnlExportToFile"
        Me.PnlExportToFile.Size = New System.Drawing.Size(407, 120)
        Me.PnlExportToFile.TabIndex = 46
        '
        'PnlExportDirectory
        '
        Me.PnlExportDirectory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlExportDirectory.BackColor = System.Drawing.Color.DimGray
        Me.PnlExportDirectory.Controls.Add(Me.PnlExportDirectoryBackground)
        Me.PnlExportDirectory.Location = New System.Drawing.Point(19, 1)
        Me.PnlExportDirectory.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlExportDirectory.Name = "PnlExportDirectory"
        Me.PnlExportDirectory.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlExportDirectory.Size = New System.Drawing.Size(338, 26)
        Me.PnlExportDirectory.TabIndex = 35
        '
        'PnlExportDirectoryBackground
        '
        Me.PnlExportDirectoryBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlExportDirectoryBackground.Controls.Add(Me.TxbExportDirectory)
        Me.PnlExportDirectoryBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlExportDirectoryBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlExportDirectoryBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlExportDirectoryBackground.Name = "PnlExportDirectoryBackground"
        Me.PnlExportDirectoryBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlExportDirectoryBackground.Size = New System.Drawing.Size(336, 24)
        Me.PnlExportDirectoryBackground.TabIndex = 1
        '
        'TxbExportDirectory
        '
        Me.TxbExportDirectory.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbExportDirectory.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbExportDirectory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbExportDirectory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.TxbExportDirectory.ForeColor = System.Drawing.Color.White
        Me.TxbExportDirectory.Location = New System.Drawing.Point(4, 3)
        Me.TxbExportDirectory.Name = "TxbExportDirectory"
        Me.TxbExportDirectory.Size = New System.Drawing.Size(328, 18)
        Me.TxbExportDirectory.TabIndex = 0
        '
        'BtnExportDirectory
        '
        Me.BtnExportDirectory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExportDirectory.AutoEllipsis = True
        Me.BtnExportDirectory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExportDirectory.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnExportDirectory.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnExportDirectory.Location = New System.Drawing.Point(362, 1)
        Me.BtnExportDirectory.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExportDirectory.Name = "BtnExportDirectory"
        Me.BtnExportDirectory.Size = New System.Drawing.Size(26, 26)
        Me.BtnExportDirectory.TabIndex = 36
        Me.BtnExportDirectory.Text = "Seleziona cartella..."
        Me.BtnExportDirectory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnExportDirectory.UseVisualStyleBackColor = True
        '
        'CmbDelimiter
        '
        Me.CmbDelimiter.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbDelimiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbDelimiter.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbDelimiter.ForeColor = System.Drawing.Color.White
        Me.CmbDelimiter.FormattingEnabled = True
        Me.CmbDelimiter.Items.AddRange(New Object() {"Spazio", "Virgola", "Tabulazione", "Punto virgola"})
        Me.CmbDelimiter.Location = New System.Drawing.Point(308, 54)
        Me.CmbDelimiter.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbDelimiter.MaxDropDownItems = 5
        Me.CmbDelimiter.Name = "CmbDelimiter"
        Me.CmbDelimiter.Size = New System.Drawing.Size(80, 25)
        Me.CmbDelimiter.TabIndex = 44
        '
        'ChbOverwrite
        '
        Me.ChbOverwrite.AutoSize = True
        Me.ChbOverwrite.Location = New System.Drawing.Point(20, 90)
        Me.ChbOverwrite.Name = "ChbOverwrite"
        Me.ChbOverwrite.Size = New System.Drawing.Size(340, 18)
        Me.ChbOverwrite.TabIndex = 38
        Me.ChbOverwrite.Text = "Sovrascrivi file con lo stesso nome ad ogni pesata"
        Me.ChbOverwrite.UseVisualStyleBackColor = True
        '
        'CmbExtension
        '
        Me.CmbExtension.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbExtension.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbExtension.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbExtension.ForeColor = System.Drawing.Color.White
        Me.CmbExtension.FormattingEnabled = True
        Me.CmbExtension.Items.AddRange(New Object() {"*.CSV", "*.TXT", "*.DAT"})
        Me.CmbExtension.Location = New System.Drawing.Point(213, 54)
        Me.CmbExtension.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbExtension.MaxDropDownItems = 5
        Me.CmbExtension.Name = "CmbExtension"
        Me.CmbExtension.Size = New System.Drawing.Size(80, 25)
        Me.CmbExtension.TabIndex = 43
        '
        'CmbFileNameMode
        '
        Me.CmbFileNameMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbFileNameMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbFileNameMode.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbFileNameMode.ForeColor = System.Drawing.Color.White
        Me.CmbFileNameMode.FormattingEnabled = True
        Me.CmbFileNameMode.Items.AddRange(New Object() {"Generico (WEIGHTS)", "Data (gg-MM-aaaa)", "Server", "Server + Data", "Dispositivo", "Dispositivo + Data", "Codice 1", "Codice 1 + Data", "Codice 2", "Codice 2 + Data", "Codice 3", "Codice 3 " & _
                    "+ Data", "Codice 4", "Codice 4 + Data", "Codice 5", "Codice 5 + Data", "Codice 6", "Codice 6 + Data", "Codice 7", "Codice 7 + Data", "Codice 8", "Codice 8 + Data", "Progressivo", "Progressivo + Data"})
        Me.CmbFileNameMode.Location = New System.Drawing.Point(19, 54)
        Me.CmbFileNameMode.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbFileNameMode.MaxDropDownItems = 5
        Me.CmbFileNameMode.Name = "CmbFileNameMode"
        Me.CmbFileNameMode.Size = New System.Drawing.Size(175, 25)
        Me.CmbFileNameMode.TabIndex = 39
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(306, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 14)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Delimita con:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 14)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Ridenominazione file:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(211, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 14)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Estensione:"
        '
        'PnlSeparator2
        '
        Me.PnlSeparator2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlSeparator2.BackColor = System.Drawing.Color.DimGray
        Me.PnlSeparator2.Location = New System.Drawing.Point(19, 115)
        Me.PnlSeparator2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlSeparator2.Name = "PnlSeparator2"
        Me.PnlSeparator2.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSeparator2.Size = New System.Drawing.Size(369, 1)
        Me.PnlSeparator2.TabIndex = 45
        '
        'ChbExportToFile
        '
        Me.ChbExportToFile.AutoSize = True
        Me.ChbExportToFile.Location = New System.Drawing.Point(19, 165)
        Me.ChbExportToFile.Name = "ChbExportToFile"
        Me.ChbExportToFile.Size = New System.Drawing.Size(310, 18)
        Me.ChbExportToFile.TabIndex = 34
        Me.ChbExportToFile.Text = "Esporta direttamente file in questo percorso:"
        Me.ChbExportToFile.UseVisualStyleBackColor = True
        '
        'CmbCurrentSeparator
        '
        Me.CmbCurrentSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmbCurrentSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbCurrentSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCurrentSeparator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbCurrentSeparator.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.CmbCurrentSeparator.ForeColor = System.Drawing.Color.White
        Me.CmbCurrentSeparator.FormattingEnabled = True
        Me.CmbCurrentSeparator.Items.AddRange(New Object() {"Virgola "" , """, "Punto  "" . """})
        Me.CmbCurrentSeparator.Location = New System.Drawing.Point(19, 365)
        Me.CmbCurrentSeparator.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbCurrentSeparator.MaxDropDownItems = 5
        Me.CmbCurrentSeparator.Name = "CmbCurrentSeparator"
        Me.CmbCurrentSeparator.Size = New System.Drawing.Size(175, 25)
        Me.CmbCurrentSeparator.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 345)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 14)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Separatore decimale:"
        '
        'LblWait
        '
        Me.LblWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblWait.Location = New System.Drawing.Point(19, 13)
        Me.LblWait.Name = "LblWait"
        Me.LblWait.Size = New System.Drawing.Size(369, 24)
        Me.LblWait.TabIndex = 31
        Me.LblWait.Text = "Attendere..."
        Me.LblWait.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormSettings
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(409, 410)
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Impostazioni archiviazione"
        Me.TopMost = True
        Me.PnlDatabase.ResumeLayout(False)
        Me.PnlDatabaseBackground.ResumeLayout(False)
        Me.PnlDatabaseBackground.PerformLayout()
        Me.PnlUser.ResumeLayout(False)
        Me.PnlUserBackground.ResumeLayout(False)
        Me.PnlUserBackground.PerformLayout()
        Me.PnlPassword.ResumeLayout(False)
        Me.PnlPasswordBackground.ResumeLayout(False)
        Me.PnlPasswordBackground.PerformLayout()
        Me.PnlRemoteDatabase.ResumeLayout(False)
        Me.PnlRemoteDatabase.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.TlpSnapshots.ResumeLayout(False)
        Me.TlpSnapshots.PerformLayout()
        Me.PnlExportToFile.ResumeLayout(False)
        Me.PnlExportToFile.PerformLayout()
        Me.PnlExportDirectory.ResumeLayout(False)
        Me.PnlExportDirectoryBackground.ResumeLayout(False)
        Me.PnlExportDirectoryBackground.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlDatabase As System.Windows.Forms.Panel
    Friend WithEvents PnlDatabaseBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbDatabase As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents CmbServer As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChbRemoteDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlUser As System.Windows.Forms.Panel
    Friend WithEvents PnlUserBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PnlPassword As System.Windows.Forms.Panel
    Friend WithEvents PnlPasswordBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbPassword As System.Windows.Forms.TextBox
    Friend WithEvents PnlRemoteDatabase As System.Windows.Forms.Panel
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents LblWait As System.Windows.Forms.Label
    Friend WithEvents CmbCurrentSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnExportDirectory As System.Windows.Forms.Button
    Friend WithEvents PnlExportDirectory As System.Windows.Forms.Panel
    Friend WithEvents PnlExportDirectoryBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbExportDirectory As System.Windows.Forms.TextBox
    Friend WithEvents ChbExportToFile As System.Windows.Forms.CheckBox
    Friend WithEvents PnlSeparator2 As System.Windows.Forms.Panel
    Friend WithEvents CmbDelimiter As System.Windows.Forms.ComboBox
    Friend WithEvents CmbExtension As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbFileNameMode As System.Windows.Forms.ComboBox
    Friend WithEvents ChbOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents PnlSeparator1 As System.Windows.Forms.Panel
    Friend WithEvents PnlExportToFile As System.Windows.Forms.Panel
    Friend WithEvents ChbSnapshots As System.Windows.Forms.CheckBox
    Friend WithEvents TlpSnapshots As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlSnapshotIcon As System.Windows.Forms.Panel
End Class
