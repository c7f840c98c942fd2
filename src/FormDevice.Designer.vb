<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDevice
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDevice))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlControls = New System.Windows.Forms.Panel()
        Me.BtnSnapshot = New System.Windows.Forms.Button()
        Me.PnlMessage = New System.Windows.Forms.Panel()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.RdbDNS = New System.Windows.Forms.RadioButton()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.RdbIP = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PnlName = New System.Windows.Forms.Panel()
        Me.PnlNameBackground = New System.Windows.Forms.Panel()
        Me.TxbName = New System.Windows.Forms.TextBox()
        Me.PnlIP = New System.Windows.Forms.Panel()
        Me.PnlIPBackground = New System.Windows.Forms.Panel()
        Me.TxbDNS = New System.Windows.Forms.TextBox()
        Me.TxbIP4 = New System.Windows.Forms.TextBox()
        Me.TxbIP3 = New System.Windows.Forms.TextBox()
        Me.TxbIP2 = New System.Windows.Forms.TextBox()
        Me.TxbIP1 = New System.Windows.Forms.TextBox()
        Me.LblBackIP = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.CmbUM = New System.Windows.Forms.ComboBox()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.PnlMain.SuspendLayout()
        Me.PnlControls.SuspendLayout()
        Me.PnlMessage.SuspendLayout()
        Me.PnlName.SuspendLayout()
        Me.PnlNameBackground.SuspendLayout()
        Me.PnlIP.SuspendLayout()
        Me.PnlIPBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.PnlControls)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(348, 214)
        Me.PnlMain.TabIndex = 0
        '
        'PnlControls
        '
        Me.PnlControls.Controls.Add(Me.BtnSnapshot)
        Me.PnlControls.Controls.Add(Me.PnlMessage)
        Me.PnlControls.Controls.Add(Me.RdbDNS)
        Me.PnlControls.Controls.Add(Me.BtnOk)
        Me.PnlControls.Controls.Add(Me.RdbIP)
        Me.PnlControls.Controls.Add(Me.Label1)
        Me.PnlControls.Controls.Add(Me.Label3)
        Me.PnlControls.Controls.Add(Me.PnlName)
        Me.PnlControls.Controls.Add(Me.PnlIP)
        Me.PnlControls.Controls.Add(Me.LblTitle)
        Me.PnlControls.Controls.Add(Me.Label2)
        Me.PnlControls.Controls.Add(Me.PnlSeparator)
        Me.PnlControls.Controls.Add(Me.CmbUM)
        Me.PnlControls.Controls.Add(Me.BtnCancel)
        Me.PnlControls.Location = New System.Drawing.Point(3, 3)
        Me.PnlControls.Name = "PnlControls"
        Me.PnlControls.Size = New System.Drawing.Size(342, 208)
        Me.PnlControls.TabIndex = 10
        '
        'BtnSnapshot
        '
        Me.BtnSnapshot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSnapshot.AutoEllipsis = True
        Me.BtnSnapshot.BackgroundImage = CType(resources.GetObject("BtnSnapshot.BackgroundImage"), System.Drawing.Image)
        Me.BtnSnapshot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BtnSnapshot.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnSnapshot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSnapshot.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.BtnSnapshot.ForeColor = System.Drawing.Color.LightGray
        Me.BtnSnapshot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnSnapshot.Location = New System.Drawing.Point(17, 163)
        Me.BtnSnapshot.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSnapshot.Name = "BtnSnapshot"
        Me.BtnSnapshot.Padding = New System.Windows.Forms.Padding(20, 3, 0, 3)
        Me.BtnSnapshot.Size = New System.Drawing.Size(110, 28)
        Me.BtnSnapshot.TabIndex = 17
        Me.BtnSnapshot.Text = "NESSUNA..."
        Me.BtnSnapshot.UseVisualStyleBackColor = True
        '
        'PnlMessage
        '
        Me.PnlMessage.Controls.Add(Me.BtnBack)
        Me.PnlMessage.Controls.Add(Me.LblMessage)
        Me.PnlMessage.Location = New System.Drawing.Point(9, 35)
        Me.PnlMessage.Name = "PnlMessage"
        Me.PnlMessage.Size = New System.Drawing.Size(324, 120)
        Me.PnlMessage.TabIndex = 8
        Me.PnlMessage.Visible = False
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
        Me.BtnBack.Location = New System.Drawing.Point(8, 8)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(32, 74)
        Me.BtnBack.TabIndex = 14
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessage.AutoEllipsis = True
        Me.LblMessage.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessage.Location = New System.Drawing.Point(47, 15)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(238, 100)
        Me.LblMessage.TabIndex = 13
        Me.LblMessage.Text = "OPS!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L'indirizzo 192.168.2.1 è già stato assegnato ad un alt" & _
            "ro dispositivo."
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RdbDNS
        '
        Me.RdbDNS.AutoSize = True
        Me.RdbDNS.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.RdbDNS.Location = New System.Drawing.Point(274, 96)
        Me.RdbDNS.Name = "RdbDNS"
        Me.RdbDNS.Size = New System.Drawing.Size(50, 17)
        Me.RdbDNS.TabIndex = 16
        Me.RdbDNS.Text = "DNS"
        Me.RdbDNS.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoEllipsis = True
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnOk.Location = New System.Drawing.Point(244, 163)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 28)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'RdbIP
        '
        Me.RdbIP.AutoSize = True
        Me.RdbIP.Checked = True
        Me.RdbIP.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.RdbIP.Location = New System.Drawing.Point(228, 96)
        Me.RdbIP.Name = "RdbIP"
        Me.RdbIP.Size = New System.Drawing.Size(37, 17)
        Me.RdbIP.TabIndex = 15
        Me.RdbIP.TabStop = True
        Me.RdbIP.Text = "IP"
        Me.RdbIP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Descrizione:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(148, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Indirizzo:"
        '
        'PnlName
        '
        Me.PnlName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlName.BackColor = System.Drawing.Color.DimGray
        Me.PnlName.Controls.Add(Me.PnlNameBackground)
        Me.PnlName.Location = New System.Drawing.Point(17, 57)
        Me.PnlName.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlName.Name = "PnlName"
        Me.PnlName.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlName.Size = New System.Drawing.Size(307, 24)
        Me.PnlName.TabIndex = 0
        '
        'PnlNameBackground
        '
        Me.PnlNameBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlNameBackground.Controls.Add(Me.TxbName)
        Me.PnlNameBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlNameBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlNameBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlNameBackground.Name = "PnlNameBackground"
        Me.PnlNameBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlNameBackground.Size = New System.Drawing.Size(305, 22)
        Me.PnlNameBackground.TabIndex = 0
        '
        'TxbName
        '
        Me.TxbName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbName.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbName.ForeColor = System.Drawing.Color.White
        Me.TxbName.Location = New System.Drawing.Point(4, 4)
        Me.TxbName.MaxLength = 50
        Me.TxbName.Name = "TxbName"
        Me.TxbName.Size = New System.Drawing.Size(297, 15)
        Me.TxbName.TabIndex = 0
        Me.TxbName.Text = "Bilancia 1"
        '
        'PnlIP
        '
        Me.PnlIP.BackColor = System.Drawing.Color.DimGray
        Me.PnlIP.Controls.Add(Me.PnlIPBackground)
        Me.PnlIP.Location = New System.Drawing.Point(149, 115)
        Me.PnlIP.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlIP.Name = "PnlIP"
        Me.PnlIP.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlIP.Size = New System.Drawing.Size(175, 25)
        Me.PnlIP.TabIndex = 2
        '
        'PnlIPBackground
        '
        Me.PnlIPBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlIPBackground.Controls.Add(Me.TxbDNS)
        Me.PnlIPBackground.Controls.Add(Me.TxbIP4)
        Me.PnlIPBackground.Controls.Add(Me.TxbIP3)
        Me.PnlIPBackground.Controls.Add(Me.TxbIP2)
        Me.PnlIPBackground.Controls.Add(Me.TxbIP1)
        Me.PnlIPBackground.Controls.Add(Me.LblBackIP)
        Me.PnlIPBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlIPBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlIPBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlIPBackground.Name = "PnlIPBackground"
        Me.PnlIPBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlIPBackground.Size = New System.Drawing.Size(173, 23)
        Me.PnlIPBackground.TabIndex = 2
        '
        'TxbDNS
        '
        Me.TxbDNS.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbDNS.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbDNS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbDNS.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbDNS.ForeColor = System.Drawing.Color.White
        Me.TxbDNS.Location = New System.Drawing.Point(5, 4)
        Me.TxbDNS.MaxLength = 50
        Me.TxbDNS.Name = "TxbDNS"
        Me.TxbDNS.Size = New System.Drawing.Size(159, 15)
        Me.TxbDNS.TabIndex = 9
        Me.TxbDNS.Text = "bilancia.example"
        Me.TxbDNS.Visible = False
        '
        'TxbIP4
        '
        Me.TxbIP4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbIP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbIP4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIP4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIP4.ForeColor = System.Drawing.Color.White
        Me.TxbIP4.Location = New System.Drawing.Point(134, 4)
        Me.TxbIP4.MaxLength = 3
        Me.TxbIP4.Name = "TxbIP4"
        Me.TxbIP4.Size = New System.Drawing.Size(34, 15)
        Me.TxbIP4.TabIndex = 5
        Me.TxbIP4.Text = "0"
        Me.TxbIP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxbIP3
        '
        Me.TxbIP3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbIP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbIP3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIP3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIP3.ForeColor = System.Drawing.Color.White
        Me.TxbIP3.Location = New System.Drawing.Point(91, 4)
        Me.TxbIP3.MaxLength = 3
        Me.TxbIP3.Name = "TxbIP3"
        Me.TxbIP3.Size = New System.Drawing.Size(34, 15)
        Me.TxbIP3.TabIndex = 4
        Me.TxbIP3.Text = "0"
        Me.TxbIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxbIP2
        '
        Me.TxbIP2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbIP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbIP2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIP2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIP2.ForeColor = System.Drawing.Color.White
        Me.TxbIP2.Location = New System.Drawing.Point(47, 4)
        Me.TxbIP2.MaxLength = 3
        Me.TxbIP2.Name = "TxbIP2"
        Me.TxbIP2.Size = New System.Drawing.Size(34, 15)
        Me.TxbIP2.TabIndex = 3
        Me.TxbIP2.Text = "0"
        Me.TxbIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxbIP1
        '
        Me.TxbIP1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbIP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbIP1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIP1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbIP1.ForeColor = System.Drawing.Color.White
        Me.TxbIP1.Location = New System.Drawing.Point(4, 4)
        Me.TxbIP1.MaxLength = 3
        Me.TxbIP1.Name = "TxbIP1"
        Me.TxbIP1.Size = New System.Drawing.Size(34, 15)
        Me.TxbIP1.TabIndex = 2
        Me.TxbIP1.Text = "0"
        Me.TxbIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblBackIP
        '
        Me.LblBackIP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBackIP.ForeColor = System.Drawing.Color.White
        Me.LblBackIP.Location = New System.Drawing.Point(3, 4)
        Me.LblBackIP.Name = "LblBackIP"
        Me.LblBackIP.Size = New System.Drawing.Size(167, 14)
        Me.LblBackIP.TabIndex = 2
        Me.LblBackIP.Text = ".          .          ."
        Me.LblBackIP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblTitle
        '
        Me.LblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(6, 4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(137, 18)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Nuovo dispositivo"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Unità di misura:"
        '
        'PnlSeparator
        '
        Me.PnlSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlSeparator.Location = New System.Drawing.Point(5, 28)
        Me.PnlSeparator.Name = "PnlSeparator"
        Me.PnlSeparator.Size = New System.Drawing.Size(332, 1)
        Me.PnlSeparator.TabIndex = 0
        '
        'CmbUM
        '
        Me.CmbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CmbUM.DisplayMember = "1"
        Me.CmbUM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbUM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbUM.ForeColor = System.Drawing.Color.White
        Me.CmbUM.FormattingEnabled = True
        Me.CmbUM.Items.AddRange(New Object() {"Grammi", "Chilogrammi"})
        Me.CmbUM.Location = New System.Drawing.Point(17, 116)
        Me.CmbUM.Margin = New System.Windows.Forms.Padding(10, 4, 10, 3)
        Me.CmbUM.MaxDropDownItems = 5
        Me.CmbUM.Name = "CmbUM"
        Me.CmbUM.Size = New System.Drawing.Size(110, 24)
        Me.CmbUM.TabIndex = 1
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoEllipsis = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancel.Location = New System.Drawing.Point(149, 163)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FormDevice
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(350, 216)
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDevice"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dispositivo"
        Me.TopMost = True
        Me.PnlMain.ResumeLayout(False)
        Me.PnlControls.ResumeLayout(False)
        Me.PnlControls.PerformLayout()
        Me.PnlMessage.ResumeLayout(False)
        Me.PnlName.ResumeLayout(False)
        Me.PnlNameBackground.ResumeLayout(False)
        Me.PnlNameBackground.PerformLayout()
        Me.PnlIP.ResumeLayout(False)
        Me.PnlIPBackground.ResumeLayout(False)
        Me.PnlIPBackground.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlName As System.Windows.Forms.Panel
    Friend WithEvents PnlNameBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents CmbUM As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlIP As System.Windows.Forms.Panel
    Friend WithEvents PnlIPBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbIP1 As System.Windows.Forms.TextBox
    Friend WithEvents TxbIP4 As System.Windows.Forms.TextBox
    Friend WithEvents TxbIP3 As System.Windows.Forms.TextBox
    Friend WithEvents TxbIP2 As System.Windows.Forms.TextBox
    Friend WithEvents LblBackIP As System.Windows.Forms.Label
    Friend WithEvents PnlControls As System.Windows.Forms.Panel
    Friend WithEvents PnlMessage As System.Windows.Forms.Panel
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents TxbDNS As System.Windows.Forms.TextBox
    Friend WithEvents RdbDNS As System.Windows.Forms.RadioButton
    Friend WithEvents RdbIP As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSnapshot As System.Windows.Forms.Button

End Class
