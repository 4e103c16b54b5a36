Namespace SmoothProgessBar

    ''' <summary>
    ''' The game's smooth progress bar: a solid bar of ProgressBarColor whose length follows Value,
    ''' from 0 (empty) to 300 (full), the range the question timer counts down.
    ''' </summary>
    Public Class UserControl1
        Inherits System.Windows.Forms.UserControl

        Private m_intValue As Integer = 300
        Private m_clrProgressBarColor As Color = Color.ForestGreen

        Public Sub New()
            MyBase.New()
            Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Value() As Integer
            Get
                Return m_intValue
            End Get
            Set(ByVal intValue As Integer)
                m_intValue = intValue
                Me.Invalidate()
            End Set
        End Property

        Public Property ProgressBarColor() As Color
            Get
                Return m_clrProgressBarColor
            End Get
            Set(ByVal clrValue As Color)
                m_clrProgressBarColor = clrValue
                Me.Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' The filled width is Value out of 300, kept within the control.
            Dim intWidth As Integer = CInt(Me.ClientSize.Width * Math.Max(0, Math.Min(m_intValue, 300)) / 300)
            Using brsBar As New SolidBrush(m_clrProgressBarColor)
                e.Graphics.FillRectangle(brsBar, 0, 0, intWidth, Me.ClientSize.Height)
            End Using
            ControlPaint.DrawBorder3D(e.Graphics, Me.ClientRectangle, Border3DStyle.SunkenOuter)
        End Sub

    End Class

End Namespace
