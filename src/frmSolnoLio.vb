Imports System.IO

''' <summary>
''' Runs the whole quiz session on one form. The Play button prepares category data and options.
''' Begin, the question and skill timers, the four option buttons and Next then cycle through thirty
''' questions in three rounds of ten. Shared fields track the question index, the round, the score
''' and the correct counts. ScoreQuestion is the one place where an answer or a timeout is graded,
''' and it sets the Next caption that decides whether the next click shows a question or round
''' statistics. After round three, the Begin button's "&amp;Game Over" caption routes to
''' FinalizeGame, which reads, ranks and rewrites the pipe-delimited high-score file for the current
''' skill level.
''' </summary>
Public Class frmSolnoLio
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Global Form Variables "

    ''' <summary>
    ''' Index into Quiz across the whole game. ScoreQuestion advances it, so after grading it points
    ''' one past the question shown, and the values 10, 20 and 30 mark the ends of the rounds.
    ''' </summary>
    Private m_intQuestion As Integer
    ''' <summary>
    ''' Question number within the current round, 1 to 10 once DisplayQuestion has run, and reset to
    ''' 0 at each round start.
    ''' </summary>
    Private m_intQuestionRound As Integer
    ''' <summary>
    ''' Round being played, 1 to 3. SetUpNextRound sets 4 after the thirtieth question, which
    ''' DisplayRoundInstructions treats as the final statistics screen.
    ''' </summary>
    Private m_intRound As Integer
    ''' <summary>
    ''' Countdown before the choices appear. It starts at the question's character count and drops
    ''' by 1.3 on each tmrQuestion tick.
    ''' </summary>
    Private m_dblDelay As Double
    ''' <summary>
    ''' Running game score. lblScore mirrors it, and the high-score code reads lblScore rather than
    ''' this field.
    ''' </summary>
    Private m_intScore As Integer
    ''' <summary>
    ''' Correct answers in the current round, cleared after each statistics screen. The total on the
    ''' next line is cleared only by CleanScreen.
    ''' </summary>
    Private m_intCorrectRound As Integer
    Private m_intTotalCorrect As Integer
    ''' <summary>
    ''' Number of lines in the existing high-score file. GetHighScoreCount sets it and
    ''' RetrieveHighScores uses it to size HighScores, so the count must be taken first.
    ''' </summary>
    Private m_intHighScoreCount As Integer
    ''' <summary>
    ''' One-based rank the player earned in the table; 0 means the score did not place.
    ''' </summary>
    Private m_intPlayersPosition As Integer
    Private m_strPlayersName As String
    ''' <summary>
    ''' Guard for the CheckedChanged handlers. It is False while DisplayQuestion resets and refills
    ''' the buttons, so programmatic unchecking is never graded as an answer.
    ''' </summary>
    Private m_blnTripRadClickEvent As Boolean
    ''' <summary>
    ''' True when no high-score file existed and GetHighScoreCount has just created one holding this
    ''' player, which tells FinalizeGame to skip ranking.
    ''' </summary>
    Private m_blnNewHighScoreTable As Boolean
    ''' <summary>
    ''' Holds the four option buttons at indexes 0 to 3, so choice n (1 to 4) is addressed as
    ''' radOpt(n - 1).
    ''' </summary>
    Private radOpt(3) As RadioButton

#End Region

#Region " Play Button Click Event Code "

    Private Sub btnPlay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPlay.Click, mnuFilePlay.Click

        ' This is to prevent the user from pressing "PLAY" button twice during gameplay
        btnPlay.Enabled = False
        ' Play, File > Play and Maintenance stay disabled for the whole game; only CleanScreen
        ' turns them back on.
        mnuFilePlay.Enabled = False
        mnuFileMaintenance.Enabled = False

        ' Round 1 makes DisplayRoundInstructions show the skill-level introduction instead of
        ' statistics, and makes btnBegin call InitializeScreen.
        m_intRound = 1
        PlayClick()

        ' Calculate the number of possible questions for each category to play
        GetCategoricalCount()
        LoadCategoricalArrays()
        grpInstructions.Visible = False

        ResetCategoricalBooleans()
        LoadOptionForm()
        ' If the option dialog reports cancellation, CleanScreen restores the idle screen and
        ' re-enables the controls disabled above; otherwise the game could not be started again.
        If g_blnUserCancelled = True Then
            CleanScreen()
            Exit Sub
        End If

        ' The Good Luck panel appears now; the first question waits for the Begin button.
        DisplayRoundInstructions()

    End Sub

#End Region

#Region " Form Load Code "

    Private Sub frmSolnoLio_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The fade-in timer starts here, and Play stays disabled until tmrIntro's first tick
        ' enables it.
        tmrOpacity.Enabled = True
        Me.BackColor = Color.White
        btnPlay.Enabled = False
        Me.Width = 708
        Me.Height = 648

        ' Fill radOpt before any question appears, because every display and grading routine
        ' reaches the buttons through this array.
        radOpt(0) = radOption1
        radOpt(1) = radOption2
        radOpt(2) = radOption3
        radOpt(3) = radOption4

        grpQuestion.Visible = False
        lblRound.Visible = False

        ' The first 14 characters of the label become the link. Its data is what the LinkClicked
        ' handler hands to Process.Start.
        lnkValbeRix.Links.Add(0, 14, "www.quizsite.example")

        tmrIntro.Enabled = True

    End Sub

#End Region

#Region " ValbeRix Link Click Event "

    Private Sub lnkValbeRix_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkValbeRix.LinkClicked

        PlayClick()

        ' Process.Start with the link data lets the system open it with its default handler.
        Process.Start(e.Link.LinkData.ToString)

    End Sub

#End Region

#Region " Sound On Click Event Code "

    Private Sub mnuSoundOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSoundOn.Click

        ' g_blnSound gates every PlaySound call in this form. The two menu check marks are kept
        ' mutually exclusive.
        g_blnSound = True
        mnuSoundOn.Checked = True
        mnuSoundOff.Checked = False

    End Sub

#End Region

#Region " Sound Off Click Event Code "

    Private Sub mnuSoundOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSoundOff.Click

        g_blnSound = False
        mnuSoundOn.Checked = False
        mnuSoundOff.Checked = True

    End Sub

#End Region

#Region " Maintenance Click Event Code "

    Private Sub mnuFileMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileMaintenance.Click

        PlayClick()
        ' ShowQuestionMaintenance is reached only when GetPasswordVerification leaves
        ' g_blnPasswordVerified True.
        GetPasswordVerification()

        If g_blnPasswordVerified = True Then
            ShowQuestionMaintenance()
        End If

    End Sub

#End Region

#Region " Begin Button Click Event Code "

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click

        ' The Begin button's caption is the game state. DisplayRoundInstructions sets "&Game Over"
        ' after round three, so that caption means finalize instead of start a round.
        grpRound.Visible = False

        PlayClick()

        ' If the Begin Button Text is Game Over then the game is over, so we close up shop
        If btnBegin.Text = "&Game Over" Then

            ' Restore the first-round caption before finalizing, so the next game starts from
            ' round one.
            btnBegin.Text = "&Begin Round One"

            FinalizeGame()    ' Calculates the final score and displays high scores...  

            CleanScreen()     ' Resets the form for new game or quit

        Else

            m_intQuestionRound = 0    ' Zero base the round

            ' Set the form background based on what round it will be
            Select Case m_intRound
                Case 1
                    ' InitializeScreen runs only for round 1. It zeroes m_intQuestion and
                    ' m_intScore, so rounds 2 and 3 continue from the index where the previous
                    ' round stopped.
                    InitializeScreen()
                    Me.BackColor = Color.Wheat
                Case 2
                    Me.BackColor = Color.Thistle
                Case 3
                    Me.BackColor = Color.Lavender
                Case Else
                    Me.BackColor = Color.White
            End Select

            lblRound.Visible = True

            ' The per-round counter was already zeroed by DisplayRoundInstructions;
            ' DisplayQuestion raises it to 1 for the first question.
            DisplayQuestion()

        End If  ' btnBegin.Text = &Game Over

    End Sub

#End Region

#Region " Display Questions "

    ''' <summary>
    ''' Shows Quiz(m_intQuestion) with the choices hidden, a full bar and the reveal delay. Answers
    ''' become clickable only after tmrQuestion shows the buttons and starts tmrSkill.
    ''' </summary>
    Private Sub DisplayQuestion()

        m_intQuestionRound += 1
        ' Disarm the handlers first, because setting Checked = False below raises CheckedChanged
        ' on any button that was checked.
        m_blnTripRadClickEvent = False

        grpQuestion.Enabled = True  ' When it is disabled at the end of each question

        pbrTimer.Value = 300                                     ' Reset the Progress Bar to full
        pbrTimer.ProgressBarColor = Color.ForestGreen
        ' The points shown are the bar value divided by three and rounded to a whole number: 300
        ' gives 100, 150 gives 50.
        lblPoints.Text = FormatNumber((pbrTimer.Value / 3).ToString, 0) ' The amount of points is equl to the progress bar reading
        For i As Integer = 0 To 3
            radOpt(i).Visible = False       ' Turn off all the radio buttons
            radOpt(i).BackColor = Color.Transparent          ' Reset the background
            radOpt(i).Checked = False
        Next

        lblQuestion.Text = Quiz(m_intQuestion).Question
        radOpt(0).Text = Quiz(m_intQuestion).Choice1
        radOpt(1).Text = Quiz(m_intQuestion).Choice2
        radOpt(2).Text = Quiz(m_intQuestion).Choice3
        radOpt(3).Text = Quiz(m_intQuestion).Choice4

        grpQuestion.Visible = True
        ' A longer question waits longer. For example, 39 characters need 30 ticks of 1.3 before
        ' the choices appear.
        m_dblDelay = Quiz(m_intQuestion).Question.Length   ' Delay the length of the question
        tmrQuestion.Enabled = True
        lblQuestionCount.Text = CStr(m_intQuestionRound) + " of 10"
        grpQuestion.Text = "Question #" + CStr(m_intQuestionRound) + " - " + Quiz(m_intQuestion).Category.ToUpper

        ' Re-arm only after every button is reset, so the next CheckedChanged can only come from
        ' the player.
        m_blnTripRadClickEvent = True

    End Sub

#End Region

#Region " Question Timer Code "

    ''' <summary>
    ''' Counts m_dblDelay down. When it reaches zero, this handler shows the choices, resets the bar
    ''' and hands control to tmrSkill.
    ''' </summary>
    Private Sub tmrQuestion_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrQuestion.Tick

        Dim intDummy As Integer

        m_dblDelay -= 1.3

        If m_dblDelay <= 0 Then

            ' Display the multiple choices
            Dim i As Integer
            For i = 0 To 3
                radOpt(i).Visible = True       ' Turn on all the radio buttons
            Next

            ' Refresh paints the revealed buttons now; the counting loop below holds the UI thread
            ' and would otherwise delay the painting.
            Me.Refresh()

            pbrTimer.Value = 300                     ' Control the progress bar
            pbrTimer.ProgressBarColor = Color.ForestGreen

            ' Wait five seconds before starting the progress bar, so user can read the questions
            For intDummy = 1 To 300000000
                ' do nothing
            Next

            ' Stopping this timer before starting tmrSkill makes the reveal run only once per
            ' question.
            tmrQuestion.Enabled = False
            tmrSkill.Enabled = True

        End If

    End Sub

#End Region

#Region " Skill Timer Code "

    ''' <summary>
    ''' Each tick drains the bar at the skill level's rate. Nominal full-bar times are: novice 300
    ''' ticks × 60 ms = 18 s, average 150 × 100 ms = 15 s, expert 100 × 90 ms = 9 s. The Interval is
    ''' set inside the tick, so the first tick uses the interval the timer already had.
    ''' </summary>
    Private Sub tmrSkill_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSkill.Tick

        Dim intBarPosition As Integer

        ' The skill level determines the speed in which the Progress Bar is deflated
        If g_intSkillLevel = 0 Then
            tmrSkill.Interval = 60
            pbrTimer.Value -= 1
        ElseIf g_intSkillLevel = 1 Then
            tmrSkill.Interval = 100
            pbrTimer.Value -= 2
        ElseIf g_intSkillLevel = 2 Then
            tmrSkill.Interval = 90
            pbrTimer.Value -= 3
        End If

        ' lblPoints follows the bar, and ScoreQuestion awards whatever this label reads.
        lblPoints.Text = FormatNumber((pbrTimer.Value / 3).ToString, 0) ' The amount of points is equl to the progress bar reading

        intBarPosition = pbrTimer.Value

        ' The top half of the bar (151 to 300) is green and 1 to 150 is crimson. At 0 or below the
        ' question times out, and the timer stops so TimesUp runs only once.
        If intBarPosition >= 151 And intBarPosition <= 300 Then
            pbrTimer.ProgressBarColor = Color.ForestGreen
        ElseIf intBarPosition >= 1 And intBarPosition <= 150 Then
            pbrTimer.ProgressBarColor = Color.Crimson
        ElseIf intBarPosition <= 0 Then
            TimesUp()
            tmrSkill.Enabled = False
        End If

    End Sub

