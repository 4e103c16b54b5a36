<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileMaint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFileMaint))
        Me.grpCategory = New System.Windows.Forms.GroupBox
        Me.radCategory8 = New System.Windows.Forms.RadioButton
        Me.radCategory7 = New System.Windows.Forms.RadioButton
        Me.radCategory0 = New System.Windows.Forms.RadioButton
        Me.radCategory1 = New System.Windows.Forms.RadioButton
        Me.radCategory2 = New System.Windows.Forms.RadioButton
        Me.radCategory3 = New System.Windows.Forms.RadioButton
        Me.radCategory4 = New System.Windows.Forms.RadioButton
        Me.radCategory5 = New System.Windows.Forms.RadioButton
        Me.radCategory6 = New System.Windows.Forms.RadioButton
        Me.radCategory9 = New System.Windows.Forms.RadioButton
        Me.radCategory11 = New System.Windows.Forms.RadioButton
        Me.radCategory10 = New System.Windows.Forms.RadioButton
        Me.lblQuest = New System.Windows.Forms.Label
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.txtQuestion = New System.Windows.Forms.TextBox
        Me.lblAnswer = New System.Windows.Forms.Label
        Me.txtAnswer = New System.Windows.Forms.TextBox
        Me.lblIncorrect = New System.Windows.Forms.Label
        Me.txtIncorrect1 = New System.Windows.Forms.TextBox
        Me.txtIncorrect2 = New System.Windows.Forms.TextBox
        Me.txtIncorrect3 = New System.Windows.Forms.TextBox
        Me.grpNavigation = New System.Windows.Forms.GroupBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnFirst = New System.Windows.Forms.Button
        Me.grpUpdate = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.mnuFileSort = New System.Windows.Forms.MenuItem
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.tmrOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnClear = New System.Windows.Forms.Button
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.picBackGround = New System.Windows.Forms.PictureBox
        Me.grpCategory.SuspendLayout()
        Me.grpNavigation.SuspendLayout()
        Me.grpUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpCategory
        '
        Me.grpCategory.BackColor = System.Drawing.Color.MidnightBlue
        Me.grpCategory.Controls.Add(Me.radCategory8)
        Me.grpCategory.Controls.Add(Me.radCategory7)
        Me.grpCategory.Controls.Add(Me.radCategory0)
        Me.grpCategory.Controls.Add(Me.radCategory1)
        Me.grpCategory.Controls.Add(Me.radCategory2)
        Me.grpCategory.Controls.Add(Me.radCategory3)
        Me.grpCategory.Controls.Add(Me.radCategory4)
        Me.grpCategory.Controls.Add(Me.radCategory5)
        Me.grpCategory.Controls.Add(Me.radCategory6)
        Me.grpCategory.Controls.Add(Me.radCategory9)
        Me.grpCategory.Controls.Add(Me.radCategory11)
        Me.grpCategory.Controls.Add(Me.radCategory10)
        Me.grpCategory.ForeColor = System.Drawing.Color.White
        Me.grpCategory.Location = New System.Drawing.Point(89, 208)
        Me.grpCategory.Name = "grpCategory"
        Me.grpCategory.Size = New System.Drawing.Size(496, 120)
        Me.grpCategory.TabIndex = 1
        Me.grpCategory.TabStop = False
        Me.grpCategory.Text = "Category"
        '
        'radCategory8
        '
        Me.radCategory8.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory8.Location = New System.Drawing.Point(18, 84)
        Me.radCategory8.Name = "radCategory8"
        Me.radCategory8.Size = New System.Drawing.Size(152, 16)
        Me.radCategory8.TabIndex = 8
        Me.radCategory8.Text = "Sports"
        '
        'radCategory7
        '
        Me.radCategory7.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory7.Location = New System.Drawing.Point(18, 68)
        Me.radCategory7.Name = "radCategory7"
        Me.radCategory7.Size = New System.Drawing.Size(136, 16)
        Me.radCategory7.TabIndex = 7
        Me.radCategory7.Text = "Quotes"
        '
        'radCategory0
        '
        Me.radCategory0.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory0.Location = New System.Drawing.Point(18, 20)
        Me.radCategory0.Name = "radCategory0"
        Me.radCategory0.Size = New System.Drawing.Size(104, 16)
        Me.radCategory0.TabIndex = 0
        Me.radCategory0.Text = "Geography"
        '
        'radCategory1
        '
        Me.radCategory1.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory1.Location = New System.Drawing.Point(18, 36)
        Me.radCategory1.Name = "radCategory1"
        Me.radCategory1.Size = New System.Drawing.Size(96, 16)
        Me.radCategory1.TabIndex = 1
        Me.radCategory1.Text = "Literature"
        '
        'radCategory2
        '
        Me.radCategory2.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory2.Location = New System.Drawing.Point(18, 52)
        Me.radCategory2.Name = "radCategory2"
        Me.radCategory2.Size = New System.Drawing.Size(72, 16)
        Me.radCategory2.TabIndex = 2
        Me.radCategory2.Text = "History"
        '
        'radCategory3
        '
        Me.radCategory3.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory3.Location = New System.Drawing.Point(168, 20)
        Me.radCategory3.Name = "radCategory3"
        Me.radCategory3.Size = New System.Drawing.Size(112, 16)
        Me.radCategory3.TabIndex = 3
        Me.radCategory3.Text = "Places"
        '
        'radCategory4
        '
        Me.radCategory4.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory4.Location = New System.Drawing.Point(168, 36)
        Me.radCategory4.Name = "radCategory4"
        Me.radCategory4.Size = New System.Drawing.Size(120, 16)
        Me.radCategory4.TabIndex = 4
        Me.radCategory4.Text = "Political"
        '
        'radCategory5
        '
        Me.radCategory5.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory5.Location = New System.Drawing.Point(168, 52)
        Me.radCategory5.Name = "radCategory5"
        Me.radCategory5.Size = New System.Drawing.Size(88, 16)
        Me.radCategory5.TabIndex = 5
        Me.radCategory5.Text = "PotLuck"
        '
        'radCategory6
        '
        Me.radCategory6.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory6.Location = New System.Drawing.Point(168, 68)
        Me.radCategory6.Name = "radCategory6"
        Me.radCategory6.Size = New System.Drawing.Size(120, 16)
        Me.radCategory6.TabIndex = 6
        Me.radCategory6.Text = "Science"
        '
        'radCategory9
        '
        Me.radCategory9.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory9.Location = New System.Drawing.Point(168, 84)
        Me.radCategory9.Name = "radCategory9"
        Me.radCategory9.Size = New System.Drawing.Size(120, 16)
        Me.radCategory9.TabIndex = 9
        Me.radCategory9.Text = "Vocabulary"
        '
        'radCategory11
        '
        Me.radCategory11.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory11.Location = New System.Drawing.Point(331, 36)
        Me.radCategory11.Name = "radCategory11"
        Me.radCategory11.Size = New System.Drawing.Size(104, 16)
        Me.radCategory11.TabIndex = 11
        Me.radCategory11.Text = "World Capitals"
        '
        'radCategory10
        '
        Me.radCategory10.BackColor = System.Drawing.Color.MidnightBlue
        Me.radCategory10.Location = New System.Drawing.Point(331, 20)
        Me.radCategory10.Name = "radCategory10"
        Me.radCategory10.Size = New System.Drawing.Size(80, 16)
        Me.radCategory10.TabIndex = 10
        Me.radCategory10.Text = "Water"
        '
        'lblQuest
        '
        Me.lblQuest.BackColor = System.Drawing.Color.Transparent
        Me.lblQuest.ForeColor = System.Drawing.Color.White
        Me.lblQuest.Location = New System.Drawing.Point(97, 52)
        Me.lblQuest.Name = "lblQuest"
        Me.lblQuest.Size = New System.Drawing.Size(112, 16)
        Me.lblQuest.TabIndex = 10
        Me.lblQuest.Text = "Question Number:"
        '
        'txtNumber
        '
        Me.txtNumber.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtNumber.ForeColor = System.Drawing.Color.White
        Me.txtNumber.Location = New System.Drawing.Point(208, 48)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.ReadOnly = True
        Me.txtNumber.Size = New System.Drawing.Size(96, 20)
        Me.txtNumber.TabIndex = 11
        Me.txtNumber.TabStop = False
        Me.txtNumber.Text = ""
        '
        'lblQuestion
        '
        Me.lblQuestion.AutoSize = True
        Me.lblQuestion.BackColor = System.Drawing.Color.Transparent
        Me.lblQuestion.ForeColor = System.Drawing.Color.White
        Me.lblQuestion.Location = New System.Drawing.Point(89, 89)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(53, 13)
        Me.lblQuestion.TabIndex = 0
        Me.lblQuestion.Text = "Question:"
        '
        'txtQuestion
        '
        Me.txtQuestion.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtQuestion.ForeColor = System.Drawing.Color.White
        Me.txtQuestion.Location = New System.Drawing.Point(160, 88)
        Me.txtQuestion.Name = "txtQuestion"
        Me.txtQuestion.Size = New System.Drawing.Size(424, 20)
        Me.txtQuestion.TabIndex = 0
        Me.txtQuestion.Text = ""
        '
        'lblAnswer
        '
        Me.lblAnswer.AutoSize = True
        Me.lblAnswer.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer.ForeColor = System.Drawing.Color.White
        Me.lblAnswer.Location = New System.Drawing.Point(89, 137)
        Me.lblAnswer.Name = "lblAnswer"
        Me.lblAnswer.Size = New System.Drawing.Size(44, 13)
        Me.lblAnswer.TabIndex = 6
        Me.lblAnswer.Text = "Answer:"
        '
        'txtAnswer
        '
        Me.txtAnswer.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtAnswer.ForeColor = System.Drawing.Color.White
        Me.txtAnswer.Location = New System.Drawing.Point(160, 136)
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.Size = New System.Drawing.Size(424, 20)
        Me.txtAnswer.TabIndex = 1
        Me.txtAnswer.Text = ""
        '
        'lblIncorrect
        '
        Me.lblIncorrect.AutoSize = True
        Me.lblIncorrect.BackColor = System.Drawing.Color.Transparent
        Me.lblIncorrect.ForeColor = System.Drawing.Color.White
        Me.lblIncorrect.Location = New System.Drawing.Point(89, 172)
        Me.lblIncorrect.Name = "lblIncorrect"
        Me.lblIncorrect.Size = New System.Drawing.Size(45, 13)
        Me.lblIncorrect.TabIndex = 7
        Me.lblIncorrect.Text = "Incorrect"
        '
        'txtIncorrect1
        '
        Me.txtIncorrect1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtIncorrect1.ForeColor = System.Drawing.Color.White
        Me.txtIncorrect1.Location = New System.Drawing.Point(160, 168)
        Me.txtIncorrect1.Name = "txtIncorrect1"
        Me.txtIncorrect1.Size = New System.Drawing.Size(424, 20)
        Me.txtIncorrect1.TabIndex = 2
        Me.txtIncorrect1.Text = ""
        '
        'txtIncorrect2
        '
        Me.txtIncorrect2.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtIncorrect2.ForeColor = System.Drawing.Color.White
        Me.txtIncorrect2.Location = New System.Drawing.Point(160, 193)
        Me.txtIncorrect2.Name = "txtIncorrect2"
        Me.txtIncorrect2.Size = New System.Drawing.Size(424, 20)
        Me.txtIncorrect2.TabIndex = 3
        Me.txtIncorrect2.Text = ""
        '
        'txtIncorrect3
        '
        Me.txtIncorrect3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.txtIncorrect3.ForeColor = System.Drawing.Color.White
        Me.txtIncorrect3.Location = New System.Drawing.Point(160, 216)
        Me.txtIncorrect3.Name = "txtIncorrect3"
        Me.txtIncorrect3.Size = New System.Drawing.Size(424, 20)
        Me.txtIncorrect3.TabIndex = 4
        Me.txtIncorrect3.Text = ""
        '
        'grpNavigation
        '
        Me.grpNavigation.BackColor = System.Drawing.Color.MidnightBlue
        Me.grpNavigation.Controls.Add(Me.btnPrev)
        Me.grpNavigation.Controls.Add(Me.btnNext)
        Me.grpNavigation.Controls.Add(Me.btnLast)
        Me.grpNavigation.Controls.Add(Me.btnFirst)
        Me.grpNavigation.ForeColor = System.Drawing.Color.White
        Me.grpNavigation.Location = New System.Drawing.Point(89, 344)
        Me.grpNavigation.Name = "grpNavigation"
        Me.grpNavigation.Size = New System.Drawing.Size(152, 48)
        Me.grpNavigation.TabIndex = 5
        Me.grpNavigation.TabStop = False
        Me.grpNavigation.Text = "Navigation"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Location = New System.Drawing.Point(16, 16)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(24, 24)
        Me.btnPrev.TabIndex = 1
        Me.btnPrev.Text = "<"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(40, 16)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(24, 24)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 1
        Me.mnuFileExit.Text = "Exit"
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnLast.ForeColor = System.Drawing.Color.Black
        Me.btnLast.Location = New System.Drawing.Point(96, 16)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(24, 24)
        Me.btnLast.TabIndex = 4
        Me.btnLast.Text = ">>"
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnFirst.ForeColor = System.Drawing.Color.Black
        Me.btnFirst.Location = New System.Drawing.Point(72, 16)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(24, 24)
        Me.btnFirst.TabIndex = 3
        Me.btnFirst.Text = "<<"
        '
        'grpUpdate
        '
        Me.grpUpdate.BackColor = System.Drawing.Color.Transparent
        Me.grpUpdate.Controls.Add(Me.btnSave)
        Me.grpUpdate.Controls.Add(Me.btnClose)
        Me.grpUpdate.Controls.Add(Me.btnAdd)
        Me.grpUpdate.ForeColor = System.Drawing.Color.White
        Me.grpUpdate.Location = New System.Drawing.Point(385, 344)
        Me.grpUpdate.Name = "grpUpdate"
        Me.grpUpdate.Size = New System.Drawing.Size(200, 48)
        Me.grpUpdate.TabIndex = 6
        Me.grpUpdate.TabStop = False
        Me.grpUpdate.Text = "Update/Delete"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(88, 16)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(48, 24)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "&Update"
        '
        'mnuFileSort
        '
        Me.mnuFileSort.Index = 0
        Me.mnuFileSort.Text = "Sort By Category"
        Me.mnuFileSort.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(144, 16)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 24)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "E&xit"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Location = New System.Drawing.Point(32, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(48, 24)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.Text = "&Add"
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileSort, Me.mnuFileExit})
        Me.mnuFile.Text = "File"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(255, 344)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(59, 24)
        Me.btnClear.TabIndex = 18
        Me.btnClear.Text = "C&lear"
        '
        'lblInstructions
        '
        Me.lblInstructions.BackColor = System.Drawing.Color.Black
        Me.lblInstructions.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblInstructions.ForeColor = System.Drawing.Color.Blue
        Me.lblInstructions.Location = New System.Drawing.Point(144, 136)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(317, 106)
        Me.lblInstructions.TabIndex = 19
        Me.lblInstructions.Text = "Please select Add button to create your questions."
        Me.lblInstructions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInstructions.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile})
        '
        'picBackGround
        '
        Me.picBackGround.Image = CType(resources.GetObject("picBackGround.Image"), System.Drawing.Image)
        Me.picBackGround.Location = New System.Drawing.Point(0, 0)
        Me.picBackGround.Name = "picBackGround"
        Me.picBackGround.Size = New System.Drawing.Size(656, 440)
        Me.picBackGround.TabIndex = 20
        Me.picBackGround.TabStop = False
        '
        'frmFileMaint
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(658, 440)
        Me.Controls.Add(Me.lblInstructions)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.grpUpdate)
        Me.Controls.Add(Me.txtIncorrect3)
        Me.Controls.Add(Me.txtIncorrect2)
        Me.Controls.Add(Me.txtIncorrect1)
        Me.Controls.Add(Me.lblIncorrect)
        Me.Controls.Add(Me.txtAnswer)
        Me.Controls.Add(Me.lblAnswer)
        Me.Controls.Add(Me.txtQuestion)
        Me.Controls.Add(Me.lblQuestion)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.lblQuest)
        Me.Controls.Add(Me.grpNavigation)
        Me.Controls.Add(Me.grpCategory)
        Me.Controls.Add(Me.picBackGround)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Location = New System.Drawing.Point(283, 200)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmFileMaint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trivia File Maintenance"
        Me.grpCategory.ResumeLayout(False)
        Me.grpNavigation.ResumeLayout(False)
        Me.grpUpdate.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpCategory As System.Windows.Forms.GroupBox
    Friend WithEvents lblQuest As System.Windows.Forms.Label
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents txtQuestion As System.Windows.Forms.TextBox
    Friend WithEvents radCategory8 As System.Windows.Forms.RadioButton
    Friend WithEvents lblAnswer As System.Windows.Forms.Label
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents lblIncorrect As System.Windows.Forms.Label
    Friend WithEvents txtIncorrect1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIncorrect2 As System.Windows.Forms.TextBox
    Friend WithEvents radCategory7 As System.Windows.Forms.RadioButton
    Friend WithEvents txtIncorrect3 As System.Windows.Forms.TextBox
    Friend WithEvents grpNavigation As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents grpUpdate As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents mnuFileSort As System.Windows.Forms.MenuItem
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents radCategory3 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory2 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory1 As System.Windows.Forms.RadioButton
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents radCategory0 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory5 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory4 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory6 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory11 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory10 As System.Windows.Forms.RadioButton
    Friend WithEvents radCategory9 As System.Windows.Forms.RadioButton
    Friend WithEvents tmrOpacity As System.Windows.Forms.Timer
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents picBackGround As System.Windows.Forms.PictureBox
End Class
