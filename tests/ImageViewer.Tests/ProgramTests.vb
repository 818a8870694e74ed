'The program run as a user runs it: its own process, started by the application framework, on the test's X display
<TestFixture>
Public Class ProgramTests
    Private home As String
    Private program As Process

    <SetUp>
    Public Sub Fresh()
        home = TempDir()
    End Sub

    <TearDown>
    Public Sub StopProgram()
        If program IsNot Nothing AndAlso Not program.HasExited Then program.Kill()
    End Sub

    Private Function Run(ByVal command As String, ByVal args As String) As String
        Dim info As New ProcessStartInfo(command, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Process = Process.Start(info)
            Run = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
    End Function

    'starts the program with the given command line, answers the message box of that title if one is given,
    'waits for its window and returns the colours on screen
    Private Function Start(ByVal commandLine As String, Optional ByVal message As String = Nothing) As Bitmap
        StopProgram()
        Dim info As New ProcessStartInfo("mono", """" & GetType(Global.ImageViewer.frmMain).Assembly.Location & """ " & commandLine) With {.UseShellExecute = False, .WorkingDirectory = home}
        info.EnvironmentVariables("HOME") = home
        program = Process.Start(info)
        If message IsNot Nothing Then
            Assert.AreNotEqual("", Run("timeout", "60 xdotool search --sync --onlyvisible --name """ & message & """").Trim())
            Run("xdotool", "key Return")
        End If
        Assert.AreNotEqual("", Run("timeout", "60 xdotool search --sync --onlyvisible --name ""Image Viewer 2.5""").Trim())
        Threading.Thread.Sleep(2000)
        Dim shot As String = Path.Combine(home, "screen.png")
        Run("import", "-window root """ & shot & """")
        Return New Bitmap(New MemoryStream(File.ReadAllBytes(shot)))
    End Function

    Private Function Shows(ByVal screen As Bitmap, ByVal colour As String) As Point?
        Dim wanted As Integer = ColorTranslator.FromHtml(colour).ToArgb()
        For y As Integer = 0 To screen.Height - 1 Step 3
            For x As Integer = 0 To screen.Width - 1 Step 3
                If screen.GetPixel(x, y).ToArgb() = wanted Then Return New Point(x, y)
            Next
        Next
        Return Nothing
    End Function

    Private Const ToolUp As String = "#4a7fc1", ToolDisabled As String = "#b4b7bb", Red As String = "#ff0000"

    <Test>
    Public Sub CommandLineOpensTheImage()
        MakeImage(Path.Combine(home, "my photo.png"), 400, 300, Imaging.ImageFormat.Png)
        MakeImage(Path.Combine(home, "photo.png"), 400, 300, Imaging.ImageFormat.Png)
        MakeImage(Path.Combine(home, "photo.jpg"), 400, 300, Imaging.ImageFormat.Jpeg)
        'a path with spaces reaches the program quoted; a JPEG has no alpha and turns its red a shade darker
        For Each commandLine As String In {"""my photo.png""", "photo.png", "photo.jpg"}
            Dim screen As Bitmap = Start(commandLine)
            Assert.IsTrue(Shows(screen, If(commandLine = "photo.jpg", "#fe0000", Red)).HasValue, commandLine)
            Assert.IsTrue(Shows(screen, ToolUp).HasValue, commandLine)
            Assert.IsFalse(Shows(screen, ToolDisabled).HasValue, commandLine)
        Next
        File.WriteAllText(Path.Combine(home, "notes.png"), "not an image")
        'a file that is no image is reported, then the window shows with its tools disabled
        Dim plain As Bitmap = Start("notes.png", "Image Viewer Error")
        Assert.IsTrue(Shows(plain, ToolDisabled).HasValue)
        Assert.IsFalse(Shows(plain, ToolUp).HasValue)
    End Sub

    <Test>
    Public Sub ExitClosesTheProgramAndSavesTheSettings()
        Dim at As Point = Shows(Start(""), "#c0392b").Value
        Run("xdotool", String.Format("mousemove {0} {1} click 1", at.X + 5, at.Y + 5))
        Assert.IsTrue(program.WaitForExit(20000))
        'the start counted the update check down from 7
        Dim saved As String = File.ReadAllText(Directory.GetFiles(home, "user.config", SearchOption.AllDirectories).Single())
        StringAssert.IsMatch("TimeToUpdate[^/]*<value>6</value>", saved)
    End Sub
End Class
