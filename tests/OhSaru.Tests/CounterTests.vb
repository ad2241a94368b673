''' <summary>
''' Starts the interval and car counter at 999 and the B counter at 5, then checks that both
''' counters pass 1000 after two driving ticks, that a sixth B use is counted, and that the stage
''' finishes with a score.
''' </summary>
Public Class CounterTests
    <Fact>
    Sub LongStagesLongDrivesAndASixthMUseAreCountedToTheFinish()
        Using f = Begun()
            f.BtnCar.PerformClick()
            f.NumInterval.Value = 999
            f.NumCarCounter.Value = 999
            f.NumChemCounterB.Value = 5
            PutSpot(f, 1, 200)
            Tick(f, 2)
            Assert.Equal({1001D, 1001D}, {f.NumInterval.Value, f.NumCarCounter.Value})
            Assert.Equal(Color.FromArgb(130, 130, 130).ToArgb(), f.BtnCar.BackColor.ToArgb())
            f.BtnChemiB.PerformClick()
            Assert.Equal(6D, f.NumChemCounterB.Value)
            Levels(f, 0)
            Tick(f)
            Assert.Equal({"119", "たいへん だったね…。"}, {f.LblYourScore.Text, f.LblMessege.Text})
        End Using
    End Sub
End Class
