Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblAbout As System.Windows.Forms.Label
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents tmrOpacity As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.lblAbout = New System.Windows.Forms.Label
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.tmrOpacity = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblAbout
        '
        Me.lblAbout.Location = New System.Drawing.Point(4, 8)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(152, 255)
        Me.lblAbout.TabIndex = 0
        Me.lblAbout.Text = "Welcome to Sam's Trivia Generator, a nice way to learn interesting facts about sports, well most sports.. I Hope to organize more categories in the near future. I thi" & _
        "nk you will have absolutely no problems with this fun and awesome program..."
        '
        'picAbout
        '
        Me.picAbout.ErrorImage = Nothing
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(160, 8)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(232, 255)
        Me.picAbout.TabIndex = 1
        Me.picAbout.TabStop = False
        '
        'tmrOpacity
        '
        Me.tmrOpacity.Interval = 50
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Goldenrod
        Me.ClientSize = New System.Drawing.Size(396, 271)
        Me.Controls.Add(Me.picAbout)
        Me.Controls.Add(Me.lblAbout)
        Me.ForeColor = System.Drawing.Color.DarkBlue
        Me.Name = "frmAbout"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.Text = "frmAbout"
        Me.ResumeLayout(False)

    End Sub
End Class
