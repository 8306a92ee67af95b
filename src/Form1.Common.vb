Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 共通フィールド "
    ''' <summary>ユーザーデータフォルダ(末尾は区切り文字)</summary>
    Public USER_DATA_DIR_PATH As String = Path.Combine(Application.StartupPath, "UserData") & Path.DirectorySeparatorChar
    ''' <summary>会員情報データベース</summary>
    Public DATABASE_FILE As String = USER_DATA_DIR_PATH & "account.mdb"
    ''' <summary>
    ''' These constants are table names inside DATABASE_FILE.
    ''' </summary>
    Public Const TABLENAME_RAKUTEN_ACCOUNT As String = "RakutenAccount"
    Public Const TABLENAME_AMAZON_ACCOUNT As String = "AmazonAccount"
    ''' <summary>設定ファイル(Settings.GetSettingPath と同じ)</summary>
    Public SettingFile As String = Application.StartupPath & "\settings.config"
    ''' <summary>お気に入りファイル</summary>
    Public BkmkFile As String = USER_DATA_DIR_PATH & "bookmark"
    ''' <summary>ログファイル</summary>
    Public LOG_FILE As String = USER_DATA_DIR_PATH & "trace.log"
    Public amaApiVer As String = "2009-03-31"

    ''' <summary>商品詳細表示用HTML</summary>
    Public DETAIL_HTML As String = PreviewBrowser.PAGE_HTML

    ''' <summary>
    ''' These fields hold links and map data for the item currently shown. The buy, image and map
    ''' buttons read them at click time.
    ''' </summary>
    Public RakutenItemAccessURL As String
    Public AmazonItemAccessURL As String
    Public AmazonBigImgURL As String
    Public RBooksItemAccessURL As String
    Public RRankingItemAccessURL As String
    Public RTravelReserveURL As String
    Public RTravelHotelURL As String
    Public RTravelHotelNameForMap As String
    Public RTravelLatitude As String
    Public RTravelLongitude As String
    Public MyListItemURL As String
    Public MyListCurrentType As String
    Public MyListAmazonBigImgURL As String
    Public MyListRTravelHotelURL As String
    Public MyListRTravelHotelNameForMap As String
    Public MyListRTravelLatitude As String
    Public MyListRTravelLongitude As String
    ''' <summary>"Books", "CD", "DVD/BD", "Game", "Software"</summary>
    Public RakuBooksCurrentCategory As String = "Books"
#End Region

#Region " 共通関数 "
    ''' <summary>
    ''' ログファイルに時刻付きで1行書き込む
    ''' </summary>
    Public Sub Trace(ByVal msg As String)
        Try
            ' CreateDirectory does nothing when the folder already exists. Calling it first means
            ' the log can be written on first use.
            Directory.CreateDirectory(USER_DATA_DIR_PATH)
            ' AppendAllText creates the log file if it is missing. Any failure is swallowed, so
            ' logging never interrupts the caller.
            File.AppendAllText(LOG_FILE, Now.ToString("yyyy/MM/dd HH:mm:ss") & " " & msg & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 指定秒数待機する
    ''' </summary>
    Public Sub WaitSeconds(ByVal sec As Integer)
        ' Sleep blocks the calling thread. On the UI thread, the form stops responding for sec
        ' seconds.
        System.Threading.Thread.Sleep(sec * 1000)
    End Sub

    ''' <summary>
    ''' コンボボックスの文字列を返し、履歴になければ追加する
    ''' </summary>
    Private Function KeepInHistory(ByVal cbox As ComboBox) As String
        Dim text As String = cbox.Text
        ' Duplicates are detected by comparing each item's ToString with the text. An entry that
        ' is already present is not added twice.
        If Not cbox.Items.Cast(Of Object)().Any(Function(o) o.ToString = text) Then cbox.Items.Add(text)
        Return text
    End Function

    ''' <summary>
    ''' ウェブブラウザタブに切り替えて URL を開く
    ''' </summary>
    Public Sub ShowInBrowserTab(ByVal url As String)
        ' With no URL, the current tab and the address box stay unchanged.
        If url Is Nothing OrElse url = "" Then Exit Sub
        tabConMain.SelectedTab = tabBrowser
        tssBrwsCbox.Text = url
        wbMain.Navigate(url)
    End Sub

    ''' <summary>
    ''' 列0にチェックした行を、同じ列構成のマイリストの表に追加する
    ''' </summary>
    Private Sub AddCheckedRowsToMyList(ByVal src As DataGridView, ByVal dst As DataGridView)
        For Each row As DataGridViewRow In src.Rows
            ' Only rows whose column-0 value converts to True are copied. An empty cell is treated
            ' as unchecked.
            If row.IsNewRow OrElse Not CBool(If(row.Cells(0).Value, False)) Then Continue For
            Dim newRow As DataGridViewRow = dst.Rows(dst.Rows.Add())
            ' Copying starts at column 1, so the new row's check column keeps its default value.
            ' dst needs at least src's column count.
            For c As Integer = 1 To src.ColumnCount - 1
                newRow.Cells(c).Value = row.Cells(c).Value
            Next
            newRow.Height = row.Height
        Next
    End Sub

    ''' <summary>
    ''' ルートファイル(MainGenre、_prefecture)の各行(コード TAB 名前)をルートノードにする。
    ''' 子ノードは選択時に GenreTreeNodeOpen が読む。ファイルがないときは更新ボタンを表示する。
    ''' </summary>
    Private Sub GenreTreeRootLoad(ByVal tv As TreeView, ByVal rootFile As String, ByVal btnRefresh As Button)
        ' The refresh button is shown only when the root file is missing. After a refresh creates
        ' the file, the button hides again.
        Dim hasMain As Boolean = IO.File.Exists(rootFile)
        btnRefresh.Visible = Not hasMain
        tv.Nodes.Clear()
        If Not hasMain Then Exit Sub
        For Each line As String In IO.File.ReadAllLines(rootFile)
            Dim nodeArrayInfo() As String = Split(line, vbTab)
            ' The Tag has two elements {code, 0}, unlike the Amazon tree's three, so tree code
            ' must not share Tag index 2.
            tv.Nodes.Add(nodeArrayInfo(1)).Tag = New Object() {nodeArrayInfo(0), 0}
        Next
    End Sub

    Private Sub tsmItemClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmItemClose.Click
        Me.Close()
    End Sub
#End Region

End Class
