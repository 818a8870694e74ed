<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintSet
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.selScale = New System.Windows.Forms.CheckBox
        Me.selBorder = New System.Windows.Forms.CheckBox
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
        Me.mainpnl2.Controls.Add(Me.Label1)
        Me.mainpnl2.Controls.Add(Me.selScale)
        Me.mainpnl2.Controls.Add(Me.selBorder)
        Me.mainpnl2.Controls.Add(Me.btnExit)
        Me.mainpnl2.Curvature = 8
        Me.mainpnl2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.mainpnl2.Location = New System.Drawing.Point(4, 5)
        Me.mainpnl2.Name = "mainpnl2"
        Me.mainpnl2.Size = New System.Drawing.Size(305, 105)
        Me.mainpnl2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Print Settings:"
        '
        'selScale
        '
        Me.selScale.AutoSize = True
        Me.selScale.Checked = True
        Me.selScale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selScale.Location = New System.Drawing.Point(14, 36)
        Me.selScale.Name = "selScale"
        Me.selScale.TabIndex = 1
        Me.selScale.Text = "Scale Image To Page"
        '
        'selBorder
        '
        Me.selBorder.AutoSize = True
        Me.selBorder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selBorder.Location = New System.Drawing.Point(14, 62)
        Me.selBorder.Name = "selBorder"
        Me.selBorder.TabIndex = 2
        Me.selBorder.Text = "Print With Border"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Image = My.Resources.Resources.GlossyButton_NormalBlue_UP
        Me.btnExit.Location = New System.Drawing.Point(218, 63)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 35)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "OK"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(313, 115)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpnl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Settings..."
        Me.mainpnl2.ResumeLayout(False)
        Me.mainpnl2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mainpnl2 As ImageViewer.CustomPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents selScale As System.Windows.Forms.CheckBox
    Friend WithEvents selBorder As System.Windows.Forms.CheckBox
    Friend WithEvents btnExit As System.Windows.Forms.Label
End Class
