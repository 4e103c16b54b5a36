''' <summary>
''' Jobs 5 and 6: the maintenance password, and frmFileMaint editing SolnoLio.dat.
''' </summary>
Public Class MaintenanceTests

    ''' <summary>
    ''' Opens frmFileMaint as File > Maintenance does after the password, runs actEdit on it, leaves
    ''' it with its Exit button and returns the titles of the message boxes it showed.
    ''' </summary>
    Private Function Maintain(ByVal actEdit As Action(Of frmFileMaint)) As List(Of String)
        ' Pressing btnClose after the edit closes the form, so ShowQuestionMaintenance returns and
        ' the collected message titles can be returned.
        Using dlgScript As New DialogScript()
            dlgScript.Expect(Of frmFileMaint)(Sub(frm)
                                                   actEdit(frm)
                                                   frm.btnClose.PerformClick()
                                               End Sub)
            ' Called directly, without the password step that File > Maintenance requires.
            ShowQuestionMaintenance()
            Assert.True(dlgScript.Done)
            Return dlgScript.MessageTitles
        End Using
    End Function

    ''' <summary>
    ''' Fills every text field but no category radio, so each caller chooses the category, or leaves
    ''' it unset to reach "No Category Selected".
    ''' </summary>
    Private Sub FillQuestion(ByVal frm As frmFileMaint, ByVal strQuestion As String)
        frm.txtQuestion.Text = strQuestion
        frm.txtAnswer.Text = "Right"
        frm.txtIncorrect1.Text = "Wrong one"
        frm.txtIncorrect2.Text = "Wrong two"
        frm.txtIncorrect3.Text = "Wrong three"
    End Sub

    ''' <summary>
    ''' A blank entry denies at once, three wrong entries deny with a message each, and the right
    ''' one (in any letter case) opens frmFileMaint.
    ''' </summary>
    <Theory>
    <InlineData("", "", False)>
    <InlineData("guess,again,PASSWORD", "Password Incorrect,Password Incorrect,Password Incorrect,Access is Denied", False)>
    <InlineData("guess,password_placeholder", "Password Incorrect", True)>
    Public Sub MaintenanceAsksThePassword(ByVal strEntries As String, ByVal strMessages As String, ByVal blnOpens As Boolean)
        NewFolder()
        Dim frm As frmSolnoLio = StartMainWindow()
        Dim blnOpened As Boolean = False
        Using dlgScript As New DialogScript()
            ' One password round per entry; the blank case splits into a single empty entry.
            For Each strEntry As String In strEntries.Split(","c)
                dlgScript.Expect(Of frmPassword)(Sub(frmAsk)
                                                      frmAsk.txtPassword.Text = strEntry
                                                      frmAsk.btnOK.PerformClick()
                                                  End Sub)
            Next
            ' frmFileMaint is expected only in the case whose last entry is the right one.
            If blnOpens Then
                dlgScript.Expect(Of frmFileMaint)(Sub(frmMaint)
                                                       blnOpened = True
                                                       frmMaint.Close()
                                                   End Sub)
            End If
            frm.mnuFileMaintenance.PerformClick()
            Assert.True(dlgScript.Done)
            ' Joining an empty list gives "", which matches the blank case where no message is
            ' shown.
            Assert.Equal(strMessages, String.Join(",", dlgScript.MessageTitles))
        End Using
        ' The verified flag follows the outcome in both directions.
        Assert.Equal(blnOpens, g_blnPasswordVerified)
        Assert.Equal(blnOpens, blnOpened)
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' Adds a question under radCategory10, which is saved as lower-case "water". It becomes number
    ''' 121 after the 120 shipped, and the game loader must then count it as Water and not as
    ''' misspelled.
    ''' </summary>
    <Fact>
    Public Sub AddedQuestionIsSavedCountedAndLoaded()
        NewFolder()
        Dim strNumber As String = Nothing
        Dim strMessages As List(Of String) = Maintain(Sub(frm)
                                                         frm.btnAdd.PerformClick()
                                                         FillQuestion(frm, "Which sea has no coastline?")
                                                         frm.radCategory10.Checked = True
                                                         frm.btnSave.PerformClick()
                                                         strNumber = frm.txtNumber.Text
                                                     End Sub)
        Assert.Equal({"Update Successful"}, strMessages)
        Assert.Equal("121", strNumber)
        ' The new record is appended as the file's last line, in the same six-field, '|'-separated
        ' layout the loader reads.
        Assert.Equal("water|Which sea has no coastline?|Right|Wrong one|Wrong two|Wrong three", File.ReadAllLines("SolnoLio.dat").Last())
        GetCategoricalCount()
        LoadCategoricalArrays()
        ' The 10 shipped Water questions plus the added one; the lower-case category is still
        ' matched.
        Assert.Equal(11, g_intWaterCount)
        Assert.Equal(0, g_intMisspelledCategory)
        Assert.Contains(Water, Function(trv) trv.Question = "Which sea has no coastline?")
    End Sub

    ''' <summary>
    ''' Browsing stops with a message at either end and checks each record's category radio; Update
    ''' rewrites the record on screen in place.
    ''' </summary>
    <Fact>
    Public Sub BrowsedQuestionIsUpdatedInPlace()
        NewFolder()
        Dim strLast As String = Nothing
        Dim strLastCategory As String = Nothing
        Dim strFirst As String = Nothing
        Dim strMessages As List(Of String) = Maintain(Sub(frm)
                                                         ' Last, then Next past the end, gives the "Last
                                                         ' Question" message and stays on record 120.
                                                         frm.btnLast.PerformClick()
                                                         frm.btnNext.PerformClick()
                                                         strLast = frm.txtNumber.Text & " " & frm.txtQuestion.Text
                                                         ' Browsing checks exactly one category radio, the
                                                         ' one for the record shown.
                                                         strLastCategory = frm.grpCategory.Controls.OfType(Of RadioButton)().Single(Function(rad) rad.Checked).Text
                                                         ' First, then Prev past the start, gives "First
                                                         ' Question" and stays on record 1.
                                                         frm.btnFirst.PerformClick()
                                                         frm.btnPrev.PerformClick()
                                                         strFirst = frm.txtNumber.Text & " " & frm.txtQuestion.Text
                                                         ' Moves to record 2, whose answer is changed and
                                                         ' saved.
                                                         frm.btnNext.PerformClick()
                                                         frm.txtAnswer.Text = "The Sahara"
                                                         frm.btnSave.PerformClick()
                                                     End Sub)
        Assert.Equal({"Last Question", "First Question", "Update Successful"}, strMessages)
        Assert.Equal("120 What is the capital of New Zealand?", strLast)
        Assert.Equal("World Capitals", strLastCategory)
        Assert.Equal("1 What is the longest river in South America?", strFirst)
        Dim strLines() As String = File.ReadAllLines("SolnoLio.dat")
        ' Update does not add a line: the file still holds 120.
        Assert.Equal(120, strLines.Length)
        ' Record numbers are 1-based, so record 2 is the file's second line, at index 1.
        Assert.Equal("geography|Which is the largest desert in Africa?|The Sahara|Kalahari|Namib|Gobi", strLines(1))
        ' Every line after the updated one is left exactly as shipped.
        Assert.Equal(ShippedQuestions().Skip(2), strLines.Skip(2))
    End Sub

    ''' <summary>
    ''' Leaving an incomplete record is refused with the first missing field's message; Clear blanks
    ''' the form, and in add mode it drops the new entry and shows the first record again.
    ''' </summary>
    <Fact>
    Public Sub IncompleteQuestionIsRefusedFieldByField()
        NewFolder()
        Dim strAfterAddClear As String = Nothing
        Dim strMessages As List(Of String) = Maintain(Sub(frm)
                                                         ' Clear blanks the record on screen, so the Next
                                                         ' that follows is refused with "All Fields Blank".
                                                         frm.btnClear.PerformClick()
                                                         frm.btnNext.PerformClick()
                                                         ' Each step fills one more field and presses Next:
                                                         ' an answer alone, then a question without an
                                                         ' answer, then only one wrong answer.
                                                         frm.txtAnswer.Text = "Right"
                                                         frm.btnNext.PerformClick()
                                                         frm.txtQuestion.Text = "Question"
                                                         frm.txtAnswer.Text = ""
                                                         frm.btnNext.PerformClick()
                                                         frm.txtAnswer.Text = "Right"
                                                         frm.txtIncorrect1.Text = "Wrong one"
                                                         frm.btnNext.PerformClick()
                                                         ' Every text field is filled, but Clear also left no
                                                         ' category checked.
                                                         FillQuestion(frm, "Question")
                                                         frm.btnNext.PerformClick()
                                                         ' Add, then Clear, drops the unsaved new entry.
                                                         frm.btnAdd.PerformClick()
                                                         FillQuestion(frm, "Question")
                                                         frm.btnClear.PerformClick()
                                                         strAfterAddClear = frm.txtNumber.Text & " " & frm.txtQuestion.Text & " " & frm.btnSave.Text & " " & frm.btnAdd.Enabled
                                                     End Sub)
        Assert.Equal({"All Fields Blank", "No Question Entered", "No Answer Entered", "Incorrect Responses Incomplete", "No Category Selected"}, strMessages)
        ' Record 1 is shown again, Save reads "&Update" again and Add is re-enabled.
        Assert.Equal("1 What is the longest river in South America? &Update True", strAfterAddClear)
        ' Nothing was saved, so the file is exactly as shipped.
        Assert.Equal(ShippedQuestions(), File.ReadAllLines("SolnoLio.dat"))
    End Sub

    ''' <summary>
    ''' With no question file, or an empty one, the form starts locked with only Add usable, Sort
    ''' has nothing to do, and the first Save writes the file with that one question.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub FirstQuestionStartsTheFile(ByVal blnEmptyFile As Boolean)
        ' Called with False, so no SolnoLio.dat is present unless the theory writes an empty one.
        NewFolder(False)
        If blnEmptyFile Then File.WriteAllText("SolnoLio.dat", "")
        Dim strStart As String = Nothing
        Dim strNumber As String = Nothing
        Dim strMessages As List(Of String) = Maintain(Sub(frm)
                                                         ' Captures the starting state: record number,
                                                         ' instructions label, Save, the question box, Next
                                                         ' and Add.
                                                         strStart = frm.txtNumber.Text & " " & frm.lblInstructions.Visible & " " & frm.btnSave.Enabled & " " & frm.txtQuestion.Enabled & " " & frm.btnNext.Enabled & " " & frm.btnAdd.Enabled
                                                         ' Sort on no records adds no message; only the
                                                         ' save's message is expected.
                                                         frm.mnuFileSort.PerformClick()
                                                         frm.btnAdd.PerformClick()
                                                         FillQuestion(frm, "What is the first question?")
                                                         frm.radCategory0.Checked = True
                                                         frm.btnSave.PerformClick()
                                                         strNumber = frm.txtNumber.Text
                                                     End Sub)
        ' Record 0 with the instructions shown, and everything locked but Add.
        Assert.Equal("0 True False False False True", strStart)
        Assert.Equal({"Update Successful"}, strMessages)
        ' The first saved question becomes record 1.
        Assert.Equal("1", strNumber)
        ' radCategory0 is saved as lower-case "geography".
        Assert.Equal({"geography|What is the first question?|Right|Wrong one|Wrong two|Wrong three"}, File.ReadAllLines("SolnoLio.dat"))
    End Sub

    ''' <summary>
    ''' File > Sort By Category, though its menu item is hidden, orders the file by category and
    ''' keeps the order of questions within one category.
    ''' </summary>
    <Fact>
    Public Sub SortOrdersTheFileByCategory()
        NewFolder(False)
        File.WriteAllLines("SolnoLio.dat", {"water|W1|a|b|c|d", "geography|G1|a|b|c|d", "history|H1|a|b|c|d", "geography|G2|a|b|c|d"})
        Dim strMessages As List(Of String) = Maintain(Sub(frm) frm.mnuFileSort.PerformClick())
        Assert.Equal({"Sorted By Category"}, strMessages)
        ' Categories come out in alphabetical order, and G1 stays ahead of G2 as in the input.
        Assert.Equal({"geography|G1|a|b|c|d", "geography|G2|a|b|c|d", "history|H1|a|b|c|d", "water|W1|a|b|c|d"}, File.ReadAllLines("SolnoLio.dat"))
    End Sub

End Class
