Imports My.Resources

Namespace AnonMail
Public Class startup


    Private Sub startup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Starting on Shown, not Load, counts the five seconds from when the splash is visible.
    ''' </summary>
    Private Sub startup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Form1.Show()
        Try
            My.Computer.FileSystem.DeleteFile(My.Resources.ClientSUBDIR + "bl.dat")
        Catch ex As Exception

        End Try
        ' Disabling here keeps the tick to one run.
        Timer1.Enabled = False
    End Sub
End Class
End Namespace
