' Downloads the Rakuten genre tree through the Rakuten web service's XML REST API and saves it as
' tab-separated text files, one per genre that has children, named by genre ID inside a
' per-category folder under the startup path. Two parallel chains exist: rakutenGenreGetMain,
' rakuGenreLoop and rakuGenreDataGet use the GenreSearch operation, while the Books variants use
' BooksGenreSearch with one of five media roots. Each chain fetches the root into a MainGenre
' file, then fetches every listed top genre and hands it to the loop. The loop reads each file it
' just wrote to decide the next requests. Every file starts with a header line that readers skip,
' so writers and readers must keep that layout in step.
Imports System
Imports System.Xml
Imports System.IO

Namespace RakutenWebServiceAPI
''' <summary>
''' Holds only shared members, so all state is the shared URL, version and folder fields plus the
''' files on disk, and every caller writes into the same folders.
''' </summary>
Public Class RakutenGenreIDSrch
    ''' <summary>
    ''' Base endpoint for every Books-chain request; the market chain gets its base URL from the
    ''' caller instead. Query parameters are appended directly, so the value must end with '?'.
    ''' </summary>
    Public Shared RakutenBooksBaseQuery As String = "http://api.rakuten.co.jp/rws/2.0/rest?"
    ''' <summary>
    ''' Version parameter for the Books chain only; the market chain takes its version from the
    ''' caller.
    ''' </summary>
    Public Shared RakutenBooksGenreSrchAPIVer As String = "2009-03-26"
    ''' <summary>
    ''' Folder paths end with a backslash because file paths are built by plain concatenation, as
    ''' folder &amp; genreId or folder &amp; "MainGenre". The folders are not created here, so a
    ''' missing one makes the StreamWriter in the data-get methods throw, which those methods trace
    ''' and turn into False.
    ''' </summary>
    Public Shared RakutenBooksGenreDir As String = Application.StartupPath & "\rgenre\Books\"
    Public Shared RakutenCDGenreDir As String = Application.StartupPath & "\rgenre\CD\"
    Public Shared RakutenDVDBDGenreDir As String = Application.StartupPath & "\rgenre\DVD_BD\"
    Public Shared RakutenGameGenreDir As String = Application.StartupPath & "\rgenre\Game\"
    ''' <summary>
    ''' rakutenBooksGenreGetMain picks one of these five folders from its type argument.
    ''' </summary>
    Public Shared RakutenSoftGenreDir As String = Application.StartupPath & "\rgenre\Software\"

    '楽天のサブジャンルデータを取得する
    Public Shared Function rakutenGenreGetMain(ByVal RakuGenreReqUrl As String, ByVal rakutenGenreApiVer As String, _
                                             ByVal RakuGenreDir As String, ByVal tab As TabControl) As Boolean

        ' Asks for confirmation, locks the tab and shows the Msg form, then requests the root
        ' (genreId=0) and saves its children to MainGenre. For each top genre it fetches that
        ' genre's children and passes the genre to rakuGenreLoop. Returns True only when the whole
        ' walk finishes. Choosing No, a failed fetch, a failed loop or an exception returns False.
        ' Every path after the tab is locked re-enables it and closes Msg before returning.
        Dim currentApiKey As String = ""
        Dim rakutenGenreSrchURL As String

        '楽天商品ジャンルデータベース更新確認
        Dim dlgResult As DialogResult = _
        MessageBox.Show("楽天市場の商品ジャンルを最新のデータに更新しますか？" & vbCrLf & _
                        "※全てのジャンルが更新されるにはしばらく時間がかかります。", "楽天市場商品ジャンル更新確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        'cancelが押された場合関数を終了する
        If dlgResult = DialogResult.No Then Exit Function

        ' Locking the tab keeps the user from starting another update while the walk runs, with a
        ' WaitSeconds(1) call after every fetched genre; each exit below must undo this.
        tab.Enabled = False
        Msg.lblSearching.Text = "商品ジャンルデータを更新中です･･･" & vbCrLf & "しばらくお待ちください。"
        Msg.Show()

        '商品ジャンルデータの更新はアプリケーションID(API)の制限にかからないデフォルトの開発者IDを使って行う。
        '開発者IDが設定されていない場合のみ既定の開発者IDを用いる
        If Settings.Instance.RakuDevID = "" Then
            currentApiKey = "YOUR_RAKUTEN_DEVELOPER_ID"
        Else
            currentApiKey = Settings.Instance.RakuDevID
        End If

        '1.全楽天商品メインジャンルデータリクエスト取得部
        rakutenGenreSrchURL = RakuGenreReqUrl & _
                            "developerId=" & _
                            currentApiKey & _
                            "&operation=GenreSearch" & _
                            "&version=" & rakutenGenreApiVer & _
                            "&genreId=0" '取得ジャンル副ID値初期化

        ' The Try covers reading MainGenre and the whole walk, so an exception raised here still
        ' restores the UI in the Catch.
        Try
            '新規更新
            If rakuGenreDataGet(rakutenGenreSrchURL, RakuGenreDir & "MainGenre", "0", 1) = True Then
                Using sr As StreamReader = New StreamReader(RakuGenreDir & "MainGenre") '読み込み用
                    Dim lineNo As Integer = 0

                    ' Same query as the root request but ending at "genreId=", so each child URL
                    ' is this base plus the ID; the same string is handed to rakuGenreLoop for
                    ' every deeper request.
                    Dim RakutenGenreDataResultBase As String = RakuGenreReqUrl & _
                                                               "developerId=" & _
                                                               currentApiKey & _
                                                               "&operation=GenreSearch" & _
                                                               "&version=" & rakutenGenreApiVer & _
                                                               "&genreId="

                    Dim genreId As String = ""

                    ' Peek returns -1 at end of file. lineNo is 0 only on the first pass, which
                    ' discards the header written by rakuGenreDataGet. Every later line is one
                    ' child genre in the form ID, tab, name.
                    Do While sr.Peek() <> -1

                        If lineNo = 0 Then
                            sr.ReadLine() '先頭行は無視
                        Else
                            Dim Genre() As String = New String(1) {}
                            ' The preallocated array is replaced by Split's result and only field
                            ' 0 is used. Lines reach the file only after passing IsGenreFileInDir,
                            ' so that field is a non-empty name usable as a file directly under
                            ' the folder.
                            Genre = Split(sr.ReadLine, vbTab)
                            genreId = Genre(0)

                            '1.~3.までの処理をジャンルIDがあらかじめ分かっている前提で作る
                            '2. 全楽天商品サブカテゴリデータリクエスト取得部
                            If Not rakuGenreDataGet(RakutenGenreDataResultBase & genreId, RakuGenreDir & genreId, genreId, 0) Then
                                ' A failed child fetch stops the whole update; files written
                                ' before the failure stay on disk.
                                tab.Enabled = True
                                Msg.lblSearching.Text = ""
                                Msg.Close()
                                MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Function
                            End If

                            ' Pause after each request before the next one is sent; the loop does
                            ' the same after every fetch.
                            Form1.WaitSeconds(1)

                            '3.全楽天商品ジャンルデータ収納ループ
                            If Not rakuGenreLoop(RakuGenreDir, RakutenGenreDataResultBase, genreId) Then
                                ' rakuGenreLoop has already shown either its own failure dialog or
                                ' the exception text, so this path only restores the UI and
                                ' returns False without a second message.
                                tab.Enabled = True
                                Msg.lblSearching.Text = ""
                                Msg.Close()
                                Exit Function
                            End If

                        End If
                        ' Set after every pass, including the header pass, so only the first line
                        ' is skipped.
                        lineNo = 1
                    Loop
                End Using

                tab.Enabled = True
                Msg.lblSearching.Text = ""
                Msg.Close()
                MessageBox.Show("楽天商品ジャンルを更新しました。", "楽天商品ジャンルデータ取得成功", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Assigning the function name sets the return value; every other path leaves it at
                ' the default False.
                rakutenGenreGetMain = True
            Else
                ' The first (MainGenre) request failed: nothing was walked, so undo the busy state
                ' and report the failure.
                tab.Enabled = True
                Msg.lblSearching.Text = ""
                Msg.Close()
                MessageBox.Show("楽天商品ジャンルの更新に失敗しました。ログを確認して再度実行してください。", "楽天商品ジャンルデータ更新失敗", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch exp As Exception
            ' Reached from exceptions thrown in this method, such as a missing MainGenre file.
            ' rakuGenreLoop and rakuGenreDataGet catch their own exceptions, so their failures
            ' come back as False instead.
            tab.Enabled = True
            Msg.lblSearching.Text = ""
            Msg.Close()
            MessageBox.Show("楽天商品ジャンルの更新に失敗しました。ログを確認して再度実行してください。", "楽天商品ジャンルデータ更新失敗", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Function
    '楽天商品ジャンル収納ループ
    Public Shared Function rakuGenreLoop(ByVal RakuGenreDir As String, ByVal SubGenreReqUrl As String, _
                                         ByVal genreID As String) As Boolean
        ' Walks the subtree under genreID by reading the file already written for it; for each
        ' listed child it fetches that child's file and descends, using five hand-nested levels
        ' rather than recursion. Files are written for descendants down to five levels below
        ' genreID, and the deepest level's files are not read. Returns True when the walk
        ' completes or genreID has no file. A failed fetch shows an error, traces the failing
        ' level and returns False, as does an exception.
        Try
            ' Set first so every early Exit Function below returns False, including the failure
            ' exits inside the nested Using blocks; those blocks still close their readers on such
            ' exits.
            rakuGenreLoop = False

            ' rakuGenreDataGet writes no file when a genre has no child elements, so a missing
            ' file marks a leaf and counts as success.
            If Not File.Exists(RakuGenreDir & genreID) Then
                rakuGenreLoop = True
                Exit Function
            End If

            Using gc As StreamReader = New StreamReader(RakuGenreDir & genreID) '読み込み用
                Dim lineNo As Integer = 0

                Do While gc.Peek() <> -1

                    If lineNo = 0 Then
                        gc.ReadLine() '先頭行は無視
                    Else
                        Dim Genre() As String = New String(1) {}
                        Genre = Split(gc.ReadLine, vbTab)
                        ' genreID is reused as the current node's ID at every depth. Each level
                        ' reassigns it before use, so the value passed in only serves to open the
                        ' first file.
                        genreID = Genre(0)

                        '2. 全楽天商品サブカテゴリデータリクエスト取得部
                        If Not rakuGenreDataGet(SubGenreReqUrl & genreID, RakuGenreDir & genreID, genreID, 0) Then
                            ' The number in the trace text (1 to 5) tells which nesting depth
                            ' failed. The dialog is shown here, which is why the caller shows none
                            ' of its own.
                            MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Form1.Trace("[RakutenSubGenre(1)Get Error]")
                            Exit Function
                        End If

                        Form1.WaitSeconds(1)

                        ' rakuGenreDataGet writes no file for a genre without children, so this
                        ' check only decides whether to descend: a leaf is skipped and the walk
                        ' goes on with its next sibling, here and at each level below.
                        If Not File.Exists(RakuGenreDir & genreID) Then Continue Do

                        ' Opens the child's file just written by the fetch above; its first line
                        ' is the header, skipped as at every level.
                        Using gs As StreamReader = New StreamReader(RakuGenreDir & genreID) '読み込み用
                            Dim lineNo2 As Integer = 0

                            Do While gs.Peek() <> -1

                                If lineNo2 = 0 Then
                                    gs.ReadLine() '先頭行は無視
                                Else
                                    Dim Genre2() As String = New String(1) {}
                                    Genre2 = Split(gs.ReadLine, vbTab)
                                    genreID = Genre2(0)


                                    '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                    If Not rakuGenreDataGet(SubGenreReqUrl & genreID, RakuGenreDir & genreID, genreID, 0) Then
                                        MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Form1.Trace("[RakutenSubGenre(2)Get Error]")
                                        Exit Function
                                    End If

                                    Form1.WaitSeconds(1)

                                    ' Continue Do applies to the innermost enclosing Do loop. It
                                    ' skips only this pass's lineNo2 = 1 assignment, which is
                                    ' already 1 whenever this branch runs.
                                    If Not File.Exists(RakuGenreDir & genreID) Then Continue Do

                                    Using gt As StreamReader = New StreamReader(RakuGenreDir & genreID) '読み込み用
                                        Dim lineNo3 As Integer = 0

                                        Do While gt.Peek() <> -1

                                            If lineNo3 = 0 Then
                                                gt.ReadLine() '先頭行は無視
                                            Else
                                                Dim Genre3() As String = New String(1) {}
                                                Genre3 = Split(gt.ReadLine, vbTab)
                                                genreID = Genre3(0)

                                                '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                                If Not rakuGenreDataGet(SubGenreReqUrl & genreID, RakuGenreDir & genreID, genreID, 0) Then
                                                    MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    Form1.Trace("[RakutenSubGenre(3)Get Error]")
                                                    Exit Function
                                                End If

                                                Form1.WaitSeconds(1)

                                                If Not File.Exists(RakuGenreDir & genreID) Then Continue Do

                                                Using gu As StreamReader = New StreamReader(RakuGenreDir & genreID) '読み込み用
                                                    Dim lineNo4 As Integer = 0

                                                    Do While gu.Peek() <> -1

                                                        If lineNo4 = 0 Then
                                                            gu.ReadLine() '先頭行は無視
                                                        Else
                                                            Dim Genre4() As String = New String(1) {}
                                                            Genre4 = Split(gu.ReadLine, vbTab)
                                                            genreID = Genre4(0)

                                                            '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                                            If Not rakuGenreDataGet(SubGenreReqUrl & genreID, RakuGenreDir & genreID, genreID, 0) Then
                                                                MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                Form1.Trace("[RakutenSubGenre(4)Get Error]")
                                                                Exit Function
                                                            End If

                                                            Form1.WaitSeconds(1)

                                                            If Not File.Exists(RakuGenreDir & genreID) Then Continue Do

                                                            ' Deepest level read. The children listed here are
                                                            ' fetched, but their files are never opened, so the
                                                            ' walk stops at this depth.
                                                            Using gv As StreamReader = New StreamReader(RakuGenreDir & genreID) '読み込み用
                                                                Dim lineNo5 As Integer = 0

                                                                Do While gv.Peek() <> -1

                                                                    If lineNo5 = 0 Then
                                                                        gv.ReadLine() '先頭行は無視
                                                                    Else
                                                                        Dim Genre5() As String = New String(1) {}
                                                                        Genre5 = Split(gv.ReadLine, vbTab)
                                                                        genreID = Genre5(0)

                                                                        '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                                                        If Not rakuGenreDataGet(SubGenreReqUrl & genreID, RakuGenreDir & genreID, genreID, 0) Then
                                                                            MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                            Form1.Trace("[RakutenSubGenre(5)Get Error]")
                                                                            Exit Function
                                                                        End If

                                                                        Form1.WaitSeconds(1)
                                                                    End If
                                                                    lineNo5 = 1
                                                                Loop
                                                            End Using

                                                        End If
                                                        lineNo4 = 1
                                                    Loop
                                                End Using

                                            End If
                                            lineNo3 = 1
                                        Loop
                                    End Using

                                End If
                                lineNo2 = 1
                            Loop
                        End Using

                    End If
                    lineNo = 1
                Loop
            End Using

            ' Reached only after every level's loop ran to end of file without a failed fetch.
            rakuGenreLoop = True

        Catch exp As Exception
            ' An exception such as an unreadable file is shown as its raw message, and the
            ' function returns False, so the caller aborts the update.
            MessageBox.Show(exp.Message, "楽天商品ジャンル調査エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    '楽天サブジャンルXMLの読み込み後の処理(メインジャンル用)
    Public Shared Function rakuGenreDataGet(ByVal ReqURL As String, ByVal expFile As String, _
                                            ByVal upperGenreID As String, ByVal isMainGenre As Byte) As Boolean

        ' Loads the GenreSearch XML from ReqURL and, when it has child elements, writes expFile as
        ' a header plus one "genreId tab genreName" line per child whose ID passes
        ' IsGenreFileInDir. The header is "0" with the all-genres label when isMainGenre is 1, or
        ' upperGenreID with the whole-genre label when it is 0; any other value writes none, and
        ' readers would then drop the first child. No child elements gives True with no file
        ' written; exceptions are traced and give False.
        Try
            rakuGenreDataGet = False

            Dim rakuGenreDocument As XmlDocument = New XmlDocument
            ' Clearing XmlResolver keeps the document from resolving DTDs or external entities
            ' named in the response.
            rakuGenreDocument.XmlResolver = Nothing
            rakuGenreDocument.Load(ReqURL)

            'XmlNodeList(childタグ)を抽出
            Dim rakuGenreXMLNL As XmlNodeList = rakuGenreDocument.GetElementsByTagName("child")

            ' GetElementsByTagName matches child elements at any depth in document order. None
            ' means a leaf, reported as success without creating or touching a file, which the
            ' loops rely on.
            If rakuGenreXMLNL.Count = 0 Then
                rakuGenreDataGet = True
                Exit Function
            End If

            Dim rakuGenreMainNameBase As String
            rakuGenreMainNameBase = ""

            '各商品を順次収納
            Dim sw As StreamWriter = New StreamWriter(expFile)
            ' New StreamWriter(expFile) replaces any existing file, so each fetch rewrites the
            ' genre's file from scratch. This Try/Finally closes the writer on every exit,
            ' including the early return below and exceptions, which then reach the outer Catch.
            Try
                If isMainGenre = 1 Then
                    sw.WriteLine("0" & vbTab & "総合(全ジャンル)")
                ElseIf isMainGenre = 0 Then
                    sw.WriteLine(upperGenreID & vbTab & "全体")
                End If

                Dim xmln2 As XmlNode
                Dim xmlnl1 As XmlNodeList

                For Each xmln1 As XmlNode In rakuGenreXMLNL

                    xmlnl1 = xmln1.ChildNodes

                    ' A child element with no nodes ends the method at once with True. The header
                    ' and lines already written are kept, and later children are not written.
                    If xmlnl1.Count = 0 Then
                        rakuGenreDataGet = True
                        Exit Function
                    End If

                    Dim genreLine As String = ""
                    ' genreId adds the ID and a tab and genreName adds the name, in document
                    ' order. For a child holding genreId 100 and genreName X, the line is 100,
                    ' tab, X.
                    For Each xmln2 In xmlnl1
                        If xmln2.Name = "genreId" Then
                            genreLine &= xmln2.InnerText & vbTab
                        End If
                        If xmln2.Name = "genreName" Then
                            genreLine &= xmln2.InnerText
                        End If
                    Next xmln2

                    ' CR and LF inside the text become spaces so each child stays on one line, as
                    ' the readers' one-ReadLine-per-genre loops need.
                    genreLine = genreLine.Replace(vbCr, " ").Replace(vbLf, " ")
                    ' Field 0 is checked before writing because readers later use it both as a
                    ' file name in this folder and in the next request URL. A rejected child is
                    ' silently left out and never walked.
                    If IsGenreFileInDir(Path.GetDirectoryName(expFile), Split(genreLine, vbTab)(0)) Then
                        sw.Write(genreLine & vbCrLf)
                    End If
                Next xmln1
            Finally
                If Not sw Is Nothing Then
                    sw.Dispose()
                End If
            End Try

            ' Reached after all children were written and the Finally block closed the writer.
            rakuGenreDataGet = True

        Catch exp As Exception
            ' Network, XML and file errors all land here. They are only traced, and the False
            ' result makes the callers stop the walk.
            Form1.Trace("[RakutenMainGenre Get exError] : " & exp.Message)
        End Try

    End Function

    '楽天Booksの商品サブジャンルデータを取得する
    Public Shared Function rakutenBooksGenreGetMain(ByVal type As String, ByVal tab As TabControl) As Boolean

        ' Same flow as rakutenGenreGetMain but for Rakuten Books. type selects a root booksGenreId
        ' and an output folder, the base URL and version come from the shared fields, and fetches
        ' go through rakuBooksGenreDataGet and rakuBooksGenreLoop. Returns True only after the
        ' full walk. No at the prompt, a failed fetch or loop, or an exception returns False, and
        ' every path past the prompt re-enables the tab and closes Msg.
        Dim currentApiKey As String = ""
        Dim rakutenGenreSrchURL As String
        ' These defaults cover a type matched by no Case below: it falls back to the Books root
        ' and folder rather than failing.
        Dim rakutenTypeID As String = "001"
        Dim rakutenExpDir As String = RakutenBooksGenreDir

        '楽天商品ジャンルデータベース更新確認
        Dim dlgResult As DialogResult = _
        MessageBox.Show("楽天Booksの商品ジャンルを最新のデータに更新しますか？" & vbCrLf & _
                        "※全てのジャンルが更新されるにはしばらく時間がかかります。", "楽天Books商品ジャンル更新確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        'cancelが押された場合関数を終了する
        If dlgResult = DialogResult.No Then Exit Function

        tab.Enabled = False
        Msg.lblSearching.Text = "商品ジャンルデータを更新中です･･･" & vbCrLf & "しばらくお待ちください。"
        Msg.Show()

        '商品ジャンルデータの更新はアプリケーションID(API)の制限にかからないデフォルトの開発者IDを使って行う。
        '開発者IDが設定されていない場合のみ既定の開発者IDを用いる
        If Settings.Instance.RakuDevID = "" Then
            currentApiKey = "YOUR_RAKUTEN_DEVELOPER_ID"
        Else
            currentApiKey = Settings.Instance.RakuDevID
        End If

        ' Each type maps to a root ID sent as booksGenreId and to its own folder; the five folders
        ' differ, so categories never overwrite each other's files.
        Select Case type
            Case "Books"
                rakutenTypeID = "001"
                rakutenExpDir = RakutenBooksGenreDir
            Case "CD"
                rakutenTypeID = "002"
                rakutenExpDir = RakutenCDGenreDir
            Case "DVD/BD"
                rakutenTypeID = "003"
                rakutenExpDir = RakutenDVDBDGenreDir
            Case "Game"
                rakutenTypeID = "006"
                rakutenExpDir = RakutenGameGenreDir
            Case "Software"
                rakutenTypeID = "004"
                rakutenExpDir = RakutenSoftGenreDir
        End Select

        '1.全楽天商品メインジャンルデータリクエスト取得部
        rakutenGenreSrchURL = RakutenBooksBaseQuery & _
                            "developerId=" & _
                            currentApiKey & _
                            "&operation=BooksGenreSearch" & _
                            "&version=" & RakutenBooksGenreSrchAPIVer & _
                            "&booksGenreId=" & _
                            rakutenTypeID '取得ジャンル副ID値初期化

        Try
            '新規更新
            If rakuBooksGenreDataGet(rakutenGenreSrchURL, rakutenExpDir & "MainGenre", "0", 1) = True Then
                ' With isMainGenre 1 the MainGenre file starts with the "0" header even though the
                ' request root is the chosen type ID; that header is skipped below like any other.
                Using sr As StreamReader = New StreamReader(rakutenExpDir & "MainGenre") '読み込み用
                    Dim lineNo As Integer = 0

                    ' Base for every deeper request. Each child URL is this plus a booksGenreId,
                    ' and the same string is passed to rakuBooksGenreLoop.
                    Dim RakutenGenreDataResultBase As String = RakutenBooksBaseQuery & _
                                                               "developerId=" & _
                                                               currentApiKey & _
                                                               "&operation=BooksGenreSearch" & _
                                                               "&version=" & RakutenBooksGenreSrchAPIVer & _
                                                               "&booksGenreId="
                    Dim genreID As String = ""

                    Do While sr.Peek() <> -1

                        If lineNo = 0 Then
                            sr.ReadLine() '先頭行は無視
                        Else
                            Dim Genre() As String = New String(1) {}
                            Genre = Split(sr.ReadLine, vbTab)
                            genreID = Genre(0)

                            '1.~3.までの処理をジャンルIDがあらかじめ分かっている前提で作る
                            '2. 全楽天商品サブカテゴリデータリクエスト取得部
                            If Not rakuBooksGenreDataGet(RakutenGenreDataResultBase & genreID, rakutenExpDir & genreID, genreID, 0) Then
                                tab.Enabled = True
                                Msg.lblSearching.Text = ""
                                Msg.Close()
                                MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Function
                            End If

                            Form1.WaitSeconds(1)

                            '3.全楽天商品ジャンルデータ収納ループ
                            If Not rakuBooksGenreLoop(rakutenExpDir, RakutenGenreDataResultBase, genreID) Then
                                ' The loop has already reported its failure, so only the UI is
                                ' restored here.
                                tab.Enabled = True
                                Msg.lblSearching.Text = ""
                                Msg.Close()
                                Exit Function
                            End If

                        End If
                        lineNo = 1
                    Loop
                End Using

                tab.Enabled = True
                Msg.lblSearching.Text = ""
                Msg.Close()
                MessageBox.Show("楽天商品ジャンルを更新しました。", "楽天商品ジャンルデータ取得成功", MessageBoxButtons.OK, MessageBoxIcon.Information)
                rakutenBooksGenreGetMain = True
            Else
                ' The first (MainGenre) request failed: nothing was walked, so undo the busy state
                ' and report the failure.
                tab.Enabled = True
                Msg.lblSearching.Text = ""
                Msg.Close()
                MessageBox.Show("楽天商品ジャンルの更新に失敗しました。ログを確認して再度実行してください。", "楽天商品ジャンルデータ更新失敗", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch exp As Exception
            ' Exceptions thrown in this method end here, such as a missing MainGenre file when the
            ' root had no children; the helper methods catch their own.
            tab.Enabled = True
            Msg.lblSearching.Text = ""
            Msg.Close()
            MessageBox.Show("楽天商品ジャンルの更新に失敗しました。ログを確認して再度実行してください。", "楽天商品ジャンルデータ更新失敗", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    '楽天商品ジャンル収納ループ(Books用)
    Public Shared Function rakuBooksGenreLoop(ByVal expDir As String, ByVal SubGenreReqUrl As String, _
                                         ByVal genreID As String) As Boolean
        ' Books counterpart of rakuGenreLoop, with the same five-level walk, leaf handling and
        ' return values. It differs only in calling rakuBooksGenreDataGet, so child files hold
        ' booksGenreId and booksGenreName values. expDir must end with a separator because paths
        ' are built as expDir & genreID.
        Try
            rakuBooksGenreLoop = False

            If Not File.Exists(expDir & genreID) Then
                rakuBooksGenreLoop = True
                Exit Function
            End If

            Using gc As StreamReader = New StreamReader(expDir & genreID) '読み込み用
                Dim lineNo As Integer = 0

                Do While gc.Peek() <> -1

                    If lineNo = 0 Then
                        gc.ReadLine() '先頭行は無視
                    Else
                        Dim Genre() As String = New String(1) {}
                        Genre = Split(gc.ReadLine, vbTab)
                        genreID = Genre(0)

                        '2. 全楽天商品サブカテゴリデータリクエスト取得部
                        If Not rakuBooksGenreDataGet(SubGenreReqUrl & genreID, expDir & genreID, genreID, 0) Then
                            MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Form1.Trace("[RakutenSubGenre(1)Get Error]")
                            Exit Function
                        End If

                        Form1.WaitSeconds(1)

                        ' No file means the child had no children, so there is nothing to descend
                        ' into: skip it and go on with its next sibling, here and at each level
                        ' below.
                        If Not File.Exists(expDir & genreID) Then Continue Do

                        Using gs As StreamReader = New StreamReader(expDir & genreID) '読み込み用
                            Dim lineNo2 As Integer = 0

                            Do While gs.Peek() <> -1

                                If lineNo2 = 0 Then
                                    gs.ReadLine() '先頭行は無視
                                Else
                                    Dim Genre2() As String = New String(1) {}
                                    Genre2 = Split(gs.ReadLine, vbTab)
                                    genreID = Genre2(0)

                                    '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                    If Not rakuBooksGenreDataGet(SubGenreReqUrl & genreID, expDir & genreID, genreID, 0) Then
                                        MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Form1.Trace("[RakutenSubGenre(2)Get Error]")
                                        Exit Function
                                    End If

                                    Form1.WaitSeconds(1)

                                    If Not File.Exists(expDir & genreID) Then Continue Do

                                    ' Each File.Exists check comes before its Using, so a Continue
                                    ' Do for a leaf never leaves a reader open.
                                    Using gt As StreamReader = New StreamReader(expDir & genreID) '読み込み用
                                        Dim lineNo3 As Integer = 0

                                        Do While gt.Peek() <> -1

                                            If lineNo3 = 0 Then
                                                gt.ReadLine() '先頭行は無視
                                            Else
                                                Dim Genre3() As String = New String(1) {}
                                                Genre3 = Split(gt.ReadLine, vbTab)
                                                genreID = Genre3(0)

                                                '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                                If Not rakuBooksGenreDataGet(SubGenreReqUrl & genreID, expDir & genreID, genreID, 0) Then
                                                    MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    Form1.Trace("[RakutenSubGenre(3)Get Error]")
                                                    Exit Function
                                                End If

                                                Form1.WaitSeconds(1)

                                                If Not File.Exists(expDir & genreID) Then Continue Do

                                                Using gu As StreamReader = New StreamReader(expDir & genreID) '読み込み用
                                                    Dim lineNo4 As Integer = 0

                                                    Do While gu.Peek() <> -1

                                                        If lineNo4 = 0 Then
                                                            gu.ReadLine() '先頭行は無視
                                                        Else
                                                            Dim Genre4() As String = New String(1) {}
                                                            Genre4 = Split(gu.ReadLine, vbTab)
                                                            genreID = Genre4(0)

                                                            '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                                            If Not rakuBooksGenreDataGet(SubGenreReqUrl & genreID, expDir & genreID, genreID, 0) Then
                                                                MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                Form1.Trace("[RakutenSubGenre(4)Get Error]")
                                                                Exit Function
                                                            End If

                                                            Form1.WaitSeconds(1)

                                                            If Not File.Exists(expDir & genreID) Then Continue Do

                                                            ' Last level read; the children it lists are fetched
                                                            ' but not opened.
                                                            Using gv As StreamReader = New StreamReader(expDir & genreID) '読み込み用
                                                                Dim lineNo5 As Integer = 0

                                                                Do While gv.Peek() <> -1

                                                                    If lineNo5 = 0 Then
                                                                        gv.ReadLine() '先頭行は無視
                                                                    Else
                                                                        Dim Genre5() As String = New String(1) {}
                                                                        Genre5 = Split(gv.ReadLine, vbTab)
                                                                        genreID = Genre5(0)

                                                                        '2. 全楽天商品サブカテゴリデータリクエスト取得部
                                                                        If Not rakuBooksGenreDataGet(SubGenreReqUrl & genreID, expDir & genreID, genreID, 0) Then
                                                                            MessageBox.Show("楽天のサブジャンル取得に失敗しました。", "楽天サブジャンルデータ取得失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                                            Form1.Trace("[RakutenSubGenre(5)Get Error]")
                                                                            Exit Function
                                                                        End If

                                                                        Form1.WaitSeconds(1)
                                                                    End If
                                                                    lineNo5 = 1
                                                                Loop
                                                            End Using

                                                        End If
                                                        lineNo4 = 1
                                                    Loop
                                                End Using

                                            End If
                                            lineNo3 = 1
                                        Loop
                                    End Using

                                End If
                                lineNo2 = 1
                            Loop
                        End Using

                    End If
                    lineNo = 1
                Loop
            End Using

            ' Only reached when every nested loop ran to end of file.
            rakuBooksGenreLoop = True

        Catch exp As Exception
            ' Shows the exception text and leaves the result False, so rakutenBooksGenreGetMain
            ' stops the update.
            MessageBox.Show(exp.Message, "楽天商品ジャンル調査エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    '楽天サブジャンルXMLの読み込み後の処理(メインジャンル用)(Books用)
    Public Shared Function rakuBooksGenreDataGet(ByVal ReqURL As String, ByVal expFile As String, _
                                            ByVal upperGenreID As String, ByVal isMainGenre As Byte) As Boolean

        ' Books counterpart of rakuGenreDataGet, with the same header rules, leaf handling,
        ' overwrite and file-name check. It reads booksGenreId and booksGenreName from each child
        ' element, so the two methods are not interchangeable.
        Try
            rakuBooksGenreDataGet = False

            Dim rakuGenreDocument As XmlDocument = New XmlDocument
            rakuGenreDocument.XmlResolver = Nothing
            rakuGenreDocument.Load(ReqURL)

            'XmlNodeList(childタグ)を抽出
            Dim rakuGenreXMLNL As XmlNodeList = rakuGenreDocument.GetElementsByTagName("child")

            If rakuGenreXMLNL.Count = 0 Then
                rakuBooksGenreDataGet = True
                Exit Function
            End If

            Dim rakuGenreMainNameBase As String
            rakuGenreMainNameBase = ""

            '各商品を順次収納
            Dim sw As StreamWriter = New StreamWriter(expFile)
            Try
                If isMainGenre = 1 Then
                    sw.WriteLine("0" & vbTab & "総合(全ジャンル)")
                ElseIf isMainGenre = 0 Then
                    sw.WriteLine(upperGenreID & vbTab & "全体")
                End If

                Dim xmln2 As XmlNode
                Dim xmlnl1 As XmlNodeList

                For Each xmln1 As XmlNode In rakuGenreXMLNL

                    xmlnl1 = xmln1.ChildNodes

                    If xmlnl1.Count = 0 Then
                        rakuBooksGenreDataGet = True
                        Exit Function
                    End If

                    Dim genreLine As String = ""
                    For Each xmln2 In xmlnl1
                        ' Only booksGenreId and booksGenreName are collected; other nodes inside
                        ' the child element are ignored.
                        If xmln2.Name = "booksGenreId" Then
                            genreLine &= xmln2.InnerText & vbTab
                        End If
                        If xmln2.Name = "booksGenreName" Then
                            genreLine &= xmln2.InnerText
                        End If
                    Next xmln2

                    genreLine = genreLine.Replace(vbCr, " ").Replace(vbLf, " ")
                    ' Same filter as the market method: a child whose ID is rejected is not
                    ' written and is never walked.
                    If IsGenreFileInDir(Path.GetDirectoryName(expFile), Split(genreLine, vbTab)(0)) Then
                        sw.Write(genreLine & vbCrLf)
                    End If
                Next xmln1
            Finally
                If Not sw Is Nothing Then
                    sw.Dispose()
                End If
            End Try

            rakuBooksGenreDataGet = True

        Catch exp As Exception
            ' Traced with a Books-specific prefix so log entries show which chain failed.
            Form1.Trace("[RakutenBooksGenre Get exError] : " & exp.Message)
        End Try

    End Function

    'ジャンルIDがジャンルフォルダ直下のファイル名として使えるか確認する
    Private Shared Function IsGenreFileInDir(ByVal dir As String, ByVal name As String) As Boolean
        ' Returns True only when name is non-empty, has no invalid file-name characters, and
        ' resolves under dir to a path whose parent is dir itself, compared case-insensitively.
        ' For dir C:\app\rgenre\Books and name 12345 the parent is that folder, so True. A name of
        ' "." resolves to the folder itself and ".." to its parent, so both give False.
        If String.IsNullOrEmpty(name) OrElse name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return False
        Try
            ' Path.GetDirectoryName gives an empty string for a bare file name, so an empty folder
            ' is treated as the current directory.
            If String.IsNullOrEmpty(dir) Then dir = "."
            ' TrimEnd lets a folder given with or without a trailing separator compare equal to
            ' the parent path.
            Dim baseFull As String = Path.GetFullPath(dir).TrimEnd(Path.DirectorySeparatorChar)
            Dim parentFull As String = Path.GetDirectoryName(Path.GetFullPath(Path.Combine(dir, name)))
            ' GetDirectoryName returns Nothing for a root path, which cannot be a file directly
            ' inside dir.
            If parentFull Is Nothing Then Return False
            Return String.Equals(parentFull.TrimEnd(Path.DirectorySeparatorChar), baseFull, StringComparison.OrdinalIgnoreCase)
        Catch
            ' Any exception from path resolution, such as an unsupported path format, counts as
            ' not usable.
            Return False
        End Try
    End Function


End Class
End Namespace
