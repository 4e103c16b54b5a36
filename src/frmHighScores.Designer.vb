Partial Class frmHighScores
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblNovice As System.Windows.Forms.Label
    Friend WithEvents lstExpert As System.Windows.Forms.ListBox
    Friend WithEvents tmrOpacity As System.Windows.Forms.Timer
    Friend WithEvents lstAverage As System.Windows.Forms.ListBox
    Friend WithEvents lstNovice As System.Windows.Forms.ListBox
    Friend WithEvents lblExpert As System.Windows.Forms.Label
    Friend WithEvents lblAverage As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmHighScores))
        Me.lstExpert = New System.Windows.Forms.ListBox()
        Me.lstAverage = New System.Windows.Forms.ListBox()
        Me.lstNovice = New System.Windows.Forms.ListBox()
        Me.lblExpert = New System.Windows.Forms.Label()
        Me.lblAverage = New System.Windows.Forms.Label()
        Me.lblNovice = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tmrOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lstExpert
        '
        Me.lstExpert.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstExpert.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExpert.ItemHeight = 14
        Me.lstExpert.Location = New System.Drawing.Point(6, 34)
        Me.lstExpert.Name = "lstExpert"
        Me.lstExpert.Size = New System.Drawing.Size(396, 102)
        Me.lstExpert.TabIndex = 0
        Me.lstExpert.TabStop = False
        '
        'lstAverage
        '
        Me.lstAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstAverage.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAverage.ItemHeight = 14
        Me.lstAverage.Location = New System.Drawing.Point(6, 169)
        Me.lstAverage.Name = "lstAverage"
        Me.lstAverage.Size = New System.Drawing.Size(396, 102)
        Me.lstAverage.TabIndex = 1
        Me.lstAverage.TabStop = False
        '
        'lstNovice
        '
        Me.lstNovice.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstNovice.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNovice.ItemHeight = 14
        Me.lstNovice.Location = New System.Drawing.Point(6, 305)
        Me.lstNovice.Name = "lstNovice"
        Me.lstNovice.Size = New System.Drawing.Size(396, 102)
        Me.lstNovice.TabIndex = 2
        Me.lstNovice.TabStop = False
        '
        'lblExpert
        '
        Me.lblExpert.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.lblExpert.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpert.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpert.ForeColor = System.Drawing.Color.Black
        Me.lblExpert.Location = New System.Drawing.Point(6, 4)
        Me.lblExpert.Name = "lblExpert"
        Me.lblExpert.Size = New System.Drawing.Size(396, 30)
        Me.lblExpert.TabIndex = 3
        Me.lblExpert.Text = "Trivia Expert High Scores"
        Me.lblExpert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAverage
        '
        Me.lblAverage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.lblAverage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAverage.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAverage.ForeColor = System.Drawing.Color.Black
        Me.lblAverage.Location = New System.Drawing.Point(6, 139)
        Me.lblAverage.Name = "lblAverage"
        Me.lblAverage.Size = New System.Drawing.Size(396, 30)
        Me.lblAverage.TabIndex = 4
        Me.lblAverage.Text = "Trivia Average High Scores"
        Me.lblAverage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNovice
        '
        Me.lblNovice.BackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNovice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNovice.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNovice.ForeColor = System.Drawing.Color.Black
        Me.lblNovice.Location = New System.Drawing.Point(6, 275)
        Me.lblNovice.Name = "lblNovice"
        Me.lblNovice.Size = New System.Drawing.Size(396, 30)
        Me.lblNovice.TabIndex = 5
        Me.lblNovice.Text = "Trivia Novice High Scores"
        Me.lblNovice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(143, 414)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(122, 30)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'tmrOpacity
        '
        Me.tmrOpacity.Interval = 15
        '
        'frmHighScores
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(408, 450)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnClose, Me.lblNovice, Me.lblAverage, Me.lblExpert, Me.lstNovice, Me.lstAverage, Me.lstExpert})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHighScores"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "High Scores"
        Me.ResumeLayout(False)

    End Sub

End Class
