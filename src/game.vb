''' <summary>
''' Plays one round of finding marked areas on a pair of pictures from the selected game folder.
''' Loading reads img2.jpg, img1.jpg and the set.txt area list, fills cbSpot with unfound areas and
''' starts the tick counter. A press on either picture stores the point in mX and mY, and picClick
''' moves the first area containing it from cbSpot to cbFind. Both pictures repaint through
''' drawFind, and the round closes through gameclear once cbSpot is empty.
''' </summary>
Public Class game

    Private Ti As Integer = 0
    Private regions As Rectangle()

    'data마다 mouse가 in out 한번
    Private mX As Integer = -20
    Private mY As Integer = -20
    Private rec As Rectangle

    Public Sub New()
        InitializeComponent()
        ' Both Paint events go to drawFind, so each picture outlines the same found areas.
        AddHandler picUp.Paint, AddressOf picUp_Paint
        AddHandler picDown.Paint, AddressOf picDown_Paint
    End Sub

    Private Sub game_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored press point is reset off-picture each time the form loads.
        mX = -20
        mY = -20

        Dim bmp As Bitmap = New Bitmap(IO.Path.Combine(setting.selectedgame, "img2.jpg"))
        If picDown.Image IsNot Nothing Then picDown.Image.Dispose()
        picDown.Image = bmp
        ' Each picture sits at -1,-1 at its image's own size, so press coordinates are image pixel
        ' coordinates, the same space set.txt areas use.
        picDown.Top = -1
        picDown.Left = -1
        picDown.Width = bmp.Width
        picDown.Height = bmp.Height


        bmp = New Bitmap(IO.Path.Combine(setting.selectedgame, "img1.jpg"))
        If picUp.Image IsNot Nothing Then picUp.Image.Dispose()
        picUp.Image = bmp
        picUp.Top = -1
        picUp.Left = -1
        picUp.Width = bmp.Width
        picUp.Height = bmp.Height

        Ti = 0

        'txt파일 분리후 cbox에 삽입
        Dim sr As New System.IO.StreamReader(IO.Path.Combine(setting.selectedgame, "set.txt"))
        Dim txts As String
        Dim txt() As String
        Dim i As Integer
        txts = sr.ReadToEnd
        sr.Close()
        txt = txts.Split(";"c)

        cbSpot.Items.Clear()
        cbFind.Items.Clear()
        ' Only segments 1 to Length-2 become areas. For "t;1:2:3:4;5:6:7:8;", Split gives four
        ' parts, the loop runs while i < 2, and it adds "1:2:3:4" and "5:6:7:8".
        i = 0
        ' The loop tests before adding, so a set.txt with no spots adds none.
        Do While i < txt.Length - 2
            i += 1
            cbSpot.Items.Add(txt(i).Trim)
        Loop

        ' 공백에 대한 보정
        If cbSpot.Items.Count < 1 Then
            Me.Close()
        End If

        ' The label shows how many areas remain, and picClick lowers it after each find.
        lbremain.Text = CStr(cbSpot.Items.Count)

        '타이머 시작
        Timer1.Enabled = True
    End Sub

    Private Sub game_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Up Then
            
        End If
        If e.KeyCode = Keys.Down Then
        End If
        If e.KeyCode = Keys.Left Then
        End If
        If e.KeyCode = Keys.Right Then
        End If

        If e.KeyCode = Keys.Enter Then
        End If

    End Sub

    '사진 클릭시
    Private Sub picClick()
        ' The scan walks cbSpot from index 0 and stops at the first area whose bounds contain the
        ' press, so overlapping areas are claimed one per press.
        Dim t As Integer = 0
        Do
            Dim s() As String
            Dim rw, rh, rx, rt As Integer
            s = Split(CStr(Me.cbSpot.Items(t)), ":")
            rx = CInt(s(0).Trim)
            rt = CInt(s(1).Trim)
            rw = CInt(s(2).Trim)
            rh = CInt(s(3).Trim)


            ' 클릭 범위 결정.
          
            If rx < mX Then
                If mX < rx + rw Then
                    If rt < mY Then
                        If mY < rt + rh Then
                            Me.cbFind.Items.Add(cbSpot.Items(t))
                            Me.cbSpot.Items.RemoveAt(t)
                            Me.lbremain.Text = CStr(cbSpot.Items.Count)
                            ' Repainting both pictures makes drawFind outline the newly moved area
                            ' on each.
                            picUp.Refresh()
                            picDown.Refresh()

                            If cbSpot.Items.Count = 0 Then
                                Me.gameclear()
                            End If

                            Exit Do
                        End If
                    End If
                End If
            End If

            t += 1
            ' Reaching the end of cbSpot without a hit means the press missed every remaining
            ' area.
            If t = cbSpot.Items.Count Then
                err()
                Exit Do

            End If


        Loop

    End Sub


    ' Each picture outlines every found spot, kept in cbFind as "x:top:width:height".
    Private Sub picUp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        drawFind(e.Graphics)
    End Sub

    Private Sub picDown_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        drawFind(e.Graphics)
    End Sub

    Private Sub drawFind(ByVal g As Graphics)
        For Each spot As String In cbFind.Items
            Dim s() As String = Split(spot, ":")
            ' The rec field is overwritten for every outlined area.
            rec = New Rectangle(CInt(s(0).Trim), CInt(s(1).Trim), CInt(s(2).Trim), CInt(s(3).Trim))
            g.DrawRectangle(Pens.Red, rec)
        Next
    End Sub

    Private Sub err()

    End Sub

    Private Sub gameclear()
        Me.Close()
        MsgBox("모두 찾았습니다. 게임을 종료합니다.")
        ' This calls setting.gamecheck again, as Form1 does before it reads setting.games.
        setting.gamecheck()
    End Sub

    Private Sub picUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picUp.MouseDown
        mX = e.X
        mY = e.Y

        picClick()
    End Sub

    Private Sub picDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picDown.MouseDown
        mX = e.X
        mY = e.Y

        picClick()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Ti counts ticks since load, where it is reset to 0, and the label shows that raw count.
        Ti += 1
        lbTime.Text = "Time :" & Ti
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If MsgBox("종료하시겠습니까?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' Only an Ok answer stops the tick counter and closes, and Cancel leaves the round
            ' running.
            Timer1.Enabled = False
            setting.gamecheck()
            Me.Close()
        End If

    End Sub


End Class
