' The dialogs and menus that Form1 opens, each through Form1's own handler.
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' Settings is the shared default instance, so changes made by one test stay in memory for the
    ''' next one until Reload.
    ''' </summary>
    Private ReadOnly Settings As CerebralPowerTraining___簡単な計算.My.MySettings = CerebralPowerTraining___簡単な計算.My.MySettings.Default
    Private ReadOnly Form As New Form1

    Public Sub New()
        ' Reload discards the unsaved changes of earlier tests, so each test starts from the
        ' stored values, such as addition on with setting 19 and sound file wav001.wav.
        Settings.Reload()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the options from the menu and lets the action change Dialog2 and close it.
    ''' </summary>
    Private Sub Options(ByVal action As Action(Of Dialog2))
        ' Answering polls for a visible Dialog2 and gives it to the action; leaving the Using
        ' stops the polling once the menu handler has returned.
        Using Answering("Dialog2", Sub(f) action(DirectCast(f, Dialog2)))
            Raise(Form, "オプションOToolStripMenuItem_Click")
        End Using
    End Sub

    <Fact>
    Public Sub OptionsOkKeepsTheChangesForTheNextRound()
        Options(Sub(d)
                    d.CheckBox1.Checked = False
                    d.CheckBox3.Checked = False
                    d.CheckBox4.Checked = False
                    d.NumericUpDown2.Value = 3
                    d.TextBox1.Text = "other.wav"
                    d.OK_Button.PerformClick()
                End Sub)
        ' Addition, multiplication and sound were unchecked and subtraction was left checked, so
        ' after OK only subtraction and its number 3 remain.
        Assert.False(Settings.Addition Or Settings.Multiplication Or Settings.Sound)
        Assert.True(Settings.Subtraction)
        Assert.Equal(3, Settings.SubtractionSetting)
        Assert.Equal("other.wav", Settings.SoundFile)

        ' With only subtraction enabled and its setting 3, the new round must draw a － problem
        ' whose left operand is 1 or 2.
        Raise(Form, "Button1_Click")
        Assert.Equal("－", Form.Label2.Text)
        Assert.InRange(CInt(Form.Label5.Text), 1, 2)
        ' Stopping the round turns its timer off before the form is disposed.
        Raise(Form, "Button2_Click")
    End Sub

    <Fact>
    Public Sub OptionsCancelDropsTheChanges()
        Options(Sub(d)
                    d.CheckBox1.Checked = False
                    d.NumericUpDown1.Value = 5
                    d.Cancel_Button.PerformClick()
                End Sub)
        ' Cancel kept the stored values, so addition is still on and its setting is 19, not 5.
        Assert.True(Settings.Addition)
        Assert.Equal(19, Settings.AdditionSetting)

        Dim shown As String = Nothing
        Options(Sub(d)
                    ' The reopened dialog reads its controls from settings again, so it shows none
                    ' of the cancelled edits.
                    shown = d.CheckBox1.Checked & " " & d.NumericUpDown1.Value & " " & d.TextBox1.Text
                    d.Cancel_Button.PerformClick()
                End Sub)
        Assert.Equal("True 19 wav001.wav", shown)
    End Sub

    <Fact>
    Public Sub VersionInformationShowsNameVersionAndAuthor()
        Dim shown As String = Nothing
        ' Dialog1's labels are read before OK, since its Load handler has filled them from the
        ' assembly information by then.
        Using Answering("Dialog1", Sub(f)
                                       Dim d As Dialog1 = DirectCast(f, Dialog1)
                                       shown = d.Label1.Text & "|" & d.Label2.Text & "|" & d.Label3.Text
                                       d.OK_Button.PerformClick()
                                   End Sub)
            Raise(Form, "バージョン情報AToolStripMenuItem_Click")
        End Using
        Assert.Equal("CerebralPowerTraining - 簡単な計算|バージョン 1.0.0.0|作者：山田太郎", shown)
    End Sub

    <Fact>
    Public Sub AMissingReadmeIsToldInABox()
        ' The new folder is empty, so the handler finds no Readme.txt in it.
        NewFolder(Form)
        Dim captions As New List(Of String)
        Using ClosingBoxes(captions)
            Raise(Form, "Readmetxtを開くRToolStripMenuItem_Click")
        End Using
        ' Exactly one message box appears, and its caption is not the error caption that the
        ' missing log produces in Form1Tests.
        Assert.Equal(1, captions.Count)
        Assert.NotEqual("エラー", captions(0))
    End Sub

    <Fact>
    Public Sub HoveringShowsAHintAndLeavingClearsIt()
        For Each item As Object In {Form.Button2, Form.バージョン情報AToolStripMenuItem}
            ' OnMouseEnter and OnMouseLeave are protected, so they are called by reflection to
            ' raise the events that the hint handlers listen to.
            item.GetType().GetMethod("OnMouseEnter", NonPublicInstance).Invoke(item, New Object() {EventArgs.Empty})
            Assert.NotEqual("", Form.ToolStripStatusLabel1.Text)
            item.GetType().GetMethod("OnMouseLeave", NonPublicInstance).Invoke(item, New Object() {EventArgs.Empty})
            Assert.Equal("", Form.ToolStripStatusLabel1.Text)
        Next
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        ' The form is shown first so that exit acts on a live window; IsDisposed then shows that
        ' the handler closed it.
        Form.Show()
        Raise(Form, "Button3_Click")
        Assert.True(Form.IsDisposed)
    End Sub

End Class
