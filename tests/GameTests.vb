''' <summary>
''' Plays the first game from the title and selection screens and checks the game screen: its
''' pictures, spot list, remaining count and time, finding spots by clicks, the end when all are
''' found, and quitting. The steps run one per timer tick while a form waits, so after a step that
''' closes the game, the next step sees the selection screen.
''' </summary>
Public Class GameTests

    ' Each test game is 240x150 above, 230x140 below, with the spots below; set.txt's first and
    ' last parts would cover the whole picture if they were spots.
    Private ReadOnly spots As String() = {"10:20:30:15", "100:50:40:40"}

    <Fact>
    Sub PlayShowsPicturesSpotsAndTime()
        Ui.Run(Sub() Ui.Play(
            Sub()
                Dim g As es.game = Ui.Open(Of es.game)()
                Assert.Equal(New Size(240, 150), g.picUp.Image.Size)
                Assert.Equal(New Size(230, 140), g.picDown.Image.Size)
                ' The whole-picture parts at either end of set.txt are not listed.
                Assert.Equal(spots, g.cbSpot.Items.Cast(Of String)())
                Assert.Equal("2", g.lbremain.Text)
                ' Holds the forms' thread for over a second so the game's timer has run before the
                ' next step reads the time label.
                Threading.Thread.Sleep(1100)
            End Sub,
            Sub()
                Dim g As es.game = Ui.Open(Of es.game)()
                Assert.Matches("^Time :[1-9]$", g.lbTime.Text)
                g.Close()
            End Sub))
        ' A set.txt with a head and no spots closes the game screen as it loads.
        Dim setTxt As String = IO.Path.Combine(es.setting.games(0), "set.txt")
        ' Play opens the first game, so this set.txt is the one that matters; it is written back
        ' in Finally so later tests keep their spots.
        Dim kept As String = IO.File.ReadAllText(setTxt)
        IO.File.WriteAllText(setTxt, "head;")
        Try
            Ui.Run(Sub() Ui.Play(Sub() Assert.Empty(Application.OpenForms.OfType(Of es.game)())))
        Finally
            IO.File.WriteAllText(setTxt, kept)
        End Try
    End Sub

    <Fact>
    Sub ClickInsideASpotFindsItOnce()
        Ui.Run(Sub() Ui.Play(
            Sub()
                Dim g As es.game = Ui.Open(Of es.game)()
                ' Edges are outside the spot, and so is every point outside both spots.
                Ui.Press(g.picUp, 10, 25)
                Ui.Press(g.picDown, 25, 35)
                Ui.Press(g.picUp, 200, 10)
                Assert.Empty(g.cbFind.Items)
                Ui.Press(g.picDown, 11, 21)
                ' Both presses are inside the first spot, one on each picture; the second must not
                ' add it again.
                Ui.Press(g.picUp, 12, 22)
                Assert.Equal({spots(0)}, g.cbFind.Items.Cast(Of String)())
                Assert.Equal({spots(1)}, g.cbSpot.Items.Cast(Of String)())
                Assert.Equal("1", g.lbremain.Text)
                For Each pic As PictureBox In {g.picUp, g.picDown}
                    Using shot As New Bitmap(pic.Width, pic.Height)
                        pic.DrawToBitmap(shot, New Rectangle(0, 0, pic.Width, pic.Height))
                        ' A found spot gets a red outline on both pictures: (25, 20) is on the
                        ' first spot's top edge, and (120, 50) is on the top edge of the second
                        ' spot, which is not found.
                        Assert.Equal(Color.Red.ToArgb(), shot.GetPixel(25, 20).ToArgb())
                        Assert.NotEqual(Color.Red.ToArgb(), shot.GetPixel(120, 50).ToArgb())
                    End Using
                Next
                g.Close()
            End Sub))
    End Sub

    <Fact>
    Sub FindingTheLastSpotClearsAndTheGameCanBePlayedAgain()
        Ui.Run(Sub() Ui.Play(
            Sub()
                Dim g As es.game = Ui.Open(Of es.game)()
                ' Drops the trial messages from the title so that only the messages after play are
                ' compared.
                Ui.Shown.Clear()
                Ui.Press(g.picUp, 11, 21)
                Ui.Press(g.picDown, 101, 51)
                Assert.Equal({"모두 찾았습니다. 게임을 종료합니다."}.Concat(TrialMessages), Ui.Shown)
            End Sub,
            Sub()
                Assert.Empty(Application.OpenForms.OfType(Of es.game)())
                ' Playing again must start from the full spot list.
                Ui.Click(Ui.Open(Of es.GameSelect)().picGame)
            End Sub,
            Sub()
                Dim g As es.game = Ui.Open(Of es.game)()
                Assert.Equal(spots, g.cbSpot.Items.Cast(Of String)())
                Assert.Empty(g.cbFind.Items)
                Assert.Equal("2", g.lbremain.Text)
                g.Close()
            End Sub))
    End Sub

    <Fact>
    Sub QuitAsksAndCancelPlaysOn()
        Ui.Run(Sub() Ui.Play(
            Sub()
                Dim g As es.game = Ui.Open(Of es.game)()
                Ui.Shown.Clear()
                ' The first quit prompt is answered Cancel; the second, with nothing queued, gets
                ' OK and ends the game.
                Ui.Answers.Enqueue(DialogResult.Cancel)
                g.btnExit.PerformClick()
                Assert.True(g.Timer1.Enabled)
                Assert.True(g.Visible)
                g.btnExit.PerformClick()
                Assert.False(g.Timer1.Enabled)
                Assert.Equal({"종료하시겠습니까?", "종료하시겠습니까?"}.Concat(TrialMessages), Ui.Shown)
            End Sub,
            Sub() Assert.Empty(Application.OpenForms.OfType(Of es.game)())))
    End Sub
End Class
