<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Credits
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Credits))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.PageInfo = New System.Windows.Forms.TabPage()
        Me.LblMyCopy = New System.Windows.Forms.Label()
        Me.lblMyName = New System.Windows.Forms.Label()
        Me.lblMyVer = New System.Windows.Forms.Label()
        Me.PageDevAutori = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MailRennebex = New System.Windows.Forms.PictureBox()
        Me.MailUltimo = New System.Windows.Forms.PictureBox()
        Me.MailTaltevel = New System.Windows.Forms.PictureBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.PageDLic = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.PageInfo.SuspendLayout()
        Me.PageDevAutori.SuspendLayout()
        CType(Me.MailRennebex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MailUltimo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MailTaltevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageDLic.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.PageInfo)
        Me.TabControl1.Controls.Add(Me.PageDevAutori)
        Me.TabControl1.Controls.Add(Me.PageDLic)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(11, 137)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(392, 206)
        Me.TabControl1.TabIndex = 34
        '
        'PageInfo
        '
        Me.PageInfo.Controls.Add(Me.LblMyCopy)
        Me.PageInfo.Controls.Add(Me.lblMyName)
        Me.PageInfo.Controls.Add(Me.lblMyVer)
        Me.PageInfo.Location = New System.Drawing.Point(4, 26)
        Me.PageInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.PageInfo.Name = "PageInfo"
        Me.PageInfo.Padding = New System.Windows.Forms.Padding(2)
        Me.PageInfo.Size = New System.Drawing.Size(384, 176)
        Me.PageInfo.TabIndex = 0
        Me.PageInfo.Text = "Informazioni"
        Me.PageInfo.UseVisualStyleBackColor = True
        '
        'LblMyCopy
        '
        Me.LblMyCopy.AutoSize = True
        Me.LblMyCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMyCopy.Location = New System.Drawing.Point(15, 80)
        Me.LblMyCopy.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblMyCopy.Name = "LblMyCopy"
        Me.LblMyCopy.Size = New System.Drawing.Size(129, 17)
        Me.LblMyCopy.TabIndex = 33
        Me.LblMyCopy.Text = "Copyrigth del gioco"
        '
        'lblMyName
        '
        Me.lblMyName.AutoSize = True
        Me.lblMyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyName.Location = New System.Drawing.Point(15, 19)
        Me.lblMyName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMyName.Name = "lblMyName"
        Me.lblMyName.Size = New System.Drawing.Size(106, 17)
        Me.lblMyName.TabIndex = 18
        Me.lblMyName.Text = "Nome del gioco"
        '
        'lblMyVer
        '
        Me.lblMyVer.AutoSize = True
        Me.lblMyVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyVer.Location = New System.Drawing.Point(15, 50)
        Me.lblMyVer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMyVer.Name = "lblMyVer"
        Me.lblMyVer.Size = New System.Drawing.Size(125, 17)
        Me.lblMyVer.TabIndex = 19
        Me.lblMyVer.Text = "Versione del gioco"
        '
        'PageDevAutori
        '
        Me.PageDevAutori.Controls.Add(Me.Label6)
        Me.PageDevAutori.Controls.Add(Me.MailRennebex)
        Me.PageDevAutori.Controls.Add(Me.MailUltimo)
        Me.PageDevAutori.Controls.Add(Me.MailTaltevel)
        Me.PageDevAutori.Controls.Add(Me.label4)
        Me.PageDevAutori.Controls.Add(Me.label2)
        Me.PageDevAutori.Controls.Add(Me.label3)
        Me.PageDevAutori.Controls.Add(Me.label1)
        Me.PageDevAutori.Location = New System.Drawing.Point(4, 26)
        Me.PageDevAutori.Margin = New System.Windows.Forms.Padding(2)
        Me.PageDevAutori.Name = "PageDevAutori"
        Me.PageDevAutori.Padding = New System.Windows.Forms.Padding(2)
        Me.PageDevAutori.Size = New System.Drawing.Size(384, 176)
        Me.PageDevAutori.TabIndex = 1
        Me.PageDevAutori.Text = "Autori"
        Me.PageDevAutori.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 13)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 17)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Autore:"
        '
        'MailRennebex
        '
        Me.MailRennebex.Image = CType(resources.GetObject("MailRennebex.Image"), System.Drawing.Image)
        Me.MailRennebex.Location = New System.Drawing.Point(189, 99)
        Me.MailRennebex.Margin = New System.Windows.Forms.Padding(2)
        Me.MailRennebex.Name = "MailRennebex"
        Me.MailRennebex.Size = New System.Drawing.Size(15, 16)
        Me.MailRennebex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MailRennebex.TabIndex = 27
        Me.MailRennebex.TabStop = False
        Me.MailRennebex.Tag = "paolo@mail.example"
        Me.ToolTip1.SetToolTip(Me.MailRennebex, "paolo@mail.example")
        '
        'MailUltimo
        '
        Me.MailUltimo.Image = CType(resources.GetObject("MailUltimo.Image"), System.Drawing.Image)
        Me.MailUltimo.Location = New System.Drawing.Point(189, 13)
        Me.MailUltimo.Margin = New System.Windows.Forms.Padding(2)
        Me.MailUltimo.Name = "MailUltimo"
        Me.MailUltimo.Size = New System.Drawing.Size(15, 16)
        Me.MailUltimo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MailUltimo.TabIndex = 26
        Me.MailUltimo.TabStop = False
        Me.MailUltimo.Tag = "luca@mail.example"
        Me.ToolTip1.SetToolTip(Me.MailUltimo, "luca@mail.example")
        '
        'MailTaltevel
        '
        Me.MailTaltevel.Image = CType(resources.GetObject("MailTaltevel.Image"), System.Drawing.Image)
        Me.MailTaltevel.Location = New System.Drawing.Point(189, 72)
        Me.MailTaltevel.Margin = New System.Windows.Forms.Padding(2)
        Me.MailTaltevel.Name = "MailTaltevel"
        Me.MailTaltevel.Size = New System.Drawing.Size(15, 16)
        Me.MailTaltevel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MailTaltevel.TabIndex = 28
        Me.MailTaltevel.TabStop = False
        Me.MailTaltevel.Tag = "marco.neri@mail.example"
        Me.ToolTip1.SetToolTip(Me.MailTaltevel, "marco.neri@mail.example")
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.label4.Location = New System.Drawing.Point(115, 13)
        Me.label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(47, 17)
        Me.label4.TabIndex = 25
        Me.label4.Text = "Luca"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(120, 72)
        Me.label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(41, 17)
        Me.label2.TabIndex = 23
        Me.label2.Text = "Marco"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(107, 102)
        Me.label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(58, 17)
        Me.label3.TabIndex = 24
        Me.label3.Text = "Paolo"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(15, 72)
        Me.label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(84, 17)
        Me.label1.TabIndex = 22
        Me.label1.Text = "Developers:"
        '
        'PageDLic
        '
        Me.PageDLic.Controls.Add(Me.Label5)
        Me.PageDLic.Controls.Add(Me.LinkLabel1)
        Me.PageDLic.Location = New System.Drawing.Point(4, 26)
        Me.PageDLic.Margin = New System.Windows.Forms.Padding(2)
        Me.PageDLic.Name = "PageDLic"
        Me.PageDLic.Size = New System.Drawing.Size(384, 176)
        Me.PageDLic.TabIndex = 2
        Me.PageDLic.Text = "Licenza"
        Me.PageDLic.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 17)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(244, 45)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Il seguente programma è rilasciato con licenza GNU  GPL 3.0 , consultabile all'in" & _
    "dirizzo"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(21, 62)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(223, 13)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://www.gnu.org/licenses/gpl-3.0.en.html"
        '
        'pictureBox1
        '
        Me.pictureBox1.ErrorImage = Nothing
        Me.pictureBox1.Image = My.Resources.Resources.Logo_2048
        Me.pictureBox1.InitialImage = Nothing
        Me.pictureBox1.Location = New System.Drawing.Point(11, 11)
        Me.pictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(94, 92)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox1.TabIndex = 35
        Me.pictureBox1.TabStop = False
        '
        'AboutBox2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 354)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox2"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AboutBox2"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.PageInfo.ResumeLayout(False)
        Me.PageInfo.PerformLayout()
        Me.PageDevAutori.ResumeLayout(False)
        Me.PageDevAutori.PerformLayout()
        CType(Me.MailRennebex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MailUltimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MailTaltevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageDLic.ResumeLayout(False)
        Me.PageDLic.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PageInfo As System.Windows.Forms.TabPage
    Private WithEvents LblMyCopy As System.Windows.Forms.Label
    Private WithEvents lblMyName As System.Windows.Forms.Label
    Private WithEvents lblMyVer As System.Windows.Forms.Label
    Friend WithEvents PageDevAutori As System.Windows.Forms.TabPage
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents MailRennebex As System.Windows.Forms.PictureBox
    Private WithEvents MailUltimo As System.Windows.Forms.PictureBox
    Private WithEvents MailTaltevel As System.Windows.Forms.PictureBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents PageDLic As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
