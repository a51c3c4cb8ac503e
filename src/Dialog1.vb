''' <summary>
''' An about box: on load it fills three labels from the assembly's title, version and company name,
''' and OK closes it with a DialogResult of OK.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'アセンブリの情報からプログラム名、バージョン、作者を表示する。
        Label1.Text = My.Application.Info.Title
        Label2.Text = "バージョン " & My.Application.Info.Version.ToString
        Label3.Text = "作者：" & My.Application.Info.CompanyName
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        'Dialogを閉じる
        Me.Close()
    End Sub
End Class
