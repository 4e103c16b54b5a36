''' <summary>
''' Holds the game's shared state and the routines that fill it. Main shows the main window modally,
''' and helper subs open each secondary window as a modal dialog. Questions come from the
''' pipe-delimited file SolnoLio.dat, whose first field names the category. GetCategoricalCount must
''' run before LoadCategoricalArrays, because the second sizes every category array from those
''' counts and reads back exactly g_intQuestionCount lines. Each question passes through
''' LoadQuestionCategory, which uses RandomPlacement and CalculateAnswer through the shared
''' g_intChoice globals to shuffle its four choices and record where the correct one landed.
''' </summary>
Module ModTrivia
#Region "Structures"
    ''' <summary>
    ''' One question as loaded from the file; Choice1 to Choice4 hold the answers in shuffled order
    ''' and Answer records which of them is correct.
    ''' </summary>
    Structure Trivia
        Dim Category As String
        Dim Question As String
        Dim Choice1 As String
        Dim Choice2 As String
        Dim Choice3 As String
        Dim Choice4 As String
        ''' <summary>
        ''' Slot number from 1 to 4 of the choice that came from field 2 of the question line, as
        ''' returned by CalculateAnswer.
        ''' </summary>
        Dim Answer As Integer
        ''' <summary>
        ''' LoadQuestionCategory does not set this, so loaded questions start with False.
        ''' </summary>
        Dim Designated As Boolean
    End Structure
    ''' <summary>
    ''' One high-score entry; this module declares the HighScores array of it but does not fill it.
    ''' </summary>
    Structure HighScore
        Dim PlayerName As String
        Dim Score As Integer
        Dim ScoreDate As Date
        Dim Correct As Integer
    End Structure
#End Region
#Region "Enumerations"
    Enum Categories
        catGeography
        catHistory
        catLiterature
        catPlaces
        catPolitical
        catPotLuck
        catQuotes
        catScience
        catSports
        catVocabulary
        catWater
        catWorldCapitals
    End Enum
#End Region
#Region "Module Level Variables"
    'Forms
    Dim frmTrivia       As frmSolnoLio
    Dim frmGameOptions  As frmOptions
    Dim frmQuestionMaintenance As frmFileMaint
    Dim frmHighScore    As frmHighScores
    Dim frmInstruct     As frmInstructions
    Dim frmSecurity     As frmPassword
    Dim frmAboutMe      As frmAbout

    'Variables/Objects
    Public rndChoice    As New Random

    'Questions
    'Categorically
    Public Geography()      As Trivia
    Public History()        As Trivia
    Public Literature()     As Trivia
    Public Places()         As Trivia
    Public Political()      As Trivia
    Public PotLuck()        As Trivia
    Public Quotes()         As Trivia
    Public Science()        As Trivia
    Public Sports()         As Trivia
    Public Vocabulary()     As Trivia
    Public Water()          As Trivia
    Public WorldCapitals()  As Trivia

    Public Quiz()           As Trivia

    'High Scores
    Public HighScores()     As HighScore

    'Variables/Objects
    'Word Counts
    Public g_intGeographyCount      As Integer
    Public g_intHistoryCount        As Integer
    Public g_intLiteratureCount     As Integer
    Public g_intPlacesCount         As Integer
    Public g_intPoliticalCount      As Integer
    Public g_intPotLuckCount        As Integer
    Public g_intQuotesCount         As Integer
    Public g_intScienceCount        As Integer
    Public g_intSportsCount         As Integer
    Public g_intVocabularyCount     As Integer
    Public g_intWaterCount          As Integer
    Public g_intWorldCapitalsCount  As Integer
    ''' <summary>
    ''' Counts lines whose category field matches none of the known names; those lines still count
    ''' toward g_intQuestionCount but are loaded into no array.
    ''' </summary>
    Public g_intMisspelledCategory  As Integer

    'Booleans
    Public g_blnGeography       As Boolean
    Public g_blnHistory         As Boolean
    Public g_blnLiterature      As Boolean
    Public g_blnPlaces          As Boolean
    Public g_blnPolitical       As Boolean
    Public g_blnPotLuck         As Boolean
    Public g_blnQuotes          As Boolean
    Public g_blnScience         As Boolean
    Public g_blnSports          As Boolean
    Public g_blnVocabulary      As Boolean
    Public g_blnWater           As Boolean
    Public g_blnWorldCapitals   As Boolean
    ''' <summary>
    ''' Read by PlayClick; Main turns it on at startup.
    ''' </summary>
    Public g_blnSound           As Boolean
    Public g_blnUserCancelled   As Boolean
    Public g_blnPasswordVerified As Boolean

    'Integers
    Public g_intQuestionCount   As Integer
    Public g_intCategoryCount   As Integer
    Public g_intSkillLevel      As Integer

    'Randomized choice placement
    Public g_intChoice1 As Integer
    ''' <summary>
    ''' These four hold the question-line field index, 2 to 5, placed in each choice slot for the
    ''' question being loaded, and are overwritten for every question.
    ''' </summary>
    Public g_intChoice2 As Integer
    Public g_intChoice3 As Integer
    Public g_intChoice4 As Integer
