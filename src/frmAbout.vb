' An about dialog that shows the application version and closes when the exit button is clicked.
' The exit button swaps between up, hover and down images as the mouse moves over it. The two
' links open a web page or a modal updater form, and a failure in either is shown in a message box
' instead of being thrown.
Imports System.Drawing.Drawing2D

Public Class frmAbout

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pressing shows the down image, and both release and leaving restore the up image, so the
    ''' button does not stay looking pressed once the pointer exits.
    ''' </summary>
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
        ' Sets the up image rather than hover, even though the pointer may still be over the
        ' button.
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub

    Private Sub lnkWeb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWeb.LinkClicked
        Try
            ' Passing a URL to Process.Start asks the shell to open it in the default browser, and
            ' any failure falls to the catch below.
            Call Process.Start("http://www.bluefield.example/")
        Catch ex As Exception
            MsgBox("There Was An Error Accessing the Bluefield Software Website!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Image Viewer")
        End Try
    End Sub

    Private Sub Label5_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseDoubleClick
        ' Only a right-button double-click opens frmgame, and it opens as a modal dialog.
        If (e.Button = MouseButtons.Right) Then
            Call frmgame.ShowDialog()
        End If
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If reading the version throws, the exception is swallowed and the label keeps its
            ' designer text.
            labVer.Text = "Ver: " & Globalvar.ApplicationCoreVersion
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Try
            Dim updater As New frmUpdate
            ' Hides selShow before the updater is shown modally. Dispose is called once the dialog
            ' closes, because ShowDialog does not dispose the form.
            updater.selShow.Visible = False
            updater.ShowDialog()
            updater.Dispose()
        Catch ex As Exception
            MsgBox("There Was An Error Initializing The Updater, Reason: " & ex.Message, MsgBoxStyle.Exclamation, "Updater...")
        End Try
    End Sub
End Class
