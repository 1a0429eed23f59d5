''' <summary>
''' Drives Form1 as the program makes it: shown, so that its Load draws the first question, and
''' used through its buttons and menu items. A WinForms timer answers each dialog that opens.
''' </summary>
Public Class QuizTests
    ''' <summary>
    ''' Status-bar prompt that the brand quiz (mode 1) shows. Several tests compare against it to
    ''' confirm that a new draw stayed in, or returned to, that quiz.
    ''' </summary>
    Private Const BrandPrompt As String = "Which generic correlates to this brand?"
    ''' <summary>
    ''' Matches a registered or trademark sign. The tests use it to tell brand entries apart from
    ''' all other entries: a brand question has the mark in Label6, and brand choices have it in
    ''' their labels.
    ''' </summary>
    Private Shared ReadOnly BrandMark As New Regex("[®™]")

    ''' <summary>
    ''' What the timer in Dialogs records about one dialog: its caption, its message text if it can
    ''' be read, whether it is modal, and its owner form.
    ''' </summary>
    Private Class Seen
        Public Title As String
        Public Message As String
        Public Modal As Boolean
        Public Owner As Form
    End Class

    ''' <summary>
    ''' Show fires Load, which draws the first question. Tests that read labels or Current need that
    ''' to have happened first.
    ''' </summary>
    Private Shared Function Start() As Form1
        Dim quiz As New Form1
        quiz.Show()
        Return quiz
    End Function

    Private Shared Function Current(ByVal quiz As Form1) As Relay
        ' Reads Form1's non-public CurrentQuestion field by reflection. Its Result indexes Choices
        ' and Buttons in the same 0 to 4 order.
        Return GetType(Form1).GetField("CurrentQuestion", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(quiz)
    End Function

    Private Shared Function Choices(ByVal quiz As Form1) As Label()
        Return New Label() {quiz.Label1, quiz.Label2, quiz.Label3, quiz.Label4, quiz.Label5}
    End Function

    Private Shared Function Buttons(ByVal quiz As Form1) As Button()
        Return New Button() {quiz.Button1, quiz.Button2, quiz.Button3, quiz.Button4, quiz.Button5}
    End Function

    ''' <summary>Runs act; each dialog it opens is noted, then its first button is clicked, or
    ''' it is closed if it has none.</summary>
    Private Shared Function Dialogs(ByVal quiz As Form1, ByVal act As Action) As List(Of Seen)
        ' Seen entries are added in the order the dialogs appear.
        Dim seen As New List(Of Seen)
        ' A WinForms timer ticks on the UI thread. While act is blocked inside a modal dialog's
        ' message loop, the timer still runs there and can answer the dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog As Form = Nothing
                               For Each f As Form In Application.OpenForms
                                   ' The last visible form other than the quiz is taken as the
                                   ' dialog.
                                   If f IsNot quiz AndAlso f.Visible Then dialog = f
                               Next
                               ' Nothing is open yet, so the timer waits for the next tick.
                               If dialog Is Nothing Then Return
                               ' This non-public field is looked up on the dialog's own type. When
                               ' the type lacks it, the Message is left as Nothing.
                               Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                               seen.Add(New Seen With {.Title = dialog.Text, .Modal = dialog.Modal, .Owner = dialog.Owner, _
                                                       .Message = If(text Is Nothing, Nothing, text.GetValue(dialog))})
                               ' Clicking the first button closes the dialog and ends this tick.
                               ' Close is the fallback only for dialogs with no buttons.
                               For Each c As Control In dialog.Controls
                                   If TypeOf c Is Button Then
                                       CType(c, Button).PerformClick()
                                       Return
                                   End If
                               Next
                               dialog.Close()
                           End Sub
        t.Start()
        Try
            act()
        Finally
            ' Disposing the timer in Finally stops further ticks even if act throws, so it cannot
            ' click dialogs opened by later steps.
            t.Dispose()
        End Try
        Return seen
    End Function

    Private Shared Function Answer(ByVal quiz As Form1, ByVal right As Boolean) As List(Of Seen)
        Dim result As Integer = Current(quiz).Result
        ' A wrong pick is the next button around, so it never equals Result. For example, Result 4
        ' gives (4 + 1) Mod 5 = 0, which is Button1.
        Dim pick As Button = Buttons(quiz)(If(right, result, (result + 1) Mod 5))
        Return Dialogs(quiz, AddressOf pick.PerformClick)
    End Function

    <Fact()> _
    Public Sub StartsWithABrandQuestionAndAnEmptyScore()
        Using quiz As Form1 = Start()
            Assert.Matches(BrandMark, quiz.Label6.Text)
            For Each choice As Label In Choices(quiz)
                Assert.DoesNotMatch(BrandMark, choice.Text)
            Next
            Assert.Equal("0% = 0 of 0", quiz.ToolStripStatusLabel1.Text)
            Assert.Equal(BrandPrompt, quiz.ToolStripStatusLabel2.Text)
        End Using
    End Sub

    <Fact()> _
    Public Sub RightAnswerShowsThePairScoresAndDrawsAgain()
        Using quiz As Form1 = Start()
            ' The expected pair is built before answering, because a right answer draws a new
            ' question and rewrites these labels.
            Dim expected As String = quiz.Label6.Text & " = " & Choices(quiz)(Current(quiz).Result).Text
            Dim seen As List(Of Seen) = Answer(quiz, True)
            ' Exactly one dialog means a right answer shows only the pair message.
            Assert.Equal(1, seen.Count)
            Assert.Equal("Correct!", seen(0).Title)
            Assert.Equal(expected, seen(0).Message)
            Assert.Equal("100% = 1 of 1", quiz.ToolStripStatusLabel1.Text)
            Assert.Equal(BrandPrompt, quiz.ToolStripStatusLabel2.Text)
        End Using
    End Sub

    <Fact()> _
    Public Sub WrongAnswerCountsAndKeepsTheQuestion()
        Using quiz As Form1 = Start()
            ' Saved so it can be checked that a wrong answer leaves the question unchanged.
            Dim question As String = quiz.Label6.Text
            Dim seen As List(Of Seen) = Answer(quiz, False)
            Assert.Equal("   Incorrect", seen(0).Message)
            Assert.Equal("Incorrect. Please select another choice.", quiz.ToolStripStatusLabel2.Text)
            Assert.Equal("0% = 0 of 1", quiz.ToolStripStatusLabel1.Text)
            Assert.Equal(question, quiz.Label6.Text)
            ' One right answer out of two attempts gives 1 / 2, which shows as 50%.
            Answer(quiz, True)
            Assert.Equal("50% = 1 of 2", quiz.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact()> _
    Public Sub SkipDrawsAgainAndKeepsTheScore()
        Using quiz As Form1 = Start()
            ' The wrong answer makes the attempt count 1, so the check after Skip shows that Skip
            ' did not reset it.
            Answer(quiz, False)
            quiz.SkipToolStripMenuItem.PerformClick()
            Assert.Equal(BrandPrompt, quiz.ToolStripStatusLabel2.Text)
            Assert.Equal("0% = 0 of 1", quiz.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact()> _
    Public Sub NewClearsTheScoreInTheSameQuiz()
        Using quiz As Form1 = Start()
            ' Switching first shows that New keeps the quiz currently chosen (scientific names)
            ' rather than going back to brands.
            quiz.ByScientificNamesToolStripMenuItem.PerformClick()
            Answer(quiz, False)
            quiz.NewToolStripMenuItem.PerformClick()
            Assert.Equal("0% = 0 of 0", quiz.ToolStripStatusLabel1.Text)
            Assert.Equal("Which brand correlates to this generic?", quiz.ToolStripStatusLabel2.Text)
        End Using
    End Sub

    <Theory()> _
    <InlineData("ByBrandsToolStripMenuItem", 1, BrandPrompt, True, False)> _
    <InlineData("ByScientificNamesToolStripMenuItem", 2, "Which brand correlates to this generic?", False, True)> _
    <InlineData("ByDrugClassToolStripMenuItem", 3, "Which class correlates to this drug?", True, False)> _
    <InlineData("ByTreatmentToolStripMenuItem", 4, "Which treatment correlates to this drug?", True, False)> _
    <InlineData("AbbreviationsToolStripMenuItem", 5, "Which definition correlates to this abbreviation?", False, False)> _
    <InlineData("DrugStemsToolStripMenuItem", 6, "What does the above stem mean?", False, False)> _
    Public Sub EachQuizAsksFromItsOwnTableWithAFreshScore(ByVal item As String, ByVal mode As Integer, ByVal prompt As String, ByVal brandQuestion As Boolean, ByVal brandChoices As Boolean)
        Using quiz As Form1 = Start()
            Answer(quiz, False)
            ' The menu items are fetched by name as non-public instance properties, which is how
            ' VB exposes WithEvents fields, so the theory can click any of them.
            CType(GetType(Form1).GetProperty(item, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(quiz, Nothing), ToolStripMenuItem).PerformClick()
            Assert.Equal("0% = 0 of 0", quiz.ToolStripStatusLabel1.Text)
            Assert.Equal(prompt, quiz.ToolStripStatusLabel2.Text)
            Assert.Equal(mode, Current(quiz).Mode)
            ' In mode 2 the question is a generic name and the choices are brands. In the other
            ' modes only modes 1, 3 and 4 show a brand as the question.
            Assert.Equal(brandQuestion, BrandMark.IsMatch(quiz.Label6.Text))
            For Each choice As Label In Choices(quiz)
                Assert.Equal(brandChoices, BrandMark.IsMatch(choice.Text))
            Next
            Assert.Equal("Correct!", Answer(quiz, True)(0).Title)
            Assert.Equal("100% = 1 of 1", quiz.ToolStripStatusLabel1.Text)
            Assert.Equal(prompt, quiz.ToolStripStatusLabel2.Text)
        End Using
    End Sub

    <Fact()> _
    Public Sub PurchaseOpensAboutModallyOverTheQuiz()
        Using quiz As Form1 = Start()
            ' Modal and Owner together show the dialog was opened with ShowDialog over the quiz,
            ' not as a free window.
            Dim seen As List(Of Seen) = Dialogs(quiz, AddressOf quiz.HelpToolStripMenuItem.PerformClick)
            Assert.Equal(1, seen.Count)
            Assert.Equal("About Pharmacy Quiz 2006", seen(0).Title)
            Assert.True(seen(0).Modal)
            Assert.Same(quiz, seen(0).Owner)
        End Using
    End Sub

    <Fact()> _
    Public Sub TrayDoubleClickDrawsABrandQuestionAndKeepsTheScore()
        Using quiz As Form1 = Start()
            quiz.ByScientificNamesToolStripMenuItem.PerformClick()
            Answer(quiz, False)
            ' NotifyIcon offers no public way to raise DoubleClick. Invoking its protected
            ' OnDoubleClick raises the event just as a user's double-click would.
            GetType(NotifyIcon).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(quiz.NotifyIcon1, New Object() {EventArgs.Empty})
            Assert.Equal(1, Current(quiz).Mode)
            Assert.Equal(BrandPrompt, quiz.ToolStripStatusLabel2.Text)
            Assert.Matches(BrandMark, quiz.Label6.Text)
            Assert.Equal("0% = 0 of 1", quiz.ToolStripStatusLabel1.Text)
        End Using
    End Sub

    <Fact()> _
    Public Sub ClosingTheWindowReleasesTheTrayIcon()
        ' No Using here: closing a form shown with Show disposes it. The check then reads the tray
        ' icon after Close has run.
        Dim quiz As Form1 = Start()
        quiz.Close()
        Assert.Null(quiz.NotifyIcon1.Icon)
    End Sub

    <Theory()> _
    <InlineData("menu")> _
    <InlineData("tray")> _
    Public Sub ExitEndsTheProgram(ByVal item As String)
        ' Exit runs End, which would end the test runner itself. So the test assembly is started
        ' again under mono as its own process, with ExitHost.Main clicking the item. The path is
        ' quoted in case it contains spaces.
        Dim child As Process = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(ExitHost).Assembly.CodeBase).LocalPath & """ " & item) With {.UseShellExecute = False})
        Dim ended As Boolean = child.WaitForExit(60000)
        ' A process that hangs is killed so it is not left running, and then the assertion reports
        ' the failure.
        If Not ended Then child.Kill()
        Assert.True(ended)
        ' Exit code 0 shows that End ended the program normally.
        Assert.Equal(0, child.ExitCode)
    End Sub
End Class
