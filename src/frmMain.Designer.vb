<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mainpnl2 = New ImageViewer.CustomPanel()
        Me.CustomPanel1 = New ImageViewer.CustomPanel()
        Me.labzoomam = New System.Windows.Forms.Label()
        Me.btnRotateAntiClock = New System.Windows.Forms.PictureBox()
        Me.btnZoomPlus = New System.Windows.Forms.PictureBox()
        Me.btnRotateClock = New System.Windows.Forms.PictureBox()
        Me.btnZoomMinus = New System.Windows.Forms.PictureBox()
        Me.btnFitAll = New System.Windows.Forms.PictureBox()
        Me.btnPrint = New System.Windows.Forms.PictureBox()
        Me.btnAbout = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Label()
        Me.btnOpen = New System.Windows.Forms.Label()
        Me.mainpnl1 = New ImageViewer.CustomPanel()
        Me.pnlWait = New ImageViewer.CustomPanel()
        Me.labWait = New System.Windows.Forms.Label()
        Me.pnlContainer = New System.Windows.Forms.Panel()
        Me.imgNoImage = New System.Windows.Forms.PictureBox()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.mainpnl2.SuspendLayout()
        Me.CustomPanel1.SuspendLayout()
        CType(Me.btnRotateAntiClock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnZoomPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRotateClock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnZoomMinus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFitAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainpnl1.SuspendLayout()
        Me.pnlWait.SuspendLayout()
        Me.pnlContainer.SuspendLayout()
        CType(Me.imgNoImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainpnl2
        '
        Me.mainpnl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainpnl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.mainpnl2.BackColor2 = System.Drawing.Color.DarkGray
        Me.mainpnl2.BorderColor = System.Drawing.Color.Gray
        Me.mainpnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mainpnl2.Controls.Add(Me.CustomPanel1)
        Me.mainpnl2.Controls.Add(Me.btnAbout)
        Me.mainpnl2.Controls.Add(Me.btnExit)
        Me.mainpnl2.Controls.Add(Me.btnOpen)
        Me.mainpnl2.Curvature = 8
        Me.mainpnl2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.mainpnl2.Location = New System.Drawing.Point(7, 499)
        Me.mainpnl2.Name = "mainpnl2"
        Me.mainpnl2.Size = New System.Drawing.Size(769, 57)
        Me.mainpnl2.TabIndex = 1
        '
        'CustomPanel1
        '
        Me.CustomPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CustomPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CustomPanel1.BackColor2 = System.Drawing.Color.Transparent
        Me.CustomPanel1.BorderColor = System.Drawing.Color.LightGray
        Me.CustomPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPanel1.Controls.Add(Me.labzoomam)
        Me.CustomPanel1.Controls.Add(Me.btnRotateAntiClock)
        Me.CustomPanel1.Controls.Add(Me.btnZoomPlus)
        Me.CustomPanel1.Controls.Add(Me.btnRotateClock)
        Me.CustomPanel1.Controls.Add(Me.btnZoomMinus)
        Me.CustomPanel1.Controls.Add(Me.btnFitAll)
        Me.CustomPanel1.Controls.Add(Me.btnPrint)
        Me.CustomPanel1.Curvature = 8
        Me.CustomPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.CustomPanel1.Location = New System.Drawing.Point(246, 6)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(342, 44)
        Me.CustomPanel1.TabIndex = 6
        '
        'labzoomam
        '
        Me.labzoomam.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.labzoomam.AutoSize = True
        Me.labzoomam.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.labzoomam.ForeColor = System.Drawing.Color.Black
        Me.labzoomam.Location = New System.Drawing.Point(8, 15)
        Me.labzoomam.Name = "labzoomam"
        Me.labzoomam.Size = New System.Drawing.Size(75, 15)
        Me.labzoomam.TabIndex = 5
        Me.labzoomam.Text = "Zoom: 100%"
        Me.labzoomam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRotateAntiClock
        '
        Me.btnRotateAntiClock.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRotateAntiClock.Image = My.Resources.BlueTool_RotateAntiClock_UP
        Me.btnRotateAntiClock.Location = New System.Drawing.Point(213, 6)
        Me.btnRotateAntiClock.Name = "btnRotateAntiClock"
        Me.btnRotateAntiClock.Size = New System.Drawing.Size(37, 32)
        Me.btnRotateAntiClock.TabIndex = 9
        Me.btnRotateAntiClock.TabStop = False
        '
        'btnZoomPlus
        '
        Me.btnZoomPlus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnZoomPlus.Image = My.Resources.BlueTool_ZoomPlus_UP
        Me.btnZoomPlus.Location = New System.Drawing.Point(88, 6)
        Me.btnZoomPlus.Name = "btnZoomPlus"
        Me.btnZoomPlus.Size = New System.Drawing.Size(37, 32)
        Me.btnZoomPlus.TabIndex = 1
        Me.btnZoomPlus.TabStop = False
        '
        'btnRotateClock
        '
        Me.btnRotateClock.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRotateClock.Image = My.Resources.BlueTool_RotateClock_UP
        Me.btnRotateClock.Location = New System.Drawing.Point(251, 6)
        Me.btnRotateClock.Name = "btnRotateClock"
        Me.btnRotateClock.Size = New System.Drawing.Size(37, 32)
        Me.btnRotateClock.TabIndex = 8
        Me.btnRotateClock.TabStop = False
        '
        'btnZoomMinus
        '
        Me.btnZoomMinus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnZoomMinus.Image = My.Resources.BlueTool_ZoomMinus_UP
        Me.btnZoomMinus.Location = New System.Drawing.Point(126, 6)
        Me.btnZoomMinus.Name = "btnZoomMinus"
        Me.btnZoomMinus.Size = New System.Drawing.Size(37, 32)
        Me.btnZoomMinus.TabIndex = 2
        Me.btnZoomMinus.TabStop = False
        '
        'btnFitAll
        '
        Me.btnFitAll.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFitAll.Image = My.Resources.BlueTool_FitAll_UP
        Me.btnFitAll.Location = New System.Drawing.Point(167, 6)
        Me.btnFitAll.Name = "btnFitAll"
        Me.btnFitAll.Size = New System.Drawing.Size(37, 32)
        Me.btnFitAll.TabIndex = 3
        Me.btnFitAll.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrint.Image = My.Resources.BlueTool_Print_UP
        Me.btnPrint.Location = New System.Drawing.Point(297, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(37, 32)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.TabStop = False
        '
        'btnAbout
        '
        Me.btnAbout.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.ForeColor = System.Drawing.Color.White
        Me.btnAbout.Image = My.Resources.GlossyButton_NormalLSilver_UP
        Me.btnAbout.Location = New System.Drawing.Point(91, 12)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(80, 35)
        Me.btnAbout.TabIndex = 5
        Me.btnAbout.Text = "About"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(9, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 35)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ForeColor = System.Drawing.Color.White
        Me.btnOpen.Image = My.Resources.GlossyButton_NormalLongOpen_UP
        Me.btnOpen.Location = New System.Drawing.Point(664, 12)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(95, 35)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Open  "
        Me.btnOpen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mainpnl1
        '
        Me.mainpnl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainpnl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.mainpnl1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.mainpnl1.BorderColor = System.Drawing.Color.Gray
        Me.mainpnl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mainpnl1.Controls.Add(Me.pnlWait)
        Me.mainpnl1.Controls.Add(Me.pnlContainer)
        Me.mainpnl1.Curvature = 8
        Me.mainpnl1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.mainpnl1.Location = New System.Drawing.Point(7, 7)
        Me.mainpnl1.Name = "mainpnl1"
        Me.mainpnl1.Size = New System.Drawing.Size(769, 486)
        Me.mainpnl1.TabIndex = 0
        '
        'pnlWait
        '
        Me.pnlWait.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.pnlWait.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.pnlWait.BorderColor = System.Drawing.Color.DarkRed
        Me.pnlWait.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWait.Controls.Add(Me.labWait)
        Me.pnlWait.Curvature = 4
        Me.pnlWait.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.pnlWait.Location = New System.Drawing.Point(266, 226)
        Me.pnlWait.Name = "pnlWait"
        Me.pnlWait.Size = New System.Drawing.Size(237, 34)
        Me.pnlWait.TabIndex = 7
        Me.pnlWait.Visible = False
        '
        'labWait
        '
        Me.labWait.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWait.ForeColor = System.Drawing.Color.DarkRed
        Me.labWait.Location = New System.Drawing.Point(12, 8)
        Me.labWait.Name = "labWait"
        Me.labWait.Size = New System.Drawing.Size(212, 19)
        Me.labWait.TabIndex = 1
        Me.labWait.Text = "Processing... Please Wait..."
        Me.labWait.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pnlContainer
        '
        Me.pnlContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContainer.AutoScroll = True
        Me.pnlContainer.BackColor = System.Drawing.Color.Transparent
        Me.pnlContainer.Controls.Add(Me.imgNoImage)
        Me.pnlContainer.Controls.Add(Me.picMain)
        Me.pnlContainer.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlContainer.Location = New System.Drawing.Point(6, 7)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(757, 473)
        Me.pnlContainer.TabIndex = 6
        '
        'imgNoImage
        '
        Me.imgNoImage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imgNoImage.Image = My.Resources.NoImage
        Me.imgNoImage.Location = New System.Drawing.Point(78, 53)
        Me.imgNoImage.Name = "imgNoImage"
        Me.imgNoImage.Size = New System.Drawing.Size(600, 350)
        Me.imgNoImage.TabIndex = 1
        Me.imgNoImage.TabStop = False
        '
        'picMain
        '
        Me.picMain.BackColor = System.Drawing.Color.Transparent
        Me.picMain.Location = New System.Drawing.Point(0, 0)
        Me.picMain.Name = "picMain"
        Me.picMain.Size = New System.Drawing.Size(10, 10)
        Me.picMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMain.TabIndex = 0
        Me.picMain.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(784, 564)
        Me.Controls.Add(Me.mainpnl2)
        Me.Controls.Add(Me.mainpnl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(690, 510)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "vellania Software :: Image Viewer 2.5"
        Me.mainpnl2.ResumeLayout(False)
        Me.CustomPanel1.ResumeLayout(False)
        Me.CustomPanel1.PerformLayout()
        CType(Me.btnRotateAntiClock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnZoomPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRotateClock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnZoomMinus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFitAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainpnl1.ResumeLayout(False)
        Me.pnlWait.ResumeLayout(False)
        Me.pnlContainer.ResumeLayout(False)
        CType(Me.imgNoImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainpnl1 As ImageViewer.CustomPanel
    Friend WithEvents mainpnl2 As ImageViewer.CustomPanel
    Friend WithEvents btnOpen As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Label
    Friend WithEvents btnAbout As System.Windows.Forms.Label
    Friend WithEvents picMain As System.Windows.Forms.PictureBox
    Friend WithEvents btnZoomPlus As System.Windows.Forms.PictureBox
    Friend WithEvents btnFitAll As System.Windows.Forms.PictureBox
    Friend WithEvents btnZoomMinus As System.Windows.Forms.PictureBox
    Friend WithEvents btnPrint As System.Windows.Forms.PictureBox
    Friend WithEvents labzoomam As System.Windows.Forms.Label
    Friend WithEvents pnlContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlWait As ImageViewer.CustomPanel
    Friend WithEvents labWait As System.Windows.Forms.Label
    Friend WithEvents btnRotateClock As System.Windows.Forms.PictureBox
    Friend WithEvents btnRotateAntiClock As System.Windows.Forms.PictureBox
    Friend WithEvents CustomPanel1 As ImageViewer.CustomPanel
    Friend WithEvents imgNoImage As System.Windows.Forms.PictureBox

End Class
