Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each tick, at the designer's 50 ms interval, raises opacity by a tenth and stops the timer
    ''' once it reaches one.
    ''' </summary>
    Private Sub tmrOpacity_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrOpacity.Tick
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity >= 1 Then
            tmrOpacity.Enabled = False
        End If
    End Sub

    Private Sub frmAbout_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Unhooked first, so that the Close at the end of FadeOut does not raise Closing again.
        RemoveHandler MyBase.Closing, AddressOf frmAbout_Closing
        FadeOut()
    End Sub
    Private Sub FadeOut()
        ' Lowers opacity a tenth per pass until it reads zero, pausing 15 ms after each pass so
        ' that the fade shows.
        Do
            Me.Opacity = Me.Opacity - 0.1
            Threading.Thread.Sleep(15)
        Loop Until Me.Opacity = 0
        Me.Close()
    End Sub
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enabling the timer on load starts the fade-in.
        tmrOpacity.Enabled = True
    End Sub
End Class