#End Region
#Region "Main"
    ''' <summary>
    ''' ShowDialog blocks until the main window closes, so the statement after it runs only once the
    ''' game has ended.
    ''' </summary>
    <STAThread()> Sub Main()
        'Sets the sound setting to true
        g_blnSound = True
        'Creates a new instance of the form
        frmTrivia = New frmSolnoLio
        'Starts the application
        frmTrivia.ShowDialog()
        'sets the sound setting to true
        frmTrivia.mnuSoundOn.Checked = True
    End Sub
#End Region
#Region "Load forms"
    ''' <summary>
    ''' Each of these routines builds a fresh form instance, keeps it in its module variable and
    ''' shows it modally, so the caller waits until the user closes it.
    ''' </summary>
    Public Sub LoadOptionForm()
        'instantiating form_options
        frmGameOptions = New frmOptions
        frmGameOptions.ShowDialog()
    End Sub
    Public Sub ShowQuestionMaintenance()
        'instantiating form_fileMaint
        frmQuestionMaintenance = New frmFileMaint
        frmQuestionMaintenance.ShowDialog()
    End Sub
    Public Sub DisplayHighScores()
        frmHighScore = New frmHighScores
        frmHighScore.ShowDialog()
    End Sub
    Public Sub DisplayInstructions()
        frmInstruct = New frmInstructions
        frmInstruct.ShowDialog()
    End Sub
    Public Sub GetPasswordVerification()
        frmSecurity = New frmPassword
        frmSecurity.ShowDialog()
    End Sub
    Public Sub DisplayAbout()
        frmAboutMe = New frmAbout
        frmAboutMe.ShowDialog()
    End Sub
