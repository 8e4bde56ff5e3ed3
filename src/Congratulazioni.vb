Public Class Congratulazioni
    Private _Obb As Integer
    Public Property Obb_Val() As Integer 'proprietà per passare i valori alle variabili private della classe (accesso esterno)
        Get
            Return _Obb
        End Get
        Set(ByVal value As Integer)
            _Obb = value 'set modifica anche il valore della variabile all'interno della classe, non solo all'esterno
        End Set
    End Property


    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Public Sub New(ByVal Obiettivo As Integer) 'costruttore del form di benvenuto(Congratulazioni) : riceve l'intero (ovvero l'obiettivo raggiunto) ereditato dalla cella massima
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._Obb = Obiettivo
        ' Must follow InitializeComponent, which creates Label2; the designer text ends in a
        ' space, so 2048 shows "Obiettivo raggiunto: 2048".
        Label2.Text += _Obb.ToString()
    End Sub

    Private Sub Butt_Salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_Salva.Click
        CheckDirectory()
        RS = False
        Classifica_Gioco = New Holl_Of_Fame
        Classifica_Gioco.Show()
        ' Closing also runs FormClosing, re-enabling Form1 beside the high-score window.
        Me.Close()
    End Sub
    Private Sub Congratulazioni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close path, both buttons included, so the main window is re-enabled
        ' however this dialog ends.
        Form1.Enabled = True
    End Sub
End Class
