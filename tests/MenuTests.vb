''' <summary>
''' Jobs 4 and 7 to 10: the high-score tables, the sound switch, the help forms and the two hidden
''' lists that F12 and F10 reveal.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' Raises the main window's KeyDown event, as a key press does with KeyPreview on.
    ''' </summary>
    Private Sub PressKey(ByVal frm As frmSolnoLio, ByVal keyPressed As Keys)
        ' OnKeyDown is protected on Control, so it is reached through reflection on the form
        ' itself, not routed through a focused child.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(keyPressed)})
    End Sub

    ''' <summary>
    ''' Expert has two rows, Novice one and Average no file. Each list starts with two heading
    ''' lines, so the lengths are 4, 2 and 3.
    ''' </summary>
    <Fact>
    Public Sub HighScoresListTheThreeTables()
        NewFolder()
        Dim strToday As String = Today.ToShortDateString
        File.WriteAllLines("Expert.dat", {"Ada|1234|" & strToday & "|25", "Bob|870|" & strToday & "|21"})
        File.WriteAllLines("Novice.dat", {"Cy|300|" & strToday & "|9"})
        Dim frm As frmSolnoLio = StartMainWindow()
        Dim strExpert(), strAverage(), strNovice() As String
        Using dlgScript As New DialogScript()
            dlgScript.Expect(Of frmHighScores)(Sub(frmTable)
                                                    strExpert = frmTable.lstExpert.Items.Cast(Of String)().ToArray()
                                                    strAverage = frmTable.lstAverage.Items.Cast(Of String)().ToArray()
                                                    strNovice = frmTable.lstNovice.Items.Cast(Of String)().ToArray()
                                                    frmTable.btnClose.PerformClick()
                                                End Sub)
            frm.mnuFileHighScores.PerformClick()
            Assert.True(dlgScript.Done)
        End Using
        Assert.Equal({4, 2, 3}, {strExpert.Length, strAverage.Length, strNovice.Length})
        Assert.StartsWith("Rank  Players Name", strAverage(0))
        ' Each row has the rank padded to 6, the name to 20, and the score with a group separator
        ' right-aligned in 7 (1234 shows as "  1,234"). Then come 3 spaces, the date padded to 10,
        ' and the count right-aligned in 6.
        Assert.Equal("1     " & "Ada".PadRight(20) & "  1,234   " & strToday.PadRight(10) & "    25", strExpert(2))
        Assert.Equal("2     " & "Bob".PadRight(20) & "    870   " & strToday.PadRight(10) & "    21", strExpert(3))
        Assert.StartsWith("1     Cy ", strNovice(2))
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' With sound off no sound is played, so the missing .wav files go unnoticed; with sound on
    ''' the click sound is looked for again.
    ''' </summary>
    <Fact>
    Public Sub SoundOffSilencesEverySoundAndSoundOnRestoresThem()
        ' Removes every .wav file from the new folder, so any attempt to play a sound fails.
        For Each strFile As String In Directory.GetFiles(NewFolder(), "*.wav")
            File.Delete(strFile)
        Next
        Dim frm As New frmSolnoLio
        frm.Show()
        ' Sound is switched off before waiting for Play, so any sound the window would play
        ' afterwards must already be silenced.
        frm.mnuSoundOff.PerformClick()
        Assert.Equal({False, True}, {frm.mnuSoundOn.Checked, frm.mnuSoundOff.Checked})
        WaitFor(Function() frm.btnPlay.Enabled)
        ' With sound off, the click must not throw even though its file is missing.
        PlayClick()
        frm.mnuSoundOn.PerformClick()
        Assert.Equal({True, False}, {frm.mnuSoundOn.Checked, frm.mnuSoundOff.Checked})
        Assert.True(g_blnSound)
        ' With sound on, the click looks for its missing file again and throws.
        Assert.ThrowsAny(Of Exception)(Sub() PlayClick())
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' Help > Instructions and Help > About fade in and close again, the one with its button, the
    ''' other with the close box.
    ''' </summary>
    <Fact>
    Public Sub HelpMenuShowsInstructionsAndAbout()
        NewFolder()
        Dim frm As frmSolnoLio = StartMainWindow()
        Dim strInstructions() As String = Nothing
        Dim dblAboutOpacity As Double
        Using dlgScript As New DialogScript()
            dlgScript.Expect(Of frmInstructions)(Sub(frmHelp)
                                                      ' Waits for the fade-in timer to stop before reading
                                                      ' the form.
                                                      WaitFor(Function() Not frmHelp.tmrOpacity.Enabled)
                                                      strInstructions = frmHelp.lstInstructions.Items.Cast(Of String)().ToArray()
                                                      frmHelp.btnClose.PerformClick()
                                                  End Sub)
            dlgScript.Expect(Of frmAbout)(Sub(frmAboutBox)
                                               WaitFor(Function() Not frmAboutBox.tmrOpacity.Enabled)
                                               dblAboutOpacity = frmAboutBox.Opacity
                                               frmAboutBox.Close()
                                           End Sub)
            frm.mnuHelpInstructions.PerformClick()
            frm.mnuAbout.PerformClick()
            Assert.True(dlgScript.Done)
        End Using
        Assert.Contains("1.  Click on Play to begin a game. (F4)", strInstructions)
        ' The fade ends at full opacity.
        Assert.Equal(1, dblAboutOpacity)
        Assert.Empty(Application.OpenForms.OfType(Of frmInstructions)())
        Assert.Empty(Application.OpenForms.OfType(Of frmAbout)())
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' The appended Movies line is counted on the "1 - Mispelled" line and in the total of 121. A
    ''' second F12 hides the count button and list again.
    ''' </summary>
    <Fact>
    Public Sub F12CountListsTheQuestionFile()
        NewFolder()
        File.AppendAllText("SolnoLio.dat", "Movies|Who directed Jaws?|Steven Spielberg|George Lucas|James Cameron|Ridley Scott" & vbLf)
        Dim frm As frmSolnoLio = StartMainWindow()
        PressKey(frm, Keys.F12)
        Assert.True(frm.btnCount.Visible AndAlso frm.lstCatCount.Visible)
        frm.btnCount.PerformClick()
        Assert.Equal({"10 - Geography", "10 - History", "10 - Literature", "10 - Places", "10 - Political", "10 - PotLuck", "10 - Quotes", "10 - Science", "10 - Sports", "10 - Vocabulary", "10 - Water", "10 - World", "1 - Mispelled", "--------------------------", "121 - Total Questions"}, frm.lstCatCount.Items.Cast(Of String)())
        PressKey(frm, Keys.F12)
        Assert.False(frm.btnCount.Visible OrElse frm.lstCatCount.Visible)
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' F10 lists the game's thirty questions, nine lines each: number, category, question, the four
    ''' choices and the slot of the right one. Before the first game it does nothing.
    ''' </summary>
    <Fact>
    Public Sub F10ListsTheThirtyQuestionsOfTheGame()
        NewFolder()
        Dim dicRight As Dictionary(Of String, String) = ShippedQuestions().Select(Function(strLine) strLine.Split("|"c)).ToDictionary(Function(strField) strField(1), Function(strField) strField(2))
        Dim frm As frmSolnoLio = StartMainWindow()
        ' With no quiz drawn yet, F10 must leave the list hidden.
        Quiz = Nothing
        PressKey(frm, Keys.F10)
        Assert.False(frm.lstQuestions.Visible)
        PlayAllCategories(frm, 0)
        PressKey(frm, Keys.F10)
        Assert.True(frm.lstQuestions.Visible)
        Dim objLines() As Object = frm.lstQuestions.Items.Cast(Of Object)().ToArray()
        ' 30 questions times 9 lines each.
        Assert.Equal(270, objLines.Length)
        For intQuestion As Integer = 0 To 29
            Dim objBlock() As Object = objLines.Skip(intQuestion * 9).Take(9).ToArray()
            Assert.Equal(intQuestion + 1, objBlock(0))
            Assert.Equal(dicRight(objBlock(2)), objBlock(2 + CInt(objBlock(7))))
        Next
        ' F10 toggles, so a second press hides the list.
        PressKey(frm, Keys.F10)
        Assert.False(frm.lstQuestions.Visible)
        HideMainWindow(frm)
    End Sub

End Class
