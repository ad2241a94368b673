''' <summary>
''' Drives Form1's clock through Tick, which invokes the timer's own OnTick, on stages started with
''' Begun, and checks tick counting, monkey moves, cleaning, spot growth, monsters and stage ends.
''' Begun parks every spot at level 100 on the far corner, so each test decides with PutSpot which
''' spot lies under the monkey.
''' </summary>
Public Class ClockTests
    <Fact>
    Sub BeginStartsTheClockAndShowsTheMonkey()
        Using f = Shown()
            f.BtnBegin.PerformClick()
            Assert.True(f.GameClock.Enabled)
            Assert.Equal(1D, f.NumClockSW.Value)
            Assert.False(f.BtnBegin.Visible)
            Tick(f, 3)
            Assert.Equal(3D, f.NumInterval.Value)
            Assert.True(f.LblOsaru.Visible)
            Assert.Equal(New Point(f.myGame.Getit(0, 0), f.myGame.Getit(0, 1)), f.LblOsaru.Location)
            f.NumInterval.Value = 600
            Tick(f)
            Assert.Equal("00:30", f.LblClock.Text)
        End Using
    End Sub

    <Fact>
    Sub ArrowsMoveTheMonkeyAlongTheGrid()
        Using f = Begun()
            Assert.Same(f.BtnDwn, OnTop(f.BtnDwn))
            f.BtnDwn.PerformClick()
            Tick(f, 8)
            ' Eight ticks down reach y 72; the monkey keeps going down 24 more ticks to the grid
            ' line at 96 before turning right, and only then does x rise to 65.
            f.BtnRgt.PerformClick()
            Tick(f, 24)
            Assert.Equal(New Point(64, 96), f.LblOsaru.Location)
            Tick(f)
            Assert.Equal(New Point(65, 96), f.LblOsaru.Location)
        End Using
    End Sub

    <Fact>
    Sub TicksOnASpotCleanItAndHideItAtZero()
        Using f = Begun()
            Dim row = Enumerable.Range(1, 6).First(Function(r) Spot(f, r).Visible)
            ' Level 6 under the monkey drops by two a tick to 4, 2 and 0, and the label is hidden
            ' only on the tick after it reaches zero.
            PutSpot(f, row, 6)
            For Each level In {4.0, 2.0, 0.0}
                Tick(f)
                Assert.Equal(level, f.myGame.Getit(row, 2))
            Next
            Assert.True(Spot(f, row).Visible)
            Tick(f)
            Assert.False(Spot(f, row).Visible)
        End Using
    End Sub

    <Fact>
    Sub SpotsGrowIntoMonstersThatEndTheGame()
        Using f = Begun()
            f.myGame.Setit(253, 1, 2)
            Tick(f, 4)
            Assert.Equal({254.0, 101.0}, {f.myGame.Getit(1, 2), f.myGame.Getit(2, 2)})
            Assert.False(f.LblMonster1.Visible)
            Tick(f, 4)
            Assert.True(f.LblMonster1.Visible)
            PutSpot(f, 1, 4)
            Tick(f, 4)
            Assert.Equal(0.0, f.myGame.Getit(1, 7))
            Assert.False(f.LblMonster1.Visible)
            f.myGame.Setit(255, 2, 2)
            Tick(f, 4)
            f.myGame.Setit(64, 2, 3)
            f.myGame.Setit(64, 2, 4)
            ' Row 2's monster is set to 64, 64, the monkey's Begun position, since no arrow was
            ' pressed; the next tick ends the game.
            Tick(f)
            Assert.Equal("Game Is Over...", f.LblCongratulations.Text)
            Assert.True(f.BtnRetrie.Visible)
            ' After game over, further ticks no longer raise the count.
            Dim ticks = f.NumInterval.Value
            Tick(f, 3)
            Assert.Equal(ticks, f.NumInterval.Value)
            Assert.Equal(Color.FromArgb(255, 221, 0).ToArgb() And &HFFFFFF, f.LblClock.BackColor.ToArgb() And &HFFFFFF)
        End Using
    End Sub

    <Fact>
    Sub FinishScoresAndSetsUpTheNextStage()
        Using f = Begun()
            f.NumChemCounter.Value = 4
            f.NumCarCounter.Value = 1000
            f.NumInterval.Value = 600
            PutSpot(f, 1, 200)
            f.CleanSaru()
            f.BtnChemiB.PerformClick()
            Levels(f, 0)
            Tick(f)
            ' With the interval at 600 this finish scores 200; at 960 in stage two the score drops
            ' to 125.
            Assert.Equal({"200", "たいへん だったね…。", "2nd Stage"}, {f.LblYourScore.Text, f.LblMessege.Text, f.BtnBegin.Text})
            f.BtnBegin.PerformClick()
            Assert.Equal("2nd Stage", f.LblMessege.Text)
            Assert.True(f.LblChem1B.Visible)
            ' The second stage fills spots in rows 7 to 12, which stay empty in the first.
            Assert.True(f.myGame.Getit(7, 2) + f.myGame.Getit(8, 2) + f.myGame.Getit(9, 2) > 0)
            Assert.True(f.myGame.Getit(10, 2) + f.myGame.Getit(11, 2) + f.myGame.Getit(12, 2) > 0)
            f.NumInterval.Value = 960
            Levels(f, 0)
            Tick(f)
            Assert.Equal({"125", "がまんしすぎ？…", "3rd Stage"}, {f.LblYourScore.Text, f.LblMessege.Text, f.BtnBegin.Text})
            f.BtnBegin.PerformClick()
            Assert.Equal("3rd Stage", f.LblMessege.Text)
            For row = 7 To 12
                Assert.Equal(0.0, f.myGame.Getit(row, 2))
            Next
            Tick(f)
            Levels(f, 0)
            Tick(f)
            ' Finishing the third stage leaves the begin button hidden, so no further stage is
            ' offered, while the score stays shown.
            Assert.False(f.BtnBegin.Visible)
            Assert.True(f.LblYourScore.Visible)
        End Using
    End Sub
End Class
