''' <summary>
''' Dialog for the two print choices. Whatever the check boxes hold when the form closes, by Exit or
''' any other way, is copied into GlobeVars for the page printing code to read. The Exit button
''' swaps its glossy image for the up, hover and down states.
''' </summary>
Public Class PrintSet
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    'leave the choices for pdoc_PrintPage
    Private Sub PrintSet_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing runs for every way of closing, so the title-bar close also keeps the
        ' choices.
        GlobeVars.scaled = selScale.Checked
        GlobeVars.border = selBorder.Checked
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
        ' Mouse up restores the up image even while the pointer is still over the button; the
        ' hover image returns only on the next enter.
        btnExit.Image = My.Resources.GlossyButton_NormalBlue_UP
    End Sub
End Class
