''' <summary>
''' Each dialog opens through its routine in ModTrivia, with the resources its InitializeComponent
''' reads, and closes again.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' Records whichever form opens, closes it from the script's handler, then checks that form's
    ''' type and that Application.OpenForms no longer holds it.
    ''' </summary>
    <Theory>
    <InlineData("LoadOptionForm", GetType(frmOptions))>
    <InlineData("DisplayHighScores", GetType(frmHighScores))>
    <InlineData("GetPasswordVerification", GetType(frmPassword))>
    <InlineData("DisplayInstructions", GetType(frmInstructions))>
    <InlineData("DisplayAbout", GetType(frmAbout))>
    <InlineData("ShowQuestionMaintenance", GetType(frmFileMaint))>
    Public Sub DialogOpensAndCloses(ByVal strRoutine As String, ByVal typDialog As Type)
        NewFolder()
        GetCategoricalCount()
        Dim frmShown As Form = Nothing
        Using dlgScript As New DialogScript()
            dlgScript.Expect(Of Form)(Sub(frm)
                                          frmShown = frm
                                          frm.Close()
                                      End Sub)
            ' Invoke(Nothing, Nothing) calls the routine by name as a shared, parameterless member
            ' of SolnoLio.ModTrivia, so one theory covers all six dialogs.
            GetType(frmSolnoLio).Assembly.GetType("SolnoLio.ModTrivia").GetMethod(strRoutine).Invoke(Nothing, Nothing)
            Assert.True(dlgScript.Done)
            ' Opening any of these dialogs must raise no message box.
            Assert.Empty(dlgScript.MessageTitles)
        End Using
        Assert.IsType(typDialog, frmShown)
        Assert.DoesNotContain(frmShown, Application.OpenForms.Cast(Of Form)())
    End Sub

End Class
