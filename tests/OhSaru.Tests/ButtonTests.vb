''' <summary>
''' Checks that pause stops a begun stage from counting ticks or moving the monkey until play
''' resumes it, and that retry after game over brings back the begin button and stage one.
''' </summary>
Public Class ButtonTests
    <Fact>
    Sub PauseFreezesTheGameAndPlayResumesIt()
        Using f = Begun()
            f.BtnRgt.PerformClick()
            Tick(f, 2)
            f.BtnPause.PerformClick()
            Tick(f, 3)
            Assert.Equal(2D, f.NumInterval.Value)
            ' Begun parks the monkey at x 64, so two ticks to the right give 66.
            Assert.Equal(66.0, f.myGame.Getit(0, 0))
            f.BtnPlay.PerformClick()
            Tick(f)
            Assert.Equal(3D, f.NumInterval.Value)
            Assert.Equal(67.0, f.myGame.Getit(0, 0))
        End Using
    End Sub

    <Fact>
    Sub RetryAfterGameOverBringsBackStageOne()
        Using f = Begun()
            f.NumStage.Value = 2
            f.GameOver()
            f.BtnRetrie.PerformClick()
            Assert.True(f.BtnBegin.Visible)
            Assert.Equal("やってみる", f.BtnBegin.Text)
            f.BtnBegin.PerformClick()
            Assert.Equal("1st Stage", f.LblMessege.Text)
        End Using
    End Sub
End Class
