''' <summary>
''' Jobs 2 and 3: a whole game from Play to Game Over, and the rules it rests on: the options
''' refusals, the shares of 30 questions among the chosen categories, the question load with its
''' shuffled choices, and the ranking of a score in the high-score table.
''' </summary>
Public Class GameTests

    ''' <summary>
    ''' Plays all 30 questions with a fixed pattern: zero-based question 4 times out, every other
    ''' multiple of 3 is answered wrong, and the rest are answered right. Round one therefore has 0,
    ''' 3, 6 and 9 wrong plus 4 unanswered, leaving 5 right. Rounds two and three each have three
    ''' multiples of 3 (12, 15, 18 and 21, 24, 27), leaving 7 right. The totals are 12 after round
    ''' two and 19 at the end.
    ''' </summary>
    <Fact>
    Public Sub WholeGameScoresRoundsAndEntersTheHighScores()
        NewFolder()
        ' Maps each shipped question's text (field 1) to its correct answer (field 2), so the
        ' right radio button can be found by its caption however the choices were shuffled.
        Dim dicRight As Dictionary(Of String, String) = ShippedQuestions().Select(Function(strLine) strLine.Split("|"c)).ToDictionary(Function(strField) strField(1), Function(strField) strField(2))
        Dim frm As frmSolnoLio = StartMainWindow()
        frm.tmrQuestion.Interval = 1    ' shortens the reading delay before the choices show
        ' The 2 picks the skill level whose table is Expert.dat, as the 'Trivia Expert' text and
        ' the Expert.dat line checked at the end bear out.
        PlayAllCategories(frm, 2)
        Assert.Equal("Good Luck", frm.grpRound.Text)
        Assert.Contains("'Trivia Expert'", frm.lblInfo.Text)
        frm.btnBegin.PerformClick()

        Dim intScore As Integer = 0
        Dim intCorrect As Integer = 0
        For intQuestion As Integer = 0 To 29
            ' tmrSkill running is taken as the sign that the choices are shown and can be
            ' answered.
            WaitFor(Function() frm.tmrSkill.Enabled)
            Dim radOptions() As RadioButton = {frm.radOption1, frm.radOption2, frm.radOption3, frm.radOption4}
            ' Single throws unless exactly one of the four captions is the right answer.
            Dim radRight As RadioButton = radOptions.Single(Function(rad) rad.Text = dicRight(frm.lblQuestion.Text))
            ' The counter restarts each round: zero-based question 12 shows "3 of 10".
            Assert.Equal(CStr(intQuestion Mod 10 + 1) & " of 10", frm.lblQuestionCount.Text)
            If intQuestion = 4 Then
                ' Left to time out: only the right answer turns green, and nothing is scored.
                WaitFor(Function() Not frm.tmrSkill.Enabled)
                ' A timeout leaves the timer bar at zero.
                Assert.Equal(0, frm.pbrTimer.Value)
                Assert.Equal(Color.LightGreen, radRight.BackColor)
                Assert.Equal(3, radOptions.Count(Function(rad) rad.BackColor = Color.Transparent))
            ElseIf intQuestion Mod 3 = 0 Then
                Dim radWrong As RadioButton = radOptions.First(Function(rad) rad IsNot radRight)
                radWrong.PerformClick()
                ' A wrong pick turns crimson, and the right one is still shown in green beside it.
                Assert.Equal(Color.Crimson, radWrong.BackColor)
                Assert.Equal(Color.LightGreen, radRight.BackColor)
            Else
                radRight.PerformClick()
                Assert.Equal(Color.LightGreen, radRight.BackColor)
                ' Points are a third of the timer's remaining Value, rounded, so a right answer
                ' with 240 left earns 80.
                Assert.Equal(CInt(Math.Round(frm.pbrTimer.Value / 3)), CInt(frm.lblPoints.Text))
                intScore += CInt(frm.lblPoints.Text)
                intCorrect += 1
            End If
            ' The score is checked after every question, so a wrong or timed-out question must
            ' leave it unchanged.
            Assert.Equal(intScore.ToString, frm.lblScore.Text)
            ' The question group must be disabled once a question is answered or has timed out.
            Assert.False(frm.grpQuestion.Enabled)

            ' The tenth question of rounds one and two leads to round statistics, and the
            ' thirtieth leads to the final statistics.
            Select Case intQuestion
                Case 9, 19
                    Assert.Equal("&Next Round", frm.btnNext.Text)
                Case 29
                    Assert.Equal("&Final Statistics", frm.btnNext.Text)
                Case Else
                    Assert.Equal("&Next Question", frm.btnNext.Text)
            End Select
            frm.btnNext.PerformClick()

            Select Case intQuestion
                Case 9
                    Assert.Equal("Round #1 Statistics", frm.grpRound.Text)
                    Assert.Contains("You answered 5 questions correct in Round #1", frm.lblInfo.Text)
                    Assert.Equal("&Begin Round Two", frm.btnBegin.Text)
                    frm.btnBegin.PerformClick()
                    ' Each new round gives the form its own BackColor: Thistle for round two and
                    ' Lavender for round three.
                    Assert.Equal(Color.Thistle, frm.BackColor)
                Case 19
                    Assert.Equal("Round #2 Statistics", frm.grpRound.Text)
                    Assert.Contains("Nice Job!  You answered 7 questions correct in Round #2", frm.lblInfo.Text)
                    ' 5 right in round one plus 7 in round two makes 12 of the first 20.
                    Assert.Contains("a total of 12 questions correct out of 20", frm.lblInfo.Text)
                    frm.btnBegin.PerformClick()
                    Assert.Equal(Color.Lavender, frm.BackColor)
                Case 29
                    Assert.Equal("Round #3 Statistics", frm.grpRound.Text)
                    Assert.Contains("Nice Play!  You answered 7 questions correct in Round #3", frm.lblInfo.Text)
                    ' 12 plus round three's 7 makes 19 of 30.
                    Assert.Contains("a total of 19 questions correct out of 30", frm.lblInfo.Text)
                    Assert.Equal("Game Over", frm.lblRound.Text)
                    ' After the last round no round is left to begin, and the same button now ends
                    ' the game.
                    Assert.Equal("&Game Over", frm.btnBegin.Text)
            End Select
        Next
        ' 5 + 7 + 7 right answers.
        Assert.Equal(19, intCorrect)

        Dim strExpertRows() As String = Nothing
        Using dlgScript As New DialogScript()
            ' The queued input answers the name prompt, and the high-score form that follows is
            ' read and closed.
            dlgScript.Input("Ada").Expect(Of frmHighScores)(Sub(frmTable)
                                                               strExpertRows = frmTable.lstExpert.Items.Cast(Of String)().ToArray()
                                                               frmTable.Close()
                                                           End Sub)
            frm.btnBegin.PerformClick()
            Assert.True(dlgScript.Done)
        End Using
        ' Expert.dat must hold exactly this one line: the name, the score summed above, today's
        ' short date, and the 19 right answers.
        Assert.Equal({"Ada|" & intScore & "|" & Today.ToShortDateString & "|19"}, File.ReadAllLines("Expert.dat"))
        ' Two heading rows come before the single score row in the Expert list.
        Assert.Equal(3, strExpertRows.Length)
        Assert.StartsWith("1     Ada", strExpertRows(2))
        ' Game Over returns the main window to its idle screen with Play available again.
        Assert.True(frm.grpInstructions.Visible)
        Assert.True(frm.btnPlay.Enabled)
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' Load Game refuses a missing skill level, a missing category and fewer than 30 questions,
    ''' also when a category holds fewer than its share, keeping the form open each time; closing
    ''' the form then cancels back to the idle screen.
    ''' </summary>
    <Fact>
    Public Sub OptionsRefuseIncompleteChoicesAndClosingCancels()
        NewFolder()
        ' Ten more History lines give History 20 questions against 10 in each other category, the
        ' count the F12 list shows for the shipped file.
        File.AppendAllLines("SolnoLio.dat", Enumerable.Range(1, 10).Select(Function(intLine) "History|Question " & intLine & "|a|b|c|d"))
        Dim frm As frmSolnoLio = StartMainWindow()
        Dim intCheckedAfterSelectAll As Integer
        Dim intCheckedAfterClearAll As Integer
        Using dlgScript As New DialogScript()
            ' First Start with nothing chosen: refused for the missing skill level.
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt) frmOpt.btnStart.PerformClick())
            ' With a skill chosen, Select All and then Clear leave no category, so Start is
            ' refused for that.
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt)
                                                 frmOpt.radMedium.Checked = True
                                                 frmOpt.BtnSelectAll.PerformClick()
                                                 intCheckedAfterSelectAll = frmOpt.grpCategories.Controls.OfType(Of CheckBox)().Count(Function(chk) chk.Checked)
                                                 frmOpt.btnClear.PerformClick()
                                                 intCheckedAfterClearAll = frmOpt.grpCategories.Controls.OfType(Of CheckBox)().Count(Function(chk) chk.Checked)
                                                 frmOpt.btnStart.PerformClick()
                                             End Sub)
            ' Two categories of 10 each give only 20 of the 30 questions.
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt)
                                                 frmOpt.chkCat1.Checked = True
                                                 frmOpt.chkCat3.Checked = True
                                                 frmOpt.btnStart.PerformClick()
                                             End Sub)
            ' Geography's 10 and History's 20 make 30, but Geography's share is 15.
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt)
                                                 frmOpt.chkCat3.Checked = False
                                                 frmOpt.chkCat2.Checked = True
                                                 frmOpt.btnStart.PerformClick()
                                             End Sub)
            ' Closing the form without a successful Start is taken as cancelling the game.
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt) frmOpt.Close())
            frm.btnPlay.PerformClick()
            Assert.True(dlgScript.Done)
            ' Exactly four refusals in step order; the final close shows no message.
            Assert.Equal({"Skill level not selected", "No Category Selected", "Select Additional Category", "Select Additional Category"}, dlgScript.MessageTitles)
        End Using
        Assert.Equal(12, intCheckedAfterSelectAll)
        Assert.Equal(0, intCheckedAfterClearAll)
        ' Geography's box was left checked on the form, yet g_blnGeography must read False after
        ' the cancel.
        Assert.True(g_blnUserCancelled)
        Assert.False(g_blnGeography)
        Assert.False(frm.grpRound.Visible)
        Assert.True(frm.grpInstructions.Visible)
        Assert.True(frm.btnPlay.Enabled)
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' The n-th chosen category (in checkbox order) gets the n-th share of 30.
    ''' </summary>
    <Theory>
    <InlineData("1,2,3", "10,10,10")>
    <InlineData("1,4,9,11", "6,8,8,8")>
    <InlineData("1,2,3,4,5,6,7", "4,4,4,4,4,5,5")>
    <InlineData("1,2,3,4,5,6,7,8,9,10,11,12", "2,2,2,2,2,2,3,3,3,3,3,3")>
    Public Sub LoadGameSharesThirtyQuestionsAmongTheChosenCategories(ByVal strBoxes As String, ByVal strShares As String)
        NewFolder()
        ' LoadOptionForm is called directly here, not through Play, so the counts, the category
        ' arrays and the category flags are prepared first.
        GetCategoricalCount()
        LoadCategoricalArrays()
        ResetCategoricalBooleans()
        Dim strCategories As New List(Of String)
        Using dlgScript As New DialogScript()
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt)
                                                 frmOpt.radLow.Checked = True
                                                 For Each strBox As String In strBoxes.Split(","c)
                                                     Dim chkCategory As CheckBox = frmOpt.grpCategories.Controls.OfType(Of CheckBox)().Single(Function(chk) chk.Name = "chkCat" & strBox)
                                                     chkCategory.Checked = True
                                                     ' Keeps the caption up to " (" as the category name,
                                                     ' to match Trivia.Category; a caption without " ("
                                                     ' would make IndexOf return -1 and Substring throw.
                                                     strCategories.Add(chkCategory.Text.Substring(0, chkCategory.Text.IndexOf(" (")))
                                                 Next
                                                 frmOpt.btnStart.PerformClick()
                                             End Sub)
            LoadOptionForm()
            Assert.True(dlgScript.Done)
        End Using
        Assert.False(g_blnUserCancelled)
        ' Whatever the number of categories, the shares in every case sum to 30.
        Assert.Equal(30, Quiz.Length)
        ' No question may be drawn twice within a game.
        Assert.Equal(30, Quiz.Select(Function(trv) trv.Question).Distinct().Count())
        ' Counts are listed in the order the boxes were checked: for boxes 1, 4, 9 and 11 the
        ' first chosen category holds 6 and the other three hold 8 each.
        Assert.Equal(strShares, String.Join(",", strCategories.Select(Function(strCategory) Quiz.Count(Function(trv) trv.Category = strCategory))))
    End Sub

    ''' <summary>
    ''' Every question lands in its category's array with its four choices shuffled, and Answer
    ''' names the slot where the correct one (field 2) landed; a line of an unknown category is
    ''' counted as misspelled and loaded nowhere.
    ''' </summary>
    <Fact>
    Public Sub QuestionsLoadWithShuffledChoicesAndTheirAnswer()
        NewFolder()
        ' "Movies" matches none of the game's categories.
        File.AppendAllText("SolnoLio.dat", "Movies|Who directed Jaws?|Steven Spielberg|George Lucas|James Cameron|Ridley Scott" & vbLf)
        GetCategoricalCount()
        LoadCategoricalArrays()
        ' The total counts every line, 120 shipped plus the unknown one, even though that line is
        ' loaded nowhere.
        Assert.Equal(121, g_intQuestionCount)
        Assert.Equal(1, g_intMisspelledCategory)
        Assert.Equal(10, g_intWorldCapitalsCount)

        ' Array slots whose Question is Nothing are dropped, so only loaded questions are counted;
        ' the Movies line is in none of these arrays, leaving 120.
        Dim trvLoaded() As Trivia = {Geography, History, Literature, Places, Political, PotLuck, Quotes, Science, Sports, Vocabulary, Water, WorldCapitals}.SelectMany(Function(trvArray) trvArray).Where(Function(trv) trv.Question IsNot Nothing).ToArray()
        Assert.Equal(120, trvLoaded.Length)
        Dim blnShuffled As Boolean = False
        For Each strLine As String In ShippedQuestions()
            Dim strField() As String = strLine.Split("|"c)
            Dim trv As Trivia = trvLoaded.Single(Function(trvQuestion) trvQuestion.Question = strField(1))
            Dim strChoices() As String = {trv.Choice1, trv.Choice2, trv.Choice3, trv.Choice4}
            Assert.Equal(strField(0), trv.Category)
            ' Sorting both sides compares the four choices as a set, so shuffling may reorder them
            ' but must neither lose nor duplicate one.
            Assert.Equal(strField.Skip(2).OrderBy(Function(str) str), strChoices.OrderBy(Function(str) str))
            ' Answer is 1-based: an Answer of 3 means Choice3, which is strChoices(2), holds field
            ' 2.
            Assert.Equal(strField(2), strChoices(trv.Answer - 1))
            blnShuffled = blnShuffled Or trv.Answer <> 1
        Next
        ' Across the 120 questions, at least one correct answer must have left the first slot.
        Assert.True(blnShuffled)
    End Sub

    ''' <summary>
    ''' The Game Over button, as the last round leaves it, ranks the score in the Novice table: a full table takes it in its place and drops
    ''' the lowest, a table not yet full takes a lower score last, a missing table is created with
    ''' it, and a score below a full table changes nothing and asks for no name. A placing score
    ''' asks the name until one is given and keeps twenty characters of it, leaving out the '|'
    ''' that separates the fields.
    ''' </summary>
    <Theory>
    <InlineData("900,800,700,600,500", 750, "900,800,750,700,600")>
    <InlineData("900,800,700", 100, "900,800,700,100")>
    <InlineData("", 100, "100")>
    <InlineData("900,800,700,600,500", 400, "900,800,700,600,500")>
    Public Sub GameOverRanksTheScoreInTheHighScoreTable(ByVal strTable As String, ByVal intScore As Integer, ByVal strExpected As String)
        NewFolder()
        Dim strToday As String = Today.ToShortDateString
        If strTable <> "" Then
            ' Each row is "Player <score>|<score>|<date>|20", so field 1 is the score read back
            ' below.
            File.WriteAllLines("Novice.dat", strTable.Split(","c).Select(Function(strScore) "Player " & strScore & "|" & strScore & "|" & strToday & "|20"))
        End If
        ' A snapshot for the case where the file must come through byte for byte unchanged.
        Dim strBefore As String = If(strTable = "", "", File.ReadAllText("Novice.dat"))
        ' The score places exactly when the expected list differs from the given one; 400 under a
        ' full table ending at 500 does not.
        Dim blnPlaces As Boolean = strExpected <> strTable
        Dim frm As frmSolnoLio = StartMainWindow()
        ' Skill level 0 selects Novice.dat instead of playing a game; the score label, button
        ' caption and visible round group set up the state the last round leaves.
        g_intSkillLevel = 0
        frm.lblScore.Text = intScore.ToString
        frm.btnBegin.Text = "&Game Over"
        frm.grpRound.Visible = True
        Using dlgScript As New DialogScript()
            If blnPlaces Then
                ' The empty first reply must be asked again. The second reply has its '|' removed
                ' before the cut to twenty characters: the 34-character entry becomes 33, and its
                ' first twenty are what is stored.
                dlgScript.Input("").Input("Augusta Ada |King-Noel of Lovelace").Expect(Of frmHighScores)(Sub(frmTable) frmTable.Close())
            End If
            frm.btnBegin.PerformClick()
            ' A placing score only prompts for the name through input, and a non-placing one
            ' prompts for nothing; neither shows a message box.
            Assert.Empty(dlgScript.MessageTitles)
            Assert.True(dlgScript.Done)
        End Using
        Dim strLines() As String = File.ReadAllLines("Novice.dat")
        Assert.Equal(strExpected, String.Join(",", strLines.Select(Function(strLine) strLine.Split("|"c)(1))))
        If blnPlaces Then
            ' The fourth field reads 0 here, where no questions were answered, in place of the
            ' right-answer count the whole-game test stores.
            Assert.Contains("Augusta Ada King-Noe|" & intScore & "|" & strToday & "|0", strLines)
        Else
            Assert.Equal(strBefore, File.ReadAllText("Novice.dat"))
        End If
        HideMainWindow(frm)
    End Sub

End Class
