<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainpnl2 = New ImageViewer.CustomPanel
        Me.labStatus = New System.Windows.Forms.Label
        Me.selShow = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Label
        Me.mainpnl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainpnl2
        '
        Me.mainpnl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.mainpnl2.BackColor2 = System.Drawing.Color.DarkGray
        Me.mainpnl2.BorderColor = System.Drawing.Color.Gray
        Me.mainpnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mainpnl2.Controls.Add(Me.labStatus)
        Me.mainpnl2.Controls.Add(Me.selShow)
        Me.mainpnl2.Controls.Add(Me.btnExit)
        Me.mainpnl2.Curvature = 8
        Me.mainpnl2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.mainpnl2.Location = New System.Drawing.Point(4, 5)
        Me.mainpnl2.Name = "mainpnl2"
        Me.mainpnl2.Size = New System.Drawing.Size(425, 120)
        Me.mainpnl2.TabIndex = 0
        '
        'labStatus
        '
        Me.labStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStatus.Location = New System.Drawing.Point(10, 12)
        Me.labStatus.Name = "labStatus"
        Me.labStatus.Size = New System.Drawing.Size(405, 60)
        Me.labStatus.Text = "Checking For Updates..."
        '
        'selShow
        '
        Me.selShow.AutoSize = True
        Me.selShow.Checked = My.MySettings.Default.UpdateIgnore
        Me.selShow.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "UpdateIgnore", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.selShow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selShow.Location = New System.Drawing.Point(13, 90)
        Me.selShow.Name = "selShow"
        Me.selShow.TabIndex = 1
        Me.selShow.Text = "Don't Check For Updates Automatically"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Image = My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnExit.Location = New System.Drawing.Point(339, 79)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 35)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "OK"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(434, 130)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpnl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Image Viewer Updates..."
        Me.mainpnl2.ResumeLayout(False)
        Me.mainpnl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainpnl2 As ImageViewer.CustomPanel
    Friend WithEvents labStatus As System.Windows.Forms.Label
    Friend WithEvents selShow As System.Windows.Forms.CheckBox
    Friend WithEvents btnExit As System.Windows.Forms.Label
End Class
