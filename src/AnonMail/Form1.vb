' Main window of the app: loading hides the startup form, the write-mail button shows Form2, and
' closing this window closes startup too.
Namespace AnonMail
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hidden rather than closed, so it stays open until this window closes.
        startup.Hide()
    End Sub

    Private Sub WriteMailBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WriteMailBTN.Click
        Form2.Show()
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        startup.Close()
    End Sub
End Class
End Namespace
