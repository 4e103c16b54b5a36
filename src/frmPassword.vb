Option Explicit On
Option Strict On
Imports System.ComponentModel
Public Class frmPassword
    ''' <summary>
    ''' Counts wrong entries for this dialog instance only, starting at zero each time the form is
    ''' created.
    ''' </summary>
    Private m_intAttempts As Integer = 0

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        PlayClick()

        ' A blank entry closes the dialog with access denied and is not counted as an attempt.
        If txtPassword.Text = "" Then
            g_blnPasswordVerified = False
            Close()
            Exit Sub
        End If

        ' Only the typed text is upper-cased before the comparison, so any mix of letter case the
        ' user types matches.
        If txtPassword.Text.ToUpper = "PASSWORD_PLACEHOLDER" Then
            g_blnPasswordVerified = True
            Me.Close()
        Else
            MsgBox("Password Incorrect.", MsgBoxStyle.Critical, "Password Incorrect")
            m_intAttempts = m_intAttempts + 1
        End If

        ' This check runs after every wrong entry, so the count goes 1, 2, 3, and the third
        ' failure (3 > 2) denies access.
        If m_intAttempts > 2 Then
            MsgBox("You have made 3 failed attempts.  Access is Denied.", MsgBoxStyle.Critical, "Access is Denied")
            g_blnPasswordVerified = False
            Me.Close()
        End If

    End Sub

    Private Sub frmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tmrOpacity.Enabled = True

        ' Reset on every load so that a grant from an earlier showing never carries over.
        g_blnPasswordVerified = False

    End Sub

    Private Sub tmrOpacity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOpacity.Tick

        ' With a 15 ms interval and steps of 0.1, full opacity comes after about ten ticks,
        ' roughly 150 ms.
        Opacity += 0.1
        If Opacity >= 1 Then
            btnOK.Focus()
            tmrOpacity.Enabled = False
        End If

    End Sub

    Private Sub frmPassword_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Unhooked first, so that the Close at the end of FadeOut does not raise Closing again.
        RemoveHandler MyBase.Closing, AddressOf frmPassword_Closing
        FadeOut()

    End Sub

    Private Sub FadeOut()

        ' A 15 ms pause after each step lets the fade show.
        Do
            Opacity -= 0.1
            Threading.Thread.Sleep(15)
        Loop Until Opacity = 0

        Me.Close()

    End Sub

    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        ' Character code 13 is the Enter key.
        If Asc(e.KeyChar) = 13 Then
            Me.btnOK.Focus()
        End If
    End Sub
End Class
