<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox_Nome = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSLabel_Stato = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ButtRegistra = New System.Windows.Forms.Button()
        Me.ButtHallOfFame = New System.Windows.Forms.Button()
        Me.ButtAzzera = New System.Windows.Forms.Button()
        Me.ButtAutocompletamento = New System.Windows.Forms.Button()
        Me.ButtAnimazione = New System.Windows.Forms.Button()
        Me.ButtAudio = New System.Windows.Forms.Button()
        Me.ButtRivedi = New System.Windows.Forms.Button()
        Me.Butt_1PassoBack = New System.Windows.Forms.Button()
        Me.ButtonAvvia = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OpzioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvviaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Back1PassoToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzzeraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelezionaSetImmaginiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet1ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet2ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet3ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet4ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet5ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet6ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet7ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiSet8ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.VediSetimmaginiToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnimazioneOnoffToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.Animazione1ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.Animazione2ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.Animazione3ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioOnOffToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResettaRecordToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistraPartitaOnOffToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.DifficoltàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacileToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.DifficileToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoltoDifficileToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevelopersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HallOfFameToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.But_Down = New System.Windows.Forms.Button()
        Me.But_R = New System.Windows.Forms.Button()
        Me.But_L = New System.Windows.Forms.Button()
        Me.But_UP = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(18, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 367)
        Me.Panel1.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'TextBox_Nome
        '
        Me.TextBox_Nome.Location = New System.Drawing.Point(369, 560)
        Me.TextBox_Nome.Name = "TextBox_Nome"
        Me.TextBox_Nome.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_Nome.TabIndex = 11
        Me.TextBox_Nome.Text = "Nome_Giocatore_1"
        Me.ToolTip1.SetToolTip(Me.TextBox_Nome, "Scrivi il tuo nome quì")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSLabel_Stato})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 559)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(545, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.ToolTip1.SetToolTip(Me.StatusStrip1, "Per i Records Registra il tuo Nome grazie")
        '
        'TSLabel_Stato
        '
        Me.TSLabel_Stato.ForeColor = System.Drawing.Color.Red
        Me.TSLabel_Stato.Name = "TSLabel_Stato"
        Me.TSLabel_Stato.Size = New System.Drawing.Size(37, 17)
        Me.TSLabel_Stato.Text = "Stato:"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(512, 530)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.ReadOnly = True
        Me.NumericUpDown1.Size = New System.Drawing.Size(33, 20)
        Me.NumericUpDown1.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Livello Autocompletamento mosse")
        Me.NumericUpDown1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'ButtRegistra
        '
        Me.ButtRegistra.BackColor = System.Drawing.Color.Transparent
        Me.ButtRegistra.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttRegistra
        Me.ButtRegistra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtRegistra.FlatAppearance.BorderSize = 0
        Me.ButtRegistra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtRegistra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtRegistra.ForeColor = System.Drawing.Color.Yellow
        Me.ButtRegistra.Location = New System.Drawing.Point(123, 43)
        Me.ButtRegistra.Name = "ButtRegistra"
        Me.ButtRegistra.Size = New System.Drawing.Size(54, 56)
        Me.ButtRegistra.TabIndex = 30
        Me.ButtRegistra.Text = "False"
        Me.ButtRegistra.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ToolTip1.SetToolTip(Me.ButtRegistra, "Registra la partita")
        Me.ButtRegistra.UseVisualStyleBackColor = False
        '
        'ButtHallOfFame
        '
        Me.ButtHallOfFame.BackColor = System.Drawing.Color.Transparent
        Me.ButtHallOfFame.BackgroundImage = Global._2048_the_game.My.Resources.Resources.classifica
        Me.ButtHallOfFame.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtHallOfFame.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtHallOfFame.FlatAppearance.BorderSize = 2
        Me.ButtHallOfFame.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtHallOfFame.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtHallOfFame.Location = New System.Drawing.Point(424, 43)
        Me.ButtHallOfFame.Name = "ButtHallOfFame"
        Me.ButtHallOfFame.Size = New System.Drawing.Size(54, 56)
        Me.ButtHallOfFame.TabIndex = 29
        Me.ButtHallOfFame.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtHallOfFame, "Classifiche")
        Me.ButtHallOfFame.UseVisualStyleBackColor = False
        '
        'ButtAzzera
        '
        Me.ButtAzzera.BackColor = System.Drawing.Color.Transparent
        Me.ButtAzzera.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttAzzera
        Me.ButtAzzera.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtAzzera.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButtAzzera.FlatAppearance.BorderSize = 0
        Me.ButtAzzera.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtAzzera.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtAzzera.Location = New System.Drawing.Point(246, 43)
        Me.ButtAzzera.Name = "ButtAzzera"
        Me.ButtAzzera.Size = New System.Drawing.Size(54, 56)
        Me.ButtAzzera.TabIndex = 28
        Me.ButtAzzera.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtAzzera, "Azzera")
        Me.ButtAzzera.UseVisualStyleBackColor = False
        '
        'ButtAutocompletamento
        '
        Me.ButtAutocompletamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtAutocompletamento.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttAutocompletamento
        Me.ButtAutocompletamento.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtAutocompletamento.FlatAppearance.BorderSize = 0
        Me.ButtAutocompletamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtAutocompletamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtAutocompletamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ButtAutocompletamento.Location = New System.Drawing.Point(180, 43)
        Me.ButtAutocompletamento.Name = "ButtAutocompletamento"
        Me.ButtAutocompletamento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtAutocompletamento.Size = New System.Drawing.Size(54, 56)
        Me.ButtAutocompletamento.TabIndex = 27
        Me.ButtAutocompletamento.Text = "2"
        Me.ButtAutocompletamento.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.ToolTip1.SetToolTip(Me.ButtAutocompletamento, "Autocompletamento")
        Me.ButtAutocompletamento.UseVisualStyleBackColor = False
        '
        'ButtAnimazione
        '
        Me.ButtAnimazione.BackColor = System.Drawing.Color.Transparent
        Me.ButtAnimazione.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttAnimazioneOn
        Me.ButtAnimazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtAnimazione.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButtAnimazione.FlatAppearance.BorderSize = 0
        Me.ButtAnimazione.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtAnimazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtAnimazione.Location = New System.Drawing.Point(66, 43)
        Me.ButtAnimazione.Name = "ButtAnimazione"
        Me.ButtAnimazione.Size = New System.Drawing.Size(54, 56)
        Me.ButtAnimazione.TabIndex = 26
        Me.ButtAnimazione.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtAnimazione, "Animazione On/Off")
        Me.ButtAnimazione.UseVisualStyleBackColor = False
        '
        'ButtAudio
        '
        Me.ButtAudio.BackColor = System.Drawing.Color.Transparent
        Me.ButtAudio.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttAudioOn
        Me.ButtAudio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtAudio.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButtAudio.FlatAppearance.BorderSize = 0
        Me.ButtAudio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtAudio.Location = New System.Drawing.Point(9, 43)
        Me.ButtAudio.Name = "ButtAudio"
        Me.ButtAudio.Size = New System.Drawing.Size(54, 56)
        Me.ButtAudio.TabIndex = 25
        Me.ButtAudio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtAudio, "Audio On/Off")
        Me.ButtAudio.UseVisualStyleBackColor = False
        '
        'ButtRivedi
        '
        Me.ButtRivedi.BackColor = System.Drawing.Color.Transparent
        Me.ButtRivedi.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttRivedi
        Me.ButtRivedi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtRivedi.FlatAppearance.BorderSize = 0
        Me.ButtRivedi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtRivedi.ForeColor = System.Drawing.Color.Blue
        Me.ButtRivedi.Location = New System.Drawing.Point(360, 43)
        Me.ButtRivedi.Name = "ButtRivedi"
        Me.ButtRivedi.Size = New System.Drawing.Size(54, 56)
        Me.ButtRivedi.TabIndex = 20
        Me.ButtRivedi.Text = "rivedi"
        Me.ButtRivedi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtRivedi, "Rivedi le giocate registrate")
        Me.ButtRivedi.UseVisualStyleBackColor = False
        '
        'Butt_1PassoBack
        '
        Me.Butt_1PassoBack.BackColor = System.Drawing.Color.Transparent
        Me.Butt_1PassoBack.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttUndo
        Me.Butt_1PassoBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Butt_1PassoBack.FlatAppearance.BorderSize = 0
        Me.Butt_1PassoBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Butt_1PassoBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Butt_1PassoBack.Location = New System.Drawing.Point(481, 43)
        Me.Butt_1PassoBack.Name = "Butt_1PassoBack"
        Me.Butt_1PassoBack.Size = New System.Drawing.Size(54, 56)
        Me.Butt_1PassoBack.TabIndex = 18
        Me.Butt_1PassoBack.Tag = "U"
        Me.Butt_1PassoBack.Text = "3"
        Me.Butt_1PassoBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Butt_1PassoBack, "N passi indietro")
        Me.Butt_1PassoBack.UseVisualStyleBackColor = True
        '
        'ButtonAvvia
        '
        Me.ButtonAvvia.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAvvia.BackgroundImage = Global._2048_the_game.My.Resources.Resources.buttAvvia
        Me.ButtonAvvia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonAvvia.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.ButtonAvvia.FlatAppearance.BorderSize = 0
        Me.ButtonAvvia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAvvia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAvvia.ForeColor = System.Drawing.Color.Blue
        Me.ButtonAvvia.Location = New System.Drawing.Point(303, 43)
        Me.ButtonAvvia.Name = "ButtonAvvia"
        Me.ButtonAvvia.Size = New System.Drawing.Size(54, 56)
        Me.ButtonAvvia.TabIndex = 17
        Me.ButtonAvvia.Text = "PLAY"
        Me.ButtonAvvia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ButtonAvvia, "Avvia il gioco")
        Me.ButtonAvvia.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpzioniToolStripMenuItem, Me.ModificaToolStripMenuItem, Me.DifficoltàToolStripMenuItem, Me.DevelopersToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(545, 30)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpzioniToolStripMenuItem
        '
        Me.OpzioniToolStripMenuItem.AutoSize = False
        Me.OpzioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvviaToolStripMenuItem, Me.Back1PassoToolStrip, Me.AzzeraToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.OpzioniToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzioniToolStripMenuItem.Name = "OpzioniToolStripMenuItem"
        Me.OpzioniToolStripMenuItem.Size = New System.Drawing.Size(94, 30)
        Me.OpzioniToolStripMenuItem.Text = "File"
        '
        'AvviaToolStripMenuItem
        '
        Me.AvviaToolStripMenuItem.AutoSize = False
        Me.AvviaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvviaToolStripMenuItem.Name = "AvviaToolStripMenuItem"
        Me.AvviaToolStripMenuItem.ShortcutKeyDisplayString = " P"
        Me.AvviaToolStripMenuItem.Size = New System.Drawing.Size(185, 30)
        Me.AvviaToolStripMenuItem.Text = "Play              "
        '
        'Back1PassoToolStrip
        '
        Me.Back1PassoToolStrip.AutoSize = False
        Me.Back1PassoToolStrip.Name = "Back1PassoToolStrip"
        Me.Back1PassoToolStrip.ShortcutKeyDisplayString = "Z"
        Me.Back1PassoToolStrip.Size = New System.Drawing.Size(209, 30)
        Me.Back1PassoToolStrip.Text = "Indietro          "
        '
        'AzzeraToolStripMenuItem
        '
        Me.AzzeraToolStripMenuItem.AutoSize = False
        Me.AzzeraToolStripMenuItem.Name = "AzzeraToolStripMenuItem"
        Me.AzzeraToolStripMenuItem.ShortcutKeyDisplayString = "0"
        Me.AzzeraToolStripMenuItem.Size = New System.Drawing.Size(209, 30)
        Me.AzzeraToolStripMenuItem.Text = "Resetta           "
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.AutoSize = False
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.ShortcutKeyDisplayString = "Esc"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(209, 30)
        Me.EsciToolStripMenuItem.Text = "Esci                "
        '
        'ModificaToolStripMenuItem
        '
        Me.ModificaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelezionaSetImmaginiToolStripMenuItem, Me.AnimazioneOnoffToolStrip, Me.AudioOnOffToolStrip, Me.ResettaRecordToolStrip, Me.RegistraPartitaOnOffToolStrip})
        Me.ModificaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ModificaToolStripMenuItem.Name = "ModificaToolStripMenuItem"
        Me.ModificaToolStripMenuItem.Size = New System.Drawing.Size(90, 26)
        Me.ModificaToolStripMenuItem.Text = "Modifica"
        '
        'SelezionaSetImmaginiToolStripMenuItem
        '
        Me.SelezionaSetImmaginiToolStripMenuItem.AutoSize = False
        Me.SelezionaSetImmaginiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImmaginiSet1ToolStrip, Me.ImmaginiSet2ToolStrip, Me.ImmaginiSet3ToolStrip, Me.ImmaginiSet4ToolStrip, Me.ImmaginiSet5ToolStrip, Me.ImmaginiSet6ToolStrip, Me.ImmaginiSet7ToolStrip, Me.ImmaginiSet8ToolStrip, Me.ToolStripSeparator1, Me.VediSetimmaginiToolStrip})
        Me.SelezionaSetImmaginiToolStripMenuItem.Name = "SelezionaSetImmaginiToolStripMenuItem"
        Me.SelezionaSetImmaginiToolStripMenuItem.Size = New System.Drawing.Size(260, 30)
        Me.SelezionaSetImmaginiToolStripMenuItem.Text = "Seleziona Set Immagini"
        '
        'ImmaginiSet1ToolStrip
        '
        Me.ImmaginiSet1ToolStrip.AutoSize = False
        Me.ImmaginiSet1ToolStrip.CheckOnClick = True
        Me.ImmaginiSet1ToolStrip.Image = CType(resources.GetObject("ImmaginiSet1ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet1ToolStrip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImmaginiSet1ToolStrip.Name = "ImmaginiSet1ToolStrip"
        Me.ImmaginiSet1ToolStrip.ShortcutKeyDisplayString = "1"
        Me.ImmaginiSet1ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet1ToolStrip.Tag = "1"
        Me.ImmaginiSet1ToolStrip.Text = "Set 1         "
        Me.ImmaginiSet1ToolStrip.ToolTipText = "Colori"
        '
        'ImmaginiSet2ToolStrip
        '
        Me.ImmaginiSet2ToolStrip.AutoSize = False
        Me.ImmaginiSet2ToolStrip.CheckOnClick = True
        Me.ImmaginiSet2ToolStrip.Image = CType(resources.GetObject("ImmaginiSet2ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet2ToolStrip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ImmaginiSet2ToolStrip.Name = "ImmaginiSet2ToolStrip"
        Me.ImmaginiSet2ToolStrip.ShortcutKeyDisplayString = "2"
        Me.ImmaginiSet2ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet2ToolStrip.Tag = "2"
        Me.ImmaginiSet2ToolStrip.Text = "Set 2          "
        Me.ImmaginiSet2ToolStrip.ToolTipText = "Classic"
        '
        'ImmaginiSet3ToolStrip
        '
        Me.ImmaginiSet3ToolStrip.AutoSize = False
        Me.ImmaginiSet3ToolStrip.CheckOnClick = True
        Me.ImmaginiSet3ToolStrip.Image = CType(resources.GetObject("ImmaginiSet3ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet3ToolStrip.Name = "ImmaginiSet3ToolStrip"
        Me.ImmaginiSet3ToolStrip.ShortcutKeyDisplayString = "3"
        Me.ImmaginiSet3ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet3ToolStrip.Tag = "3"
        Me.ImmaginiSet3ToolStrip.Text = "Set 3            "
        Me.ImmaginiSet3ToolStrip.ToolTipText = "Poligoni"
        '
        'ImmaginiSet4ToolStrip
        '
        Me.ImmaginiSet4ToolStrip.AutoSize = False
        Me.ImmaginiSet4ToolStrip.Image = CType(resources.GetObject("ImmaginiSet4ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet4ToolStrip.Name = "ImmaginiSet4ToolStrip"
        Me.ImmaginiSet4ToolStrip.ShortcutKeyDisplayString = "4"
        Me.ImmaginiSet4ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet4ToolStrip.Tag = "4"
        Me.ImmaginiSet4ToolStrip.Text = "Set 4          "
        Me.ImmaginiSet4ToolStrip.ToolTipText = "Riempimento"
        '
        'ImmaginiSet5ToolStrip
        '
        Me.ImmaginiSet5ToolStrip.AutoSize = False
        Me.ImmaginiSet5ToolStrip.Image = CType(resources.GetObject("ImmaginiSet5ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet5ToolStrip.Name = "ImmaginiSet5ToolStrip"
        Me.ImmaginiSet5ToolStrip.ShortcutKeyDisplayString = "5"
        Me.ImmaginiSet5ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet5ToolStrip.Tag = "5"
        Me.ImmaginiSet5ToolStrip.Text = "Set 5            "
        Me.ImmaginiSet5ToolStrip.ToolTipText = "Majong_1"
        '
        'ImmaginiSet6ToolStrip
        '
        Me.ImmaginiSet6ToolStrip.AutoSize = False
        Me.ImmaginiSet6ToolStrip.Image = CType(resources.GetObject("ImmaginiSet6ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet6ToolStrip.Name = "ImmaginiSet6ToolStrip"
        Me.ImmaginiSet6ToolStrip.ShortcutKeyDisplayString = "6"
        Me.ImmaginiSet6ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet6ToolStrip.Tag = "6"
        Me.ImmaginiSet6ToolStrip.Text = "Set 6          "
        Me.ImmaginiSet6ToolStrip.ToolTipText = "Majong_2"
        '
        'ImmaginiSet7ToolStrip
        '
        Me.ImmaginiSet7ToolStrip.AutoSize = False
        Me.ImmaginiSet7ToolStrip.CheckOnClick = True
        Me.ImmaginiSet7ToolStrip.Image = CType(resources.GetObject("ImmaginiSet7ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet7ToolStrip.Name = "ImmaginiSet7ToolStrip"
        Me.ImmaginiSet7ToolStrip.ShortcutKeyDisplayString = "7"
        Me.ImmaginiSet7ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet7ToolStrip.Tag = "7"
        Me.ImmaginiSet7ToolStrip.Text = "Set 7          "
        Me.ImmaginiSet7ToolStrip.ToolTipText = "Romani"
        '
        'ImmaginiSet8ToolStrip
        '
        Me.ImmaginiSet8ToolStrip.AutoSize = False
        Me.ImmaginiSet8ToolStrip.CheckOnClick = True
        Me.ImmaginiSet8ToolStrip.Image = CType(resources.GetObject("ImmaginiSet8ToolStrip.Image"), System.Drawing.Image)
        Me.ImmaginiSet8ToolStrip.Name = "ImmaginiSet8ToolStrip"
        Me.ImmaginiSet8ToolStrip.ShortcutKeyDisplayString = "8"
        Me.ImmaginiSet8ToolStrip.Size = New System.Drawing.Size(215, 30)
        Me.ImmaginiSet8ToolStrip.Tag = "8"
        Me.ImmaginiSet8ToolStrip.Text = "Set 8            "
        Me.ImmaginiSet8ToolStrip.ToolTipText = "Alfabeto"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(222, 6)
        '
        'VediSetimmaginiToolStrip
        '
        Me.VediSetimmaginiToolStrip.AutoSize = False
        Me.VediSetimmaginiToolStrip.Name = "VediSetimmaginiToolStrip"
        Me.VediSetimmaginiToolStrip.ShortcutKeyDisplayString = "V"
        Me.VediSetimmaginiToolStrip.Size = New System.Drawing.Size(237, 30)
        Me.VediSetimmaginiToolStrip.Text = "Mostra_Set          "
        '
        'AnimazioneOnoffToolStrip
        '
        Me.AnimazioneOnoffToolStrip.AutoSize = False
        Me.AnimazioneOnoffToolStrip.Checked = True
        Me.AnimazioneOnoffToolStrip.CheckOnClick = True
        Me.AnimazioneOnoffToolStrip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AnimazioneOnoffToolStrip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Animazione1ToolStrip, Me.Animazione2ToolStrip, Me.Animazione3ToolStrip})
        Me.AnimazioneOnoffToolStrip.Name = "AnimazioneOnoffToolStrip"
        Me.AnimazioneOnoffToolStrip.ShortcutKeyDisplayString = "A"
        Me.AnimazioneOnoffToolStrip.Size = New System.Drawing.Size(260, 30)
        Me.AnimazioneOnoffToolStrip.Text = "Animazione On/Off    "
        '
        'Animazione1ToolStrip
        '
        Me.Animazione1ToolStrip.AutoSize = False
        Me.Animazione1ToolStrip.CheckOnClick = True
        Me.Animazione1ToolStrip.Name = "Animazione1ToolStrip"
        Me.Animazione1ToolStrip.Size = New System.Drawing.Size(259, 30)
        Me.Animazione1ToolStrip.Text = "Animazione 1          H "
        '
        'Animazione2ToolStrip
        '
        Me.Animazione2ToolStrip.AutoSize = False
        Me.Animazione2ToolStrip.CheckOnClick = True
        Me.Animazione2ToolStrip.Name = "Animazione2ToolStrip"
        Me.Animazione2ToolStrip.Size = New System.Drawing.Size(259, 30)
        Me.Animazione2ToolStrip.Text = "Animazione 2          J "
        '
        'Animazione3ToolStrip
        '
        Me.Animazione3ToolStrip.AutoSize = False
        Me.Animazione3ToolStrip.CheckOnClick = True
        Me.Animazione3ToolStrip.Name = "Animazione3ToolStrip"
        Me.Animazione3ToolStrip.Size = New System.Drawing.Size(259, 30)
        Me.Animazione3ToolStrip.Text = "Animazione 3          K "
        '
        'AudioOnOffToolStrip
        '
        Me.AudioOnOffToolStrip.AutoSize = False
        Me.AudioOnOffToolStrip.Checked = True
        Me.AudioOnOffToolStrip.CheckOnClick = True
        Me.AudioOnOffToolStrip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AudioOnOffToolStrip.Name = "AudioOnOffToolStrip"
        Me.AudioOnOffToolStrip.ShortcutKeyDisplayString = "S"
        Me.AudioOnOffToolStrip.Size = New System.Drawing.Size(260, 30)
        Me.AudioOnOffToolStrip.Text = "Audio On/Off"
        '
        'ResettaRecordToolStrip
        '
        Me.ResettaRecordToolStrip.Name = "ResettaRecordToolStrip"
        Me.ResettaRecordToolStrip.Size = New System.Drawing.Size(278, 26)
        Me.ResettaRecordToolStrip.Text = "Resetta_Record"
        '
        'RegistraPartitaOnOffToolStrip
        '
        Me.RegistraPartitaOnOffToolStrip.CheckOnClick = True
        Me.RegistraPartitaOnOffToolStrip.Name = "RegistraPartitaOnOffToolStrip"
        Me.RegistraPartitaOnOffToolStrip.ShortcutKeyDisplayString = "R"
        Me.RegistraPartitaOnOffToolStrip.Size = New System.Drawing.Size(278, 26)
        Me.RegistraPartitaOnOffToolStrip.Text = "Registra Partita  On/Off"
        '
        'DifficoltàToolStripMenuItem
        '
        Me.DifficoltàToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FacileToolStrip, Me.MediaToolStrip, Me.DifficileToolStrip, Me.MoltoDifficileToolStrip})
        Me.DifficoltàToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DifficoltàToolStripMenuItem.Name = "DifficoltàToolStripMenuItem"
        Me.DifficoltàToolStripMenuItem.Size = New System.Drawing.Size(94, 26)
        Me.DifficoltàToolStripMenuItem.Text = "Difficoltà"
        '
        'FacileToolStrip
        '
        Me.FacileToolStrip.Name = "FacileToolStrip"
        Me.FacileToolStrip.Size = New System.Drawing.Size(194, 26)
        Me.FacileToolStrip.Text = "Facile"
        '
        'MediaToolStrip
        '
        Me.MediaToolStrip.Checked = True
        Me.MediaToolStrip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MediaToolStrip.Name = "MediaToolStrip"
        Me.MediaToolStrip.Size = New System.Drawing.Size(194, 26)
        Me.MediaToolStrip.Text = "Media"
        '
        'DifficileToolStrip
        '
        Me.DifficileToolStrip.Name = "DifficileToolStrip"
        Me.DifficileToolStrip.Size = New System.Drawing.Size(194, 26)
        Me.DifficileToolStrip.Text = "Difficile"
        '
        'MoltoDifficileToolStrip
        '
        Me.MoltoDifficileToolStrip.Name = "MoltoDifficileToolStrip"
        Me.MoltoDifficileToolStrip.Size = New System.Drawing.Size(194, 26)
        Me.MoltoDifficileToolStrip.Text = "Molto_Difficile"
        '
        'DevelopersToolStripMenuItem
        '
        Me.DevelopersToolStripMenuItem.AutoSize = False
        Me.DevelopersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuidaToolStripMenuItem, Me.AboutToolStripMenuItem, Me.HallOfFameToolStrip})
        Me.DevelopersToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevelopersToolStripMenuItem.Name = "DevelopersToolStripMenuItem"
        Me.DevelopersToolStripMenuItem.Size = New System.Drawing.Size(30, 30)
        Me.DevelopersToolStripMenuItem.Text = "?"
        '
        'GuidaToolStripMenuItem
        '
        Me.GuidaToolStripMenuItem.AutoSize = False
        Me.GuidaToolStripMenuItem.Image = Global._2048_the_game.My.Resources.Resources.Blue_question_mark_icon1
        Me.GuidaToolStripMenuItem.Name = "GuidaToolStripMenuItem"
        Me.GuidaToolStripMenuItem.ShortcutKeyDisplayString = "F1"
        Me.GuidaToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.GuidaToolStripMenuItem.Text = "Guida"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.AutoSize = False
        Me.AboutToolStripMenuItem.Image = Global._2048_the_game.My.Resources.Resources.Info_icon_0021
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeyDisplayString = "F12"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(200, 30)
        Me.AboutToolStripMenuItem.Text = "Credits"
        '
        'HallOfFameToolStrip
        '
        Me.HallOfFameToolStrip.Image = Global._2048_the_game.My.Resources.Resources.classifica
        Me.HallOfFameToolStrip.Name = "HallOfFameToolStrip"
        Me.HallOfFameToolStrip.ShortcutKeyDisplayString = "F10"
        Me.HallOfFameToolStrip.Size = New System.Drawing.Size(214, 26)
        Me.HallOfFameToolStrip.Text = "Hall Of Fame"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 510)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Punteggio Record: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(229, 534)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Mosse: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 534)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Record di: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(229, 510)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Max_Val"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Location = New System.Drawing.Point(254, 562)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(113, 17)
        Me.lblInfo.TabIndex = 14
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(84, 84)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "bamboo1.png")
        Me.ImageList2.Images.SetKeyName(1, "bamboo2.png")
        Me.ImageList2.Images.SetKeyName(2, "bamboo3.png")
        Me.ImageList2.Images.SetKeyName(3, "bamboo4.png")
        Me.ImageList2.Images.SetKeyName(4, "bamboo5.png")
        Me.ImageList2.Images.SetKeyName(5, "bamboo6.png")
        Me.ImageList2.Images.SetKeyName(6, "bamboo7.png")
        Me.ImageList2.Images.SetKeyName(7, "bamboo8.png")
        Me.ImageList2.Images.SetKeyName(8, "bamboo9.png")
        Me.ImageList2.Images.SetKeyName(9, "wind-east.png")
        Me.ImageList2.Images.SetKeyName(10, "wind-north.png")
        Me.ImageList2.Images.SetKeyName(11, "wind-south.png")
        Me.ImageList2.Images.SetKeyName(12, "wind-west.png")
        Me.ImageList2.Images.SetKeyName(13, "flower_bamboo_mahjong_128px_558628_easyicon.net.png")
        Me.ImageList2.Images.SetKeyName(14, "flower_plum_mahjong_128px_558634_easyicon.net.png")
        Me.ImageList2.Images.SetKeyName(15, "flower_orchid_mahjong_128px_558632_easyicon.net.png")
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "man1.png")
        Me.ImageList3.Images.SetKeyName(1, "man2.png")
        Me.ImageList3.Images.SetKeyName(2, "man3.png")
        Me.ImageList3.Images.SetKeyName(3, "man4.png")
        Me.ImageList3.Images.SetKeyName(4, "man5.png")
        Me.ImageList3.Images.SetKeyName(5, "man6.png")
        Me.ImageList3.Images.SetKeyName(6, "man7.png")
        Me.ImageList3.Images.SetKeyName(7, "man8.png")
        Me.ImageList3.Images.SetKeyName(8, "man9.png")
        Me.ImageList3.Images.SetKeyName(9, "dragon-chun.png")
        Me.ImageList3.Images.SetKeyName(10, "dragon-green.png")
        Me.ImageList3.Images.SetKeyName(11, "dragon-haku.png")
        Me.ImageList3.Images.SetKeyName(12, "wind-south.png")
        Me.ImageList3.Images.SetKeyName(13, "season_autumn_128px_558636_easyicon.net.png")
        Me.ImageList3.Images.SetKeyName(14, "season_summer_mahjong_128px_558640_easyicon.net.png")
        Me.ImageList3.Images.SetKeyName(15, "season_winter_mahjong_128px_558642_easyicon.net.png")
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Location = New System.Drawing.Point(18, 476)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(369, 22)
        Me.HScrollBar1.TabIndex = 22
        Me.HScrollBar1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGreen
        Me.Panel2.Location = New System.Drawing.Point(0, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(544, 28)
        Me.Panel2.TabIndex = 24
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gray
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(427, 112)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(86, 86)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'But_Down
        '
        Me.But_Down.BackColor = System.Drawing.Color.NavajoWhite
        Me.But_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Down.Image = Global._2048_the_game.My.Resources.Resources.d
        Me.But_Down.Location = New System.Drawing.Point(445, 494)
        Me.But_Down.Name = "But_Down"
        Me.But_Down.Size = New System.Drawing.Size(50, 50)
        Me.But_Down.TabIndex = 4
        Me.But_Down.Tag = "D"
        Me.But_Down.UseVisualStyleBackColor = False
        '
        'But_R
        '
        Me.But_R.BackColor = System.Drawing.Color.NavajoWhite
        Me.But_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_R.Image = Global._2048_the_game.My.Resources.Resources.r
        Me.But_R.Location = New System.Drawing.Point(494, 443)
        Me.But_R.Name = "But_R"
        Me.But_R.Size = New System.Drawing.Size(50, 50)
        Me.But_R.TabIndex = 3
        Me.But_R.Tag = "R"
        Me.But_R.UseVisualStyleBackColor = False
        '
        'But_L
        '
        Me.But_L.BackColor = System.Drawing.Color.NavajoWhite
        Me.But_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_L.Image = Global._2048_the_game.My.Resources.Resources.l
        Me.But_L.Location = New System.Drawing.Point(398, 443)
        Me.But_L.Name = "But_L"
        Me.But_L.Size = New System.Drawing.Size(50, 50)
        Me.But_L.TabIndex = 2
        Me.But_L.Tag = "L"
        Me.But_L.UseVisualStyleBackColor = False
        '
        'But_UP
        '
        Me.But_UP.BackColor = System.Drawing.Color.NavajoWhite
        Me.But_UP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_UP.Image = Global._2048_the_game.My.Resources.Resources.u
        Me.But_UP.Location = New System.Drawing.Point(445, 390)
        Me.But_UP.Name = "But_UP"
        Me.But_UP.Size = New System.Drawing.Size(50, 50)
        Me.But_UP.TabIndex = 1
        Me.But_UP.Tag = "U"
        Me.But_UP.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGreen
        Me.ClientSize = New System.Drawing.Size(545, 581)
        Me.Controls.Add(Me.ButtRegistra)
        Me.Controls.Add(Me.ButtHallOfFame)
        Me.Controls.Add(Me.ButtAzzera)
        Me.Controls.Add(Me.ButtAutocompletamento)
        Me.Controls.Add(Me.ButtAnimazione)
        Me.Controls.Add(Me.ButtAudio)
        Me.Controls.Add(Me.ButtRivedi)
        Me.Controls.Add(Me.Butt_1PassoBack)
        Me.Controls.Add(Me.ButtonAvvia)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.HScrollBar1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_Nome)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.But_Down)
        Me.Controls.Add(Me.But_R)
        Me.Controls.Add(Me.But_L)
        Me.Controls.Add(Me.But_UP)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "2048 the Game"
        Me.ToolTip1.SetToolTip(Me, "Game_2048 by Zallevio_Talveria")
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents But_UP As System.Windows.Forms.Button
    Friend WithEvents But_L As System.Windows.Forms.Button
    Friend WithEvents But_R As System.Windows.Forms.Button
    Friend WithEvents But_Down As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpzioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSLabel_Stato As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Back1PassoToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents AzzeraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Nome As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DevelopersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelezionaSetImmaginiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaginiSet1ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaginiSet2ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImmaginiSet3ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaginiSet4ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImmaginiSet5ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ImmaginiSet6ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaginiSet7ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaginiSet8ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuidaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnimazioneOnoffToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Animazione1ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Animazione2ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Animazione3ToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VediSetimmaginiToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AudioOnOffToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonAvvia As System.Windows.Forms.Button
    Friend WithEvents AvviaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Butt_1PassoBack As System.Windows.Forms.Button
    Friend WithEvents HallOfFameToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResettaRecordToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtRivedi As System.Windows.Forms.Button
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RegistraPartitaOnOffToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DifficoltàToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FacileToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DifficileToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoltoDifficileToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButtAudio As System.Windows.Forms.Button
    Friend WithEvents ButtAnimazione As System.Windows.Forms.Button
    Friend WithEvents ButtAutocompletamento As System.Windows.Forms.Button
    Friend WithEvents ButtAzzera As System.Windows.Forms.Button
    Friend WithEvents ButtHallOfFame As System.Windows.Forms.Button
    Friend WithEvents ButtRegistra As System.Windows.Forms.Button

End Class
