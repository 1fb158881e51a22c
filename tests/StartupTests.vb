''' <summary>
''' UI tests for the splash form and the main window. They run in the mail server collection, so
''' they never overlap other UI tests, and Dispose closes every form each test leaves open.
''' </summary>
<Collection("mail server")>
Public Class StartupTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        MailServerFixture.CloseAllForms()
    End Sub

    <Fact>
    Public Sub SplashShowsTheIconFromTheResources()
        Dim splash As New startup()
        splash.Show()
        Dim picture = CType(splash.Controls("PictureBox1"), PictureBox)
        Assert.NotNull(picture.Image)
        Assert.Equal(16, picture.Image.Width)
    End Sub

    <Fact>
    Public Sub SplashTimerOpensTheMainWindowAndDeletesAStaleBlacklist()
        ' bl.dat is written in the working folder, the same place the splash is expected to delete
        ' it from.
        File.WriteAllText("bl.dat", "stale")
        Dim splash As New startup()
        splash.Show()
        ' Waits up to 10 seconds, processing messages so the splash timer can fire and open Form1.
        MailServerFixture.Pump(Function() Application.OpenForms.OfType(Of Form1)().Any(), 10)
        Assert.True(Application.OpenForms.OfType(Of Form1)().Any())
        Assert.False(File.Exists("bl.dat"))
    End Sub

    <Fact>
    Public Sub WriteMailButtonOpensWriteMail()
        Dim main As New Form1()
        main.Show()
        CType(main.Controls("WriteMailBTN"), Button).PerformClick()
        Assert.True(Application.OpenForms.OfType(Of Form2)().Any())
    End Sub
End Class
