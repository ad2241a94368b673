''' <summary>
''' Calls Form1's helpers directly on a freshly shown stage-one form, mostly without ticking, to
''' check spot labels, cleaning with and without each chemical, car and walk images, speed choices,
''' and car and monster steps. In myGame, row 0 holds the monkey and rows 1 to 12 the spots, with
''' columns 0 and 1 the position and column 2 the level.
''' </summary>
Public Class FormTests
    <Fact>
    Sub StartShowsStageOneSpotsWithTheirLevels()
        Using f = Shown()
            Assert.Equal("1st Stage", f.LblMessege.Text)
            For row = 1 To 12
                Dim level = f.myGame.Getit(row, 2)
                ' Stage one places spots only in rows 1 to 6.
                If row > 6 Then Assert.Equal(0.0, level)
                Assert.Equal(level > 0, Spot(f, row).Visible)
                Assert.Equal(CStr(level), Spot(f, row).Text)
                Assert.Equal(New Point(f.myGame.Getit(row, 0), f.myGame.Getit(row, 1)), Spot(f, row).Location)
            Next
        End Using
    End Sub

    <Fact>
    Sub HelpersClearOrLowerTheSpotAndHideAnIcon()
        Using f = Shown()
            PutSpot(f, 1, 200)
            f.CleanSaru()
            ' A plain clean lowers the spot under the monkey by two, from 200 to 198.
            Assert.Equal(198.0, f.myGame.Getit(1, 2))
            Assert.True(f.BtnChemiB.Visible)
            f.BtnChemiB.PerformClick()
            Assert.False(f.LblChem1B.Visible)
            Assert.True(f.LblChem2B.Visible)
            f.CleanSaru()
            ' With BtnChemiB used, the next clean takes 125 off, from 198 to 73, and the one after
            ' that falls back to two.
            Assert.Equal(73.0, f.myGame.Getit(1, 2))
            f.CleanSaru()
            Assert.Equal(71.0, f.myGame.Getit(1, 2))
            Assert.True(f.BtnChemi.Visible)
            f.BtnChemi.PerformClick()
            Assert.False(f.LblChem1.Visible)
            Assert.True(f.LblChem2.Visible)
            f.CleanSaru()
            Assert.Equal(0.0, f.myGame.Getit(1, 2))
            Assert.Equal(1D, f.NumChemCounter.Value)
            Assert.Equal(1D, f.NumChemCounterB.Value)
            Assert.True(f.BtnChemi.Visible)
            f.NumChemCounter.Value = 20
            f.BtnChemi.PerformClick()
            ' At 20 the counter still rises to 21.
            Assert.Equal(21D, f.NumChemCounter.Value)
        End Using
    End Sub

    <Fact>
    Sub CarAndWalkSwitchTheImages()
        Using f = Shown()
            f.BtnCar.PerformClick()
            f.GeoSaru()
            Assert.Equal(1D, f.NumCarSw.Value)
            Assert.Equal({1, 0, 2}, {f.LblOsaru.ImageIndex, f.BtnCar.ImageIndex, f.BtnWalk.ImageIndex})
            f.BtnWalk.PerformClick()
            f.GeoSaru()
            Assert.Equal(0D, f.NumCarSw.Value)
            Assert.Equal({0, 1, 0}, {f.LblOsaru.ImageIndex, f.BtnCar.ImageIndex, f.BtnWalk.ImageIndex})
        End Using
    End Sub

    <Fact>
    Sub SpeedBoxSetsTheClockInterval()
        Using f = Shown()
            ' Speed indexes 0, 1 and 2 give clock intervals of 150, 100 and 50 ms.
            For Each pair In {({2, 50}), ({0, 150}), ({1, 100})}
                f.CbxSpeed.SelectedIndex = pair(0)
                Assert.Equal(pair(1), f.GameClock.Interval)
            Next
        End Using
    End Sub

    <Fact>
    Sub CarStepsTwoPixelsFromAnEvenOne()
        Using f = Shown()
            f.BtnRgt.PerformClick()
            f.BtnCar.PerformClick()
            ' From odd x 33 the car steps only one pixel, to 34.
            PutSaru(f, 33, 64)
            f.MoveSaru()
            Assert.Equal({34.0, 64.0}, {f.myGame.Getit(0, 0), f.myGame.Getit(0, 1)})
        End Using
    End Sub

    <Fact>
    Sub MonstersTurnOnlyOnGridLinesAndCarSpotMonstersMoveTwo()
        Using f = Shown()
            For Each row In {1, 10}
                f.myGame.Setit(2, row, 5)
                f.myGame.Setit(3, row, 6)
            Next
            f.myGame.Setit(32, 1, 3)
            f.myGame.Setit(40, 1, 4)
            ' At y 40, off a grid line, the monster keeps moving along y to 41; at y 64 it turns,
            ' x goes to 33 and column 6 becomes 2.
            f.MoveMon(1)
            Assert.Equal({32.0, 41.0}, {f.myGame.Getit(1, 3), f.myGame.Getit(1, 4)})
            f.myGame.Setit(64, 1, 4)
            f.MoveMon(1)
            Assert.Equal({33.0, 64.0, 2.0}, {f.myGame.Getit(1, 3), f.myGame.Getit(1, 4), f.myGame.Getit(1, 6)})
            f.myGame.Setit(32, 10, 3)
            f.myGame.Setit(64, 10, 4)
            ' The row 10 monster moves two pixels a step, from 32 to 34.
            f.MoveMon(10)
            Assert.Equal({34.0, 64.0}, {f.myGame.Getit(10, 3), f.myGame.Getit(10, 4)})
        End Using
    End Sub

    <Fact>
    Sub CleaningTakesTwoAndStopsTheMonkey()
        Using f = Shown()
            f.BtnUp.PerformClick()
            PutSpot(f, 2, 100)
            PutSpot(f, 3, 1)
            ' One clean lowers both spots under the monkey, 100 to 98 and 1 to 0, and sets
            ' NumDirNow to zero.
            f.CleanSaru()
            Assert.Equal({98.0, 0.0}, {f.myGame.Getit(2, 2), f.myGame.Getit(3, 2)})
            Assert.Equal(0D, f.NumDirNow.Value)
        End Using
    End Sub
End Class
