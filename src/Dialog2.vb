''' <summary>
''' Edits the drill's options: on load every control is filled from My.Settings, OK writes each
''' control back and Cancel closes without writing. Settings are only changed in memory here, so
''' reopening the dialog always starts from the current settings.
''' </summary>
Public Class Dialog2

    Private Sub Dialog2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '今の設定を表示する。
        CheckBox1.Checked = My.Settings.Addition
        CheckBox2.Checked = My.Settings.Subtraction
        CheckBox3.Checked = My.Settings.Multiplication
        CheckBox4.Checked = My.Settings.Sound
        ' Assigning a Value outside the control's Minimum to Maximum range throws, so each stored
        ' number must fit its control.
        NumericUpDown1.Value = My.Settings.AdditionSetting
        NumericUpDown2.Value = My.Settings.SubtractionSetting
        NumericUpDown3.Value = My.Settings.MultiplicationSetting
        TextBox1.Text = My.Settings.SoundFile
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '設定を書き換える。保存は終了時に行われる。
        My.Settings.Addition = CheckBox1.Checked
        My.Settings.Subtraction = CheckBox2.Checked
        My.Settings.Multiplication = CheckBox3.Checked
        My.Settings.Sound = CheckBox4.Checked
        My.Settings.AdditionSetting = NumericUpDown1.Value
        My.Settings.SubtractionSetting = NumericUpDown2.Value
        My.Settings.MultiplicationSetting = NumericUpDown3.Value
        My.Settings.SoundFile = TextBox1.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        'Dialogを閉じる
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel leaves My.Settings unchanged, so the next Load shows the values from before the
    ''' edits.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        '何も変えずにDialogを閉じる
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
