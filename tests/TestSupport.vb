<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share. The program keeps its state in ModTrivia's globals and opens its files by
''' relative name, so each test works in a folder of its own and the tests run one at a time. The
''' main window ends the whole process when it closes, so a test only hides it; the exit tests run
''' this assembly as a program of its own (Main below).
''' </summary>
Friend Module TestSupport

    Public ReadOnly ProgramFolder As String = Path.GetDirectoryName(GetType(DialogScript).Assembly.Location)

    ''' <summary>
    ''' Makes a new working folder holding the program's sounds and, when blnQuestions is True, the
    ''' shipped SolnoLio.dat; the program then reads and writes its files there. Sound starts on, as
    ''' Main sets it.
    ''' </summary>
    Function NewFolder(Optional ByVal blnQuestions As Boolean = True) As String
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "SolnoLio.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        For Each strFile As String In Directory.GetFiles(ProgramFolder, "*.wav")
            File.Copy(strFile, Path.Combine(strFolder, Path.GetFileName(strFile)))
        Next
        If blnQuestions Then
            File.Copy(Path.Combine(ProgramFolder, "SolnoLio.dat"), Path.Combine(strFolder, "SolnoLio.dat"))
        End If
        Environment.CurrentDirectory = strFolder
        g_blnSound = True
        Return strFolder
    End Function

    ''' <summary>
    ''' The shipped question lines: category, question, correct answer, three wrong answers.
    ''' </summary>
    Function ShippedQuestions() As String()
        Return File.ReadAllLines(Path.Combine(ProgramFolder, "SolnoLio.dat"))
    End Function

    ''' <summary>
    ''' Keeps the message loop running until blnDone answers True, so that timers tick.
    ''' </summary>
    Sub WaitFor(ByVal blnDone As Func(Of Boolean), Optional ByVal intSeconds As Integer = 60)
        Dim dtmLimit As Date = Now.AddSeconds(intSeconds)
        Do Until blnDone()
            If Now > dtmLimit Then Throw New TimeoutException("Waited " & intSeconds & " seconds in vain.")
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Shows the main window as Main does, but without blocking, and waits until the intro tick
    ''' enables Play.
    ''' </summary>
    Function StartMainWindow() As frmSolnoLio
        Dim frm As New frmSolnoLio
        frm.Show()
        WaitFor(Function() frm.btnPlay.Enabled)
        Return frm
    End Function

    ''' <summary>
    ''' Presses Play and answers the options form: the skill level (0 Novice, 1 Average, 2 Expert),
    ''' every category, then Load Game. The Good Luck panel then waits for Begin.
    ''' </summary>
    Sub PlayAllCategories(ByVal frm As frmSolnoLio, ByVal intSkill As Integer)
        Using dlgScript As New DialogScript()
            dlgScript.Expect(Of frmOptions)(Sub(frmOpt)
                                                 Dim radSkill() As RadioButton = {frmOpt.radLow, frmOpt.radMedium, frmOpt.radHigh}
                                                 radSkill(intSkill).Checked = True
                                                 frmOpt.BtnSelectAll.PerformClick()
                                                 frmOpt.btnStart.PerformClick()
                                             End Sub)
            frm.btnPlay.PerformClick()
            Assert.True(dlgScript.Done)
        End Using
    End Sub

    ''' <summary>
    ''' Puts the main window away without closing it, since closing ends the process.
    ''' </summary>
    Sub HideMainWindow(ByVal frm As frmSolnoLio)
        frm.tmrQuestion.Enabled = False
        frm.tmrSkill.Enabled = False
        frm.Hide()
    End Sub

    ''' <summary>
    ''' Run as a program: starts SolnoLio through its own Main and leaves it the way args(0) says,
    ''' "menu" (File > Exit), "button" (Exit) or "close" (the close box). The exit code is then the
    ''' program's own; 3 means Main came back instead of ending the process.
    ''' </summary>
    Sub Main(ByVal args() As String)
        Dim tmrLeave As New Timer With {.Interval = 50}
        AddHandler tmrLeave.Tick,
            Sub()
                Dim frm As frmSolnoLio = Application.OpenForms.OfType(Of frmSolnoLio)().FirstOrDefault()
                If frm Is Nothing OrElse Not frm.btnPlay.Enabled Then Exit Sub
                tmrLeave.Stop()
                Select Case args(0)
                    Case "menu"
                        frm.mnuFileExit.PerformClick()
                    Case "button"
                        frm.btnExit.PerformClick()
                    Case Else
                        frm.Close()
                End Select
            End Sub
        tmrLeave.Start()
        ModTrivia.Main()
        Environment.Exit(3)
    End Sub

End Module

''' <summary>
''' Answers the modal dialogs that a call opens. Every message box is noted by its title and
''' closed, and so is any other dialog once no step is left; each step waits for an open form that it matches and then acts on it. Steps run one at
''' a time and are posted to the form rather than run inside the timer tick, so the timer keeps
''' ticking, and closing message boxes, while a step's click is under way.
''' </summary>
Friend Class DialogScript
    Implements IDisposable

    Private ReadOnly m_qSteps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents m_tmrPoll As New Timer With {.Interval = 20}
    Private m_blnStepRunning As Boolean
    Private ReadOnly m_frmStepped As New HashSet(Of Form)
    Public ReadOnly MessageTitles As New List(Of String)

    Public Sub New()
        m_tmrPoll.Start()
    End Sub

    ''' <summary>
    ''' A step for the next open form of type T.
    ''' </summary>
    Public Function Expect(Of T As Form)(ByVal act As Action(Of T)) As DialogScript
        m_qSteps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(frm) TypeOf frm Is T, Sub(frm) act(DirectCast(frm, T))))
        Return Me
    End Function

    ''' <summary>
    ''' A step for the input box: strAnswer is typed into it and OK pressed.
    ''' </summary>
    Public Function Input(ByVal strAnswer As String) As DialogScript
        m_qSteps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
            Function(frm) frm.AcceptButton IsNot Nothing AndAlso frm.DialogResult = DialogResult.None AndAlso frm.Controls.OfType(Of TextBox)().Any(),
            Sub(frm)
                frm.Controls.OfType(Of TextBox)().First().Text = strAnswer
                frm.AcceptButton.PerformClick()
            End Sub))
        Return Me
    End Function

    ''' <summary>
    ''' True once every step has run.
    ''' </summary>
    Public ReadOnly Property Done() As Boolean
        Get
            Return m_qSteps.Count = 0 AndAlso Not m_blnStepRunning
        End Get
    End Property

    Private Sub m_tmrPoll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_tmrPoll.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            If Not frm.Visible Then Continue For
            If frm.GetType().Name = "MessageBoxForm" Then
                MessageTitles.Add(frm.Text)
                frm.Close()
                Exit Sub
            End If
            If TypeOf frm Is frmSolnoLio OrElse m_blnStepRunning Then Continue For
            If m_qSteps.Count = 0 Then
                MessageTitles.Add("Unexpected: " & frm.Text)
                frm.Close()
                Exit Sub
            End If
            If Not m_qSteps.Peek().Key(frm) Then Continue For
            Dim actStep As Action(Of Form) = m_qSteps.Dequeue().Value
            m_blnStepRunning = True
            m_frmStepped.Add(frm)
            frm.BeginInvoke(New MethodInvoker(
                Sub()
                    Try
                        actStep(frm)
                    Finally
                        m_blnStepRunning = False
                    End Try
                End Sub))
            Exit Sub
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_tmrPoll.Stop()
        m_tmrPoll.Dispose()
        ' Disposed here, on this thread: Mono's finalizer would dispose a dialog that has an owner on
        ' its own thread, and fail there.
        For Each frm As Form In m_frmStepped.Where(Function(frmDialog) Not frmDialog.Visible)
            frm.Dispose()
        Next
    End Sub

End Class
