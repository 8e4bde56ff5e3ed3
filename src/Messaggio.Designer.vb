<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Messaggio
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Butt_Si As System.Windows.Forms.Button
    Friend WithEvents Butt_No As System.Windows.Forms.Button

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata tramite Progettazione Windows Form.  
    'Non modificare mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Butt_Si = New System.Windows.Forms.Button()
        Me.Butt_No = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vuoi uscire dal gioco?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Butt_Si
        '
        Me.Butt_Si.Location = New System.Drawing.Point(45, 60)
        Me.Butt_Si.Name = "Butt_Si"
        Me.Butt_Si.Size = New System.Drawing.Size(90, 23)
        Me.Butt_Si.TabIndex = 1
        Me.Butt_Si.Text = "&Sì"
        '
        'Butt_No
        '
        Me.Butt_No.Location = New System.Drawing.Point(150, 60)
        Me.Butt_No.Name = "Butt_No"
        Me.Butt_No.Size = New System.Drawing.Size(90, 23)
        Me.Butt_No.TabIndex = 2
        Me.Butt_No.Text = "&No"
        '
        'Messaggio
        '
        Me.AcceptButton = Me.Butt_No
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Butt_No
        Me.ClientSize = New System.Drawing.Size(284, 100)
        Me.ControlBox = False
        Me.Controls.Add(Me.Butt_No)
        Me.Controls.Add(Me.Butt_Si)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Messaggio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "2048+  Esci"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