#End Region

#Region " Time's Up Code "

    ' If the user runs out of time
    Private Sub TimesUp()

        ' Passing 9 matches no answer from 1 to 4. ScoreQuestion uses that value to highlight only
        ' the correct choice, with no player pick to mark.
        ScoreQuestion(9)        ' Score the question with an invalid answer

    End Sub

#End Region

#Region " ScoreQuestion Code "

    ''' <summary>
    ''' Grades one question. intGuess is a 1-based choice (1 to 4) or 9 for a timeout, and it is
    ''' compared with the 1-based Quiz answer. A correct answer adds the value in lblPoints, so
    ''' answering with the bar at 210 adds 70. Grading then advances m_intQuestion and sets the Next
    ''' caption.
    ''' </summary>
    Private Sub ScoreQuestion(ByVal intGuess As Integer)

        grpQuestion.Enabled = False     ' You cannot make a selection at this point

        ' Determine if the user guess is correct
        If Quiz(m_intQuestion).Answer = intGuess Then

            ' Add the points plus score
            m_intScore += CInt(lblPoints.Text)
            lblScore.Text = m_intScore.ToString

            ' Display the correct answer in pretty green, us zero based answer upon array
            radOpt(intGuess - 1).BackColor = Color.LightGreen
            ' Both counters grow together; DisplayRoundInstructions clears only the per-round one.
            m_intCorrectRound += 1
            m_intTotalCorrect += 1

        Else
            ' Use this if the time has expired 
            If intGuess = 9 Then

                ' On a timeout only the correct choice is highlighted, since no player pick exists
                ' to mark red.
                radOpt(Quiz(m_intQuestion).Answer - 1).BackColor = Color.LightGreen

            Else

                ' Display User choice answer in painful red
                radOpt(intGuess - 1).BackColor = Color.Crimson

                ' Display the correct answer in pretty green
                radOpt(Quiz(m_intQuestion).Answer - 1).BackColor = Color.LightGreen

            End If

        End If

        ' Increment m_intQuestion counter
        m_intQuestion += 1

        '  m_intQuestion is only inceremented while hitting the next button
        '  therefore, m_intQuestion is one more than the actual question
        If m_intQuestion Mod 10 = 0 Then
            ' For example, answering question 10 leaves m_intQuestion at 10, and 10 Mod 10 = 0, so
            ' Next offers the next round. At 30 it offers the final statistics instead.
            If m_intQuestion = 30 Then
                btnNext.Text = "&Final Statistics"
            Else
                btnNext.Text = "&Next Round"
            End If
        Else
            btnNext.Text = "&Next Question"
        End If

        ' Next stays hidden until grading is done. btnNext_Click repeats the same Mod 10 test to
        ' choose its branch.
        btnNext.Visible = True

    End Sub

