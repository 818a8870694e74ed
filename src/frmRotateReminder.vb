''' <summary>
''' A small window with an exit button whose image follows the mouse through up, hover and pressed
''' states, and a picture box whose image turns a quarter turn clockwise on each double-click.
''' </summary>
Public Class frmRotateReminder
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
        ' Releasing the button shows the up image, not the hover image, even while the pointer is
        ' still over it.
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        Try
            ' The bitmap is rotated in place, so four double-clicks bring it back to its starting
            ' orientation.
            PictureBox1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            ' Changing the image in place does not repaint the picture box on its own, so it is
            ' refreshed here.
            PictureBox1.Refresh()
        Catch ex As Exception

        End Try

    End Sub
End Class
