''' <summary>
''' Dialog that checks for a newer release as soon as it is shown. The Shown handler downloads a
''' version text from the URL in the UpdateServer setting and compares it with the running
''' assembly's version. The outcome, or the error that stopped it, is written to labStatus. Exit
''' closes the dialog and changes its glossy image with the mouse.
''' </summary>
Public Class frmUpdate
    'ask the update server for the latest version and compare it with this one
    Private Sub frmUpdate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            labStatus.Text = "Checking For Updates..."
            ' The handler blocks the UI thread during the download, so Refresh paints the checking
            ' text before it starts.
            labStatus.Refresh()
            Dim latest As String
            Using client As New Net.WebClient
                ' Trim drops a trailing newline, so the text must parse as a version on its own.
                latest = client.DownloadString(My.Settings.UpdateServer).Trim()
            End Using
            ' Comparing as Version rather than as text puts 2.10.0 above 2.9.0; a two-part "2.6"
            ' ranks below "2.6.0".
            If New Version(latest) > New Version(Globalvar.ApplicationCoreVersion) Then
                labStatus.Text = "A New Version Of Image Viewer Is Available: Ver " & latest
            Else
                labStatus.Text = "You Have The Latest Version Of Image Viewer (Ver " & Globalvar.ApplicationCoreVersion & ")"
            End If
        Catch ex As Exception
            ' A failed download and text that does not parse as a version both end here.
            labStatus.Text = "There Was An Error Checking For Updates, Reason: " & ex.Message
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseDown
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_DOWN
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_HOVER
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub

    Private Sub btnExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExit.MouseUp
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub
End Class
