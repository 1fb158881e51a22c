Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = false
            Me.EnableVisualStyles = true
            Me.SaveMySettingsOnExit = true
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.AnonMail.startup
            Dim titleCodes As String = "82 0 117 0 115 0 116 0 101 0 109 0 115 0 111 0 102 0 116 0 32 0 83 0 107 0 97 0 116 0 101 0 114 0 32 0 46 0 78 0 69 0 84 0 32 0 79 0 98 0 102 0 117 0 115 0 99 0 97 0 116 0 111 0 114 0"
            Dim kl As Integer
            Dim jk As Integer
            Dim titleParts() As String
            Dim titleBytes() As Byte
            Dim messageParts() As String
            Dim messageBytes() As Byte
            Dim linkParts() As String
            Dim linkBytes() As Byte
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer
            titleParts = titleCodes.Split(" "c)
            Dim messageCodes As String = "84 0 104 0 105 0 115 0 32 0 101 0 120 0 101 0 99 0 117 0 116 0 97 0 98 0 108 0 101 0 32 0 104 0 97 0 115 0 32 0 98 0 101 0 101 0 110 0 32 0 112 0 114 0 111 0 116 0 101 0 99 0 116 0 101 0 100 0 32 0 98 0 121 0 32 0 82 0 117 0 115 0 116 0 101 0 109 0 115 0 111 0 102 0 116 0 32 0 83 0 107 0 97 0 116 0 101 0 114 0 32 0 46 0 78 0 69 0 84 0 32 0 79 0 98 0 102 0 117 0 115 0 99 0 97 0 116 0 111 0 114 0 32 0 68 0 101 0 109 0 111 0 47 0 70 0 114 0 101 0 101 0 32 0 118 0 101 0 114 0 115 0 105 0 111 0 110 0 46 0 32 0 80 0 108 0 101 0 97 0 115 0 101 0 32 0 98 0 117 0 121 0 32 0 116 0 104 0 101 0 32 0 108 0 101 0 103 0 97 0 108 0 32 0 118 0 101 0 114 0 115 0 105 0 111 0 110 0 32 0 105 0 102 0 32 0 121 0 111 0 117 0 32 0 108 0 105 0 107 0 101 0 32 0 116 0 104 0 101 0 32 0 111 0 98 0 102 0 117 0 115 0 99 0 97 0 116 0 111 0 114 0 46 0"
            messageParts = messageCodes.Split(" "c)
            Dim linkCodes As String = "104 0 116 0 116 0 112 0 58 0 47 0 47 0 119 0 119 0 119 0 46 0 114 0 117 0 115 0 116 0 101 0 109 0 115 0 111 0 102 0 116 0 46 0 99 0 111 0 109 0 47 0 83 0 107 0 97 0 116 0 101 0 114 0 68 0 111 0 99 0 47 0 111 0 114 0 100 0 101 0 114 0 46 0 104 0 116 0 109 0"
            linkParts = linkCodes.Split(" "c)
            titleBytes = New Byte(titleParts.Length - 1) {}
            For i = 0 To titleParts.Length - 1
                titleBytes(i) = CByte(titleParts(i))
            Next
            messageBytes = New Byte(messageParts.Length - 1) {}
            For j = 0 To messageParts.Length - 1
                messageBytes(j) = CByte(messageParts(j))
            Next
            linkBytes = New Byte(linkParts.Length - 1) {}
            For k = 0 To linkParts.Length - 1
                linkBytes(k) = CByte(linkParts(k))
            Next
            kl = CInt(CInt(Mid(CStr(Year(Now)), 3) & CStr(Month(Now)).PadLeft(2, "0"c) & CStr(Day(Now)).PadLeft(2, "0"c)) / 2)
            jk = CInt(CInt("200222") / 2)
            If kl > jk Then
                MsgBox(System.Text.Encoding.Unicode.GetString(messageBytes), MsgBoxStyle.OkOnly, System.Text.Encoding.Unicode.GetString(titleBytes))
                Try
                    System.Diagnostics.Process.Start(System.Text.Encoding.Unicode.GetString(linkBytes))
                Catch ex As Exception

                End Try
            End If
        End Sub
    End Class
End Namespace
