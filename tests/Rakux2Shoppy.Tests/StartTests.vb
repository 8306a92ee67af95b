''' <summary>
''' Opens the shared main window, checks that its seven tab captions appear in this order, then
''' closes it from the menu and expects the form to be disposed.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithSevenTabsAndClosesFromTheMenu()
        Ui.Run(Sub()
                   Dim main = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   main.Show()
                   Assert.Equal({"楽天市場", "Amazon", "本・BD/DVD/CD・ソフト", "楽天ランキング市場", "楽天トラベル", "マイ リスト", "ウェブブラウザ"},
                                main.tabConMain.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text.Trim()).ToArray())
                   main.tsmItemClose.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub
End Class
