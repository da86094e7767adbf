Public Class dlgVersionInfo

    Private Sub dlgVersionInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' タイトル・バージョン・著作権はアセンブリ情報から表示する
        Me.lblTitle.Text = My.Application.Info.Title
        Me.lblVersion.Text = "バージョン " & My.Application.Info.Version.ToString()
        Me.lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A caller that opened the dialog with ShowDialog receives OK as its result.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
