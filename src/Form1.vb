''' <summary>
''' Runs a timer-driven grid game on one form. Saru moves in 1 or 2 pixel steps over a 9 by 9 grid
''' of 32-pixel cells toward twelve Dst spots whose levels rise over time. A monster appears at any
''' Dst whose level reaches 255 and wanders until that level falls to 0. All state lives in myGame,
''' read and written through Getit and Setit by row and column, and in the Value of the Num
''' controls, which serve as flags and counters. InitializeData, RstCounter, GeoSaru, GeoDsts and
''' ShowDsts prepare a stage, and GameClock_Tick then advances it while NumClockSW is nonzero. A
''' stage is won when every level is 0 and lost when an alive monster shares Saru's position.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Builds the designer controls only; the game table in myGame is created later, in Form1_Load.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Entry point. STAThread is required for Windows Forms, and Application.Run blocks until the
    ''' form closes.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub
#End Region

    ''' <summary>
    ''' Rows 0 to 12 and columns 0 to 7. Row 0 holds Saru's X and Y in columns 0 and 1. For rows 1
    ''' to 12, columns 0 and 1 are the Dst's X and Y, and column 2 is its level from 0 to 255.
    ''' Columns 3 and 4 are the monster's X and Y, column 5 is the direction last drawn by DirMon,
    ''' column 6 is the direction kept between grid lines, and column 7 is the alive flag.
    ''' </summary>
    Public myGame As Geograph

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myGame = New Geograph
        ' The 13 by 8 size matches the row 0 to 12 and column 0 to 7 indices used by every Getit
        ' and Setit call in this form.
        myGame.Board = Array.CreateInstance(GetType(Double), 13, 8)
        ' Stage 1 is set before InitializeData so that its Select Case fills rows 1 to 6 and
        ' zeroes the rest.
        NumStage.Value = 1

        ' Same order as in BtnBegin_Click: the table is filled first, then the counters are
        ' cleared, then the labels are placed and coloured from the fresh table.
        InitializeData()
        RstCounter()

        GeoSaru()
        GeoDsts()
        ShowDsts()
        ' The clock runs while the form is open. NumClockSW pauses the game and NumGameFin
        ' drives the end-of-game animation.
        Me.GameClock.Enabled = True
    End Sub

    ''' <summary>
    ''' Repeats the Form1_Load preparation without touching the buttons or NumClockSW, so the
    ''' running state stays as it was.
    ''' </summary>
    Public Sub InitializeGame()
        InitializeData()
        RstCounter()

        GeoSaru()
        GeoDsts()
        ShowDsts()

    End Sub

    Public Sub InitializeData()

        'Message For The Player and The Score 
        Me.LblCongratulations.Visible = False
        Me.LblYourScore.Visible = False
        Me.LblScoreC1.Visible = False

        ' A nonzero NumGameFin keeps the end animation running in GameClock_Tick even while
        ' paused, so it is cleared before a new stage.
        Me.NumGameFin.Value = 0
        '------

        'Clock is Initialized.
        Randomize()
        ' 0 < X < 1
        Me.NumClockAlfa.Value = Int(Rnd() * 800 + 200) / 1000
        ' A plain white background replaces whatever colour ClockFin left after the last stage.
        Me.LblClock.BackColor = System.Drawing.Color.FromArgb(255, 255, 255, 255)

        Dim myRow As Integer
        Dim myGeo As Integer
        ' Row 0 is included, so Saru also gets a random cell. Columns 3 and 4 copy columns 0 and
        ' 1, so each monster starts on its own Dst.
        For myRow = 0 To 12
            'Dst's X and Y
            For myGeo = 0 To 1
                ' Geo returns one of 0, 32, ..., 256, so every Dst sits on a grid line in both
                ' axes.
                Me.myGame.Setit(Geo(), myRow, myGeo)
                Me.myGame.Setit(Me.myGame.Getit(myRow, myGeo), myRow, myGeo + 3)
            Next myGeo
        Next myRow

        'Color Set New Stage (Start)
        ' Rows 1 to 6 always get a level. Rows that are skipped keep the level left by the last
        ' stage, and that level is 0, since a stage only advances after CheckFinish sees every
        ' level at 0.
        Select Case Me.NumStage.Value
            ' Stage 1 uses only rows 1 to 6; rows 7 to 12 are set to 0, and ShowDsts hides them.
            Case 1          '-----------------------------
                For myRow = 1 To 6
                    Me.myGame.Setit(Alfa(), myRow, 2)
                Next myRow
                For myRow = 7 To 9
                    Me.myGame.Setit(0, myRow, 2)
                Next myRow
                For myRow = 10 To 12
                    Me.myGame.Setit(0, myRow, 2)
                Next myRow
                Me.LblMessege.Text = "1st Stage"
            Case 2          '=============================
                For myRow = 1 To 6
                    Me.myGame.Setit(Alfa(), myRow, 2)
                Next myRow
                For myRow = 7 To 9
                    Randomize()
                    ' RstCounter runs after this method, so NumChemCounter still holds the count
                    ' of the stage just played; NumChemCounterB plays no part. A row is filled
                    ' when Rnd()*5 is below 1.5 times that count: a count of 0 never fills, 2
                    ' fills with chance 3/5, and 4 or more always fills.
                    If Rnd() * 5 < (Me.NumChemCounter.Value + Me.NumChemCounter.Value / 2) Then
                        Me.myGame.Setit(Alfa(), myRow, 2)
                    End If
                Next myRow
                For myRow = 10 To 12
                    Randomize()
                    ' A row is filled with chance NumCarCounter/1000 from the last stage, so 300
                    ' car ticks give 30 percent and 1000 or more always fill.
                    If Rnd() * 1000 < Me.NumCarCounter.Value Then
                        Me.myGame.Setit(Alfa(), myRow, 2)
                    End If
                Next myRow
                Me.LblMessege.Text = "2nd Stage"
            ' Stage 3 applies the stage 2 rules, using the counts left by stage 2.
            Case 3          'oooooooooooooooooooooooooooooooooooooooo
                For myRow = 1 To 6
                    Me.myGame.Setit(Alfa(), myRow, 2)
                Next myRow
                For myRow = 7 To 9
                    Randomize()
                    If Rnd() * 5 < (Me.NumChemCounter.Value + Me.NumChemCounter.Value / 2) Then
                        Me.myGame.Setit(Alfa(), myRow, 2)
                    End If
                Next myRow
                For myRow = 10 To 12
                    Randomize()
                    If Rnd() * 1000 < Me.NumCarCounter.Value Then
                        Me.myGame.Setit(Alfa(), myRow, 2)
                    End If
                Next myRow
                Me.LblMessege.Text = "3rd Stage"
        End Select
        'Color Set New Stage (End)

        'Directions and alive flags of the monsters. - Start
        For myRow = 0 To 12
            'Used for Moving Direction.
            Me.myGame.Setit(0, myRow, 5)
            'Used for Moving Continuously.
            Me.myGame.Setit(0, myRow, 6)
            'Used for the Alive flag of The Monster.
            Me.myGame.Setit(0, myRow, 7)
        Next myRow
        'Directions and alive flags of the monsters. -End

        'Saru and Dst Label are Enable.
        Me.LblOsaru.Visible = True
        ' ShowDsts hides any Dst at level 0 and never shows it again; this is the only place the
        ' Dst labels are shown again, and ShowDsts hides those whose new level is still 0.
        Me.LblDst1.Visible = True
        Me.LblDst2.Visible = True
        Me.LblDst3.Visible = True
        Me.LblDst4.Visible = True
        Me.LblDst5.Visible = True
        Me.LblDst6.Visible = True
        Me.LblDst7.Visible = True
        Me.LblDst8.Visible = True
        Me.LblDst9.Visible = True
        Me.LblDst10.Visible = True
        Me.LblDst11.Visible = True
        Me.LblDst12.Visible = True

        'Monster isColor Disabled
        Me.LblMonster1.Visible = False
        ' Monsters stay hidden until MonAlive sees their level at 255; their alive flags were
        ' cleared just above to match.
        Me.LblMonster2.Visible = False
        Me.LblMonster3.Visible = False
        Me.LblMonster4.Visible = False
        Me.LblMonster5.Visible = False
        Me.LblMonster6.Visible = False
        Me.LblMonster7.Visible = False
        Me.LblMonster8.Visible = False
        Me.LblMonster9.Visible = False
        Me.LblMonster10.Visible = False
        Me.LblMonster11.Visible = False
        Me.LblMonster12.Visible = False

        'Chemi's Number
        Me.LblChem1.Visible = True
        Me.LblChem2.Visible = True
        Me.LblChem3.Visible = True
        Me.LblChem4.Visible = True
        Me.LblChem5.Visible = True

        'Chemi does not appear on the screen
        Me.BtnChemi.Visible = False
        ' These buttons stay hidden until CleanSaru offers them while Saru stands on a Dst.
        Me.BtnChemiB.Visible = False

        'Kind of Bishu
        Me.NumChemi.Value = 0
        ' Neither Chemi is armed at the start of a stage.
        Me.NumChemiB.Value = 0

        '-------Time Clock
        Me.NumInterval.Value = 0
        '-------Saru Direction
        Me.NumDirNow.Value = 0
    End Sub

    ''' <summary>
    ''' Rnd() in [0,1) times 9 gives 0 to under 9, and Int then *32 gives one of nine grid
    ''' positions. Example: Rnd 0.5 gives Int(4.5)*32 = 128.
    ''' </summary>
    Public Function Geo()
        Dim myGeo As Integer
        Randomize()
        myGeo = Int(Rnd() * 288 / 32) * 32
        Return myGeo
    End Function
    ''' <summary>
    ''' Returns 0 to 254. Int truncates, so a fresh level never starts at 255 and no monster appears
    ''' at once. A result of 0 leaves that Dst hidden and inactive, since PollutionGoes keeps 0 at
    ''' 0.
    ''' </summary>
    Public Function Alfa()
        Dim myAlfa As Integer
        Randomize()
        myAlfa = Int(Rnd() * 255)
        Return myAlfa
    End Function

    ''' <summary>
    ''' Clears the helper and car use counts, repaints the car button at full brightness and shows
    ''' every C and M icon again.
    ''' </summary>
    Public Sub RstCounter()
        Me.NumChemCounter.Value = 0
        Me.NumChemCounterB.Value = 0
        ' DrawCar takes its shade from this count, so the count is cleared before DrawCar runs.
        Me.NumCarCounter.Value = 0
        DrawCar()
        DrawChemi()

    End Sub

    ''' <summary>
    ''' Starts the stage held in NumStage. It serves for the first start and for each next stage
    ''' offered by GameFinish.
    ''' </summary>
    Private Sub BtnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBegin.Click
        'Button is Change
        Me.BtnBegin.Visible = False
        Me.BtnPause.Visible = True
        Me.BtnPlay.Visible = True
        Me.BtnRetrie.Visible = True
        Me.BtnPause.Enabled = True
        Me.BtnPlay.Enabled = True
        Me.BtnRetrie.Enabled = True
        'Game Begin Now!
        InitializeData()
        ' This must follow InitializeData, because the stage 2 and 3 level draws read the counts
        ' from the stage just finished.
        RstCounter()
        GeoSaru()
        GeoDsts()
        ShowDsts()
        ' From here on, GameClock_Tick runs the game steps.
        Me.NumClockSW.Value = 1
    End Sub

    Private Sub BtnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPause.Click
        ' The timer keeps firing; GameClock_Tick only skips the game steps while NumClockSW is 0.
        Me.NumClockSW.Value = 0
    End Sub

    Private Sub BtnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlay.Click
        Me.NumClockSW.Value = 1
    End Sub

    Private Sub BtnRetrie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetrie.Click

        ' Returns to stage 1 without resetting the table; the reset happens when BtnBegin is
        ' pressed. NumGameFin is left alone, so an end animation keeps running until then.
        Me.BtnBegin.Text = "やってみる"
        Me.BtnBegin.Visible = True
        Me.BtnPause.Visible = False
        Me.BtnPlay.Visible = False
        Me.BtnRetrie.Visible = False
        Me.NumClockSW.Value = 0
        Me.NumStage.Value = 1

    End Sub

