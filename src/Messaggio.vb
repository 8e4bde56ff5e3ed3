Public Class Messaggio

    Private Sub Butt_Si_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_Si.Click
        ' Form1 cancels every ordinary close, so the program is ended here.
        End
    End Sub

    Private Sub Butt_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_No.Click
        Me.Close()
    End Sub

    Private Sub Messaggio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Enabled = True
    End Sub
End Class
