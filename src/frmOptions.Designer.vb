Partial Class frmOptions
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

    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents grpSkill As System.Windows.Forms.GroupBox
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents chkCat1 As System.Windows.Forms.CheckBox
    Friend WithEvents tmrOpacity As System.Windows.Forms.Timer
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents chkCat8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat9 As System.Windows.Forms.CheckBox
    Friend WithEvents radLow As System.Windows.Forms.RadioButton
    Friend WithEvents radHigh As System.Windows.Forms.RadioButton
    Friend WithEvents chkCat12 As System.Windows.Forms.CheckBox
    Friend WithEvents radMedium As System.Windows.Forms.RadioButton
    Friend WithEvents grpCategories As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents chkCat2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCat11 As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.grpSkill = New System.Windows.Forms.GroupBox
        Me.radLow = New System.Windows.Forms.RadioButton
        Me.radMedium = New System.Windows.Forms.RadioButton
        Me.radHigh = New System.Windows.Forms.RadioButton
        Me.grpCategories = New System.Windows.Forms.GroupBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.BtnSelectAll = New System.Windows.Forms.Button
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.chkCat2 = New System.Windows.Forms.CheckBox
        Me.chkCat3 = New System.Windows.Forms.CheckBox
        Me.chkCat4 = New System.Windows.Forms.CheckBox
        Me.chkCat5 = New System.Windows.Forms.CheckBox
        Me.chkCat6 = New System.Windows.Forms.CheckBox
        Me.chkCat7 = New System.Windows.Forms.CheckBox
        Me.chkCat9 = New System.Windows.Forms.CheckBox
        Me.chkCat8 = New System.Windows.Forms.CheckBox
        Me.chkCat10 = New System.Windows.Forms.CheckBox
        Me.chkCat11 = New System.Windows.Forms.CheckBox
        Me.chkCat12 = New System.Windows.Forms.CheckBox
        Me.chkCat1 = New System.Windows.Forms.CheckBox
        Me.tmrOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.btnStart = New System.Windows.Forms.Button
        Me.grpSkill.SuspendLayout()
        Me.grpCategories.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpSkill
        '
        Me.grpSkill.BackColor = System.Drawing.Color.White
        Me.grpSkill.Controls.AddRange(New System.Windows.Forms.Control() {Me.radLow, Me.radMedium, Me.radHigh})
        Me.grpSkill.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSkill.ForeColor = System.Drawing.Color.DarkViolet
        Me.grpSkill.Location = New System.Drawing.Point(8, 10)
        Me.grpSkill.Name = "grpSkill"
        Me.grpSkill.Size = New System.Drawing.Size(318, 48)
        Me.grpSkill.TabIndex = 0
        Me.grpSkill.TabStop = False
        Me.grpSkill.Text = "Please Indicate Your Skill Level"
        '
        'radLow
        '
        Me.radLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radLow.ForeColor = System.Drawing.Color.DarkViolet
        Me.radLow.Location = New System.Drawing.Point(13, 24)
        Me.radLow.Name = "radLow"
        Me.radLow.Size = New System.Drawing.Size(90, 16)
        Me.radLow.TabIndex = 3
        Me.radLow.Text = "Trivia Novice"
        '
        'radMedium
        '
        Me.radMedium.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMedium.ForeColor = System.Drawing.Color.DarkViolet
        Me.radMedium.Location = New System.Drawing.Point(109, 24)
        Me.radMedium.Name = "radMedium"
        Me.radMedium.Size = New System.Drawing.Size(102, 16)
        Me.radMedium.TabIndex = 2
        Me.radMedium.Text = "Trivia Average"
        '
        'radHigh
        '
        Me.radHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radHigh.ForeColor = System.Drawing.Color.DarkViolet
        Me.radHigh.Location = New System.Drawing.Point(217, 24)
        Me.radHigh.Name = "radHigh"
        Me.radHigh.Size = New System.Drawing.Size(92, 16)
        Me.radHigh.TabIndex = 1
        Me.radHigh.Text = "Trivia Expert"
        '
        'grpCategories
        '
        Me.grpCategories.BackColor = System.Drawing.Color.MediumPurple
        Me.grpCategories.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTotal, Me.btnClear, Me.BtnSelectAll, Me.lblInstructions, Me.chkCat2, Me.chkCat3, Me.chkCat4, Me.chkCat5, Me.chkCat6, Me.chkCat7, Me.chkCat9, Me.chkCat8, Me.chkCat10, Me.chkCat11, Me.chkCat12, Me.chkCat1})
        Me.grpCategories.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCategories.Location = New System.Drawing.Point(10, 68)
        Me.grpCategories.Name = "grpCategories"
        Me.grpCategories.Size = New System.Drawing.Size(316, 282)
        Me.grpCategories.TabIndex = 4
        Me.grpCategories.TabStop = False
        Me.grpCategories.Text = "Categories"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(16, 56)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(273, 22)
        Me.lblTotal.TabIndex = 21
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.AntiqueWhite
        Me.btnClear.ForeColor = System.Drawing.Color.Purple
        Me.btnClear.Location = New System.Drawing.Point(170, 248)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(125, 22)
        Me.btnClear.TabIndex = 18
        Me.btnClear.Text = "&Clear All Categories"
        '
        'BtnSelectAll
        '
        Me.BtnSelectAll.BackColor = System.Drawing.Color.AntiqueWhite
        Me.BtnSelectAll.ForeColor = System.Drawing.Color.Purple
        Me.BtnSelectAll.Location = New System.Drawing.Point(20, 248)
        Me.BtnSelectAll.Name = "BtnSelectAll"
        Me.BtnSelectAll.Size = New System.Drawing.Size(125, 22)
        Me.BtnSelectAll.TabIndex = 17
        Me.BtnSelectAll.Text = "Select &All Categories"
        '
        'lblInstructions
        '
        Me.lblInstructions.BackColor = System.Drawing.Color.MediumPurple
        Me.lblInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions.ForeColor = System.Drawing.Color.Black
        Me.lblInstructions.Location = New System.Drawing.Point(15, 20)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(275, 35)
        Me.lblInstructions.TabIndex = 12
        Me.lblInstructions.Text = "Please select the categories for the game.  You may select any amount from 1 to 1" & _
            "2 categories."
        Me.lblInstructions.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkCat2
        '
        Me.chkCat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat2.ForeColor = System.Drawing.Color.Black
        Me.chkCat2.Location = New System.Drawing.Point(20, 106)
        Me.chkCat2.Name = "chkCat2"
        Me.chkCat2.Size = New System.Drawing.Size(139, 21)
        Me.chkCat2.TabIndex = 6
        Me.chkCat2.Text = "History"
        '
        'chkCat3
        '
        Me.chkCat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat3.ForeColor = System.Drawing.Color.Black
        Me.chkCat3.Location = New System.Drawing.Point(20, 134)
        Me.chkCat3.Name = "chkCat3"
        Me.chkCat3.Size = New System.Drawing.Size(139, 21)
        Me.chkCat3.TabIndex = 7
        Me.chkCat3.Text = "Literature"
        '
        'chkCat4
        '
        Me.chkCat4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat4.ForeColor = System.Drawing.Color.Black
        Me.chkCat4.Location = New System.Drawing.Point(20, 162)
        Me.chkCat4.Name = "chkCat4"
        Me.chkCat4.Size = New System.Drawing.Size(139, 21)
        Me.chkCat4.TabIndex = 8
        Me.chkCat4.Text = "Places"
        '
        'chkCat5
        '
        Me.chkCat5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat5.ForeColor = System.Drawing.Color.Black
        Me.chkCat5.Location = New System.Drawing.Point(20, 190)
        Me.chkCat5.Name = "chkCat5"
        Me.chkCat5.Size = New System.Drawing.Size(139, 21)
        Me.chkCat5.TabIndex = 9
        Me.chkCat5.Text = "Political"
        '
        'chkCat6
        '
        Me.chkCat6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat6.ForeColor = System.Drawing.Color.Black
        Me.chkCat6.Location = New System.Drawing.Point(20, 218)
        Me.chkCat6.Name = "chkCat6"
        Me.chkCat6.Size = New System.Drawing.Size(139, 21)
        Me.chkCat6.TabIndex = 10
        Me.chkCat6.Text = "PotLuck"
        '
        'chkCat7
        '
        Me.chkCat7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat7.ForeColor = System.Drawing.Color.Black
        Me.chkCat7.Location = New System.Drawing.Point(170, 78)
        Me.chkCat7.Name = "chkCat7"
        Me.chkCat7.Size = New System.Drawing.Size(139, 21)
        Me.chkCat7.TabIndex = 11
        Me.chkCat7.Text = "Quotes"
        '
        'chkCat9
        '
        Me.chkCat9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat9.ForeColor = System.Drawing.Color.Black
        Me.chkCat9.Location = New System.Drawing.Point(170, 134)
        Me.chkCat9.Name = "chkCat9"
        Me.chkCat9.Size = New System.Drawing.Size(139, 21)
        Me.chkCat9.TabIndex = 12
        Me.chkCat9.Text = "Sports"
        '
        'chkCat8
        '
        Me.chkCat8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat8.ForeColor = System.Drawing.Color.Black
        Me.chkCat8.Location = New System.Drawing.Point(170, 106)
        Me.chkCat8.Name = "chkCat8"
        Me.chkCat8.Size = New System.Drawing.Size(139, 21)
        Me.chkCat8.TabIndex = 13
        Me.chkCat8.Text = "Science"
        '
        'chkCat10
        '
        Me.chkCat10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat10.ForeColor = System.Drawing.Color.Black
        Me.chkCat10.Location = New System.Drawing.Point(170, 162)
        Me.chkCat10.Name = "chkCat10"
        Me.chkCat10.Size = New System.Drawing.Size(139, 21)
        Me.chkCat10.TabIndex = 14
        Me.chkCat10.Text = "Vocabulary"
        '
        'chkCat11
        '
        Me.chkCat11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat11.ForeColor = System.Drawing.Color.Black
        Me.chkCat11.Location = New System.Drawing.Point(170, 190)
        Me.chkCat11.Name = "chkCat11"
        Me.chkCat11.Size = New System.Drawing.Size(139, 21)
        Me.chkCat11.TabIndex = 15
        Me.chkCat11.Text = "Water"
        '
        'chkCat12
        '
        Me.chkCat12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat12.ForeColor = System.Drawing.Color.Black
        Me.chkCat12.Location = New System.Drawing.Point(170, 218)
        Me.chkCat12.Name = "chkCat12"
        Me.chkCat12.Size = New System.Drawing.Size(139, 21)
        Me.chkCat12.TabIndex = 16
        Me.chkCat12.Text = "World Capitals"
        '
        'chkCat1
        '
        Me.chkCat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCat1.ForeColor = System.Drawing.Color.Black
        Me.chkCat1.Location = New System.Drawing.Point(20, 78)
        Me.chkCat1.Name = "chkCat1"
        Me.chkCat1.Size = New System.Drawing.Size(139, 21)
        Me.chkCat1.TabIndex = 5
        Me.chkCat1.Text = "Geography"
        '
        'tmrOpacity
        '
        Me.tmrOpacity.Interval = 15
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.Color.DarkViolet
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.White
        Me.btnStart.Location = New System.Drawing.Point(108, 360)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(119, 26)
        Me.btnStart.TabIndex = 19
        Me.btnStart.Text = "&Load Game"
        '
        'frmOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(336, 398)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnStart, Me.grpCategories, Me.grpSkill})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trivia Options"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpSkill.ResumeLayout(False)
        Me.grpCategories.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
