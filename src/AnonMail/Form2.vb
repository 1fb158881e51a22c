' Composes a message addressed by a recipient identifier and uploads it to an FTP server. On load,
' the form downloads a blacklist and compares it with this machine's hardware address. If the
' address is listed, the send controls are disabled; any failure during this check closes the
' form. Sending builds a header and body, writes them to a local file named after the recipient,
' then appends that file's bytes to the recipient's text file on the server. The HOST, FTP, SVR
' and PW fields supply the server path and credentials used by both steps.
Imports System.IO
Imports System.Net.NetworkInformation

Imports My.Resources

Namespace AnonMail
Public Class Form2

    Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub Form2_Load(ByVal Sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try 'ONLINE CHECK
            ' Downloading to a temporary name means the old bl.dat is only replaced after the
            ' download has succeeded.
            My.Computer.Network.DownloadFile(FTP & SVR & "svc_blacklist.txt", ClientSUBDIR & "bl-temp.dat", HOST, PW)

            If My.Computer.FileSystem.FileExists(ClientSUBDIR & "bl.dat") Then
                My.Computer.FileSystem.DeleteFile(ClientSUBDIR & "bl.dat")
            End If


            My.Computer.FileSystem.RenameFile(ClientSUBDIR & "bl-temp.dat", "bl.dat")
            IO.File.SetAttributes(ClientSUBDIR & "bl.dat", IO.FileAttributes.Hidden)

            ' Each line is compared whole with the address string, so entries must match DevMac's
            ' format exactly, such as uppercase hex with no separators.
            If File.ReadAllLines(ClientSUBDIR & "bl.dat").Contains(DevMac().ToString()) Then
                NotAllowed.Visible = True
                SendBTN.Enabled = False
                TargetMAC.Enabled = False
                Subject.Enabled = False
                Message.Enabled = False
            Else
                NotAllowed.Visible = False
            End If

            ' The list is deleted right after the check, and a failure here is swallowed so it
            ' cannot trigger the network error message.
            Try
                My.Computer.FileSystem.DeleteFile(ClientSUBDIR & "bl.dat")
            Catch ex As Exception
            End Try

        Catch ex As Exception
            MsgBox("Could not verify your action. Check your internet connection.", MsgBoxStyle.OkOnly, "Network error")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first interface that is neither loopback nor tunnel and has a non-empty address.
    ''' Otherwise it falls back to the first interface's address, which may be empty, and it throws
    ''' if there are no interfaces.
    ''' </summary>
    Public Function DevMac()
        Dim mc() As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()
        For Each n As NetworkInterface In mc
            If n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.NetworkInterfaceType <> NetworkInterfaceType.Tunnel AndAlso n.GetPhysicalAddress().ToString() <> "" Then Return n.GetPhysicalAddress().ToString()
        Next
        Return mc(0).GetPhysicalAddress().ToString()
    End Function
    Public Function GetTime()
        ' Fields are not zero-padded and Now is read once per field, so a time of 9:05:00 gives
        ' "++9:5:0".
        Return Now.Day & "." & Now.Month & "." & Now.Year & "++" & Now.Hour & ":" & Now.Minute & ":" & Now.Second
    End Function


    Private Sub SendBTN_Click(Sender As Object, e As EventArgs) Handles SendBTN.Click

        Dim tarmac As String = TargetMAC.Text 'UPLOAD
        ' The recipient becomes part of both the local file name and the server path, so it is
        ' checked before anything is written.
        If tarmac.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 OrElse tarmac.Contains("%") Then
            MsgBox("Could not send your mail. Check the recipient.", MsgBoxStyle.OkOnly, "Invalid recipient")
            Me.Close()
            Return
        End If
        Dim fin As String = GetTime() & " | " & "ANM MAIL" & Environment.NewLine _
            & "Sent by: " & DevMac() & Environment.NewLine _
            & "To: " & tarmac & Environment.NewLine _
            & "Subject: " & Subject.Text & Environment.NewLine _
            & "_ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _" & Environment.NewLine _
            & Message.Text
        Try
            ' False overwrites any earlier local copy for this recipient, and UTF-8 without a byte
            ' order mark keeps marker bytes out of the appended server text.
            My.Computer.FileSystem.WriteAllText(ClientSUBDIR & ClientSendFN & tarmac & ".anmsend", fin & Environment.NewLine, False, New Text.UTF8Encoding(False))
            ' Appends, so that an earlier mail to the same recipient is kept
            Dim upload As Net.FtpWebRequest = Net.WebRequest.Create(FTP & SVR & tarmac & ".txt")
            upload.Method = Net.WebRequestMethods.Ftp.AppendFile
            upload.Credentials = New Net.NetworkCredential(HOST, PW)
            upload.Timeout = 15000
            Dim data() As Byte = File.ReadAllBytes(ClientSUBDIR & ClientSendFN & tarmac & ".anmsend")
            Using s As Stream = upload.GetRequestStream()
                s.Write(data, 0, data.Length)
            End Using
            ' Fetching the response completes the transfer, so server errors surface here and are
            ' reported as network errors.
            upload.GetResponse().Close()
            Me.Close()
        Catch ex As Exception
            MsgBox("Could not send your mail. Check your internet connection.", MsgBoxStyle.OkOnly, "Network error")
            Me.Close()
        End Try

    End Sub

    Private Sub CancelBTN_Click(Sender As Object, e As EventArgs) Handles CancelBTN.Click

        Try
            ' Errors are ignored because the file is normally already deleted after loading.
            My.Computer.FileSystem.DeleteFile(ClientSUBDIR & "bl.dat")
        Catch ex As Exception

        End Try

        Me.Close()

    End Sub

    Dim HOST As String = "mailhost.example"
    Dim FTP As String = "ftp://" & HOST
    Dim SVR As String = "/src/db/mail/"
    Dim PW As String = "FTP_PASSWORD_PLACEHOLDER"

End Class
End Namespace
