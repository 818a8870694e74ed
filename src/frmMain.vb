Imports System.Drawing.Printing
Public Class frmMain
    'Global Declarations
    'stores current state of zoom
    Public fitall As Boolean = False
    'temporary image buffer
    Public bufferbmp As Bitmap
    'original main bitmap file (uneditted)
    Public origbmp As Bitmap
    'stores the starting poing on the mouse click
    Public PanStartPoint As New Point
    'stores the printing document info
    Private WithEvents pdoc As New PrintDocument
    'Filepath of original image
    Public FilePath As String
    'bool to store whether the first rotation message was shown when currently opened (shows only once per form load)
    Public RotateReminderShown As Boolean = False
    'Global var to store zoom percentage
    Public scalefactor As Double = 1

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        'set painting styles
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, False)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        AddHandler picMain.MouseDown, AddressOf picMain_MouseDown
        ' Mono's libgdiplus draws nothing of an RGB bitmap shown 1:1 in a double-buffered control
        ' (JPEG at 100%), so picMain paints straight to the screen (DoubleBuffered is protected).
        GetType(Control).GetProperty("DoubleBuffered", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(picMain, False, Nothing)
    End Sub

    'Main Form Change Size for different resolutions + image open for cmdline
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception is reported in the Catch and falls through to the disabled-button block
        ' below. That includes a file that exists but cannot be read as an image. An error while
        ' sizing also skips the command line image.
        Try
            'resize for screen resolutions
            Select Case Screen.PrimaryScreen.Bounds.Width
                ' Select Case takes the first Case that matches, so larger thresholds must stay
                ' above smaller ones. If "Is > 1280" came first, a 1680 wide screen would get 1280
                ' instead of 1400.
                Case Is = 1680
                    Me.Width = 1400
                    ' This centres the window on the primary screen. For example, a 1440 wide
                    ' screen falls to "Is > 1280", giving width 1280 and x = 720 - 640 = 80.
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 1680
                    Me.Width = 1680
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 1280
                    Me.Width = 1024
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 1280
                    Me.Width = 1280
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 1024
                    Me.Width = 800
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 1024
                    Me.Width = 1024
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 800
                    Me.Width = 768
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 800
                    Me.Width = 800
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                ' Widths under 800 use the form's minimum width of 690.
                Case Is < 800
                    Me.Width = Me.MinimumSize.Width
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
            End Select

            ' The location is set again in this block because the height changes y. A 1080 high
            ' screen gets height 1050 and y = 540 - 525 = 15. A 900 high screen falls to "Is >
            ' 800" and gets 800.
            Select Case Screen.PrimaryScreen.Bounds.Height
                Case Is = 1050
                    Me.Height = 900
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 1050
                    Me.Height = 1050
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 1024
                    Me.Height = 768
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 1024
                    Me.Height = 1024
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 800
                    Me.Height = 600
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 800
                    Me.Height = 800
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 768
                    Me.Height = 600
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 768
                    Me.Height = 768
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is = 600
                    Me.Height = 560
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                Case Is > 600
                    Me.Height = 600
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
                ' Heights under 600 use the form's minimum height of 510.
                Case Is < 600
                    Me.Height = Me.MinimumSize.Height
                    Me.Location = New Point((Screen.PrimaryScreen.Bounds.Width / 2) - (Me.Width / 2), (Screen.PrimaryScreen.Bounds.Height / 2) - (Me.Height / 2))
            End Select
            'check/open cmd line arguments
            Dim imgtoopencmd As String = Command()
            If imgtoopencmd <> vbNullString Then
                If Command().StartsWith("""") = True Then
                    ' A quoted argument loses its first and last character, so a path wrapped in
                    ' quotes is unwrapped. Only a leading quote is checked.
                    imgtoopencmd = Command.Substring(1, Command.Length - 2)
                End If
                If My.Computer.FileSystem.FileExists(imgtoopencmd) = True Then
                    'load the file from path
                    Dim bmp As New Bitmap(imgtoopencmd)
                    'set global values (original and buffer to load)
                    Me.bufferbmp = bmp
                    ' Both fields point to the same Bitmap until the first rotation, which
                    ' replaces bufferbmp with a clone.
                    Me.origbmp = bmp
                    'reset zoom info
                    Me.scalefactor = 1
                    'set file path
                    Me.FilePath = imgtoopencmd
                    'hide hint no image
                    imgNoImage.Visible = False
                    'enable zoom buttons + reset images
                    btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
                    btnZoomPlus.Enabled = True
                    btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
                    btnZoomMinus.Enabled = True
                    'enable rotate buttons and reset images
                    btnRotateClock.Image = My.Resources.BlueTool_RotateClock_UP
                    btnRotateClock.Enabled = True
                    btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_UP
                    btnRotateAntiClock.Enabled = True
                    'enable Fit All button and reset image
                    btnFitAll.Image = My.Resources.BlueTool_FitAll_UP
                    btnFitAll.Enabled = True
                    'enable Zoom Label + color
                    ZoomLabSet()
                    labzoomam.Visible = True
                    labzoomam.ForeColor = Color.Black
                    'set fit all status to off
                    Me.fitall = False
                    'enable print
                    btnPrint.Image = My.Resources.BlueTool_Print_UP
                    btnPrint.Enabled = True
                    'resize image picture box to fix image main window first
                    picMain.Location = New Point(0, 0)
                    picMain.Size = bmp.Size
                    'keep mode normal and anchor top left
                    picMain.SizeMode = PictureBoxSizeMode.StretchImage
                    picMain.Anchor = AnchorStyles.Left Or AnchorStyles.Top
                    'enable panning
                    pnlContainer.AutoScroll = True
                    pnlContainer.AutoScrollPosition = New Point(0, 0)
                    'enable/everything
                    picMain.Image = bmp
                    ' Leaving here keeps the block after End Try, which disables the tools, from
                    ' undoing this load.
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox("There Was An Error Opening The Image, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "Image Viewer Error")
        End Try
        'disable dangerous operation buttons unless image is loaded
        btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_DISABLED
        btnZoomPlus.Enabled = False
        btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_DISABLED
        btnZoomMinus.Enabled = False
        btnFitAll.Image = My.Resources.BlueTool_FitAll_DISABLED
        btnFitAll.Enabled = False
        btnPrint.Image = My.Resources.BlueTool_Print_DISABLED
        btnPrint.Enabled = False
        btnRotateClock.Image = My.Resources.BlueTool_RotateClock_DISABLED
        btnRotateClock.Enabled = False
        btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_DISABLED
        btnRotateAntiClock.Enabled = False
        'label set to grey
        ZoomLabSet()
        ' With no image loaded the label still reads from scalefactor 1 and is greyed to show it
        ' is inactive.
        labzoomam.ForeColor = Color.DarkGray
    End Sub
    'Function to decide if its time to check for updates
    Public Function TimeToUpdate() As Boolean
        ' The counter drops on each call and returns True on every seventh call. From 7 it returns
        ' False six times down to 1, then returns True and goes back to 7. With UpdateIgnore set,
        ' the counter keeps dropping below 1 and is never reset here.
        Try
            'check update counter, if 1 or less and updates are not ignored, set to seven and return true
            If My.Settings.TimeToUpdate <= 1 And My.Settings.UpdateIgnore = False Then
                My.Settings.TimeToUpdate = 7
                Return True
            Else
                'otherwise deduct the counter and return false (time to update = false)
                My.Settings.TimeToUpdate -= 1
                Return False
            End If
        Catch ex As Exception
            ' After the message the function returns False, so a settings failure never opens the
            ' update form.
            MsgBox("There Was An Error Reading/Writing To The Settings Value, Reason: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    'Mouse Wheel Zoom
    Private Sub frmMain_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        ' Both zoom buttons are disabled in fit-all mode and when no image is loaded, so the wheel
        ' does nothing then.
        Try
            'if an image is loaded and the zoom buttons are enabled
            If origbmp IsNot Nothing And btnZoomPlus.Enabled = True And btnZoomMinus.Enabled = True Then
                'if wheel scrolls up call the zoom plus click sub, if scrolls down call the zoom min sub
                If e.Delta > 0 Then
                    ' This reuses the click handlers, so the wheel gets the same 0.2 steps and
                    ' limits.
                    btnZoomPlus_Click(sender, e)
                ElseIf e.Delta < 0 Then
                    btnZoomMinus_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            'exit sub
        End Try
    End Sub
    'Refresh main window on resizing
    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        'refresh window
        Me.Refresh()
    End Sub
#Region " Main Panel Buttons "
    'open a file
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Try
            'open dialog
            Dim dlg As New OpenFileDialog
            'set filter and other parameters
            dlg.Filter = "Image Files(*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.ico;*.wmf)|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.ico;*.wmf|All Files (*.*)|*.*"
            dlg.FileName = ""
            dlg.CheckFileExists = True
            dlg.CheckPathExists = True
            'show dialog and store result
            Dim result As DialogResult = dlg.ShowDialog
            'if dialog ok then try opening and if succcess, load it all up and enable buttons
            If result = Windows.Forms.DialogResult.OK Then
                'load the file from dialog
                Dim bmp As New Bitmap(dlg.FileName)
                'release the previous image and the file it holds
                If origbmp IsNot Nothing Then origbmp.Dispose()
                If bufferbmp IsNot Nothing Then bufferbmp.Dispose()
                'set global values (original and buffer to load)
                Me.bufferbmp = bmp
                Me.origbmp = bmp
                'reset zoom info
                Me.scalefactor = 1
                'set file path
                Me.FilePath = dlg.FileName
                'hide hint no image
                imgNoImage.Visible = False
                'enable zoom buttons + reset images
                btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
                btnZoomPlus.Enabled = True
                btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
                btnZoomMinus.Enabled = True
                'enable rotate buttons and reset images
                btnRotateClock.Image = My.Resources.BlueTool_RotateClock_UP
                btnRotateClock.Enabled = True
                btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_UP
                btnRotateAntiClock.Enabled = True
                'enable Fit All button and reset image
                btnFitAll.Image = My.Resources.BlueTool_FitAll_UP
                btnFitAll.Enabled = True
                'enable Zoom Label + color
                ZoomLabSet()
                labzoomam.ForeColor = Color.Black
                'set fit all status to off
                Me.fitall = False
                'enable print
                btnPrint.Image = My.Resources.BlueTool_Print_UP
                btnPrint.Enabled = True
                'set scroll normal if was fit all so no sync errors
                pnlContainer.AutoScroll = False
                ' AutoScroll has just been turned off, so zeroing the position here clears any
                ' offset left from fit-all or a previous image.
                pnlContainer.AutoScrollPosition = New Point(0, 0)
                'set mode to zoom so image resizes to panel enabling autoscrollfits
                picMain.SizeMode = PictureBoxSizeMode.Zoom
                'resize to window
                picMain.Size = Me.pnlContainer.Size
                'enable panning
                pnlContainer.AutoScroll = True
                pnlContainer.AutoScrollPosition = New Point(0, 0)
                'reset picbox postion and size to image size to finish off any sync errors
                picMain.Location = New Point(0, 0)
                ' The box ends at the bitmap's pixel size, the 1.0 scale that the zoom buttons
                ' multiply from.
                picMain.Size = bmp.Size
                'keep mode normal and anchor top left
                picMain.SizeMode = PictureBoxSizeMode.StretchImage
                picMain.Anchor = AnchorStyles.Left Or AnchorStyles.Top
                'load the image into box
                picMain.Image = bmp
                'refresh main screen
                Me.Refresh()
            End If
        Catch ex As Exception
            'display error
            MsgBox("There Was An Error Opening The Image, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "Image Viewer Error")
        End Try
    End Sub
    'Button Open Functions //DONT EDIT ANYTHING BELOW\\
    Private Sub btnOpen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOpen.MouseDown
        btnOpen.Image = My.Resources.GlossyButton_NormalLongOpen_DOWN
    End Sub
    Private Sub btnOpen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.MouseEnter
        btnOpen.Image = My.Resources.GlossyButton_NormalLongOpen_HOVER
    End Sub
    Private Sub btnOpen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.MouseLeave
        btnOpen.Image = My.Resources.GlossyButton_NormalLongOpen_UP
    End Sub
    Private Sub btnOpen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOpen.MouseUp
        btnOpen.Image = My.Resources.GlossyButton_NormalLongOpen_UP
    End Sub

    'exit button 
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub
    'exit button functions
    Private Sub btnExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseDown
        btnExit.Image = My.Resources.GlossyButton_NormalRed_DOWN
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.Image = My.Resources.GlossyButton_NormalRed_HOVER
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.Image = My.Resources.GlossyButton_NormalRed_UP
    End Sub
    Private Sub btnExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseUp
        btnExit.Image = My.Resources.GlossyButton_NormalRed_UP
    End Sub

    'about button load frmabout
    Private Sub btnAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub btnAbout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAbout.MouseDown
        btnAbout.Image = My.Resources.GlossyButton_NormalLSilver_DOWN
    End Sub
    Private Sub btnAbout_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbout.MouseEnter
        btnAbout.Image = My.Resources.GlossyButton_NormalLSilver_HOVER
    End Sub
    Private Sub btnAbout_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbout.MouseLeave
        btnAbout.Image = My.Resources.GlossyButton_NormalLSilver_UP
    End Sub
    Private Sub btnAbout_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAbout.MouseUp
        btnAbout.Image = My.Resources.GlossyButton_NormalLSilver_UP
    End Sub
#End Region
    'Set Zoom Level
    Private Sub ZoomLabSet()
        Try
            Dim zoom As Double = scalefactor * 100
            ' Math.Round hides the floating point drift from repeated 0.2 steps, so
            ' 1.4000000000000001 shows as 140%.
            labzoomam.Text = "Zoom: " & Math.Round(zoom) & "%"
        Catch ex As Exception
            'exit sub
        End Try
    End Sub


#Region " Tool Buttons "

    'zoom increase max is 400%
    Private Sub btnZoomPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomPlus.Click
        ' The limit is checked before adding. From 1.0 the steps go 1.2, 1.4 and so on, and stop
        ' once the value reaches 4, which is 400%.
        Try
            'do not increase if max is reached
            If scalefactor >= 4 Then Exit Sub
            'add 0.2 to the scale factor
            scalefactor = scalefactor + 0.2
            ZoomLabSet()
            'multiply base size
            picMain.Size = New Size(bufferbmp.Width * scalefactor, bufferbmp.Height * scalefactor)
            'refresh window
            Me.Refresh()
        Catch ex As Exception
            'display error
            MsgBox("There Was An Error Zooming, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "Image Viewer Error")
        End Try
    End Sub
    'Zoom In Sub (More Zoom) Functions
    Private Sub btnZoomPlus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnZoomPlus.MouseDown
        btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_DOWN
    End Sub
    Private Sub btnZoomPlus_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomPlus.MouseEnter
        btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_HOVER
    End Sub
    Private Sub btnZoomPlus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomPlus.MouseLeave
        btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
    End Sub
    Private Sub btnZoomPlus_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnZoomPlus.MouseUp
        btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_HOVER
    End Sub

    'zoom reduce min is 20%
    Private Sub btnZoomMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomMinus.Click
        Try
            'return if below limit
            If scalefactor <= 0.3 Then Exit Sub
            'decrease by 0.2 scalefactor and resize
            scalefactor = scalefactor - 0.2
            ZoomLabSet()
            ' Both zoom directions scale from bufferbmp's pixel size, not the current box size, so
            ' steps don't compound. A 1000x750 image at 0.8 becomes 800x600.
            picMain.Size = New Size(bufferbmp.Width * scalefactor, bufferbmp.Height * scalefactor)
            Me.Refresh()
        Catch ex As Exception
            'display error
            MsgBox("There Was An Error Zooming, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "Image Viewer Error")
        End Try
    End Sub
    'Zoom Out Sub (Less Zoom) Functions
    Private Sub btnZoomMinus_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnZoomMinus.MouseDown
        btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_DOWN
    End Sub
    Private Sub btnZoomMinus_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomMinus.MouseEnter
        btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_HOVER
    End Sub
    Private Sub btnZoomMinus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZoomMinus.MouseLeave
        btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
    End Sub
    Private Sub btnZoomMinus_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnZoomMinus.MouseUp
        btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_HOVER
    End Sub

    'Fit All Button Click
    Private Sub btnFitAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFitAll.Click
        ' StretchImage means normal mode and Zoom means fit-all, and this toggles between them.
        ' fitall must stay in step with SizeMode, because the fit-all button images read it.
        Try
            'stretched mode
            If picMain.SizeMode = PictureBoxSizeMode.StretchImage Then
                'make sure scale factor is 1 for zoom label
                picMain.Image = origbmp
                ' Reset to 1 so that returning to normal mode shows 100%, matching the
                ' bufferbmp.Size set in the other branch.
                scalefactor = 1
                ZoomLabSet()
                labzoomam.ForeColor = Color.DarkGray
                'set scroll normal so no sync errors
                pnlContainer.AutoScroll = False
                pnlContainer.AutoScrollPosition = New Point(0, 0)
                'fit all
                picMain.SizeMode = PictureBoxSizeMode.Zoom
                picMain.Size = Me.pnlContainer.Size
                ' Anchored on all sides so the box follows the panel when the window resizes; Zoom
                ' keeps the aspect ratio.
                picMain.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                'set status/zoom buttons
                fitall = True
                btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_DISABLED
                btnZoomPlus.Enabled = False
                btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_DISABLED
                btnZoomMinus.Enabled = False
                'refresh window
                Me.Refresh()
            Else 'Normal Mode
                'return image to original size and set fitall
                picMain.Location = New Point(0, 0)
                ' scalefactor is already 1 from entering fit-all, so the pixel size matches the
                ' label.
                picMain.Size = bufferbmp.Size
                picMain.SizeMode = PictureBoxSizeMode.StretchImage
                'set anchor to left and top
                picMain.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                'enable panning
                pnlContainer.AutoScroll = True
                'set status/zoom buttons
                fitall = False
                labzoomam.ForeColor = Color.Black
                btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
                btnZoomPlus.Enabled = True
                btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
                btnZoomMinus.Enabled = True
                'refresh window
                Me.Refresh()
            End If
        Catch ex As Exception
            MsgBox("There Was A Sizing Error, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "Image Viewer Error")
        End Try
    End Sub
    'Fit All Button Functions
    Private Sub btnFitAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFitAll.MouseDown
        btnFitAll.Image = My.Resources.BlueTool_FitAll_DOWN
    End Sub
    Private Sub btnFitAll_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFitAll.MouseEnter
        btnFitAll.Image = My.Resources.BlueTool_FitAll_HOVER
    End Sub
    Private Sub btnFitAll_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFitAll.MouseLeave
        ' While fit-all is on, the button keeps its pressed image to show it is active.
        If fitall = False Then
            btnFitAll.Image = My.Resources.BlueTool_FitAll_UP
        Else
            btnFitAll.Image = My.Resources.BlueTool_FitAll_DOWN
        End If
    End Sub
    Private Sub btnFitAll_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFitAll.MouseUp
        If fitall = False Then
            btnFitAll.Image = My.Resources.BlueTool_FitAll_HOVER
        Else
            btnFitAll.Image = My.Resources.BlueTool_FitAll_DOWN
        End If
    End Sub


    'Print Button Click
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The settings form is shown before the print dialog, even when printing is then
        ' cancelled. GlobeVars.scaled and GlobeVars.border are read in pdoc_PrintPage.
        Try
            'set 'Margins etc' form
            PrintSet.ShowDialog()

            'show print dialog
            Dim dlg As New PrintDialog
            dlg.Document = pdoc
            'set document name
            pdoc.DocumentName = "Image File"
            Dim result As DialogResult = dlg.ShowDialog
            'if print is triggered, print
            If result = Windows.Forms.DialogResult.OK Then
                pdoc.Print()
            End If
        Catch ex As Exception
            'display error
            MsgBox("There Was A Print Start Error, Reason: " & ex.Message, MsgBoxStyle.Critical, "Image Viewer Printing Error")
        End Try
    End Sub
    'Print Button Functions
    Private Sub btnPrint_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPrint.MouseDown
        btnPrint.Image = My.Resources.BlueTool_Print_DOWN
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.Image = My.Resources.BlueTool_Print_HOVER
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.Image = My.Resources.BlueTool_Print_UP
    End Sub
    Private Sub btnPrint_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPrint.MouseUp
        btnPrint.Image = My.Resources.BlueTool_Print_HOVER
    End Sub

    'print page print branches... for border/scale etc
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        Try
            'set interpolation
            e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            'if scale to page, scale the image to the page width keeping its ratio, with or without border
            If GlobeVars.scaled = True Then
                'if landscape use the paper height as the printed width
                If pdoc.DefaultPageSettings.Landscape = True Then
                    ' PaperSize is in hundredths of an inch, as is the page Graphics by default.
                    ' In landscape the long side of the paper is used as the printed width.
                    Dim ImgWidth As Integer = pdoc.DefaultPageSettings.PaperSize.Height
                    Dim PageHeight As Integer = 0
                    ' The "/" operator gives a floating ratio, so 3000/4000 is 0.75 rather than 0.
                    ' Landscape Letter at 1100 wide gives 825 high for a 4000x3000 image.
                    PageHeight = ImgWidth * (bufferbmp.Height / bufferbmp.Width)
                    ' An image taller than the page's ratio would run off the paper, so it is
                    ' fitted to the paper's short side instead.
                    If PageHeight > pdoc.DefaultPageSettings.PaperSize.Width Then
                        PageHeight = pdoc.DefaultPageSettings.PaperSize.Width
                        ImgWidth = PageHeight * (bufferbmp.Width / bufferbmp.Height)
                    End If
                    Dim PrintRect As New Rectangle(20, 20, ImgWidth - 40, PageHeight - 40)
                    Dim PrintRectScale As New Rectangle(0, 0, ImgWidth, PageHeight)
                    If GlobeVars.border = True Then
                        e.Graphics.DrawImage(bufferbmp, PrintRect)
                    Else
                        e.Graphics.DrawImage(bufferbmp, PrintRectScale)
                    End If
                    'printing done, do not continue printing for multiple pages
                    e.HasMorePages = False
                    Exit Sub
                Else
                    Dim ImgWidth As Integer = pdoc.DefaultPageSettings.PaperSize.Width
                    Dim PageHeight As Integer = 0
                    ' Example: portrait Letter at 850 wide and a 4000x3000 image give 637.5,
                    ' stored as 638.
                    PageHeight = ImgWidth * (bufferbmp.Height / bufferbmp.Width)
                    ' An image taller than the page's ratio is fitted to the paper height instead.
                    If PageHeight > pdoc.DefaultPageSettings.PaperSize.Height Then
                        PageHeight = pdoc.DefaultPageSettings.PaperSize.Height
                        ImgWidth = PageHeight * (bufferbmp.Width / bufferbmp.Height)
                    End If
                    ' The border insets the picture 20 on each side by starting at 20,20 and
                    ' taking 40 off each size. That gives 810x598 for the example above.
                    Dim PrintRect As New Rectangle(20, 20, ImgWidth - 40, PageHeight - 40)
                    Dim PrintRectScale As New Rectangle(0, 0, ImgWidth, PageHeight)
                    If GlobeVars.border = True Then
                        e.Graphics.DrawImage(bufferbmp, PrintRect)
                    Else
                        e.Graphics.DrawImage(bufferbmp, PrintRectScale)
                    End If
                    'printing done, do not continue printing for multiple pages
                    e.HasMorePages = False
                    Exit Sub
                End If
            Else
                'if not scaled, draw the buffer image directly
                If GlobeVars.border = True Then
                    ' Drawing at a point uses the image's own resolution, so the printed size
                    ' follows the file's DPI rather than its pixel count.
                    e.Graphics.DrawImage(bufferbmp, 20, 20)
                Else
                    e.Graphics.DrawImage(bufferbmp, 0, 0)
                End If
                e.HasMorePages = False
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("There Was An Error Printing, Reason: " & ex.Message, MsgBoxStyle.Critical, "Image Viewer Printing Error")
        End Try
    End Sub

#End Region

#Region " Image Control Events "

    'picMain on Click
    Private Sub picMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMain.Click

    End Sub

    'picMain on Mouse Down, keep the press point for panning (handler added in New)
    Private Sub picMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        PanStartPoint = e.Location
    End Sub

    'picMain on Mouse Move
    Private Sub picMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMain.MouseMove
        ' Panning only works in normal mode. Fit-all switches picMain to Zoom, where the box
        ' matches the panel and there is nothing to scroll.
        Try
            'if mouse down and moving (click N drag), check for stretch mode (zoom is nothing but stretch)
            If picMain.SizeMode = PictureBoxSizeMode.StretchImage Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    'get delta location of new pos to previous pos
                    Dim dx As Integer = PanStartPoint.X - e.X
                    ' AutoScrollPosition reads back negative offsets but is set with positive
                    ' ones, so subtracting the read value adds the current scroll. Example:
                    ' scrolled 100 to the right reads X = -100. Dragging from X 50 to X 30 gives
                    ' dx 20 and a new position of 120.
                    Dim dy As Integer = PanStartPoint.Y - e.Y
                    'move container
                    pnlContainer.AutoScrollPosition = New Point(dx - pnlContainer.AutoScrollPosition.X, dy - pnlContainer.AutoScrollPosition.Y)
                End If
            End If
        Catch ex As Exception
            'exit sub
        End Try
    End Sub
#End Region

    'LONGHORN function to stop thumbnail from loading emr
    Private Function ThumbNailAbort() As Boolean
        Return False
    End Function

#Region " Rotate Button Functions"
    'clock rotate
    Private Sub btnRotateClock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotateClock.Click
        Try
            'get filepath without .
            Dim FilePathLeft As String
            'get file extension
            Dim FileExt As String
            'get format
            Dim FormatRaw As System.Drawing.Imaging.ImageFormat = origbmp.RawFormat
            ' The format is taken before the bitmap changes and is used for the save, so the copy
            ' is written in the opened file's format. The rotation is in place, so each click
            ' turns the already rotated image.
            ' Mono's libgdiplus frees a shown RGB bitmap twice when it is turned in place (JPEG,
            ' BMP), so a fresh copy with the same format is turned instead.
            origbmp = origbmp.Clone
            origbmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'release the buffer and the shown image of the last turn as the new ones replace them
            bufferbmp.Dispose()
            ' Zoom, fit-all and print all size from bufferbmp, so it is refreshed after each turn
            ' to pick up the swapped width and height.
            bufferbmp = origbmp.Clone
            picMain.Image.Dispose()
            picMain.Image = origbmp
            'reset location
            pnlContainer.AutoScrollPosition = New Point(0, 0)
            picMain.Location = New Point(0, 0)
            'save image
            FilePathLeft = IO.Path.Combine(IO.Path.GetDirectoryName(FilePath), IO.Path.GetFileNameWithoutExtension(FilePath))
            ' The copy goes beside the original with "_mod" before the extension, so photo.jpg
            ' becomes photo_mod.jpg, overwritten on each rotation; a name with no extension gets
            ' "_mod" at its end.
            FileExt = IO.Path.GetExtension(FilePath)
            origbmp.Save(FilePathLeft & "_mod" & FileExt, FormatRaw)
            'show reminder
            If AllowRotateReminder() = True Then
                ' The reminder shows once per form instance, and never when RotateReminderIgnore
                ' is set.
                Dim newfrmRotate As New frmRotateReminder
                newfrmRotate.ShowDialog()
            End If
            'if stretched mode, set like at open image and refresh
            If picMain.SizeMode = PictureBoxSizeMode.StretchImage Then
                'reset zoom defaults and zoom label
                scalefactor = 1
                ' This block only runs in normal mode. In fit-all, picMain keeps the panel size,
                ' Zoom scales the turned image, and zoom stays disabled.
                ZoomLabSet()
                picMain.Location = New Point(0, 0)
                picMain.Size = bufferbmp.Size
                picMain.SizeMode = PictureBoxSizeMode.StretchImage
                picMain.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                pnlContainer.AutoScroll = True
                fitall = False
                labzoomam.Visible = True
                btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
                btnZoomPlus.Enabled = True
                btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
                btnZoomMinus.Enabled = True
                'refresh window
                Me.Refresh()
            End If
        Catch ex As Exception
            MsgBox("There Was A Problem Rotating The Image, Reason: " & ex.Message, MsgBoxStyle.Critical, "Image Viewer Error")
        End Try
    End Sub
    Private Sub btnRotateClock_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRotateClock.MouseDown
        btnRotateClock.Image = My.Resources.BlueTool_RotateClock_DOWN
    End Sub
    Private Sub btnRotateClock_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotateClock.MouseEnter
        btnRotateClock.Image = My.Resources.BlueTool_RotateClock_HOVER
    End Sub
    Private Sub btnRotateClock_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotateClock.MouseLeave
        btnRotateClock.Image = My.Resources.BlueTool_RotateClock_UP
    End Sub
    Private Sub btnRotateClock_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRotateClock.MouseUp
        btnRotateClock.Image = My.Resources.BlueTool_RotateClock_HOVER
    End Sub
    'anti clock rotate tool
    Private Sub btnRotateAntiClock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotateAntiClock.Click
        Try
            'get filepath without .
            Dim FilePathLeft As String
            'get file extension
            Dim FileExt As String
            'get format
            Dim FormatRaw As System.Drawing.Imaging.ImageFormat = origbmp.RawFormat
            ' These are the same steps as the clockwise turn, using Rotate270, so the two handlers
            ' have to be kept in step.
            origbmp = origbmp.Clone
            origbmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'release the buffer and the shown image of the last turn as the new ones replace them
            bufferbmp.Dispose()
            bufferbmp = origbmp.Clone
            picMain.Image.Dispose()
            picMain.Image = origbmp
            'reset location
            pnlContainer.AutoScrollPosition = New Point(0, 0)
            picMain.Location = New Point(0, 0)
            'save image
            FilePathLeft = IO.Path.Combine(IO.Path.GetDirectoryName(FilePath), IO.Path.GetFileNameWithoutExtension(FilePath))
            FileExt = IO.Path.GetExtension(FilePath)
            origbmp.Save(FilePathLeft & "_mod" & FileExt, FormatRaw)
            'show reminder
            If AllowRotateReminder() = True Then
                Dim newfrmRotate As New frmRotateReminder
                newfrmRotate.ShowDialog()
            End If
            'if stretched mode, set like at open image and refresh
            If picMain.SizeMode = PictureBoxSizeMode.StretchImage Then
                'reset zoom defaults and zoom label
                scalefactor = 1
                ZoomLabSet()
                picMain.Location = New Point(0, 0)
                picMain.Size = bufferbmp.Size
                picMain.SizeMode = PictureBoxSizeMode.StretchImage
                picMain.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                pnlContainer.AutoScroll = True
                fitall = False
                labzoomam.Visible = True
                btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
                btnZoomPlus.Enabled = True
                btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
                btnZoomMinus.Enabled = True
                'refresh window
                Me.Refresh()
            End If
        Catch ex As Exception
            MsgBox("There Was A Problem Rotating The Image, Reason: " & ex.Message, MsgBoxStyle.Critical, "Image Viewer Error")
        End Try
    End Sub
    Private Sub btnRotateAntiClock_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRotateAntiClock.MouseDown
        btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_DOWN
    End Sub
    Private Sub btnRotateAntiClock_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotateAntiClock.MouseEnter
        btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_HOVER
    End Sub
    Private Sub btnRotateAntiClock_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotateAntiClock.MouseLeave
        btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_UP
    End Sub
    Private Sub btnRotateAntiClock_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRotateAntiClock.MouseUp
        btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_UP
    End Sub
    ''' <summary>
    ''' Returns True only the first time per form instance while RotateReminderIgnore is off, and
    ''' marks the reminder as shown. Any settings error returns False.
    ''' </summary>
    Public Function AllowRotateReminder() As Boolean
        'check to see if allowed to show reminder
        Try
            If My.Settings.RotateReminderIgnore = False And RotateReminderShown = False Then
                'allowed to show reminder message because ignore value is false, return true
                RotateReminderShown = True
                Return True
            Else
                'ignore being shown, return false and do not show reminder
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

    'show update form if its time to update
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Each showing of the form counts down the update counter. Errors here are ignored so
        ' startup continues.
        Try
            If TimeToUpdate() = True Then
                Dim newfrmUpdate As New frmUpdate
                newfrmUpdate.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