#End Region

#Region " Radio Button Click Event Code "

    ' From here on out we deal with the assignment of points
    Private Sub radOption1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOption1.CheckedChanged

        ' Make sure this click was not from dynamic population of Radion Button data and options
        If m_blnTripRadClickEvent = False Then
            Exit Sub
        End If

        ' Stop the Skill Timer
        tmrSkill.Enabled = False

        ' Change the button background so it presses
        radOpt(0).BackColor = Color.Yellow
        ' The timer is already stopped, so lblPoints holds the exact value that ScoreQuestion will
        ' award.
        PlayClick()

        ' ScoreQuestion disables grpQuestion, so no second choice can be graded for this question.
        ScoreQuestion(1)

    End Sub

    ''' <summary>
    ''' Same flow as choice 1, for choice 2: stop the countdown, highlight, click sound, grade.
    ''' </summary>
    Private Sub radOption2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radOption2.CheckedChanged

        ' Make sure this click was not from dynamic population of Radion Button data and options
        If m_blnTripRadClickEvent = False Then
            Exit Sub
        End If

        ' Stop the Skill Timer
        tmrSkill.Enabled = False

        radOpt(1).BackColor = Color.Yellow  ' Change the button background so it presses
        PlayClick()

        ScoreQuestion(2)

    End Sub

    ''' <summary>
    ''' Same flow for choice 3.
    ''' </summary>
    Private Sub radOption3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOption3.CheckedChanged

        ' Make sure this click was not from dynamic population of Radion Button data and options
        If m_blnTripRadClickEvent = False Then
            Exit Sub
        End If

        ' Stop the Skill Timer
        tmrSkill.Enabled = False

        radOpt(2).BackColor = Color.Yellow  ' Change the button background so it presses
        PlayClick()

        ScoreQuestion(3)

    End Sub

    ''' <summary>
    ''' Same flow for choice 4.
    ''' </summary>
    Private Sub radOption4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOption4.CheckedChanged

        ' Make sure this click was not from dynamic population of Radion Button data and options
        If m_blnTripRadClickEvent = False Then
            Exit Sub
        End If

        ' Stop the Skill Timer
        tmrSkill.Enabled = False

        radOpt(3).BackColor = Color.Yellow  ' Change the button background so it presses
        PlayClick()

        ScoreQuestion(4)

    End Sub

#End Region

#Region " Next Button Click Event Code "

    ''' <summary>
    ''' At a multiple of ten the round-end path runs instead of another question.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        btnNext.Visible = False
        grpQuestion.Enabled = True      ' Reenable the Question Group when we display the next question
        PlayClick()

        ' m_intQuestion is only inceremented while hitting the next button
        '  therefore, m_intQuestion is one more than the actual question
        If m_intQuestion Mod 10 = 0 Then
            ' SetUpNextRound leads to the statistics panel; the next question appears only after
            ' btnBegin is clicked.
            SetUpNextRound()
        Else
            DisplayQuestion()
        End If

    End Sub

#End Region

#Region " Set Up Next Round Code "

    ''' <summary>
    ''' Maps the finished question count to the next round: 10 gives round 2, 20 gives round 3, and
    ''' 30 gives 4 (game over). For game over, lblRound is made visible again because no new round
    ''' will reveal it.
    ''' </summary>
    Private Sub SetUpNextRound()

        lblRound.Visible = False
        grpQuestion.Visible = False

        '  m_intQuestion is only inceremented while hitting the next button
        '  therefore, m_intQuestion is one more than the actual question
        Select Case m_intQuestion
            Case 10
                lblRound.Text = "Round #2"
                m_intRound = 2
            Case 20
                lblRound.Text = "Round #3"
                m_intRound = 3
            Case 30
                lblRound.Text = "Game Over"
                lblRound.Visible = True
                m_intRound = 4
        End Select

        ' With m_intRound already advanced, the statistics describe the round just finished.
        DisplayRoundInstructions()

    End Sub

