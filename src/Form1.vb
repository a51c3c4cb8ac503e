' Runs a timed arithmetic drill in a Windows Forms window. Starting a round shows Dialog3, and on
' OK it enables the play controls, starts Timer1 and draws a question whose operation and operand
' ranges come from My.Settings. The label texts are the only record of the question: Label5 holds
' the first operand, Label2 the operator sign and Label3 the second operand. TextBox1_KeyPress
' reads these back when Enter is pressed, moves the score in Label9 up or down, and draws the next
' question. Timer1_Tick counts Label8 down, and at zero it resets the controls, reports the score
' and appends it to DATE001.txt beside the executable; the stop button and stop menu item do the
' same reset with no report or log line.
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Draws the operands. Next(1, n) returns 1 through n - 1, so an AdditionSetting of 10 gives
    ''' operands from 1 to 9. A setting of 1 always gives 1, and a setting below 1 makes Next throw
    ''' ArgumentOutOfRangeException, which lands in the calling handler's Catch.
    ''' </summary>
    Private suzi As New Random()
    ''' <summary>
    ''' Picks which enabled operation the next question uses. It is kept apart from suzi, so
    ''' choosing an operation does not consume a draw from the operand sequence.
    ''' </summary>
    Private operationRandom As New Random()
    ''' <summary>
    ''' Worked out once, when the form is built. It is the folder for both Readme.txt and the score
    ''' log DATE001.txt, and file names are joined to it with a literal backslash.
    ''' </summary>
    Private executableFolder As String = Path.GetDirectoryName(Application.ExecutablePath)


    ''' <summary>
    ''' Process.Start hands the mailto URI to whatever mail handler the system has registered. If
    ''' none is registered, the call throws and the error box below appears.
    ''' </summary>
    Private Sub 作者にメールEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 作者にメールEToolStripMenuItem.Click
        Try
            Process.Start("mailto:author@mail.example")
        Catch ex As Exception
            ' This is the error pattern used by several handlers. OK only dismisses the box and
            ' leaves the form running; Cancel closes the form and then calls Application.Exit so
            ' the message loop ends as well.
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the author's web page in the system's default browser through the shell. A failure is
    ''' reported with the same OK/Cancel error box.
    ''' </summary>
    Private Sub 作者のホームページHToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 作者のホームページHToolStripMenuItem.Click
        Try
            Process.Start("http://www.author-site.example/")
        Catch ex As Exception
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    Private Sub Readmetxtを開くRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Readmetxtを開くRToolStripMenuItem.Click
        Try
            ' The file's existence is checked first, so a missing Readme.txt produces a plain
            ' notice instead of an exception. Process.Start on a document path opens it with the
            ' application associated with .txt files.
            If IO.File.Exists(executableFolder & "\Readme.txt") Then
                Process.Start(executableFolder & "\Readme.txt")
            Else
                MsgBox("Readme.txtが見つかりません。")
            End If
        Catch ex As Exception
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles both Button3 and the exit menu item, so both leave through the same Me.Close call.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, 終了XToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each MouseEnter handler in this form puts a one-line hint for its button or menu item into
    ''' ToolStripStatusLabel1, and the paired MouseLeave handler blanks it. The status bar is
    ''' therefore empty unless the pointer is over one of these controls.
    ''' </summary>
    Private Sub Button3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' Button3 and the exit menu item show the same hint, because both end the program.
    ''' </summary>
    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        Me.ToolStripStatusLabel1.Text = "簡単な計算トレーニングを終了します。"
    End Sub

    Private Sub 終了XToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "簡単な計算トレーニングを終了します。"
    End Sub

    Private Sub 終了XToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' Button1 and the start menu item share this hint, just as they share the same start logic.
    ''' </summary>
    Private Sub Button1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter
        Me.ToolStripStatusLabel1.Text = "簡単な計算トレーニングを開始します。"
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub 開始SToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 開始SToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "簡単な計算トレーニングを開始します。"
    End Sub

    Private Sub 開始SToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 開始SToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub バージョン情報AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報AToolStripMenuItem.Click
        Try
            ' ShowDialog is modal, so the main form takes no input until Dialog1 is closed.
            Dialog1.ShowDialog()
        Catch ex As Exception
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Button2 and the stop menu item show the same hint, matching their identical reset code.
    ''' </summary>
    Private Sub Button2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseEnter
        Me.ToolStripStatusLabel1.Text = "簡単な計算トレーニングを停止します。"
    End Sub

    Private Sub Button2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub 停止TToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 停止TToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "簡単な計算トレーニングを停止します。"
    End Sub

    Private Sub 停止TToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 停止TToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub ヘルプHToolStripMenuItem1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ToolStripStatusLabel1.Text = "CerebralPowerTrainingのヘルプを表示します。"
    End Sub

    Private Sub ヘルプHToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub 作者にメールEToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 作者にメールEToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "CerebralPowerTrainingの作者（山田太郎）にメールをします。"
    End Sub

    Private Sub 作者にメールEToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 作者にメールEToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub 作者のホームページHToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 作者のホームページHToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "CerebralPowerTrainingの作者（山田太郎）のホームページを開きます。"
    End Sub

    Private Sub 作者のホームページHToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 作者のホームページHToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub Readmetxtを開くRToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Readmetxtを開くRToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "CerebralPowerTrainingの情報を表示します。"
    End Sub

    Private Sub Readmetxtを開くRToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Readmetxtを開くRToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub バージョン情報AToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles バージョン情報AToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "CerebralPowerTrainingのバージョン情報を表示します。"
    End Sub

    Private Sub バージョン情報AToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles バージョン情報AToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub オプションOToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles オプションOToolStripMenuItem.MouseEnter
        Me.ToolStripStatusLabel1.Text = "CerebralPowerTrainingの設定を変更します。"
    End Sub

    Private Sub オプションOToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles オプションOToolStripMenuItem.MouseLeave
        Me.ToolStripStatusLabel1.Text = ""
    End Sub

    ''' <summary>
    ''' Starts a round from Button1. Dialog3 must return OK; after that the play controls are
    ''' switched on, Timer1 begins counting down and the first question is drawn.
    ''' 開始SToolStripMenuItem_Click repeats this code line for line, so a change here belongs in both
    ''' places.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim kekka As Integer
            ' Dialog3 is the gate for the round. When it closes with anything other than OK,
            ' nothing is enabled and no question is drawn.
            Dialog3.ShowDialog()
            If Dialog3.DialogResult = DialogResult.OK Then
                ' The options menu stays disabled for the whole round, so the settings read by
                ' each question draw cannot change mid-round. Each reset path enables it again.
                Me.オプションOToolStripMenuItem.Enabled = False
                Me.Button1.Enabled = False
                Me.Button2.Enabled = True
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = True
                Me.Label7.Enabled = True
                Me.Label8.Enabled = True
                Me.Label9.Enabled = True
                Me.TextBox1.Enabled = True
                Me.開始SToolStripMenuItem.Enabled = False
                Me.停止TToolStripMenuItem.Enabled = True
                ' The countdown starts from whatever Label8 currently holds, which is "40" after
                ' any reset.
                Me.Timer1.Enabled = True

                ' Picks the operation from the three enabled flags. For example, with Addition and
                ' Multiplication on and Subtraction off, control reaches the Next(0, 2) draw
                ' further down: 0 gives an addition question and 1 gives a multiplication
                ' question.
                If My.Settings.Addition = True Then
                    If My.Settings.Subtraction = True Then
                        If My.Settings.Multiplication = True Then
                            ' When all three operations are enabled: 0 means addition, 1 means
                            ' multiplication, 2 means subtraction, each with a one-in-three
                            ' chance. In the two-operation branches, 0 means the first operation
                            ' listed and anything else means the second.
                            kekka = operationRandom.Next(0, 3)
                            If kekka = 0 Then
                                Me.Label2.Text = "＋"
                                ' Label5 is read back as the first operand and Label3 as the
                                ' second. Assigning the Integer to Text stores its decimal digits,
                                ' for example 7 becomes "7".
                                Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            End If
                            If kekka = 1 Then
                                Me.Label2.Text = "×"
                                Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            End If
                            If kekka = 2 Then
                                Me.Label2.Text = "－"
                                ' The two subtraction operands are drawn independently, so the
                                ' second can be larger than the first and the expected answer
                                ' negative. For example, 3 － 8 expects -5.
                                Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            End If
                        Else
                            kekka = operationRandom.Next(0, 2)
                            If kekka = 0 Then
                                Me.Label2.Text = "＋"
                                Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            Else
                                Me.Label2.Text = "－"
                                Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            End If
                        End If
                    Else
                        If My.Settings.Multiplication = True Then
                            kekka = operationRandom.Next(0, 2)
                            If kekka = 0 Then
                                Me.Label2.Text = "＋"
                                Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            Else
                                Me.Label2.Text = "×"
                                Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            End If
                        Else
                            ' With addition as the only operation enabled, no random choice is
                            ' made and every question is an addition.
                            Me.Label2.Text = "＋"
                            Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                        End If
                    End If
                Else
                    If My.Settings.Subtraction = True Then
                        If My.Settings.Multiplication = True Then
                            kekka = operationRandom.Next(0, 2)
                            If kekka = 0 Then
                                Me.Label2.Text = "－"
                                Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            Else
                                Me.Label2.Text = "×"
                                Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            End If
                        Else
                            Me.Label2.Text = "－"
                            Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                        End If
                    Else
                        ' When none of the three operations is enabled, no branch writes the
                        ' labels, and the previous question stays in place. After a reset that is
                        ' ＋ with "00" and "00", which expects 0.
                        If My.Settings.Multiplication = True Then
                            Me.Label2.Text = "×"
                            Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                        End If
                    End If
                End If

            End If
            ' This runs even when Dialog3 was not accepted. In that case TextBox1 is still
            ' disabled, so it cannot take the focus.
            Me.TextBox1.Focus()
        Catch ex As Exception
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    Private Sub オプションOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オプションOToolStripMenuItem.Click
        ' This can only be reached between rounds, because the options item is disabled while a
        ' round runs.
        Dialog2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Advances the countdown by one step per tick and ends the round when it reaches zero. The end
    ''' sequence resets the controls, shows the score and then appends a log line, in that order.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' This relies on implicit conversion: "40" is read as the number 40, reduced to 39 and
            ' stored back as "39". If Label8 holds text that cannot be read as a number, the line
            ' throws and the error box appears.
            Me.Label8.Text = Me.Label8.Text - 1
            ' Label8 is compared as a number, so starting from "40" the round ends on the fortieth
            ' tick.
            If Me.Label8.Text = 0 Then



                ' The score is copied before Label9 is reset at the end of this block. Otherwise
                ' the message and the log would both show 0.
                Dim score As String = Me.Label9.Text
                ' This is the same idle state that Button2_Click and the stop menu item restore,
                ' so all three lists must stay in step.
                Me.Button1.Enabled = True
                Me.Button2.Enabled = False
                Me.オプションOToolStripMenuItem.Enabled = True
                Me.Label2.Enabled = False
                Me.Label3.Enabled = False
                Me.Label4.Enabled = False
                Me.Label5.Enabled = False
                Me.Label6.Enabled = False
                Me.Label7.Enabled = False
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = False
                Me.開始SToolStripMenuItem.Enabled = True
                Me.停止TToolStripMenuItem.Enabled = False
                ' Timer1 is stopped before the modal message boxes open. As a result, no tick runs
                ' the countdown again while they are up, and the end sequence runs once per round.
                Me.Timer1.Enabled = False
                Me.Label2.Text = "＋"
                Me.Label3.Text = "00"
                Me.Label5.Text = "00"
                Me.TextBox1.Text = ""
                Me.TextBox1.Focus()
                ' The countdown is restored to its starting value so that the next round again
                ' lasts 40 ticks.
                Me.Label8.Text = "40"
                Me.Label9.Text = "0"

                ' The "finished" notice comes first and the score second, and each waits to be
                ' closed before the next step.
                MessageBox.Show("終了", "CerebralPowerTraining", MessageBoxButtons.OK, MessageBoxIcon.Information)
                MessageBox.Show("あなたの点数は" & score & "点です。", "CerebralPowerTraining", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' ReadAllText throws if DATE001.txt is absent. In that case the error box appears
                ' after the round has already been reset and the score shown, and no line is
                ' logged.
                Dim logText As String = My.Computer.FileSystem.ReadAllText(executableFolder & "\DATE001.txt")
                ' For an empty file, the first entry is written with append set to False, so it
                ' has no leading line break. For example, the file ends up holding the current
                ' date and time, a space and then "12点".
                If logText = "" Then
                    My.Computer.FileSystem.WriteAllText(executableFolder & "\DATE001.txt", DateTime.Now.ToString & " " & score & "点", False)
                Else
                    ' Every later entry is appended after a CrLf, which keeps one score per line.
                    ' The date format follows the current culture.
                    My.Computer.FileSystem.WriteAllText(executableFolder & "\DATE001.txt", vbCrLf & DateTime.Now.ToString & " " & score & "点", True)
                End If

            End If
        Catch ex As Exception
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checks the answer when Enter is pressed. The operator sign in Label2 decides how Label5 and
    ''' Label3 are combined. A correct answer adds 1 to Label9 and draws the next question from the
    ''' same decision tree as the start handlers. A wrong answer subtracts 1 and plays the optional
    ''' sound, and any other key is left to the TextBox.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                ' Setting Handled keeps the TextBox from processing the carriage return itself.
                ' Enter then acts only as the submit key.
                e.Handled = True
                ' The signs compared here are the full-width characters written when a question is
                ' drawn, and they must match exactly. If Label2 holds any other text, Enter does
                ' nothing.
                If Me.Label2.Text = "＋" Then
                    e.Handled = True
                    ' The operands are read from the label text through implicit conversion, and
                    ' "00" reads as 0.
                    Dim operand1 As Integer = Me.Label5.Text
                    Dim operand2 As Integer = Me.Label3.Text
                    Dim answer As Integer = operand1 + operand2
                    ' Comparing the TextBox string with an Integer converts the typed text to a
                    ' number. For example, with 7 ＋ 9, typing "16" counts as correct. An empty box
                    ' or non-numeric text throws, and the Catch applies the wrong-answer penalty.
                    If Me.TextBox1.Text = answer Then
                        ' The score grows by one for each correct answer and has no upper limit.
                        Me.Label9.Text = Me.Label9.Text + 1
                        Dim kekka As Integer
                        ' This is the same operation choice as in the start handlers. A change to
                        ' the rules for choosing questions must be made in every copy: both start
                        ' handlers and all three answer branches.
                        If My.Settings.Addition = True Then
                            If My.Settings.Subtraction = True Then
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 3)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    End If
                                    If kekka = 1 Then
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                    If kekka = 2 Then
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    End If
                                Else
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Else
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    End If
                                End If
                            Else
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Else
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                Else
                                    Me.Label2.Text = "＋"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                End If
                            End If
                        Else
                            If My.Settings.Subtraction = True Then
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    Else
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                Else
                                    Me.Label2.Text = "－"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                End If
                            Else
                                If My.Settings.Multiplication = True Then
                                    Me.Label2.Text = "×"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                End If
                            End If
                        End If
                        ' The box is cleared and focused again, so the next answer can be typed
                        ' straight away.
                        Me.TextBox1.Text = ""
                        Me.TextBox1.Focus()
                    Else

                        ' Playing in the background returns at once, so input is not blocked. A
                        ' new sound replaces one that is still playing. A sound file that is not
                        ' there is not played: Mono's player fails on its own thread, where no Catch
                        ' here reaches it, and that ends the program.
                        If My.Settings.Sound AndAlso My.Computer.FileSystem.FileExists(My.Settings.SoundFile) Then
                            My.Computer.Audio.Play(My.Settings.SoundFile, AudioPlayMode.Background)
                        End If
                        ' A wrong answer costs one point, and the score can drop below zero. For
                        ' example, a wrong answer at 0 leaves "-1".
                        Me.Label9.Text = Me.Label9.Text - 1
                        Me.TextBox1.Text = ""
                        Me.TextBox1.Focus()
                    End If
                ElseIf Me.Label2.Text = "－" Then
                    e.Handled = True
                    Dim operand1 As Integer = Me.Label5.Text
                    Dim operand2 As Integer = Me.Label3.Text
                    ' For example, 5 － 8 makes the answer -3, so the user must type "-3" with the
                    ' sign.
                    Dim answer As Integer = operand1 - operand2
                    ' The same check as for addition. After a correct answer, the question drawn
                    ' next may use any enabled operation, not only subtraction.
                    If Me.TextBox1.Text = answer Then
                        Me.Label9.Text = Me.Label9.Text + 1
                        Dim kekka As Integer
                        If My.Settings.Addition = True Then
                            If My.Settings.Subtraction = True Then
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 3)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    End If
                                    If kekka = 1 Then
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                    If kekka = 2 Then
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    End If
                                Else
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Else
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    End If
                                End If
                            Else
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Else
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                Else
                                    Me.Label2.Text = "＋"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                End If
                            End If
                        Else
                            If My.Settings.Subtraction = True Then
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    Else
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                Else
                                    Me.Label2.Text = "－"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                End If
                            Else
                                If My.Settings.Multiplication = True Then
                                    Me.Label2.Text = "×"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                End If
                            End If
                        End If
                        Me.TextBox1.Text = ""
                        Me.TextBox1.Focus()
                    Else
                        If My.Settings.Sound AndAlso My.Computer.FileSystem.FileExists(My.Settings.SoundFile) Then
                            My.Computer.Audio.Play(My.Settings.SoundFile, AudioPlayMode.Background)
                        End If
                        ' The same one-point penalty as for a wrong addition, with the box cleared
                        ' for another try at a new entry. The question itself stays unchanged.
                        Me.Label9.Text = Me.Label9.Text - 1
                        Me.TextBox1.Text = ""
                        Me.TextBox1.Focus()
                    End If
                ElseIf Me.Label2.Text = "×" Then
                    e.Handled = True
                    Dim operand1 As Integer = Me.Label5.Text
                    Dim operand2 As Integer = Me.Label3.Text
                    ' For example, 6 × 7 expects 42. Both operands come from
                    ' MultiplicationSetting, so a setting of 10 caps the answer at 81.
                    Dim answer As Integer = operand1 * operand2
                    If Me.TextBox1.Text = answer Then
                        Me.Label9.Text = Me.Label9.Text + 1
                        Dim kekka As Integer
                        If My.Settings.Addition = True Then
                            If My.Settings.Subtraction = True Then
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 3)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    End If
                                    If kekka = 1 Then
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                    If kekka = 2 Then
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    End If
                                Else
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Else
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    End If
                                End If
                            Else
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "＋"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Else
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                Else
                                    Me.Label2.Text = "＋"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                End If
                            End If
                        Else
                            If My.Settings.Subtraction = True Then
                                If My.Settings.Multiplication = True Then
                                    kekka = operationRandom.Next(0, 2)
                                    If kekka = 0 Then
                                        Me.Label2.Text = "－"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    Else
                                        Me.Label2.Text = "×"
                                        Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                        Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    End If
                                Else
                                    Me.Label2.Text = "－"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                End If
                            Else
                                If My.Settings.Multiplication = True Then
                                    Me.Label2.Text = "×"
                                    Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                    Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                End If
                            End If
                        End If
                        Me.TextBox1.Text = ""
                        Me.TextBox1.Focus()
                    Else
                        If My.Settings.Sound AndAlso My.Computer.FileSystem.FileExists(My.Settings.SoundFile) Then
                            My.Computer.Audio.Play(My.Settings.SoundFile, AudioPlayMode.Background)
                        End If
                        ' The score drops by one here too. The same multiplication question stays
                        ' on screen until it is answered correctly.
                        Me.Label9.Text = Me.Label9.Text - 1
                        Me.TextBox1.Text = ""
                        Me.TextBox1.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Reached for any exception in the Try, including unparsable input and a sound file
            ' that cannot be played. It applies the same penalty as a wrong answer: sound, score
            ' minus 1, cleared box.
            If My.Settings.Sound AndAlso My.Computer.FileSystem.FileExists(My.Settings.SoundFile) Then
                Try
                    My.Computer.Audio.Play(My.Settings.SoundFile, AudioPlayMode.Background)
                Catch
                    ' A file that is there but cannot be played throws here too; only the sound is lost.
                End Try
            End If
            ' The penalty matches the wrong-answer branches, except that there is no Focus call.
            ' The keystroke came from TextBox1, so it normally still has the focus.
            Me.Label9.Text = Me.Label9.Text - 1
            Me.TextBox1.Text = ""
        End Try
    End Sub

    Private Sub クリアCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles クリアCToolStripMenuItem.Click
        ' Empties only the answer box. The score and the question stay as they are.
        Me.TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Ends a round early and restores the idle state. No score message is shown and nothing is
    ''' written to DATE001.txt. The empty Catch hides any error raised during the reset.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Button1.Enabled = True
            Me.Button2.Enabled = False
            Me.オプションOToolStripMenuItem.Enabled = True
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False
            Me.Label7.Enabled = False
            Me.Label8.Enabled = False
            Me.Label9.Enabled = False
            Me.TextBox1.Enabled = False
            Me.開始SToolStripMenuItem.Enabled = True
            Me.停止TToolStripMenuItem.Enabled = False
            ' Stopping Timer1 here keeps a pending tick from counting down once the controls are
            ' idle.
            Me.Timer1.Enabled = False
            Me.Label2.Text = "＋"
            Me.Label3.Text = "00"
            Me.Label5.Text = "00"
            Me.TextBox1.Text = ""
            Me.TextBox1.Focus()
            ' The countdown and the score are put back to their starting values, so the next start
            ' begins a fresh 40-tick round at 0 points.
            Me.Label8.Text = "40"
            Me.Label9.Text = "0"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Performs the same reset as Button2_Click from the menu, and the two lists must be kept
    ''' identical.
    ''' </summary>
    Private Sub 停止TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 停止TToolStripMenuItem.Click
        Try
            Me.Button1.Enabled = True
            Me.Button2.Enabled = False
            Me.オプションOToolStripMenuItem.Enabled = True
            Me.Label2.Enabled = False
            Me.Label3.Enabled = False
            Me.Label4.Enabled = False
            Me.Label5.Enabled = False
            Me.Label6.Enabled = False
            Me.Label7.Enabled = False
            Me.Label8.Enabled = False
            Me.Label9.Enabled = False
            Me.TextBox1.Enabled = False
            Me.開始SToolStripMenuItem.Enabled = True
            Me.停止TToolStripMenuItem.Enabled = False
            Me.Timer1.Enabled = False
            Me.Label2.Text = "＋"
            Me.Label3.Text = "00"
            Me.Label5.Text = "00"
            Me.TextBox1.Text = ""
            Me.TextBox1.Focus()
            Me.Label8.Text = "40"
            Me.Label9.Text = "0"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The menu counterpart of Button1_Click. Its gate, the enabling order and the question draw
    ''' are the same, so it starts a round in the same way.
    ''' </summary>
    Private Sub 開始SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開始SToolStripMenuItem.Click
        Try
            Dim kekka As Integer
            Dialog3.ShowDialog()
            If Dialog3.DialogResult = DialogResult.OK Then
                Me.オプションOToolStripMenuItem.Enabled = False
                Me.Button1.Enabled = False
                Me.Button2.Enabled = True
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = True
                Me.Label7.Enabled = True
                Me.Label8.Enabled = True
                Me.Label9.Enabled = True
                Me.TextBox1.Enabled = True
                Me.開始SToolStripMenuItem.Enabled = False
                Me.停止TToolStripMenuItem.Enabled = True
                ' As in Button1_Click, the timer is started before the first question is written
                ' to the labels.
                Me.Timer1.Enabled = True

                If My.Settings.Addition = True Then
                    If My.Settings.Subtraction = True Then
                        If My.Settings.Multiplication = True Then
                            kekka = operationRandom.Next(0, 3)
                            If kekka = 0 Then
                                Me.Label2.Text = "＋"
                                Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            End If
                            If kekka = 1 Then
                                Me.Label2.Text = "×"
                                Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            End If
                            If kekka = 2 Then
                                Me.Label2.Text = "－"
                                Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            End If
                        Else
                            kekka = operationRandom.Next(0, 2)
                            If kekka = 0 Then
                                Me.Label2.Text = "＋"
                                Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            Else
                                Me.Label2.Text = "－"
                                Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            End If
                        End If
                    Else
                        If My.Settings.Multiplication = True Then
                            kekka = operationRandom.Next(0, 2)
                            If kekka = 0 Then
                                Me.Label2.Text = "＋"
                                Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            Else
                                Me.Label2.Text = "×"
                                Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            End If
                        Else
                            Me.Label2.Text = "＋"
                            Me.Label5.Text = suzi.Next(1, My.Settings.AdditionSetting)
                            Me.Label3.Text = suzi.Next(1, My.Settings.AdditionSetting)
                        End If
                    End If
                Else
                    If My.Settings.Subtraction = True Then
                        If My.Settings.Multiplication = True Then
                            kekka = operationRandom.Next(0, 2)
                            If kekka = 0 Then
                                Me.Label2.Text = "－"
                                Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            Else
                                Me.Label2.Text = "×"
                                Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                                Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            End If
                        Else
                            Me.Label2.Text = "－"
                            Me.Label5.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                            Me.Label3.Text = suzi.Next(1, My.Settings.SubtractionSetting)
                        End If
                    Else
                        If My.Settings.Multiplication = True Then
                            Me.Label2.Text = "×"
                            Me.Label5.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                            Me.Label3.Text = suzi.Next(1, My.Settings.MultiplicationSetting)
                        End If
                    End If
                End If

            End If
            Me.TextBox1.Focus()
        Catch ex As Exception
            If MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs once, before the form is first shown, so the change applies to every round.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Monoのテキストボックスが持つ既定のメニューを外し、ContextMenuStrip1（クリア）を出す。
        Me.TextBox1.ContextMenu = Nothing
    End Sub

End Class
