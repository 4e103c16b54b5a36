Partial Class frmSolnoLio
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents lstCatCount As System.Windows.Forms.ListBox
    Friend WithEvents btnCount As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilePlay As System.Windows.Forms.MenuItem
    Friend WithEvents picBrainGear As System.Windows.Forms.PictureBox
    Friend WithEvents picBoard As System.Windows.Forms.PictureBox
    Friend WithEvents grpQuestion As System.Windows.Forms.GroupBox
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents grpInstructions As System.Windows.Forms.GroupBox
    Friend WithEvents lblOne As System.Windows.Forms.Label
    Friend WithEvents lblTwo As System.Windows.Forms.Label
    Friend WithEvents lblThree As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents lblFour As System.Windows.Forms.Label
    Friend WithEvents lblFive As System.Windows.Forms.Label
    Friend WithEvents lblSix As System.Windows.Forms.Label
    Friend WithEvents mnuFileHighScores As System.Windows.Forms.MenuItem
    Friend WithEvents lnkValbeRix As System.Windows.Forms.LinkLabel
    Friend WithEvents picRob1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbrTimer As SmoothProgessBar.UserControl1
    Friend WithEvents picRob2 As System.Windows.Forms.PictureBox
    Friend WithEvents picRob3 As System.Windows.Forms.PictureBox
    Friend WithEvents tmrIntro As System.Windows.Forms.Timer
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSoundOff As System.Windows.Forms.MenuItem
    Friend WithEvents tmrOpacity As System.Windows.Forms.Timer
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileMaintenance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSoundOn As System.Windows.Forms.MenuItem
    Friend WithEvents lstQuestions As System.Windows.Forms.ListBox
    Friend WithEvents radOption1 As System.Windows.Forms.RadioButton
    Friend WithEvents radOption2 As System.Windows.Forms.RadioButton
    Friend WithEvents mnuHelpInstructions As System.Windows.Forms.MenuItem
    Friend WithEvents radOption3 As System.Windows.Forms.RadioButton
    Friend WithEvents radOption4 As System.Windows.Forms.RadioButton
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents lblScoreName As System.Windows.Forms.Label
    Friend WithEvents lblQuestionCount As System.Windows.Forms.Label
    Friend WithEvents grpRound As System.Windows.Forms.GroupBox
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents tmrQuestion As System.Windows.Forms.Timer
    Friend WithEvents lblPoints As System.Windows.Forms.Label
    Friend WithEvents tmrSkill As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuFilePlay = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuFileHighScores = New System.Windows.Forms.MenuItem
        Me.mnuFileMaintenance = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuSoundOn = New System.Windows.Forms.MenuItem
        Me.mnuSoundOff = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpInstructions = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.picBrainGear = New System.Windows.Forms.PictureBox
        Me.picBoard = New System.Windows.Forms.PictureBox
        Me.lblRound = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.lblQuestionCount = New System.Windows.Forms.Label
        Me.lblScoreName = New System.Windows.Forms.Label
        Me.lblScore = New System.Windows.Forms.Label
        Me.lblPoints = New System.Windows.Forms.Label
        Me.pbrTimer = New SmoothProgessBar.UserControl1
        Me.grpQuestion = New System.Windows.Forms.GroupBox
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.radOption1 = New System.Windows.Forms.RadioButton
        Me.radOption2 = New System.Windows.Forms.RadioButton
        Me.radOption3 = New System.Windows.Forms.RadioButton
        Me.radOption4 = New System.Windows.Forms.RadioButton
        Me.btnNext = New System.Windows.Forms.Button
        Me.grpInstructions = New System.Windows.Forms.GroupBox
        Me.lblOne = New System.Windows.Forms.Label
        Me.lblTwo = New System.Windows.Forms.Label
        Me.lblThree = New System.Windows.Forms.Label
        Me.lblFour = New System.Windows.Forms.Label
        Me.lblFive = New System.Windows.Forms.Label
        Me.lblSix = New System.Windows.Forms.Label
        Me.grpRound = New System.Windows.Forms.GroupBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnBegin = New System.Windows.Forms.Button
        Me.btnPlay = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnCount = New System.Windows.Forms.Button
        Me.lstCatCount = New System.Windows.Forms.ListBox
        Me.lstQuestions = New System.Windows.Forms.ListBox
        Me.lnkValbeRix = New System.Windows.Forms.LinkLabel
        Me.picRob1 = New System.Windows.Forms.PictureBox
        Me.picRob2 = New System.Windows.Forms.PictureBox
        Me.picRob3 = New System.Windows.Forms.PictureBox
        Me.tmrIntro = New System.Windows.Forms.Timer(Me.components)
        Me.tmrOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.tmrQuestion = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSkill = New System.Windows.Forms.Timer(Me.components)
        Me.grpQuestion.SuspendLayout()
        Me.grpInstructions.SuspendLayout()
        Me.grpRound.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuOptions, Me.mnuHelp})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFilePlay, Me.MenuItem3, Me.mnuFileHighScores, Me.mnuFileMaintenance, Me.MenuItem4, Me.mnuFileExit})
        Me.MenuItem1.Text = "&File"
        '
        'mnuFilePlay
        '
        Me.mnuFilePlay.Index = 0
        Me.mnuFilePlay.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.mnuFilePlay.Text = "&Play"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'mnuFileHighScores
        '
        Me.mnuFileHighScores.Index = 2
        Me.mnuFileHighScores.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuFileHighScores.Text = "&High Scores"
        '
        'mnuFileMaintenance
        '
        Me.mnuFileMaintenance.Index = 3
        Me.mnuFileMaintenance.Text = "&Maintenance"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 5
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 1
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSoundOn, Me.mnuSoundOff})
        Me.mnuOptions.Text = "&Options"
        '
        'mnuSoundOn
        '
        Me.mnuSoundOn.Index = 0
        Me.mnuSoundOn.Checked = True
        Me.mnuSoundOn.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.mnuSoundOn.Text = "Sound &On"
        '
        'mnuSoundOff
        '
        Me.mnuSoundOff.Index = 1
        Me.mnuSoundOff.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.mnuSoundOff.Text = "Sound O&ff"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpInstructions, Me.MenuItem5, Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpInstructions
        '
        Me.mnuHelpInstructions.Index = 0
        Me.mnuHelpInstructions.Text = "&Instructions"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 2
        Me.mnuAbout.Text = "&About"
        '
        'picBrainGear
        '
        Me.picBrainGear.Location = New System.Drawing.Point(12, 8)
        Me.picBrainGear.Name = "picBrainGear"
        Me.picBrainGear.Size = New System.Drawing.Size(90, 90)
        Me.picBrainGear.TabIndex = 0
        Me.picBrainGear.TabStop = False
        '
        'picBoard
        '
        Me.picBoard.Location = New System.Drawing.Point(110, 8)
        Me.picBoard.Name = "picBoard"
        Me.picBoard.Size = New System.Drawing.Size(480, 90)
        Me.picBoard.TabIndex = 1
        Me.picBoard.TabStop = False
        '
        'lblRound
        '
        Me.lblRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.Color.DarkViolet
        Me.lblRound.Location = New System.Drawing.Point(12, 110)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(200, 26)
        Me.lblRound.TabIndex = 2
        Me.lblRound.Text = "Round #1"
        Me.lblRound.Visible = False
        '
        'lblCount
        '
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(230, 114)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(70, 20)
        Me.lblCount.TabIndex = 3
        Me.lblCount.Text = "Question:"
        Me.lblCount.Visible = False
        '
        'lblQuestionCount
        '
        Me.lblQuestionCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestionCount.Location = New System.Drawing.Point(300, 114)
        Me.lblQuestionCount.Name = "lblQuestionCount"
        Me.lblQuestionCount.Size = New System.Drawing.Size(70, 20)
        Me.lblQuestionCount.TabIndex = 4
        Me.lblQuestionCount.Text = "1 of 10"
        Me.lblQuestionCount.Visible = False
        '
        'lblScoreName
        '
        Me.lblScoreName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreName.Location = New System.Drawing.Point(400, 114)
        Me.lblScoreName.Name = "lblScoreName"
        Me.lblScoreName.Size = New System.Drawing.Size(55, 20)
        Me.lblScoreName.TabIndex = 5
        Me.lblScoreName.Text = "Score:"
        Me.lblScoreName.Visible = False
        '
        'lblScore
        '
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.Location = New System.Drawing.Point(455, 114)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(80, 20)
        Me.lblScore.TabIndex = 6
        Me.lblScore.Text = "0"
        Me.lblScore.Visible = False
        '
        'lblPoints
        '
        Me.lblPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPoints.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblPoints.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPoints.Location = New System.Drawing.Point(600, 110)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(88, 26)
        Me.lblPoints.TabIndex = 7
        Me.lblPoints.Text = "100"
        Me.lblPoints.Visible = False
        '
        'pbrTimer
        '
        Me.pbrTimer.Location = New System.Drawing.Point(12, 140)
        Me.pbrTimer.Name = "pbrTimer"
        Me.pbrTimer.Size = New System.Drawing.Size(676, 20)
        Me.pbrTimer.TabIndex = 8
        Me.pbrTimer.Visible = False
        '
        'grpQuestion
        '
        Me.grpQuestion.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblQuestion, Me.radOption1, Me.radOption2, Me.radOption3, Me.radOption4})
        Me.grpQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpQuestion.Location = New System.Drawing.Point(12, 170)
        Me.grpQuestion.Name = "grpQuestion"
        Me.grpQuestion.Size = New System.Drawing.Size(676, 260)
        Me.grpQuestion.TabIndex = 9
        Me.grpQuestion.TabStop = False
        Me.grpQuestion.Text = "Question"
        '
        'lblQuestion
        '
        Me.lblQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestion.Location = New System.Drawing.Point(12, 22)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(652, 70)
        Me.lblQuestion.TabIndex = 0
        '
        'radOption1
        '
        Me.radOption1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOption1.Location = New System.Drawing.Point(24, 100)
        Me.radOption1.Name = "radOption1"
        Me.radOption1.Size = New System.Drawing.Size(630, 32)
        Me.radOption1.TabIndex = 1
        '
        'radOption2
        '
        Me.radOption2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOption2.Location = New System.Drawing.Point(24, 138)
        Me.radOption2.Name = "radOption2"
        Me.radOption2.Size = New System.Drawing.Size(630, 32)
        Me.radOption2.TabIndex = 2
        '
        'radOption3
        '
        Me.radOption3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOption3.Location = New System.Drawing.Point(24, 176)
        Me.radOption3.Name = "radOption3"
        Me.radOption3.Size = New System.Drawing.Size(630, 32)
        Me.radOption3.TabIndex = 3
        '
        'radOption4
        '
        Me.radOption4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOption4.Location = New System.Drawing.Point(24, 214)
        Me.radOption4.Name = "radOption4"
        Me.radOption4.Size = New System.Drawing.Size(630, 32)
        Me.radOption4.TabIndex = 4
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkViolet
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(278, 440)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(144, 32)
        Me.btnNext.TabIndex = 10
        Me.btnNext.Text = "&Next Question"
        Me.btnNext.Visible = False
        '
        'grpInstructions
        '
        Me.grpInstructions.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblOne, Me.lblTwo, Me.lblThree, Me.lblFour, Me.lblFive, Me.lblSix})
        Me.grpInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInstructions.Location = New System.Drawing.Point(12, 170)
        Me.grpInstructions.Name = "grpInstructions"
        Me.grpInstructions.Size = New System.Drawing.Size(676, 260)
        Me.grpInstructions.TabIndex = 11
        Me.grpInstructions.TabStop = False
        Me.grpInstructions.Text = "How to Play"
        '
        'lblOne
        '
        Me.lblOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOne.Location = New System.Drawing.Point(16, 28)
        Me.lblOne.Name = "lblOne"
        Me.lblOne.Size = New System.Drawing.Size(644, 32)
        Me.lblOne.TabIndex = 0
        Me.lblOne.Text = "1.  Click Play (F4) to begin a new game."
        '
        'lblTwo
        '
        Me.lblTwo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwo.Location = New System.Drawing.Point(16, 66)
        Me.lblTwo.Name = "lblTwo"
        Me.lblTwo.Size = New System.Drawing.Size(644, 32)
        Me.lblTwo.TabIndex = 1
        Me.lblTwo.Text = "2.  Choose your skill level and the categories you would like to play."
        '
        'lblThree
        '
        Me.lblThree.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThree.Location = New System.Drawing.Point(16, 104)
        Me.lblThree.Name = "lblThree"
        Me.lblThree.Size = New System.Drawing.Size(644, 32)
        Me.lblThree.TabIndex = 2
        Me.lblThree.Text = "3.  A game has three rounds of ten questions each."
        '
        'lblFour
        '
        Me.lblFour.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFour.Location = New System.Drawing.Point(16, 142)
        Me.lblFour.Name = "lblFour"
        Me.lblFour.Size = New System.Drawing.Size(644, 32)
        Me.lblFour.TabIndex = 3
        Me.lblFour.Text = "4.  Read the question: its four choices appear after a short delay."
        '
        'lblFive
        '
        Me.lblFive.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFive.Location = New System.Drawing.Point(16, 180)
        Me.lblFive.Name = "lblFive"
        Me.lblFive.Size = New System.Drawing.Size(644, 32)
        Me.lblFive.TabIndex = 4
        Me.lblFive.Text = "5.  Click the right answer before the bar runs out: the quicker, the more points."
        '
        'lblSix
        '
        Me.lblSix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSix.Location = New System.Drawing.Point(16, 218)
        Me.lblSix.Name = "lblSix"
        Me.lblSix.Size = New System.Drawing.Size(644, 32)
        Me.lblSix.TabIndex = 5
        Me.lblSix.Text = "6.  The top five scores of each skill level enter the High Scores (F5)."
        '
        'grpRound
        '
        Me.grpRound.BackColor = System.Drawing.Color.AntiqueWhite
        Me.grpRound.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInfo, Me.btnBegin})
        Me.grpRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRound.Location = New System.Drawing.Point(150, 180)
        Me.grpRound.Name = "grpRound"
        Me.grpRound.Size = New System.Drawing.Size(400, 230)
        Me.grpRound.TabIndex = 12
        Me.grpRound.TabStop = False
        Me.grpRound.Text = "Good Luck"
        Me.grpRound.Visible = False
        '
        'lblInfo
        '
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(12, 24)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(376, 150)
        Me.lblInfo.TabIndex = 0
        '
        'btnBegin
        '
        Me.btnBegin.BackColor = System.Drawing.Color.DarkViolet
        Me.btnBegin.ForeColor = System.Drawing.Color.White
        Me.btnBegin.Location = New System.Drawing.Point(110, 184)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(180, 32)
        Me.btnBegin.TabIndex = 1
        Me.btnBegin.Text = "&Begin Round One"
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.DarkViolet
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.ForeColor = System.Drawing.Color.White
        Me.btnPlay.Location = New System.Drawing.Point(200, 490)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(120, 36)
        Me.btnPlay.TabIndex = 13
        Me.btnPlay.Text = "&Play"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.DarkViolet
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(380, 490)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(120, 36)
        Me.btnExit.TabIndex = 14
        Me.btnExit.Text = "E&xit"
        '
        'btnCount
        '
        Me.btnCount.Location = New System.Drawing.Point(285, 210)
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Size = New System.Drawing.Size(160, 24)
        Me.btnCount.TabIndex = 15
        Me.btnCount.Text = "&Count"
        Me.btnCount.Visible = False
        '
        'lstCatCount
        '
        Me.lstCatCount.Location = New System.Drawing.Point(285, 235)
        Me.lstCatCount.Name = "lstCatCount"
        Me.lstCatCount.Size = New System.Drawing.Size(160, 238)
        Me.lstCatCount.TabIndex = 16
        Me.lstCatCount.Visible = False
        '
        'lstQuestions
        '
        Me.lstQuestions.HorizontalScrollbar = True
        Me.lstQuestions.Location = New System.Drawing.Point(12, 170)
        Me.lstQuestions.Name = "lstQuestions"
        Me.lstQuestions.Size = New System.Drawing.Size(676, 300)
        Me.lstQuestions.TabIndex = 17
        Me.lstQuestions.Visible = False
        '
        'lnkValbeRix
        '
        Me.lnkValbeRix.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
        Me.lnkValbeRix.Location = New System.Drawing.Point(230, 550)
        Me.lnkValbeRix.Name = "lnkValbeRix"
        Me.lnkValbeRix.Size = New System.Drawing.Size(240, 20)
        Me.lnkValbeRix.TabIndex = 18
        Me.lnkValbeRix.Text = "ValbeRix Games - more trivia online"
        '
        'picRob1
        '
        Me.picRob1.Location = New System.Drawing.Point(12, 536)
        Me.picRob1.Name = "picRob1"
        Me.picRob1.Size = New System.Drawing.Size(64, 48)
        Me.picRob1.TabIndex = 19
        Me.picRob1.TabStop = False
        '
        'picRob2
        '
        Me.picRob2.Location = New System.Drawing.Point(100, 536)
        Me.picRob2.Name = "picRob2"
        Me.picRob2.Size = New System.Drawing.Size(64, 48)
        Me.picRob2.TabIndex = 20
        Me.picRob2.TabStop = False
        '
        'picRob3
        '
        Me.picRob3.Location = New System.Drawing.Point(624, 536)
        Me.picRob3.Name = "picRob3"
        Me.picRob3.Size = New System.Drawing.Size(64, 48)
        Me.picRob3.TabIndex = 21
        Me.picRob3.TabStop = False
        '
        'tmrIntro
        '
        Me.tmrIntro.Interval = 1000
        '
        'tmrOpacity
        '
        Me.tmrOpacity.Interval = 50
        '
        'tmrQuestion
        '
        Me.tmrQuestion.Interval = 100
        '
        'tmrSkill
        '
        Me.tmrSkill.Interval = 60
        '
        'frmSolnoLio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 600)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstQuestions, Me.lstCatCount, Me.btnCount, Me.grpRound, Me.btnNext, Me.grpQuestion, Me.grpInstructions, Me.pbrTimer, Me.lblPoints, Me.lblScore, Me.lblScoreName, Me.lblQuestionCount, Me.lblCount, Me.lblRound, Me.btnPlay, Me.btnExit, Me.lnkValbeRix, Me.picRob1, Me.picRob2, Me.picRob3, Me.picBoard, Me.picBrainGear})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmSolnoLio"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SolnoLio"
        Me.grpQuestion.ResumeLayout(False)
        Me.grpInstructions.ResumeLayout(False)
        Me.grpRound.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