#End Region

#Region " Finalize Game Code "

    ''' <summary>
    ''' Picks the high-score file by skill level. GetHighScoreCount must run before
    ''' RetrieveHighScores, because it sets the line count that the reader depends on.
    ''' </summary>
    Private Sub FinalizeGame()

        Select Case g_intSkillLevel
            Case 0 ' Novice Skill Level
                GetHighScoreCount("Novice")
                ' A freshly created table already holds this player and has been displayed, so
                ' nothing is left to do.
                If m_blnNewHighScoreTable = True Then
                    Exit Sub
                End If
                RetrieveHighScores("Novice")
                GetPlayersPosition()
                ' Rank 0 means no place, so the file is left untouched and the table is not shown.
                If m_intPlayersPosition > 0 Then
                    SaveHighScores("Novice")
                Else
                    Exit Sub
                End If
            Case 1 ' Average Skill Level
                GetHighScoreCount("Average")
                If m_blnNewHighScoreTable = True Then
                    Exit Sub
                End If
                RetrieveHighScores("Average")
                GetPlayersPosition()
                If m_intPlayersPosition > 0 Then
                    SaveHighScores("Average")
                Else
                    Exit Sub
                End If
            Case 2 ' Expert Skill Level
                GetHighScoreCount("Expert")
                If m_blnNewHighScoreTable = True Then
                    Exit Sub
                End If
                RetrieveHighScores("Expert")
                GetPlayersPosition()
                If m_intPlayersPosition > 0 Then
                    SaveHighScores("Expert")
                Else
                    Exit Sub
                End If
            Case Else
                MsgBox("No Skill Level Found", , "No Skill Level")
        End Select

        ' Reached only after the table is saved, or after the unknown-skill message.
        DisplayHighScores()

    End Sub