#Region "GameMain"

    ''' <summary>
    ''' CheckGameOver runs before this tick's moves, so it compares the positions left by the
    ''' previous tick.
    ''' </summary>
    Private Sub GameClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameClock.Tick
        If CBool(Me.NumClockSW.Value) Then
            '--------Clock Starts
            Call ClockRun()
            '--------Check Gameover and Finish
            Call CheckGameOver()
            ' GameOver and GameFinish clear NumClockSW, but the rest of this tick still runs; the
            ' stop takes effect on the next tick.
            Call CheckFinish()

            ' NumInterval counts running ticks, and both ClockRun's text and GameFinish's score
            ' are derived from it.
            Me.NumInterval.Value = Me.NumInterval.Value + 1
            'Prevent the same Process.

            If Not (Int(Me.NumInterval.Value / Me.NumClockInt.Value) = Me.NumInterval.Value / Me.NumClockInt.Value) Then GoTo JoinOne
            '------Geo
            PollutionGoes()
            ShowDsts()
            '------Monster
            ShowMon()
            ' MonAlive runs after the level has just been raised, so a Dst that reaches 255 gets
            ' its monster in the same step.
            MonAlive()
            ' This runs only on interval ticks. A monster whose Dst CleanSaru brought to 0
            ' therefore stays alive, and can still end the game, until the next interval tick.
            MonAway()
' Ticks between interval steps rejoin here and still move monsters and Saru.
JoinOne:

            '------Direction
            DirMon()
            '----------Moving Mon.
            Dim myRow As Integer
            ' Only rows with the alive flag in column 7 move; hidden monsters keep their last
            ' position, although DirMon still changes their direction.
            For myRow = 1 To 12
                If CBool(Me.myGame.Getit(myRow, 7)) Then MoveMon(myRow)
            Next myRow
            '-----------CarConsideration
            If CBool(Me.NumCarSw.Value) Then Me.NumCarCounter.Value = Me.NumCarCounter.Value + 1
            '------------Mon gets Position.
            MonGeo()
            ' Order matters: Saru moves, then its label is placed, then CleanSaru compares the new
            ' position with each Dst, so cleaning starts on the tick Saru arrives.
            MoveSaru()
            GeoSaru()
            CleanSaru()
            ' The car button is repainted each running tick to show the NumCarCounter just raised.
            DrawCar()
        End If
        '-----------Clock=0 when GameOver
        If Not (Me.NumGameFin.Value = 0) Then
            ' Once nonzero, the count runs from 1 to 999 and wraps back to 1, because 999 is set
            ' to 0 and then raised. The animation therefore continues, even while paused, until
            ' InitializeData clears it.
            If Me.NumGameFin.Value >= 999 Then Me.NumGameFin.Value = 0
            Me.NumGameFin.Value = Me.NumGameFin.Value + 1
            ClockFin()
        End If
    End Sub

