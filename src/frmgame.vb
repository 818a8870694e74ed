''' <summary>
''' A two-target clicking game: Start shows both picture targets and enables their timers, and each
''' timer tick moves its target to a random point. Pressing a target swaps in the pressed image and
''' adds one to the score, and releasing restores the normal image. Load and Start both reset the
''' score to zero, but only Start makes the targets visible and starts the timers.
''' </summary>
Public Class frmgame

    ''' <summary>
    ''' Running score; labScore must be kept in step with it by each handler that changes it.
    ''' </summary>
    Dim score As Integer = 0

    Private Sub Target1Time_Tick(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                               Handles Target1Time.Tick
        Dim RanLoc1 As New Random
        ' Next's upper bound is exclusive, so X falls in 10 to 224 and Y, from the last generator
        ' in the seeded chain, in 35 to 199.
        Dim RanX As Integer = RanLoc1.Next(10, 225)
        Dim RanLoc2 As New Random(RanLoc1.Next(10, 225))
        Dim RanLoc3 As New Random(RanLoc2.Next())

        Dim RanY As Integer = RanLoc3.Next(35, 200)

        Dim Pos As New Point(RanX, RanY)
        Target1.Location = Pos

    End Sub

    Private Sub Target2Time_Tick(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                           Handles Target2Time.Tick
        Dim RanLoc1 As New Random
        ' X falls in 50 to 294 and Y in 20 to 219, so this target moves over a different area than
        ' Target1.
        Dim RanX As Integer = RanLoc1.Next(50, 295)
        Dim RanLoc2 As New Random()
        Dim RanLoc3 As New Random(RanLoc2.Next())

        Dim RanY As Integer = RanLoc3.Next(20, 220)

        Dim Pos As New Point(RanX, RanY)
        Target2.Location = Pos

    End Sub

    Private Sub Target2_MouseDown(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles Target2.MouseDown
        Target2.Image = My.Resources.target1down
        ' The label shows score + 1 before the field is incremented, so both end on the same
        ' value, e.g. 4 becomes "Score: 5".
        labScore.Text = "Score: " & (score + 1)
        score = score + 1
    End Sub

    Private Sub Target2_MouseUp(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles Target2.MouseUp
        Target2.Image = My.Resources.target1
    End Sub

    Private Sub Target1_MouseDown(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles Target1.MouseDown
        Target1.Image = My.Resources.target1down
        labScore.Text = "Score: " & (score + 1)
        score = score + 1
    End Sub

    Private Sub Target1_MouseUp(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.MouseEventArgs) _
                                        Handles Target1.MouseUp
        Target1.Image = My.Resources.target1
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Target1.Visible = True
        Target2.Visible = True
        Target1Time.Enabled = True
        Target2Time.Enabled = True
        score = 0
        labScore.Text = "Score: " & score
        ' Once running, the same button acts as restart, which resets the score but leaves the
        ' timers running.
        btnStart.Text = "Restart Game!"
        labinfo.Visible = False
    End Sub

    Private Sub frmgame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Target1.Visible = False
        Target2.Visible = False
        Target1Time.Enabled = False
        Target2Time.Enabled = False
        score = 0
        labScore.Text = "Score: " & score
        btnStart.Text = "Start Game!"
        labinfo.Visible = True
    End Sub

End Class
