<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GameSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GameSelect))
        Me.picAD = New System.Windows.Forms.PictureBox
        Me.picGame = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.picBase = New System.Windows.Forms.PictureBox
        Me.lblGameName = New System.Windows.Forms.Label
        Me.picBefore = New System.Windows.Forms.PictureBox
        Me.picNext = New System.Windows.Forms.PictureBox
        Me.cbGameList = New System.Windows.Forms.ComboBox
        Me.imgAD = New System.Windows.Forms.ImageList
        Me.cbGameMode = New System.Windows.Forms.ComboBox
        Me.lblGameStyle = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'picAD
        '
        Me.picAD.Location = New System.Drawing.Point(6, 226)
        Me.picAD.Name = "picAD"
        Me.picAD.Size = New System.Drawing.Size(229, 89)
        Me.picAD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picGame
        '
        Me.picGame.Location = New System.Drawing.Point(50, 80)
        Me.picGame.Name = "picGame"
        Me.picGame.Size = New System.Drawing.Size(140, 80)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 170)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 28)
        Me.Label1.Text = "Game Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Game Style "
        '
        'picBase
        '
        Me.picBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picBase.Image = CType(resources.GetObject("picBase.Image"), System.Drawing.Image)
        Me.picBase.Location = New System.Drawing.Point(0, 0)
        Me.picBase.Name = "picBase"
        Me.picBase.Size = New System.Drawing.Size(240, 320)
        '
        'lblGameName
        '
        Me.lblGameName.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lblGameName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGameName.Location = New System.Drawing.Point(80, 170)
        Me.lblGameName.Name = "lblGameName"
        Me.lblGameName.Size = New System.Drawing.Size(155, 21)
        Me.lblGameName.Text = ": Game Name"
        '
        'picBefore
        '
        Me.picBefore.Image = CType(resources.GetObject("picBefore.Image"), System.Drawing.Image)
        Me.picBefore.Location = New System.Drawing.Point(3, 80)
        Me.picBefore.Name = "picBefore"
        Me.picBefore.Size = New System.Drawing.Size(40, 80)
        '
        'picNext
        '
        Me.picNext.Image = CType(resources.GetObject("picNext.Image"), System.Drawing.Image)
        Me.picNext.Location = New System.Drawing.Point(197, 80)
        Me.picNext.Name = "picNext"
        Me.picNext.Size = New System.Drawing.Size(40, 80)
        '
        'cbGameList
        '
        Me.cbGameList.BackColor = System.Drawing.Color.MistyRose
        Me.cbGameList.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.cbGameList.Location = New System.Drawing.Point(3, 166)
        Me.cbGameList.Name = "cbGameList"
        Me.cbGameList.Size = New System.Drawing.Size(38, 25)
        Me.cbGameList.TabIndex = 7
        '
        'imgAD
        '
        Me.imgAD.Images.Clear()
        Me.imgAD.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        '
        'cbGameMode
        '
        Me.cbGameMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbGameMode.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.cbGameMode.Items.Add("User Game")
        Me.cbGameMode.Location = New System.Drawing.Point(50, 40)
        Me.cbGameMode.Name = "cbGameMode"
        Me.cbGameMode.Size = New System.Drawing.Size(140, 27)
        Me.cbGameMode.TabIndex = 15
        '
        'lblGameStyle
        '
        Me.lblGameStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.lblGameStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGameStyle.Location = New System.Drawing.Point(80, 184)
        Me.lblGameStyle.Name = "lblGameStyle"
        Me.lblGameStyle.Size = New System.Drawing.Size(155, 15)
        Me.lblGameStyle.Text = ": Game Style"
        '
        'GameSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 320)
        Me.Controls.Add(Me.lblGameStyle)
        Me.Controls.Add(Me.cbGameMode)
        Me.Controls.Add(Me.picNext)
        Me.Controls.Add(Me.picBefore)
        Me.Controls.Add(Me.lblGameName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picGame)
        Me.Controls.Add(Me.picAD)
        Me.Controls.Add(Me.picBase)
        Me.Controls.Add(Me.cbGameList)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "GameSelect"
        Me.Text = "GameSelect"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picAD As System.Windows.Forms.PictureBox
    Friend WithEvents picGame As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picBase As System.Windows.Forms.PictureBox
    Friend WithEvents lblGameName As System.Windows.Forms.Label
    Friend WithEvents picBefore As System.Windows.Forms.PictureBox
    Friend WithEvents picNext As System.Windows.Forms.PictureBox
    Friend WithEvents cbGameList As System.Windows.Forms.ComboBox
    Friend WithEvents imgAD As System.Windows.Forms.ImageList
    Friend WithEvents cbGameMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblGameStyle As System.Windows.Forms.Label
End Class
