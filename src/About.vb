Public Class About

    Private Sub AboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AcceptButton = Button1 'OKボタン
        Me.MinimizeBox = False '最大最小ボタンは表示しない
        Me.MaximizeBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle 'キャンセルとか出さない
        Me.TopMost = True 'なんか気分的に
        Me.Text = My.Application.Info.ProductName & " について"

        '各項目の表示
        Me.aboutLblPgName.Text = My.Application.Info.ProductName
        Me.aboutLblVersion.Text = My.Application.Info.Version.ToString
        Me.aboutLblCopyRight.Text = My.Application.Info.Copyright
        Me.aboutLinkURL.Text = "http://freeware.example/Rakux2Shoppy/"
        Me.Button1.Text = "OK"
        ' With this result set, clicking OK, or pressing Enter through AcceptButton, closes the
        ' dialog with OK when it is shown through ShowDialog.
        Me.Button1.DialogResult = DialogResult.OK
    End Sub

    Private Sub llblCreditRakuten_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblCreditRakuten.LinkClicked
        Try
            ' Any error from opening the browser is ignored, so the user sees nothing.
            System.Diagnostics.Process.Start("http://webservice.rakuten.co.jp/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub aboutLinkURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles aboutLinkURL.Click 'aboutLinkURL被クリック
        Try
            ' The address opened is the label's own text as set in Load, so changing that text
            ' also changes the link's target.
            System.Diagnostics.Process.Start(Me.aboutLinkURL.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
