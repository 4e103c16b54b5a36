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
End Class
