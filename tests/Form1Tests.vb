' One test a job of the drill, through Form1 as the program joins it.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Settings As CerebralPowerTraining___簡単な計算.My.MySettings = CerebralPowerTraining___簡単な計算.My.MySettings.Default
    Private ReadOnly Form As New Form1

    Public Sub New()
        Settings.Reload()
        ' Sound is turned off so that answers play nothing; the one test that needs it turns it
        ' back on.
        Settings.Sound = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' Writing the labels directly sets a known problem without starting a round, so an answer can
    ''' be checked against fixed operands.
    ''' </summary>
    Private Sub SetProblem(ByVal left As String, ByVal sign As String, ByVal right As String)
        Form.Label5.Text = left
        Form.Label2.Text = sign
        Form.Label3.Text = right
    End Sub

    ''' <summary>
    ''' The three labels joined with spaces, such as "6 × 7", so a whole problem can be compared in
    ''' one assertion.
    ''' </summary>
    Private Function Problem() As String
        Return Form.Label5.Text & " " & Form.Label2.Text & " " & Form.Label3.Text
    End Function

    <Fact>
    Public Sub TheApplicationStartsWithForm1()
        Dim app As CerebralPowerTraining___簡単な計算.My.MyApplication = CerebralPowerTraining___簡単な計算.My.MyProject.Application
        ' OnCreateMainForm is protected in the application framework, so it is invoked by
        ' reflection to set MainForm as at start-up.
        app.GetType().GetMethod("OnCreateMainForm", NonPublicInstance).Invoke(app, Nothing)
        Dim main As Form = app.GetType().GetProperty("MainForm", NonPublicInstance).GetValue(app)
        Assert.IsType(Of Form1)(main)
        Assert.Equal("CerebralPowerTraining - 簡単な計算", main.Text)
    End Sub

    <Fact>
    Public Sub StartingARoundCountsDownAndDrawsFromTheEnabledOperations()
        Settings.Addition = False
        Settings.Subtraction = False
        ' With only multiplication enabled and its setting 4, both operands must fall in 1 to 3;
        ' likewise addition's 19 gives 1 to 18 below.
        Settings.MultiplicationSetting = 4
        Raise(Form, "Button1_Click")
        Assert.Equal("×", Form.Label2.Text)
        Assert.InRange(CInt(Form.Label5.Text), 1, 3)
        Assert.InRange(CInt(Form.Label3.Text), 1, 3)
        ' A started round runs its timer and enables the answer box and the score label, while the
        ' options menu is disabled until it stops.
        Assert.True(Form.Timer1.Enabled AndAlso Form.TextBox1.Enabled AndAlso Form.Label9.Enabled)
        Assert.False(Form.オプションOToolStripMenuItem.Enabled)

        ' A second round, from the menu, counts 3, 2, 1 again; ＋ and － without × draw one of the two.
        Raise(Form, "Button2_Click")
        Settings.Addition = True
        Settings.Subtraction = True
        Settings.Multiplication = False
        Dim watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Raise(Form, "開始SToolStripMenuItem_Click")
        ' The menu handler returns only after the count of 3, 2, 1, so at least about three
        ' seconds pass; 2.5 leaves room for timing.
        Assert.InRange(watch.Elapsed.TotalSeconds, 2.5, 10)
        Assert.Contains(Form.Label2.Text, {"＋", "－"})
        Assert.InRange(CInt(Form.Label5.Text), 1, 18)
        Assert.True(Form.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ACorrectAnswerScoresOnlyTheProblemOnScreen()
        Settings.Addition = False
        Settings.Multiplication = False
        SetProblem("8", "＋", "5")
        ' 8 + 5 = 13 scores one point and clears the box, and the next problem is － because
        ' addition and multiplication are off.
        Answer(Form, "13")
        Assert.Equal("1", Form.Label9.Text)
        Assert.Equal("－", Form.Label2.Text)
        Assert.Equal("", Form.TextBox1.Text)

        ' The next answers, 3 − 7 = −4 and 6 × 7 = 42, raise the score from 1 to 3, so each sign
        ' is scored by its own rule whatever is enabled.
        SetProblem("3", "－", "7")
        Answer(Form, "-4")
        SetProblem("6", "×", "7")
        Answer(Form, "42")
        Assert.Equal("3", Form.Label9.Text)
    End Sub

    <Fact>
    Public Sub AWrongOrUnreadableAnswerCostsAPointAndKeepsTheProblem()
        ' With the sound on and its file not there, the answer costs the point and the program goes on.
        Settings.Sound = True
        Settings.SoundFile = Path.Combine(NewFolder(Form), "wav001.wav")
        SetProblem("6", "×", "7")
        ' 41 is one short of 42 and "abc" is not a number; each costs one point, so the score goes
        ' 0, −1, −2 while the problem stays.
        Answer(Form, "41")
        Assert.Equal("-1", Form.Label9.Text)
        Answer(Form, "abc")
        Assert.Equal("-2", Form.Label9.Text)
        Assert.Equal("6 × 7", Problem())
        Assert.Equal("", Form.TextBox1.Text)
        ' The sound is played in the background: give it the time to fail.
        Threading.Thread.Sleep(1000)
    End Sub

    <Fact>
    Public Sub ClearEmptiesOnlyTheAnswerBox()
        SetProblem("3", "＋", "4")
        Form.Label9.Text = "2"
        Form.TextBox1.Text = "12"
        ' Clear touches only the answer box; the score and the problem on screen keep their
        ' values.
        Raise(Form, "クリアCToolStripMenuItem_Click")
        Assert.Equal("", Form.TextBox1.Text)
        Assert.Equal("2", Form.Label9.Text)
        Assert.Equal("3 ＋ 4", Problem())
    End Sub

    <Fact>
    Public Sub StoppingResetsTheRoundFromTheButtonAndTheMenu()
        ' The button and the menu item must reset the round to the same state, so each one starts
        ' from the same preset values.
        For Each handler As String In {"Button2_Click", "停止TToolStripMenuItem_Click"}
            SetProblem("9", "×", "8")
            Form.Label8.Text = "17"
            Form.Label9.Text = "5"
            Form.Timer1.Enabled = True
            Form.Button1.Enabled = False
            Form.オプションOToolStripMenuItem.Enabled = False
            Raise(Form, handler)
            ' After a stop the problem shows 00 ＋ 00, the countdown label 40 and the score 0,
            ' whatever was set before.
            Assert.Equal("00 ＋ 00 40 0", Problem() & " " & Form.Label8.Text & " " & Form.Label9.Text)
            Assert.False(Form.Timer1.Enabled)
            Assert.True(Form.Button1.Enabled AndAlso Form.オプションOToolStripMenuItem.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub TheLastTickShowsTheScoreAndLogsIt()
        ' NewFolder makes the handler write DATE001.txt into an empty folder, where the test
        ' creates the log first as an empty file.
        Dim log As String = Path.Combine(NewFolder(Form), "DATE001.txt")
        File.WriteAllText(log, "")
        Dim captions As New List(Of String)
        Using ClosingBoxes(captions)
            Form.Label8.Text = "2"
            Form.Label9.Text = "5"
            ' From 2 the first tick only counts down to 1 and shows no message box.
            Raise(Form, "Timer1_Tick")
            Assert.Equal("1", Form.Label8.Text)
            Assert.Empty(captions)
            Raise(Form, "Timer1_Tick")
            ' The tick from 1 ends the round: the score 5 goes to the log and the labels reset to
            ' 40 and 0.
            Assert.Equal("40 0", Form.Label8.Text & " " & Form.Label9.Text)
            Form.Label8.Text = "1"
            Form.Label9.Text = "-2"
            Raise(Form, "Timer1_Tick")
            ' By the end of the second round four message boxes have been closed.
            Assert.Equal(4, captions.Count)
            ' Splitting on CRLF gives exactly two entries, one for each finished round, each
            ' ending in a space, the score and 点.
            Dim lines() As String = File.ReadAllText(log).Split({vbCrLf}, StringSplitOptions.None)
            Assert.Equal(2, lines.Length)
            Assert.EndsWith(" 5点", lines(0))
            Assert.EndsWith(" -2点", lines(1))
            ' The rest of each entry, before the score, must parse as a date.
            Assert.True(Date.TryParse(lines(1).Replace(" -2点", ""), Nothing))

            ' Without the log the error box is shown, and after OK the program goes on.
            File.Delete(log)
            Form.Label8.Text = "1"
            Raise(Form, "Timer1_Tick")
            ' The last box closed is the error box, and the form is still open after it.
            Assert.Equal("エラー", captions.Last())
            Assert.False(Form.IsDisposed)
        End Using
    End Sub

End Class
