' Turns a Rakuten Books search response into rows of a DataGridView in two steps that share the
' static list arrRakuBooksItem. RakuBooksReadXmlDoc loads the response, stops on an error Status,
' copies the paging counts into its ByRef arguments and appends one rakuBooksItem per Item element
' to the list. RakuBooksExpFDGV then turns each item's numeric codes into Japanese labels, fetches
' its small image, fills one grid row per item and clears the list. The read must run before the
' export, and the read never clears the list itself, so two reads in a row leave both result sets
' in it.
Option Strict On
Namespace RakutenWebServiceAPI
Public Class RakutenBooksAnalyzeExp

    ''' <summary>
    ''' Each field is copied from the child element of the same name. A missing element leaves a
    ''' string field Nothing and an integer field 0, and 0 is itself a listed postage and limited
    ''' code.
    ''' </summary>
    Public Structure rakuBooksItem
        Dim title As String
        Dim titleKana As String
        Dim subTitle As String
        Dim seriesName As String
        Dim contents As String
        Dim author As String
        Dim authorKana As String
        Dim publisherName As String
        Dim size As String
        Dim isbn As String
        Dim itemCaption As String          '商品説明文
        Dim salesDate As String            '発売日
        Dim discountRate As String         '割引率
        Dim affiliateUrl As String

        Dim smallImageUrl As String
        Dim largeImageUrl As String

        Dim itemPrice As Integer           '値段
        Dim availability As Integer
        Dim postageFlag As Integer         '送料
        Dim limitedFlag As Integer         '限定フラグ
        Dim reviewCount As Integer         'レビュー数
        Dim reviewAverage As Integer       'レビュー平均点

    End Structure

    ''' <summary>
    ''' Shared by every caller: filled by RakuBooksReadXmlDoc and emptied by RakuBooksExpFDGV when
    ''' it finishes.
    ''' </summary>
    Public Shared arrRakuBooksItem As New List(Of rakuBooksItem)
    ''' <summary>
    ''' Returns True once the whole document has been read, even with no Item elements. It returns
    ''' False after showing a message box and tracing, either for one of the four error Status
    ''' values or for any exception.
    ''' </summary>
    Public Shared Function RakuBooksReadXmlDoc(ByVal RakuReqXml As String, ByRef cnt As Integer, ByRef pageNo As Integer, _
                                        ByRef firstCnt As Integer, ByRef lastCnt As Integer, ByRef hitsCnt As Integer, _
                                        ByRef pageCount As Integer) As Boolean
        Dim blnRet As Boolean = False
        Try
            Dim ResultXMLDoc As New Xml.XmlDocument()
            Dim elementList As System.Xml.XmlNodeList
            Dim pNode As Xml.XmlNode
            Dim cNode As Xml.XmlNode
            Dim itemList As System.Xml.XmlNodeList
            Dim item As System.Xml.XmlNode
            Dim field As System.Xml.XmlNode

            ' With no resolver, DTDs and other external resources the response refers to are not
            ' fetched.
            ResultXMLDoc.XmlResolver = Nothing
            ' Load with a string treats it as a URL or file path, not as XML text, so RakuReqXml
            ' is the address the response is read from.
            ResultXMLDoc.Load(RakuReqXml)
            Dim Status As String
            Dim StatusMsg As String
            ' If either element is absent, Item(0) returns Nothing and reading InnerText throws,
            ' which lands in the Catch below.
            Status = ResultXMLDoc.GetElementsByTagName("Status").Item(0).InnerText
            StatusMsg = ResultXMLDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
            ' Only these four Status values stop the method; any other value goes on to parsing.
            If Status = "NotFound" Then
                MessageBox.Show("ヒットしませんでした。" & StatusMsg, "楽天 : 見つかりません", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Form1.Trace("[楽天API NotFound] : " & StatusMsg)
                Return blnRet
            End If
            If Status = "ServerError" Then
                MessageBox.Show(StatusMsg, "楽天ウェブサービスエラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API SvrErr] : " & StatusMsg)
                Return blnRet
            End If
            If Status = "ClientError" Then
                MessageBox.Show(StatusMsg, "クライアントエラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API ClientErr] : " & StatusMsg)
                Return blnRet
            End If
            If Status = "Maintenance" Then
                MessageBox.Show(StatusMsg, "メンテナンス中", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API Maintenance] : " & StatusMsg)
                Return blnRet
            End If

            '件数確認
            pNode = ResultXMLDoc.GetElementsByTagName("booksBookSearch:BooksBookSearch").Item(0)
            ' GetElementsByTagName matches the prefixed name exactly, so a root with a different
            ' prefix gives Nothing here and ChildNodes throws.
            elementList = pNode.ChildNodes
            For Each cNode In elementList
                ' The loop ends at pageCount, so children after it are never read. A counter whose
                ' element is absent keeps the caller's value, and non-numeric text makes CInt
                ' throw.
                If cNode.Name = "count" Then cnt = CInt(cNode.InnerText) '検索ヒット件数
                If cNode.Name = "page" Then pageNo = CInt(cNode.InnerText) '現在の取得件数
                If cNode.Name = "first" Then firstCnt = CInt(cNode.InnerText) 'この結果ページの先頭
                If cNode.Name = "last" Then lastCnt = CInt(cNode.InnerText) 'この結果ページの末端
                If cNode.Name = "hits" Then hitsCnt = CInt(cNode.InnerText) 'この結果ページの件数
                If cNode.Name = "pageCount" Then
                    pageCount = CInt(cNode.InnerText) '結果ページ数
                    Exit For
                End If
            Next
            ' Finds Item elements at any depth, matching the name case-sensitively.
            itemList = ResultXMLDoc.GetElementsByTagName("Item")
            Dim idx As Integer = 0
            For Each item In itemList
                Dim cItem As New rakuBooksItem
                ' Children are matched by name. Text or whitespace nodes and unlisted elements
                ' match no branch, and when a name repeats, the last value wins.
                For Each field In item
                    If field.Name = "title" Then
                        cItem.title = field.InnerText
                    ElseIf field.Name = "titleKana" Then
                        cItem.titleKana = field.InnerText
                    ElseIf field.Name = "subTitle" Then
                        cItem.subTitle = field.InnerText
                    ElseIf field.Name = "seriesName" Then
                        cItem.seriesName = field.InnerText
                    ElseIf field.Name = "contents" Then
                        cItem.contents = field.InnerText
                    ElseIf field.Name = "author" Then
                        cItem.author = field.InnerText
                    ElseIf field.Name = "authorKana" Then
                        cItem.authorKana = field.InnerText
                    ElseIf field.Name = "publisherName" Then '出版社
                        cItem.publisherName = field.InnerText
                    ElseIf field.Name = "size" Then
                        cItem.size = field.InnerText

                    ElseIf field.Name = "isbn" Then 'ISHN
                        cItem.isbn = field.InnerText

                    ElseIf field.Name = "itemCaption" Then '商品説明文
                        cItem.itemCaption = field.InnerText

                    ElseIf field.Name = "salesDate" Then '発売日
                        cItem.salesDate = field.InnerText

                    ElseIf field.Name = "itemPrice" Then '値段
                        ' CInt throws on empty or non-numeric text. Items added before that point
                        ' stay in the shared list.
                        cItem.itemPrice = CInt(field.InnerText)

                    ElseIf field.Name = "discountRate" Then '割引率
                        cItem.discountRate = field.InnerText

                    ElseIf field.Name = "affiliateUrl" Then '価格アフィリエイトURL
                        cItem.affiliateUrl = field.InnerText

                    ElseIf field.Name = "smallImageUrl" Then
                        cItem.smallImageUrl = field.InnerText

                    ElseIf field.Name = "largeImageUrl" Then
                        cItem.largeImageUrl = field.InnerText

                    ElseIf field.Name = "availability" Then
                        cItem.availability = CInt(field.InnerText)

                    ElseIf field.Name = "postageFlag" Then '送料
                        cItem.postageFlag = CInt(field.InnerText)

                    ElseIf field.Name = "limitedFlag" Then '限定フラグ
                        cItem.limitedFlag = CInt(field.InnerText)

                    ElseIf field.Name = "reviewCount" Then 'レビュー数
                        cItem.reviewCount = CInt(field.InnerText)

                    ElseIf field.Name = "reviewAverage" Then  'レビュー平均点
                        ' CInt rounds half to even, so "4.5" becomes 4, "3.5" becomes 4 and "3.67"
                        ' becomes 4.
                        cItem.reviewAverage = CInt(field.InnerText)
                    End If
                Next
                arrRakuBooksItem.Add(cItem)
                idx += 1
            Next
            Return True
        Catch ex As Exception
            ' Reached on missing elements, failed conversions or load errors.
            MessageBox.Show(ex.Message, "例外エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天API exError] : " & ex.Message)
            Return blnRet
        End Try
    End Function
    ''' <summary>
    ''' With lpFlg True, rows go after the last visible row. Otherwise rowIdx counts from 0 while
    ''' Add appends at the end, so row indices match the new rows only when the grid starts empty.
    ''' </summary>
    Public Shared Sub RakuBooksExpFDGV(ByVal dgv As DataGridView, ByVal pageNo As Integer, ByVal firstCnt As Integer, _
                                 ByVal lastCnt As Integer, ByVal cnt As Integer, ByVal pageCount As Integer, _
                                 ByVal lpFlg As Boolean)
        Try
            Dim rowIdx As Integer
            If lpFlg = True Then
                ' GetLastRow returns -1 when no row is visible, giving 0. If the last visible row
                ' is 9, writing starts at row 10.
                rowIdx = dgv.Rows.GetLastRow(DataGridViewElementStates.Visible) _
                       + 1
            Else
                rowIdx = 0
            End If

            Dim targetImg As System.Drawing.Image
            Dim imgH, imgW As Integer
            Dim getImgFlg As Byte
            ' Starting values for the image size, set once before the loop rather than per item.
            imgH = 64
            imgW = 74
            targetImg = Nothing
            Dim Availability, POSTAGE, Limited, itemSize As String

            ' Currency format for the integer price in the current culture, so 1500 shows as
            ' ¥1,500 under ja-JP.
            dgv.Columns(16).DefaultCellStyle.Format = "c"
            For Each item As rakuBooksItem In arrRakuBooksItem
                ' The labels are emptied for each item, so a code not listed in a Select shows ""
                ' rather than the previous item's text.
                Availability = ""
                Limited = ""
                POSTAGE = ""
                itemSize = ""
                ' Codes outside 1 to 4 leave the label empty.
                Select Case item.availability
                    Case 1
                        Availability = "在庫あり"
                    Case 2
                        Availability = "取り寄せ"
                    Case 3
                        Availability = "予約受付中"
                    Case 4
                        Availability = "品切れ等購入不可"
                End Select

                ' A missing postageFlag element reads as 0 and so shows 別.
                Select Case item.postageFlag
                    Case 0
                        POSTAGE = "別"
                    Case 1
                        POSTAGE = "宅配送料無料"
                    Case 2
                        POSTAGE = "送料無料(コンビニ送料含む)"
                End Select

                ' A missing limitedFlag also reads as 0 and shows 通常商品.
                Select Case item.limitedFlag
                    Case 0
                        Limited = "通常商品"
                    Case 1
                        Limited = "限定商品"
                    Case 2
                        Limited = "期間限定商品"
                    Case 3
                        Limited = "予約限定商品"
                    Case 4
                        Limited = "数量限定商品"
                End Select

                Dim Size As String
                Size = item.size
                ' The size is compared as text, so values such as "01" or " 1" match no branch and
                ' give an empty label.
                If Size = "1" Then
                    itemSize = "単行本"
                ElseIf Size = "2" Then
                    itemSize = "文庫"
                ElseIf Size = "3" Then
                    itemSize = "新書"
                ElseIf Size = "4" Then
                    itemSize = "全集・双書"
                ElseIf Size = "5" Then
                    itemSize = "事・辞典"
                ElseIf Size = "6" Then
                    itemSize = "図鑑"
                ElseIf Size = "7" Then
                    itemSize = "絵本"
                ElseIf Size = "8" Then
                    itemSize = "カセット,CDなど"
                ElseIf Size = "9" Then
                    itemSize = "コミック"
                ElseIf Size = "10" Then
                    itemSize = "ムック,その他"
                End If

                If lpFlg = True Then
                    ' Insert places the row at rowIdx, so the indices used below stay aligned with
                    ' the new row.
                    dgv.Rows.Insert(rowIdx)
                Else
                    dgv.Rows.Add()
                End If

                ' Result 0 shows the image, turning a height of 1 into 64 and only ever widening
                ' column 1. Result 1 clears the image and makes column 0 read-only. Result 99 only
                ' clears the image. Any other value leaves the image cell and the row height
                ' untouched.
                getImgFlg = GetImgDataFromURL.GetWebImage(item.smallImageUrl, imgH, imgW, targetImg)
                Select Case getImgFlg
                    Case 0
                        If imgH = 1 Then
                            dgv.Rows(rowIdx).Height = 64
                        Else
                            dgv.Rows(rowIdx).Height = imgH
                        End If
                        If dgv.Columns(1).Width < imgW Then
                            dgv.Columns(1).Width = imgW
                        End If
                        dgv.Item(1, rowIdx).Value = targetImg
                    Case 1
                        dgv.Rows(rowIdx).Height = 74
                        dgv.Item(1, rowIdx).Value = Nothing
                        dgv.Item(0, rowIdx).ReadOnly = True
                    Case 99
                        'ダウンロード失敗
                        dgv.Rows(rowIdx).Height = 64
                        dgv.Item(1, rowIdx).Value = Nothing
                End Select


                ' Column positions are fixed, so the grid needs at least 25 columns. Fewer columns
                ' throw into the Catch, and the rest of the items are then not written.
                dgv.Item(2, rowIdx).Value = item.title
                dgv.Item(3, rowIdx).Value = item.titleKana
                dgv.Item(4, rowIdx).Value = item.subTitle
                dgv.Item(5, rowIdx).Value = item.seriesName
                dgv.Item(6, rowIdx).Value = item.contents
                dgv.Item(7, rowIdx).Value = item.author
                dgv.Item(8, rowIdx).Value = item.authorKana
                dgv.Item(9, rowIdx).Value = item.publisherName
                dgv.Item(10, rowIdx).Value = item.isbn
                dgv.Item(11, rowIdx).Value = itemSize
                dgv.Item(12, rowIdx).Value = item.itemCaption
                dgv.Item(13, rowIdx).Value = item.reviewCount.ToString()
                dgv.Item(14, rowIdx).Value = item.reviewAverage.ToString()

                dgv.Item(15, rowIdx).Value = item.salesDate
                dgv.Item(16, rowIdx).Value = item.itemPrice
                ' A discountRate of "10" becomes "10%", and a missing one becomes just "%".
                dgv.Item(17, rowIdx).Value = item.discountRate & "%"
                dgv.Item(18, rowIdx).Value = Availability
                dgv.Item(19, rowIdx).Value = POSTAGE
                dgv.Item(20, rowIdx).Value = Limited
                dgv.Item(21, rowIdx).Value = item.affiliateUrl
                ' One-based row number. Because rowIdx carries on after appended rows, it keeps
                ' counting across pages, so grid index 10 shows 11.
                dgv.Item(22, rowIdx).Value = rowIdx + 1
                dgv.Item(23, rowIdx).Value = item.smallImageUrl
                dgv.Item(24, rowIdx).Value = item.largeImageUrl
                rowIdx += 1
            Next
            ' Runs only after every item is written without an exception.
            Form1.CheckShowRakuBooks()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "取得情報出力 例外エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[Rakuten Exp exError] : " & ex.Message)
        End Try
        ' Sits outside the Try, so the list is emptied whether or not the export failed, and the
        ' next read starts from an empty list.
        arrRakuBooksItem.Clear()
    End Sub
End Class
End Namespace
