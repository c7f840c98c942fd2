<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWaitNetwork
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
        Me.components = New System.ComponentModel.Container()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.TimerNetwork = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LblMessage
        '
        Me.LblMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMessage.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.LblMessage.ForeColor = System.Drawing.Color.White
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Text = "Rete non disponibile. In attesa della connessione di rete..."
        Me.LblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TimerNetwork
        '
        Me.TimerNetwork.Enabled = True
        Me.TimerNetwork.Interval = 1000
        '
        'FormWaitNetwork
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 120)
        Me.Controls.Add(Me.LblMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormWaitNetwork"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "In attesa della rete"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents TimerNetwork As System.Windows.Forms.Timer
End Class
