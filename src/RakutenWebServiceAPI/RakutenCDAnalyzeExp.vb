' Reads a Rakuten Books CD search response from an XML file into a shared list, then writes that
' list into a DataGridView. RakuCDReadXmlDoc loads the file and stops with a message box and trace
' on the four error statuses. Otherwise it copies the paging counts out through its ByRef
' parameters and appends one rakuCDItem per Item element to arrRakuCDItem. RakuCDExpFDGV then
' turns each stored item's codes into Japanese labels, fetches its small image and fills one grid
' row, and it empties the shared list at the end. A read must therefore come before an export, and
' items from several reads pile up in the list until an export clears it.
Imports System

Imports System.Xml
Imports System.Windows.Forms
Imports System.Web



Namespace RakutenWebServiceAPI
''' <summary>
''' 楽天ブックスCD商品の解析と切り出しエクスポート
''' </summary>
''' <remarks></remarks>
Public Class RakutenCDAnalyzeExp


    ''' <summary>
    ''' 楽天情報解析後退避用構造体
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure rakuCDItem
        Public title, titleKana, subTitle As String
        Public artistName, artistNameKana As String
        Public label, size, jan, makerCode, itemCaption, playList, salesDate As String
        Public discountRate, affiliateUrl As String
        Public smallImageUrl, largeImageUrl As String
        ''' <summary>
        ''' These Integer fields are filled straight from element text by implicit conversion, so
        ''' text that is empty or not numeric throws and ends the whole read in the Catch;
        ''' fractional text such as a review average is rounded to a whole number.
        ''' </summary>
        Public itemPrice, availability As Integer
        Public postageFlag, limitedFlag As Integer
        Public reviewCount, reviewAverage As Integer
    End Structure
    ''' <summary>
    ''' 楽天CD情報解析後保存データ
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared arrRakuCDItem As New List(Of rakuCDItem)


    ''' <summary>
    ''' 楽天XML解析工程　一応ラッパー化対応
    ''' </summary>
    ''' <param name="RakuReqXml">解析したいxmlファイルパス</param>
    ''' <param name="cnt">cnt数へのポインタ</param>
    ''' <param name="pageNo">pageNoへのポインタ</param>
    ''' <param name="firstCnt">firstCntのポインタ</param>
    ''' <param name="lastCnt">lastCntへのポインタ</param>
    ''' <param name="hitsCnt">hitsCntへのポインタ</param>
    ''' <param name="pageCount">pageCountへのポインタ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function RakuCDReadXmlDoc(ByVal RakuReqXml As String, ByRef cnt As Integer, ByRef pageNo As Integer, ByRef firstCnt As Integer, _
                                   ByRef lastCnt As Integer, ByRef hitsCnt As Integer, ByRef pageCount As Integer) As Boolean
        ' Stays False unless the end of the Try is reached, so every status error and every
        ' exception returns False.
        Dim bRet As Boolean = False
        Dim targetNode As XmlNode
        Dim itemNum As Integer
        Dim headNodes As XmlNodeList, entryNodes As XmlNodeList       'XML解析用


        Try
            Dim xmlDoc As New XmlDocument()
            ' With no resolver, the loader does not fetch external references such as DTDs while
            ' reading the file.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(RakuReqXml)     'ファイルから読み込み

            Dim status As String
            Dim statusMsg As String

            ' If the Status or StatusMsg element is missing, Item(0) is Nothing and reading
            ' InnerText throws, which the Catch reports and turns into a False result.
            status = xmlDoc.GetElementsByTagName("Status").Item(0).InnerText
            statusMsg = xmlDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText

            ' Only these four values stop processing; any other status text, including a success
            ' value, falls through to parsing.
            Select Case status
                Case "NotFound"
                    MessageBox.Show("ヒットしませんでした。" & statusMsg, "楽天 : 見つかりません", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.Trace("[楽天API NotFound] : " & statusMsg)
                    ' Exit Try jumps past the rest of the Try, so bRet stays False and the ByRef
                    ' counts keep whatever values the caller passed in.
                    Exit Try
                Case "ServerError"
                    MessageBox.Show(statusMsg, "楽天ウェブサービスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API SvrErr] : " & statusMsg)
                    Exit Try
                Case "ClientError"
                    MessageBox.Show(statusMsg, "クライアントエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API ClientErr] : " & statusMsg)
                    Exit Try
                Case "Maintenance"
                    MessageBox.Show(statusMsg, "メンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API Maintenance] : " & statusMsg)
                    Exit Try
                Case Else
                    ''エラーでない
            End Select


            ' The root is looked up by its prefixed name, so a response using a different prefix
            ' gives Nothing here and the next line throws.
            targetNode = xmlDoc.GetElementsByTagName("booksCDSearch:BooksCDSearch").Item(0)
            headNodes = targetNode.ChildNodes

            ' Only the root's direct children are scanned, and the loop stops at pageCount, so a
            ' header element placed after pageCount is never read; a header that is absent leaves
            ' its ByRef argument unchanged.
            For Each node As XmlNode In headNodes
                If node.Name = "count" Then
                    cnt = node.InnerText
                End If
                If node.Name = "page" Then
                    pageNo = node.InnerText
                End If
                If node.Name = "first" Then
                    firstCnt = node.InnerText
                End If
                If node.Name = "last" Then
                    lastCnt = node.InnerText
                End If
                If node.Name = "hits" Then
                    hitsCnt = node.InnerText
                End If

                If node.Name = "pageCount" Then
                    pageCount = node.InnerText

                    Exit For
                End If
            Next


            ' GetElementsByTagName searches the whole document, so an element named Item at any
            ' depth becomes an entry.
            entryNodes = xmlDoc.GetElementsByTagName("Item") 'itemで捜索
            itemNum = 0

            'アイテムの捜索
            For Each node As XmlNode In entryNodes

                ' A fresh structure for each item, so a child element the item lacks leaves that
                ' field as Nothing or 0 rather than the previous item's value.
                Dim CDitem As New rakuCDItem

                ' Child names must match exactly, unknown children are ignored, and if a name
                ' repeats the last one wins.
                For Each entry As XmlNode In node

                    ' entryのなかの各要素名を取得 
                    ' 要素別処理
                    If entry.Name = "title" Then
                        CDitem.title = entry.InnerText
                    End If
                    If entry.Name = "titleKana" Then
                        CDitem.titleKana = entry.InnerText
                    End If
                    If entry.Name = "artistName" Then
                        CDitem.artistName = entry.InnerText
                    End If
                    If entry.Name = "artistNameKana" Then
                        CDitem.artistNameKana = entry.InnerText
                    End If
                    If entry.Name = "label" Then
                        CDitem.label = entry.InnerText
                    End If
                    If entry.Name = "size" Then  '規格 1:アルバム 2:シングル 3:ミニアルバム
                        CDitem.size = entry.InnerText
                    End If
                    If entry.Name = "jan" Then
                        CDitem.jan = entry.InnerText
                    End If
                    If entry.Name = "makerCode" Then
                        CDitem.makerCode = entry.InnerText
                    End If
                    If entry.Name = "itemCaption" Then
                        CDitem.itemCaption = entry.InnerText
                    End If
                    If entry.Name = "playList" Then
                        CDitem.playList = entry.InnerText
                    End If
                    If entry.Name = "salesDate" Then
                        CDitem.salesDate = entry.InnerText
                    End If
                    If entry.Name = "itemPrice" Then
                        CDitem.itemPrice = entry.InnerText
                    End If
                    If entry.Name = "discountRate" Then
                        CDitem.discountRate = entry.InnerText
                    End If
                    If entry.Name = "affiliateUrl" Then
                        CDitem.affiliateUrl = entry.InnerText
                    End If
                    If entry.Name = "smallImageUrl" Then
                        CDitem.smallImageUrl = entry.InnerText
                    End If
                    If entry.Name = "largeImageUrl" Then
                        CDitem.largeImageUrl = entry.InnerText
                    End If
                    If entry.Name = "availability" Then 'アイテムの取扱状況
                        CDitem.availability = entry.InnerText
                    End If
                    If entry.Name = "postageFlag" Then '送料
                        CDitem.postageFlag = entry.InnerText
                    End If
                    If entry.Name = "limitedFlag" Then  '限定ステータス
                        CDitem.limitedFlag = entry.InnerText
                    End If
                    If entry.Name = "reviewCount" Then
                        CDitem.reviewCount = entry.InnerText
                    End If
                    If entry.Name = "reviewAverage" Then
                        CDitem.reviewAverage = entry.InnerText
                    End If

                Next

                ' Items are appended and the list is not cleared here; if an exception hits a
                ' later item, the items already added stay in the list even though False is
                ' returned.
                arrRakuCDItem.Add(CDitem) 'itemを追加

                itemNum += 1
            Next

            bRet = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天API exError] : " & ex.Message)
        End Try

        Return bRet
    End Function

    ''' <summary>
    ''' CD情報 DBG出力
    ''' </summary>
    ''' <param name="dgv">出力するデータグリッドビュー</param>
    ''' <param name="pageNo">抽出したページNo</param>
    ''' <param name="firstCnt">抽出した検索の一番目のカウント</param>
    ''' <param name="lastCnt">抽出した検索の終端末のカウント</param>
    ''' <param name="cnt">そのページの検索項目数</param>
    ''' <param name="pageCount">抽出された総ページ数</param>
    ''' <param name="lpFlg">ループフラグ 続きから追加ならTrue</param>
    ''' <remarks></remarks>
    Public Shared Sub RakuCDExpFDGV(ByVal dgv As DataGridView, ByVal pageNo As Integer, ByVal firstCnt As Integer, ByVal lastCnt As Integer, _
                                      ByVal cnt As Integer, ByVal pageCount As Integer, ByVal lpFlg As Boolean)

        Try

            Dim iNow As Integer = 0, limitStatus As String = "", postageStatus As String = "", availableStatus As String = "", sizeStatus As String = ""
            Dim imgData As Image = Nothing, imgHeight As Integer = 64, imgWidth As Integer = 74
            Dim retRes As Byte

            '途中から追加ならindexをAddさせる
            If lpFlg = True Then
                ' GetLastRow returns -1 when no visible row exists, so iNow is 0 on an empty grid;
                ' with 10 visible rows the last index is 9 and the new rows start at 10.
                iNow = dgv.Rows.GetLastRow(DataGridViewElementStates.Visible) + 1

            Else
                iNow = 0
            End If

            ' Column 16 shows the Integer price in the current culture's currency format, for
            ' example 2800 as ¥2,800 under a Japanese culture.
            dgv.Columns(16).DefaultCellStyle.Format = "c"

            For Each item In arrRakuCDItem

                ' Emptied for each item, so a value that matches no case shows "" rather than the
                ' previous item's status.
                availableStatus = "" : postageStatus = "" : limitStatus = "" : sizeStatus = ""
                ' Availability codes 1 to 4 become labels, and any other value leaves the column
                ' blank.
                Select Case item.availability
                    Case 1
                        availableStatus = "在庫あり"
                    Case 2
                        availableStatus = "取り寄せ"
                    Case 3
                        availableStatus = "予約受付中"
                    Case 4 '品切れ等購入不可
                        availableStatus = "品切れ等購入不可"

                End Select

                ' Postage flag 0, 1 and 2 map to labels; other values stay blank.
                Select Case item.postageFlag
                    Case 0 '別
                        postageStatus = "別"
                    Case 1
                        postageStatus = "宅配送料無料"

                    Case 2
                        postageStatus = "送料無料(コンビニ送料含む)"
                End Select

                Select Case item.limitedFlag
                    Case 0
                        limitStatus = "通常商品"
                    Case 1
                        limitStatus = "限定商品"
                    Case 2
                        limitStatus = "期間限定商品"
                    Case 3
                        limitStatus = "予約限定商品"
                    Case 4
                        limitStatus = "数量限定商品"
                End Select

                ' size is held as text, so it is compared with the strings "1" to "3", not with
                ' numbers.
                Select Case item.size
                    Case "1"
                        sizeStatus = "アルバム"
                    Case "2"
                        sizeStatus = "シングル"
                    Case "3"
                        sizeStatus = "ミニアルバム"

                End Select


                If lpFlg = True Then
                    ' When continuing, each row is inserted at iNow, and iNow then advances, so
                    ' new rows follow one another after the last visible row.
                    dgv.Rows.Insert(iNow)
                Else
                    dgv.Rows.Add()
                End If
                'カラーデータに変更 http -> System.Drawing.Imageへ
                retRes = GetImgDataFromURL.GetWebImage(item.smallImageUrl, imgHeight, imgWidth, imgData)

                ' Result 0 means an image came back, 1 and 99 each get a fixed row height and an
                ' empty image cell, and any other code leaves the image cell and row height
                ' untouched.
                Select Case retRes
                    Case 0
                        ' A returned height of 1 is replaced by 64; otherwise the row takes the
                        ' image's height.
                        If imgHeight = 1 Then
                            dgv.Rows(iNow).Height = 64
                        Else
                            dgv.Rows(iNow).Height = imgHeight

                        End If
                        ' Column 1 only ever widens, so it ends up as wide as the widest image
                        ' shown.
                        If dgv.Columns(1).Width < imgWidth Then dgv.Columns(1).Width = imgWidth
                        dgv.Item(1, iNow).Value = imgData
                    Case 1
                        dgv.Rows(iNow).Height = 74
                        dgv.Item(1, iNow).Value = Nothing
                        ' With result 1, the cell in column 0 of this row is also made read-only.
                        dgv.Item(0, iNow).ReadOnly = True
                    Case 99
                        dgv.Rows(iNow).Height = 64
                        dgv.Item(1, iNow).Value = Nothing
                End Select
                dgv.Item(2, iNow).Value = item.title
                dgv.Item(3, iNow).Value = item.titleKana
                dgv.Item(4, iNow).Value = item.makerCode
                ' Column 5 is always written empty.
                dgv.Item(5, iNow).Value = "" 'バーコード(ではない）
                dgv.Item(6, iNow).Value = item.playList 'プレイリストを原点とする
                dgv.Item(7, iNow).Value = item.artistName 'アーティスト名
                dgv.Item(8, iNow).Value = item.artistNameKana 'アーティスト名
                dgv.Item(9, iNow).Value = item.label
                dgv.Item(10, iNow).Value = item.jan
                dgv.Item(11, iNow).Value = sizeStatus
                dgv.Item(12, iNow).Value = item.itemCaption
                ' Review count and average are stored as text, so the grid sorts them as strings,
                ' not numbers.
                dgv.Item(13, iNow).Value = item.reviewCount.ToString
                dgv.Item(14, iNow).Value = item.reviewAverage.ToString
                dgv.Item(15, iNow).Value = item.salesDate
                ' The price stays numeric so the currency format set on column 16 applies to it.
                dgv.Item(16, iNow).Value = item.itemPrice
                ' An empty or missing discountRate still shows as "%".
                dgv.Item(17, iNow).Value = item.discountRate & "%"
                dgv.Item(18, iNow).Value = availableStatus
                dgv.Item(19, iNow).Value = postageStatus
                dgv.Item(20, iNow).Value = limitStatus
                dgv.Item(21, iNow).Value = item.affiliateUrl
                ' Column 22 gets a 1-based running number taken from the row index, so it keeps
                ' counting on from the existing rows when continuing.
                dgv.Item(22, iNow).Value = iNow + 1
                dgv.Item(23, iNow).Value = item.smallImageUrl
                dgv.Item(24, iNow).Value = item.largeImageUrl


                iNow += 1
            Next

            ' Reached only if every row was written without an exception.
            Form1.CheckShowRakuBooks()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "取得情報出力 例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[Rakuten Exp exError] : " & ex.Message)
        End Try


        ' Clear runs after the Try/Catch, so the list is emptied even when the export failed
        ' partway, and items not yet shown are discarded before the next read.
        arrRakuCDItem.Clear()
    End Sub
End Class
End Namespace
