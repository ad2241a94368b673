Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.PnlControl = New System.Windows.Forms.Panel
        Me.LblMessege = New System.Windows.Forms.Label
        Me.BtnLft = New System.Windows.Forms.Button
        Me.PnlMap = New System.Windows.Forms.Panel
        Me.BtnRgt = New System.Windows.Forms.Button
        Me.BtnUp = New System.Windows.Forms.Button
        Me.BtnDwn = New System.Windows.Forms.Button
        Me.PnlPhone = New System.Windows.Forms.Panel
        Me.NumDirNow = New System.Windows.Forms.NumericUpDown
        Me.NumDirFor = New System.Windows.Forms.NumericUpDown
        Me.NumInterval = New System.Windows.Forms.NumericUpDown
        Me.LblMonster1 = New System.Windows.Forms.Label
        Me.LblOsaru = New System.Windows.Forms.Label
        Me.LblDst1 = New System.Windows.Forms.Label
        Me.LblMonster2 = New System.Windows.Forms.Label
        Me.LblMonster3 = New System.Windows.Forms.Label
        Me.LblDst2 = New System.Windows.Forms.Label
        Me.LblMonster4 = New System.Windows.Forms.Label
        Me.LblMonster5 = New System.Windows.Forms.Label
        Me.BtnChemiB = New System.Windows.Forms.Button
        Me.LblMonster6 = New System.Windows.Forms.Label
        Me.LblDst3 = New System.Windows.Forms.Label
        Me.LblMonster7 = New System.Windows.Forms.Label
        Me.LblDst4 = New System.Windows.Forms.Label
        Me.LblDst5 = New System.Windows.Forms.Label
        Me.LblDst6 = New System.Windows.Forms.Label
        Me.LblDst7 = New System.Windows.Forms.Label
        Me.LblDst8 = New System.Windows.Forms.Label
        Me.BtnWalk = New System.Windows.Forms.Button
        Me.NumChemiB = New System.Windows.Forms.NumericUpDown
        Me.NumChemCounterB = New System.Windows.Forms.NumericUpDown
        Me.LblMonster8 = New System.Windows.Forms.Label
        Me.LblYourScore = New System.Windows.Forms.Label
        Me.LblScoreC1 = New System.Windows.Forms.Label
        Me.NumClockAlfa = New System.Windows.Forms.NumericUpDown
        Me.NumGameFin = New System.Windows.Forms.NumericUpDown
        Me.LblCSpeed = New System.Windows.Forms.Label
        Me.CbxSpeed = New System.Windows.Forms.ComboBox
        Me.LblCaption = New System.Windows.Forms.Label
        Me.LblMonster12 = New System.Windows.Forms.Label
        Me.LblDst12 = New System.Windows.Forms.Label
        Me.NumCarCounter = New System.Windows.Forms.NumericUpDown
        Me.NumCarSw = New System.Windows.Forms.NumericUpDown
        Me.ImlCar = New System.Windows.Forms.ImageList(Me.components)
        Me.GrpGarrage = New System.Windows.Forms.GroupBox
        Me.BtnCar = New System.Windows.Forms.Button
        Me.LblMonster11 = New System.Windows.Forms.Label
        Me.LblDst11 = New System.Windows.Forms.Label
        Me.LblMonster10 = New System.Windows.Forms.Label
        Me.LblDst10 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ImlSaru = New System.Windows.Forms.ImageList(Me.components)
        Me.LblCongratulations = New System.Windows.Forms.Label
        Me.NumStage = New System.Windows.Forms.NumericUpDown
        Me.LblClock = New System.Windows.Forms.Label
        Me.BtnPlay = New System.Windows.Forms.Button
        Me.BtnPause = New System.Windows.Forms.Button
        Me.LblChem5 = New System.Windows.Forms.Label
        Me.LblChem5B = New System.Windows.Forms.Label
        Me.NumClockInt = New System.Windows.Forms.NumericUpDown
        Me.LblChem4B = New System.Windows.Forms.Label
        Me.NumClockSW = New System.Windows.Forms.NumericUpDown
        Me.LblChem3B = New System.Windows.Forms.Label
        Me.BtnRetrie = New System.Windows.Forms.Button
        Me.LblChem2B = New System.Windows.Forms.Label
        Me.BtnBegin = New System.Windows.Forms.Button
        Me.LblChem4 = New System.Windows.Forms.Label
        Me.LblChem1B = New System.Windows.Forms.Label
        Me.LblMonster9 = New System.Windows.Forms.Label
        Me.LblDst9 = New System.Windows.Forms.Label
        Me.NumChemCounter = New System.Windows.Forms.NumericUpDown
        Me.LblChem3 = New System.Windows.Forms.Label
        Me.BtnChemi = New System.Windows.Forms.Button
        Me.NumChemi = New System.Windows.Forms.NumericUpDown
        Me.LblChemiDama = New System.Windows.Forms.Label
        Me.LblChem2 = New System.Windows.Forms.Label
        Me.LblChem1 = New System.Windows.Forms.Label
        Me.GameClock = New System.Windows.Forms.Timer(Me.components)
        Me.PnlControl.SuspendLayout()
        Me.PnlMap.SuspendLayout()
        Me.PnlPhone.SuspendLayout()
        CType(Me.NumDirNow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumDirFor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumChemiB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumChemCounterB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumClockAlfa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGameFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCarCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCarSw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGarrage.SuspendLayout()
        CType(Me.NumStage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumClockInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumClockSW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumChemCounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumChemi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlControl
        '
        Me.PnlControl.BackColor = System.Drawing.Color.Black
        Me.PnlControl.Controls.Add(Me.LblMessege)
        Me.PnlControl.Controls.Add(Me.BtnDwn)
        Me.PnlControl.Controls.Add(Me.BtnLft)
        Me.PnlControl.Controls.Add(Me.PnlMap)
        Me.PnlControl.Controls.Add(Me.BtnRgt)
        Me.PnlControl.Controls.Add(Me.BtnUp)
        Me.PnlControl.Controls.Add(Me.PnlPhone)
        Me.PnlControl.Location = New System.Drawing.Point(0, 0)
        Me.PnlControl.Name = "PnlControl"
        Me.PnlControl.Size = New System.Drawing.Size(840, 640)
        Me.PnlControl.TabIndex = 0
        '
        'LblMessege
        '
        Me.LblMessege.BackColor = System.Drawing.Color.Lime
        Me.LblMessege.Font = New System.Drawing.Font("MS Mincho", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblMessege.Location = New System.Drawing.Point(696, 528)
        Me.LblMessege.Name = "LblMessege"
        Me.LblMessege.Size = New System.Drawing.Size(128, 88)
        Me.LblMessege.TabIndex = 118
        Me.LblMessege.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnLft
        '
        Me.BtnLft.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnLft.Location = New System.Drawing.Point(576, 520)
        Me.BtnLft.Name = "BtnLft"
        Me.BtnLft.Size = New System.Drawing.Size(112, 104)
        Me.BtnLft.TabIndex = 7
        Me.BtnLft.Text = "←"
        Me.BtnLft.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlMap
        '
        Me.PnlMap.BackColor = System.Drawing.Color.Black
        Me.PnlMap.BackgroundImage = CType(resources.GetObject("PnlMap.BackgroundImage"), System.Drawing.Image)
        Me.PnlMap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlMap.Controls.Add(Me.LblMonster8)
        Me.PnlMap.Controls.Add(Me.LblMonster1)
        Me.PnlMap.Controls.Add(Me.LblOsaru)
        Me.PnlMap.Controls.Add(Me.LblDst1)
        Me.PnlMap.Controls.Add(Me.LblMonster2)
        Me.PnlMap.Controls.Add(Me.LblMonster3)
        Me.PnlMap.Controls.Add(Me.LblDst2)
        Me.PnlMap.Controls.Add(Me.LblMonster4)
        Me.PnlMap.Controls.Add(Me.LblMonster5)
        Me.PnlMap.Controls.Add(Me.LblMonster6)
        Me.PnlMap.Controls.Add(Me.LblDst3)
        Me.PnlMap.Controls.Add(Me.LblMonster7)
        Me.PnlMap.Controls.Add(Me.LblDst4)
        Me.PnlMap.Controls.Add(Me.LblDst5)
        Me.PnlMap.Controls.Add(Me.LblDst6)
        Me.PnlMap.Controls.Add(Me.LblDst7)
        Me.PnlMap.Controls.Add(Me.LblDst8)
        Me.PnlMap.Controls.Add(Me.LblMonster12)
        Me.PnlMap.Controls.Add(Me.LblDst12)
        Me.PnlMap.Controls.Add(Me.LblMonster11)
        Me.PnlMap.Controls.Add(Me.LblDst11)
        Me.PnlMap.Controls.Add(Me.LblMonster10)
        Me.PnlMap.Controls.Add(Me.LblDst10)
        Me.PnlMap.Controls.Add(Me.LblMonster9)
        Me.PnlMap.Controls.Add(Me.LblDst9)
        Me.PnlMap.Controls.Add(Me.LblCongratulations)
        Me.PnlMap.Location = New System.Drawing.Point(7, 0)
        Me.PnlMap.Name = "PnlMap"
        Me.PnlMap.Size = New System.Drawing.Size(411, 397)
        Me.PnlMap.TabIndex = 13
        '
        'BtnRgt
        '
        Me.BtnRgt.Location = New System.Drawing.Point(688, 520)
        Me.BtnRgt.Name = "BtnRgt"
        Me.BtnRgt.Size = New System.Drawing.Size(112, 104)
        Me.BtnRgt.TabIndex = 9
        Me.BtnRgt.Text = "→"
        '
        'BtnUp
        '
        Me.BtnUp.Location = New System.Drawing.Point(632, 464)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(64, 56)
        Me.BtnUp.TabIndex = 8
        Me.BtnUp.Text = "↑"
        '
        'BtnDwn
        '
        Me.BtnDwn.Location = New System.Drawing.Point(632, 528)
        Me.BtnDwn.Name = "BtnDwn"
        Me.BtnDwn.Size = New System.Drawing.Size(64, 48)
        Me.BtnDwn.TabIndex = 10
        Me.BtnDwn.Text = "↓"
        '
        'PnlPhone
        '
        Me.PnlPhone.BackColor = System.Drawing.Color.Gray
        Me.PnlPhone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlPhone.Controls.Add(Me.NumDirNow)
        Me.PnlPhone.Controls.Add(Me.NumDirFor)
        Me.PnlPhone.Controls.Add(Me.NumInterval)
        Me.PnlPhone.Location = New System.Drawing.Point(0, 584)
        Me.PnlPhone.Name = "PnlPhone"
        Me.PnlPhone.Size = New System.Drawing.Size(840, 56)
        Me.PnlPhone.TabIndex = 6
        '
        'NumDirNow
        '
        Me.NumDirNow.Enabled = False
        Me.NumDirNow.Location = New System.Drawing.Point(8, 24)
        Me.NumDirNow.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumDirNow.Name = "NumDirNow"
        Me.NumDirNow.Size = New System.Drawing.Size(120, 20)
        Me.NumDirNow.TabIndex = 11
        '
        'NumDirFor
        '
        Me.NumDirFor.Enabled = False
        Me.NumDirFor.Location = New System.Drawing.Point(8, 0)
        Me.NumDirFor.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumDirFor.Name = "NumDirFor"
        Me.NumDirFor.Size = New System.Drawing.Size(120, 20)
        Me.NumDirFor.TabIndex = 12
        '
        'NumInterval
        '
        Me.NumInterval.Enabled = False
        Me.NumInterval.Location = New System.Drawing.Point(8, 48)
        Me.NumInterval.Maximum = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.NumInterval.Name = "NumInterval"
        Me.NumInterval.Size = New System.Drawing.Size(120, 20)
        Me.NumInterval.TabIndex = 13
        '
        'LblMonster1
        '
        Me.LblMonster1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster1.Enabled = False
        Me.LblMonster1.Location = New System.Drawing.Point(32, 64)
        Me.LblMonster1.Name = "LblMonster1"
        Me.LblMonster1.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster1.TabIndex = 34
        Me.LblMonster1.Visible = False
        '
        'LblOsaru
        '
        Me.LblOsaru.ImageIndex = 0
        Me.LblOsaru.ImageList = Me.ImlSaru
        Me.LblOsaru.Location = New System.Drawing.Point(32, 32)
        Me.LblOsaru.Name = "LblOsaru"
        Me.LblOsaru.Size = New System.Drawing.Size(32, 32)
        Me.LblOsaru.TabIndex = 0
        Me.LblOsaru.Visible = False
        '
        'LblDst1
        '
        Me.LblDst1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst1.Location = New System.Drawing.Point(32, 96)
        Me.LblDst1.Name = "LblDst1"
        Me.LblDst1.Size = New System.Drawing.Size(32, 32)
        Me.LblDst1.TabIndex = 23
        Me.LblDst1.Visible = False
        '
        'LblMonster2
        '
        Me.LblMonster2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster2.Enabled = False
        Me.LblMonster2.Location = New System.Drawing.Point(32, 128)
        Me.LblMonster2.Name = "LblMonster2"
        Me.LblMonster2.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster2.TabIndex = 33
        Me.LblMonster2.Visible = False
        '
        'LblMonster3
        '
        Me.LblMonster3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster3.Enabled = False
        Me.LblMonster3.Location = New System.Drawing.Point(32, 160)
        Me.LblMonster3.Name = "LblMonster3"
        Me.LblMonster3.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster3.TabIndex = 32
        Me.LblMonster3.Visible = False
        '
        'LblDst2
        '
        Me.LblDst2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst2.Location = New System.Drawing.Point(32, 192)
        Me.LblDst2.Name = "LblDst2"
        Me.LblDst2.Size = New System.Drawing.Size(32, 32)
        Me.LblDst2.TabIndex = 24
        Me.LblDst2.Visible = False
        '
        'LblMonster4
        '
        Me.LblMonster4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster4.Enabled = False
        Me.LblMonster4.Location = New System.Drawing.Point(32, 224)
        Me.LblMonster4.Name = "LblMonster4"
        Me.LblMonster4.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster4.TabIndex = 31
        Me.LblMonster4.Visible = False
        '
        'LblMonster5
        '
        Me.LblMonster5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster5.Enabled = False
        Me.LblMonster5.Location = New System.Drawing.Point(32, 256)
        Me.LblMonster5.Name = "LblMonster5"
        Me.LblMonster5.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster5.TabIndex = 30
        Me.LblMonster5.Visible = False
        '
        'BtnChemiB
        '
        Me.BtnChemiB.Location = New System.Drawing.Point(554, 471)
        Me.BtnChemiB.Name = "BtnChemiB"
        Me.BtnChemiB.Size = New System.Drawing.Size(24, 24)
        Me.BtnChemiB.TabIndex = 126
        '
        'LblMonster6
        '
        Me.LblMonster6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster6.Enabled = False
        Me.LblMonster6.Location = New System.Drawing.Point(32, 288)
        Me.LblMonster6.Name = "LblMonster6"
        Me.LblMonster6.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster6.TabIndex = 29
        Me.LblMonster6.Visible = False
        '
        'LblDst3
        '
        Me.LblDst3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst3.Location = New System.Drawing.Point(32, 320)
        Me.LblDst3.Name = "LblDst3"
        Me.LblDst3.Size = New System.Drawing.Size(32, 32)
        Me.LblDst3.TabIndex = 28
        Me.LblDst3.Visible = False
        '
        'LblMonster7
        '
        Me.LblMonster7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster7.Enabled = False
        Me.LblMonster7.Location = New System.Drawing.Point(176, 32)
        Me.LblMonster7.Name = "LblMonster7"
        Me.LblMonster7.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster7.TabIndex = 28
        Me.LblMonster7.Visible = False
        '
        'LblDst4
        '
        Me.LblDst4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst4.Location = New System.Drawing.Point(128, 0)
        Me.LblDst4.Name = "LblDst4"
        Me.LblDst4.Size = New System.Drawing.Size(32, 32)
        Me.LblDst4.TabIndex = 25
        Me.LblDst4.Visible = False
        '
        'LblDst5
        '
        Me.LblDst5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst5.Location = New System.Drawing.Point(32, 64)
        Me.LblDst5.Name = "LblDst5"
        Me.LblDst5.Size = New System.Drawing.Size(32, 32)
        Me.LblDst5.TabIndex = 26
        Me.LblDst5.Visible = False
        '
        'LblDst6
        '
        Me.LblDst6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst6.Location = New System.Drawing.Point(160, 0)
        Me.LblDst6.Name = "LblDst6"
        Me.LblDst6.Size = New System.Drawing.Size(32, 32)
        Me.LblDst6.TabIndex = 27
        Me.LblDst6.Visible = False
        '
        'LblDst7
        '
        Me.LblDst7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst7.Location = New System.Drawing.Point(128, 64)
        Me.LblDst7.Name = "LblDst7"
        Me.LblDst7.Size = New System.Drawing.Size(32, 32)
        Me.LblDst7.TabIndex = 22
        Me.LblDst7.Visible = False
        '
        'LblDst8
        '
        Me.LblDst8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst8.Location = New System.Drawing.Point(160, 64)
        Me.LblDst8.Name = "LblDst8"
        Me.LblDst8.Size = New System.Drawing.Size(32, 32)
        Me.LblDst8.TabIndex = 29
        Me.LblDst8.Visible = False
        '
        'BtnWalk
        '
        Me.BtnWalk.ImageIndex = 1
        Me.BtnWalk.ImageList = Me.ImlCar
        Me.BtnWalk.Location = New System.Drawing.Point(80, 0)
        Me.BtnWalk.Name = "BtnWalk"
        Me.BtnWalk.Size = New System.Drawing.Size(72, 48)
        Me.BtnWalk.TabIndex = 2
        '
        'NumChemiB
        '
        Me.NumChemiB.Enabled = False
        Me.NumChemiB.Location = New System.Drawing.Point(48, 40)
        Me.NumChemiB.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumChemiB.Name = "NumChemiB"
        Me.NumChemiB.Size = New System.Drawing.Size(40, 20)
        Me.NumChemiB.TabIndex = 121
        '
        'NumChemCounterB
        '
        Me.NumChemCounterB.Enabled = False
        Me.NumChemCounterB.Location = New System.Drawing.Point(0, 40)
        Me.NumChemCounterB.Maximum = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.NumChemCounterB.Name = "NumChemCounterB"
        Me.NumChemCounterB.Size = New System.Drawing.Size(48, 20)
        Me.NumChemCounterB.TabIndex = 120
        '
        'LblMonster8
        '
        Me.LblMonster8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster8.Enabled = False
        Me.LblMonster8.Location = New System.Drawing.Point(32, 160)
        Me.LblMonster8.Name = "LblMonster8"
        Me.LblMonster8.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster8.TabIndex = 129
        Me.LblMonster8.Visible = False
        '
        'LblYourScore
        '
        Me.LblYourScore.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.LblYourScore.Font = New System.Drawing.Font("MS Mincho", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblYourScore.Location = New System.Drawing.Point(136, 128)
        Me.LblYourScore.Name = "LblYourScore"
        Me.LblYourScore.Size = New System.Drawing.Size(104, 32)
        Me.LblYourScore.TabIndex = 131
        Me.LblYourScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblYourScore.Visible = False
        '
        'LblScoreC1
        '
        Me.LblScoreC1.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.LblScoreC1.Font = New System.Drawing.Font("MS Mincho", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblScoreC1.Location = New System.Drawing.Point(80, 128)
        Me.LblScoreC1.Name = "LblScoreC1"
        Me.LblScoreC1.Size = New System.Drawing.Size(56, 32)
        Me.LblScoreC1.TabIndex = 130
        Me.LblScoreC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblScoreC1.Visible = False
        '
        'NumClockAlfa
        '
        Me.NumClockAlfa.Location = New System.Drawing.Point(0, 0)
        Me.NumClockAlfa.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumClockAlfa.Name = "NumClockAlfa"
        Me.NumClockAlfa.Size = New System.Drawing.Size(24, 20)
        Me.NumClockAlfa.TabIndex = 132
        Me.NumClockAlfa.Visible = False
        '
        'NumGameFin
        '
        Me.NumGameFin.Location = New System.Drawing.Point(0, 384)
        Me.NumGameFin.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.NumGameFin.Name = "NumGameFin"
        Me.NumGameFin.Size = New System.Drawing.Size(48, 20)
        Me.NumGameFin.TabIndex = 133
        Me.NumGameFin.Visible = False
        '
        'LblCSpeed
        '
        Me.LblCSpeed.Location = New System.Drawing.Point(528, 520)
        Me.LblCSpeed.Name = "LblCSpeed"
        Me.LblCSpeed.Size = New System.Drawing.Size(40, 16)
        Me.LblCSpeed.TabIndex = 134
        Me.LblCSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CbxSpeed
        '
        Me.CbxSpeed.Items.AddRange(New Object() {"DemoSpeed", "ModerateSpeed", "MaxSpeed"})
        Me.CbxSpeed.Location = New System.Drawing.Point(424, 520)
        Me.CbxSpeed.Name = "CbxSpeed"
        Me.CbxSpeed.Size = New System.Drawing.Size(144, 21)
        Me.CbxSpeed.TabIndex = 135
        Me.CbxSpeed.Text = "Select Speed"
        '
        'LblCaption
        '
        Me.LblCaption.Location = New System.Drawing.Point(16, 8)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(384, 40)
        Me.LblCaption.TabIndex = 0
        '
        'LblMonster12
        '
        Me.LblMonster12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster12.Enabled = False
        Me.LblMonster12.Location = New System.Drawing.Point(176, 288)
        Me.LblMonster12.Name = "LblMonster12"
        Me.LblMonster12.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster12.TabIndex = 38
        Me.LblMonster12.Visible = False
        '
        'LblDst12
        '
        Me.LblDst12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst12.Location = New System.Drawing.Point(160, 320)
        Me.LblDst12.Name = "LblDst12"
        Me.LblDst12.Size = New System.Drawing.Size(32, 32)
        Me.LblDst12.TabIndex = 24
        Me.LblDst12.Visible = False
        '
        'NumCarCounter
        '
        Me.NumCarCounter.Enabled = False
        Me.NumCarCounter.Maximum = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.NumCarCounter.Name = "NumCarCounter"
        Me.NumCarCounter.Size = New System.Drawing.Size(48, 20)
        Me.NumCarCounter.TabIndex = 119
        '
        'NumCarSw
        '
        Me.NumCarSw.Enabled = False
        Me.NumCarSw.Location = New System.Drawing.Point(24, 0)
        Me.NumCarSw.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCarSw.Name = "NumCarSw"
        Me.NumCarSw.Size = New System.Drawing.Size(24, 20)
        Me.NumCarSw.TabIndex = 136
        '
        'ImlCar
        '
        Me.ImlCar.ImageStream = CType(resources.GetObject("ImlCar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlCar.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlCar.Images.SetKeyName(0, "")
        Me.ImlCar.Images.SetKeyName(1, "")
        Me.ImlCar.Images.SetKeyName(2, "")
        '
        'GrpGarrage
        '
        Me.GrpGarrage.BackColor = System.Drawing.Color.Transparent
        Me.GrpGarrage.Controls.Add(Me.BtnCar)
        Me.GrpGarrage.Controls.Add(Me.BtnWalk)
        Me.GrpGarrage.Location = New System.Drawing.Point(424, 40)
        Me.GrpGarrage.Name = "GrpGarrage"
        Me.GrpGarrage.Size = New System.Drawing.Size(152, 48)
        Me.GrpGarrage.TabIndex = 140
        Me.GrpGarrage.TabStop = False
        '
        'BtnCar
        '
        Me.BtnCar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnCar.ImageIndex = 1
        Me.BtnCar.ImageList = Me.ImlCar
        Me.BtnCar.Location = New System.Drawing.Point(0, 0)
        Me.BtnCar.Name = "BtnCar"
        Me.BtnCar.Size = New System.Drawing.Size(72, 48)
        Me.BtnCar.TabIndex = 3
        '
        'LblMonster11
        '
        Me.LblMonster11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster11.Enabled = False
        Me.LblMonster11.Location = New System.Drawing.Point(176, 256)
        Me.LblMonster11.Name = "LblMonster11"
        Me.LblMonster11.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster11.TabIndex = 37
        Me.LblMonster11.Visible = False
        '
        'LblDst11
        '
        Me.LblDst11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst11.Location = New System.Drawing.Point(128, 320)
        Me.LblDst11.Name = "LblDst11"
        Me.LblDst11.Size = New System.Drawing.Size(32, 32)
        Me.LblDst11.TabIndex = 33
        Me.LblDst11.Visible = False
        '
        'LblMonster10
        '
        Me.LblMonster10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster10.Enabled = False
        Me.LblMonster10.Location = New System.Drawing.Point(176, 224)
        Me.LblMonster10.Name = "LblMonster10"
        Me.LblMonster10.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster10.TabIndex = 36
        Me.LblMonster10.Visible = False
        '
        'LblDst10
        '
        Me.LblDst10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst10.Location = New System.Drawing.Point(160, 288)
        Me.LblDst10.Name = "LblDst10"
        Me.LblDst10.Size = New System.Drawing.Size(32, 32)
        Me.LblDst10.TabIndex = 32
        Me.LblDst10.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(424, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 152)
        Me.Panel1.TabIndex = 141
        '
        'ImlSaru
        '
        Me.ImlSaru.ImageStream = CType(resources.GetObject("ImlSaru.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlSaru.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlSaru.Images.SetKeyName(0, "")
        Me.ImlSaru.Images.SetKeyName(1, "")
        '
        'LblCongratulations
        '
        Me.LblCongratulations.AutoSize = True
        Me.LblCongratulations.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.LblCongratulations.Font = New System.Drawing.Font("MS Mincho", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblCongratulations.Location = New System.Drawing.Point(56, 104)
        Me.LblCongratulations.Name = "LblCongratulations"
        Me.LblCongratulations.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCongratulations.Size = New System.Drawing.Size(182, 24)
        Me.LblCongratulations.TabIndex = 154
        Me.LblCongratulations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCongratulations.Visible = False
        '
        'NumStage
        '
        Me.NumStage.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.NumStage.Enabled = False
        Me.NumStage.Font = New System.Drawing.Font("MS Reference Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumStage.Location = New System.Drawing.Point(88, 88)
        Me.NumStage.Name = "NumStage"
        Me.NumStage.Size = New System.Drawing.Size(72, 48)
        Me.NumStage.TabIndex = 153
        '
        'LblClock
        '
        Me.LblClock.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblClock.Font = New System.Drawing.Font("MS Reference Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblClock.Location = New System.Drawing.Point(496, 40)
        Me.LblClock.Name = "LblClock"
        Me.LblClock.Size = New System.Drawing.Size(88, 48)
        Me.LblClock.TabIndex = 152
        Me.LblClock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnPlay
        '
        Me.BtnPlay.Enabled = False
        Me.BtnPlay.Location = New System.Drawing.Point(736, 40)
        Me.BtnPlay.Name = "BtnPlay"
        Me.BtnPlay.Size = New System.Drawing.Size(88, 48)
        Me.BtnPlay.TabIndex = 148
        Me.BtnPlay.Text = "PLAY"
        Me.BtnPlay.Visible = False
        '
        'BtnPause
        '
        Me.BtnPause.Enabled = False
        Me.BtnPause.Location = New System.Drawing.Point(640, 40)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(88, 48)
        Me.BtnPause.TabIndex = 147
        Me.BtnPause.Text = "PAUSE"
        Me.BtnPause.Visible = False
        '
        'LblChem5
        '
        Me.LblChem5.ForeColor = System.Drawing.Color.Black
        Me.LblChem5.Location = New System.Drawing.Point(32, 320)
        Me.LblChem5.Name = "LblChem5"
        Me.LblChem5.Size = New System.Drawing.Size(32, 32)
        Me.LblChem5.TabIndex = 150
        Me.LblChem5.Text = "C"
        '
        'LblChem5B
        '
        Me.LblChem5B.ForeColor = System.Drawing.Color.Black
        Me.LblChem5B.Location = New System.Drawing.Point(128, 320)
        Me.LblChem5B.Name = "LblChem5B"
        Me.LblChem5B.Size = New System.Drawing.Size(32, 32)
        Me.LblChem5B.TabIndex = 151
        Me.LblChem5B.Text = "M"
        '
        'NumClockInt
        '
        Me.NumClockInt.BackColor = System.Drawing.Color.Black
        Me.NumClockInt.DecimalPlaces = 3
        Me.NumClockInt.ForeColor = System.Drawing.Color.Black
        Me.NumClockInt.Location = New System.Drawing.Point(328, 576)
        Me.NumClockInt.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumClockInt.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumClockInt.Name = "NumClockInt"
        Me.NumClockInt.Size = New System.Drawing.Size(72, 23)
        Me.NumClockInt.TabIndex = 149
        Me.NumClockInt.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        '
        'LblChem4B
        '
        Me.LblChem4B.ForeColor = System.Drawing.Color.Black
        Me.LblChem4B.Location = New System.Drawing.Point(128, 288)
        Me.LblChem4B.Name = "LblChem4B"
        Me.LblChem4B.Size = New System.Drawing.Size(32, 32)
        Me.LblChem4B.TabIndex = 149
        Me.LblChem4B.Text = "M"
        '
        'NumClockSW
        '
        Me.NumClockSW.BackColor = System.Drawing.Color.Black
        Me.NumClockSW.DecimalPlaces = 1
        Me.NumClockSW.ForeColor = System.Drawing.Color.Black
        Me.NumClockSW.Location = New System.Drawing.Point(264, 576)
        Me.NumClockSW.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumClockSW.Name = "NumClockSW"
        Me.NumClockSW.Size = New System.Drawing.Size(48, 23)
        Me.NumClockSW.TabIndex = 148
        '
        'LblChem3B
        '
        Me.LblChem3B.Font = New System.Drawing.Font("MS Reference Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblChem3B.ForeColor = System.Drawing.Color.Black
        Me.LblChem3B.Location = New System.Drawing.Point(128, 256)
        Me.LblChem3B.Name = "LblChem3B"
        Me.LblChem3B.Size = New System.Drawing.Size(32, 32)
        Me.LblChem3B.TabIndex = 148
        Me.LblChem3B.Text = "M"
        '
        'BtnRetrie
        '
        Me.BtnRetrie.Enabled = False
        Me.BtnRetrie.Location = New System.Drawing.Point(736, 40)
        Me.BtnRetrie.Name = "BtnRetrie"
        Me.BtnRetrie.Size = New System.Drawing.Size(88, 48)
        Me.BtnRetrie.TabIndex = 146
        Me.BtnRetrie.Text = "RETRY"
        '
        'LblChem2B
        '
        Me.LblChem2B.Font = New System.Drawing.Font("MS Reference Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblChem2B.ForeColor = System.Drawing.Color.Black
        Me.LblChem2B.Location = New System.Drawing.Point(128, 224)
        Me.LblChem2B.Name = "LblChem2B"
        Me.LblChem2B.Size = New System.Drawing.Size(32, 32)
        Me.LblChem2B.TabIndex = 147
        Me.LblChem2B.Text = "M"
        '
        'BtnBegin
        '
        Me.BtnBegin.Location = New System.Drawing.Point(640, 40)
        Me.BtnBegin.Name = "BtnBegin"
        Me.BtnBegin.Size = New System.Drawing.Size(88, 48)
        Me.BtnBegin.TabIndex = 145
        Me.BtnBegin.Text = "Begin"
        '
        'LblChem4
        '
        Me.LblChem4.ForeColor = System.Drawing.Color.Black
        Me.LblChem4.Location = New System.Drawing.Point(32, 288)
        Me.LblChem4.Name = "LblChem4"
        Me.LblChem4.Size = New System.Drawing.Size(32, 32)
        Me.LblChem4.TabIndex = 143
        Me.LblChem4.Text = "C"
        '
        'LblChem1B
        '
        Me.LblChem1B.Font = New System.Drawing.Font("MS Reference Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblChem1B.ForeColor = System.Drawing.Color.Black
        Me.LblChem1B.Location = New System.Drawing.Point(128, 192)
        Me.LblChem1B.Name = "LblChem1B"
        Me.LblChem1B.Size = New System.Drawing.Size(32, 32)
        Me.LblChem1B.TabIndex = 146
        Me.LblChem1B.Text = "M"
        '
        'LblMonster9
        '
        Me.LblMonster9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblMonster9.Enabled = False
        Me.LblMonster9.Location = New System.Drawing.Point(176, 192)
        Me.LblMonster9.Name = "LblMonster9"
        Me.LblMonster9.Size = New System.Drawing.Size(32, 32)
        Me.LblMonster9.TabIndex = 35
        Me.LblMonster9.Visible = False
        '
        'LblDst9
        '
        Me.LblDst9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDst9.Location = New System.Drawing.Point(160, 256)
        Me.LblDst9.Name = "LblDst9"
        Me.LblDst9.Size = New System.Drawing.Size(32, 32)
        Me.LblDst9.TabIndex = 31
        Me.LblDst9.Visible = False
        '
        'NumChemCounter
        '
        Me.NumChemCounter.Enabled = False
        Me.NumChemCounter.Location = New System.Drawing.Point(0, 0)
        Me.NumChemCounter.Maximum = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.NumChemCounter.Name = "NumChemCounter"
        Me.NumChemCounter.Size = New System.Drawing.Size(48, 20)
        Me.NumChemCounter.TabIndex = 118
        '
        'LblChem3
        '
        Me.LblChem3.ForeColor = System.Drawing.Color.Black
        Me.LblChem3.Location = New System.Drawing.Point(32, 256)
        Me.LblChem3.Name = "LblChem3"
        Me.LblChem3.Size = New System.Drawing.Size(32, 32)
        Me.LblChem3.TabIndex = 141
        Me.LblChem3.Text = "C"
        '
        'BtnChemi
        '
        Me.BtnChemi.Location = New System.Drawing.Point(536, 471)
        Me.BtnChemi.Name = "BtnChemi"
        Me.BtnChemi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnChemi.Size = New System.Drawing.Size(24, 24)
        Me.BtnChemi.TabIndex = 125
        '
        'NumChemi
        '
        Me.NumChemi.Enabled = False
        Me.NumChemi.Location = New System.Drawing.Point(48, 0)
        Me.NumChemi.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumChemi.Name = "NumChemi"
        Me.NumChemi.Size = New System.Drawing.Size(40, 20)
        Me.NumChemi.TabIndex = 116
        '
        'LblChemiDama
        '
        Me.LblChemiDama.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblChemiDama.Location = New System.Drawing.Point(0, 0)
        Me.LblChemiDama.Name = "LblChemiDama"
        Me.LblChemiDama.Size = New System.Drawing.Size(80, 16)
        Me.LblChemiDama.TabIndex = 142
        '
        'LblChem2
        '
        Me.LblChem2.ForeColor = System.Drawing.Color.Black
        Me.LblChem2.Location = New System.Drawing.Point(32, 224)
        Me.LblChem2.Name = "LblChem2"
        Me.LblChem2.Size = New System.Drawing.Size(32, 32)
        Me.LblChem2.TabIndex = 140
        Me.LblChem2.Text = "C"
        '
        'LblChem1
        '
        Me.LblChem1.ForeColor = System.Drawing.Color.Black
        Me.LblChem1.Location = New System.Drawing.Point(32, 192)
        Me.LblChem1.Name = "LblChem1"
        Me.LblChem1.Size = New System.Drawing.Size(32, 32)
        Me.LblChem1.TabIndex = 139
        Me.LblChem1.Text = "C"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(848, 638)
        Me.Controls.Add(Me.BtnChemiB)
        Me.Controls.Add(Me.NumChemiB)
        Me.Controls.Add(Me.NumChemCounterB)
        Me.Controls.Add(Me.LblScoreC1)
        Me.Controls.Add(Me.GrpGarrage)
        Me.Controls.Add(Me.CbxSpeed)
        Me.Controls.Add(Me.LblClock)
        Me.Controls.Add(Me.BtnPlay)
        Me.Controls.Add(Me.BtnPause)
        Me.Controls.Add(Me.LblChem5B)
        Me.Controls.Add(Me.NumClockInt)
        Me.Controls.Add(Me.LblChem4B)
        Me.Controls.Add(Me.NumClockSW)
        Me.Controls.Add(Me.LblChem3B)
        Me.Controls.Add(Me.BtnRetrie)
        Me.Controls.Add(Me.LblChem2B)
        Me.Controls.Add(Me.BtnBegin)
        Me.Controls.Add(Me.LblChemiDama)
        Me.Controls.Add(Me.LblChem4)
        Me.Controls.Add(Me.LblChem1B)
        Me.Controls.Add(Me.LblChem5)
        Me.Controls.Add(Me.BtnChemi)
        Me.Controls.Add(Me.NumChemi)
        Me.Controls.Add(Me.NumChemCounter)
        Me.Controls.Add(Me.LblChem3)
        Me.Controls.Add(Me.LblChem2)
        Me.Controls.Add(Me.LblChem1)
        Me.Controls.Add(Me.LblCSpeed)
        Me.Controls.Add(Me.LblYourScore)
        Me.Controls.Add(Me.PnlControl)
        Me.Controls.Add(Me.NumClockAlfa)
        Me.Controls.Add(Me.NumGameFin)
        Me.Controls.Add(Me.LblCaption)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.PnlControl.ResumeLayout(False)
        Me.PnlMap.ResumeLayout(False)
        Me.PnlPhone.ResumeLayout(False)
        CType(Me.NumDirNow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumDirFor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumChemiB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumChemCounterB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumClockAlfa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGameFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCarCounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCarSw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGarrage.ResumeLayout(False)
        CType(Me.NumStage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumClockInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumClockSW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumChemCounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumChemi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnChemiB As System.Windows.Forms.Button
    Friend WithEvents BtnWalk As System.Windows.Forms.Button
    Friend WithEvents NumChemiB As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumChemCounterB As System.Windows.Forms.NumericUpDown
    Friend WithEvents PnlMap As System.Windows.Forms.Panel
    Friend WithEvents LblOsaru As System.Windows.Forms.Label
    Friend WithEvents LblYourScore As System.Windows.Forms.Label
    Friend WithEvents LblDst1 As System.Windows.Forms.Label
    Friend WithEvents LblDst2 As System.Windows.Forms.Label
    Friend WithEvents LblDst3 As System.Windows.Forms.Label
    Friend WithEvents LblDst4 As System.Windows.Forms.Label
    Friend WithEvents LblScoreC1 As System.Windows.Forms.Label
    Friend WithEvents LblDst5 As System.Windows.Forms.Label
    Friend WithEvents LblDst6 As System.Windows.Forms.Label
    Friend WithEvents LblDst7 As System.Windows.Forms.Label
    Friend WithEvents NumClockAlfa As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblChem5B As System.Windows.Forms.Label
    Friend WithEvents LblDst8 As System.Windows.Forms.Label
    Friend WithEvents GameClock As System.Windows.Forms.Timer
    Friend WithEvents NumGameFin As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblChem4B As System.Windows.Forms.Label
    Friend WithEvents PnlControl As System.Windows.Forms.Panel
    Friend WithEvents LblMessege As System.Windows.Forms.Label
    Friend WithEvents LblCSpeed As System.Windows.Forms.Label
    Friend WithEvents LblChem3B As System.Windows.Forms.Label
    Friend WithEvents BtnLft As System.Windows.Forms.Button
    Friend WithEvents BtnRgt As System.Windows.Forms.Button
    Friend WithEvents CbxSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents LblChem2B As System.Windows.Forms.Label
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnDwn As System.Windows.Forms.Button
    Friend WithEvents LblCaption As System.Windows.Forms.Label
    Friend WithEvents LblChem1B As System.Windows.Forms.Label
    Friend WithEvents PnlPhone As System.Windows.Forms.Panel
    Friend WithEvents NumDirNow As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumDirFor As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblMonster12 As System.Windows.Forms.Label
    Friend WithEvents LblMonster1 As System.Windows.Forms.Label
    Friend WithEvents LblMonster2 As System.Windows.Forms.Label
    Friend WithEvents LblMonster3 As System.Windows.Forms.Label
    Friend WithEvents LblDst12 As System.Windows.Forms.Label
    Friend WithEvents LblMonster4 As System.Windows.Forms.Label
    Friend WithEvents LblMonster5 As System.Windows.Forms.Label
    Friend WithEvents LblMonster6 As System.Windows.Forms.Label
    Friend WithEvents NumCarCounter As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblMonster7 As System.Windows.Forms.Label
    Friend WithEvents LblMonster8 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblClock As System.Windows.Forms.Label
    Friend WithEvents NumCarSw As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblChem5 As System.Windows.Forms.Label
    Friend WithEvents LblChem4 As System.Windows.Forms.Label
    Friend WithEvents ImlCar As System.Windows.Forms.ImageList
    Friend WithEvents LblChem3 As System.Windows.Forms.Label
    Friend WithEvents LblChem2 As System.Windows.Forms.Label
    Friend WithEvents LblChem1 As System.Windows.Forms.Label
    Friend WithEvents GrpGarrage As System.Windows.Forms.GroupBox
    Friend WithEvents LblChemiDama As System.Windows.Forms.Label
    Friend WithEvents NumChemi As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnChemi As System.Windows.Forms.Button
    Friend WithEvents NumChemCounter As System.Windows.Forms.NumericUpDown
    Friend WithEvents BtnCar As System.Windows.Forms.Button
    Friend WithEvents LblDst9 As System.Windows.Forms.Label
    Friend WithEvents LblMonster9 As System.Windows.Forms.Label
    Friend WithEvents BtnBegin As System.Windows.Forms.Button
    Friend WithEvents LblMonster11 As System.Windows.Forms.Label
    Friend WithEvents BtnRetrie As System.Windows.Forms.Button
    Friend WithEvents NumClockSW As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumClockInt As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblDst11 As System.Windows.Forms.Label
    Friend WithEvents BtnPause As System.Windows.Forms.Button
    Friend WithEvents BtnPlay As System.Windows.Forms.Button
    Friend WithEvents NumStage As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblCongratulations As System.Windows.Forms.Label
    Friend WithEvents LblMonster10 As System.Windows.Forms.Label
    Friend WithEvents ImlSaru As System.Windows.Forms.ImageList
    Friend WithEvents LblDst10 As System.Windows.Forms.Label
End Class