#Region "Move"

    ''' <summary>
    ''' Places Saru from row 0 and uses NumCarSw as the image index: 0 on foot, 1 by car.
    ''' </summary>
    Public Sub GeoSaru()
        Me.LblOsaru.Location = New System.Drawing.Point(Me.myGame.Getit(0, 0), Me.myGame.Getit(0, 1))
        Me.LblOsaru.ImageIndex = Int(Me.NumCarSw.Value)
    End Sub

    ''' <summary>
    ''' NumDirNow values 1 to 4 mean up, right, down and left, and 0 means stand still. A turn up or
    ''' down waits until X is a multiple of 32, and a turn left or right waits until Y is; until
    ''' then MoveSaru0 keeps going in NumDirFor. Example: Saru is heading right at X 40 when up is
    ''' pressed. It keeps moving right to X 64 and then goes up.
    ''' </summary>
    Public Sub MoveSaru()
        Select Case Me.NumDirNow.Value
            Case 1
                If Me.myGame.Getit(0, 0) / 32 = Int(Me.myGame.Getit(0, 0) / 32) Then
                    MoveSaru1()
                Else
                    MoveSaru0()
                End If
            Case 2
                If Me.myGame.Getit(0, 1) / 32 = Int(Me.myGame.Getit(0, 1) / 32) Then
                    MoveSaru2()
                Else
                    MoveSaru0()
                End If
            Case 3
                If Me.myGame.Getit(0, 0) / 32 = Int(Me.myGame.Getit(0, 0) / 32) Then
                    MoveSaru3()
                Else
                    MoveSaru0()
                End If
            Case 4
                If Me.myGame.Getit(0, 1) / 32 = Int(Me.myGame.Getit(0, 1) / 32) Then
                    MoveSaru4()
                Else
                    MoveSaru0()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Continues in the direction held before the last button press. If NumDirFor is 0, as after a
    ''' stop, nothing moves.
    ''' </summary>
    Public Sub MoveSaru0()
        Select Case Me.NumDirFor.Value
            Case 1
                MoveSaru1()
            Case 2
                MoveSaru2()
            Case 3
                MoveSaru3()
            Case 4
                MoveSaru4()
        End Select

    End Sub

    ''' <summary>
    ''' Moves up by lowering Y. The clamp tests the value before the step, so a step from 0 can
    ''' leave -1 (or -2 by car), which the next call resets to 0. By car, Y is first rounded down to
    ''' even, so Y 33 becomes 32 - 2 = 30. From then on, 2-pixel steps still land on multiples of
    ''' 32.
    ''' </summary>
    Public Sub MoveSaru1()
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(0, 1)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If Me.NumCarSw.Value = 0 Then
                    myPoly = Me.myGame.Getit(0, 1) - 1
                Else
                    myPoly = (Int(Me.myGame.Getit(0, 1) / 2) * 2) - 2
                End If
            Case Is < 0
                myPoly = 0
        End Select
        Me.myGame.Setit(myPoly, 0, 1)

    End Sub

    ''' <summary>
    ''' Moves right by raising X, with the same clamping and even rounding as MoveSaru1. From 256,
    ''' one step can reach 257 or 258 before the next call pulls the value back to 256.
    ''' </summary>
    Public Sub MoveSaru2()
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(0, 0)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If Me.NumCarSw.Value = 0 Then
                    myPoly = Me.myGame.Getit(0, 0) + 1
                Else
                    myPoly = (Int(Me.myGame.Getit(0, 0) / 2) * 2) + 2
                End If
            Case Is < 0
                myPoly = 0
        End Select

        Me.myGame.Setit(myPoly, 0, 0)
    End Sub

    ''' <summary>
    ''' Moves down by raising Y, with the same rules as MoveSaru2.
    ''' </summary>
    Public Sub MoveSaru3()
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(0, 1)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If Me.NumCarSw.Value = 0 Then
                    myPoly = Me.myGame.Getit(0, 1) + 1
                Else
                    myPoly = (Int(Me.myGame.Getit(0, 1) / 2) * 2) + 2
                End If
            Case Is < 0
                myPoly = 0
        End Select
        Me.myGame.Setit(myPoly, 0, 1)
    End Sub

    ''' <summary>
    ''' Moves left by lowering X, with the same rules as MoveSaru1.
    ''' </summary>
    Public Sub MoveSaru4()
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(0, 0)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If Me.NumCarSw.Value = 0 Then
                    myPoly = Me.myGame.Getit(0, 0) - 1
                Else
                    myPoly = (Int(Me.myGame.Getit(0, 0) / 2) * 2) - 2
                End If
            Case Is < 0
                myPoly = 0
        End Select

        Me.myGame.Setit(myPoly, 0, 0)
    End Sub

#End Region

    ''' <summary>
    ''' Dst positions change only in InitializeData, so this is called after each reset rather than
    ''' on each tick.
    ''' </summary>
    Public Sub GeoDsts()
        Me.LblDst1.Location = New System.Drawing.Point(Me.myGame.Getit(1, 0), Me.myGame.Getit(1, 1))
        Me.LblDst2.Location = New System.Drawing.Point(Me.myGame.Getit(2, 0), Me.myGame.Getit(2, 1))
        Me.LblDst3.Location = New System.Drawing.Point(Me.myGame.Getit(3, 0), Me.myGame.Getit(3, 1))
        Me.LblDst4.Location = New System.Drawing.Point(Me.myGame.Getit(4, 0), Me.myGame.Getit(4, 1))
        Me.LblDst5.Location = New System.Drawing.Point(Me.myGame.Getit(5, 0), Me.myGame.Getit(5, 1))
        Me.LblDst6.Location = New System.Drawing.Point(Me.myGame.Getit(6, 0), Me.myGame.Getit(6, 1))
        Me.LblDst7.Location = New System.Drawing.Point(Me.myGame.Getit(7, 0), Me.myGame.Getit(7, 1))
        Me.LblDst8.Location = New System.Drawing.Point(Me.myGame.Getit(8, 0), Me.myGame.Getit(8, 1))
        Me.LblDst9.Location = New System.Drawing.Point(Me.myGame.Getit(9, 0), Me.myGame.Getit(9, 1))
        Me.LblDst10.Location = New System.Drawing.Point(Me.myGame.Getit(10, 0), Me.myGame.Getit(10, 1))
        Me.LblDst11.Location = New System.Drawing.Point(Me.myGame.Getit(11, 0), Me.myGame.Getit(11, 1))
        Me.LblDst12.Location = New System.Drawing.Point(Me.myGame.Getit(12, 0), Me.myGame.Getit(12, 1))
    End Sub

    ''' <summary>
    ''' The level doubles as the alpha of each Dst colour, so a Dst grows more opaque as its level
    ''' climbs. Rows 1 to 9 and rows 10 to 12 use different base colours. FromArgb needs an alpha
    ''' from 0 to 255, and PollutionGoes and CleanSaru keep levels in that range.
    ''' </summary>
    Public Sub ShowDsts()
        Me.LblDst1.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(1, 2), 76, 76, 0)
        Me.LblDst2.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(2, 2), 76, 76, 0)
        Me.LblDst3.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(3, 2), 76, 76, 0)
        Me.LblDst4.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(4, 2), 76, 76, 0)
        Me.LblDst5.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(5, 2), 76, 76, 0)
        Me.LblDst6.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(6, 2), 76, 76, 0)
        Me.LblDst7.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(7, 2), 76, 76, 0)
        Me.LblDst8.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(8, 2), 76, 76, 0)
        Me.LblDst9.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(9, 2), 76, 76, 0)
        Me.LblDst10.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(10, 2), 0, 70, 126)
        Me.LblDst11.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(11, 2), 0, 70, 126)
        Me.LblDst12.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(12, 2), 0, 70, 126)

        ' The level is also shown as the label's text.
        Me.LblDst1.Text = Me.myGame.Getit(1, 2)
        Me.LblDst2.Text = Me.myGame.Getit(2, 2)
        Me.LblDst3.Text = Me.myGame.Getit(3, 2)
        Me.LblDst4.Text = Me.myGame.Getit(4, 2)
        Me.LblDst5.Text = Me.myGame.Getit(5, 2)
        Me.LblDst6.Text = Me.myGame.Getit(6, 2)
        Me.LblDst7.Text = Me.myGame.Getit(7, 2)
        Me.LblDst8.Text = Me.myGame.Getit(8, 2)
        Me.LblDst9.Text = Me.myGame.Getit(9, 2)
        Me.LblDst10.Text = Me.myGame.Getit(10, 2)
        Me.LblDst11.Text = Me.myGame.Getit(11, 2)
        Me.LblDst12.Text = Me.myGame.Getit(12, 2)
        ' Check the Dst Disappear
        If (Me.myGame.Getit(1, 2)) = 0 Then Me.LblDst1.Visible = False
        If (Me.myGame.Getit(2, 2)) = 0 Then Me.LblDst2.Visible = False
        If (Me.myGame.Getit(3, 2)) = 0 Then Me.LblDst3.Visible = False
        If (Me.myGame.Getit(4, 2)) = 0 Then Me.LblDst4.Visible = False
        If (Me.myGame.Getit(5, 2)) = 0 Then Me.LblDst5.Visible = False
        If (Me.myGame.Getit(6, 2)) = 0 Then Me.LblDst6.Visible = False
        If (Me.myGame.Getit(7, 2)) = 0 Then Me.LblDst7.Visible = False
        If (Me.myGame.Getit(8, 2)) = 0 Then Me.LblDst8.Visible = False
        If (Me.myGame.Getit(9, 2)) = 0 Then Me.LblDst9.Visible = False
        If (Me.myGame.Getit(10, 2)) = 0 Then Me.LblDst10.Visible = False
        If (Me.myGame.Getit(11, 2)) = 0 Then Me.LblDst11.Visible = False
        If (Me.myGame.Getit(12, 2)) = 0 Then Me.LblDst12.Visible = False
    End Sub