#End Region

#Region " Save High Scores Code "

    ''' <summary>
    ''' Rewrites the file from the whole HighScores array, one line per entry as name|score|short
    ''' date|correct. After SortHighScores this is at most five lines. The relative name resolves
    ''' against the current directory.
    ''' </summary>
    Private Sub SaveHighScores(ByVal strFileName As String)

        Dim fsFileStreamWriter As StreamWriter
        Dim strRecord(3) As String
        Dim i As Integer

        ' CreateText replaces any existing content, so the array must already hold every entry to
        ' keep.
        fsFileStreamWriter = File.CreateText(strFileName + ".dat")

        ' Write Records to file
        For i = 0 To HighScores.GetUpperBound(0)
            strRecord(0) = HighScores(i).PlayerName
            strRecord(1) = HighScores(i).Score.ToString
            strRecord(2) = HighScores(i).ScoreDate.ToShortDateString
            strRecord(3) = HighScores(i).Correct.ToString
            fsFileStreamWriter.WriteLine(Join(strRecord, "|"))
        Next i

        fsFileStreamWriter.Close()

    End Sub

#End Region

#Region " Retrieve High Scores Code "

    ''' <summary>
    ''' Sizes HighScores to m_intHighScoreCount and reads exactly that many lines. The fields are
    ''' split on '|' in the order SaveHighScores writes them, and CDate parses the short date using
    ''' the current culture.
    ''' </summary>
    Private Sub RetrieveHighScores(ByVal strFileName As String)

        ReDim HighScores(m_intHighScoreCount - 1)

        Dim strBuffer As String
        Dim strItem() As String
        Dim i As Integer
        Dim chrSplit(0) As Char

        Using fsFileStreamReader As StreamReader = File.OpenText(strFileName + ".dat")

            For i = 0 To HighScores.GetUpperBound(0)
                strBuffer = fsFileStreamReader.ReadLine
                chrSplit(0) = "|"
                strItem = strBuffer.Split(chrSplit)
                HighScores(i).PlayerName = strItem(0)
                HighScores(i).Score = CInt(strItem(1))
                HighScores(i).ScoreDate = CDate(strItem(2))
                HighScores(i).Correct = CInt(strItem(3))
            Next i

        End Using

    End Sub

#End Region

#Region " Get Players Position Code "

    ''' <summary>
    ''' Ranks the score: the first entry with a lower score gives position i + 1. For example, with
    ''' 900, 700 and 400 in the table, a score of 750 stops at i = 1 and ranks 2nd.
    ''' </summary>
    Private Sub GetPlayersPosition()

        Dim i As Integer

        ' Initialize the playerd position
        m_intPlayersPosition = 0

        ' Loop through the high scores to see if players position is high enough
        For i = 0 To HighScores.GetUpperBound(0)
            ' lblScore.Text is the game score kept in step with m_intScore.
            If CInt(lblScore.Text) > HighScores(i).Score Then
                m_intPlayersPosition = i + 1    ' Zero based array so I increment 
                Exit For
            End If
        Next

        ' Be sure the table is not yet full
        If m_intPlayersPosition = 0 And i < 5 Then
            ' When no entry is lower, the loop leaves i equal to the entry count. With 3 entries
            ' the player still ranks 4th, but with five entries the position stays 0.
            m_intPlayersPosition = i + 1    ' Zero based array so I increment 
        End If

        ' Get the players position, play the music and save to the HighScore array
        If m_intPlayersPosition > 0 Then
            If g_blnSound = True Then
                PlaySound("HighScore.wav", 0, 0)
            End If
            ' The player is appended at the end, then sorted into place and the table is trimmed
            ' to five entries.
            GetPlayersName(m_intPlayersPosition)                            ' Get the name of the player
            SaveToHighScoreArray()                                          ' Save the current score to the high score external file
            SortHighScores()
        End If

    End Sub

#End Region

#Region " Sort Highscores Code "

    ''' <summary>
    ''' Bubble sort, highest score first, that stops early after a pass with no swaps. Afterwards
    ''' only the top five are kept, so a sixth entry (the lowest) is dropped.
    ''' </summary>
    Private Sub SortHighScores()

        Dim blnMovement As Boolean
        Dim hghScoreDummy As HighScore
        Dim intArrayPosition As Integer
        Dim intPosition As Integer

        For intArrayPosition = 0 To HighScores.GetUpperBound(0) - 1
            blnMovement = False
            For intPosition = 0 To HighScores.GetUpperBound(0) - (intArrayPosition + 1)
                If HighScores(intPosition).Score < HighScores(intPosition + 1).Score Then
                    hghScoreDummy = HighScores(intPosition)
                    HighScores(intPosition) = HighScores(intPosition + 1)
                    HighScores(intPosition + 1) = hghScoreDummy
                    blnMovement = True
                End If
            Next
            If blnMovement = False Then
                Exit For
            End If
        Next

        ' Trim the Highscores Array to five entries if necessary
        If HighScores.GetUpperBound(0) > 4 Then
            ReDim Preserve HighScores(4)
        End If

    End Sub

#End Region

