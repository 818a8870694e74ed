''' <summary>
''' Checks printing from a main window holding the 400x300 image that SetUp opens. One test goes
''' through the Print button, the settings dialog and the print dialog to the default printer, then
''' waits for a PDF file. The other prints through a preview controller and finds the image on the
''' rendered page by its colours. It compares that area with bounds worked out from GlobeVars and
''' the paper size.
''' </summary>
<TestFixture>
Public Class PrintTests
    Inherits FormTests
    Private main As Global.ImageViewer.frmMain

    <SetUp>
    Public Sub OpenImage()
        main = ShowMain(MakeImage(Path.Combine(TempDir(), "photo.png"), 400, 300, Imaging.ImageFormat.Png))
    End Sub

    <Test>
    Public Sub PrintShowsTheSettingsThenPrintsOnePage()
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already there are counted so that earlier runs cannot satisfy the wait.
        Dim before As Integer = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Length, 0)
        Answer(Sub() Click(main.btnPrint),
               Sub(f)
                   Dim settings = CType(f, Global.ImageViewer.PrintSet)
                   settings.selScale.Checked = False
                   settings.selBorder.Checked = True
                   Click(settings.btnExit)
               End Sub,
               Sub(dialog) Find(Of Button)(dialog, "OK").PerformClick())
        ' The settings dialog stored its check boxes in GlobeVars when it closed.
        Assert.IsFalse(Global.ImageViewer.GlobeVars.scaled)
        Assert.IsTrue(Global.ImageViewer.GlobeVars.border)
        'the default printer, CUPS-PDF, writes the page to ~/PDF
        Dim until As Date = Now.AddSeconds(60)
        ' Printing finishes outside this process, so the folder is polled every half second for up
        ' to 60 seconds.
        Do Until (Directory.Exists(pdfs) AndAlso Directory.GetFiles(pdfs, "*.pdf").Length > before) Or Now > until
            Threading.Thread.Sleep(500)
        Loop
        Assert.Greater(Directory.GetFiles(pdfs, "*.pdf").Length, before)
    End Sub

    'prints through pdoc_PrintPage onto a preview page and returns the area the image covers there
    'an image taller than the page's ratio (400x900) is fitted to the paper's height, or its short side in landscape
    <TestCase(True, True, False, 300), TestCase(True, False, True, 300), TestCase(False, True, False, 300), TestCase(False, False, False, 300), TestCase(True, False, False, 900), TestCase(True, True, True, 900)>
    Public Sub PrintPagePlacesTheImage(ByVal scaled As Boolean, ByVal border As Boolean, ByVal landscape As Boolean, ByVal imageHeight As Integer)
        ' The 300-high case reuses SetUp's image; other heights open a new one.
        If imageHeight <> 300 Then Answer(Sub() Click(main.btnOpen), Sub(d) ChooseFile(d, MakeImage(Path.Combine(TempDir(), "tall.png"), 400, imageHeight, Imaging.ImageFormat.Png)))
        Global.ImageViewer.GlobeVars.scaled = scaled
        Global.ImageViewer.GlobeVars.border = border
        ' This is the PrintDocument whose PrintPage handler draws the image.
        Dim doc = CType(Field(main, "_pdoc"), Printing.PrintDocument)
        doc.DefaultPageSettings.Landscape = landscape
        Dim preview As New Printing.PreviewPrintController
        ' The preview controller renders pages to images in memory instead of sending them to a
        ' printer.
        doc.PrintController = preview
        doc.Print()
        ' Single also checks that exactly one page was printed.
        Dim page = CType(preview.GetPreviewPageInfo().Single().Image, Bitmap)

        'scaled: the paper's width (its long side in landscape) keeping the image's ratio; else the image's own size
        Dim paper As Printing.PaperSize = doc.DefaultPageSettings.PaperSize
        Dim ratio As Double = imageHeight / 400
        ' On 850x1100 portrait paper, 400x300 gives ratio 0.75, width Min(850, 1467)=850 and
        ' height 638; 400x900 gives width Min(850, 489)=489 and height 1100.
        Dim width As Integer = If(scaled, Math.Min(If(landscape, paper.Height, paper.Width), CInt(If(landscape, paper.Width, paper.Height) / ratio)), 400)
        Dim height As Integer = If(scaled, CInt(width * ratio), imageHeight)
        Dim inset As Integer = If(border, 20, 0)
        ' With a border, a scaled image shrinks by 40 to stay inset on all sides; an unscaled one
        ' only moves by 20.
        Dim expected As New Rectangle(inset, inset, width - If(scaled, 2 * inset, 0), height - If(scaled, 2 * inset, 0))
        ' The image may run off the page, so only its visible part is expected.
        expected.Intersect(New Rectangle(Point.Empty, page.Size))

        Dim drawn As Rectangle = Rectangle.Empty
        For y As Integer = 0 To page.Height - 1
            For x As Integer = 0 To page.Width - 1
                Dim c As Color = page.GetPixel(x, y)
                ' Red and lime both differ by over 200 between red and green; white paper and
                ' greys do not.
                If Math.Abs(CInt(c.R) - c.G) > 200 Then drawn = If(drawn.IsEmpty, New Rectangle(x, y, 1, 1), Rectangle.Union(drawn, New Rectangle(x, y, 1, 1)))
            Next
        Next
        'smoothing may leave the outermost pixel row pale
        Assert.That(drawn.Left, Iz.EqualTo(expected.Left).Within(1))
        Assert.That(drawn.Top, Iz.EqualTo(expected.Top).Within(1))
        Assert.That(drawn.Right, Iz.EqualTo(expected.Right).Within(1))
        Assert.That(drawn.Bottom, Iz.EqualTo(expected.Bottom).Within(1))
    End Sub
End Class
