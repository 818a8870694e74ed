''' <summary>
''' Drives frmMain through UiHelper as a user would. Each test opens a fresh main window, optionally
''' loading a generated red-and-lime image through the Open dialog. It then clicks buttons or raises
''' mouse events and checks sizes, labels and enabled states. The modal dialogs that open meanwhile
''' are answered in order by Answer's handlers. FormTests resets the settings before each test and
''' disposes open forms afterwards.
''' </summary>
<TestFixture>
Public Class MainWindowTests
    Inherits FormTests
    ''' <summary>
    ''' A new temporary folder for each test, so image files from one test never meet another's.
    ''' </summary>
    Private dir As String

    <SetUp>
    Public Sub Fresh()
        dir = TempDir()
    End Sub

    <Test>
    Public Sub StartShowsNoImageWithToolsDisabled()
        Dim main = ShowMain()
        'Xvfb's 1280x1024 screen
        Assert.AreEqual(New Size(1024, 768), main.Size)
        Assert.IsTrue(main.imgNoImage.Visible)
        ' Or over all the flags is False only when every tool button is disabled.
        Assert.IsFalse(main.btnZoomPlus.Enabled Or main.btnZoomMinus.Enabled Or main.btnFitAll.Enabled Or main.btnPrint.Enabled Or main.btnRotateClock.Enabled Or main.btnRotateAntiClock.Enabled)
        Assert.AreEqual("Zoom: 100%", main.labzoomam.Text)
        Assert.AreEqual(Color.DarkGray, main.labzoomam.ForeColor)
    End Sub

    <Test>
    Public Sub OpenButtonLoadsTheImageOrReportsAnError()
        ' At 100% zoom, picMain takes the image's own 300x200 pixel size.
        Dim main = ShowMain(MakeImage(Path.Combine(dir, "photo.png"), 300, 200, Imaging.ImageFormat.Png))
        Assert.AreEqual(New Size(300, 200), main.picMain.Image.Size)
        Assert.AreEqual(New Size(300, 200), main.picMain.Size)
        Assert.IsTrue(main.btnZoomPlus.Enabled And main.btnPrint.Enabled And main.btnRotateClock.Enabled)
        Assert.IsFalse(main.imgNoImage.Visible)

        Dim notImage As String = Path.Combine(dir, "notes.png")
        File.WriteAllText(notImage, "not an image")
        Dim message As String = Nothing
        ' Two dialogs are answered in order: the open file dialog, then the error box whose text
        ' MessageOf reads and closes.
        Answer(Sub() Click(main.btnOpen), Sub(d) ChooseFile(d, notImage), Sub(box) message = MessageOf(box))
        StringAssert.StartsWith("There Was An Error Opening The Image", message)
    End Sub

    <Test>
    Public Sub ZoomStepsByTwentyPercentBetweenTwentyAndFourHundred()
        Dim main = ShowMain(MakeImage(Path.Combine(dir, "photo.png"), 100, 50, Imaging.ImageFormat.Png))
        Click(main.btnZoomPlus)
        Assert.AreEqual("Zoom: 120%", main.labzoomam.Text)
        ' One step on a 100x50 image gives 120%, so 120x60.
        Assert.AreEqual(New Size(120, 60), main.picMain.Size)
        ' Twenty more steps would reach 520%, so the check below shows zoom stops at 400.
        For i As Integer = 1 To 20
            Click(main.btnZoomPlus)
        Next
        Assert.AreEqual("Zoom: 400%", main.labzoomam.Text)
        Assert.AreEqual(New Size(400, 200), main.picMain.Size)
        For i As Integer = 1 To 30
            ' A delta of -120 is one wheel notch down; 30 notches from 400 would pass zero, but
            ' zoom stops at 20% (20x10).
            Raise(main, "OnMouseWheel", Mouse(MouseButtons.None, 0, 0, -120))
        Next
        Assert.AreEqual("Zoom: 20%", main.labzoomam.Text)
        Assert.AreEqual(New Size(20, 10), main.picMain.Size)
        Raise(main, "OnMouseWheel", Mouse(MouseButtons.None, 0, 0, 120))
        ' One notch up from 20% goes to 40%.
        Assert.AreEqual("Zoom: 40%", main.labzoomam.Text)
    End Sub

    <Test>
    Public Sub FitAllTogglesBetweenTheWindowAndTheImageSize()
        ' 2000x1500 is larger than the window, so fitting visibly changes the picture's size.
        Dim main = ShowMain(MakeImage(Path.Combine(dir, "photo.png"), 2000, 1500, Imaging.ImageFormat.Png))
        Click(main.btnZoomPlus)
        Click(main.btnFitAll)
        Assert.AreEqual(PictureBoxSizeMode.Zoom, main.picMain.SizeMode)
        Assert.AreEqual(main.pnlContainer.Size, main.picMain.Size)
        Assert.IsFalse(main.btnZoomPlus.Enabled Or main.btnZoomMinus.Enabled)
        Assert.AreEqual(Color.DarkGray, main.labzoomam.ForeColor)
        'the wheel does not zoom while the image fits the window
        Raise(main, "OnMouseWheel", Mouse(MouseButtons.None, 0, 0, 120))
        ' The label reads 100% even though zoom was 120% before Fit All, and the wheel leaves it
        ' there.
        Assert.AreEqual("Zoom: 100%", main.labzoomam.Text)
        Click(main.btnFitAll)
        Assert.AreEqual(PictureBoxSizeMode.StretchImage, main.picMain.SizeMode)
        ' Leaving fit mode returns to the image's own size, not to the 120% set before.
        Assert.AreEqual(New Size(2000, 1500), main.picMain.Size)
        Assert.IsTrue(main.btnZoomPlus.Enabled And main.btnZoomMinus.Enabled)
        Assert.AreEqual(Color.Black, main.labzoomam.ForeColor)
    End Sub

    <Test>
    Public Sub DraggingThePictureScrollsIt()
        Dim main = ShowMain(MakeImage(Path.Combine(dir, "photo.png"), 2000, 1500, Imaging.ImageFormat.Png))
        Raise(main.picMain, "OnMouseDown", Mouse(MouseButtons.Left, 50, 60))
        Raise(main.picMain, "OnMouseMove", Mouse(MouseButtons.Left, 30, 30))
        ' The pointer moves 20 left and 30 up, so the view scrolls 20 right and 30 down;
        ' AutoScrollPosition reports the offset negated.
        Assert.AreEqual(New Point(-20, -30), main.pnlContainer.AutoScrollPosition)
        'moving without the button held does not pan
        Raise(main.picMain, "OnMouseMove", Mouse(MouseButtons.None, 0, 0))
        Assert.AreEqual(New Point(-20, -30), main.pnlContainer.AutoScrollPosition)
    End Sub

    <Test>
    Public Sub RotatingSavesATurnedCopyAndRemindsOnce()
        ' BMP keeps the pixel colours exact in the saved copy and lets its format be checked.
        Dim photo As String = MakeImage(Path.Combine(dir, "photo.bmp"), 60, 40, Imaging.ImageFormat.Bmp)
        Dim copy As String = Path.Combine(dir, "photo_mod.bmp")
        Dim main = ShowMain(photo)
        ' The first rotation of a run opens the reminder, which this handler closes.
        Answer(Sub() Click(main.btnRotateClock), Sub(reminder) reminder.Close())
        ' A 60x40 picture turned a quarter turn becomes 40x60.
        Assert.AreEqual(New Size(40, 60), main.picMain.Size)
        Using turned As New Bitmap(New MemoryStream(File.ReadAllBytes(copy)))
            Assert.AreEqual(Imaging.ImageFormat.Bmp, turned.RawFormat)
            'the red left half is now on top
            Assert.AreEqual(Color.Red.ToArgb(), turned.GetPixel(20, 5).ToArgb())
            ' (20, 55) lies in the lower half, where the lime right half turned to.
            Assert.AreEqual(Color.Lime.ToArgb(), turned.GetPixel(20, 55).ToArgb())
        End Using
        'the reminder shows once a run
        Answer(Sub() Click(main.btnRotateAntiClock))
        Using back As New Bitmap(New MemoryStream(File.ReadAllBytes(copy)))
            ' The anticlockwise turn applies to the already turned image, so the copy is back to
            ' 60x40 with red on the left.
            Assert.AreEqual(New Size(60, 40), back.Size)
            Assert.AreEqual(Color.Red.ToArgb(), back.GetPixel(5, 20).ToArgb())
        End Using
        Assert.AreEqual(Color.Red.ToArgb(), New Bitmap(photo).GetPixel(5, 20).ToArgb(), "the original is kept")

        'Don't Remind Me Again is kept across restarts
        Dim second = ShowMain(photo)
        Answer(Sub() Click(second.btnRotateAntiClock),
               Sub(reminder)
                   ' selShow is the reminder's check box; ticking it before Exit sets
                   ' RotateReminderIgnore.
                   CType(reminder, Global.ImageViewer.frmRotateReminder).selShow.Checked = True
                   Click(CType(reminder, Global.ImageViewer.frmRotateReminder).btnExit)
               End Sub)
        Settings.Save()
        ' Save then Reload reads the value back from the stored settings, not from memory.
        Settings.Reload()
        Assert.IsTrue(Settings.RotateReminderIgnore)
        Dim third = ShowMain(photo)
        ' With the flag stored, a new window rotates without any dialog.
        Answer(Sub() Click(third.btnRotateClock))
    End Sub

    <Test>
    Public Sub AboutShowsTheVersionAndTheWebLink()
        Dim main = ShowMain()
        ' Values are captured inside the handler because it runs within the About dialog's message
        ' loop.
        Dim version As String = Nothing, message As String = Nothing, closed As Boolean
        Answer(Sub() Click(main.btnAbout),
               Sub(f)
                   Dim about = CType(f, Global.ImageViewer.frmAbout)
                   version = about.labVer.Text
                   ' Clicking the web link shows an error box here, which is the second dialog
                   ' answered.
                   Raise(about.lnkWeb, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.lnkWeb.Links(0)))
                   Click(about.btnExit)
                   ' Read straight after Exit, while the form object still exists.
                   closed = Not about.Visible
               End Sub,
               Sub(box) message = MessageOf(box))
        Assert.AreEqual("Ver: 2.5.0", version)
        'no browser opens here
        Assert.AreEqual("There Was An Error Accessing the Bluefield Software Website!", message)
        Assert.IsTrue(closed)
    End Sub

    <Test>
    Public Sub RightDoubleClickOnTheCopyrightOpensTheGame()
        Dim main = ShowMain()
        Dim states As New List(Of String)
        Answer(Sub() Click(main.btnAbout),
               Sub(f)
                   Dim about = CType(f, Global.ImageViewer.frmAbout)
                   ' A left double click does nothing; only the right one opens the game, from
                   ' within the About dialog's loop.
                   Raise(about.Label5, "OnMouseDoubleClick", Mouse(MouseButtons.Left, 5, 5))
                   Raise(about.Label5, "OnMouseDoubleClick", Mouse(MouseButtons.Right, 5, 5))
                   Click(about.btnExit)
               End Sub,
               Sub(f)
                   Dim game = CType(f, Global.ImageViewer.frmgame)
                   ' Before Start, the target is hidden and the score is zero.
                   states.Add(game.Text & "|" & game.Target1.Visible & "|" & game.labScore.Text)
                   game.btnStart.PerformClick()
                   ' Pumping for 1.2 seconds lets the game's timer place both targets away from
                   ' the origin.
                   Pump(1200)
                   states.Add(game.Target1.Visible & "|" & game.Target2.Visible & "|" & (game.Target1.Location <> Point.Empty And game.Target2.Location <> Point.Empty))
                   Raise(game.Target1, "OnMouseDown", Mouse(MouseButtons.Left, 5, 5))
                   ' Hitting each target once scores 2.
                   Raise(game.Target2, "OnMouseDown", Mouse(MouseButtons.Left, 5, 5))
                   states.Add(game.labScore.Text)
                   game.btnStart.PerformClick()
                   ' Pressing Start again resets the score and renames the button.
                   states.Add(game.labScore.Text & "|" & game.btnStart.Text)
                   game.Close()
               End Sub)
        Assert.AreEqual({"Shoot The Target!|False|Score: 0", "True|True|True", "Score: 2", "Score: 0|Restart Game!"}, states)
    End Sub
End Class
