''' <summary>
''' Shows the game's fixed instructions in a list box and fades the window in and out. The load
''' handler fills the list with text lines and then starts a timer that raises opacity from zero.
''' Clicking Close or closing the window runs the same fade-out routine, which ends by closing the
''' form.
''' </summary>
Public Class frmInstructions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Every line is static text added in order. Indents are spaces, and they line up because the
    ''' list box uses the monospaced Courier New font.
    ''' </summary>
    Private Sub frmInstructions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me.lstInstructions.Items
            .Add("SolnoLio")
            .Add("Developed by Sam Q. Porter")
            .Add("www.trivia-author.example")
            .Add("-----------------------------------------------------------------")
            .Add("1.  Click on Play to begin a game. (F4)")
            .Add("")
            .Add("2.  Select your Skill Level:")
            .Add("        *Trivia Novice  - for beginners")
            .Add("        *Trivia Average - for average players")
            .Add("        *Trivia Expert  - for experts")
            .Add("")
            .Add("3.  Select from 1 to 12 catogories for the quiz.")
            .Add("        *Geography")
            .Add("        *History")
            .Add("        *Literature")
            .Add("        *Places")
            .Add("        *Political")
            .Add("        *PotLuck")
            .Add("        *Quotes")
            .Add("        *Science")
            .Add("        *Sports")
            .Add("        *Vocabulary")
            .Add("        *Water")
            .Add("        *World Capitals")
            .Add("")
            .Add("4.  Click on Load Quiz.")
            .Add("")
            .Add("5.  There will be 3 rounds with 10 question in each round.")
            .Add("    Questions will be randomly selected from the categories")
            .Add("    you have selected and asked in random order.")
            .Add("")
            .Add("6.  The maximum starting point value for each question is")
            .Add("    100 points.  The quicker you answer each question the")
            .Add("    more points you will receive.")
            .Add("")
            ' These times and point values are display text only; nothing in this form applies
            ' them.
            .Add("        *Novices will have 20 seconds to answer each question.")
            .Add("        *Averages will have 15 seconds to answer each question.")
            .Add("        *Experts will have 10 seconds to answer each question.")
            .Add("")
            .Add("7.  If your final score is in the Top 5 of your skill level,")
            .Add("    you will be added to the respective High Score table.")
            .Add("        *To view High Scores, goto File|High Scores (F5).")
            .Add("")
            .Add("8.  To turn Sound On, go to Options|Sound On (F8).")
            .Add("")
            .Add("9.  To turn Sound Off, go to Options|Sound Off (F9).")
            .Add("")
            .Add("10. Have Fun.")
            .Add("-----------------------------------------------------------------")
        End With

        ' Fading in starts after the list is filled, so the text is already there when the window
        ' becomes visible.
        Me.tmrOpacity.Enabled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The click sound plays before the fade-out, which closes the form when it ends.
        PlayClick()
        FadeOut()
    End Sub

    'begin fading the form in
    Private Sub tmrOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpacity.Tick
        ' Each 15 ms tick adds 0.1, so the form reaches full opacity in about ten ticks.
        Me.Opacity = Me.Opacity + 0.1

        If Me.Opacity >= 1 Then
            ' Here focus is set before the timer stops, the reverse of the high scores form, and
            ' the result is the same.
            Me.btnClose.Focus()
            Me.tmrOpacity.Enabled = False
        End If
    End Sub

    'begin fading the form out
    Private Sub frmInstructions_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Unhooked first, so that the Close at the end of FadeOut does not raise Closing again.
        RemoveHandler MyBase.Closing, AddressOf frmInstructions_Closing
        Call FadeOut()
    End Sub

    'allows the form to gracefully fade out
    Private Sub FadeOut()
        ' Opacity drops by 0.1 in a loop that pauses 15 ms after each step, so that the fade shows,
        ' until it reads exactly 0.
        Do
            Me.Opacity = Me.Opacity - 0.1
            Threading.Thread.Sleep(15)
        Loop Until Me.Opacity = 0

        ' The form closes only after opacity has reached 0.
        Me.Close()
    End Sub
End Class