#Region " Save Score to Highscore Array Code "

    ''' <summary>
    ''' Grows HighScores by one and fills the last slot with the name, the score from lblScore,
    ''' today's date and the total correct. SortHighScores then moves the entry into its ranked
    ''' place.
    ''' </summary>
    Private Sub SaveToHighScoreArray()

        ' Redim the array to accept one more record
        ReDim Preserve HighScores(HighScores.GetUpperBound(0) + 1)

        Dim i As Integer
        i = HighScores.GetUpperBound(0)

        ' Get Highscores Information
        HighScores(i).PlayerName = m_strPlayersName
        HighScores(i).Score = CInt(lblScore.Text)
        HighScores(i).ScoreDate = Today
        HighScores(i).Correct = m_intTotalCorrect

    End Sub

#End Region

#Region " Get High Score Count Code "

    ''' <summary>
    ''' If the skill's file exists, this counts its lines (Peek returns -1 at the end) into
    ''' m_intHighScoreCount. Otherwise it creates the file with this player as the only entry, shows
    ''' it, and sets m_blnNewHighScoreTable so FinalizeGame stops.
    ''' </summary>
    Private Sub GetHighScoreCount(ByVal strFileName As String)

        Dim intCount As Integer
        Dim fsFileStreamReader As StreamReader
        Dim fsFileStreamWriter As StreamWriter
        Dim strRecord(3) As String
        Dim strToday As String = Today.ToShortDateString

        ' Check for file existence
        If File.Exists(strFileName + ".dat") Then

            fsFileStreamReader = File.OpenText(strFileName + ".dat")

            intCount = 0    ' Zero base record count

            ' Determine the number of entries in the high score table 
            While fsFileStreamReader.Peek <> -1
                intCount += 1
                fsFileStreamReader.ReadLine()
            End While
            m_intHighScoreCount = intCount

            fsFileStreamReader.Close()
            m_blnNewHighScoreTable = False

        Else        'No High Score Table

            m_blnNewHighScoreTable = True

            ' Start the new High Score table
            ReDim HighScores(0)

            ' Get the players position to initialize the high score table
            Call GetPlayersName(1)

            ' The new file's single line uses the same name|score|date|correct layout that
            ' RetrieveHighScores expects.
            fsFileStreamWriter = File.CreateText(strFileName + ".dat")

            ' Write the initial record to the file
            strRecord(0) = m_strPlayersName
            strRecord(1) = lblScore.Text
            strRecord(2) = strToday
            strRecord(3) = m_intTotalCorrect.ToString
            fsFileStreamWriter.WriteLine(Join(strRecord, "|"))
            fsFileStreamWriter.Close()
            DisplayHighScores()

        End If  ' Exists

    End Sub

#End Region

#Region " Get Players Name Code "

    ''' <summary>
    ''' Prompts until a non-empty name is entered. InputBox returns an empty string on Cancel, so
    ''' cancelling only repeats the prompt. Longer names are cut to 20 characters.
    ''' </summary>
    Private Sub GetPlayersName(ByVal intRank As Integer)

        ' The name is saved between '|' separators, so any '|' typed is left out of it.
        Do
            m_strPlayersName = Replace(InputBox("Congratulations, You are #" + CStr(intRank) + ".  Please enter your name for the High Score Hall of Fame? (20 Characters Max)", "High Score"), "|", "")
        Loop Until m_strPlayersName <> ""

        ' Trim the name down to twenty characters
        If Me.m_strPlayersName.Length > 20 Then
            m_strPlayersName = m_strPlayersName.Substring(0, 20)
        End If

    End Sub

#End Region

