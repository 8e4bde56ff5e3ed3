Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports _2048_the_game

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test step on one thread, where the game's default form instances live, as they do
''' in the program. The Hall of Fame tables and, under Mono, the user's settings go to a new
''' folder of this run.
''' </summary>
Friend Module Ui
    Private ReadOnly Coda As New BlockingCollection(Of Action)
    Private Filo As Thread

    Friend Sub Esegui(ByVal azione As Action)
        SyncLock Coda
            If Filo Is Nothing Then
                IO.Directory.SetCurrentDirectory(IO.Directory.CreateDirectory(
                    IO.Path.Combine(IO.Path.GetTempPath(), "2048_" & Guid.NewGuid().ToString("N"))).FullName)
                Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Directory.GetCurrentDirectory())
                Filo = New Thread(Sub()
                                      For Each a As Action In Coda.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
                Filo.IsBackground = True
                Filo.SetApartmentState(ApartmentState.STA)
                Filo.Start()
            End If
        End SyncLock
        Dim errore As ExceptionDispatchInfo = Nothing
        Dim fatto As New ManualResetEventSlim()
        Coda.Add(Sub()
                     Try
                         azione()
                     Catch ex As Exception
                         errore = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     fatto.Set()
                 End Sub)
        If Not fatto.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("a window was left open")
        If errore IsNot Nothing Then errore.Throw()
    End Sub

    ''' <summary>The main window, shown as the program shows it; the name dialog gets OK.</summary>
    Friend Function Gioco() As Form1
        Dim f As Form1 = Global._2048_the_game.My.MyProject.Forms.Form1
        If Not f.Visible Then
            Rispondi(Function(w) TypeOf w Is LoginForm1, Sub(w) CType(w, LoginForm1).OK.PerformClick())
            f.Show()
        End If
        Return f
    End Function

    ''' <summary>
    ''' The main window with every other window closed, a reset game at Media, two passes, no
    ''' sound and no animation.
    ''' </summary>
    Friend Function Pronto() As Form1
        Dim f As Form1 = Gioco()
        For Each w As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If w IsNot f AndAlso w.Visible Then w.Close()
        Next
        f.Audio_On = False
        f.AnimazioneOnoffToolStrip.Checked = False
        Win = False
        Premi(Keys.D0)
        f.MediaToolStrip.PerformClick()
        f.NumericUpDown1.Value = 2
        Return f
    End Function

    ''' <summary>
    ''' Runs a step with the sound on, as the game starts, from the folder its build fills, where it
    ''' finds its sounds as when started from there. Fails where the named sound, which the step
    ''' plays, cannot be loaded there: that error would end the game on the thread that plays it.
    ''' </summary>
    Friend Sub ConSuono(ByVal f As Form1, ByVal suono As String, ByVal azione As Action)
        Dim cartella = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        f.Audio_On = True
        Try
            azione()
            CType(GetType(Form1).GetField(suono, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Media.SoundPlayer).Load()
        Finally
            f.Audio_On = False
            IO.Directory.SetCurrentDirectory(cartella)
        End Try
    End Sub

    ''' <summary>A key reaches the main window only while it is enabled, as from a keyboard.</summary>
    Friend Sub Premi(ByVal tasto As Keys)
        Dim f As Form1 = Gioco()
        If f.Enabled Then
            GetType(Form1).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New Message(), tasto})
        End If
    End Sub

    ''' <summary>Raises a protected On... event method of a control, as its window message would.</summary>
    Friend Sub Evento(ByVal c As Object, ByVal nome As String, ByVal e As EventArgs)
        c.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Answers the next window that matches, from inside the modal loop that shows it.</summary>
    Friend Sub Rispondi(ByVal scelta As Func(Of Form, Boolean), ByVal azione As Action(Of Form))
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                For Each w As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    If w.Visible AndAlso scelta(w) Then
                        RemoveHandler Application.Idle, h
                        azione(w)
                        Exit For
                    End If
                Next
            End Sub
        AddHandler Application.Idle, h
    End Sub

    ''' <summary>Answers the next message box and returns, through testo, what it said.</summary>
    Friend Sub RispondiMessaggio(ByVal risposta As DialogResult, Optional ByVal testo As Action(Of String) = Nothing)
        Rispondi(Function(w) w.GetType().Name = "MessageBoxForm" AndAlso w.DialogResult = DialogResult.None,
                 Sub(w)
                     testo?.Invoke(CStr(w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w)))
                     w.DialogResult = risposta
                 End Sub)
    End Sub

    Friend Function Aperte(Of T As Form)() As T()
        Return Application.OpenForms.OfType(Of T).Where(Function(w) w.Visible).ToArray()
    End Function

    ''' <summary>Sets the board from 16 values row by row; 0 is an empty cell.</summary>
    Friend Sub Tavola(ByVal f As Form1, ByVal ParamArray valori() As Integer)
        For i As Integer = 0 To 15
            f.Matrice4x4(i \ 4 + 1, i Mod 4 + 1) = If(valori(i) = 0, 1, valori(i))
        Next
    End Sub

    ''' <summary>The board row by row; 0 is an empty cell.</summary>
    Friend Function Celle(ByVal f As Form1) As Integer()
        Return Enumerable.Range(0, 16).Select(Function(i) If(f.Matrice4x4(i \ 4 + 1, i Mod 4 + 1) = 1, 0, f.Matrice4x4(i \ 4 + 1, i Mod 4 + 1))).ToArray()
    End Function
End Module
