''' <summary>
''' Lets the user browse the game folders listed in setting.games and pick one. Loading fills the
''' combo box with folder names, and each selection change shows that folder's img1.jpg and stores
''' its full path in setting.selectedgame. The arrow images step the selection, and clicking the
''' preview opens game as a modal dialog.
''' </summary>
Public Class GameSelect

    Private Sub GameSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgAD.ImageSize = New System.Drawing.Size(200, 70)
        Dim img As New Bitmap(imgAD.Images(0))
        picAD.Image = img
        picAD.SizeMode = PictureBoxSizeMode.StretchImage

        cbGameList.Visible = False
        Dim i As Integer = 0
        ' The body runs before the length test, so at least one game folder is assumed.
        Do

            cbGameList.Items.Add(Split(setting.games(i), IO.Path.DirectorySeparatorChar)(Split(setting.games(i), IO.Path.DirectorySeparatorChar).Length - 1))
            i += 1
            If i = setting.games.Length Then
                Exit Do
            End If
        Loop
        ' Setting the index raises SelectedIndexChanged, which loads the first game's image.
        cbGameList.SelectedIndex = 0
        cbGameMode.SelectedIndex = 0

    End Sub

    Private Sub picBase_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBase.MouseDown
        ' A click in the top-right strip (y under 30, x over 210) closes the form.
        If e.Y < 30 Then
            If e.X > 210 Then
                Me.Close()
            End If
        End If

    End Sub

    Private Sub cbGameList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGameList.SelectedIndexChanged
        Dim img As New Bitmap(IO.Path.Combine(setting.games(cbGameList.SelectedIndex), "img1.jpg"))
        ' The old bitmap is disposed before the new one replaces it.
        If picGame.Image IsNot Nothing Then picGame.Image.Dispose()
        picGame.Image = img
        picGame.SizeMode = PictureBoxSizeMode.StretchImage
        lblGameName.Text = ": " & cbGameList.SelectedItem
        setting.selectedgame = setting.games(cbGameList.SelectedIndex)
    End Sub

    Private Sub picBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBefore.Click
        Dim n As Integer
        n = cbGameList.SelectedIndex

        If n = 0 Then
            MsgBox("첫번째 게임입니다.")
        Else
            cbGameList.SelectedIndex = n - 1
        End If
    End Sub

    Private Sub picNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNext.Click
        Dim n As Integer
        n = cbGameList.SelectedIndex
        If n = setting.games.Length - 1 Then
            MsgBox("마지막 게임입니다.")
        Else
            cbGameList.SelectedIndex = n + 1
        End If
    End Sub

    Private Sub picGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGame.Click
        game.ShowDialog()
    End Sub
End Class
