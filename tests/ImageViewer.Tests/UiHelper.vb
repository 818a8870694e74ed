'Drives the forms as a user does: raises the controls' own events and answers the modal dialogs they open
Module UiHelper
    Public ReadOnly Settings As Global.ImageViewer.My.MySettings = Global.ImageViewer.My.MySettings.Default

    'raises an event through the control's protected On<Event> method, as the user's input does
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    Public Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Public Function Mouse(ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer, Optional ByVal delta As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, delta)
    End Function

    'reads a private field, such as the print document or a message box's text
    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    'runs act and answers each modal dialog that opens meanwhile with the next handler, in order;
    'a handler runs from the dialog's own message loop, so it may open further dialogs
    Public Sub Answer(ByVal act As Action, ByVal ParamArray handlers() As Action(Of Form))
        Dim seen As New List(Of Form)
        Dim deadline As Date = Now.AddSeconds(90)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   'a dialog that a failed handler left open
                                   If f.Modal AndAlso Now > deadline Then f.Close()
                                   If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then
                                       seen.Add(f)
                                       'a dialog that no handler expects is closed, and fails the count below
                                       If seen.Count > handlers.Length Then f.Close() Else f.BeginInvoke(handlers(seen.Count - 1), f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
        Assert.AreEqual(handlers.Length, seen.Count, "dialogs answered")
    End Sub

    'closes a message box and returns its text
    Public Function MessageOf(ByVal box As Form) As String
        MessageOf = CStr(Field(box, "msgbox_text"))
        box.Close()
    End Function

    Public Function Find(Of T As Control)(ByVal parent As Control, ByVal text As String) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso c.Text = text Then Return CType(c, T)
            Dim inner As T = Find(Of T)(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    'picks a file in the open file dialog
    Public Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        Dim label As Label = Find(Of Label)(dialog, "File name:")
        Dim name As ComboBox = dialog.Controls.OfType(Of ComboBox)().OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First()
        name.Text = path
        Find(Of Button)(dialog, "Open").PerformClick()
    End Sub

    Public Function TempDir() As String
        TempDir = IO.Path.Combine(IO.Path.GetTempPath(), "iv tests " & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(TempDir)
    End Function

    'an image whose left half is red and right half green, saved in the format its name gives
    Public Function MakeImage(ByVal path As String, ByVal width As Integer, ByVal height As Integer, ByVal format As Imaging.ImageFormat) As String
        Using bmp As New Bitmap(width, height), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Lime)
            g.FillRectangle(Brushes.Red, 0, 0, width \ 2, height)
            bmp.Save(path, format)
        End Using
        Return path
    End Function

    'a main window as the program shows it, with the image chosen through the Open button
    Public Function ShowMain(Optional ByVal image As String = Nothing) As Global.ImageViewer.frmMain
        Dim main As New Global.ImageViewer.frmMain
        main.Show()
        Pump()
        If image IsNot Nothing Then Answer(Sub() Click(main.btnOpen), Sub(d) ChooseFile(d, image))
        Return main
    End Function
End Module

'a fixture whose tests start from the default settings and leave no window open
Public MustInherit Class FormTests
    <SetUp>
    Public Sub DefaultSettings()
        Settings.TimeToUpdate = 7
        Settings.UpdateIgnore = False
        Settings.RotateReminderIgnore = False
    End Sub

    <TearDown>
    Public Sub CloseForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
