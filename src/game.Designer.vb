<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class game
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picUp = New System.Windows.Forms.PictureBox
        Me.picDown = New System.Windows.Forms.PictureBox
        Me.picMiddleBar = New System.Windows.Forms.PictureBox
        Me.lbTime = New System.Windows.Forms.Label
        Me.pnlUP = New System.Windows.Forms.Panel
        Me.pnlDOWN = New System.Windows.Forms.Panel
        Me.cbFind = New System.Windows.Forms.ComboBox
        Me.cbSpot = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbremain = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.btnExit = New System.Windows.Forms.Button
        Me.pnlUP.SuspendLayout()
        Me.pnlDOWN.SuspendLayout()
        Me.SuspendLayout()
        '
        'picUp
        '
        Me.picUp.Location = New System.Drawing.Point(17, 19)
        Me.picUp.Name = "picUp"
        Me.picUp.Size = New System.Drawing.Size(198, 90)
        '
        'picDown
        '
        Me.picDown.Location = New System.Drawing.Point(13, 31)
        Me.picDown.Name = "picDown"
        Me.picDown.Size = New System.Drawing.Size(202, 106)
        '
        'picMiddleBar
        '
        Me.picMiddleBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picMiddleBar.Location = New System.Drawing.Point(0, 150)
        Me.picMiddleBar.Name = "picMiddleBar"
        Me.picMiddleBar.Size = New System.Drawing.Size(240, 20)
        '
        'lbTime
        '
        Me.lbTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbTime.Location = New System.Drawing.Point(101, 152)
        Me.lbTime.Name = "lbTime"
        Me.lbTime.Size = New System.Drawing.Size(79, 16)
        Me.lbTime.Text = "Time :"
        '
        'pnlUP
        '
        Me.pnlUP.Controls.Add(Me.picUp)
        Me.pnlUP.Location = New System.Drawing.Point(1, 1)
        Me.pnlUP.Name = "pnlUP"
        Me.pnlUP.Size = New System.Drawing.Size(238, 148)
        '
        'pnlDOWN
        '
        Me.pnlDOWN.Controls.Add(Me.picDown)
        Me.pnlDOWN.Controls.Add(Me.cbSpot)
        Me.pnlDOWN.Controls.Add(Me.cbFind)
        Me.pnlDOWN.Location = New System.Drawing.Point(1, 171)
        Me.pnlDOWN.Name = "pnlDOWN"
        Me.pnlDOWN.Size = New System.Drawing.Size(238, 148)
        '
        'cbFind
        '
        Me.cbFind.Location = New System.Drawing.Point(137, 6)
        Me.cbFind.Name = "cbFind"
        Me.cbFind.Size = New System.Drawing.Size(100, 22)
        Me.cbFind.TabIndex = 2
        '
        'cbSpot
        '
        Me.cbSpot.Location = New System.Drawing.Point(13, 6)
        Me.cbSpot.Name = "cbSpot"
        Me.cbSpot.Size = New System.Drawing.Size(100, 22)
        Me.cbSpot.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 18)
        Me.Label1.Text = "remains : "
        '
        'lbremain
        '
        Me.lbremain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbremain.Location = New System.Drawing.Point(61, 152)
        Me.lbremain.Name = "lbremain"
        Me.lbremain.Size = New System.Drawing.Size(24, 16)
        Me.lbremain.Text = "9"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnExit.Location = New System.Drawing.Point(211, 150)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(26, 20)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "X"
        '
        'game
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Red
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbremain)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbTime)
        Me.Controls.Add(Me.picMiddleBar)
        Me.Controls.Add(Me.pnlUP)
        Me.Controls.Add(Me.pnlDOWN)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "game"
        Me.Text = "game"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlUP.ResumeLayout(False)
        Me.pnlDOWN.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picUp As System.Windows.Forms.PictureBox
    Friend WithEvents picDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMiddleBar As System.Windows.Forms.PictureBox
    Friend WithEvents lbTime As System.Windows.Forms.Label
    Friend WithEvents pnlUP As System.Windows.Forms.Panel
    Friend WithEvents pnlDOWN As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbremain As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents cbFind As System.Windows.Forms.ComboBox
    Friend WithEvents cbSpot As System.Windows.Forms.ComboBox
End Class
