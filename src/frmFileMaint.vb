Option Strict On
Option Explicit On

Imports System.IO
Imports System.ComponentModel
''' <summary>
''' Keeps the trivia question file through one form. On load it counts the lines of SolnoLio.dat,
''' sizes Questions to fit, parses each pipe-delimited line into a record, and then shows one record
''' at a time. The navigation buttons move m_intRecordNumber through the array, but only after
''' QuestionComplete accepts the fields on screen. Add mode blanks the form and locks navigation.
''' Save then either grows the array by one or overwrites the current record, rewrites the whole
''' file and, after an add, rereads it. The Questions array, the record index and the two mode flags
''' are shared by every handler, and radCat and btnNav must be filled before any record is shown.
''' </summary>
Public Class frmFileMaint
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates every control, so it must run before the Load handler fills
    ''' radCat and btnNav from them.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Whole question bank held in memory, one element per line of SolnoLio.dat; it is resized in
    ''' CountAndReDimArray and btnSave_Click and always written back in full.
    ''' </summary>
    Private Questions() As Trivia
    ''' <summary>
    ''' Twelve category radios in the order radCategory0 to radCategory11, so every loop over 0 To
    ''' 11 covers all of them; a radio's Text is what gets stored as the category.
    ''' </summary>
    Private radCat(11) As RadioButton
    ''' <summary>
    ''' Navigation buttons in the order First, Prev, Next, Last, always enabled and disabled
    ''' together.
    ''' </summary>
    Private btnNav(3) As Button
    ''' <summary>
    ''' Zero-based index of the record on screen; txtNumber shows it plus one, so index 0 displays
    ''' as 1.
    ''' </summary>
    Private m_intRecordNumber As Integer
    ''' <summary>
    ''' Set when the file was missing or empty at load and cleared by the first save, which then
    ''' builds Questions from scratch instead of growing it.
    ''' </summary>
    Private m_blnNoQuestions As Boolean
    ''' <summary>
    ''' True from btnAdd_Click until Save or Clear ends it; decides whether Save appends a record or
    ''' overwrites the current one.
    ''' </summary>
    Private m_blnAddMode As Boolean

    Private Sub tmrOpacity_Tick(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles tmrOpacity.Tick

        ' Increase form opacity when form is loaded.

        Opacity += 0.2
        ' The >= test catches the tick that reaches or passes full opacity, so the timer always
        ' turns itself off.
        If Opacity >= 1 Then
            tmrOpacity.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Both control arrays are filled before CountAndReDimArray runs, because ShowQuestion and
    ''' NoQuestion index them. The fade-in starts only after the first record or the empty-file
    ''' state is on screen.
    ''' </summary>
    Private Sub frmFileMaint_Load(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set up the array.

        radCat(0) = radCategory0
        radCat(1) = radCategory1
        radCat(2) = radCategory2
        radCat(3) = radCategory3
        radCat(4) = radCategory4
        radCat(5) = radCategory5
        radCat(6) = radCategory6
        radCat(7) = radCategory7
        radCat(8) = radCategory8
        radCat(9) = radCategory9
        radCat(10) = radCategory10
        radCat(11) = radCategory11
        ' Set up the button array.
        btnNav(0) = btnFirst
        btnNav(1) = btnPrev
        btnNav(2) = btnNext
        btnNav(3) = btnLast

        ' Count the number of records in the physical file and 
        ' ReDIM the array to fit the data.

        CountAndReDimArray("Load")
        tmrOpacity.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads exactly one line per element of Questions, so CountAndReDimArray must first size the
    ''' array to the file's line count. The fields come back in the order SaveFileToDisk writes
    ''' them: category, question, correct answer, then three wrong answers.
    ''' </summary>
    Private Sub LoadQuestions()

        Dim intIndex As Integer
        Dim strTemp As String
        Dim arrTemp() As String
        Dim arrDelimit() As Char

        ' Open the physical file.

        Using srdTemp As StreamReader = File.OpenText("SolnoLio.dat")

            ' Load the first record back into the array.
            For intIndex = 0 To Questions.GetUpperBound(0)
                strTemp = srdTemp.ReadLine
                ReDim arrDelimit(0)
                arrDelimit(0) = "|"c
                ' Every line must split into at least six parts, because indexes 0 to 5 are read
                ' unconditionally.
                arrTemp = strTemp.Split(arrDelimit)
                Questions(intIndex).Category = arrTemp(0)
                Questions(intIndex).Question = arrTemp(1)
                Questions(intIndex).Choice1 = arrTemp(2)
                Questions(intIndex).Choice2 = arrTemp(3)
                Questions(intIndex).Choice3 = arrTemp(4)
                Questions(intIndex).Choice4 = arrTemp(5)
            Next

        End Using

    End Sub

    ''' <summary>
    ''' Choice1 always holds the correct answer and Choice2 to Choice4 the wrong ones, matching the
    ''' text boxes they are copied into.
    ''' </summary>
    Private Sub ShowQuestion()

        ' Show the question.

        Dim intCount As Integer

        ' A record with no category leaves the form showing whatever it held before.
        If Questions(m_intRecordNumber).Category = Nothing Then
            Exit Sub
        End If

        txtQuestion.Text = Questions(m_intRecordNumber).Question
        txtAnswer.Text = Questions(m_intRecordNumber).Choice1
        txtIncorrect1.Text = Questions(m_intRecordNumber).Choice2
        txtIncorrect2.Text = Questions(m_intRecordNumber).Choice3
        txtIncorrect3.Text = Questions(m_intRecordNumber).Choice4

        'Loop through and Set the CheckBox for this record.

        For intCount = 0 To 11
            ' Both sides are uppercased and the caption trimmed, so a stored "geography" (Save
            ' lowercases it) matches the radio "Geography". Checking one radio in grpCategory
            ' unchecks the others; if none matches, the previously checked radio stays as it was.
            If Questions(m_intRecordNumber).Category.ToUpper = radCat(intCount).Text.Trim.ToUpper Then
                radCat(intCount).Checked = True
                Exit For
            End If
        Next

        ' Set number label to the record number just loaded.

        txtNumber.Text = CStr(m_intRecordNumber + 1)

    End Sub

    ''' <summary>
    ''' Every navigation handler runs QuestionComplete first, so the user cannot leave a record with
    ''' incomplete fields. Moving never stores on-screen edits; only Save does.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnFirst.Click

        ' Show the first Question.

        If QuestionComplete() = False Then
            Exit Sub
        End If

        PlayClick()
        m_intRecordNumber = 0
        ShowQuestion()

    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnPrev.Click

        ' Show the previous Question.

        If QuestionComplete() = False Then
            Exit Sub
        End If

        ' With five records the index runs 0 to 4, and Prev at index 0 only shows a message.
        If (m_intRecordNumber > 0) Then
            m_intRecordNumber -= 1
            ShowQuestion()
        Else
            MsgBox("You are on the first question.", _
                MsgBoxStyle.Information, "First Question")
        End If

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnNext.Click

        ' Show the next Question.

        If QuestionComplete() = False Then
            Exit Sub
        End If

        ' GetUpperBound(0) is the last valid index, so with five records Next stops at 4.
        If (m_intRecordNumber < Questions.GetUpperBound(0)) Then
            m_intRecordNumber += 1
            ShowQuestion()
        Else
            MsgBox("You are on the last question.", _
                MsgBoxStyle.Information, "Last Question")
        End If

    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnLast.Click

        ' Show the last Question.

        If QuestionComplete() = False Then
            Exit Sub
        End If

        m_intRecordNumber = Questions.GetUpperBound(0)
        ShowQuestion()

    End Sub

    ''' <summary>
    ''' Enters add mode by blanking the form, turning on the inputs that NoQuestion may have
    ''' disabled, and showing "New" instead of a number. The array does not grow until Save.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnAdd.Click

        ' Add a new record to the array.

        Dim intIndex As Integer

        m_blnAddMode = True
        lblInstructions.Visible = False

        ClearQuestion()

        'Disable the navigation controls.

        For intIndex = 0 To 3
            ' Navigation stays off while adding, since the new record is not yet in Questions and
            ' moving would overwrite the typed fields with an existing record.
            btnNav(intIndex).Enabled = False
        Next
        'Enable the CheckBoxes.
        For intIndex = 0 To 11
            radCat(intIndex).Enabled = True
        Next

        'Enable the Save button and disable the Add button
        btnSave.Enabled = True
        ' The same button now saves a new record; Save and Clear set its caption back to Update.
        btnSave.Text = "&Save"
        btnAdd.Enabled = False

        'Enable the textboxes and game number.

        txtNumber.Text = "New"
        txtQuestion.Enabled = True
        txtAnswer.Enabled = True
        txtIncorrect1.Enabled = True
        txtIncorrect2.Enabled = True
        txtIncorrect3.Enabled = True

        'Set default focus to the questions text box.

        txtQuestion.Focus()

    End Sub

    ''' <summary>
    ''' Only the controls are blanked; the record in Questions keeps its values until Save writes
    ''' the form back.
    ''' </summary>
    Private Sub ClearQuestion()

        ' Blank out the current record fields in the form.

        Dim intIndex As Integer

        txtQuestion.Text = ""
        txtAnswer.Text = ""
        txtIncorrect1.Text = ""
        txtIncorrect2.Text = ""
        txtIncorrect3.Text = ""

        For intIndex = 0 To 11
            radCat(intIndex).Checked = False
        Next
        'Set default focus to text box.

        txtQuestion.Focus()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnClear.Click

        ' Clear the current fields.

        Dim intIndex As Integer
        ' If in AddMode reset everything to original values.
        If m_blnAddMode Then                        'Add mode flag
            ' Leaving add mode rereads the file, which discards the unsaved entry and shows the
            ' first record again; an empty or missing file returns to the NoQuestion state.
            CountAndReDimArray("Load")
            btnSave.Text = "&Update"
            btnAdd.Enabled = True
            m_blnAddMode = False
            For intIndex = 0 To 3
                btnNav(intIndex).Enabled = True
            Next
        Else
            ' Outside add mode only the form is blanked, and QuestionComplete then refuses
            ' navigation until the fields are filled again.
            ClearQuestion()
            btnAdd.Enabled = True
            btnSave.Text = "&Update"

        End If

    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first problem, showing a message and
    ''' focusing the control to fix. Returns True only when the question, answer, three wrong
    ''' answers and a category are all present after trimming spaces.
    ''' </summary>
    Private Function QuestionComplete() As Boolean

        ' Check that all fields for this record have been completed.
        ' If not, warn the user which fields are missing.

        Dim intIndex As Integer

        ' An entirely empty form gets its own message instead of the question-missing one.
        If AllFieldsAreBlank() = True Then

            MsgBox _
                ("All fields are blank.", _
                MsgBoxStyle.Information, "All Fields Blank")
            txtQuestion.Focus()
            Return False

        ElseIf txtQuestion.Text.Trim = "" Then

            MsgBox _
                ("Please enter a Question.", _
                MsgBoxStyle.Information, "No Question Entered")
            txtQuestion.Focus()
            Return False

        ElseIf txtAnswer.Text.Trim = "" Then

            MsgBox _
                ("Please enter the Answer.", _
                MsgBoxStyle.Information, "No Answer Entered")
            txtAnswer.Focus()
            Return False

        ElseIf txtIncorrect1.Text.Trim = "" Or _
                txtIncorrect2.Text.Trim = "" Or _
                txtIncorrect3.Text.Trim = "" Then

            MsgBox _
                ("Please complete all incorrect responses.", _
                MsgBoxStyle.Information, "Incorrect Responses Incomplete")

            txtIncorrect1.Focus()
            Return False

        Else

            For intIndex = 0 To 11
                If radCat(intIndex).Checked Then
                    Exit For
                End If
            Next

            ' A VB For loop that runs to completion leaves its counter one past the end, so
            ' intIndex is 12 here exactly when no radio was checked.
            If intIndex > 11 Then
                MsgBox _
                    ("Please select the category.", _
                    MsgBoxStyle.Information, "No Category Selected")
                grpCategory.Focus()
                Return False
            End If

            Return True

        End If

    End Function

    ''' <summary>
    ''' Writes the form into Questions and rewrites the whole file. In add mode the array first
    ''' gains a slot at the end and the index moves to it; otherwise the record at m_intRecordNumber
    ''' is overwritten in place.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnSave.Click

        ' SAVE the Form data to disk.

        Dim intIndex As Integer

        'Check if the record is complete.
        If QuestionComplete() = False Then
            Exit Sub
        End If

        'See if the user is Adding a record.
        If m_blnAddMode Then
            If m_blnNoQuestions = False Then
                ' Preserve keeps the existing records; with three records the upper bound goes
                ' from 2 to 3 and the new question lands at index 3.
                ReDim Preserve Questions(Questions.GetUpperBound(0) + 1)
            Else
                ' On the no-questions path nothing has set m_intRecordNumber, so it is still 0 and
                ' this creates a single-slot array for the first question.
                ReDim Questions(m_intRecordNumber)
                m_blnNoQuestions = False
            End If
            ' Take this record number and set it to the last one.
            m_intRecordNumber = Questions.GetUpperBound(0)
        End If
        'Pass information from the form to the array.
        Questions(m_intRecordNumber).Question = txtQuestion.Text.Trim
        Questions(m_intRecordNumber).Choice1 = txtAnswer.Text.Trim
        Questions(m_intRecordNumber).Choice2 = txtIncorrect1.Text.Trim
        Questions(m_intRecordNumber).Choice3 = txtIncorrect2.Text.Trim
        Questions(m_intRecordNumber).Choice4 = txtIncorrect3.Text.Trim

        'Loop through and save the checked item in the category.
        For intIndex = 0 To 11
            If radCat(intIndex).Checked Then
                ' The radio caption is stored in lower case; ShowQuestion matches it back
                ' case-insensitively, and the sort orders by it.
                Questions(m_intRecordNumber).Category = radCat(intIndex).Text.ToLower
                Exit For
            End If
        Next

        ' Updating one record still rewrites every record in the file.
        SaveFileToDisk()

        MsgBox _
            ("Question Database Updated.", _
            MsgBoxStyle.Information, "Update Successful")

        'Enable the navigation controls.

        For intIndex = 0 To 3
            btnNav(intIndex).Enabled = True
        Next
        btnAdd.Enabled = True
        ' After an add the file is reread with "Save", which rebuilds Questions from disk and
        ' shows the new last record.
        If m_blnAddMode Then
            m_blnAddMode = False
            m_intRecordNumber = Questions.GetUpperBound(0)
            txtNumber.Text = (m_intRecordNumber + 1).ToString
            CountAndReDimArray("Save")
        End If
        btnSave.Text = "&Update"

    End Sub

    ''' <summary>
    ''' Overwrites SolnoLio.dat with one line per record, fields joined by a pipe in the order
    ''' LoadQuestions splits them. The six fields round-trip only while none of them contains a
    ''' pipe.
    ''' </summary>
    Private Sub SaveFileToDisk()
        'Save the data back to the physical file in disk.

        Dim intIndex As Integer
        Dim strSave(5) As String
        Dim swrSaveQuestion As StreamWriter

        swrSaveQuestion = File.CreateText("SolnoLio.dat")

        For intIndex = 0 To Questions.GetUpperBound(0)
            strSave(0) = Questions(intIndex).Category
            strSave(1) = Questions(intIndex).Question
            strSave(2) = Questions(intIndex).Choice1
            strSave(3) = Questions(intIndex).Choice2
            strSave(4) = Questions(intIndex).Choice3
            strSave(5) = Questions(intIndex).Choice4
            swrSaveQuestion.WriteLine(Join(strSave, "|"))
        Next

        swrSaveQuestion.Close()

    End Sub

    ''' <summary>
    ''' Counts the file's lines, sizes Questions to match, loads the records and uses strOrigination
    ''' to choose which one to show. "Load" shows the first and "Save" the last, while any other
    ''' value keeps the current index. A three-line file, for example, gives Questions(2) with
    ''' indexes 0 to 2.
    ''' </summary>
    Private Sub CountAndReDimArray(ByVal strOrigination As String)

        ' Find the number of records in the database.

        Dim srdLoadQuestions As StreamReader
        Dim intCount As Integer

        If File.Exists("SolnoLio.dat") = True Then

            srdLoadQuestions = File.OpenText("SolnoLio.dat")

            ' Find number of records in the database.

            Do While (srdLoadQuestions.Peek <> -1)
                srdLoadQuestions.ReadLine()
                intCount += 1
            Loop
            srdLoadQuestions.Close()

            ' Load the questions into the array.

            If intCount > 0 Then

                ReDim Questions(intCount - 1)
                LoadQuestions()

                ' If this is the initial load then 
                ' set the current Question to the first one.
                ' If this is an existing record in the FileMaint
                ' form then redisplay it.

                If strOrigination = "Load" Then
                    m_intRecordNumber = 0
                ElseIf strOrigination = "Save" Then
                    m_intRecordNumber = Questions.GetUpperBound(0)
                End If
                ShowQuestion()

            Else
                ' An empty or missing file switches to the NoQuestion state only on "Load"; the
                ' "Save" call always follows a write of at least one record.
                If strOrigination = "Load" Then
                    NoQuestion()
                End If
            End If
        Else
            If strOrigination = "Load" Then
                NoQuestion()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Locks the form down when there is nothing to show, leaving Add usable. It also sets
    ''' m_blnNoQuestions so that the first Save creates Questions instead of growing it.
    ''' </summary>
    Private Sub NoQuestion()

        ' When the program is run for the first time 
        ' there are no questions to work with.
        ' Thus, we disable all control to allow
        ' the user an opportunity to add questions

        Dim intCount As Integer

        m_blnNoQuestions = True

        lblInstructions.Visible = True
        lblInstructions.BringToFront()
        txtNumber.Text = "0"

        'Disable the navigation controls.

        For intCount = 0 To 3
            btnNav(intCount).Enabled = False
        Next
        'Disable the CheckBoxes.
        For intCount = 0 To 11
            radCat(intCount).Enabled = False
        Next

        'Disable save and disable the textboxes.

        btnSave.Enabled = False
        txtQuestion.Enabled = False
        txtAnswer.Enabled = False
        txtIncorrect1.Enabled = False
        txtIncorrect2.Enabled = False
        txtIncorrect3.Enabled = False

    End Sub

    ''' <summary>
    ''' Returns True only when all five text boxes are empty after trimming and no category radio is
    ''' checked; any single value makes it False.
    ''' </summary>
    Private Function AllFieldsAreBlank() As Boolean

        ' Check that all fields for this record are 
        ' balnk.  If they are and a Category is not selected
        ' But is True.  If any one field dows not test 
        ' True then return False meaning that 
        ' 1 or more fields have values.

        Dim blnTemp As Boolean
        Dim intIndex As Integer

        If (txtQuestion.Text.Trim = "") And _
                (txtAnswer.Text.Trim = "") And _
                (txtIncorrect1.Text.Trim = "") And _
                (txtIncorrect2.Text.Trim = "") And _
                (txtIncorrect3.Text.Trim = "") Then
            blnTemp = True
            For intIndex = 0 To 11
                If radCat(intIndex).Checked Then
                    blnTemp = False
                    Exit For
                End If
            Next
            If blnTemp Then
                Return True
            End If
        End If

        Return False

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnClose.Click

        FadeOut()

    End Sub

    Private Sub frmFileMaint_Closing(ByVal sender As Object, _
            ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Unhooked first, so that the Close at the end of FadeOut does not raise Closing again.
        RemoveHandler MyBase.Closing, AddressOf frmFileMaint_Closing
        FadeOut()

    End Sub

    ''' <summary>
    ''' Opacity drops by 0.1 on each pass, with a 15 ms pause after each so that the fade shows,
    ''' until it reads zero; then the form closes.
    ''' </summary>
    Private Sub FadeOut()

        ' Gradually close the form by decreasing opacity.

        Do
            Opacity -= 0.1
            Threading.Thread.Sleep(15)
        Loop Until Opacity = 0
        Close()

    End Sub

    Private Sub txtQuestion_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuestion.KeyPress

        ' Enter moves focus down the fields in tab order and ends on Save, so a whole question can
        ' be entered from the keyboard.
        If Asc(e.KeyChar) = 13 Then
            Me.txtAnswer.Focus()
        End If

    End Sub

    Private Sub txtAnswer_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnswer.KeyPress

        If Asc(e.KeyChar) = 13 Then
            Me.txtIncorrect1.Focus()
        End If

    End Sub

    Private Sub txtIncorrect1_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIncorrect1.KeyPress

        If Asc(e.KeyChar) = 13 Then
            Me.txtIncorrect2.Focus()
        End If

    End Sub

    Private Sub txtIncorrect2_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIncorrect2.KeyPress

        If Asc(e.KeyChar) = 13 Then
            Me.txtIncorrect3.Focus()
        End If

    End Sub

    Private Sub txtIncorrect3_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIncorrect3.KeyPress

        If Asc(e.KeyChar) = 13 Then
            Me.btnSave.Focus()
        End If

    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Bubble sorts Questions by category, then rewrites the file and reloads it from the first
    ''' record. Each pass pushes the largest remaining category to the end, so later passes compare
    ''' fewer pairs. A pass with no swap means the array is already ordered and ends the sort early.
    ''' </summary>
    Private Sub mnuFileSort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileSort.Click

        Dim blnSwapped As Boolean
        Dim intRow As Integer
        Dim intElement As Integer
        Dim recTemp As Trivia

        ' With no question file, or an empty one, Questions is not yet made and there is nothing to
        ' sort.
        If m_blnNoQuestions = True Then Exit Sub

        ' With four records the upper bound is 3, giving passes 0 to 2 whose comparisons start at
        ' indexes up to 2, then 1, then 0; a single record skips the loop entirely.
        For intRow = 0 To Questions.GetUpperBound(0) - 1
            blnSwapped = False
            For intElement = 0 To Questions.GetUpperBound(0) - (intRow + 1)
                ' Plain string comparison, so "history" before "geography" is swapped because "h"
                ' sorts after "g". Equal categories are never swapped, so questions within a
                ' category keep their order.
                If Questions(intElement).Category > _
                    Questions(intElement + 1).Category Then
                    recTemp = Questions(intElement)
                    Questions(intElement) = Questions(intElement + 1)
                    Questions(intElement + 1) = recTemp
                    blnSwapped = True
                End If
            Next
            If Not blnSwapped Then
                Exit For
            End If
        Next

        SaveFileToDisk()
        CountAndReDimArray("Load")

        MsgBox("Question File has been sorted successfully.", _
            MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, _
            "Sorted By Category")

    End Sub

End Class