#End Region
#Region "Category"
    ''' <summary>
    ''' Tallies questions per category from the first '|'-separated field, compared in upper case;
    ''' every counter is zeroed first so a repeat call reflects the current file rather than adding
    ''' to old totals.
    ''' </summary>
    Public Sub GetCategoricalCount()
        Dim intLineCount    As Integer

        'Initializes each to zero
        g_intGeographyCount = 0
        g_intHistoryCount = 0
        g_intLiteratureCount = 0
        g_intPlacesCount = 0
        g_intPoliticalCount = 0
        g_intPotLuckCount = 0
        g_intQuotesCount = 0
        g_intScienceCount = 0
        g_intSportsCount = 0
        g_intVocabularyCount = 0
        g_intWaterCount = 0
        g_intWorldCapitalsCount = 0
        g_intMisspelledCategory = 0

        'If the file exists
        If IO.File.Exists("SolnoLio.dat") Then

            'Open the file as a stream that reads
            Dim MyStreamReader As IO.StreamReader
            MyStreamReader = IO.File.OpenText("SolnoLio.dat")

            intLineCount = 0

            ' Peek returns -1 at end of stream, so every line is read, blank ones included; a
            ' blank line splits into one empty field and lands in the misspelled count.
            Do While MyStreamReader.Peek <> -1 'Think ghetto programming

                intLineCount = intLineCount + 1
                Dim strAllData As String = MyStreamReader.ReadLine()

                'strSplitter splits by the '|' character
                Dim strSplitter() As String = strAllData.Split(CChar("|"))

                'Takes the first string from the array and makes it uppercase
                Select Case strSplitter(0).ToUpper()
                    'Counts
                    Case "GEOGRAPHY"
                        g_intGeographyCount += 1
                    Case "HISTORY"
                        g_intHistoryCount += 1
                    Case "LITERATURE"
                        g_intLiteratureCount += 1
                    Case "PLACES"
                        g_intPlacesCount += 1
                    Case "POLITICAL"
                        g_intPoliticalCount += 1
                    Case "POTLUCK"
                        g_intPotLuckCount += 1
                    Case "QUOTES"
                        g_intQuotesCount += 1
                    Case "SCIENCE"
                        g_intScienceCount += 1
                    Case "SPORTS"
                        g_intSportsCount += 1
                    Case "VOCABULARY"
                        g_intVocabularyCount += 1
                    Case "WATER"
                        g_intWaterCount += 1
                    Case "WORLD CAPITALS"
                        g_intWorldCapitalsCount += 1
                    Case Else
                        g_intMisspelledCategory += 1
                End Select
            Loop

            'Store question count to global variable
            g_intQuestionCount = intLineCount
            'Close
            MyStreamReader.Close()
        Else
            NoQuestionFile()
        End If
    End Sub
    ''' <summary>
    ''' Must follow GetCategoricalCount, and the file should not change between the two calls, since
    ''' array sizes and the number of lines read both come from that earlier pass.
    ''' </summary>
    Public Sub LoadCategoricalArrays()

        Dim intGeography     As Integer = 0
        Dim intHistory       As Integer = 0
        Dim intQuestionCount As Integer
        Dim intLiterature    As Integer = 0
        Dim intPlaces        As Integer = 0
        Dim intPolitical     As Integer = 0
        Dim intPotLuck       As Integer = 0
        Dim intQuotes        As Integer = 0
        Dim intScience       As Integer = 0
        Dim intSports        As Integer = 0
        Dim intVocabulary    As Integer = 0
        Dim intWater         As Integer = 0
        Dim intWorldCapitals As Integer = 0

        ' ReDim takes an upper bound, so each array gets count plus one elements; with 3 geography
        ' questions the array spans 0 to 3, slots 0 to 2 are filled and slot 3 stays empty, and a
        ' category with no questions still gets one empty element.
        ReDim Geography(g_intGeographyCount)
        ReDim History(g_intHistoryCount)
        ReDim Literature(g_intLiteratureCount)
        ReDim Places(g_intPlacesCount)
        ReDim Political(g_intPoliticalCount)
        ReDim PotLuck(g_intPotLuckCount)
        ReDim Quotes(g_intQuotesCount)
        ReDim Science(g_intScienceCount)
        ReDim Sports(g_intSportsCount)
        ReDim Vocabulary(g_intVocabularyCount)
        ReDim Water(g_intWaterCount)
        ReDim WorldCapitals(g_intWorldCapitalsCount)

        If IO.File.Exists("SolnoLio.dat") Then

            Using MyStreamReader As IO.StreamReader = IO.File.OpenText("SolnoLio.dat")

                Dim strSplitter() As String
                Dim strCategory As String

                ' Lines with an unrecognized category are read but match no Case, so they are
                ' skipped and no index advances.
                For intQuestionCount = 1 To g_intQuestionCount

                    Dim strAllData As String = MyStreamReader.ReadLine()
                    strSplitter = strAllData.Split(CChar("|"))

                    strCategory = strSplitter(0).ToUpper()

                    Select Case strCategory
                        Case "GEOGRAPHY"
                            ' The per-category index is passed ByRef so LoadQuestionCategory
                            ' advances it and the next question of that category goes to the
                            ' following slot.
                            LoadQuestionCategory(Geography, intGeography, strSplitter)
                        Case "HISTORY"
                            LoadQuestionCategory(History, intHistory, strSplitter)
                        Case "LITERATURE"
                            LoadQuestionCategory(Literature, intLiterature, strSplitter)
                        Case "PLACES"
                            LoadQuestionCategory(Places, intPlaces, strSplitter)
                        Case "POLITICAL"
                            LoadQuestionCategory(Political, intPolitical, strSplitter)
                        Case "POTLUCK"
                            LoadQuestionCategory(PotLuck, intPotLuck, strSplitter)
                        Case "QUOTES"
                            LoadQuestionCategory(Quotes, intQuotes, strSplitter)
                        Case "SCIENCE"
                            LoadQuestionCategory(Science, intScience, strSplitter)
                        Case "SPORTS"
                            LoadQuestionCategory(Sports, intSports, strSplitter)
                        Case "VOCABULARY"
                            LoadQuestionCategory(Vocabulary, intVocabulary, strSplitter)
                        Case "WATER"
                            LoadQuestionCategory(Water, intWater, strSplitter)
                        Case "WORLD CAPITALS"
                            LoadQuestionCategory(WorldCapitals, intWorldCapitals, strSplitter)
                    End Select
                Next

            End Using
        Else
            NoQuestionFile()
        End If

    End Sub
#End Region
#Region "Load Question Category"
    ''' <summary>
    ''' Copies one split line into the next free slot: field 0 is the category, field 1 the
    ''' question, and fields 2 to 5 the choices, with field 2 the correct one. The line needs at
    ''' least six fields or indexing throws. RandomPlacement must run before the choices are read
    ''' and CalculateAnswer after, since all three share the g_intChoice globals.
    ''' </summary>
    Private Sub LoadQuestionCategory(ByRef Category() As Trivia, ByRef intIndex As Integer, ByVal strQuestion() As String)
        RandomPlacement() 'selecting random choice order
        Category(intIndex).Category = strQuestion(0)
        Category(intIndex).Question = strQuestion(1)
        Category(intIndex).Choice1 = strQuestion(g_intChoice1)
        Category(intIndex).Choice2 = strQuestion(g_intChoice2)
        Category(intIndex).Choice3 = strQuestion(g_intChoice3)
        Category(intIndex).Choice4 = strQuestion(g_intChoice4)
        Category(intIndex).Answer = CalculateAnswer()
        intIndex += 1
    End Sub
#End Region
#Region "Randomize"
    ''' <summary>
    ''' Next(2, 6) excludes its upper bound, so each pick is 2 to 5, and the four globals end up a
    ''' permutation of 2, 3, 4 and 5. For example, picks of 4, 2, 5 and 3 put field 4 in Choice1 and
    ''' the correct field 2 in Choice2. The last loop has one value left and so averages four draws.
    ''' </summary>
    Public Sub RandomPlacement()
        '-I- Random variables will select a number between 2 and 5, where field 2 of the
        '    question line holds the correct answer.
        '-I- Through reselection, duplication is thwarted.
        g_intChoice1 = rndChoice.Next(2, 6)
        Do
            g_intChoice2 = rndChoice.Next(2, 6)
        Loop While g_intChoice2 = g_intChoice1
        Do
            g_intChoice3 = rndChoice.Next(2, 6)
        Loop While g_intChoice3 = g_intChoice2 Or g_intChoice3 = g_intChoice1
        Do
            g_intChoice4 = rndChoice.Next(2, 6)
        Loop While g_intChoice4 = g_intChoice3 Or g_intChoice4 = g_intChoice2 Or g_intChoice4 = g_intChoice1
    End Sub
