<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as the program joins it: a shown form, its buttons and its clock's own Tick.
''' </summary>
Friend Module Game
    Function Shown() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    Sub Tick(ByVal f As Form1, Optional ByVal times As Integer = 1)
        Dim onTick = GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For i = 1 To times
            onTick.Invoke(f.GameClock, New Object() {EventArgs.Empty})
        Next
    End Sub

    ''' <summary>The control that a click on the middle of the given one reaches.</summary>
    Function OnTop(ByVal c As Control) As Control
        Dim middle = New Point(c.Left + c.Width \ 2, c.Top + c.Height \ 2)
        Return c.Parent.GetChildAtPoint(middle, GetChildAtPointSkip.Invisible)
    End Function

    Function Spot(ByVal f As Form1, ByVal row As Integer) As Label
        Return f.PnlMap.Controls("LblDst" & row)
    End Function

    Sub PutSaru(ByVal f As Form1, ByVal x As Integer, ByVal y As Integer)
        f.myGame.Setit(x, 0, 0)
        f.myGame.Setit(y, 0, 1)
    End Sub

    ''' <summary>Puts spot row under the monkey with the given level.</summary>
    Sub PutSpot(ByVal f As Form1, ByVal row As Integer, ByVal level As Integer)
        f.myGame.Setit(f.myGame.Getit(0, 0), row, 0)
        f.myGame.Setit(f.myGame.Getit(0, 1), row, 1)
        f.myGame.Setit(level, row, 2)
    End Sub
End Module

Friend Module Stage
    ''' <summary>Begins a stage on a shown form, with every spot parked on the far corner at level 100.</summary>
    Function Begun() As Form1
        Dim f = Shown()
        f.BtnBegin.PerformClick()
        For row = 1 To 12
            For col = 0 To 4
                f.myGame.Setit(If(col = 2, 100, 256), row, col)
            Next
        Next
        PutSaru(f, 64, 64)
        Return f
    End Function

    Sub Levels(ByVal f As Form1, ByVal level As Integer)
        For row = 1 To 12
            f.myGame.Setit(level, row, 2)
        Next
    End Sub
End Module
