''' <summary>
''' Shows the top scores for the Expert, Average and Novice levels, each in its own list box. On
''' load it writes two header rows to every list, then reads each level's pipe-delimited data file
''' into the shared HighScores array and formats those records as rows. The one array is reused for
''' each level, so counting, loading and listing must finish for one level before the next begins.
''' The form opens at zero opacity and a timer fades it in; closing fades it out.
''' </summary>
Public Class frmHighScores

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'member level constants
    Dim m_strFormat As String = "{0,-4}  {1,-20}  {2,-5}   {3,-10}  {4,-7}"
    ''' <summary>
    ''' Row layout matching the header widths in m_strFormat: rank and name are left-aligned, score
    ''' is right-aligned in five places with thousands separators (1234 shows as "1,234") and
    ''' correct answers are right-aligned in two. Columns line up only because the list boxes use
    ''' Courier New, a monospaced font.
    ''' </summary>
    Dim m_strDetail As String = "{0,-4}  {1,-20}  {2,5:N0}   {3,-10}    {4,2}"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        PlayClick()
        FadeOut()
    End Sub

    'the following will load all the highscore files
    Private Sub frmHighScores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Headers go in first so they stay as the top two items above every ranked row.
        Call WriteHeaders()

        ' Each call re-dimensions HighScores and overwrites the previous level's records.
        Call CountHighScores("Expert")
        Call CountHighScores("Average")
        Call CountHighScores("Novice")

        ' The fade-in starts only after every list is filled.
        Me.tmrOpacity.Enabled = True
    End Sub

    'this will count and store the number of top 5's in each skill level file
    Private Sub CountHighScores(ByVal strFileName As String)
        ' If a level's file is missing, that list keeps just its two header rows.
        If System.IO.File.Exists(strFileName & ".dat") Then
            Dim objReader As System.IO.StreamReader = System.IO.File.OpenText(strFileName & ".dat")
            Dim intCount As Integer
            ' Lines are counted first so the array can be sized exactly; for example, three lines
            ' give bounds 0 To 2.
            Do While objReader.Peek <> -1
                objReader.ReadLine()
                intCount += 1
            Loop
            objReader.Close()

            ' An empty file skips the ReDim, so HighScores is never sized to zero.
            If intCount > 0 Then
                ReDim HighScores(0 To intCount - 1)

                Call LoadHighScores(strFileName)
                Call LoadListBox(strFileName)
            End If
        End If
    End Sub

    'this will load the information from the file into the user defined structure
    Private Sub LoadHighScores(ByVal strFileName As String)
        ' The file is opened again and the counted number of lines is read. Each line must hold
        ' name|score|date|correct, and a line with fewer than four fields raises an exception. The
        ' fields are converted implicitly from strings, so the date must parse as a Date.
        Dim i As Integer
        Dim strFields() As String
        Dim strData As String
        Dim strSplit(0) As Char

        Using objReader As System.IO.StreamReader = System.IO.File.OpenText(strFileName & ".dat")
            For i = 0 To HighScores.GetUpperBound(0)
                strData = objReader.ReadLine
                strSplit(0) = "|"
                strFields = strData.Split(strSplit)
                HighScores(i).PlayerName = strFields(0)
                HighScores(i).Score = strFields(1)
                HighScores(i).ScoreDate = strFields(2)
                HighScores(i).Correct = strFields(3)
            Next
        End Using
    End Sub

    'this will load the information from the highscores structure into the skill level listbox
    Private Sub LoadListBox(ByVal strSkillLevel As String)
        Dim I As Integer

        ' The match is case-sensitive; any other level name adds no rows.
        Select Case strSkillLevel
            Case "Novice"
                With Me.lstNovice.Items
                    For I = 0 To HighScores.GetUpperBound(0)
                        ' Rows appear in file order with no sorting, so the rank is just the
                        ' position plus one.
                        .Add(String.Format(m_strDetail, (I + 1), HighScores(I).PlayerName, HighScores(I).Score, HighScores(I).ScoreDate.ToShortDateString, HighScores(I).Correct))
                    Next
                End With
            Case "Average"
                With Me.lstAverage.Items
                    For I = 0 To HighScores.GetUpperBound(0)
                        .Add(String.Format(m_strDetail, (I + 1), HighScores(I).PlayerName, HighScores(I).Score, HighScores(I).ScoreDate.ToShortDateString, HighScores(I).Correct))
                    Next
                End With
            Case "Expert"
                With Me.lstExpert.Items
                    For I = 0 To HighScores.GetUpperBound(0)
                        .Add(String.Format(m_strDetail, (I + 1), HighScores(I).PlayerName, HighScores(I).Score, HighScores(I).ScoreDate.ToShortDateString, HighScores(I).Correct))
                    Next
                End With
        End Select
    End Sub

    'this will write all the headers for the listboxes
    Private Sub WriteHeaders()
        Me.lstNovice.Items.Add(String.Format(m_strFormat, "Rank", "Players Name", "Score", "  Date   ", "Correct"))
        Me.lstNovice.Items.Add(String.Format(m_strFormat, "____", "____________________", "_____", "_________", "_______"))

        Me.lstAverage.Items.Add(String.Format(m_strFormat, "Rank", "Players Name", "Score", "  Date   ", "Correct"))
        Me.lstAverage.Items.Add(String.Format(m_strFormat, "____", "____________________", "_____", "_________", "_______"))

        Me.lstExpert.Items.Add(String.Format(m_strFormat, "Rank", "Players Name", "Score", "  Date   ", "Correct"))
        Me.lstExpert.Items.Add(String.Format(m_strFormat, "____", "____________________", "_____", "_________", "_______"))
    End Sub

    'begin fading the form in
    Private Sub tmrOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpacity.Tick
        ' With a 15 ms interval and steps of 0.1, about ten ticks take the form from 0 to fully
        ' opaque.
        Me.Opacity = Me.Opacity + 0.1

        If Me.Opacity >= 1 Then
            Me.tmrOpacity.Enabled = False
            ' Focus moves to Close only once the fade-in finishes.
            Me.btnClose.Focus()
        End If
    End Sub

    'begin fading the form out
    Private Sub frmHighScores_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Unhooked first, so that the Close at the end of FadeOut does not raise Closing again.
        RemoveHandler MyBase.Closing, AddressOf frmHighScores_Closing
        Call FadeOut()
    End Sub

    'allows the form to gracefully fade out
    Private Sub FadeOut()
        ' The loop lowers opacity by 0.1, pausing 15 ms after each pass so that the fade shows,
        ' until it reads exactly 0, and then closes the form.
        Do
            Me.Opacity = Me.Opacity - 0.1
            Threading.Thread.Sleep(15)
        Loop Until Me.Opacity = 0

        Me.Close()
    End Sub
End Class