#End Region
#Region "Calculation"
    ''' <summary>
    ''' Scans the slots in order for the one holding field 2; because RandomPlacement always yields
    ''' a permutation of 2 to 5, exactly one branch matches. With the four globals set to 4, 2, 5
    ''' and 3 the result is 2.
    ''' </summary>
    Public Function CalculateAnswer() As Integer
        '   Routine that calculates the correct answer
        If g_intChoice1 = 2 Then
            CalculateAnswer = 1
        ElseIf g_intChoice2 = 2 Then
            CalculateAnswer = 2
        ElseIf g_intChoice3 = 2 Then
            CalculateAnswer = 3
        ElseIf g_intChoice4 = 2 Then
            CalculateAnswer = 4
        End If
    End Function
#End Region
#Region "NoQuestionFile"
    ''' <summary>
    ''' Shared by both file readers so a missing file produces the same critical message box.
    ''' </summary>
    Private Sub NoQuestionFile()
        MsgBox("Unable to locate question file.", MsgBoxStyle.Critical, "No Question File")
    End Sub
#End Region
#Region "Reset Booleans"
    ''' <summary>
    ''' Clears every category selection flag; g_blnSound and the other Booleans keep their values.
    ''' </summary>
    Public Sub ResetCategoricalBooleans()
        g_blnGeography = False
        g_blnHistory = False
        g_blnLiterature = False
        g_blnPlaces = False
        g_blnPolitical = False
        g_blnPotLuck = False
        g_blnQuotes = False
        g_blnScience = False
        g_blnSports = False
        g_blnVocabulary = False
        g_blnWater = False
        g_blnWorldCapitals = False
    End Sub
#End Region
#Region "Sound"
    ''' <summary>
    ''' Plays the named .wav file through the framework's SoundPlayer; flags 0, the only value the
    ''' callers pass, plays it synchronously.
    ''' </summary>
    Public Function PlaySound(ByVal lpszName As String, ByVal hModule As Long, ByVal dwFlags As Long) As Long
        Dim sndPlayer As New System.Media.SoundPlayer(lpszName)
        sndPlayer.PlaySync()
        Return 1
    End Function
    ''' <summary>
    ''' Passes Click.wav with zero flags, which plays it synchronously, so PlayClick returns only
    ''' after the sound ends; nothing plays while g_blnSound is False.
    ''' </summary>
    Public Sub PlayClick()
        If g_blnSound = True Then
            Call PlaySound("Click.wav", 0, 0)
        End If
    End Sub
#End Region

End Module
