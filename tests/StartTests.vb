''' <summary>
''' Job 1, the start, and job 11, the exit.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartFadesInPlaysIntroAndEnablesPlay()
        NewFolder()
        Dim frm As New frmSolnoLio
        frm.Show()
        Assert.False(frm.btnPlay.Enabled)
        WaitFor(Function() frm.btnPlay.Enabled AndAlso frm.Opacity >= 1)
        Assert.False(frm.tmrIntro.Enabled)
        Assert.True(frm.grpInstructions.Visible)
        Assert.True(frm.lnkValbeRix.Visible)
        Assert.Equal("www.quizsite.example", frm.lnkValbeRix.Links(0).LinkData)
        HideMainWindow(frm)
    End Sub

    ''' <summary>
    ''' File > Exit, the Exit button and the close box each end the whole program with code 0, so
    ''' each runs this assembly's Main as a process of its own.
    ''' </summary>
    <Theory, InlineData("menu"), InlineData("button"), InlineData("close")>
    Public Sub ExitEndsTheProgram(ByVal strWay As String)
        NewFolder()
        Dim psiExit As New ProcessStartInfo("mono", """" & Path.Combine(ProgramFolder, "SolnoLio.Tests.exe") & """ " & strWay)
        psiExit.UseShellExecute = False
        Using prcExit As Process = Process.Start(psiExit)
            Assert.True(prcExit.WaitForExit(60000))
            Assert.Equal(0, prcExit.ExitCode)
        End Using
    End Sub

End Class
