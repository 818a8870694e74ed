<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgame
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgame))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.labScore = New System.Windows.Forms.Label()
        Me.Target1Time = New System.Windows.Forms.Timer(Me.components)
        Me.Target2Time = New System.Windows.Forms.Timer(Me.components)
        Me.Target2 = New System.Windows.Forms.PictureBox()
        Me.Target1 = New System.Windows.Forms.PictureBox()
        Me.labinfo = New System.Windows.Forms.Label()
        Me.Wmarkvellania = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.Target2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Target1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wmarkvellania, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Wmarkvellania)
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Controls.Add(Me.labScore)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(406, 47)
        Me.Panel1.TabIndex = 2
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(309, 10)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(85, 27)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start Game!"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'labScore
        '
        Me.labScore.AutoSize = True
        Me.labScore.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScore.Location = New System.Drawing.Point(12, 12)
        Me.labScore.Name = "labScore"
        Me.labScore.Size = New System.Drawing.Size(88, 22)
        Me.labScore.TabIndex = 0
        Me.labScore.Text = "Score: 0"
        '
        'Target1Time
        '
        Me.Target1Time.Interval = 510
        '
        'Target2Time
        '
        Me.Target2Time.Interval = 465
        '
        'Target2
        '
        Me.Target2.Image = Global.ImageViewer.My.Resources.Resources.target1
        Me.Target2.Location = New System.Drawing.Point(0, 0)
        Me.Target2.Name = "Target2"
        Me.Target2.Size = New System.Drawing.Size(48, 48)
        Me.Target2.TabIndex = 1
        Me.Target2.TabStop = False
        Me.Target2.Visible = False
        '
        'Target1
        '
        Me.Target1.Image = Global.ImageViewer.My.Resources.Resources.target1
        Me.Target1.Location = New System.Drawing.Point(0, 0)
        Me.Target1.Name = "Target1"
        Me.Target1.Size = New System.Drawing.Size(48, 48)
        Me.Target1.TabIndex = 0
        Me.Target1.TabStop = False
        Me.Target1.Visible = False
        '
        'labinfo
        '
        Me.labinfo.AutoSize = True
        Me.labinfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labinfo.ForeColor = System.Drawing.Color.Red
        Me.labinfo.Location = New System.Drawing.Point(39, 148)
        Me.labinfo.Name = "labinfo"
        Me.labinfo.Size = New System.Drawing.Size(329, 19)
        Me.labinfo.TabIndex = 3
        Me.labinfo.Text = "You Found It!, Click ""Start Game!"" To Play!"
        '
        'Wmarkvellania
        '
        Me.Wmarkvellania.Image = Global.ImageViewer.My.Resources.Resources._vellaniaSymbolLogoTransP32
        Me.Wmarkvellania.Location = New System.Drawing.Point(271, 7)
        Me.Wmarkvellania.Name = "Wmarkvellania"
        Me.Wmarkvellania.Size = New System.Drawing.Size(32, 32)
        Me.Wmarkvellania.TabIndex = 13
        Me.Wmarkvellania.TabStop = False
        '
        'frmgame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(406, 314)
        Me.Controls.Add(Me.labinfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Target2)
        Me.Controls.Add(Me.Target1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmgame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Shoot The Target!"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Target2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Target1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wmarkvellania, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Target1 As System.Windows.Forms.PictureBox
    Friend WithEvents Target2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents labScore As System.Windows.Forms.Label
    Friend WithEvents Target1Time As System.Windows.Forms.Timer
    Friend WithEvents Target2Time As System.Windows.Forms.Timer
    Friend WithEvents labinfo As System.Windows.Forms.Label
    Friend WithEvents Wmarkvellania As System.Windows.Forms.PictureBox
End Class
