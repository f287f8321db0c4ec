''' <summary>
''' Title screen: on load it calls setting.gamecheck and closes if setting.games is empty, otherwise
''' shows the skin's Title.jpg; a click below Y 240 closes the form, any other click opens
''' GameSelect modally.
''' </summary>
Public Class Form1



    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown


        If e.Y > 240 Then
            Me.Close()
        Else
      
            GameSelect.ShowDialog()
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setting.gamecheck()
        If setting.games.Length < 1 Then
            MsgBox("게임 디렉토리에 게임이 없습니다. 프로그램을 종료합니다.")
            Me.Close()
        Else
            PictureBox1.Image = New Bitmap(setting.skins & "Title.jpg")
        End If
    End Sub
End Class