#Region "PollutionGeo"

    ''' <summary>
    ''' Each nonzero level grows by 1 per call up to a cap of 255. A level at or below 0 is held at
    ''' 0, so a cleared Dst does not return within the stage. Example: a level of 200 reaches 255
    ''' after 55 calls, which is 220 ticks with NumClockInt 4.
    ''' </summary>
    Public Sub PollutionGoes()
        Dim myRow As Integer
        Dim myPolx As Integer
        For myRow = 1 To 12
            Select Case Me.myGame.Getit(myRow, 2)
                Case Is > 254
                    myPolx = 255
                Case Is > 0
                    myPolx = Me.myGame.Getit(myRow, 2) + 1
                Case Is <= 0
                    myPolx = 0
                    GeoSaru()
            End Select
            Me.myGame.Setit(myPolx, myRow, 2)
        Next myRow
    End Sub
#End Region
#Region "Monster_Move"
    ''' <summary>
    ''' A monster appears only when its level is exactly 255. It stays alive while the level falls
    ''' anywhere from 254 to 1, until MonAway sees 0.
    ''' </summary>
    Public Sub MonAlive()
        If Me.myGame.Getit(1, 2) = 255 Then
            Me.LblMonster1.Visible = True
            Me.myGame.Setit(1, 1, 7)
        End If
        If Me.myGame.Getit(2, 2) = 255 Then
            Me.LblMonster2.Visible = True
            Me.myGame.Setit(1, 2, 7)
        End If
        If Me.myGame.Getit(3, 2) = 255 Then
            Me.LblMonster3.Visible = True
            Me.myGame.Setit(1, 3, 7)
        End If
        If Me.myGame.Getit(4, 2) = 255 Then
            Me.LblMonster4.Visible = True
            Me.myGame.Setit(1, 4, 7)
        End If
        If Me.myGame.Getit(5, 2) = 255 Then
            Me.LblMonster5.Visible = True
            Me.myGame.Setit(1, 5, 7)
        End If
        If Me.myGame.Getit(6, 2) = 255 Then
            Me.LblMonster6.Visible = True
            Me.myGame.Setit(1, 6, 7)
        End If
        If Me.myGame.Getit(7, 2) = 255 Then
            Me.LblMonster7.Visible = True
            Me.myGame.Setit(1, 7, 7)
        End If
        If Me.myGame.Getit(8, 2) = 255 Then
            Me.LblMonster8.Visible = True
            Me.myGame.Setit(1, 8, 7)
        End If
        If Me.myGame.Getit(9, 2) = 255 Then
            Me.LblMonster9.Visible = True
            Me.myGame.Setit(1, 9, 7)
        End If
        If Me.myGame.Getit(10, 2) = 255 Then
            Me.LblMonster10.Visible = True
            Me.myGame.Setit(1, 10, 7)
        End If
        If Me.myGame.Getit(11, 2) = 255 Then
            Me.LblMonster11.Visible = True
            Me.myGame.Setit(1, 11, 7)
        End If
        If Me.myGame.Getit(12, 2) = 255 Then
            Me.LblMonster12.Visible = True
            Me.myGame.Setit(1, 12, 7)
        End If
    End Sub

    ''' <summary>
    ''' Hides the monster and clears its alive flag once its Dst's level is 0; its position columns
    ''' are left as they are.
    ''' </summary>
    Public Sub MonAway()
        If Me.myGame.Getit(1, 2) = 0 Then
            Me.LblMonster1.Visible = False
            Me.myGame.Setit(0, 1, 7)
        End If
        If Me.myGame.Getit(2, 2) = 0 Then
            Me.LblMonster2.Visible = False
            Me.myGame.Setit(0, 2, 7)
        End If
        If Me.myGame.Getit(3, 2) = 0 Then
            Me.LblMonster3.Visible = False
            Me.myGame.Setit(0, 3, 7)
        End If
        If Me.myGame.Getit(4, 2) = 0 Then
            Me.LblMonster4.Visible = False
            Me.myGame.Setit(0, 4, 7)
        End If
        If Me.myGame.Getit(5, 2) = 0 Then
            Me.LblMonster5.Visible = False
            Me.myGame.Setit(0, 5, 7)
        End If
        If Me.myGame.Getit(6, 2) = 0 Then
            Me.LblMonster6.Visible = False
            Me.myGame.Setit(0, 6, 7)
        End If
        If Me.myGame.Getit(7, 2) = 0 Then
            Me.LblMonster7.Visible = False
            Me.myGame.Setit(0, 7, 7)
        End If
        If Me.myGame.Getit(8, 2) = 0 Then
            Me.LblMonster8.Visible = False
            Me.myGame.Setit(0, 8, 7)
        End If
        If Me.myGame.Getit(9, 2) = 0 Then
            Me.LblMonster9.Visible = False
            Me.myGame.Setit(0, 9, 7)
        End If
        If Me.myGame.Getit(10, 2) = 0 Then
            Me.LblMonster10.Visible = False
            Me.myGame.Setit(0, 10, 7)
        End If
        If Me.myGame.Getit(11, 2) = 0 Then
            Me.LblMonster11.Visible = False
            Me.myGame.Setit(0, 11, 7)
        End If
        If Me.myGame.Getit(12, 2) = 0 Then
            Me.LblMonster12.Visible = False
            Me.myGame.Setit(0, 12, 7)
        End If
    End Sub

    ''' <summary>
    ''' Runs every tick after the moves, including for hidden monsters, whose positions stay fixed.
    ''' </summary>
    Public Sub MonGeo()
        Me.LblMonster1.Location = New System.Drawing.Point(Me.myGame.Getit(1, 3), Me.myGame.Getit(1, 4))
        Me.LblMonster2.Location = New System.Drawing.Point(Me.myGame.Getit(2, 3), Me.myGame.Getit(2, 4))
        Me.LblMonster3.Location = New System.Drawing.Point(Me.myGame.Getit(3, 3), Me.myGame.Getit(3, 4))
        Me.LblMonster4.Location = New System.Drawing.Point(Me.myGame.Getit(4, 3), Me.myGame.Getit(4, 4))
        Me.LblMonster5.Location = New System.Drawing.Point(Me.myGame.Getit(5, 3), Me.myGame.Getit(5, 4))
        Me.LblMonster6.Location = New System.Drawing.Point(Me.myGame.Getit(6, 3), Me.myGame.Getit(6, 4))
        Me.LblMonster7.Location = New System.Drawing.Point(Me.myGame.Getit(7, 3), Me.myGame.Getit(7, 4))
        Me.LblMonster8.Location = New System.Drawing.Point(Me.myGame.Getit(8, 3), Me.myGame.Getit(8, 4))
        Me.LblMonster9.Location = New System.Drawing.Point(Me.myGame.Getit(9, 3), Me.myGame.Getit(9, 4))
        Me.LblMonster10.Location = New System.Drawing.Point(Me.myGame.Getit(10, 3), Me.myGame.Getit(10, 4))
        Me.LblMonster11.Location = New System.Drawing.Point(Me.myGame.Getit(11, 3), Me.myGame.Getit(11, 4))
        Me.LblMonster12.Location = New System.Drawing.Point(Me.myGame.Getit(12, 3), Me.myGame.Getit(12, 4))
    End Sub

    ''' <summary>
    ''' Uses the Dst level as the monster's alpha, with the same split between rows 1 to 9 and rows
    ''' 10 to 12 as ShowDsts.
    ''' </summary>
    Public Sub ShowMon()
        Me.LblMonster1.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(1, 2), 192, 0, 0)
        Me.LblMonster2.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(2, 2), 192, 0, 0)
        Me.LblMonster3.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(3, 2), 192, 0, 0)
        Me.LblMonster4.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(4, 2), 192, 0, 0)
        Me.LblMonster5.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(5, 2), 192, 0, 0)
        Me.LblMonster6.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(6, 2), 192, 0, 0)
        Me.LblMonster7.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(7, 2), 192, 0, 0)
        Me.LblMonster8.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(8, 2), 192, 0, 0)
        Me.LblMonster9.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(9, 2), 192, 0, 0)
        Me.LblMonster10.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(10, 2), 255, 221, 0)
        Me.LblMonster11.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(11, 2), 255, 221, 0)
        Me.LblMonster12.BackColor = System.Drawing.Color.FromArgb(Me.myGame.Getit(12, 2), 255, 221, 0)
    End Sub

