''' <summary>
''' Checks the title screen: the trial messages it shows, ending when there are no games, and a
''' press at y 241 that closes it while a higher press opens game selection modally.
''' </summary>
Public Class TitleTests

    <Fact>
    Sub StartShowsTrialMessagesThenTitle()
        Ui.Run(Sub()
                   Dim title As New es.Form1()
                   title.Show()
                   Assert.Equal(TrialMessages, Ui.Shown)
                   Assert.Equal(New Size(240, 294), title.PictureBox1.Image.Size)
                   title.Close()
               End Sub)
    End Sub

    <Fact>
    Sub StartWithNoGamesEnds()
        Ui.Run(Sub()
                   Dim games As String() = es.setting.games
                   ' The folders are restored in Finally, since setting is shared by later tests.
                   es.setting.games = New String() {}
                   Try
                       Dim title As New es.Form1()
                       title.Show()
                       Assert.Equal(TrialMessages.Concat({"게임 디렉토리에 게임이 없습니다. 프로그램을 종료합니다."}), Ui.Shown)
                       Assert.True(title.IsDisposed)
                   Finally
                       es.setting.games = games
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub ClickBelow240Closes()
        Ui.Run(Sub()
                   Dim title As New es.Form1()
                   title.Show()
                   ' The press at y 241 closes the title without opening selection.
                   Ui.Press(title.PictureBox1, 100, 241)
                   Assert.True(title.IsDisposed)
                   Assert.Empty(Application.OpenForms.OfType(Of es.GameSelect)())
               End Sub)
    End Sub

    <Fact>
    Sub ClickAbove240OpensGameSelection()
        Dim opened As Boolean
        Ui.Run(Sub() Ui.FromTitle(Sub()
                                      ' Captured inside the step, since selection is modal and
                                      ' must be closed for Run to return.
                                      opened = Ui.Open(Of es.GameSelect)().Modal
                                      Ui.Open(Of es.GameSelect)().Close()
                                  End Sub))
        Assert.True(opened)
    End Sub
End Class
