' Runs a 2048 puzzle on a Windows form: a 5x5 integer array holds the board in rows and columns 1
' to 4, with 1 for an empty cell and powers of two for tiles. A direction key or button asks
' Consenso_Mosse whether the move changes anything, saves a one-step undo copy, slides and merges
' through an Elabora_Matrice4x4 routine, adds a random tile and redraws sixteen picture boxes from
' images built by Crea_Simboli. Each redraw during play also checks the record and may append the
' board to a replay file, which Rivedi mode reads back line by line. Stato_eventi and InMovimento
' decide which handlers act.
Imports _2048_the_game.Module_Classi_Funzioni_Variabili
Imports System
Imports System.IO
Imports System.Media
Imports System.Threading.Thread
''' <summary>
''' Keeps the whole game state in fields of the form. The move, render, record and replay routines
''' all read and write the same board, score, move counter and state flags instead of passing them
''' as arguments.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Image set loaded from settings before the constructor body runs. The constructor replaces
    ''' any value outside 1 to 8 with 2, because Crea_Simboli builds images only for 1 to 8 and
    ''' Scelta_Colori is indexed by this number.
    ''' </summary>
    Public TipoGrafica As Short = My.Settings.Immagini_Set

    ''' <summary>
    ''' Game phases kept in Stato_eventi: Azzerato before Play, Avviato while playing (set by the
    ''' first random tile and by each allowed move), Back1Passo just after an undo, and Rivedi while
    ''' stepping through a saved file. Scoring, recording and the move counter act only in Avviato.
    ''' </summary>
    Public Enum Stato
        Azzerato = 0
        Avviato
        Completato
        Errato
        Back1Passo
        Rivedi
    End Enum

    ''' <summary>
    ''' True while a move is being drawn. The direction handlers and ProcessCmdKey drop all input
    ''' while it is set, so a key press cannot start a second move on a half-drawn board.
    ''' </summary>
    Public InMovimento As Boolean
    Public Tempo As DateTime
    ''' <summary>
    ''' Start of the game clock. Timer1_Tick keeps moving it to the current time while the state is
    ''' Azzerato, so elapsed time counts from about the moment play begins.
    ''' </summary>
    Public Partenza As DateTime = DateTime.Now()
    ''' <summary>
    ''' Set by Button_Auto_Click and cleared by Butt_Stop_Click, or by verifica_Mosse when the
    ''' automatic player is stuck; while it is True, a blocked board does not open Game_Over.
    ''' </summary>
    Public AutoOn As Boolean = False
    Public Move_R As Boolean      '  consenso a spostare le colonne a destra
    Public Move_L As Boolean      '  consenso a spostare le colonne a sinistra
    Public Move_U As Boolean      '  consenso a spostare le rige in su
    Public Move_D As Boolean      '  consenso a spostare le rige in giù
    ''' <summary>
    ''' Cleared by verifica_Mosse when an automatic move is refused; Button_Auto_Click then tries an
    ''' Up move on its next 500th turn and sets the flag again.
    ''' </summary>
    Public Mosse_Auto As Boolean
    Public Audio_On As Boolean
    ''' <summary>
    ''' Checked by Visualizza_Immagine_Celle2048 before it animates the new tile. Replay forces it
    ''' off, and it is taken from the menu check again when replay ends or the game is reset.
    ''' </summary>
    Public Animazione_On As Boolean

    ''' <summary>
    ''' Empty until CreaSchema4X4Classic2048 redimensions it to 0..16; slots 1 to 16 hold the cells
    ''' in row order and slot 0 stays Nothing.
    ''' </summary>
    Public Mat4x4Pict_2048(-1) As PictureBox
    ''' <summary>
    ''' Board with bounds 0..4 in each dimension; only rows and columns 1 to 4 are used. A value of
    ''' 1 is an empty cell and any other value is a tile, so log2 of a tile minus 1 picks its image.
    ''' </summary>
    Public Matrice4x4(4, 4) As Integer
    ''' <summary>
    ''' Snapshot taken before each allowed move and restored by Back1PassoToolStrip_Click; it holds
    ''' one step only.
    ''' </summary>
    Public Matrice_Back1(4, 4) As Integer
    Public Potenze_del_2() As Integer = {2, 4, 8, 16, 32, 64, 128, 256, 512,
                                         1024, 2048, 4096, 8192, 16384}
    ''' <summary>
    ''' Holds Stato values.
    ''' </summary>
    Public Stato_eventi As Integer
    ''' <summary>
    ''' Running score: each merge adds the new tile's value and an undo subtracts Punti_Mossa.
    ''' </summary>
    Public Punteggio As Integer
    ''' <summary>
    ''' Points from the latest move alone. Each Elabora routine zeroes it first, so an undo removes
    ''' exactly that move's merges.
    ''' </summary>
    Public Punti_Mossa As Integer
    ''' <summary>
    ''' Counts moves during play; in Rivedi it is instead the index of the record line on screen.
    ''' </summary>
    Public mosse As Integer

    Public Record As Integer

    ''' <summary>
    ''' Cell of the latest random tile as "row-column", for example "3-2". It selects the cell to
    ''' animate and is written into each recorded line.
    ''' </summary>
    Public Indx_Nuovo_Val As String
    ''' <summary>
    ''' Largest tile reached. It is shown in PictureBox1, saved with a new record and compared
    ''' against the goal list; reset sets it to 2.
    ''' </summary>
    Public Max_Potenza_Raggiunta As Integer
    ''' <summary>
    ''' Last merged value passed to Verifica_Ultima_Potenza.
    ''' </summary>
    Public Ultima_Potenza As Integer
    ''' <summary>
    ''' Set by the Elabora routines whenever a tile slides or merges; a direction handler adds a new
    ''' tile only when it ends True.
    ''' </summary>
    Public Scambio_ok As Boolean
    ''' <summary>
    ''' Copy of Scambio_ok taken along with the undo snapshot and put back by the undo.
    ''' </summary>
    Public Scambio_ok_Back As Boolean           ' mossa consentita per il back1step

    ''' <summary>
    ''' Goals that open the congratulation window. Each entry is set to 0 once reached, so it fires
    ''' only once per game, and reset reloads the list.
    ''' </summary>
    Public Obiettivi_Punteggio() As Integer = {2048, 4096, 8192, 16384, 32768, 65536}
    ''' <summary>
    ''' Cell background for each image set, indexed directly by TipoGrafica (1 to 8), so the list
    ''' needs nine entries.
    ''' </summary>
    Public Scelta_Colori As New List(Of System.Drawing.Color)

    ''' <summary>
    ''' Suono1 plays on game over and on a replay file that cannot be read; Suono2 marks a new
    ''' record.
    ''' </summary>
    Private Suono1 = New System.Media.SoundPlayer("C:\Windows\Media\chord.wav")
    Private Suono2 = New System.Media.SoundPlayer("C:\Windows\Media\tada.wav")
    Private Suono3 = New SoundPlayer("C:\Windows\Media\notify.wav")
    Private Suono4 = New System.Media.SoundPlayer(My.Resources.win)
    Private Suono5 = New System.Media.SoundPlayer(My.Resources.VGOMyMove)

    ''' <summary>
    ''' Stamp for the name of a new recording file, taken from the clock text in lblInfo.
    ''' </summary>
    Private Memo_stringa_data As String
    ''' <summary>
    ''' Writer for a new recording. Concatena_Sequenza appends to a replayed file when play
    ''' continues from it, and Concatena picks which of the two Salva_Sequenza uses.
    ''' </summary>
    Private SequenzeInFile As StreamWriter
    Private Concatena_Sequenza As StreamWriter
    ''' <summary>
    ''' True after play resumes from a replay; while set, records are not updated and reaching a
    ''' goal does not raise Win.
    ''' </summary>
    Private Concatena As Boolean = False
    ''' <summary>
    ''' Image-set counter moved by the mouse wheel and set by the menu; it can go negative, so
    ''' Form1_MouseWheel folds it into 1 to 8.
    ''' </summary>
    Public countSetImm As Short
    ''' <summary>
    ''' Lines of the loaded replay file, one board per line, indexed by mosse.
    ''' </summary>
    Public RigaLetta() As String
    Public Registra_Partita As Boolean

    ''' <summary>
    ''' Restores the saved animation style and keeps the image set within 1 to 8. It forces style 1
    ''' on when none is checked, because Animazione_Pbx draws nothing unless one of the three styles
    ''' is checked.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Animazioni On/Off
        Animazione1ToolStrip.Checked = My.Settings.Animazione_1
        Animazione2ToolStrip.Checked = My.Settings.Animazione_2
        Animazione3ToolStrip.Checked = My.Settings.Animazione_3

        If TipoGrafica <> 1 And TipoGrafica <> 2 And TipoGrafica <> 3 And TipoGrafica <> 4 And TipoGrafica <> 5 And TipoGrafica <> 6 And TipoGrafica <> 7 And TipoGrafica <> 8 Then
            TipoGrafica = 2
        End If

        If Not (Animazione1ToolStrip.Checked) And Not (Animazione2ToolStrip.Checked) And Not (Animazione3ToolStrip.Checked) Then
            Animazione1ToolStrip.Checked = True
        End If

        Animazione_On = True
        Audio_On = True
        Registra_Partita = False
        RS = False
        Livello_Diff = 1

        Scelta_Colori.Add(Color.Blue)
        Scelta_Colori.Add(Color.Bisque)
        Scelta_Colori.Add(Color.DarkGray)
        Scelta_Colori.Add(Color.DarkKhaki)
        Scelta_Colori.Add(Color.Brown)
        Scelta_Colori.Add(Color.Brown)
        Scelta_Colori.Add(Color.DarkGreen)
        Scelta_Colori.Add(Color.Navy)
        Scelta_Colori.Add(Color.Navy)

        ' The timer starts at once, so lblInfo shows the running clock even before Play.
        Timer1.Enabled = True

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Order matters: the image list is built before the grid of picture boxes, and the grid must
    ''' exist before anything calls Visualizza_Immagine_Celle2048, which reads Mat4x4Pict_2048 slots
    ''' 1 to 16. The login dialog opens last and modally, with the board already prepared behind it.
    ''' </summary>
    Private Sub Form1_2048_Game_Load(sender As Object, e As EventArgs) Handles MyBase.Load  ' CARICA FORM1

        Nuovo_Record = False
        Scambio_ok = True
        Scambio_ok_Back = True
        Mosse_Auto = True
        Win = False
        Move_R = False
        Move_L = False
        Move_U = False
        Move_D = False

        CheckDirectory()
        Crea_Simboli(TipoGrafica)
        Inizializza_Matrice2048(Matrice4x4)
        Stato_eventi = Stato.Azzerato
        CreaSchema4X4Classic2048()
        Gestione_Difficolta_Livello()

        Me.Text = Me.Text + " v.9.6.6 "

        TextBox_Nome.BackColor = Color.Yellow


        InMovimento = False
        LoginForm1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Every close request through this form is cancelled. Settings are saved, the board is
    ''' disabled and the Messaggio window is shown in its place.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Messaggio.Show()
        Messaggio.WindowState = FormWindowState.Normal
        e.Cancel = True
        Me.Enabled = False
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Play works only from Azzerato. Random_Matrice4x4_2048 switches the state to Avviato and
    ''' places two tiles, the board is drawn, and the opening position becomes the undo snapshot.
    ''' The opening is drawn before Memo_data_Seq opens the writer, so a recording starts with the
    ''' position after the first move.
    ''' </summary>
    Private Sub Avvia_Click(sender As Object, e As EventArgs) Handles ButtonAvvia.Click   ' AVVIA E PARTE IL TIMER
        If Stato_eventi = Stato.Azzerato Then

            Inizializza_Matrice2048(Matrice4x4)
            Call Random_Matrice4x4_2048()
            Call Visualizza_Immagine_Celle2048(Matrice4x4)
            Call Copia_Matrice2048(Matrice4x4, Matrice_Back1)
            InMovimento = False

            ButtonAvvia.Enabled = False
            ButtRivedi.BackgroundImage = My.Resources.buttRivediBW
            ButtRivedi.Text = ""
            ButtonAvvia.Text = "in play"
            ' A fresh game always records into a new file rather than appending to a replay.
            Concatena = False
            If Registra_Partita Then
                Memo_data_Seq()
            End If

        End If
    End Sub

    Private Sub ButtAzzera_Click(sender As Object, e As EventArgs) Handles ButtAzzera.Click
        AzzeraToolStripMenuItem_Click(0, New System.EventArgs)
    End Sub

    Private Sub ButtRegistra_Click(sender As Object, e As EventArgs) Handles ButtRegistra.Click
        RegistraPartitaOnOffToolStrip_Click(0, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same steps as HallOfFameToolStrip_Click.
    ''' </summary>
    Private Sub ButtHallOfFame_Click(sender As Object, e As EventArgs) Handles ButtHallOfFame.Click
        CheckDirectory()
        RS = True
        Classifica_Gioco = New Holl_Of_Fame
        Classifica_Gioco.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Same pattern as the other three direction handlers. Consenso_Mosse decides whether the move
    ''' would change the board; only then is the snapshot taken, the state set back to Avviato and a
    ''' pending Win cleared. The move then runs anyway, and when nothing slid or merged,
    ''' verifica_Mosse checks for game over instead of adding a tile.
    ''' </summary>
    Private Sub But_UP_Click(sender As System.Object, e As System.EventArgs) Handles But_UP.Click
        '  comandi avanzati:  
        If InMovimento Then Exit Sub
        ' Up and Down do nothing in replay, where their buttons are hidden.
        If Stato_eventi = Stato.Rivedi Then Exit Sub

        Move_U = Consenso_Mosse(Matrice4x4, "U")    ' verifica consenso Qualsiasi Mossa

        If Move_U Then
            Copia_Matrice2048(Matrice4x4, Matrice_Back1)  ' memorizza passo precedente solo x Back1Step
            ' Saves the flag as it was before this move, since Scambio_ok is cleared just below.
            Scambio_ok_Back = Scambio_ok
            ' It also re-enables undo after a previous undo set Back1Passo.
            Stato_eventi = Stato.Avviato   ' la memoria è carica per almeno una mossa
            ' A reached goal freezes the clock display through Win; the first allowed move
            ' afterwards re-enables Timer1 and clears it.
            If Win Then
                Timer1.Enabled = True
                Win = False
            End If
        End If

        ' Cleared here so only this move's changes count.
        Scambio_ok = False
        Call Elabora_Matrice4x4_UP(Matrice4x4)
        If Scambio_ok Then
            ' A changed board always has an empty cell: a slide leaves its source cell empty and a
            ' merge empties one cell, so Estrai will find a place.
            Call Random_Matrice4x4_2048()
            ' Input stays blocked while the new tile is drawn and animated.
            InMovimento = True
            Call Visualizza_Immagine_Celle2048(Matrice4x4)
            InMovimento = False
            ' Highlights the pressed direction and counts the move.
            cambia_colore_P(sender)
        Else
            ' Nothing moved; check whether any move is left at all.
            Call verifica_Mosse(Matrice4x4)
        End If

    End Sub

    ''' <summary>
    ''' Mirror of But_UP_Click for downward moves.
    ''' </summary>
    Private Sub But_Down_Click(sender As Object, e As EventArgs) Handles But_Down.Click
        '  comandi avanzati:  
        If InMovimento Then Exit Sub
        If Stato_eventi = Stato.Rivedi Then Exit Sub
        Move_D = Consenso_Mosse(Matrice4x4, "D")    ' verifica consenso Qualsiasi Mossa

        If Move_D Then
            Copia_Matrice2048(Matrice4x4, Matrice_Back1)        ' memorizza passo precedente solo x Back1Step
            Scambio_ok_Back = Scambio_ok
            Stato_eventi = Stato.Avviato   ' la memoria è carica per almeno una mossa
            If Win Then
                Timer1.Enabled = True
                Win = False
            End If
        End If

        Scambio_ok = False
        Call Elabora_Matrice4x4_Down(Matrice4x4)
        If Scambio_ok Then
            Call Random_Matrice4x4_2048()
            InMovimento = True
            Call Visualizza_Immagine_Celle2048(Matrice4x4)
            InMovimento = False
            cambia_colore_P(sender)
        Else
            Call verifica_Mosse(Matrice4x4)
        End If

    End Sub

    Private Sub But_R_Click(sender As Object, e As EventArgs) Handles But_R.Click
        '  comandi avanzati: 
        If InMovimento Then Exit Sub
        ' In Rivedi, Right steps forward one recorded line, clamped to the scroll bar
        ' maximum.
        If Stato_eventi = Stato.Rivedi Then
            mosse += 1
            If mosse > HScrollBar1.Maximum Then mosse = HScrollBar1.Maximum
            Scorre_Matrice(mosse, AnimazioneOnoffToolStrip.Checked)
            Exit Sub
        End If


        ' Outside replay, the same flow as But_UP_Click.
        Move_R = Consenso_Mosse(Matrice4x4, "R")

        If Move_R Then
            Copia_Matrice2048(Matrice4x4, Matrice_Back1)  ' memorizza passo precedente solo x Back1Step
            Scambio_ok_Back = Scambio_ok
            Stato_eventi = Stato.Avviato   ' la memoria è carica per almeno una mossa
            If Win Then
                Timer1.Enabled = True
                Win = False
            End If
        End If

        Scambio_ok = False
        Call Elabora_Matrice4x4_Right(Matrice4x4)
        If Scambio_ok Then
            Call Random_Matrice4x4_2048()
            InMovimento = True
            Call Visualizza_Immagine_Celle2048(Matrice4x4)
            InMovimento = False
            cambia_colore_P(sender)
        Else
            Call verifica_Mosse(Matrice4x4)
        End If

    End Sub

    Private Sub But_L_Click(sender As Object, e As EventArgs) Handles But_L.Click
        '  comandi avanzati:  
        If InMovimento Then Exit Sub
        If Stato_eventi = Stato.Rivedi Then
            mosse -= 1
            If mosse < 1 Then mosse = 0
            Scorre_Matrice(mosse, AnimazioneOnoffToolStrip.Checked)
            Exit Sub
        End If

        Move_L = Consenso_Mosse(Matrice4x4, "L")

        If Move_L Then
            Copia_Matrice2048(Matrice4x4, Matrice_Back1)  ' memorizza passo precedente solo x Back1Step
            Scambio_ok_Back = Scambio_ok
            Stato_eventi = Stato.Avviato   ' la memoria è carica per almeno una mossa
            If Win Then
                Timer1.Enabled = True
                Win = False
            End If
        End If

        Scambio_ok = False
        Call Elabora_Matrice4x4_Left(Matrice4x4)
        If Scambio_ok Then
            Call Random_Matrice4x4_2048()
            InMovimento = True
            Call Visualizza_Immagine_Celle2048(Matrice4x4)
            InMovimento = False
            cambia_colore_P(sender)
        Else
            Call verifica_Mosse(Matrice4x4)   ' la mossa non è possibile
        End If

    End Sub

    Public Sub Back1PassoToolStrip_Click(sender As Object, e As EventArgs) Handles Back1PassoToolStrip.Click
        ' Undo is refused before a game starts, before its first move, right after an undo and in Rivedi.
        If Stato_eventi = Stato.Azzerato Or Stato_eventi = Stato.Back1Passo Or Stato_eventi = Stato.Rivedi Or mosse = 0 Then Exit Sub
        ' Each undo spends one Back_Bonus; with none left the request is ignored.
        If Back_Bonus < 1 Then Exit Sub
        Back_Bonus -= 1
        Butt_1PassoBack.Text = Back_Bonus.ToString
        ' Copies the snapshot back over the board. The snapshot itself stays, but Back1Passo
        ' blocks a second undo until the next allowed move.
        Copia_Matrice2048(Matrice_Back1, Matrice4x4)  '   ripristina 
        Visualizza_Immagine_Celle2048(Matrice4x4)
        ' Restores the move flag that held before the undone move.
        Scambio_ok = Scambio_ok_Back

        mosse -= 1
        ' Punti_Mossa holds only the undone move's merge points, so the score returns to its
        ' earlier value. Example: a score of 120 whose last move merged two 8s goes back to 104.
        Punteggio -= Punti_Mossa

        TSLabel_Stato.Text = "Stato: Punteggio " & Punteggio & "   Mosse " & mosse

        InMovimento = False
        ' While in this state, redraws do not update the record or the file, and the next allowed
        ' move sets Avviato again.
        Stato_eventi = Stato.Back1Passo

    End Sub


    ''' <summary>
    ''' Takes every key for the form and always returns True, so no key reaches a focused control
    ''' and the arrows move tiles instead of focus. During a move all keys are swallowed. Arrow keys
    ''' focus their button first and pass it as sender, so cambia_colore_P highlights it as if it
    ''' had been clicked.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                    ByVal keyData As System.Windows.Forms.Keys) As Boolean 'rilevamento tastiera   

        '  Cerca di forzare con cautela l' uso dei tasti, e assicurarsi dell' InputFocus
        If InMovimento Then Return True    ' non elaborare stati se in movimento
        Select Case keyData
            ' P behaves like the Play button, so it does nothing once a game is running.
            Case Keys.P
                Call Avvia_Click(ButtonAvvia, New System.EventArgs)
            Case Keys.Down
                But_Down.Focus()
                Call But_Down_Click(But_Down, New System.EventArgs)
            Case Keys.Up
                But_UP.Focus()
                Call But_UP_Click(But_UP, New System.EventArgs)
            Case Keys.Left
                But_L.Focus()
                Call But_L_Click(But_L, New System.EventArgs)
            Case Keys.Right
                But_R.Focus()
                Call But_R_Click(But_R, New System.EventArgs)
            Case Keys.D0
                AzzeraToolStripMenuItem_Click(0, New System.EventArgs)
            ' Escape and F4 both take the same exit path as the menu item.
            Case Keys.Escape
                EsciToolStripMenuItem_Click(0, New System.EventArgs)
            Case Keys.F4       '  attivato da solo L.S.Alt  
                EsciToolStripMenuItem_Click(0, New System.EventArgs)
            Case Keys.Z
                Back1PassoToolStrip_Click(0, New System.EventArgs)
            Case Keys.V
                VisualizzaTest_Immagini()
            Case Keys.H
                Animazione1ToolStrip_Click(1, New System.EventArgs)
            Case Keys.J
                Animazione2ToolStrip_Click(2, New System.EventArgs)
            Case Keys.K
                Animazione3ToolStrip_Click(3, New System.EventArgs)
            ' Digit keys 1 to 8 select the image set directly.
            Case Keys.D1
                ImmSet_Click(1)
            Case Keys.D2
                ImmSet_Click(2)
            Case Keys.D3
                ImmSet_Click(3)
            Case Keys.D4
                ImmSet_Click(4)
            Case Keys.D5
                ImmSet_Click(5)
            Case Keys.D6
                ImmSet_Click(6)
            Case Keys.D7
                ImmSet_Click(7)
            Case Keys.D8
                ImmSet_Click(8)
            Case Keys.F1
                Call GuidaToolStripMenuItem_Click(0, New System.EventArgs)
            ' Credits opens with the board disabled.
            Case Keys.F12
                Me.Enabled = False
                Credits.Show()
            ' Plus and minus change the passes per move within the NumericUpDown limits; its
            ' ValueChanged handler updates the button label.
            Case Keys.Add
                If NumericUpDown1.Value < NumericUpDown1.Maximum Then
                    NumericUpDown1.Value += 1
                End If
            Case Keys.Subtract
                If NumericUpDown1.Value > NumericUpDown1.Minimum Then
                    NumericUpDown1.Value -= 1
                End If
            Case Keys.F10
                HallOfFameToolStrip_Click(0, New System.EventArgs)
            Case Keys.R
                RegistraPartitaOnOffToolStrip_Click(0, New System.EventArgs)
            Case Keys.S
                AudioOnOffToolStrip_Click(0, New System.EventArgs)
            Case Keys.A
                AnimazioneOnoffToolStrip_Click(0, New System.EventArgs)
        End Select

        keyData = Keys.None
        Return True
    End Function

    Private Sub Touch_Input(sender As Object, e As EventArgs)
        With Panel1
        End With
    End Sub

    ''' <summary>
    ''' Brings the game back to Azzerato: score, move counter, goals, board, buttons, title and
    ''' scroll bar are reset and any open recording writer is closed. The goal list is reloaded so
    ''' each goal can be reached again.
    ''' </summary>
    Public Sub AzzeraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AzzeraToolStripMenuItem.Click  '  ripristina tutto

        Stato_eventi = Stato.Azzerato
        Punteggio = 0
        Punti_Mossa = 0
        mosse = 0
        Nuovo_Record = False
        ' A value of 2 makes PictureBox1 show the first image (log2 of 2 minus 1 = 0) on the empty
        ' board.
        Max_Potenza_Raggiunta = 2
        Obiettivi_Punteggio = {2048, 4096, 8192, 16384, 32768, 65536}
        TextBox_Nome.Text = Giocatore

        Inizializza_Matrice2048(Matrice4x4)
        ' The board is all 1s, so every cell is drawn empty; the state is Azzerato, so no record
        ' check or file write follows.
        Call Visualizza_Immagine_Celle2048(Matrice4x4)
        Scambio_ok = True

        InMovimento = False

        ButtonAvvia.Enabled = True
        ButtonAvvia.Text = "PLAY"

        ButtRivedi.BackgroundImage = My.Resources.buttRivedi
        ButtRivedi.Text = "rivedi"

        ' Animation follows the menu check again after a replay had forced it off.
        Animazione_On = AnimazioneOnoffToolStrip.Checked
        ' Up and Down come back after a replay hid them.
        But_UP.Visible = True
        But_Down.Visible = True

        Me.Text = "2048 the Game"
        RS = False
        Call Gestione_Difficolta_Livello()

        Timer1.Enabled = True

        HScrollBar1.Visible = False
        TSLabel_Stato.Text = "Stato: Punteggio " & Punteggio & "   Mosse " & mosse
        ' Either writer may still be Nothing here, so each is closed only if it was opened.
        Try
            SequenzeInFile?.Close()
            Concatena_Sequenza?.Close()

        Catch ex As Exception
            'nome gioco non ancora definito?
        End Try

    End Sub

    ''' <summary>
    ''' Exit goes through Messaggio like closing the window, with settings saved first.
    ''' </summary>
    Private Sub EsciToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsciToolStripMenuItem.Click
        Messaggio.Show()
        Messaggio.WindowState = FormWindowState.Normal
        My.Settings.Save()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Clicking the name opens the login window without waiting for it, and the board is disabled
    ''' meanwhile.
    ''' </summary>
    Private Sub TextBox_Nome_Click(sender As Object, e As EventArgs) Handles TextBox_Nome.Click
        Me.Enabled = False
        LoginForm1.Show()
    End Sub

    ''' <summary>
    ''' Plays by itself for at most 3000 turns with a fixed pattern: Down, Left, Down, Left each
    ''' turn, Right every 10th turn, and Up on a 500th turn after a refused move. DoEvents between
    ''' moves lets redraws and Butt_Stop_Click run, and whatever clears AutoOn ends the loop at the
    ''' next check.
    ''' </summary>
    Private Sub Button_Auto_Click(sender As Object, e As EventArgs) '  ( AutoGame)
        AutoOn = True

        For j As Integer = 1 To 3000
            If AutoOn = False Then Exit For
            Application.DoEvents()

            Call But_Down_Click(But_Down, New System.EventArgs)
            If AutoOn = False Then Exit For
            Application.DoEvents()

            Call But_L_Click(But_L, New System.EventArgs)
            If AutoOn = False Then Exit For

            Application.DoEvents()

            Call But_Down_Click(But_Down, New System.EventArgs)
            If AutoOn = False Then Exit For
            Application.DoEvents()

            Call But_L_Click(But_L, New System.EventArgs)
            If AutoOn = False Then Exit For


            ' Example: turns 10, 20 and 30 each add a Right move.
            If j Mod 10 = 0 Then
                Call But_R_Click(But_R, New System.EventArgs)
            End If
            If AutoOn = False Then Exit For

            ' Example: if verifica_Mosse clears Mosse_Auto at turn 437, Up is tried at turn 500
            ' and the flag is set again.
            If Mosse_Auto = False And j Mod 500 = 0 Then
                Mosse_Auto = True
                Call But_UP_Click(But_UP, New System.EventArgs)
                Application.DoEvents()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Only clears the flag; the loop stops at its next AutoOn check.
    ''' </summary>
    Private Sub Butt_Stop_Click(sender As Object, e As EventArgs)
        AutoOn = False
        Application.DoEvents()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Credits.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' The three animation styles act as radio items, and the choice is written to settings so the
    ''' constructor restores it; settings are saved on exit, on close and when the image set
    ''' changes.
    ''' </summary>
    Private Sub Animazione1ToolStrip_Click(sender As Object, e As EventArgs) Handles Animazione1ToolStrip.Click
        Animazione1ToolStrip.Checked = True
        Animazione2ToolStrip.Checked = False
        Animazione3ToolStrip.Checked = False
        My.Settings.Animazione_1 = True
        My.Settings.Animazione_2 = False
        My.Settings.Animazione_3 = False

    End Sub

    Private Sub Animazione2ToolStrip_Click(sender As Object, e As EventArgs) Handles Animazione2ToolStrip.Click
        Animazione2ToolStrip.Checked = True
        Animazione1ToolStrip.Checked = False
        Animazione3ToolStrip.Checked = False
        My.Settings.Animazione_2 = True
        My.Settings.Animazione_1 = False
        My.Settings.Animazione_3 = False

    End Sub

    Private Sub Animazione3ToolStrip_Click(sender As Object, e As EventArgs) Handles Animazione3ToolStrip.Click
        Animazione3ToolStrip.Checked = True
        Animazione1ToolStrip.Checked = False
        Animazione2ToolStrip.Checked = False
        My.Settings.Animazione_3 = True
        My.Settings.Animazione_1 = False
        My.Settings.Animazione_2 = False
    End Sub

    Private Sub VediSetimmaginiToolStrip_Click(sender As Object, e As EventArgs) Handles VediSetimmaginiToolStrip.Click
        VisualizzaTest_Immagini()
    End Sub

    ''' <summary>
    ''' ButtAnimazione_Click flips the flag and the check mark, then the style items are enabled
    ''' only while animation is on.
    ''' </summary>
    Private Sub AnimazioneOnoffToolStrip_Click(sender As Object, e As EventArgs) Handles AnimazioneOnoffToolStrip.Click
        ButtAnimazione_Click(sender, e)
        Animazione1ToolStrip.Enabled = AnimazioneOnoffToolStrip.Checked
        Animazione2ToolStrip.Enabled = AnimazioneOnoffToolStrip.Checked
        Animazione3ToolStrip.Enabled = AnimazioneOnoffToolStrip.Checked
    End Sub

    Private Sub AudioOnOffToolStrip_Click(sender As Object, e As EventArgs) Handles AudioOnOffToolStrip.Click
        ButtAudio_Click(sender, e)
    End Sub

    Private Sub GuidaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuidaToolStripMenuItem.Click
        MsgBox("P" & vbTab & "Play" & vbCrLf &
               "Frecce" & vbTab & "Sposta le caselle (in Rivedi: ← → scorrono la partita)" & vbCrLf &
               "Z" & vbTab & "Indietro di un passo" & vbCrLf &
               "0" & vbTab & "Resetta" & vbCrLf &
               "Esc, F4" & vbTab & "Esci" & vbCrLf &
               "+  -" & vbTab & "Passi per mossa (1 - 8)" & vbCrLf &
               "1 - 8" & vbTab & "Set di immagini (anche la rotella del mouse)" & vbCrLf &
               "V" & vbTab & "Mostra il set di immagini" & vbCrLf &
               "A" & vbTab & "Animazione On/Off" & vbCrLf &
               "H  J  K" & vbTab & "Animazione 1, 2, 3" & vbCrLf &
               "S" & vbTab & "Audio On/Off" & vbCrLf &
               "R" & vbTab & "Registra Partita On/Off" & vbCrLf &
               "F10" & vbTab & "Hall Of Fame" & vbCrLf &
               "F12" & vbTab & "Credits" & vbCrLf &
               "F1" & vbTab & "Guida", MsgBoxStyle.Information, "Guida")
    End Sub

    ''' <summary>
    ''' Ignored while a game runs; otherwise Avvia_Click applies its own Azzerato check.
    ''' </summary>
    Private Sub AvviaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AvviaToolStripMenuItem.Click
        If Stato_eventi = Stato.Avviato Then Exit Sub
        Call Avvia_Click(sender, e)
    End Sub

    Private Sub Butt_1PassoBack_Click(sender As Object, e As EventArgs) Handles Butt_1PassoBack.Click
        Call Back1PassoToolStrip_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Each wheel notch moves the image-set counter one step in the wheel's direction.
    ''' </summary>
    Private Sub Form1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If e.Delta > 0 Then
            countSetImm += 1
        ElseIf e.Delta < 0 Then
            countSetImm -= 1
        End If
        ' Mod keeps the sign in Visual Basic, so Math.Abs folds negative counts: countSetImm of 3
        ' or -3 both give set 4, and 8 gives set 1.
        ImmSet_Click(Math.Abs(countSetImm Mod 8) + 1)
    End Sub

    ''' <summary>
    ''' Each menu item's Tag carries its set number, read late-bound and kept in countSetImm so the
    ''' wheel continues from that set.
    ''' </summary>
    Private Sub ImmaginiSet_Click(sender As Object, e As EventArgs) Handles ImmaginiSet1ToolStrip.Click, ImmaginiSet2ToolStrip.Click, ImmaginiSet3ToolStrip.Click, ImmaginiSet4ToolStrip.Click,
                                                                             ImmaginiSet5ToolStrip.Click, ImmaginiSet6ToolStrip.Click, ImmaginiSet7ToolStrip.Click, ImmaginiSet8ToolStrip.Click
        countSetImm = Convert.ToInt16(sender.tag)
        ImmSet_Click(countSetImm)
    End Sub
    ''' <summary>
    ''' Switches the image set: saves it, rebuilds ImageList1, recolours the cells and redraws the
    ''' board with the new images. Ind must lie in 1 to 8, since Scelta_Colori is indexed by it.
    ''' </summary>
    Private Sub ImmSet_Click(Ind As Integer)
        TipoGrafica = Ind
        My.Settings.Immagini_Set = TipoGrafica
        My.Settings.Save()
        Crea_Simboli(TipoGrafica)
        For i As Integer = 1 To 16
            Mat4x4Pict_2048(i).BackColor = Scelta_Colori(TipoGrafica)
        Next
        Call Visualizza_Immagine_Celle2048(Matrice4x4)
        ' Redrawing can animate and set InMovimento during play, so it is cleared afterwards.
        InMovimento = False
    End Sub

    ''' <summary>
    ''' Creates a new Holl_Of_Fame window each time and disables the board while it is shown.
    ''' </summary>
    Friend Sub HallOfFameToolStrip_Click(sender As Object, e As EventArgs) Handles HallOfFameToolStrip.Click
        CheckDirectory()
        RS = True
        Classifica_Gioco = New Holl_Of_Fame
        Classifica_Gioco.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' The record can be reset only before a game starts; default values are saved and the four
    ''' record labels refreshed.
    ''' </summary>
    Private Sub ResettaRecordToolStrip_Click(sender As Object, e As EventArgs) Handles ResettaRecordToolStrip.Click
        If Stato_eventi = Stato.Azzerato Then
            My.Settings.Record = 2000
            My.Settings.Mosse_Rec = 100
            My.Settings.Nome = "Pippo"
            My.Settings.Max_Valore = 128
            My.Settings.Save()
            Label1.Text = "Punteggio Record: " & My.Settings.Record
            Label2.Text = "Mosse: " & My.Settings.Mosse_Rec
            Label3.Text = "Record di: " & My.Settings.Nome
            Label4.Text = "Max_Val: " & My.Settings.Max_Valore
        End If
    End Sub

    ''' <summary>
    ''' Difficulty cannot change during play or replay. All four items are unchecked here and
    ''' Gestione_Difficolta_Livello is called to apply Livello_Diff; level 0 is also the only level
    ''' that lets a replay be continued.
    ''' </summary>
    Private Sub FacileToolStrip_Click(sender As Object, e As EventArgs) Handles FacileToolStrip.Click
        If Stato_eventi = Stato.Avviato Or Stato_eventi = Stato.Rivedi Then Exit Sub
        Livello_Diff = 0
        FacileToolStrip.Checked = False
        MediaToolStrip.Checked = False
        DifficileToolStrip.Checked = False
        MoltoDifficileToolStrip.Checked = False
        Diff_Checked()
    End Sub

    Private Sub MediaToolStrip_Click(sender As Object, e As EventArgs) Handles MediaToolStrip.Click
        If Stato_eventi = Stato.Avviato Or Stato_eventi = Stato.Rivedi Then Exit Sub
        Livello_Diff = 1
        FacileToolStrip.Checked = False
        MediaToolStrip.Checked = False
        DifficileToolStrip.Checked = False
        MoltoDifficileToolStrip.Checked = False
        Diff_Checked()
    End Sub

    Private Sub DifficileToolStrip_Click(sender As Object, e As EventArgs) Handles DifficileToolStrip.Click
        If Stato_eventi = Stato.Avviato Or Stato_eventi = Stato.Rivedi Then Exit Sub
        Livello_Diff = 2
        FacileToolStrip.Checked = False
        MediaToolStrip.Checked = False
        DifficileToolStrip.Checked = False
        MoltoDifficileToolStrip.Checked = False
        Diff_Checked()
    End Sub

    Private Sub MoltoDifficileToolStrip_Click(sender As Object, e As EventArgs) Handles MoltoDifficileToolStrip.Click
        If Stato_eventi = Stato.Avviato Or Stato_eventi = Stato.Rivedi Then Exit Sub
        Livello_Diff = 3
        FacileToolStrip.Checked = False
        MediaToolStrip.Checked = False
        DifficileToolStrip.Checked = False
        MoltoDifficileToolStrip.Checked = False
        Diff_Checked()
    End Sub

    Public Sub Diff_Checked()
        Call Gestione_Difficolta_Livello()
    End Sub

    ''' <summary>
    ''' Cycles the passes per move from 1 to 8: text 8 becomes 1 and text 3 becomes 4. Setting
    ''' NumericUpDown1 raises ValueChanged, which writes the same number back to the button.
    ''' </summary>
    Private Sub ButtAutocompletamento_Click(sender As Object, e As EventArgs) Handles ButtAutocompletamento.Click
        Dim Q As Byte = Convert.ToByte(ButtAutocompletamento.Text)
        Q = ((Q Mod 8) + 1)
        ButtAutocompletamento.Text = Q.ToString
        NumericUpDown1.Value = Q
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ButtAutocompletamento.Text = NumericUpDown1.Value.ToString
    End Sub

    ''' <summary>
    ''' Toggles animation and keeps the button image and the menu check in step with Animazione_On.
    ''' </summary>
    Private Sub ButtAnimazione_Click(sender As Object, e As EventArgs) Handles ButtAnimazione.Click
        If Animazione_On Then
            ButtAnimazione.BackgroundImage = My.Resources.buttAnimazioneOff
            Animazione_On = Not Animazione_On
        Else
            ButtAnimazione.BackgroundImage = My.Resources.buttAnimazioneOn
            Animazione_On = Not Animazione_On
        End If
        AnimazioneOnoffToolStrip.Checked = Animazione_On

    End Sub

    ''' <summary>
    ''' Toggles sound and keeps the button image and the menu check in step with Audio_On.
    ''' </summary>
    Private Sub ButtAudio_Click(sender As Object, e As EventArgs) Handles ButtAudio.Click
        If Audio_On Then
            ButtAudio.BackgroundImage = My.Resources.buttAudioOff
            Audio_On = Not Audio_On
        Else
            ButtAudio.BackgroundImage = My.Resources.buttAudioOn
            Audio_On = Not Audio_On
        End If
        AudioOnOffToolStrip.Checked = Audio_On

    End Sub

    ''' <summary>
    ''' Returns True when the move in Direz ("U", "D", "L" or "R") would change the board: a tile
    ''' has an empty cell (value 1) beside it on the side it moves toward, or two equal tiles are
    ''' neighbours along that axis. Example for "L": row 4,1,1,2 is allowed because cell 3 is empty
    ''' with a 2 after it; row 2,4,8,16 is not. Any other Direz returns False.
    ''' </summary>
    Public Function Consenso_Mosse(ByRef Matr2048(,) As Integer, Direz As String) As Boolean  '  cerca se ci sono possibili mosse

        Consenso_Mosse = False ' inizializzazione

        Select Case Direz
            Case "U"
                For R As Integer = 1 To 3
                    For C As Integer = 4 To 1 Step -1
                        ' Every pair is checked; one match is enough, and the loops simply run to
                        ' the end.
                        If Matr2048(R, C) = Matr2048(R + 1, C) And Matr2048(R, C) > 1 Then
                            Consenso_Mosse = True
                        End If
                        If Matr2048(R, C) = 1 And Matr2048(R + 1, C) > 1 Then
                            Consenso_Mosse = True
                        End If
                    Next
                Next

            Case "L"
                For R As Integer = 1 To 4
                    For C As Integer = 1 To 3
                        If Matr2048(R, C) = Matr2048(R, C + 1) And Matr2048(R, C) > 1 Then
                            Consenso_Mosse = True
                        End If
                        If Matr2048(R, C) = 1 And Matr2048(R, C + 1) > 1 Then
                            Consenso_Mosse = True
                        End If
                    Next
                Next

            Case "D"
                For R As Integer = 4 To 2 Step -1
                    For C As Integer = 1 To 4
                        If Matr2048(R, C) = 1 And Matr2048(R - 1, C) > 1 Then
                            Consenso_Mosse = True
                        End If
                        If Matr2048(R, C) = Matr2048(R - 1, C) And Matr2048(R, C) > 1 Then
                            Consenso_Mosse = True
                        End If
                    Next
                Next
            Case "R"
                For R As Integer = 1 To 4
                    For C As Integer = 4 To 2 Step -1
                        If Matr2048(R, C) = 1 And Matr2048(R, C - 1) > 1 Then
                            Consenso_Mosse = True
                        End If
                        If Matr2048(R, C) = Matr2048(R, C - 1) And Matr2048(R, C) > 1 Then
                            Consenso_Mosse = True
                        End If
                    Next
                Next
        End Select

    End Function

    ''' <summary>
    ''' Called with each merged tile. Only a new maximum can count as a goal; when it is in
    ''' Obiettivi_Punteggio, the win sound plays, Congratulazioni opens with the value, the goal
    ''' entry is zeroed so it cannot fire twice, Premio_Bonus runs for the current level and the
    ''' board is disabled. Example: two 1024s merge into 2048, above a maximum of 1024, found at
    ''' index 0.
    ''' </summary>
    Public Sub Verifica_Ultima_Potenza(P As Integer)
        Ultima_Potenza = P                             ' aggiorna lo stato della Potenza massima
        If Ultima_Potenza > Max_Potenza_Raggiunta Then
            Max_Potenza_Raggiunta = Ultima_Potenza
            Dim I As Integer = Array.IndexOf(Obiettivi_Punteggio, Max_Potenza_Raggiunta)
            If I >= 0 Then
                ' A game continued from a replay does not raise Win, so the clock keeps running.
                If Not Concatena Then Win = True
                My.Computer.Audio.Play(My.Resources.win, AudioPlayMode.Background)
                Sleep(200)
                Dim Finestra_Congratulazioni As New Congratulazioni(Max_Potenza_Raggiunta)
                Finestra_Congratulazioni.Show()
                Obiettivi_Punteggio(I) = 0          ' azzera lo stato previsto
                Call Premio_Bonus(Livello_Diff)
                Me.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Down move. Runs NumericUpDown1.Value passes over every vertical pair from the bottom, each
    ''' step trying slide, merge and slide again, then keeps sliding until nothing moves. Merging is
    ''' allowed only on passes 0 and 2, so with three or more passes a column can merge twice in one
    ''' move.
    ''' </summary>
    Public Sub Elabora_Matrice4x4_Down(ByRef Matr2048(,) As Integer)

        Dim Ri As Integer = 0
        Scambio_ok = False
        Punti_Mossa = 0

        ' The pass count is read on every move, so changing it mid-game changes how far the next
        ' move reaches.
        Do While Ri < NumericUpDown1.Value  '  Asseconda l'utente:   un singolo valore può provocare movimenti inattesi

            For R As Integer = 4 To 2 Step -1
                For C As Integer = 1 To 4
                    If Matr2048(R, C) = 1 And Matr2048(R - 1, C) > 1 Then
                        Matr2048(R, C) = Matr2048(R - 1, C)
                        Matr2048(R - 1, C) = 1
                        Scambio_ok = True
                    End If

                    ' Merges only on the first and third pass, so a move has at most two rounds of
                    ' merging.
                    If Ri = 0 Or Ri = 2 Then
                        If Matr2048(R, C) = Matr2048(R - 1, C) And Matr2048(R, C) > 1 Then
                            ' The lower cell takes the doubled value and the upper one empties;
                            ' that pair is not visited again in the same pass, so the new tile
                            ' cannot merge twice within one pass.
                            Matr2048(R, C) *= 2
                            Matr2048(R - 1, C) = 1
                            ' Score grows by the new tile's value; two 8s add 16.
                            Punteggio += Matr2048(R, C)
                            Punti_Mossa += Matr2048(R, C)
                            Scambio_ok = True
                            If Audio_On Then My.Computer.Audio.Play(My.Resources.VGOMyMove, AudioPlayMode.Background)
                            Verifica_Ultima_Potenza(Matr2048(R, C))

                        End If
                    End If

                    If Matr2048(R, C) = 1 And Matr2048(R - 1, C) > 1 Then
                        Matr2048(R, C) = Matr2048(R - 1, C)
                        Matr2048(R - 1, C) = 1
                        Scambio_ok = True
                    End If

                Next
            Next
            Ri = Ri + 1
        Loop


        ' Repeats whole scans until one makes no slide, so tiles end packed toward the bottom with
        ' no gaps; no merging happens here. Example: a lone 2 at the top of a column moves one
        ' cell in the main pass, one cell in each of two more scans, and a last scan finds
        ' nothing.
        Ri = 1
        Do While Ri = 1
            Ri = 0
            For R As Integer = 4 To 2 Step -1
                For C As Integer = 1 To 4
                    If Matr2048(R, C) = 1 And Matr2048(R - 1, C) > 1 Then
                        Matr2048(R, C) = Matr2048(R - 1, C)
                        Matr2048(R - 1, C) = 1
                        Ri = 1
                        Scambio_ok = True
                    End If

                Next
            Next
        Loop

    End Sub

    ''' <summary>
    ''' Same scheme as Elabora_Matrice4x4_Down with rows scanned from the top, so tiles pack upward
    ''' and the upper cell of a pair keeps the merged value.
    ''' </summary>
    Public Sub Elabora_Matrice4x4_UP(ByRef Matr2048(,) As Integer)  ' elabora matrice4x4 nella  forma finale UP

        Dim Ri As Integer = 0
        Scambio_ok = False
        Punti_Mossa = 0

        Do While Ri < NumericUpDown1.Value  '  Asseconda l'utente:   un singolo valore può provocare movimenti inattesi
            For R As Integer = 1 To 3
                For C As Integer = 4 To 1 Step -1       '   una riga veloce
                    If Matr2048(R, C) = 1 And Matr2048(R + 1, C) > 1 Then
                        Matr2048(R, C) = Matr2048(R + 1, C)
                        Matr2048(R + 1, C) = 1
                        Scambio_ok = True
                    End If
                    If Ri = 0 Or Ri = 2 Then
                        If Matr2048(R, C) = Matr2048(R + 1, C) And Matr2048(R, C) > 1 Then
                            Matr2048(R, C) *= 2
                            Matr2048(R + 1, C) = 1
                            Punteggio += Matr2048(R, C)
                            Punti_Mossa += Matr2048(R, C)
                            Scambio_ok = True
                            If Audio_On Then My.Computer.Audio.Play(My.Resources.VGOMyMove, AudioPlayMode.Background)
                            Verifica_Ultima_Potenza(Matr2048(R, C))
                        End If
                    End If
                    If Matr2048(R, C) = 1 And Matr2048(R + 1, C) > 1 Then
                        Matr2048(R, C) = Matr2048(R + 1, C)
                        Matr2048(R + 1, C) = 1
                        Scambio_ok = True
                    End If
                Next
            Next
            Ri = Ri + 1
        Loop

        Ri = 1
        Do While Ri = 1              '  per la verifica di posizioni vuote
            Ri = 0                       '  l'uso potrebbe risultare un rilevamento fuori spazio 
            For R As Integer = 1 To 3
                For C As Integer = 4 To 1 Step -1
                    If Matr2048(R, C) = 1 And Matr2048(R + 1, C) > 1 Then
                        Matr2048(R, C) = Matr2048(R + 1, C)
                        Matr2048(R + 1, C) = 1
                        Ri = 1
                        Scambio_ok = True
                    End If
                Next
            Next
        Loop

    End Sub

    ''' <summary>
    ''' Same scheme, scanning each row from column 1. Example row 2,2,2,2: with one or two passes
    ''' the first pair merges to 4,1,2,2, the other 2s slide to 4,2,2,1 and no further merge
    ''' happens, adding 4 points; with three passes, pass 2 merges the middle pair into 4,4,1,1 for
    ''' 8 points in all.
    ''' </summary>
    Public Sub Elabora_Matrice4x4_Left(ByRef Matr2048(,) As Integer)

        Dim Ri As Integer = 0
        Scambio_ok = False
        Punti_Mossa = 0

        Do While Ri < NumericUpDown1.Value  '  Asseconda l'utente:   un singolo valore può provocare movimenti inattesi
            For R As Integer = 1 To 4
                For C As Integer = 1 To 3
                    If Matr2048(R, C) = 1 And Matr2048(R, C + 1) > 1 Then
                        Matr2048(R, C) = Matr2048(R, C + 1)
                        Matr2048(R, C + 1) = 1
                        Scambio_ok = True
                    End If
                    If Ri = 0 Or Ri = 2 Then
                        If Matr2048(R, C) = Matr2048(R, C + 1) And Matr2048(R, C) > 1 Then
                            Matr2048(R, C) *= 2
                            Matr2048(R, C + 1) = 1
                            Punteggio += Matr2048(R, C)
                            Punti_Mossa += Matr2048(R, C)
                            Scambio_ok = True
                            If Audio_On Then My.Computer.Audio.Play(My.Resources.VGOMyMove, AudioPlayMode.Background)
                            Verifica_Ultima_Potenza(Matr2048(R, C))
                        End If
                    End If
                    If Matr2048(R, C) = 1 And Matr2048(R, C + 1) > 1 Then
                        Matr2048(R, C) = Matr2048(R, C + 1)
                        Matr2048(R, C + 1) = 1
                        Scambio_ok = True
                    End If
                Next
            Next
            Ri = Ri + 1
        Loop

        Ri = 1
        Do While Ri = 1
            Ri = 0
            For R As Integer = 1 To 4
                For C As Integer = 1 To 3
                    If Matr2048(R, C) = 1 And Matr2048(R, C + 1) > 1 Then
                        Matr2048(R, C) = Matr2048(R, C + 1)
                        Matr2048(R, C + 1) = 1
                        Ri = 1
                        Scambio_ok = True
                    End If
                Next
            Next
        Loop

    End Sub      '   shortcut  Ctrl + M + S

    ''' <summary>
    ''' Same scheme, scanning each row from column 4, so tiles pack to the right and the right cell
    ''' of a pair keeps the merged value.
    ''' </summary>
    Public Sub Elabora_Matrice4x4_Right(ByRef Matr2048(,) As Integer)

        Dim Ri As Integer = 0
        Scambio_ok = False
        Punti_Mossa = 0

        Do While Ri < NumericUpDown1.Value  '  Asseconda l'utente:   un singolo valore può provocare movimenti inattesi
            For R As Integer = 1 To 4
                For C As Integer = 4 To 2 Step -1
                    If Matr2048(R, C) = 1 And Matr2048(R, C - 1) > 1 Then
                        Matr2048(R, C) = Matr2048(R, C - 1)
                        Matr2048(R, C - 1) = 1
                        Scambio_ok = True
                    End If

                    If Ri = 0 Or Ri = 2 Then
                        If Matr2048(R, C) = Matr2048(R, C - 1) And Matr2048(R, C) > 1 Then
                            Matr2048(R, C) *= 2
                            Matr2048(R, C - 1) = 1
                            Punteggio += Matr2048(R, C)
                            Punti_Mossa += Matr2048(R, C)
                            Scambio_ok = True
                            If Audio_On Then My.Computer.Audio.Play(My.Resources.VGOMyMove, AudioPlayMode.Background)
                            Verifica_Ultima_Potenza(Matr2048(R, C))
                        End If
                    End If
                    If Matr2048(R, C) = 1 And Matr2048(R, C - 1) > 1 Then
                        Matr2048(R, C) = Matr2048(R, C - 1)
                        Matr2048(R, C - 1) = 1
                        Scambio_ok = True
                    End If
                Next
            Next
            Ri = Ri + 1
        Loop

        Ri = 1
        Do While Ri = 1
            Ri = 0
            For R As Integer = 1 To 4
                For C As Integer = 4 To 2 Step -1
                    If Matr2048(R, C) = 1 And Matr2048(R, C - 1) > 1 Then
                        Matr2048(R, C) = Matr2048(R, C - 1)
                        Matr2048(R, C - 1) = 1
                        Ri = 1
                        Scambio_ok = True
                    End If
                Next
            Next
        Loop
    End Sub   '   shortcut  Ctrl + M + S

    ''' <summary>
    ''' Empties the board by writing 1 into rows and columns 1 to 4; row and column 0 are left
    ''' untouched.
    ''' </summary>
    Public Sub Inizializza_Matrice2048(ByRef Matr2048(,) As Integer)
        For R As Integer = 1 To 4
            For C As Integer = 1 To 4
                Matr2048(R, C) = 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Array.Copy treats a 5x5 array as one run of 25 elements in row order, so both arrays must be
    ''' 5x5; the unused row and column 0 are copied too.
    ''' </summary>
    Public Sub Copia_Matrice2048(ByRef Matr2048(,) As Integer, ByRef CopiaMatrice(,) As Integer)
        Array.Copy(Matr2048, CopiaMatrice, 25)   '    la memoria della matrice è rappresentata da una "fila" di 25 elementi
    End Sub

    ''' <summary>
    ''' Decides whether any move remains: an empty cell, or two equal neighbours in a row or a
    ''' column. With none left and no automatic play, Game_Over opens and the board is disabled.
    ''' Under automatic play it clears Mosse_Auto so Up is tried later, and ends automatic play on a
    ''' blocked board, since this is only called after a move changed nothing.
    ''' </summary>
    Public Sub verifica_Mosse(ByRef Matr2048(,) As Integer)

        Dim Ripeti_Gioca As Boolean = False

        For R As Integer = 1 To 4
            For C As Integer = 1 To 4
                If Matr2048(R, C) = 1 Then Ripeti_Gioca = True            '  cerca posizioni oltre al bordo con valore = 1
            Next
        Next

        For R As Integer = 1 To 4                                      '  cerca valori adiacenti uguali, in senso orizzontale e verticale
            For C As Integer = 1 To 3
                ' Equal 1s also match here, but such cells already counted as empty above.
                If Matr2048(R, C) = Matr2048(R, C + 1) Then Ripeti_Gioca = True
            Next
        Next

        For R As Integer = 1 To 3
            For C As Integer = 4 To 1 Step -1
                If Matr2048(R, C) = Matr2048(R + 1, C) Then Ripeti_Gioca = True
            Next
        Next

        If Ripeti_Gioca = False And AutoOn = False Then                                  '  blocca il gioco e visualizza "Game Over"
            If Audio_On = True Then Call Sleep(100)
            If Audio_On = True Then Suono1.Play()
            Game_Over.Show()
            Me.Enabled = False
            Exit Sub
        End If

        If Ripeti_Gioca = False And AutoOn = True Then
            Mosse_Auto = False                               '  tentativo non consentito suggerisce la tentata mossa UP
        End If

        If Scambio_ok = False And AutoOn = True And Ripeti_Gioca = True Then
            Mosse_Auto = False                               '  tentativo non consentito suggerisce la tentata mossa UP
        End If

        If Scambio_ok = False And AutoOn = True And Ripeti_Gioca = False Then
            AutoOn = False                             '  tentativo non consentito suggerisce la tentata mossa UP
        End If

    End Sub

    ''' <summary>
    ''' On the first call after Play the state is still Azzerato: it switches to Avviato, places one
    ''' tile, waits 200 ms and calls itself once more, now taking the plain path, so a new game
    ''' starts with two tiles. Later calls place one tile.
    ''' </summary>
    Public Sub Random_Matrice4x4_2048()              ' inserimento nuovi valori nelle caselle vuote
        If Stato_eventi = Stato.Azzerato Then    '    puo essere che l'utente prema una rotazione
            Stato_eventi = Stato.Avviato        '    prima di avviare il gioco
            Call Estrai()
            Call Sleep(200)
            Call Random_Matrice4x4_2048()    '    x evitare di visualizzare la casella subito
            Exit Sub                        '     dopo la scomparsa
        End If
        Call Estrai()
    End Sub

    ''' <summary>
    ''' Draws random cells until it hits an empty one, so the board must have one; Next(1, 5)
    ''' excludes 5 and gives 1 to 4. The value comes from Rand_2_4, and the cell is kept in
    ''' Indx_Nuovo_Val, for example "2-4".
    ''' </summary>
    Public Sub Estrai()
        Dim Rnd As New Random   'estrazione a caso di una casella vuota
        Dim Riga As Integer
        Dim Colonna As Integer
        Do
            Riga = Rnd.Next(1, 5)          '   contiene già la numerazione
            Colonna = Rnd.Next(1, 5)
        Loop Until Matrice4x4(Riga, Colonna) = 1
        Matrice4x4(Riga, Colonna) = Rand_2_4()
        Indx_Nuovo_Val = Riga & "-" & Colonna      '  stampa per controllo casella nuovo valore incluso
    End Sub

    Public Function Rand_2_4() As Integer              ' quale nuovo valore da inserire
        Dim rnd As New Random
        '  il nuovo valore é in funzione delle opzioni scelte
        ' Picks uniformly from opz_Scelta, so a value listed twice comes up twice as often. The
        ' list must hold at least one value.
        Return opz_Scelta(rnd.Next(0, opz_Scelta.Count))

    End Function

    ''' <summary>
    ''' Called after each redraw during play. A score above the saved record overwrites the saved
    ''' record, move count, name and maximum tile at once, so the record is stored as it grows
    ''' rather than at game end; the sound and red label come only once per game, guarded by
    ''' Nuovo_Record. A game continued from a replay never sets a record.
    ''' </summary>
    Private Sub Controlla_Punteggio()
        If Concatena Then Exit Sub
        ' Example: with a record of 2000, a score of 2004 is saved; a score equal to the record is
        ' not.
        If Punteggio - My.Settings.Record > 0 Then
            Giocatore = TextBox_Nome.Text
            My.Settings.Record = Punteggio
            My.Settings.Mosse_Rec = mosse
            My.Settings.Nome = Giocatore
            My.Settings.Max_Valore = Max_Potenza_Raggiunta
            My.Settings.Save()
            If Audio_On Then Sleep(200)
            If Nuovo_Record = False Then
                Nuovo_Record = True
                If Audio_On Then Suono2.play()
                Label1.ForeColor = Color.Red
            End If
        End If

        Label1.Text = "Punteggio Record: " & My.Settings.Record
        Label2.Text = "Mosse: " & My.Settings.Mosse_Rec
        Label3.Text = "Record di: " & My.Settings.Nome
        Label4.Text = "Max_Val: " & My.Settings.Max_Valore

        TSLabel_Stato.Text = "Stato: Punteggio " & Punteggio & "   Mosse " & mosse
    End Sub

    ''' <summary>
    ''' While Win is set the clock display stands still. In Azzerato it shows the time of day and
    ''' keeps Partenza current; in Avviato it shows the time since Partenza. Other states leave the
    ''' label alone, so a replay keeps showing the recorded timestamp.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Win Then Exit Sub
        If Stato_eventi = Stato.Azzerato Then
            lblInfo.Text = DateTime.Now.ToString()
            Partenza = DateTime.Now()
            Exit Sub
        ElseIf Stato_eventi = Stato.Avviato Then
            ' OLE automation dates count in days, so the difference is a fraction of a day turned
            ' back into a DateTime whose time of day is the elapsed time; 90 seconds gives a time
            ' part of 00:01:30.
            Tempo = DateTime.FromOADate(DateTime.Now.ToOADate - Partenza.ToOADate)
            lblInfo.Text = "Tempo:        " & Tempo
        End If
    End Sub

    ''' <summary>
    ''' Builds the sixteen 84-pixel cells on Panel1 row by row, two pixels apart, starting at (13,
    ''' 12); each Tag holds "row-column", which is how Visualizza_Immagine_Celle2048 pairs a cell
    ''' with the board. Example: row 2, column 3 sits at x = 13 + 2 × 86 = 185 and y = 12 + 86 = 98.
    ''' </summary>
    Public Sub CreaSchema4X4Classic2048()
        Panel1.Controls.Clear() ' elimina schema sul pannello1 tutti i controlli
        ' Bounds 0..16; the loop below fills slots 1 to 16 only.
        ReDim Mat4x4Pict_2048(16)

        Dim px As Integer
        Dim py As Integer = 12
        Dim index As Integer = 0
        Dim Dimension As Integer = 84                           ' 84 = misura dei pixel

        For L As Integer = 1 To 4
            px = 13
            For C As Integer = 1 To 4
                index = index + 1
                Mat4x4Pict_2048(index) = New PictureBox
                Mat4x4Pict_2048(index).AutoSize = False
                Mat4x4Pict_2048(index).Font = New System.Drawing.Font("Arial", 12, System.Drawing.FontStyle.Bold)
                Mat4x4Pict_2048(index).Size = New Size(Dimension, Dimension)
                Mat4x4Pict_2048(index).Location = New Point(px, py)
                Mat4x4Pict_2048(index).BackColor = Scelta_Colori(TipoGrafica)
                Mat4x4Pict_2048(index).ForeColor = Color.Maroon
                Mat4x4Pict_2048(index).Name = "Cella_" & L.ToString & "-" & C.ToString
                Mat4x4Pict_2048(index).Text = C.ToString
                Mat4x4Pict_2048(index).Tag = L.ToString & "-" & C.ToString
                Mat4x4Pict_2048(index).BackgroundImageLayout = ImageLayout.Center
                Panel1.Controls.Add(Mat4x4Pict_2048(index))
                px = px + (Dimension + 2)
            Next
            py = py + (Dimension + 2)
        Next

    End Sub

    ''' <summary>
    ''' Paints all four direction buttons white and highlights the one matching the sender's Tag
    ''' ("L", "R", "U" or "D"); any other Tag leaves all four white. The move counter grows only in
    ''' Avviato, and the timer is switched back on if it was off.
    ''' </summary>
    Private Sub cambia_colore_P(sender As Object)

        Dim Testo As String = sender.tag
        But_L.BackColor = Color.White
        But_R.BackColor = Color.White
        But_UP.BackColor = Color.White
        But_Down.BackColor = Color.White
        Select Case Testo
            Case "L"
                But_L.BackColor = Color.DarkOliveGreen      '   visualizza direzione quando è attivata
            Case "R"
                But_R.BackColor = Color.DarkOliveGreen
            Case "U"
                But_UP.BackColor = Color.DarkOliveGreen
            Case "D"
                But_Down.BackColor = Color.DarkOliveGreen
        End Select

        If Stato_eventi = Stato.Avviato Then
            mosse += 1
            TSLabel_Stato.Text = "Stato: Punteggio " & Punteggio & "   Mosse " & mosse
        End If
        If Timer1.Enabled = False Then Timer1.Enabled = True

    End Sub
                                ' Animazione picture box
    Public Sub Animazione_Pbx(ByRef Pbx As PictureBox)
        ' Animates the new tile's box in the checked style; if several are checked, style 2 wins
        ' over 1 and 1 over 3. InMovimento is set here only during play and callers clear it
        ' afterwards. A Nothing box, as slot 0 is, returns at once.
        If Stato_eventi = Stato.Avviato Then InMovimento = True
        If Pbx Is Nothing Then Exit Sub

        Dim PuntoArr As Point
        Dim IncremL As Integer
        Dim wcur As Integer
        Dim n As Integer
        Dim p As Integer
        Dim dc As Integer

        Me.Refresh()
        ' Style 2: five steps that shrink the box by 3 pixels and shift it 1 pixel right and down,
        ' then five steps back, so size and place end where they began (15 and 5 pixels each way).
        If (Animazione2ToolStrip.Checked = True) Then
            Pbx.BringToFront()
            wcur = 3   '   circa


            For n = 1 To 5    ' 84 / 20
                Pbx.Width = Pbx.Width - wcur
                Pbx.Height = Pbx.Height - wcur
                Sleep(1)
                IncremL = 1                    '   semplice PictureBOx ridotto
                PuntoArr = New Point(Pbx.Left + IncremL, Pbx.Top + IncremL)
                Pbx.Location = PuntoArr
            Next
            For p = 1 To 5     '    reset
                Pbx.Width = Pbx.Width + wcur
                Pbx.Height = Pbx.Height + wcur
                Sleep(50)
                IncremL = 1
                PuntoArr = New Point(Pbx.Left - IncremL, Pbx.Top - IncremL)
                Pbx.Location = PuntoArr
                Pbx.Refresh()

            Next

        ElseIf Animazione1ToolStrip.Checked Then
            ' Style 1: hides the image, then draws it sliding down from 84 pixels above into place
            ' over 85 frames, and finally puts the image back so the box repaints normally.
            Dim myBitmap As Bitmap = Pbx.Image
            Pbx.Image = Nothing    '    Registra + cancella
            Pbx.Refresh()
            For dc = -84 To 0
                Using g As Graphics = Pbx.CreateGraphics
                    g.DrawImage(myBitmap, 0, dc, 84, 84)    '   Semplice visualizzazione
                End Using
                Sleep(2)    ' velocità d'animazione
            Next
            Pbx.Image = myBitmap
            Pbx.Refresh()

        ElseIf Animazione3ToolStrip.Checked Then
            ' Style 3: grows the image from the centre with offset 42 - dc \ 2 and size dc; at dc
            ' = 10 it is drawn 10 pixels wide at (37, 37), and at dc = 84 at full size from (0,
            ' 0).
            Dim myBitmap As Bitmap = Pbx.Image
            Pbx.Image = Nothing    '    Registra + cancella
            Pbx.Refresh()
            For dc = 0 To 84
                Using g As Graphics = Pbx.CreateGraphics
                    g.DrawImage(myBitmap, 42 - dc \ 2, 42 - dc \ 2, dc, dc)           '   restringe la Pictubox
                End Using
                Sleep(2)  '     velocità immagine animata
            Next
            Pbx.Image = myBitmap    ' ripristina l'immagine
            Pbx.Refresh()

        End If

    End Sub
    ''' <summary>
    ''' Draws the board: a cell holding 1 gets no image, any other value gets image log2(value) - 1
    ''' from ImageList1. The cell matching Indx_Nuovo_Val is the one animated, and PictureBox1 shows
    ''' the largest tile. In Avviato it then updates the record and, when recording is on, appends
    ''' the board to the file.
    ''' </summary>
    Public Sub Visualizza_Immagine_Celle2048(ByRef Matr2048(,) As Integer)

        ' Stays 0 when no cell matches the new tile; slot 0 is Nothing, so Animazione_Pbx then
        ' returns without drawing.
        Dim cellaAnimata As Integer

        For index As Integer = 1 To 16    '          cerca la cella corrispondente nella picturebox1matrice
            Dim Testo As String = Mat4x4Pict_2048(index).Tag     '  la Tag identifica le celle junstamente con Testo1 e Testo2
            For C As Integer = 1 To 4
                For R As Integer = 1 To 4
                    ' Here C runs over rows and R over columns, matching the "row-column" Tag.
                    Dim Formatta As String = C & "-" & R
                    If Formatta = Testo Then
                        If Matr2048(C, R) = 1 Then
                            Mat4x4Pict_2048(index).Image = Nothing      '  se zero lacasella viene svuotata
                        Else
                            ' Tiles must be powers of two from 2 to 65536, the sixteen entries of
                            ' ImageList1: 16 gives image 3 and 65536 gives image 15.
                            Mat4x4Pict_2048(index).Image = ImageList1.Images(CInt(Math.Log(Matr2048(C, R), 2)) - 1)
                            If Formatta = Indx_Nuovo_Val Then cellaAnimata = index
                        End If

                    End If
                Next
            Next

        Next

        If Max_Potenza_Raggiunta > 1 Then
            PictureBox1.BackgroundImage = ImageList1.Images(CInt(Math.Log(Max_Potenza_Raggiunta, 2)) - 1)
        End If
        If Animazione_On Then Call Animazione_Pbx(Mat4x4Pict_2048(cellaAnimata))
        Me.Refresh()

        If Stato_eventi = Stato.Avviato Then
            Call Controlla_Punteggio()
            If Registra_Partita Then
                Salva_Sequenza(Indx_Nuovo_Val)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Refills ImageList1 with sixteen 84×84 images for set TipoSimboli, image L standing for tile
    ''' 2^(L+1), from 2 up to 65536, then sets the panel colours and the menu check. Sets 1 to 4, 7
    ''' and 8 are drawn in code; 5 and 6 copy the first sixteen images of ImageList2 and ImageList3.
    ''' Any other number leaves the list empty.
    ''' </summary>
    Private Sub Crea_Simboli(ByVal TipoSimboli As Short)

        Dim Bmp As Bitmap = Nothing
        ImageList1.Images.Clear()
        If TipoSimboli = 1 Then

            Dim p2 As New System.Drawing.SolidBrush(Drawing.Color.Transparent)

            Dim colorTest As New List(Of Brush)     ' per il testo dell'immagine
            colorTest.Add(Brushes.Black)
            colorTest.Add(Brushes.Black)
            colorTest.Add(Brushes.White)
            colorTest.Add(Brushes.DarkRed)
            colorTest.Add(Brushes.Blue)
            colorTest.Add(Brushes.Yellow)
            colorTest.Add(Brushes.Blue)
            colorTest.Add(Brushes.Black)
            colorTest.Add(Brushes.White)
            colorTest.Add(Brushes.LimeGreen)
            colorTest.Add(Brushes.White)
            colorTest.Add(Brushes.DarkRed)
            colorTest.Add(Brushes.Red)
            colorTest.Add(Brushes.Yellow)
            colorTest.Add(Brushes.White)
            colorTest.Add(Brushes.DarkGoldenrod)

            ' Each row gives the tile value printed on the image and the red, green and blue of
            ' its circle.
            Dim LivelloColori(,) As Integer = {{2, 14, 209, 69}, {4, 255, 127, 39}, {8, 185, 122, 86},
                                               {16, 0, 168, 243}, {32, 225, 184, 44}, {64, 0, 53, 243},
                                               {128, 255, 242, 0}, {256, 196, 255, 14}, {512, 160, 13, 234},
                                               {1024, 155, 112, 77}, {2048, 230, 17, 81}, {4096, 181, 181, 223},
                                               {8192, 91, 92, 67}, {16384, 60, 60, 40}, {32768, 40, 40, 10},
                                               {65536, 0, 0, 0}}

            '   'cerchio
            For L As Integer = 0 To 15
                Bmp = New System.Drawing.Bitmap(84, 84)
                Using g As Graphics = Graphics.FromImage(Bmp)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                    Dim Testo As String = LivelloColori(L, 0).ToString
                    p2 = New System.Drawing.SolidBrush(Drawing.Color.FromArgb(255, LivelloColori(L, 1), LivelloColori(L, 2), LivelloColori(L, 3)))
                    g.Clear(Color.Snow)

                    g.FillEllipse(p2, -14, -14, 111, 111)       '   stampa il cerchio, un esagono
                    ' Font size and x offset follow the digit count so longer numbers still fit:
                    ' one digit at x 26, two at 18, three at 8, four at 5 in 22 point, five at 3
                    ' in 19 point.
                    If L < 2 Then
                        Using f1 As New Font("Arial", 26, FontStyle.Bold)
                            g.DrawString(Testo, f1, colorTest(L), New PointF(26.0F, 22))
                        End Using
                    ElseIf L = 2 Then
                        Using f1 As New Font("Arial", 26, FontStyle.Regular)
                            g.DrawString(Testo, f1, colorTest(L), New PointF(26.0F, 22))
                        End Using
                    ElseIf L > 2 And L < 6 Then
                        Using f1 As New Font("Arial", 26, FontStyle.Regular)
                            g.DrawString(Testo, f1, colorTest(L), New PointF(18.0F, 22))
                        End Using
                    ElseIf L > 5 And L < 9 Then
                        Using f1 As New Font("Arial", 26, FontStyle.Regular)
                            g.DrawString(Testo, f1, colorTest(L), New PointF(8.0F, 22))
                        End Using
                    ElseIf L > 8 And L < 13 Then
                        Using f1 As New Font("Arial", 22, FontStyle.Regular)
                            g.DrawString(Testo, f1, colorTest(L), New PointF(5.0F, 26))
                        End Using
                    ElseIf L > 12 Then
                        Using f1 As New Font("Arial", 19, FontStyle.Regular)         '    posizione
                            g.DrawString(Testo, f1, colorTest(L), New PointF(3.0F, 28))
                        End Using
                    End If

                End Using
                ImageList1.Images.Add(Bmp)
            Next

            Panel1.BackColor = Color.Snow
            PictureBox1.BackColor = Color.Silver
            Call ToolStrip_Checked(TipoGrafica)
            Exit Sub

        ElseIf TipoSimboli = 2 Then

            Dim pt As New System.Drawing.SolidBrush(Drawing.Color.Transparent)

            ' Same layout as set 1 but for squares; every value from 4096 up gets a black square.
            Dim LivelloColori(,) As Integer = {{2, 245, 245, 245}, {4, 245, 245, 220}, {8, 242, 177, 121},
                                               {16, 245, 149, 99}, {32, 245, 124, 97}, {64, 255, 10, 10},
                                               {128, 250, 220, 90}, {256, 240, 225, 80}, {512, 235, 200, 0},
                                               {1024, 230, 190, 0}, {2048, 220, 160, 0}, {4096, 0, 0, 0},
                                               {8192, 0, 0, 0}, {16384, 0, 0, 0}, {32768, 0, 0, 0},
                                               {65536, 0, 0, 0}}

            '   'quadrato 
            For L As Integer = 0 To 15
                Bmp = New System.Drawing.Bitmap(84, 84)
                Using g As Graphics = Graphics.FromImage(Bmp)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                    Dim Testo As String = LivelloColori(L, 0).ToString
                    pt = New System.Drawing.SolidBrush(Drawing.Color.FromArgb(255, LivelloColori(L, 1), LivelloColori(L, 2), LivelloColori(L, 3)))
                    g.FillRectangle(pt, 4, 4, 76, 76)

                    If L < 3 Then
                        Using f1 As New Font("Arial", 32, FontStyle.Bold)
                            g.DrawString(Testo, f1, Brushes.DarkSlateGray, New PointF(24.0F, 20))
                        End Using
                    ElseIf L < 6 And L > 2 Then
                        Using f1 As New Font("Arial", 32, FontStyle.Bold)
                            g.DrawString(Testo, f1, Brushes.White, New PointF(12.0F, 20))
                        End Using
                    ElseIf L < 9 And L > 5 Then
                        Using f1 As New Font("Arial", 28, FontStyle.Bold)
                            g.DrawString(Testo, f1, Brushes.White, New PointF(6.0F, 22))
                        End Using
                    ElseIf L < 13 And L > 8 Then
                        Using f1 As New Font("Arial", 22, FontStyle.Bold)
                            g.DrawString(Testo, f1, Brushes.White, New PointF(5.0F, 26))
                        End Using

                    ElseIf L > 12 Then
                        Using f1 As New Font("Arial", 18, FontStyle.Bold)         '    posizione
                            g.DrawString(Testo, f1, Brushes.White, New PointF(5.0F, 28))
                        End Using
                    End If

                End Using
                ImageList1.Images.Add(Bmp)
            Next

            Panel1.BackColor = Color.Gray
            PictureBox1.BackColor = Color.Gray
            Call ToolStrip_Checked(TipoGrafica)
            Exit Sub

        ElseIf TipoSimboli = 3 Then


            Dim pt As New System.Drawing.SolidBrush(Drawing.Color.FromArgb(255, 220, 220, 220))
            Dim pt2 As New System.Drawing.SolidBrush(Drawing.Color.FromArgb(255, 40, 40, 40))

            '   'poligono
            For L As Integer = 0 To 15
                Bmp = New System.Drawing.Bitmap(84, 84)
                Using g As Graphics = Graphics.FromImage(Bmp)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                    g.SmoothingMode = Drawing.Drawing2D.SmoothingMode.AntiAlias
                    ' Set 3 prints the number only from 1024 up; smaller tiles are told apart by
                    ' the polygon alone, which has L + 3 sides and side length 28 - L, from a
                    ' triangle for 2 to 18 sides for 65536.
                    Dim Testo As String = (2 ^ (L + 1)).ToString
                    ' Colour darkens toward lower L; L = 15 gives (150, 150, 255) and L = 0 gives
                    ' black.
                    pt2 = New System.Drawing.SolidBrush(Drawing.Color.FromArgb(255, 10 * L, (L * 10), 17 * L))

                    g.FillRectangle(pt, 0, 0, 84, 84)
                    Poligono_Regolare(g, pt2, 28 - L, L + 3, 42, 41, 0, True)
                    If L < 13 And L > 8 Then
                        Using f1 As New Font("Arial", 22, FontStyle.Bold)
                            g.DrawString(Testo, f1, Brushes.White, New PointF(5.0F, 26))
                        End Using
                    ElseIf L > 12 Then
                        Using f1 As New Font("Arial", 19, FontStyle.Bold)         '    posizione
                            g.DrawString(Testo, f1, Brushes.Black, New PointF(3.0F, 28))
                        End Using
                    End If
                End Using
                ImageList1.Images.Add(Bmp)
            Next

            Panel1.BackColor = Color.IndianRed
            PictureBox1.BackColor = Color.DarkKhaki
            Call ToolStrip_Checked(TipoGrafica)
            Exit Sub

        ElseIf TipoSimboli = 4 Then

            Dim pt1 As New System.Drawing.SolidBrush(Drawing.Color.Blue)
            Dim pt2 As New System.Drawing.SolidBrush(Drawing.Color.Yellow)
            For L As Integer = 0 To 15
                Bmp = New System.Drawing.Bitmap(84, 84)
                Using g As Graphics = Graphics.FromImage(Bmp)
                    g.FillRectangle(pt1, 0, 0, 84, 84)
                    ' Set 4 is a yellow bar whose top sits at 75 - 5L, so tile 2 shows a 9-pixel
                    ' bar and 65536 fills the whole cell.
                    g.FillRectangle(pt2, 0, 75 - (L * 5), 84, 84)
                End Using
                ImageList1.Images.Add(Bmp)
            Next


            Panel1.BackColor = Color.Coral
            PictureBox1.BackColor = Color.Brown
            Call ToolStrip_Checked(TipoGrafica)


            Exit Sub

        ElseIf TipoSimboli = 5 Then   'img_1

            ' ImageList2 needs at least sixteen images, as does ImageList3 below.
            For L As Integer = 0 To 15                                    'immagini esterne
                ImageList1.Images.Add(ImageList2.Images(L))
            Next
            Panel1.BackColor = Color.Brown
            PictureBox1.BackColor = Color.Brown
            Call ToolStrip_Checked(TipoGrafica)


            Exit Sub
        ElseIf TipoSimboli = 6 Then   'img_2

            For L As Integer = 0 To 15      '  img_2
                ImageList1.Images.Add(ImageList3.Images(L))
            Next
            Panel1.BackColor = Color.DarkGreen
            PictureBox1.BackColor = Color.DarkGreen
            Call ToolStrip_Checked(TipoGrafica)
            Exit Sub
        ElseIf TipoSimboli = 7 Then   'img_3
            Dim SimbolN() As String = {"    I", "   II", "  III", "  IV", "   V", "   VI", "  VII", " VIII",
                                        "  IX", "   X", "  XI", "  XII", " XIII", " XIV", "  XV", " XVI"}
            For L As Integer = 0 To 15      '  img_3
                Bmp = New System.Drawing.Bitmap(84, 84)
                Using g As Graphics = Graphics.FromImage(Bmp)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                    g.FillRectangle(Brushes.Navy, 0, 0, 84, 84)
                    Using f1 As New Font("Georgia", 22, FontStyle.Regular)
                        g.DrawString(SimbolN(L), f1, Brushes.Red, New PointF(5.0F, 26))
                    End Using
                End Using
                ImageList1.Images.Add(Bmp)
            Next
            Panel1.BackColor = Color.Tomato
            PictureBox1.BackColor = Color.Navy
            Call ToolStrip_Checked(TipoGrafica)
            Exit Sub

        ElseIf TipoSimboli = 8 Then   'img_4
            Dim SimbolN() As String = {"   A", "   B", "   C", "   D", "   E", "   F", "   G", "   H",
                                        "   I", "   J", "   K", "   L", "   M", "   N", "   O", "   P"}
            For L As Integer = 0 To 15      '  img_4
                Bmp = New System.Drawing.Bitmap(84, 84)
                Using g As Graphics = Graphics.FromImage(Bmp)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                    g.FillRectangle(Brushes.Navy, 0, 0, 84, 84)
                    Using f1 As New Font("Georgia", 32, FontStyle.Regular)
                        g.DrawString(SimbolN(L), f1, Brushes.Red, New PointF(-10.0F, 16))
                    End Using
                End Using
                ImageList1.Images.Add(Bmp)
            Next
            Panel1.BackColor = Color.Tomato
            PictureBox1.BackColor = Color.Navy
            Call ToolStrip_Checked(TipoGrafica)
        End If
    End Sub
    ''' <summary>
    ''' Leaves exactly one image-set item checked, or none for a number outside 1 to 8.
    ''' </summary>
    Public Sub ToolStrip_Checked(ByRef TS As Short)
        ImmaginiSet1ToolStrip.Checked = False
        ImmaginiSet2ToolStrip.Checked = False
        ImmaginiSet3ToolStrip.Checked = False
        ImmaginiSet4ToolStrip.Checked = False
        ImmaginiSet5ToolStrip.Checked = False
        ImmaginiSet6ToolStrip.Checked = False
        ImmaginiSet7ToolStrip.Checked = False
        ImmaginiSet8ToolStrip.Checked = False
        Select Case TS
            Case 1
                ImmaginiSet1ToolStrip.Checked = True
            Case 2
                ImmaginiSet2ToolStrip.Checked = True
            Case 3
                ImmaginiSet3ToolStrip.Checked = True
            Case 4
                ImmaginiSet4ToolStrip.Checked = True
            Case 5
                ImmaginiSet5ToolStrip.Checked = True
            Case 6
                ImmaginiSet6ToolStrip.Checked = True
            Case 7
                ImmaginiSet7ToolStrip.Checked = True
            Case 8
                ImmaginiSet8ToolStrip.Checked = True
        End Select

    End Sub
    ''' <summary>
    ''' Shows all sixteen images of the current set across the grid in order without changing the
    ''' board; the next redraw puts the board back.
    ''' </summary>
    Private Sub VisualizzaTest_Immagini()
        For i As Integer = 0 To 15
            Mat4x4Pict_2048(i + 1).Image = Nothing
        Next
        For i As Integer = 0 To 15
            Mat4x4Pict_2048(i + 1).Image = ImageList1.Images(i)
        Next
    End Sub

    Private Sub printmatrice(ByRef Matr2048(,) As Integer)

        For R As Integer = 1 To 4
        Next

    End Sub

    ''' <summary>
    ''' Draws a regular polygon with NumeroLati sides of length MisuraLato centred at (XCentro,
    ''' YCentro). Vertex i lies at angle 2πi/n from straight up, X taken from the sine and Y from
    ''' minus the cosine, so the first vertex is at the top and the rest go clockwise on screen.
    ''' Pieno chooses a fill or an outline.
    ''' </summary>
    Private Sub Poligono_Regolare(gR As Graphics, Solido As Brush, MisuraLato As Single, NumeroLati As Single, XCentro As Single,
                               YCentro As Single, GradiRotazione As Single, Pieno As Boolean)
        ' il poligono deve essere usato inscritto in un quadrato di lato MisuraLato
        Dim Rotaz As Single = GradiRotazione * Math.PI / 180
        Dim Angolo As Single = 2 * Math.PI / NumeroLati
        Dim Col_Ag(0 To NumeroLati) As Single
        For i As Int16 = 0 To NumeroLati
            Col_Ag(i) = Angolo * i        '   incomba dopo opzionale con la rotazione applicata ad ogni vertice
        Next

        ' Circumradius as the square root of apothem squared plus half the side squared, the
        ' apothem being side / (2 tan(π/n)); a triangle of side 28 gives about 16.2.
        Dim Raggi_Eq As Single = Math.Sqrt((CSng(0.5 / Math.Tan(Math.PI / NumeroLati)) * MisuraLato) ^ 2 + (MisuraLato / 2) ^ 2)
        '   'tutti i raggi verso i vertici sono uguali nei poligoni regolari

        Dim PunX(0 To NumeroLati) As Single                 ' inizialmente di un numero in più per contenere le coordinate 
        Dim PunY(0 To NumeroLati) As Single                 ' dell'ultimo punto, che è identico al primo e quindi implicitamente ci sarà
        ' Le coordinate X  ed Y sono centrate  in XCentro e YCentro
        '  le  X vanno a sinistra e le Y in alto

        For i As Int16 = 0 To NumeroLati - 1
            PunX(i) = XCentro + Raggi_Eq * Math.Sin(Col_Ag(i) + Rotaz)
            PunY(i) = YCentro - Raggi_Eq * Math.Cos(Col_Ag(i) + Rotaz)
        Next

        Dim gp1 As New Drawing2D.GraphicsPath
        ' Joins the vertices with n - 1 segments; CloseFigure adds the last edge back to vertex 0.
        For j As Int16 = 0 To NumeroLati - 2
            gp1.AddLine(PunX(j), PunY(j), PunX(j + 1), PunY(j + 1))
        Next

        gp1.CloseFigure()                                       ' conclude la linea spezzata riportando  l'ultimo punto al primo

        If Pieno = True Then
            gR.FillPath(Solido, gp1)
        Else
            Dim p1 As New Pen(Solido)
            gR.DrawPath(p1, gp1)
        End If
    End Sub

    ''' <summary>
    ''' Opens the append writer for recording. A new game writes to
    ''' Risorse\Replay\&lt;name&gt;__&lt;stamp&gt;.txt under the program folder, the stamp being the
    ''' clock text with spaces, colons and slashes changed to underscores, so "a b:c/d" becomes
    ''' "a_b_c_d". A game continued from a replay instead appends to the replay file, whose name
    ''' ButtRivedi_Click placed in TextBox_Nome. A failure to open only shows a message.
    ''' </summary>
    Friend Sub Memo_data_Seq()
        If Not Concatena Then
            ' The stamp is refreshed only in Avviato; Avvia_Click calls this after the first tiles
            ' have set that state.
            If Stato_eventi = Stato.Avviato Then
                Memo_stringa_data = lblInfo.Text
                Memo_stringa_data = Memo_stringa_data.Replace(" ", "_").Trim
                Memo_stringa_data = Memo_stringa_data.Replace(":", "_").Trim
                Memo_stringa_data = Memo_stringa_data.Replace("/", "_")
                Memo_stringa_data = Memo_stringa_data.Trim
            End If

            Try
                SequenzeInFile = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\Risorse\Replay\" & _
                                                                           TextBox_Nome.Text & "__" & Memo_stringa_data & ".txt", True)   ' True = append
            Catch ex As Exception
                MsgBox("Attenzione!! " + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            '  Da qui in poi il file può ricevere le sequenze
        Else
            Try
                Concatena_Sequenza = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\Risorse\Replay\" & _
                                                                        TextBox_Nome.Text, True)   ' True = append
            Catch ex As Exception
                MsgBox("Attenzione!! " + ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Appends one line per redraw: the sixteen cells row by row, then the current time, the new
    ''' tile's cell and the score, all separated by semicolons, giving fields 0 to 15 for cells, 16
    ''' for the time, 17 for the cell and 18 for the score. Scorre_Matrice reads the same layout
    ''' back. Each line is flushed at once, and a write error closes that writer.
    ''' </summary>
    Private Sub Salva_Sequenza(cAni As String)  ' chiamata con freq solo quando Registra è presente

        If Concatena = False Then

            If SequenzeInFile IsNot Nothing Then
                Dim Sq As String = ""
                For i As Integer = 1 To 4
                    For j As Integer = 1 To 4
                        Sq = Sq & Matrice4x4(i, j) & ";"
                    Next
                Next

                Try
                    SequenzeInFile.WriteLine(Sq & Now.ToString & ";" & cAni & ";" & Punteggio)
                    SequenzeInFile.Flush()
                Catch ex As Exception
                    SequenzeInFile.Close()
                End Try
            End If
        Else
            If Concatena_Sequenza IsNot Nothing Then
                Dim Sq As String = ""
                For i As Integer = 1 To 4
                    For j As Integer = 1 To 4
                        Sq = Sq & Matrice4x4(i, j) & ";"
                    Next
                Next

                Try
                    Concatena_Sequenza.WriteLine(Sq & Now.ToString & ";" & cAni & ";" & Punteggio)
                    Concatena_Sequenza.Flush()
                Catch ex As Exception
                    Concatena_Sequenza.Close()
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' With the text "rivedi" it resets the game, asks for a replay file and shows its first line
    ''' in Rivedi mode; with the text "gioca", set only at difficulty 0, it resumes play from the
    ''' line on screen, appending new moves to the same file. It does nothing during play.
    ''' </summary>
    Private Sub ButtRivedi_Click(sender As Object, e As EventArgs) Handles ButtRivedi.Click
        If Stato_eventi = Stato.Avviato Then Exit Sub
        If ButtRivedi.Text = "rivedi" Then
            Call AzzeraToolStripMenuItem_Click(0, e)
            ButtonAvvia.Enabled = False
            Timer1.Enabled = False
            mosse = 0
            Punteggio = 0
            OpenFileDialog1.Title = "Carica la partita salvata"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Risorse\Replay"
            OpenFileDialog1.Filter = "Schema.txt|*.txt"
            Call OpenFileDialog1.ShowDialog()
            Dim Testo As String = OpenFileDialog1.FileName

            ' Cancelling the dialog stops here, after the reset.
            If Testo = "" Then Exit Sub

            If Livello_Diff = 0 Then ButtRivedi.Text = "gioca"       '  cambia testo a bottone
            ButtonAvvia.Text = ""
            Animazione_On = False
            Stato_eventi = Stato.Rivedi  '    modalità Rivedi parte memorizzata
            ButtonAvvia.Enabled = False
            But_UP.Visible = False
            But_Down.Visible = False


            ' The title shows at most the last 65 characters of the path.
            Dim t As Int16 = Len(Testo)
            If t > 65 Then t = 65                       ' testo single
            Me.Text = ".... " & Testo.Substring(Len(Testo) - t)

            Dim SR = New StreamReader(Testo)
            ' Every record ends with a line break, so the split leaves one empty element after the
            ' last record; fewer than two elements means the file holds no complete record.
            RigaLetta = SR.ReadToEnd.Split(Environment.NewLine)
            SR.Close()
            If RigaLetta.Length < 2 Then
                Me.Text = "2048 the Game ... errore nel file"
                TextBox_Nome.Text = "errore nel file"
                ButtRivedi.Text = "errore"
                ButtonAvvia.Text = "errore"
                ButtRegistra.Text = "errore"
                Me.Refresh()
                ' The error text stays on screen for two seconds before everything is reset.
                Suono1.Play()
                System.Threading.Thread.Sleep(2000)
                AzzeraToolStripMenuItem_Click(0, New System.EventArgs)
                Exit Sub
            End If

            Dim arrRep As String() = Testo.Split("\"c, "/"c)
            ' The file name alone becomes the player name; Memo_data_Seq later uses it to append
            ' to this same file.
            TextBox_Nome.Text = arrRep(arrRep.Length - 1).Trim

            ' Example: three records split into four elements, so Maximum is 2 and the bar covers
            ' records 0 to 2.
            HScrollBar1.Maximum = RigaLetta.Length - 2
            HScrollBar1.Minimum = 0
            HScrollBar1.Value = 0
            HScrollBar1.Visible = True

            Dim arrMatrice() As String = RigaLetta(mosse).Split(";")
            For j As Integer = 0 To 15
                Dim Riga As Int16 = j \ 4
                Dim Colonna As Int16 = j Mod 4
                ' Text fields become integers by implicit conversion; record 0 is the one shown
                ' first.
                Matrice4x4(Riga + 1, Colonna + 1) = arrMatrice(j)
                If arrMatrice(j) > Max_Potenza_Raggiunta Then Max_Potenza_Raggiunta = arrMatrice(j)
            Next

            Call Visualizza_Immagine_Celle2048(Matrice4x4)
            ' Field 16 is the time at which the line was written.
            lblInfo.Text = arrMatrice(16)
            TSLabel_Stato.Text = "Stato: Punteggio " & Punteggio & "   Mosse " & mosse
        Else
            ' Resuming turns the board on screen, whatever line was reached, into the game
            ' position: the state becomes Avviato with Concatena set, so records and goal wins are
            ' not counted, and the replay file is opened for appending.
            If Livello_Diff = 0 Then
                Timer1.Enabled = True
                Stato_eventi = Stato.Avviato
                InMovimento = False
                Concatena = True
                ButtRivedi.Text = "rivedi"
                ButtonAvvia.Enabled = True
                ButtonAvvia.Text = "in play"

                HScrollBar1.Visible = False
                Array.Clear(RigaLetta, 0, RigaLetta.Length)
                Animazione_On = AnimazioneOnoffToolStrip.Checked
                But_UP.Visible = True
                But_Down.Visible = True

                Me.Text = "2048 the Game"
                Call Memo_data_Seq()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Starts at 0, so scrolling to the first record right after loading, which is already on
    ''' screen, does not draw it again.
    ''' </summary>
    Dim Ultima_Posizione As Integer
    ''' <summary>
    ''' Ultima_Posizione keeps the last position drawn, so repeated Scroll events at the same value do not redraw.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar1.Scroll
        mosse = HScrollBar1.Value
        If mosse <> Ultima_Posizione Then
            Scorre_Matrice(mosse, False)
            Ultima_Posizione = mosse
        End If
    End Sub
    ''' <summary>
    ''' Shows record line pos: fills the board from fields 0 to 15, takes the largest value as the
    ''' maximum tile (so it can fall when stepping back), reads the new-tile cell and the score when
    ''' the line has more than 17 fields, and redraws with or without animation. In Rivedi the
    ''' redraw leaves the record and the file alone. pos must lie within RigaLetta; the callers
    ''' clamp it.
    ''' </summary>
    Private Sub Scorre_Matrice(ByVal pos As Integer, Ani As Boolean)
        Dim P_max As Integer
        If RigaLetta Is Nothing Then Exit Sub
        mosse = pos
        HScrollBar1.Value = mosse
        Dim arrMatrice() As String = RigaLetta(mosse).Split(";")
        For j As Integer = 0 To 15
            Matrice4x4(j \ 4 + 1, j Mod 4 + 1) = arrMatrice(j)
            If arrMatrice(j) > P_max Then P_max = arrMatrice(j)
        Next
        Max_Potenza_Raggiunta = P_max
        ' A line with exactly 17 fields carries only cells and time, leaving the score and the
        ' animated cell from before.
        If arrMatrice.Length <> 17 Then
            Indx_Nuovo_Val = arrMatrice(17)
            Punteggio = arrMatrice(18)
        End If

        Animazione_On = Ani
        Call Visualizza_Immagine_Celle2048(Matrice4x4)
        lblInfo.Text = arrMatrice(16)
        TSLabel_Stato.Text = "Stato: Punteggio " & Punteggio & "   Mosse " & mosse
    End Sub

    ''' <summary>
    ''' Toggles recording and shows True or False on the button. The new-game file is opened only by
    ''' Play, so turning recording on mid-game writes nothing until the next game.
    ''' </summary>
    Private Sub RegistraPartitaOnOffToolStrip_Click(sender As Object, e As EventArgs) Handles RegistraPartitaOnOffToolStrip.Click
        Registra_Partita = Not Registra_Partita
        RegistraPartitaOnOffToolStrip.Checked = Registra_Partita
        ButtRegistra.Text = CStr(Registra_Partita)
    End Sub
End Class