#Region "Monster Move"
    ''' <summary>
    ''' Int(Rnd()*1.02) is 1 only when Rnd() is at least 1/1.02, about 0.980. A new direction from 1
    ''' to 4 is therefore drawn on roughly 2 percent of ticks per row, and a draw equal to the
    ''' current direction changes nothing.
    ''' </summary>
    Public Sub DirMon()
        Dim myRow As Integer
        Dim myDir As Integer
        For myRow = 1 To 12
            Randomize()
            If Int(Rnd() * 1.02) = 0 Then GoTo JoinOne
            Randomize()
            myDir = Int(Rnd() * 4) + 1
            If Me.myGame.Getit(myRow, 5) = myDir Then GoTo JoinOne
            Me.myGame.Setit(myDir, myRow, 5)
JoinOne:
        Next myRow
    End Sub

    ''' <summary>
    ''' Stores the direction just stepped in column 6, so MoveMon0 can keep it while the monster is
    ''' between grid lines.
    ''' </summary>
    Public Sub UpDateMonDir(ByVal M As Integer)
        Me.myGame.Setit(Me.myGame.Getit(M, 5), M, 6)
    End Sub

    ''' <summary>
    ''' Uses the same grid-line rule as MoveSaru, read from columns 3 and 4. Column 5 starts at 0,
    ''' so a monster stands still until its first draw. A turn happens only on a multiple of 32 in
    ''' the crossing axis, and column 6 is updated only after a step in the new direction.
    ''' </summary>
    Public Sub MoveMon(ByVal M As Integer)
        Select Case Me.myGame.Getit(M, 5)
            Case 1
                If Me.myGame.Getit(M, 3) / 32 = Int(Me.myGame.Getit(M, 3) / 32) Then
                    MoveMon1(M)
                    UpDateMonDir(M)
                Else
                    MoveMon0(M)
                End If
            Case 2
                If Me.myGame.Getit(M, 4) / 32 = Int(Me.myGame.Getit(M, 4) / 32) Then
                    MoveMon2(M)
                    UpDateMonDir(M)
                Else
                    MoveMon0(M)
                End If

            Case 3
                If Me.myGame.Getit(M, 3) / 32 = Int(Me.myGame.Getit(M, 3) / 32) Then
                    MoveMon3(M)
                    UpDateMonDir(M)
                Else
                    MoveMon0(M)
                End If
            Case 4
                If Me.myGame.Getit(M, 4) / 32 = Int(Me.myGame.Getit(M, 4) / 32) Then
                    MoveMon4(M)
                    UpDateMonDir(M)
                Else
                    MoveMon0(M)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' If column 6 is still 0, no turn has happened yet, and the monster does not move this tick.
    ''' </summary>
    Public Sub MoveMon0(ByVal M As Integer)
        Select Case Me.myGame.Getit(M, 6)
            Case 1
                MoveMon1(M)
            Case 2
                MoveMon2(M)
            Case 3
                MoveMon3(M)
            Case 4
                MoveMon4(M)
        End Select
    End Sub

    ''' <summary>
    ''' Moves up by lowering column 4. Rows 10 to 12 step 2 and the others step 1; since they start
    ''' on multiples of 32, 2-pixel steps still land on grid lines. As in MoveSaru1, the clamp tests
    ''' the value before the step.
    ''' </summary>
    Public Sub MoveMon1(ByVal M As Integer)
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(M, 4)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If M < 10 Then
                    myPoly = Me.myGame.Getit(M, 4) - 1
                Else
                    myPoly = Me.myGame.Getit(M, 4) - 2
                End If

            Case Is < 0
                myPoly = 0
        End Select

        Me.myGame.Setit(myPoly, M, 4)
    End Sub

    ''' <summary>
    ''' Moves right by raising column 3, with MoveMon1's step sizes and clamping.
    ''' </summary>
    Public Sub MoveMon2(ByVal M As Integer)
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(M, 3)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If M < 10 Then
                    myPoly = Me.myGame.Getit(M, 3) + 1
                Else
                    myPoly = Me.myGame.Getit(M, 3) + 2
                End If
            Case Is < 0
                myPoly = 0
        End Select

        Me.myGame.Setit(myPoly, M, 3)
    End Sub

    ''' <summary>
    ''' Moves down by raising column 4, with MoveMon1's step sizes and clamping.
    ''' </summary>
    Public Sub MoveMon3(ByVal M As Integer)
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(M, 4)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If M < 10 Then
                    myPoly = Me.myGame.Getit(M, 4) + 1
                Else
                    myPoly = Me.myGame.Getit(M, 4) + 2
                End If
            Case Is < 0
                myPoly = 0
        End Select

        Me.myGame.Setit(myPoly, M, 4)
    End Sub

    ''' <summary>
    ''' Moves left by lowering column 3, with MoveMon1's step sizes and clamping.
    ''' </summary>
    Public Sub MoveMon4(ByVal M As Integer)
        Dim myPoly As Integer

        Select Case Me.myGame.Getit(M, 3)
            Case Is > 256
                myPoly = 256
            Case Is >= 0
                If M < 10 Then
                    myPoly = Me.myGame.Getit(M, 3) - 1
                Else
                    myPoly = Me.myGame.Getit(M, 3) - 2
                End If


            Case Is < 0
                myPoly = 0
        End Select

        Me.myGame.Setit(myPoly, M, 3)
    End Sub
#End Region

#End Region

#Region "GameLogic"
    ' Draw A Chemi and Muchi
    Public Sub DrawChemi()
        ' Both rows of five icons are recoloured on every call. NumChemCounter drives the first
        ' row and NumChemCounterB the second.
        Me.LblChem1.ForeColor = System.Drawing.Color.FromArgb(255, 192, 0, 192)
        Me.LblChem2.ForeColor = System.Drawing.Color.FromArgb(255, 192, 0, 192)
        Me.LblChem3.ForeColor = System.Drawing.Color.FromArgb(255, 192, 0, 192)
        Me.LblChem4.ForeColor = System.Drawing.Color.FromArgb(255, 192, 0, 192)
        Me.LblChem5.ForeColor = System.Drawing.Color.FromArgb(255, 192, 0, 192)

        ' A count of N hides the first N icons; for example, 2 hides icons 1 and 2 and shows 3 to
        ' 5. A count above 5 matches no case and leaves visibility unchanged.
        Select Case Me.NumChemCounter.Value
            Case 0
                Me.LblChem1.Visible = True
                Me.LblChem2.Visible = True
                Me.LblChem3.Visible = True
                Me.LblChem4.Visible = True
                Me.LblChem5.Visible = True
            Case 1
                Me.LblChem1.Visible = False
                Me.LblChem2.Visible = True
                Me.LblChem3.Visible = True
                Me.LblChem4.Visible = True
                Me.LblChem5.Visible = True
            Case 2
                Me.LblChem1.Visible = False
                Me.LblChem2.Visible = False
                Me.LblChem3.Visible = True
                Me.LblChem4.Visible = True
                Me.LblChem5.Visible = True
            Case 3
                Me.LblChem1.Visible = False
                Me.LblChem2.Visible = False
                Me.LblChem3.Visible = False
                Me.LblChem4.Visible = True
                Me.LblChem5.Visible = True
            Case 4
                Me.LblChem1.Visible = False
                Me.LblChem2.Visible = False
                Me.LblChem3.Visible = False
                Me.LblChem4.Visible = False
                Me.LblChem5.Visible = True
            Case 5
                Me.LblChem1.Visible = False
                Me.LblChem2.Visible = False
                Me.LblChem3.Visible = False
                Me.LblChem4.Visible = False
                Me.LblChem5.Visible = False
        End Select


        Me.LblChem1B.ForeColor = System.Drawing.Color.FromArgb(255, 0, 192, 0)
        Me.LblChem2B.ForeColor = System.Drawing.Color.FromArgb(255, 0, 192, 0)
        Me.LblChem3B.ForeColor = System.Drawing.Color.FromArgb(255, 0, 192, 0)
        Me.LblChem4B.ForeColor = System.Drawing.Color.FromArgb(255, 0, 192, 0)
        Me.LblChem5B.ForeColor = System.Drawing.Color.FromArgb(255, 0, 192, 0)

        ' The same rule applies to NumChemCounterB and the B icons.
        Select Case Me.NumChemCounterB.Value
            Case 0
                Me.LblChem1B.Visible = True
                Me.LblChem2B.Visible = True
                Me.LblChem3B.Visible = True
                Me.LblChem4B.Visible = True
                Me.LblChem5B.Visible = True
            Case 1
                Me.LblChem1B.Visible = False
                Me.LblChem2B.Visible = True
                Me.LblChem3B.Visible = True
                Me.LblChem4B.Visible = True
                Me.LblChem5B.Visible = True
            Case 2
                Me.LblChem1B.Visible = False
                Me.LblChem2B.Visible = False
                Me.LblChem3B.Visible = True
                Me.LblChem4B.Visible = True
                Me.LblChem5B.Visible = True
            Case 3
                Me.LblChem1B.Visible = False
                Me.LblChem2B.Visible = False
                Me.LblChem3B.Visible = False
                Me.LblChem4B.Visible = True
                Me.LblChem5B.Visible = True
            Case 4
                Me.LblChem1B.Visible = False
                Me.LblChem2B.Visible = False
                Me.LblChem3B.Visible = False
                Me.LblChem4B.Visible = False
                Me.LblChem5B.Visible = True
            Case 5
                Me.LblChem1B.Visible = False
                Me.LblChem2B.Visible = False
                Me.LblChem3B.Visible = False
                Me.LblChem4B.Visible = False
                Me.LblChem5B.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' A loss needs an exact X and Y match with a monster whose alive flag is 1; labels that only
    ''' overlap do not count.
    ''' </summary>
    Public Sub CheckGameOver()
        Dim myRow As Integer
        For myRow = 1 To 12
            If Me.myGame.Getit(myRow, 3) = Me.myGame.Getit(0, 0) And _
               Me.myGame.Getit(myRow, 4) = Me.myGame.Getit(0, 1) And _
               Me.myGame.Getit(myRow, 7) = 1 Then GameOver()
        Next myRow
    End Sub

    ''' <summary>
    ''' Stops the game steps and starts the end animation. Only BtnRetrie is left shown, and it
    ''' returns to stage 1.
    ''' </summary>
    Public Sub GameOver()
        Me.LblCongratulations.Text = "Game Is Over..."
        Me.LblCongratulations.Visible = True
        Me.NumClockSW.Value = 0
        Me.LblMessege.Text = "ざんねん…"
        Me.BtnPause.Visible = False
        Me.BtnPlay.Visible = False
        Me.BtnBegin.Visible = False
        Me.BtnRetrie.Visible = True
        Me.NumGameFin.Value = 1
    End Sub

    ''' <summary>
    ''' Sums the levels of rows 1 to 12, which is at most 12 × 255 = 3060 and well inside Integer.
    ''' Levels never go below 0, so a sum of 0 means every level is 0.
    ''' </summary>
    Public Sub CheckFinish()
        Dim myRow As Integer
        Dim myTotal As Integer
        For myRow = 1 To 12
            myTotal += Me.myGame.Getit(myRow, 2)
        Next myRow
        If myTotal = 0 Then GameFinish()
        'Game is Finished
    End Sub

    Public Sub GameFinish()
        Me.NumClockSW.Value = 0
        Dim myScore As Double
        ' The score is 120000 / NumInterval, truncated. Example: 2400 ticks give 50 and 1200 give
        ' 100, so fewer ticks mean a higher score.
        myScore = Int(1 / (Me.NumInterval.Value / 1200) * 100)
        Me.LblYourScore.Text = CStr(myScore)

        Me.LblCongratulations.Text = "Congratulations!"

        Dim myTotalCarConsumption As Decimal
        ' Each use of either Chemi counts 200 and each car tick counts 1. Example: one Chemi use
        ' and 30 car ticks give 230, the second message; no use at all gives the first.
        myTotalCarConsumption = Me.NumChemCounter.Value * 200 + Me.NumChemCounterB.Value * 200 + Me.NumCarCounter.Value
        Select Case myTotalCarConsumption
            Case Is <= 0
                Me.LblMessege.Text = "がまんしすぎ？…"

            Case Is <= 250
                Me.LblMessege.Text = "やったねっ！"
            Case Is <= 1000
                Me.LblMessege.Text = "つかいすぎに " & vbCrLf & "ちゅういっ！"
            Case Is > 1000
                Me.LblMessege.Text = "たいへん だったね…。"
        End Select

        ' Stages 1 and 2 raise NumStage and relabel BtnBegin, so the next click starts the next
        ' stage. Stage 3 leaves NumStage at 3 and hides BtnBegin.
        Select Case Me.NumStage.Value
            Case 1
                Me.LblCongratulations.Visible = True
                Me.LblScoreC1.Visible = True
                Me.LblYourScore.Visible = True
                Me.NumStage.Value = 2
                Me.BtnPlay.Visible = False
                Me.BtnPause.Visible = False
                Me.BtnBegin.Visible = True
                Me.BtnBegin.Text = "2nd Stage"
            Case 2
                Me.LblCongratulations.Visible = True
                Me.LblScoreC1.Visible = True
                Me.LblYourScore.Visible = True
                Me.NumStage.Value = 3
                Me.BtnPlay.Visible = False
                Me.BtnPause.Visible = False
                Me.BtnBegin.Visible = True
                Me.BtnBegin.Text = "3rd Stage"
            Case 3
                Me.LblCongratulations.Visible = True
                Me.LblScoreC1.Visible = True
                Me.LblYourScore.Visible = True
                Me.BtnPlay.Visible = False
                Me.BtnPause.Visible = False
                Me.BtnBegin.Visible = False
        End Select

        ' Starts the end animation in GameClock_Tick.
        Me.NumGameFin.Value = 1
    End Sub

    ''' <summary>
    ''' Treats NumInterval / 2 as tenths of a second and builds MM:SS digit by digit from fractional
    ''' parts. Example: NumInterval 1500 gives 750, so myFun is 0.125, myMin 1.25, mySec 1.5 and
    ''' myCSec 5, and the text is 01:15.
    ''' </summary>
    Public Sub ClockRun()
        Dim myTime As Double
        myTime = Me.NumInterval.Value / 2
        Dim myFun As Double = myTime / 6000
        Dim myMin As Double = (myFun - Int(myFun)) * 10
        Dim mySec As Double = (myMin - Int(myMin)) * 6
        Dim myCSec As Double = (mySec - Int(mySec)) * 10
        Me.LblClock.Text = Int(myFun) & Int(myMin) & ":" & Int(mySec) & Int(myCSec)
    End Sub

    ''' <summary>
    ''' On every third NumGameFin value, applies the logistic map x = 3.8x(1 - x) to NumClockAlfa
    ''' and uses x × 255 as the clock's alpha. For x between 0 and 1 the result is at most 0.95, so
    ''' the alpha is at most 242. Starting from 0.5, the sequence gives 0.95 (alpha 242) and then
    ''' about 0.18 (alpha 46).
    ''' </summary>
    Public Sub ClockFin()
        If Int(Me.NumGameFin.Value / 3) * 3 = Me.NumGameFin.Value Then
            Dim myAl As Double
            myAl = 3.8 * Me.NumClockAlfa.Value * (1 - Me.NumClockAlfa.Value)
            Me.NumClockAlfa.Value = myAl
            Me.LblClock.BackColor = System.Drawing.Color.FromArgb(Int(myAl * 255), 255, 221, 0)
        End If
    End Sub

    ''' <summary>
    ''' For each Dst that Saru stands on exactly with a level above 0, the Chemi buttons are
    ''' offered, Saru stops and the level drops. Without a Chemi, the level drops by 2 per tick.
    ''' NumChemi set to 1 clears it at once. NumChemiB set to 1 takes off 125 once, or clears the
    ''' level if it is below 125.
    ''' </summary>
    Public Sub CleanSaru()
        Dim myRow As Integer
        Dim myPoly As Integer
        For myRow = 1 To 12
            If (Me.myGame.Getit(myRow, 0) = Me.myGame.Getit(0, 0) And _
                Me.myGame.Getit(myRow, 1) = Me.myGame.Getit(0, 1)) And _
                Me.myGame.Getit(myRow, 2) > 0 Then
                ' By car, the offer depends on NumChemi and NumChemCounter; on foot, it depends on
                ' NumChemiB and NumChemCounterB. In both cases both buttons are shown.
                If Me.NumCarSw.Value = 1 Then
                    If (Me.NumChemi.Value = 0) And (Me.NumChemCounter.Value < 5) Then
                        Me.BtnChemi.Visible = True
                        Me.BtnChemiB.Visible = True
                    End If
                Else
                    If (Me.NumChemiB.Value = 0) And (Me.NumChemCounterB.Value < 5) Then
                        Me.BtnChemi.Visible = True
                        Me.BtnChemiB.Visible = True
                    End If

                End If
                ' Stopping keeps Saru on the Dst, so the drop repeats on the following ticks until
                ' a direction button is pressed.
                Me.NumDirNow.Value = 0

                Select Case Me.myGame.Getit(myRow, 2)
                    Case Is < 2
                        myPoly = 0
                    Case Is >= 2
                        ' NumChemi is not cleared here, so it stays armed until the next direction
                        ' button press.
                        If Me.NumChemi.Value = 1 Then
                            myPoly = 0
                        ElseIf Me.NumChemiB.Value = 1 Then
                            ' Example: level 200 becomes 75 and both Chemi flags are cleared;
                            ' level 100 is below 125 and goes straight to 0.
                            If Me.myGame.Getit(myRow, 2) - 125 >= 0 Then
                                myPoly = Me.myGame.Getit(myRow, 2) - 125
                                Me.NumChemiB.Value = 0
                                Me.NumChemi.Value = 0
                            Else
                                myPoly = 0
                            End If
                        Else
                            ' Example: with NumClockInt 4, level 100 loses 8 and regains 1 every
                            ' four ticks, so it reaches 0 after about 57 ticks.
                            myPoly = Me.myGame.Getit(myRow, 2) - 2
                        End If
                End Select
                Me.myGame.Setit(myPoly, myRow, 2)
            End If

        Next myRow
    End Sub

    ''' <summary>
    ''' Saves the current direction as NumDirFor before a button overwrites NumDirNow, so MoveSaru0
    ''' can keep going that way until Saru reaches a grid line.
    ''' </summary>
    Public Sub ChangeDirection()
        Me.NumDirFor.Value = Me.NumDirNow.Value
    End Sub

    ''' <summary>
    ''' Pressing the current direction again changes nothing. Any press disarms both Chemi flags and
    ''' hides their buttons, so an armed Chemi lasts only while Saru stays still on a Dst.
    ''' </summary>
    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        If Me.NumDirNow.Value <> 1 Then
            'Direction
            ChangeDirection()
            Me.NumDirNow.Value = 1
        End If
        'Disp chemi
        Me.BtnChemi.Visible = False
        Me.BtnChemiB.Visible = False
        Me.NumChemi.Value = 0
        Me.NumChemiB.Value = 0

    End Sub

    ''' <summary>
    ''' Same as BtnUp_Click, with direction 2.
    ''' </summary>
    Private Sub BtnRgt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRgt.Click
        If Me.NumDirNow.Value <> 2 Then
            'Direction
            ChangeDirection()
            Me.NumDirNow.Value = 2
        End If
        'Disp chemi
        Me.BtnChemi.Visible = False
        Me.BtnChemiB.Visible = False
        Me.NumChemi.Value = 0
        Me.NumChemiB.Value = 0

    End Sub

    ''' <summary>
    ''' Same as BtnUp_Click, with direction 3.
    ''' </summary>
    Private Sub BtnDwn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDwn.Click
        If Me.NumDirNow.Value <> 3 Then
            'Direction
            ChangeDirection()
            Me.NumDirNow.Value = 3
        End If
        'Disp chemi
        Me.BtnChemi.Visible = False
        Me.BtnChemiB.Visible = False
        Me.NumChemi.Value = 0
        Me.NumChemiB.Value = 0

    End Sub

    ''' <summary>
    ''' Same as BtnUp_Click, with direction 4.
    ''' </summary>
    Private Sub BtnLft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLft.Click
        If Me.NumDirNow.Value <> 4 Then
            'Direction
            ChangeDirection()
            Me.NumDirNow.Value = 4
        End If
        'Disp chemi
        Me.BtnChemi.Visible = False
        Me.BtnChemiB.Visible = False
        Me.NumChemi.Value = 0
        Me.NumChemiB.Value = 0

    End Sub

    ''' <summary>
    ''' Arms the full-clear case in CleanSaru and counts the use. The count is read by DrawChemi, by
    ''' the stage 2 and 3 setup and by the finish message.
    ''' </summary>
    Private Sub BtnChemi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChemi.Click
        Me.BtnChemi.Visible = False
        Me.BtnChemiB.Visible = False
        Me.NumChemi.Value = 1
        Me.NumChemCounter.Value += 1
        DrawChemi()
    End Sub

    ''' <summary>
    ''' Arms the 125-point case in CleanSaru. Its count affects DrawChemi and the finish message,
    ''' but not the next stage's levels.
    ''' </summary>
    Private Sub BtnChemiB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChemiB.Click
        Me.BtnChemi.Visible = False
        Me.BtnChemiB.Visible = False
        Me.NumChemiB.Value = 1
        Me.NumChemCounterB.Value += 1
        DrawChemi()
    End Sub

#Region "CarConsumption"

    ''' <summary>
    ''' The shade falls by 1 for every 8 car ticks, so 800 ticks give grey 155. From 2048 ticks the
    ''' value drops below 0, and the button is drawn black so that FromArgb stays within 0 to 255.
    ''' </summary>
    Public Sub DrawCar()
        Dim myGrey As Integer = 255 - Int(Me.NumCarCounter.Value / 8)
        If myGrey < 0 Then
            Me.BtnCar.BackColor = System.Drawing.Color.FromArgb(255, 0, 0, 0)
        Else
            Me.BtnCar.BackColor = System.Drawing.Color.FromArgb(255, myGrey, myGrey, myGrey)
        End If
    End Sub
#End Region

#End Region

#End Region

#Region "ControlButtons"

    ''' <summary>
    ''' Index 0 or below, including -1 when nothing is selected, gives 150 ms; index 1 gives 100 ms
    ''' and index 2 gives 50 ms. Any other index keeps the current interval. A shorter interval
    ''' speeds up every tick-based rule, including level growth and the clock text.
    ''' </summary>
    Private Sub CbxSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbxSpeed.SelectedIndexChanged
        Select Case Me.CbxSpeed.SelectedIndex
            Case Is <= 0
                Me.GameClock.Interval = 150
            Case Is <= 1
                Me.GameClock.Interval = 100
            Case Is <= 2
                Me.GameClock.Interval = 50
        End Select

        DrawChemi()

    End Sub

    Private Sub BtnWalk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWalk.Click
        ' Switches to walking; GeoSaru picks up the new image on the next running tick.
        ShowCarB()
        DrawChemi()
    End Sub

    Private Sub BtnCar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCar.Click
        ' Switches to the car; by car, Saru moves 2 pixels per tick and NumCarCounter grows on
        ' each running tick.
        ShowCarA()
        DrawChemi()
    End Sub

    ''' <summary>
    ''' Acts only on a change, so pressing the car button while already in car mode leaves the
    ''' images as they are.
    ''' </summary>
    Public Sub ShowCarA()
        If Me.NumCarSw.Value = 0 Then
            Me.NumCarSw.Value = 1
            Me.BtnCar.ImageIndex = 0
            Me.BtnWalk.ImageIndex = 2
        End If
    End Sub

    ''' <summary>
    ''' Acts only on a change from car to walking; the step size returns to 1 pixel on the next
    ''' move.
    ''' </summary>
    Public Sub ShowCarB()
        If Me.NumCarSw.Value = 1 Then
            Me.NumCarSw.Value = 0
            Me.BtnCar.ImageIndex = 1
            Me.BtnWalk.ImageIndex = 0
        End If
    End Sub

#End Region

End Class
