' Builds a Rakuten item-search request URL from screen-style inputs. It URL-encodes the keyword
' and NG keyword, turns Japanese sort labels into sort parameters and joins every fragment in a
' fixed order. The URL is written to the ByRef RakuReqXml, and the return value says whether
' building finished.
Imports System.Security.Cryptography
Imports System.Uri
Imports System.Text.UTF8Encoding
Imports System.Web
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataGridView
Imports System.Security.Cryptography.X509Certificates

Public Class RakutenSrchQueryHelper
    'Rakuten検索用
    Public Shared Function RakuSrchUrlMake(ByVal RakuReqUrl, ByVal rAffiliID, ByVal rakuApiVer, _
                                  ByVal rakuDevID, ByVal Keyword, _
                                  ByVal NGKeyword, ByVal andOrFlg, _
                                  ByVal strHits, _
                                  ByVal minPrice, ByVal maxPrice, _
                                  ByVal srchField, ByVal genreID, _
                                  ByVal rakuSort, ByVal pNum, _
                                  ByRef RakuReqXml) As Boolean
        ' Becomes True only after the URL has been assigned; on any exception it stays False and
        ' RakuReqXml is left unassigned.
        Dim blnRakuSearchUrl As Boolean = False 'RakutenURL作成の成否
        Dim rakuUriEnc        As Object   'RakutenURL作成時のキーワード・検索NGワード一時変数
        Dim rakuNGUriEnc      As Object   'RakutenURL作成時のキーワード・検索NGワード一時変数

        Try
            '-- パラメータの整理 --
            'Developer ID チェックと付加
            If rakuDevID = "" Then
                ' An empty developer ID falls back to a fixed placeholder, so the developerId
                ' parameter is always present.
                rakuDevID = "developerId=YOUR_DEVELOPER_ID"
            Else
                rakuDevID = "developerId=" & rakuDevID
            End If

            'ソフトウェアVersion
            rakuApiVer = "&version=" & rakuApiVer

            'アフィリエイトヘッダとIDの結合
            Dim rakuAffID As String
            ' Appended even when the ID is empty, giving a bare "&affiliateId=".
            rakuAffID = "&affiliateId=" & rAffiliID

            '-- Rakuten検索キーワードエンコード処理 --
            'Keword
            rakuUriEnc = HttpUtility.UrlEncode(Keyword) 'エンコード時点ではexpression型なので一時変数へ代入
            'キーワード指定がある場合、キーワードヘッダとエンコード済みの値を結合
            If Not Keyword = "" Then
                ' An empty keyword stays "" and adds nothing to the URL; "a b" becomes
                ' "&keyword=a+b", because UrlEncode writes spaces as "+".
                Keyword = "&keyword=" & rakuUriEnc
            End If
            ' Always appended, even when empty, as are hits, genreId and field below.
            andOrFlg = "&orFlag=" & andOrFlg
            'NGキーワード
            rakuNGUriEnc = HttpUtility.UrlEncode(NGKeyword)
            'NGキーワード指定がある場合、NGキーワードヘッダとエンコード済みの値を結合
            If Not NGKeyword = "" Then
                ' Follows the same rule as the keyword: it is encoded first, then prefixed only
                ' when non-empty.
                NGKeyword = "&NGKeyword=" & rakuNGUriEnc
            End If
            strHits = "&hits=" & strHits
            ' Each price bound is added only when given, so either one can be left open.
            If Not (minPrice = "") Then
                minPrice = "&minPrice=" & minPrice
            End If
            If Not (maxPrice = "") Then
                maxPrice = "&maxPrice=" & maxPrice
            End If

            genreID = "&genreId=" & genreID
            srchField = "&field=" & srchField
            '--ソート種類のチェック　Start
            Select Case rakuSort
                '楽天標準ソート順
                Case "楽天標準ソート順"
                    ' Labels are matched exactly, and any unmatched value goes into the URL as-is
                    ' without "&sort=". "%2B" is an encoded "+", meaning ascending order, and "-"
                    ' means descending.
                    rakuSort = "&sort=standard"
                    'アフィリエイト料率が低い順
                Case "アフィリエイト料率が低い順"
                    rakuSort = "&sort=%2BaffiliateRate"
                    'アフィリエイト料率が高い順
                Case "アフィリエイト料率が高い順"
                    rakuSort = "&sort=-affiliateRate"
                    'レビュー件数が少ない順
                Case "レビュー件数が少ない順"
                    rakuSort = "&sort=%2BreviewCount"
                    'レビュー件数が多い順
                Case "レビュー件数が多い順"
                    rakuSort = "&sort=-reviewCount"
                    '価格が安い順
                Case "価格が安い順"
                    rakuSort = "&sort=%2BitemPrice"
                    '価格が高い順
                Case "価格が高い順"
                    rakuSort = "&sort=-itemPrice"
                    '商品更新日時が古い順
                Case "商品更新日時が古い順"
                    rakuSort = "&sort=%2BupdateTimestamp"
                    '商品更新日時が新しい順
                Case "商品更新日時が新しい順"
                    rakuSort = "&sort=-updateTimestamp"
            End Select
            'ページ指定(2ページ目以降用)
            If pNum = "1" Then
                ' Page 1 is omitted, so the service default applies; "3" gives "&page=3".
                pNum = ""
            Else
                pNum = "&page=" & pNum
            End If

            ' Nothing is placed between RakuReqUrl and developerId, so the base URL must already
            ' end with its query separator.
            RakuReqXml = RakuReqUrl & rakuDevID & rakuAffID & "&operation=ItemSearch" & rakuApiVer & _
                    Keyword & andOrFlg & NGKeyword & strHits & rakuSort & minPrice & maxPrice & genreID & srchField & pNum & "&output=xml"
            blnRakuSearchUrl = True

            '-- ここまで --

        Catch ex As Exception
            'エラー表示

            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Writes the same error to the trace log after the message box is closed.
            Form1.Trace("[Rakuten ItemGet exError] : " & ex.Message)
        End Try

        Return blnRakuSearchUrl
    End Function
End Class
