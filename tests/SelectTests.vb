''' <summary>
''' Checks the game selection screen reached from the title: listing the game folders, showing the
''' first game, browsing with before and next and the boxes at either end, and closing by a press in
''' its top right corner. The last step of each test closes selection.
''' </summary>
Public Class SelectTests

    <Fact>
    Sub ListsTheGameFoldersAndShowsTheFirst()
        Ui.Run(Sub() Ui.FromTitle(
            Sub()
                Dim sel As es.GameSelect = Ui.Open(Of es.GameSelect)()
                ' Each opening adds the names again to the hidden list; the first ones are browsed.
                Assert.Equal(es.setting.games.Select(Function(g) IO.Path.GetFileName(g)), sel.cbGameList.Items.Cast(Of String)().Take(3))
                ' The folders are the three that Ui makes, so browsing below has exactly three
                ' games.
                Assert.Equal({"alpha", "beta", "gamma"}, es.setting.games.Select(Function(g) IO.Path.GetFileName(g)).OrderBy(Function(n) n))
                Assert.Equal(": " & sel.cbGameList.Items(0), sel.lblGameName.Text)
                Assert.Equal(es.setting.games(0), es.setting.selectedgame)
                Assert.Equal(New Size(240, 150), sel.picGame.Image.Size)
                Assert.Equal("User Game", sel.cbGameMode.SelectedItem)
                Assert.Equal(New Size(200, 70), sel.picAD.Image.Size)
                Assert.Equal(PictureBoxSizeMode.StretchImage, sel.picAD.SizeMode)
                sel.Close()
            End Sub))
    End Sub

    <Fact>
    Sub BrowsesAndStopsAtEitherEnd()
        Ui.Run(Sub() Ui.FromTitle(
            Sub()
                Dim sel As es.GameSelect = Ui.Open(Of es.GameSelect)()
                Ui.Shown.Clear()
                ' At index 0, Before stays put and shows the first-game box; the second Next at
                ' index 2 shows the last-game box.
                Ui.Click(sel.picBefore)
                Assert.Equal(0, sel.cbGameList.SelectedIndex)
                Ui.Click(sel.picNext)
                Assert.Equal(": " & sel.cbGameList.Items(1), sel.lblGameName.Text)
                Assert.Equal(es.setting.games(1), es.setting.selectedgame)
                Ui.Click(sel.picNext)
                Ui.Click(sel.picNext)
                Assert.Equal(2, sel.cbGameList.SelectedIndex)
                Ui.Click(sel.picBefore)
                Assert.Equal(es.setting.games(1), es.setting.selectedgame)
                Assert.Equal({"첫번째 게임입니다.", "마지막 게임입니다."}, Ui.Shown)
                sel.Close()
            End Sub))
    End Sub

    <Fact>
    Sub OnlyTheTopRightCornerCloses()
        Dim stayed As Boolean
        Ui.Run(Sub() Ui.FromTitle(
            Sub()
                Dim sel As es.GameSelect = Ui.Open(Of es.GameSelect)()
                ' The corners (210, 10) and (230, 30) and a middle point leave the screen open;
                ' (211, 29), just inside, closes it.
                Ui.Press(sel.picBase, 210, 10)
                Ui.Press(sel.picBase, 230, 30)
                Ui.Press(sel.picBase, 100, 100)
                ' Read before the last press, which must close selection so that FromTitle's steps
                ' end and Run returns.
                stayed = sel.Visible
                Ui.Press(sel.picBase, 211, 29)
            End Sub))
        Assert.True(stayed)
    End Sub
End Class
