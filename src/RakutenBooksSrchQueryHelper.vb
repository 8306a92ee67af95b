' Builds the GET query URL for the books search REST service from a set of search fields and
' returns it through the ByRef RakuBookReqXml argument. The function returns True when assembly
' finishes and False if an exception is raised. Each optional field becomes its own "&name=value"
' fragment, which stays empty when the field is blank or unrecognised. The fragments are joined in
' one fixed order at the end. Free-text fields are URL-encoded, while codes and numbers are
' appended as given, and errors are reported to the user and to the trace rather than rethrown.
Imports System.Data.OleDb
Imports System.Web

Public Class RakutenBooksSrchQueryHelper
    'POST送信に必須のパラメータ
    Public Const RakuBooksReqURL As String = "http://api.rakuten.co.jp/rws/2.0/rest?" '商品検索APIエンドポイント
    Public Const RakuBooksAPIver As String = "2009-04-15"
    'ベース取得クエリURL生成メソッド
    Public Shared Function RakuBooksSrchUrlMake(ByVal rAffiliID, ByVal rakuDevID, ByVal bookTitle, ByVal bookAuthor, ByVal artistName, ByVal bookPubName, ByVal labelName, ByVal hardware, ByVal osType, ByVal makerCode, ByVal JANCode, ByVal bookSize, ByVal genreID, ByVal strHits, ByVal pNum, ByVal availa, ByVal bookSort, ByVal ope, ByRef RakuBookReqXml) As Boolean
        Dim bAns As Boolean = False
        Try
            ' An empty ID falls back to a placeholder value so the URL still has a developerId
            ' parameter.
            If rakuDevID = "" Then
                rakuDevID = "developerId=YOUR_DEVELOPER_ID" '楽天デベロッパーIDをコピー＆ペースト
            Else
                rakuDevID = "developerId=" & rakuDevID
            End If
            Dim rakuAPiVer As String = "&version=" & RakuBooksAPIver 'API REST バージョン 2009/04/15

            Dim rakuAffilID As String = "&affiliateId=" & rAffiliID
            '検索条件
            'REST Version 2009/04/15 Schema
            'Param variavle Summary
            Dim rTitle As String = ""
            Dim rAuthor As String = ""
            Dim rArtist As String = ""
            Dim rPubName As String = ""
            Dim rHardware As String = ""
            Dim rOS As String = ""
            Dim rMaker As String = ""
            Dim rLabel As String = ""
            Dim rJAN As String = ""
            Dim rSize As String = ""
            Dim rGenre As String = ""
            Dim rHits As String = ""
            Dim rPage As String = ""
            Dim rAvail As String = ""
            Dim rSort As String = ""
            'Variavle Summary End
            'Param Code Revision
            'タイトル
            If Not (bookTitle = "") Then rTitle = "&title=" & HttpUtility.UrlEncode(bookTitle)
            '著者
            If Not (bookAuthor = "") Then rAuthor = "&author=" & HttpUtility.UrlEncode(bookAuthor)
            'アーティスト名
            If Not (artistName = "") Then rArtist = "&artistName=" & HttpUtility.UrlEncode(artistName)
            '出版社
            If Not (bookPubName = "") Then rPubName = "&publisherName=" & HttpUtility.UrlEncode(bookPubName)
            '機器
            If Not (hardware = "") Then rHardware = "&hardware=" & HttpUtility.UrlEncode(hardware)
            'OS
            If Not (osType = "") Then rOS = "&os=" & HttpUtility.UrlEncode(osType)
            'メーカー
            If Not (makerCode = "") Then rMaker = "&makerCode=" & HttpUtility.UrlEncode(makerCode)
            'レーベル
            If Not (labelName = "") Then rLabel = "&label=" & HttpUtility.UrlEncode(labelName)
            'JANコード
            If Not (JANCode = "") Then rJAN = "&jan=" & JANCode
            'ブック種別
            Select Case bookSize
                ' Values 0 to 10 map to the same number in "&size=". Both 99 and any value not
                ' listed leave rSize empty, so no size filter is sent.
                Case 0 'すべて
                    rSize = "&size=0"
                Case 1 '書籍
                    rSize = "&size=1"
                Case 2 'CD
                    rSize = "&size=2"
                Case 3 'DVD
                    rSize = "&size=3"
                Case 4 'ソフトウェア
                    rSize = "&size=4"
                Case 5 'ゲーム
                    rSize = "&size=5"
                Case 6 'おもちゃ
                    rSize = "&size=6"
                Case 7 'レコード
                    rSize = "&size=7"
                Case 8 'ビデオ
                    rSize = "&size=8"
                Case 9 '楽器
                    rSize = "&size=9"
                Case 10 'かぞえられるもの
                    rSize = "&size=10"
                Case 99 'その他の商品
                    rSize = ""
            End Select
            'ジャンル検索
            If Not (genreID = "0") Then rGenre = "&booksGenreId=" & genreID
            '検索結果件数
            rHits = "" '件数
            ' Hits is always appended, even when strHits is empty, which gives "&hits=" with no
            ' value. The genre above, by contrast, is dropped only when it equals "0".
            rHits = "&hits=" & strHits '件数
            '検索結果ページ
            If pNum = "1" Then
                rPage = ""
            Else
                rPage = "&page=" & pNum   '取得ページ
            End If
            '在庫の有無
            Select Case availa
                ' availa values 0 to 3 pass straight through; any other value omits the
                ' availability parameter.
                Case 0 '指定なし在庫問わず
                    rAvail = "&availability=0"
                Case 1 '在庫あり
                    rAvail = "&availability=1"
                Case 2 '取り寄せ
                    rAvail = "&availability=2"
                Case 3 '予約受付中
                    rAvail = "&availability=3"
            End Select
            'ソート順
            Select Case bookSort
                ' Sort choices arrive as display labels, and an unmatched label sends no sort.
                ' Ascending keys are written with "%2B" because a literal "+" in a query string
                ' decodes as a space, while "-" for descending needs no encoding.
                Case "標準"  '標準（デフォルト値）
                    rSort = "&sort=standard"
                Case "売れてる順"  '売り上げ（降順）＊売れてれば高順位
                    rSort = "&sort=sales"
                Case "発売日(古い順)"  '発売日（昇順）＊日付の古い順
                    rSort = "&sort=%2BreleaseDate"
                Case "発売日(新しい順)"  '発売日（降順）＊日付の新しい順
                    rSort = "&sort=-releaseDate"
                Case "価格(安い順)"    '価格順（昇順）＊価格の安い順
                    rSort = "&sort=%2BitemPrice"
                Case "価格(高い順)"    '価格順（降順）＊価格の高い順
                    rSort = "&sort=-itemPrice"
                Case "感想の件数(少ない順)"   'レビュー数（昇順）＊評価件数の少ない順
                    rSort = "&sort=%2BreviewCount"
                Case "感想の件数(多い順)"    'レビュー数（降順）＊評価件数の多い順
                    rSort = "&sort=-reviewCount"
            End Select

            'ベースURLの組み立て
            ope = "&operation=" & ope
            ' Fragment order is developerId, affiliateId, operation, version, the text and code
            ' filters, size, genre, hits, availability, page, then sort.
            RakuBookReqXml = RakuBooksReqURL & rakuDevID & rakuAffilID & ope & rakuAPiVer & rTitle & rAuthor & rArtist & rPubName & rLabel & rHardware & rOS & rMaker & rJAN & rSize & rGenre & rHits & rAvail & rPage & rSort
            bAns = True
        Catch exError As Exception
            ' On any exception a message box is shown and the error is traced, then False is
            ' returned and RakuBookReqXml keeps whatever the caller passed in.
            MessageBox.Show(exError.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Form1.Trace("[RakutenBooks ItemGet exError] : " & exError.Message)
        End Try
        Return bAns
    End Function
End Class
