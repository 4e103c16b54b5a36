Option Explicit On

''' <summary>
''' Options window that collects a skill level and a set of categories, then fills the shared Quiz
''' array and the skill and cancel flags that the rest of the program reads once the window closes.
''' Control runs from the Start button through validation, selection counting, the share table and
''' the random draw, in that order. Category order is fixed by the chkCat indices, and it must stay
''' aligned with the Geography-to-World Capitals order used in GetSelectedCategories and
''' LoadQuizArray.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The controls exist after InitializeComponent, but the chkCat and radSkill arrays are filled
    ''' only in the Load handler, so nothing may index them before Load has run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Form Level Variables "
    ''' <summary>
    ''' Index 0 to 11 follows the category order Geography, History, Literature, Places, Political,
    ''' PotLuck, Quotes, Science, Sports, Vocabulary, Water, World Capitals, and every loop over
    ''' categories in this class depends on that order.
    ''' </summary>
    Private chkCat(11) As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Index 0, 1 and 2 map to the low, medium and high buttons, and the index of the checked
    ''' button becomes g_intSkillLevel.
    ''' </summary>
    Private radSkill(2) As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Set by GetSelectedCategories when the chosen categories hold fewer than 30 questions in all,
    ''' and read by btnStart_Click to stop before the quiz is built.
    ''' </summary>
    Private m_blnQuestionShortfall As Boolean
    ''' <summary>
    ''' Picks the target slot, 0 to 29, in Quiz for each drawn question, so quiz order is shuffled
    ''' independently of category order.
    ''' </summary>
    Private rndQuiz As New Random()
    ''' <summary>
    ''' Picks the source row within a category's array for each drawn question.
    ''' </summary>
    Private rndQuestion As New Random()
