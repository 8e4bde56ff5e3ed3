Imports System.Reflection

Public NotInheritable Class Credits

    Private Sub AboutBox2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Imposta il titolo della finestra di dialogo.
        Dim ApplicationTitle As String
        ' When no assembly title is set, the assembly name without its extension is used instead.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Informazioni su {0}", ApplicationTitle)
        ' Inizializza il testo della finestra; ricava la versione e il copyright 
        ' dell'applicazione tramite l'oggetto informazioni sull'assembly dell'applicazione.
        Me.lblMyName.Text = My.Application.Info.ProductName
        Me.lblMyVer.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        Me.LblMyCopy.Text = My.Application.Info.Copyright

        ' KeyPreview makes the form receive key presses before the focused control, so F12 closes
        ' the dialog wherever focus is.
        KeyPreview = True
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub AboutBox1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Runs on every close path, including F12, so Form1 is enabled again however the dialog is
        ' dismissed.
        Form1.Enabled = True
    End Sub

    Private Sub AboutBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then
            Me.Close()
        End If
    End Sub

End Class
