' Counts down the number in Label1 once per timer tick after loading, then stops the timer, resets
' the label to 3 and closes with an OK result.
Imports System.Windows.Forms

Public Class Dialog3

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim mr As DialogResult

        Try

            '数値を減らす
            Label1.Text -= 1

            ' Label1.Text is converted to and from a number implicitly, so text that is not a
            ' number throws and goes to the error box.
            If Label1.Text = 0 Then
                'OKボタンをクリックしたことにする
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                'Timerを動作しないようにする。
                Timer1.Enabled = False
                Label1.Text = 3
                'Dialogを閉じる
                Me.Close()
            End If

        Catch ex As Exception
            mr = MessageBox.Show(ex.Message, "エラー", _
                   MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            ' Cancel closes the dialog and exits the application, while OK leaves the timer
            ' running so the next tick tries again.
            If mr = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Application.Exit()
            End If
        End Try

    End Sub

    Private Sub Dialog3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Timerを動作させる。
        Timer1.Enabled = True
    End Sub
End Class
