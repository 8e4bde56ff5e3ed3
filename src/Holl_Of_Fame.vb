Imports System.Text
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary


Public Class Holl_Of_Fame
    ''' <summary>
    ''' These initializers run once, when the form instance is built, so they capture the player
    ''' name, time stamp and level as they were at that moment.
    ''' </summary>
    Friend Nome_Giocatore As String = Giocatore.Trim()
    Friend Data_ora As String = Date.Now.ToString.Trim()
    Friend LIV_DIFF As Short = Livello_Diff
    ''' <summary>
    ''' The starting texts are placeholders; Load overwrites all six slots, in the order date, name,
    ''' score, max value, moves, time, and Fun_immeti_dati stores them in that same order after the
    ''' index.
    ''' </summary>
    Public Dati_Record() As String = {"Data/Ora", "Nome", "Punteggio", "Max_Valore", "Mosse", "Tempo"}
    ''' <summary>
    ''' Base folder of the leaderboard files; Carica_Tabella appends the table file name, and
    ''' Serializza_File_Tabella later writes to the path built there.
    ''' </summary>
    Private percorsofile As String = System.IO.Directory.GetCurrentDirectory & "\Risorse\Dati"
    Friend Classif_2048 As Classifica_2048
    ''' <summary>
    ''' Starts as the same object as Classif_2048 and is replaced by the deserialized table when a
    ''' saved file is read.
    ''' </summary>
    Friend Tabella_Classifica As Classifica_2048
    Private Sub Exxit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exxit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Paints the whole client area with a horizontal blue-to-red gradient; Using disposes the
    ''' brush after each paint.
    ''' </summary>
    Private Sub FrmHallOfFame_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim PrimoColor As Color = Color.Blue
        Dim Sec_Color As Color = Color.Red
        Using TailredBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Me.Width, 0), PrimoColor, Sec_Color)
            e.Graphics.FillRectangle(TailredBrush, 0, 0, Me.Width, Me.Height)
        End Using
    End Sub
    ''' <summary>
    ''' Levels 0 to 3 map to a name, and any other value keeps the easy name; the name selects the
    ''' leaderboard file, e.g. 2 gives Classifica_Difficoltà_Difficile.bin.
    ''' </summary>
    Public Function Nome_Difficoltà(ByRef ld As Short) As String
        Dim Str_D As String = "Difficoltà_Facile"
        Select Case ld
            Case 0
                Str_D = "Difficoltà_Facile"
            Case 1
                Str_D = "Difficoltà_Media"
            Case 2
                Str_D = "Difficoltà_Difficile"
            Case 3
                Str_D = "Difficoltà_Molto_Difficile"
        End Select
        Return Str_D
    End Function
    Private Sub Holl_Of_Fame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The text of Form1.Tempo is split on spaces and only token 1 is kept as the time, so that
        ' text must contain a space or tempo_(1) throws.
        Dim tempo_ As String() = System.Convert.ToString(Form1.Tempo).Split(" "c)
        Dati_Record(0) = Data_ora
        Dati_Record(1) = Nome_Giocatore
        Dati_Record(2) = System.Convert.ToString(Form1.Punteggio)
        Dati_Record(3) = System.Convert.ToString(Form1.Max_Potenza_Raggiunta)
        Dati_Record(4) = System.Convert.ToString(Form1.mosse)
        Dati_Record(5) = tempo_(1).Trim()
        Dim SS_D As String = Nome_Difficoltà(LIV_DIFF)
        Classif_2048 = New Classifica_2048(Nome_Giocatore, Data_ora, SS_D)
        Tabella_Classifica = New Classifica_2048(Nome_Giocatore, Data_ora, SS_D)
        ' Loading must come before the update below so the new entry is appended to the table read
        ' from disk rather than to an empty one.
        Carica_Tabella("Classifica_" & SS_D.Trim)
        ' An entry is added only for a new record or a win, and RS is set afterwards so reopening
        ' the form does not append the same result twice.
        If (Nuovo_Record Or Win) And RS = False Then
            Aggiorna_Tabella_Classifica()
            RS = True
        End If
        Vedi_Tabella_Classifica()
        Me.Text = Me.Text + "  " & SS_D
    End Sub
    Private Sub Holl_Of_Fame_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Tabella_Classifica = Nothing
        Classif_2048 = Nothing
        ' The main form is re-enabled here, so it stays unusable for as long as this form is open.
        Form1.Enabled = True
    End Sub
    Public Sub Carica_Tabella(ByVal nomtab As String)
        ' The fresh table built in Load is the default whenever no saved data gets deserialized.
        Tabella_Classifica = Classif_2048
        percorsofile &= "\" & nomtab & ".bin"
        If File.Exists(percorsofile) Then
            Dim stream As Stream = File.OpenRead(percorsofile)
            Dim Deserializzatore As New BinaryFormatter()
            ' A file that cannot be read leaves the new empty table loaded above.
            Try
                Tabella_Classifica = Deserializzatore.Deserialize(stream)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Finally
                stream.Close()
            End Try
        Else
            ' When no file exists yet, the empty table is written at once so later loads find a
            ' file.
            Dim stream As Stream = File.Create(percorsofile)
            Dim serializzatore As New BinaryFormatter()
            serializzatore.Serialize(stream, Tabella_Classifica)
            stream.Close()
        End If
    End Sub
    Public Sub Vedi_Tabella_Classifica()
        DGV_Classifica.Rows.Clear()
        ' A table with QTED equal to 0 leaves the grid with no rows.
        If Tabella_Classifica.QTED <> 0 Then
            Dim Data_Ora As String = ""
            Dim Nome As String = ""
            Dim pnt As Double
            Dim max_val As Double
            Dim nm_mose As Double
            Dim Tmp As String = ""
            Try
                With Tabella_Classifica
                    For Each elem As String In .Db_Classifica2048.Keys
                        ' Each value array holds the index at position 0, followed by the six
                        ' Dati_Record fields, so positions 1 to 6 map onto the grid columns in
                        ' order.
                        Data_Ora = .Db_Classifica2048(elem)(1)
                        Nome = .Db_Classifica2048(elem)(2)
                        ' Score, max value and moves become Double so the grid sorts them as
                        ' numbers, not as text.
                        pnt = System.Convert.ToDouble(.Db_Classifica2048(elem)(3))
                        max_val = System.Convert.ToDouble(.Db_Classifica2048(elem)(4))
                        nm_mose = System.Convert.ToDouble(.Db_Classifica2048(elem)(5))
                        Tmp = .Db_Classifica2048(elem)(6)
                        DGV_Classifica.Rows.Add(Data_Ora, Nome, pnt, max_val, nm_mose, Tmp)
                    Next

                    'Ordina Dati presso di me simulando quello fatto quando clicchi sulla colonna
                    Dim sortcolumn As DataGridViewColumn = DGV_Classifica.Columns(2)
                    Dim d As System.ComponentModel.ListSortDirection = ComponentModel.ListSortDirection.Descending
                    DGV_Classifica.Sort(sortcolumn, d)
                    'Setta interfaccia simile a quello di Click
                    If d = ComponentModel.ListSortDirection.Ascending Then
                        sortcolumn.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    Else
                        sortcolumn.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    End If

                End With
            Catch ex As Exception
                ' Any conversion or grid error is only reported, and rows added before the error
                ' stay visible.
                MsgBox(ex.Message + " Tutto OK ", MsgBoxStyle.Information)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Builds a one-entry dictionary keyed by the index text; index 5 gives key "5" with value
    ''' {"5", date, name, score, max value, moves, time}.
    ''' </summary>
    Public Function Fun_immeti_dati(ByVal ind As Integer) As Dictionary(Of String, String())
        Dim Dz As New Dictionary(Of String, String())
        If Not Dz.ContainsKey(ind.ToString.Trim) Then
            Dz.Add(ind.ToString().Trim(), _
            {ind.ToString().Trim(), Dati_Record(0), Dati_Record(1), Dati_Record(2), _
             Dati_Record(3), Dati_Record(4), Dati_Record(5)})
        End If
        Return Dz
    End Function
    Public Sub Aggiorna_Tabella_Classifica()
        ' An empty table is initialized before it receives its first entry.
        If Tabella_Classifica.QTED = 0 Then
            Tabella_Classifica.Inizializza_DB_Classifica2048()
        End If
        ' The new entry takes the next index after the table's current Indx_classifica, so 3 gives
        ' 4.
        Dim idn As Integer = Tabella_Classifica.Indx_classifica + 1
        Tabella_Classifica.Aggiorna_DB_Classifica(Fun_immeti_dati(idn))
        Tabella_Classifica.Data_Ora_Record_Aggiornamento = Data_ora
        Tabella_Classifica.Nome_Utente = Nome_Giocatore
    End Sub
    Public Sub Salva_Tabella_Classifica()
        Call Serializza_File_Tabella(Tabella_Classifica)
    End Sub
    Public Sub Resetta_Tabella_Classifica()
        Tabella_Classifica.Resetta_Db_Classifica()
    End Sub
    ''' <summary>
    ''' File.Create replaces any existing file at percorsofile with the serialized FTO, and failures
    ''' are shown in a message box instead of being thrown.
    ''' </summary>
    Friend Sub Serializza_File_Tabella(ByRef FTO As Object)
        Dim stream As Stream = Nothing
        Try
            stream = IO.File.Create(percorsofile)
            Dim serializzatore As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            serializzatore.Serialize(stream, FTO)
            stream.Close()
            MsgBox("Il File della Classifica è stato Salvato", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
   
    Private Sub Eraser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eraser.Click
        Dim Risposta = MessageBox.Show("Vuoi cancellare la Classifica?", _
                                    "2048+", MessageBoxButtons.YesNo)
        If Risposta <> Windows.Forms.DialogResult.No Then
            ' Only the grid and the table in memory are cleared here; the file on disk changes
            ' only when Save writes the table.
            DGV_Classifica.Rows.Clear()
            Resetta_Tabella_Classifica()
            Me.Refresh()
        End If
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Dim Risposta = MessageBox.Show("Vuoi salvare il tuo Punteggio?", _
                                    "2048+", MessageBoxButtons.YesNo)
        If Risposta <> Windows.Forms.DialogResult.No Then
            ' Saving writes the whole current table, including any entry added in Load, to the
            ' same file that Carica_Tabella read.
            Salva_Tabella_Classifica()
        End If
    End Sub

End Class
