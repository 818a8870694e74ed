<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.labVer = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lnkWeb = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Label()
        Me.picAbout = New System.Windows.Forms.PictureBox()
        Me.updatPannel = New ImageViewer.CustomPanel()
        Me.lnkUpdate = New System.Windows.Forms.LinkLabel()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.updatPannel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(108, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Image Viewer"
        '
        'labVer
        '
        Me.labVer.AutoSize = True
        Me.labVer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVer.Location = New System.Drawing.Point(120, 175)
        Me.labVer.Name = "labVer"
        Me.labVer.Size = New System.Drawing.Size(60, 15)
        Me.labVer.TabIndex = 2
        Me.labVer.Text = "Ver: #.#.#"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(83, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Author: John Smith"
        '
        'lnkWeb
        '
        Me.lnkWeb.AutoSize = True
        Me.lnkWeb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWeb.LinkColor = System.Drawing.Color.RoyalBlue
        Me.lnkWeb.Location = New System.Drawing.Point(84, 209)
        Me.lnkWeb.Name = "lnkWeb"
        Me.lnkWeb.Size = New System.Drawing.Size(133, 15)
        Me.lnkWeb.TabIndex = 4
        Me.lnkWeb.TabStop = True
        Me.lnkWeb.Text = "www.bluefield.example"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(55, 228)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Copyright © John Smith 2007"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 30)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Copyright © Bluefield Software 2007, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All Rights Reserverd"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Image = My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnExit.Location = New System.Drawing.Point(212, 282)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 35)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "OK"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAbout
        '
        Me.picAbout.Image = My.Resources.Resources.IVAbout1
        Me.picAbout.Location = New System.Drawing.Point(0, 0)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(300, 325)
        Me.picAbout.TabIndex = 0
        Me.picAbout.TabStop = False
        '
        'updatPannel
        '
        Me.updatPannel.BackColor = System.Drawing.Color.Gainsboro
        Me.updatPannel.BackColor2 = System.Drawing.Color.White
        Me.updatPannel.Controls.Add(Me.lnkUpdate)
        Me.updatPannel.Curvature = 8
        Me.updatPannel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.updatPannel.Location = New System.Drawing.Point(8, 287)
        Me.updatPannel.Name = "updatPannel"
        Me.updatPannel.Size = New System.Drawing.Size(138, 30)
        Me.updatPannel.TabIndex = 11
        '
        'lnkUpdate
        '
        Me.lnkUpdate.ActiveLinkColor = System.Drawing.Color.Maroon
        Me.lnkUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUpdate.Image = My.Resources.Resources.UpdateIcon16
        Me.lnkUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lnkUpdate.LinkColor = System.Drawing.Color.RoyalBlue
        Me.lnkUpdate.Location = New System.Drawing.Point(6, 4)
        Me.lnkUpdate.Name = "lnkUpdate"
        Me.lnkUpdate.Size = New System.Drawing.Size(127, 23)
        Me.lnkUpdate.TabIndex = 10
        Me.lnkUpdate.TabStop = True
        Me.lnkUpdate.Text = "Check For Updates..."
        Me.lnkUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lnkUpdate.VisitedLinkColor = System.Drawing.Color.Navy
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(300, 325)
        Me.Controls.Add(Me.updatPannel)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lnkWeb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.labVer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picAbout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About..."
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.updatPannel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labVer As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lnkWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Label
    Friend WithEvents lnkUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents updatPannel As ImageViewer.CustomPanel
End Class