#Region " Display Round Instructions Code "

    ''' <summary>
    ''' Fills grpRound. Round 1 shows the introduction; rounds 2 to 4 show statistics for the round
    ''' just finished plus the running total. For example, 7 correct gives 0.7, shown as 70%, and 17
    ''' of 20 gives 0.85, shown as 85%.
    ''' </summary>
    Private Sub DisplayRoundInstructions()

        Dim dblCorrectRoundPercent As Double
        Dim dblTotalCorrectPercent As Double

        ' Calculate the percentages correct for the round and so far total
        If m_intCorrectRound = 0 Then
            dblCorrectRoundPercent = 0
        Else
            dblCorrectRoundPercent = (m_intCorrectRound / 10)
        End If

        '  m_intRound is only incremented once we have completed the first round (Round One)
        '  therefore, m_intRound is one less than the actual round
        If m_intRound = 1 Then
            grpRound.Text = "Good Luck"
            lblInfo.Text = "You have indicated your skill level is "
            Select Case g_intSkillLevel
                Case 0
                    lblInfo.Text += "'Trivia Novice'.  You will have 20 "
                Case 1
                    lblInfo.Text += "'Trivia Average'.  You will have 15 "
                Case 2
                    lblInfo.Text += "'Trivia Expert'.  You will have 10 "
            End Select
            lblInfo.Text += "seconds to answer each question.  Each question has a maximum value of 100 points.  The quicker you answer the more points you will receive."
        ElseIf m_intRound = 2 Then
            grpRound.Text = "Round #1 Statistics"
            Select Case m_intCorrectRound
                Case 10
                    lblInfo.Text = "Outstanding!  You answered all 10 questions correct in Round #1 (100%)."
                Case 8, 9
                    lblInfo.Text = "Fantastic!  You answered " + CStr(m_intCorrectRound) + " questions correct in Round #1 (" + FormatPercent(dblCorrectRoundPercent, 0) + ")."
                Case 6, 7
                    lblInfo.Text = "Good Job!  You answered " + CStr(m_intCorrectRound) + " questions correct in Round #1 (" + FormatPercent(dblCorrectRoundPercent, 0) + ")."
                Case 1, 2, 3, 4, 5
                    lblInfo.Text = "You answered " + CStr(m_intCorrectRound) + " questions correct in Round #1 (" + FormatPercent(dblCorrectRoundPercent, 0) + ")."
                Case 0
                    lblInfo.Text = "You answered all the questions wrong in Round #1 (0%)."
            End Select
            btnBegin.Text = "&Begin Round Two"
        ElseIf m_intRound = 3 Then
            grpRound.Text = "Round #2 Statistics"
            Select Case m_intCorrectRound
                Case 10
                    lblInfo.Text = "Awesome!  You answered all 10 questions correct in Round #2 (100%).  "
                Case 8, 9
                    lblInfo.Text = "Way to go!  You answered " + CStr(m_intCorrectRound) + " questions correct in Round #2 (" + FormatPercent(dblCorrectRoundPercent, 0) + ").  "
                Case 6, 7
                    lblInfo.Text = "Nice Job!  You answered " + CStr(m_intCorrectRound) + " questions correct in Round #2 (" + FormatPercent(dblCorrectRoundPercent, 0) + ").  "
                Case 1, 2, 3, 4, 5
                    lblInfo.Text = "You answered " + CStr(m_intCorrectRound) + " questions correct in Round #2 (" + FormatPercent(dblCorrectRoundPercent, 0) + ").  "
                Case 0
                    lblInfo.Text = "You answered all the questions wrong in Round #2 (0%).  "
            End Select
            ' Calculate the total so far percentages
            If m_intTotalCorrect = 0 Then
                dblTotalCorrectPercent = 0
            Else
                dblTotalCorrectPercent = (m_intTotalCorrect / 20)
            End If
            lblInfo.Text += ("You have answered a total of " + CStr(m_intTotalCorrect) + " questions correct out of 20 questions possible (" + FormatPercent(dblTotalCorrectPercent, 0) + ").")
            btnBegin.Text = "&Begin Round Three"
        ElseIf m_intRound = 4 Then
            grpRound.Text = "Round #3 Statistics"
            Select Case m_intCorrectRound
                Case 10
                    lblInfo.Text = "Far Out!  You answered all 10 questions correct in Round #3 (100%).  "
                Case 8, 9
                    lblInfo.Text = "Good Work!  You answered " + CStr(m_intCorrectRound) + " questions correct in Round #3 (" + FormatPercent(dblCorrectRoundPercent, 0) + ").  "
                Case 6, 7
                    lblInfo.Text = "Nice Play!  You answered " + CStr(m_intCorrectRound) + " questions correct in Round #3 (" + FormatPercent(dblCorrectRoundPercent, 0) + ").  "
                Case 1, 2, 3, 4, 5
                    lblInfo.Text = "You answered " + CStr(m_intCorrectRound) + " questions correct in Round #3 (" + FormatPercent(dblCorrectRoundPercent, 0) + ").  "
                Case 0
                    lblInfo.Text = "You answered all the questions wrong in Round #3 (0%).  "
            End Select
            ' Calculate the total so far percentages
            If m_intTotalCorrect = 0 Then
                dblTotalCorrectPercent = 0
            Else
                dblTotalCorrectPercent = (m_intTotalCorrect / 30)
            End If
            lblInfo.Text += ("You answered a total of " + CStr(m_intTotalCorrect) + " questions correct out of 30 questions possible (" + FormatPercent(dblTotalCorrectPercent, 0) + ").")
            btnBegin.Text = "&Game Over"
        End If
        ' The round counters are cleared only after the text above has used them.
        m_intQuestionRound = 0    ' Zero base the round
        m_intCorrectRound = 0
        grpRound.Visible = True
        grpRound.BringToFront()

    End Sub

#End Region

#Region " Initialize Screen and Clean Screen Code "

    ''' <summary>
    ''' Prepares the display for a new game. It runs only when round 1 begins.
    ''' </summary>
    Private Sub InitializeScreen()

        ' Initialize the screen for playing
        lblCount.Visible = True
        lblScoreName.Visible = True
        lblQuestionCount.Text = "1 of 10"
        lblQuestionCount.Visible = True
        lblRound.Text = "Round #" + CStr(m_intRound)
        lblRound.Visible = True
        lblScore.Text = "0"
        lblScore.Visible = True
        lblPoints.Text = "100"
        lblPoints.Visible = True
        pbrTimer.Visible = True
        pbrTimer.ProgressBarColor = Color.ForestGreen
        ' Zeroing m_intQuestion makes the game start at the first Quiz entry.
        m_intQuestion = 0
        m_intScore = 0

    End Sub

    ''' <summary>
    ''' Returns to the idle screen after game over or a cancelled setup. It re-enables the start
    ''' controls and clears the game totals.
    ''' </summary>
    Private Sub CleanScreen()

        ' Inverse the screen on initialization
        lblCount.Visible = False
        lblScoreName.Visible = False
        lblQuestionCount.Visible = False
        lblRound.Visible = False
        lblScore.Visible = False
        lblPoints.Visible = False
        pbrTimer.Visible = False
        btnPlay.Enabled = True
        mnuFilePlay.Enabled = True
        mnuFileMaintenance.Enabled = True
        grpInstructions.Visible = True
        m_intQuestion = 0
        m_intScore = 0
        m_intTotalCorrect = 0
        Me.BackColor = Color.White

    End Sub

