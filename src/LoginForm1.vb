Public Class LoginForm1

    Private Sub LoginForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Before the first name is given, the name already there is the one in the name box.
        If Giocatore = "" Then Giocatore = Form1.TextBox_Nome.Text
        UsernameTextBox.Text = Giocatore
        ' Form1 shows the dialog from its Load, before Mono maps its window: map it now, behind the dialog.
        If Me.Modal Then Form1.Visible = False : Form1.Visible = True
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' An empty name keeps the one already there.
        If UsernameTextBox.Text.Trim() <> "" Then Giocatore = UsernameTextBox.Text.Trim()
        Form1.TextBox_Nome.Text = Giocatore
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub LoginForm1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Enabled = True
    End Sub
End Class
