' Test support for the mail server collection: it starts a bash stub that serves a fresh temp
' folder, waits until port 21 accepts connections, and kills the process on dispose. Shared
' helpers pump the message loop until a condition holds, catch and close a modal box that an
' action opens, and close the forms a test left open. Parallel runs are turned off for the whole
' assembly because every test shares one server, one port and the working folder.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the mail server stand-in (stubs/mailserver.sh) on a folder of its own, as the README does,
''' and closes the forms that a test left open.
''' </summary>
Public Class MailServerFixture
    Implements IDisposable

    Public ReadOnly MailFolder As String
    Private ReadOnly server As Diagnostics.Process

    Public Sub New()
        Dim root As String = Path.Combine(Path.GetTempPath(), "anonmail-tests-ftp")
        ' Deleting the old root gives each run an empty mail folder.
        If Directory.Exists(root) Then Directory.Delete(root, True)
        MailFolder = Path.Combine(root, "src", "db", "mail")
        ' Goes four levels up from the test output folder to reach stubs/mailserver.sh.
        Dim script As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "mailserver.sh"))
        ' Each argument is wrapped in quotes so a path with spaces stays one argument.
        server = Diagnostics.Process.Start("bash", """" & script & """ """ & root & """")
        Dim deadline As Date = Now.AddSeconds(15)
        Do
            Try
                ' Connecting and closing at once only probes the server; a refused connection is
                ' retried every 200 ms until 15 seconds pass, then the socket error is rethrown.
                Using client As New Net.Sockets.TcpClient("127.0.0.1", 21)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException
                If Now > deadline Then Throw
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
    End Sub

    Public Shared Sub Pump(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action, closing the message box that it shows; returns the box's title, or Nothing if none showed.
    ''' </summary>
    Public Shared Function MessageShownBy(ByVal action As Action) As String
        Dim title As String = Nothing
        ' A WinForms timer ticks only while a message loop runs, and here that is the modal box's
        ' own loop while action() is blocked on it.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' ToList copies the open forms first, because closing one
                                       ' changes Application.OpenForms during the loop; if several
                                       ' are modal, title keeps the last one's text.
                                       For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(open) open.Modal).ToList()
                                           title = f.Text
                                           f.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return title
    End Function

    Public Shared Sub CloseAllForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Class

<CollectionDefinition("mail server")>
Public Class MailServerCollection
    Implements ICollectionFixture(Of MailServerFixture)
End Class