#End Region

#Region " Form Activated Event Code  "

    Private Sub frmSolnoLio_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated

        ' Repaints the whole form each time it becomes active.
        Me.Refresh()

    End Sub

#End Region

#Region " High Score Exit Click Code "

    Private Sub mnuFileHighScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileHighScores.Click

        PlayClick()
        DisplayHighScores()

    End Sub

#End Region

#Region " Image Opacity Timer Tick Code "

    Private Sub tmrOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpacity.Tick

        ' Each tick adds 0.05, so a fade from transparent to opaque takes twenty ticks; the timer
        ' stops at 1.
        Opacity += 0.05

        If Opacity >= 1 Then
            tmrOpacity.Enabled = False
        End If

    End Sub

#End Region

#Region " Exit Code "

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click

        PlayClick()
        ' Menu exit, the Exit button and the Closing event all end through FadeOut.
        FadeOut()

    End Sub

    Private Sub frmSolnoLio_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        FadeOut()

    End Sub

#End Region

#Region " FadeOut Code "

    ''' <summary>
    ''' Plays the farewell sound if sound is on and lowers Opacity in steps of 0.05, 15 ms apart so
    ''' that the fade shows. End then stops the program, so no code after a FadeOut call runs.
    ''' </summary>
    Private Sub FadeOut()

        If g_blnSound = True Then
            PlaySound("Goodbye.wav", 0, 0)
        End If

        Do
            Opacity -= 0.05
            Threading.Thread.Sleep(15)
        Loop Until Opacity = 0
        End

    End Sub

#End Region

#Region " Reveal Count Code  "

    Private Sub frmSolnoLio_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown

        ' F12 toggles the category-count button and list, placing both at fixed positions above
        ' the other controls.
        If e.KeyCode = Keys.F12 Then
            btnCount.Visible = Not btnCount.Visible
            btnCount.Left = 285
            btnCount.Top = 210
            btnCount.BringToFront()
            lstCatCount.Visible = Not lstCatCount.Visible
            lstCatCount.Left = 285
            lstCatCount.Top = 235
            lstCatCount.BringToFront()
        End If

        ' Added this new reveal for maintenance use only; before the first game there is no Quiz to
        ' list, so F10 then does nothing.
        If e.KeyCode = Keys.F10 AndAlso Quiz IsNot Nothing Then
            lstQuestions.Visible = Not lstQuestions.Visible
            lstQuestions.BringToFront()
            Dim i As Integer
            With lstQuestions.Items
                .Clear()
                ' Lists Quiz entries 0 to 29, the thirty questions a game plays through, with nine
                ' list lines per question.
                For i = 0 To 29
                    .Add(i + 1)
                    .Add(Quiz(i).Category)
                    .Add(Quiz(i).Question)
                    .Add(Quiz(i).Choice1)
                    .Add(Quiz(i).Choice2)
                    .Add(Quiz(i).Choice3)
                    .Add(Quiz(i).Choice4)
                    .Add(Quiz(i).Answer)
                    .Add("------------------------------------------------------------------")
                Next
            End With
        End If

    End Sub

#End Region

#Region " Exit Button Click Code "

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        PlayClick()
        FadeOut()

    End Sub

#End Region

#Region " Intro Timer Tick Event Code "

    ''' <summary>
    ''' Runs once: it plays the intro sound, enables Play and stops itself, so Play cannot be
    ''' pressed before the first tick.
    ''' </summary>
    Private Sub tmrIntro_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIntro.Tick

        If g_blnSound = True Then
            PlaySound("JalriTra.wav", 0, 0)
        End If

        ' I am finally reenabling the play button
        btnPlay.Enabled = True
        tmrIntro.Enabled = False

    End Sub

#End Region

#Region " Count Button Code "

    Private Sub btnCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCount.Click

        ' Counts SolnoLio.dat afresh, then lists the category counters for the panel that F12
        ' reveals, followed by the overall question total.
        GetCategoricalCount()
        With lstCatCount.Items
            .Clear()
            .Add(CStr(g_intGeographyCount) + " - Geography")
            .Add(CStr(g_intHistoryCount) + " - History")
            .Add(CStr(g_intLiteratureCount) + " - Literature")
            .Add(CStr(g_intPlacesCount) + " - Places")
            .Add(CStr(g_intPoliticalCount) + " - Political")
            .Add(CStr(g_intPotLuckCount) + " - PotLuck")
            .Add(CStr(g_intQuotesCount) + " - Quotes")
            .Add(CStr(g_intScienceCount) + " - Science")
            .Add(CStr(g_intSportsCount) + " - Sports")
            .Add(CStr(g_intVocabularyCount) + " - Vocabulary")
            .Add(CStr(g_intWaterCount) + " - Water")
            .Add(CStr(g_intWorldCapitalsCount) + " - World")
            .Add(CStr(g_intMisspelledCategory) + " - Mispelled")
            .Add("--------------------------")
            .Add(CStr(g_intQuestionCount) + " - Total Questions")
        End With

    End Sub

#End Region

#Region " Instructions "

    Private Sub mnuHelpInstructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpInstructions.Click

        ' The click sound plays before the instructions open, as with the other menu handlers.
        PlayClick()
        DisplayInstructions()

    End Sub

#End Region

#Region " mnuAbout_Click "

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click

        ' The click sound plays before the about display opens.
        PlayClick()
        DisplayAbout()

    End Sub

#End Region
    
End Class