#End Region
    
    ''' <summary>
    ''' Runs once before the window shows: it builds the control arrays, labels each box with its
    ''' count, starts the fade-in and marks the session as cancelled until Start succeeds.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '********************************************************************************************************************************
        '*  Purpose:    Set level array containing skill radio buttons
        '*  Called By:  Form.Load event
        '********************************************************************************************************************************

        'populate checkbox array
        chkCat(0) = chkCat1
        chkCat(1) = chkCat2
        chkCat(2) = chkCat3
        chkCat(3) = chkCat4
        chkCat(4) = chkCat5
        chkCat(5) = chkCat6
        chkCat(6) = chkCat7
        chkCat(7) = chkCat8
        chkCat(8) = chkCat9
        chkCat(9) = chkCat10
        chkCat(10) = chkCat11
        chkCat(11) = chkCat12

        'populate radio button array
        radSkill(0) = radLow
        radSkill(1) = radMedium
        radSkill(2) = radHigh

        'display number of questions in each category
        chkCat(0).Text &= " (" & g_intGeographyCount & ")"
        ' The counts are appended to the designer captions, so History with 25 questions reads
        ' "History (25)"; they are read once here, so later changes to the globals are not shown.
        chkCat(1).Text &= " (" & g_intHistoryCount & ")"
        chkCat(2).Text &= " (" & g_intLiteratureCount & ")"
        chkCat(3).Text &= " (" & g_intPlacesCount & ")"
        chkCat(4).Text &= " (" & g_intPoliticalCount & ")"
        chkCat(5).Text &= " (" & g_intPotLuckCount & ")"
        chkCat(6).Text &= " (" & g_intQuotesCount & ")"
        chkCat(7).Text &= " (" & g_intScienceCount & ")"
        chkCat(8).Text &= " (" & g_intSportsCount & ")"
        chkCat(9).Text &= " (" & g_intVocabularyCount & ")"
        chkCat(10).Text &= " (" & g_intWaterCount & ")"
        chkCat(11).Text &= " (" & g_intWorldCapitalsCount & ")"

        'enable fade-in effect
        tmrOpacity.Enabled = True

        'indicate that the user didn't press start button.
        g_blnUserCancelled = True

        ' Shows the grand total of questions, separate from the per-category counts on the boxes.
        lblTotal.Text = "There are " & g_intQuestionCount & " Questions to choose from."

    End Sub

    Private Sub BtnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectAll.Click
        '********************************************************************************************************************************
        '*  Purpose:    Checks All checkboxes
        '*  Called By:  Button.Click event
        '********************************************************************************************************************************
        PlayClick()

        Dim x As Integer
        For x = 0 To 11
            ' Setting Checked changes only the boxes; the category flags are taken from them
            ' later, when Start is pressed.
            chkCat(x).Checked = True
        Next

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        '********************************************************************************************************************************
        '*  Purpose:    Clears all checkboxes
        '*  Called By:  Button.Click event
        '********************************************************************************************************************************
        PlayClick()

        Dim x As Integer
        For x = 0 To 11
            chkCat(x).Checked = False
        Next

    End Sub

    ''' <summary>
    ''' Each tick adds 0.2 to opacity, so from the designer's starting opacity of 0 the window
    ''' reaches full opacity after five ticks of 15 ms.
    ''' </summary>
    Private Sub tmrOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpacity.Tick
        '********************************************************************************************************************************
        '*  Purpose:    Fades the window into view
        '*  Called By:  Timer event
        '********************************************************************************************************************************

        Opacity += 20 / 100

        'stop fading in once opacity is 100%
        If Opacity = 1 Then
            ' Stops the ticks once the window is fully shown, ending the fade-in.
            tmrOpacity.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Order matters: the selection must be validated and counted before the share table can be
    ''' sized, and Quiz must be redimensioned before any question is drawn into it.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        '********************************************************************************************************************************
        '*  Purpose:    Distributes questions evenly amongst categories and creates trivia game.
        '*  Called By:  Button.Click event
        '********************************************************************************************************************************

        'if fields are valid, start the game
        If ValidateFields() Then
            ' The click sound plays only after validation passes, so a rejected form gives just
            ' the message box.
            PlayClick()
            'get selected categories
            GetSelectedCategories()

            ' A shortfall has already shown its message and cleared the category flags, so leaving
            ' here keeps the form open for another choice and leaves Quiz untouched.
            If m_blnQuestionShortfall = True Then Exit Sub

            'create a question array and load the array
            ReDim Quiz(29)
            ' ReDim gives 30 new elements with no fields set, which LoadQuestion relies on to tell
            ' free slots from filled ones.
            LoadQuizArray()

            ' Skill level is read after the quiz is built; it sets only g_intSkillLevel and has no
            ' effect on which questions are drawn.
            LoadSkillLevel()

            ' Load set this flag to True so that any other way of closing counts as a cancel; this
            ' is the only place it is cleared, just before closing.
            g_blnUserCancelled = False

            'close the options form.
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Categories are walked in fixed order, and the n-th selected one takes share n from the
    ''' distribution table. For example, with Geography, Places, Sports and Water checked, Geography
    ''' gets 6 questions and the other three get 8 each, 30 in all.
    ''' </summary>
    Private Sub LoadQuizArray()
        '********************************************************************************************************************************
        '*  Purpose:    Adds all the selected questions to the quiz array.
        '*  Called By:  btnStart_Click procedure
        '********************************************************************************************************************************
        Dim intCat As Integer
        ' Counts every question placed across all categories; after the last selected category it
        ' reaches 30.
        Dim intRowTotal As Integer = 0

        ' Index into intCategorySplit; it advances only when a category is selected, so shares
        ' follow selection order rather than checkbox position.
        Dim intSelectedCatrow As Integer = 0
        ' One share per selected category, sized from g_intCategoryCount, which
        ' GetSelectedCategories must set first.
        Dim intCategorySplit(g_intCategoryCount - 1) As Integer

        ' Fills the shares so that they add up to 30, the size of Quiz.
        LoadSplitDistribution(g_intCategoryCount, intCategorySplit)

        'load geography into quiz
        If g_blnGeography Then
            ' Each block resets the per-category counter and draws until it equals this category's
            ' share. The Do form draws at least once, which fits because every share in the table
            ' is at least 2.
            intCat = 0
            Do
                LoadQuestion(Geography, g_intGeographyCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load history into quiz 
        If g_blnHistory Then
            intCat = 0
            Do
                LoadQuestion(History, g_intHistoryCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load literature into quiz
        If g_blnLiterature Then
            intCat = 0
            Do
                LoadQuestion(Literature, g_intLiteratureCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load places into quiz
        If g_blnPlaces Then
            intCat = 0
            Do
                LoadQuestion(Places, g_intPlacesCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load political into quiz
        If g_blnPolitical Then
            intCat = 0
            Do
                LoadQuestion(Political, g_intPoliticalCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load pot luck into quiz
        If g_blnPotLuck Then
            intCat = 0
            Do
                LoadQuestion(PotLuck, g_intPotLuckCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load quotes into quiz
        If g_blnQuotes Then
            intCat = 0
            Do
                LoadQuestion(Quotes, g_intQuotesCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load science into quiz
        If g_blnScience Then
            intCat = 0
            Do
                LoadQuestion(Science, g_intScienceCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load sports into quiz
        If g_blnSports Then
            intCat = 0
            Do
                LoadQuestion(Sports, g_intSportsCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load vocabulary into quiz
        If g_blnVocabulary Then
            intCat = 0
            Do
                LoadQuestion(Vocabulary, g_intVocabularyCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load water into quiz
        If g_blnWater Then
            intCat = 0
            Do
                LoadQuestion(Water, g_intWaterCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            intSelectedCatrow += 1
        End If

        'load world capitals into quiz
        If g_blnWorldCapitals Then
            intCat = 0
            Do
                LoadQuestion(WorldCapitals, g_intWorldCapitalsCount, intCat, intRowTotal)
            Loop Until intCat = intCategorySplit(intSelectedCatrow)
            ' After the last block, intSelectedCatrow equals g_intCategoryCount and every share
            ' has been drawn.
            intSelectedCatrow += 1
        End If

    End Sub

    ''' <summary>
    ''' Each call moves exactly one question: a row of the category not yet Designated goes into a
    ''' random empty slot of Quiz, then both counters advance by one. Designated marks a row as used
    ''' so it is not drawn twice into the same quiz.
    ''' </summary>
    Private Sub LoadQuestion(ByRef Category As Trivia(), ByVal intCatSize As Integer, ByRef intCat As Integer, ByRef intTotal As Integer)
        '********************************************************************************************************************************
        '*  Purpose:    Randomly retrieves question from category and loads it into the Quiz array
        '*  Called By:  LoadQuizArray procedure
        '*  Arguments:  [In] ByRef Category() as Trivia - Category Name
        '*              [In] ByVal intCatSize As Integer - Category Size
        '*              [In] ByRef intCat As Integer - Current Row count for current category
        '*              [In] ByRef intTotal As Integer - Current Row Number
        '*  Note:       This procedure is called repeatedly
        '*  Steps:      Pick Random Row in Category
        '*              Pick Next Available Spot in Quiz Array
        '********************************************************************************************************************************
        Dim intSelectedRowCat As Integer
        Dim intSelectedRowQuiz As Integer

        ' Redraws until an undesignated row turns up, so the category must still hold at least one
        ' undesignated row for this loop to finish.
        Do
            ' Random.Next excludes its upper bound, so rows 0 to intCatSize - 1 can be picked.
            intSelectedRowCat = rndQuestion.Next(0, intCatSize)
        Loop While Category(intSelectedRowCat).Designated = True
        ' The row is marked before copying so that later calls skip it.
        Category(intSelectedRowCat).Designated = True

        ' A slot counts as taken once its Category field has been written; because every call
        ' writes one, the 30 calls fill all 30 slots in random order.
        Do
            ' The upper bound of 30 is exclusive, giving slots 0 to 29 to match ReDim Quiz(29).
            intSelectedRowQuiz = rndQuiz.Next(0, 30)
        Loop While Quiz(intSelectedRowQuiz).Category <> ""

        'load category type
        Quiz(intSelectedRowQuiz).Category = Category(intSelectedRowCat).Category

        'load question
        Quiz(intSelectedRowQuiz).Question = Category(intSelectedRowCat).Question

        'load choice #1
        Quiz(intSelectedRowQuiz).Choice1 = Category(intSelectedRowCat).Choice1

        'load choice #2
        Quiz(intSelectedRowQuiz).Choice2 = Category(intSelectedRowCat).Choice2

        'load choice #3
        Quiz(intSelectedRowQuiz).Choice3 = Category(intSelectedRowCat).Choice3

        'load choice #4
        Quiz(intSelectedRowQuiz).Choice4 = Category(intSelectedRowCat).Choice4

        'load answer
        Quiz(intSelectedRowQuiz).Answer = Category(intSelectedRowCat).Answer

        'increment category count
        intCat += 1

        'increment row count
        intTotal += 1

    End Sub

    ''' <summary>
    ''' Splits 30 questions among intCatCount categories as evenly as whole numbers allow, with any
    ''' smaller shares placed first. Every case sums to 30; for example, 7 categories give 4, 4, 4,
    ''' 4, 4, 5, 5. A count outside 1 to 12 leaves the array unchanged.
    ''' </summary>
    Private Sub LoadSplitDistribution(ByVal intCatCount As Integer, ByRef intDistribution() As Integer)
        Dim intRow As Integer

        Select Case intCatCount
            Case 1 ' one category
                intDistribution(0) = 30
            Case 2 ' two categories
                intDistribution(0) = 15
                intDistribution(1) = 15
            Case 3 ' three categories
                For intRow = 0 To 2
                    intDistribution(intRow) = 10
                Next
            ' 30 does not divide by 4, so one share of 6 and three of 8 make up 30.
            Case 4 ' four categories
                intDistribution(0) = 6
                For intRow = 1 To 3
                    intDistribution(intRow) = 8
                Next
            Case 5 ' five categories
                For intRow = 0 To 4
                    intDistribution(intRow) = 6
                Next
            Case 6 ' six categories
                For intRow = 0 To 5
                    intDistribution(intRow) = 5
                Next
            ' Five shares of 4 plus two of 5 make 30.
            Case 7 ' seven categories
                For intRow = 0 To 4
                    intDistribution(intRow) = 4
                Next
                intDistribution(5) = 5
                intDistribution(6) = 5
            ' Two shares of 3 plus six of 4 make 30.
            Case 8 ' eight categories
                intDistribution(0) = 3
                intDistribution(1) = 3
                For intRow = 2 To 7
                    intDistribution(intRow) = 4
                Next
            ' Six shares of 3 plus three of 4 make 30.
            Case 9 ' nine categories
                For intRow = 0 To 5
                    intDistribution(intRow) = 3
                Next
                For intRow = 6 To 8
                    intDistribution(intRow) = 4
                Next
            Case 10 ' ten categories
                For intRow = 0 To 9
                    intDistribution(intRow) = 3
                Next
            ' Three shares of 2 plus eight of 3 make 30.
            Case 11 ' eleven categories
                For intRow = 0 To 2
                    intDistribution(intRow) = 2
                Next
                For intRow = 3 To 10
                    intDistribution(intRow) = 3
                Next
            ' Six shares of 2 plus six of 3 make 30.
            Case 12 ' twelve categories
                For intRow = 0 To 5
                    intDistribution(intRow) = 2
                Next
                For intRow = 6 To 11
                    intDistribution(intRow) = 3
                Next
        End Select

    End Sub

    ''' <summary>
    ''' Both checks use the For counter's value after the loop. Exit For leaves it at the checked
    ''' index, while a full pass leaves it one past the end: 3 for skills and 12 for categories.
    ''' </summary>
    Private Function ValidateFields() As Boolean
        '********************************************************************************************************************************
        '*  Purpose:    Ensure that a skill level was chosen and that a category was selected.
        '*  Called By:  btnStart.Click event
        '*  Returns:    True/False - If all fields are validated.
        '********************************************************************************************************************************
        Dim intSkillLevel As Integer
        Dim intCategory As Integer

        For intSkillLevel = 0 To 2
            If radSkill(intSkillLevel).Checked = True Then Exit For
        Next

        'if user did not select a skill level, prompt
        If intSkillLevel > 2 Then
            ' The first failed check returns False at once, so a missing skill level is reported
            ' before a missing category.
            MsgBox("Please indicate your skill level.", MsgBoxStyle.Information, "Skill level not selected")
            Return False
        End If

        ' One checked box is enough here; whether the selected categories hold enough questions is
        ' checked later, in GetSelectedCategories.
        For intCategory = 0 To 11
            If chkCat(intCategory).Checked = True Then Exit For
        Next

        'if user did not select a category, prompt
        If intCategory > 11 Then
            MsgBox("Please select a category.", MsgBoxStyle.Information, "No Category Selected")
            Return False
        End If

        ' Reaching here means at least one skill level and one category are checked.
        Return True

    End Function

    ''' <summary>
    ''' Sums the question counts of the checked categories, each up to its share of the 30, sets
    ''' each one's global flag and counts them. If the total is below 30, it undoes the flags and
    ''' reports a shortfall instead.
    ''' </summary>
    Private Sub GetSelectedCategories()
        '********************************************************************************************************************************
        '*  Purpose:    Stores the selected categories to be used later
        '*  Called By:  Button.Click event
        '********************************************************************************************************************************
        Dim intCategory As Integer
        Dim intTotal As Integer = 0

        'initialize shortfall flag and category count
        m_blnQuestionShortfall = False
        ' Reset so that a second press of Start counts from zero rather than adding to the earlier
        ' count.
        g_intCategoryCount = 0

        ' The Select Case maps the loop index to a category, so the index order must match chkCat
        ' and the block order in LoadQuizArray.
        For intCategory = 0 To 11

            Select Case intCategory

                Case Categories.catGeography
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intGeographyCount
                        g_blnGeography = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catHistory
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intHistoryCount
                        g_blnHistory = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catLiterature
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intLiteratureCount
                        g_blnLiterature = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catPlaces
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intPlacesCount
                        g_blnPlaces = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catPolitical
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intPoliticalCount
                        g_blnPolitical = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catPotLuck
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intPotLuckCount
                        g_blnPotLuck = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catQuotes
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intQuotesCount
                        g_blnQuotes = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catScience
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intScienceCount
                        g_blnScience = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catSports
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intSportsCount
                        g_blnSports = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catVocabulary
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intVocabularyCount
                        g_blnVocabulary = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catWater
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intWaterCount
                        g_blnWater = True
                        g_intCategoryCount += 1
                    End If

                Case Categories.catWorldCapitals
                    If chkCat(intCategory).Checked = True Then
                        intTotal += g_intWorldCapitalsCount
                        g_blnWorldCapitals = True
                        g_intCategoryCount += 1
                    End If

            End Select
        Next

        ' Each category gives only its share of the split, and LoadQuestion can draw no more than
        ' a category holds, so the questions beyond a category's share are taken off the total.
        Dim intShares(11) As Integer
        Dim intCounts() As Integer = {g_intGeographyCount, g_intHistoryCount, g_intLiteratureCount, g_intPlacesCount, _
            g_intPoliticalCount, g_intPotLuckCount, g_intQuotesCount, g_intScienceCount, g_intSportsCount, _
            g_intVocabularyCount, g_intWaterCount, g_intWorldCapitalsCount}
        Dim intSelected As Integer = 0
        LoadSplitDistribution(g_intCategoryCount, intShares)
        For intCategory = 0 To 11
            If chkCat(intCategory).Checked = True Then
                intTotal -= Math.Max(intCounts(intCategory) - intShares(intSelected), 0)
                intSelected += 1
            End If
        Next

        ' For example, Places with 12 and Quotes with 15 give 27, which is below 30, so this path
        ' runs; adding a category of 5 makes the shares 10 each, of which the three can give only
        ' 10 + 10 + 5 = 25, so it still runs.
        If intTotal < 30 Then
            m_blnQuestionShortfall = True
            ' Clearing the flags and the count here keeps a rejected selection from being carried
            ' into the next attempt.
            ResetCategoricalBooleans()
            g_intCategoryCount = 0
            ' The message shows the total the shares can draw, so the player can see how far short
            ' the selection is.
            MsgBox("Please select an additional category." & vbCr & "You only have " & intTotal & _
                   " questions selected." & vbCr & "You need to have at least 30 questions" & _
                   vbCr & "possible among your selected categories.", MsgBoxStyle.Critical, "Select Additional Category")
        End If


    End Sub

    Private Sub LoadSkillLevel()
        '********************************************************************************************************************************
        '*  Purpose:    Loads user selected skill level once it has been selected.
        '*  Called By:  btnStart.click event
        '********************************************************************************************************************************

        Dim intSkillLevel As Integer

        ' Only one radio button in grpSkill can be checked at a time, so the level is set once, to
        ' index 0, 1 or 2.
        For intSkillLevel = 0 To 2
            If radSkill(intSkillLevel).Checked = True Then g_intSkillLevel = intSkillLevel
        Next


    End Sub

    ''' <summary>
    ''' Runs on every close, whether it comes from Start or from the window's close box.
    ''' </summary>
    Private Sub frmOptions_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        '**** Fade window out ****
        ' Unhooked first, so that the Close at the end of FadeOut does not raise Closing again.
        RemoveHandler MyBase.Closing, AddressOf frmOptions_Closing
        FadeOut()

    End Sub

    Private Sub FadeOut()
        '********************************************************************************************************************************
        '*  Purpose:    Decrement opacity and exit when form is invisible
        '*  Called By:  frmOptions.Closing
        '********************************************************************************************************************************
        Do
            ' Each pass lowers opacity by 0.1 and pauses 15 ms so that the fade shows, so a fully
            ' shown window takes ten passes.
            Opacity -= 10 / 100
            Threading.Thread.Sleep(15)
        Loop While Opacity <> 0
        Me.Close()

    End Sub
End Class
