''' <summary>
''' Checks the update dialog against a local HTTP server started with Python's http.server, serving
''' a chosen version text. Serve points the UpdateServer setting at it, and Answered waits for the
''' dialog to finish checking and reads its result. One test reaches the dialog through About's
''' update link for a newer, an equal and an unreachable version. The other counts starts until the
''' automatic check runs and tests that turning it off is kept.
''' </summary>
<TestFixture>
Public Class UpdateTests
    Inherits FormTests
    Private server As Process

    <TearDown>
    Public Sub StopServer()
        ' Each test's server is killed so it does not outlive the test.
        If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill()
    End Sub

    'the stand-in update server, python's http.server, serving the given latest version on a free local port
    Private Sub Serve(ByVal latest As String)
        StopServer()
        Dim site As String = TempDir()
        ' The trailing newline checks that the client trims what it downloads.
        File.WriteAllText(Path.Combine(site, "version.txt"), latest & vbLf)
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        ' Binding to port 0 lets the system pick a free port, which is then released for the
        ' server to take.
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        server = Process.Start(New ProcessStartInfo("python3", String.Format("-m http.server {0} --bind 127.0.0.1 --directory ""{1}""", port, site)) With {.UseShellExecute = False})
        ' The setting is set by its name through the indexer.
        Settings("UpdateServer") = String.Format("http://127.0.0.1:{0}/version.txt", port)
        For tries As Integer = 1 To 100
            Try
                ' Waits up to about ten seconds for the server to accept a connection, so the
                ' first download does not race its start.
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit Sub
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    'reads the update dialog once its check has answered, then closes it
    Private Function Answered(ByVal f As Form) As String
        Dim updater = CType(f, Global.ImageViewer.frmUpdate)
        Dim until As Date = Now.AddSeconds(30)
        ' The loop ends once the label leaves its checking text, or after 30 seconds.
        Do While updater.labStatus.Text = "Checking For Updates..." And Now < until
            Pump(100)
        Loop
        ' selShow's visibility is reported too: hidden when opened from About, shown on the
        ' automatic check.
        Answered = updater.labStatus.Text & "|" & updater.selShow.Visible
        Click(updater.btnExit)
    End Function

    <Test>
    Public Sub CheckForUpdatesFromAboutComparesWithTheServer()
        Dim main = ShowMain()
        Dim said As New List(Of String)
        For Each latest As String In {"2.6.0", "2.5.0", Nothing}
            ' Nothing stops the server so that the download fails.
            If latest Is Nothing Then StopServer() Else Serve(latest)
            Answer(Sub() Click(main.btnAbout),
                   Sub(f)
                       Dim about = CType(f, Global.ImageViewer.frmAbout)
                       Raise(about.lnkUpdate, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.lnkUpdate.Links(0)))
                       Click(about.btnExit)
                   End Sub,
                   Sub(f) said.Add(Answered(f)))
        Next
        Assert.AreEqual("A New Version Of Image Viewer Is Available: Ver 2.6.0|False", said(0))
        Assert.AreEqual("You Have The Latest Version Of Image Viewer (Ver 2.5.0)|False", said(1))
        StringAssert.IsMatch("^There Was An Error Checking For Updates, Reason: .+\|False$", said(2))
    End Sub

    <Test>
    Public Sub EverySeventhStartChecksUntilTurnedOff()
        Serve("2.5.0")
        For start As Integer = 1 To 6
            ' TimeToUpdate starts at 7, so the first six starts show no dialog.
            Answer(Sub() ShowMain().Dispose())
        Next
        Dim said As String = Nothing
        Answer(Sub() ShowMain().Dispose(),
               Sub(f)
                   ' selShow is ticked before reading, which sets UpdateIgnore.
                   CType(f, Global.ImageViewer.frmUpdate).selShow.Checked = True
                   said = Answered(f)
               End Sub)
        Assert.AreEqual("You Have The Latest Version Of Image Viewer (Ver 2.5.0)|True", said)
        'the choice is kept across restarts and no later start checks
        Settings.Save()
        Settings.Reload()
        Assert.IsTrue(Settings.UpdateIgnore)
        ' Eight further starts, one more than the count, still show no dialog.
        For start As Integer = 1 To 8
            Answer(Sub() ShowMain().Dispose())
        Next
    End Sub
End Class
