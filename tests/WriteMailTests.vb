''' <summary>
''' Tests for Form2, the write-mail window, run against the shared server's mail folder. The
''' constructor empties that folder, and OpenWriteMail writes the blacklist there before the form is
''' created, so the form sees it when shown. Each test then fills controls by name, presses a button
''' and checks the uploaded files, whether the form was disposed and which message box title
''' appeared.
''' </summary>
<Collection("mail server")>
Public Class WriteMailTests
    Implements IDisposable

    Private ReadOnly server As MailServerFixture

    Public Sub New(ByVal server As MailServerFixture)
        Me.server = server
        ' xUnit builds a new instance for each test, so every test starts with no mail files; only
        ' files are removed, not folders.
        For Each mail As String In Directory.GetFiles(server.MailFolder)
            File.Delete(mail)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MailServerFixture.CloseAllForms()
    End Sub

    Private Function OpenWriteMail(ByVal blacklist As String) As Form2
        File.WriteAllText(Path.Combine(server.MailFolder, "svc_blacklist.txt"), blacklist)
        Dim f As New Form2()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub AddressNotListedCanWrite()
        Dim f = OpenWriteMail("00AA00BB00CC" & vbLf)
        Assert.False(f.Controls("NotAllowed").Visible)
        Assert.True(f.Controls("SendBTN").Enabled)
        Assert.True(f.Controls("Message").Enabled)
    End Sub

    <Fact>
    Public Sub OwnAddressListedCannotWrite()
        ' A throwaway Form2 supplies this machine's DevMac, which is placed second, after an
        ' unrelated address.
        Dim f = OpenWriteMail("00AA00BB00CC" & vbLf & New Form2().DevMac() & vbLf)
        Assert.True(f.Controls("NotAllowed").Visible)
        Assert.False(f.Controls("SendBTN").Enabled)
        Assert.False(f.Controls("TargetMAC").Enabled)
        Assert.False(f.Controls("Subject").Enabled)
        Assert.False(f.Controls("Message").Enabled)
    End Sub

    <Fact>
    Public Sub SendUploadsTheComposedMail()
        ' An empty blacklist leaves sending allowed.
        Dim f = OpenWriteMail("")
        f.Controls("TargetMAC").Text = "bob"
        f.Controls("Subject").Text = "Hello"
        f.Controls("Message").Text = "first line" & Environment.NewLine & "second line"
        CType(f.Controls("SendBTN"), Button).PerformClick()
        Assert.True(f.IsDisposed)
        Dim sent() As String = File.ReadAllLines(Path.Combine(server.MailFolder, "bob.txt"))
        ' The first entry is the marker, the next three are the header, index 4 is the separator
        ' shown in the second check, and the message lines start at index 5.
        Assert.EndsWith(" | ANM MAIL", sent(0))
        Assert.Equal({"Sent by: " & f.DevMac(), "To: bob", "Subject: Hello"}, sent.Skip(1).Take(3))
        Assert.Equal({"first line", "second line"}, sent.Skip(5))
        ' The local send_bob.anmsend copy in the working folder must hold the same text as the
        ' uploaded file.
        Assert.Equal(File.ReadAllText(Path.Combine(server.MailFolder, "bob.txt")), File.ReadAllText("send_bob.anmsend"))

        ' A second mail to bob comes after the first, which is kept
        Dim g = OpenWriteMail("")
        g.Controls("TargetMAC").Text = "bob"
        g.Controls("Message").Text = "third line"
        CType(g.Controls("SendBTN"), Button).PerformClick()
        Dim both() As String = File.ReadAllLines(Path.Combine(server.MailFolder, "bob.txt"))
        ' The first mail stays unchanged at the start. Skipping two more entries passes the second
        ' mail's marker and sender.
        Assert.Equal(sent, both.Take(sent.Length))
        ' An empty subject still writes "Subject: " with its trailing space.
        Assert.Equal({"To: bob", "Subject: ", "_ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _", "third line"}, both.Skip(sent.Length + 2))
    End Sub

    <Theory>
    <InlineData("a/b")>
    <InlineData("50%")>
    Public Sub SendToABadNameUploadsNothing(ByVal target As String)
        Dim f = OpenWriteMail("")
        f.Controls("TargetMAC").Text = target
        Assert.Equal("Invalid recipient", MailServerFixture.MessageShownBy(AddressOf CType(f.Controls("SendBTN"), Button).PerformClick))
        Assert.True(f.IsDisposed)
        Assert.Equal({"svc_blacklist.txt"}, Directory.GetFiles(server.MailFolder).Select(AddressOf Path.GetFileName))
    End Sub

    <Fact>
    Public Sub SendThatFailsSaysSo()
        Dim f = OpenWriteMail("")
        ' A folder named carol.txt sits where the upload would go, so writing that mail fails.
        Directory.CreateDirectory(Path.Combine(server.MailFolder, "carol.txt"))
        f.Controls("TargetMAC").Text = "carol"
        Assert.Equal("Network error", MailServerFixture.MessageShownBy(AddressOf CType(f.Controls("SendBTN"), Button).PerformClick))
        ' Removed here because the constructor deletes only files, so the folder would stay behind
        ' for later tests.
        Directory.Delete(Path.Combine(server.MailFolder, "carol.txt"))
    End Sub

    <Fact>
    Public Sub CancelUploadsNothing()
        Dim f = OpenWriteMail("")
        f.Controls("TargetMAC").Text = "bob"
        ' Cancel must close the form without writing any mail.
        CType(f.Controls("CancelBTN"), Button).PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal({"svc_blacklist.txt"}, Directory.GetFiles(server.MailFolder).Select(AddressOf Path.GetFileName))
    End Sub
End Class
