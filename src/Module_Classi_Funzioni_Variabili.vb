Imports System.IO

Public Module Module_Classi_Funzioni_Variabili

    Public RS As Boolean                       ' True: la Hall of Fame mostra solo la tabella
    Public Livello_Diff As Integer             ' 0 Facile, 1 Media, 2 Difficile, 3 Molto_Difficile
    Public Nuovo_Record As Boolean
    Public Win As Boolean
    Public Giocatore As String = ""
    Public Back_Bonus As Integer               ' passi indietro ancora disponibili
    Public opz_Scelta As New List(Of Integer)  ' valori possibili della nuova casella
    Public Classifica_Gioco As Holl_Of_Fame

    ''' <summary>
    ''' Creates the folders the game writes to: the Hall of Fame tables and the recorded games.
    ''' </summary>
    Public Sub CheckDirectory()
        Directory.CreateDirectory(Directory.GetCurrentDirectory & "\Risorse\Dati")
        Directory.CreateDirectory(Application.StartupPath & "\Risorse\Replay")
    End Sub

    ''' <summary>
    ''' Applies Livello_Diff: checks its menu item, sets the new-tile values (a value listed twice
    ''' comes twice as often) and the undos left.
    ''' </summary>
    Public Sub Gestione_Difficolta_Livello()
        opz_Scelta.Clear()
        Select Case Livello_Diff
            Case 0
                Form1.FacileToolStrip.Checked = True
                opz_Scelta.AddRange({2, 2, 2, 4})
                Back_Bonus = 5
            Case 1
                Form1.MediaToolStrip.Checked = True
                opz_Scelta.AddRange({2, 2, 4})
                Back_Bonus = 3
            Case 2
                Form1.DifficileToolStrip.Checked = True
                opz_Scelta.AddRange({2, 4})
                Back_Bonus = 2
            Case 3
                Form1.MoltoDifficileToolStrip.Checked = True
                opz_Scelta.AddRange({2, 4, 4})
                Back_Bonus = 1
        End Select
        Form1.Butt_1PassoBack.Text = Back_Bonus.ToString
    End Sub

    ''' <summary>
    ''' A reached goal grants extra undos: 4 at Facile down to 1 at Molto_Difficile.
    ''' </summary>
    Public Sub Premio_Bonus(ByVal Livello As Integer)
        Back_Bonus += 4 - Livello
        Form1.Butt_1PassoBack.Text = Back_Bonus.ToString
    End Sub

End Module

''' <summary>
''' The Hall of Fame table of one difficulty, saved by Holl_Of_Fame with BinaryFormatter. Each
''' value of Db_Classifica2048 is {index, date/time, name, score, highest tile, moves, time}.
''' </summary>
<Serializable()>
Public Class Classifica_2048
    Public Nome_Utente As String
    Public Data_Ora_Record_Aggiornamento As String
    Public Difficolta As String
    Public QTED As Integer                     ' numero di voci
    Public Indx_classifica As Integer          ' ultimo indice usato
    Public Db_Classifica2048 As Dictionary(Of String, String())

    Public Sub New(ByVal Nome As String, ByVal DataOra As String, ByVal Difficolta As String)
        Nome_Utente = Nome
        Data_Ora_Record_Aggiornamento = DataOra
        Me.Difficolta = Difficolta
    End Sub

    Public Sub Inizializza_DB_Classifica2048()
        Db_Classifica2048 = New Dictionary(Of String, String())
        QTED = 0
        Indx_classifica = 0
    End Sub

    Public Sub Aggiorna_DB_Classifica(ByVal Dati As Dictionary(Of String, String()))
        For Each elem As KeyValuePair(Of String, String()) In Dati
            Db_Classifica2048(elem.Key) = elem.Value
            Indx_classifica = CInt(elem.Key)
        Next
        QTED = Db_Classifica2048.Count
    End Sub

    Public Sub Resetta_Db_Classifica()
        Inizializza_DB_Classifica2048()
    End Sub
End Class
