<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUrlSnapshot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUrlSnapshot))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlControls = New System.Windows.Forms.Panel()
        Me.PnlMessage = New System.Windows.Forms.Panel()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlUrl = New System.Windows.Forms.Panel()
        Me.PnlUrlBackground = New System.Windows.Forms.Panel()
        Me.TxbUrl = New System.Windows.Forms.TextBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.PnlMain.SuspendLayout()
        Me.PnlControls.SuspendLayout()
        Me.PnlMessage.SuspendLayout()
        Me.PnlUrl.SuspendLayout()
        Me.PnlUrlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.PnlControls)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(1, 1)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(378, 218)
        Me.PnlMain.TabIndex = 0
        '
        'PnlControls
        '
        Me.PnlControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlControls.Controls.Add(Me.PnlMessage)
        Me.PnlControls.Controls.Add(Me.BtnOk)
        Me.PnlControls.Controls.Add(Me.Label1)
        Me.PnlControls.Controls.Add(Me.PnlUrl)
        Me.PnlControls.Controls.Add(Me.LblTitle)
        Me.PnlControls.Controls.Add(Me.PnlSeparator)
        Me.PnlControls.Controls.Add(Me.BtnCancel)
        Me.PnlControls.Location = New System.Drawing.Point(3, 3)
        Me.PnlControls.Name = "PnlControls"
        Me.PnlControls.Size = New System.Drawing.Size(372, 212)
        Me.PnlControls.TabIndex = 10
        '
        'PnlMessage
        '
        Me.PnlMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlMessage.Controls.Add(Me.BtnBack)
        Me.PnlMessage.Controls.Add(Me.LblMessage)
        Me.PnlMessage.Location = New System.Drawing.Point(5, 35)
        Me.PnlMessage.Name = "PnlMessage"
        Me.PnlMessage.Size = New System.Drawing.Size(355, 125)
        Me.PnlMessage.TabIndex = 8
        Me.PnlMessage.Visible = False
        '
        'BtnBack
        '
        Me.BtnBack.BackgroundImage = CType(resources.GetObject("BtnBack.BackgroundImage"), System.Drawing.Image)
        Me.BtnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold)
        Me.BtnBack.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnBack.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnBack.Location = New System.Drawing.Point(15, 10)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(32, 32)
        Me.BtnBack.TabIndex = 14
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'LblMessage
        '
        Me.LblMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessage.AutoEllipsis = True
        Me.LblMessage.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblMessage.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessage.Location = New System.Drawing.Point(62, 8)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(284, 104)
        Me.LblMessage.TabIndex = 13
        Me.LblMessage.Text = "Inserisci un indirizzo HTTP valido. Puoi consultare le specifiche della tua videoc" &
    "amera per ottenere un link corretto."
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOk.AutoEllipsis = True
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnOk.Location = New System.Drawing.Point(274, 167)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(80, 28)
        Me.BtnOk.TabIndex = 6
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(337, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Inserisci qui il link completo per l'acquisizione delle immagini dalla tua videoc" &
    "amera"
        '
        'PnlUrl
        '
        Me.PnlUrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlUrl.BackColor = System.Drawing.Color.DimGray
        Me.PnlUrl.Controls.Add(Me.PnlUrlBackground)
        Me.PnlUrl.Location = New System.Drawing.Point(17, 90)
        Me.PnlUrl.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.PnlUrl.Name = "PnlUrl"
        Me.PnlUrl.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlUrl.Size = New System.Drawing.Size(337, 24)
        Me.PnlUrl.TabIndex = 0
        '
        'PnlUrlBackground
        '
        Me.PnlUrlBackground.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.PnlUrlBackground.Controls.Add(Me.TxbUrl)
        Me.PnlUrlBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlUrlBackground.Location = New System.Drawing.Point(1, 1)
        Me.PnlUrlBackground.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlUrlBackground.Name = "PnlUrlBackground"
        Me.PnlUrlBackground.Padding = New System.Windows.Forms.Padding(3)
        Me.PnlUrlBackground.Size = New System.Drawing.Size(335, 22)
        Me.PnlUrlBackground.TabIndex = 0
        '
        'TxbUrl
        '
        Me.TxbUrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbUrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TxbUrl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbUrl.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbUrl.ForeColor = System.Drawing.Color.White
        Me.TxbUrl.Location = New System.Drawing.Point(4, 4)
        Me.TxbUrl.MaxLength = 255
        Me.TxbUrl.Name = "TxbUrl"
        Me.TxbUrl.Size = New System.Drawing.Size(327, 15)
        Me.TxbUrl.TabIndex = 0
        Me.TxbUrl.Text = "http://203.0.113.37"
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(16, 5)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(176, 18)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "Acquisizione istantanee"
        '
        'PnlSeparator
        '
        Me.PnlSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PnlSeparator.Location = New System.Drawing.Point(5, 28)
        Me.PnlSeparator.Name = "PnlSeparator"
        Me.PnlSeparator.Size = New System.Drawing.Size(362, 1)
        Me.PnlSeparator.TabIndex = 0
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoEllipsis = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BtnCancel.Location = New System.Drawing.Point(179, 167)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(80, 28)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "Annulla"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'FormUrlSnapshot
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(380, 220)
        Me.Controls.Add(Me.PnlMain)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUrlSnapshot"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Acquisizione istantanee"
        Me.TopMost = True
        Me.PnlMain.ResumeLayout(False)
        Me.PnlControls.ResumeLayout(False)
        Me.PnlControls.PerformLayout()
        Me.PnlMessage.ResumeLayout(False)
        Me.PnlUrl.ResumeLayout(False)
        Me.PnlUrlBackground.ResumeLayout(False)
        Me.PnlUrlBackground.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PnlUrl As System.Windows.Forms.Panel
    Friend WithEvents PnlUrlBackground As System.Windows.Forms.Panel
    Friend WithEvents TxbUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents PnlControls As Panel
    Friend WithEvents PnlMessage As Panel
    Friend WithEvents LblMessage As Label
    Friend WithEvents BtnBack As Button
End Class
