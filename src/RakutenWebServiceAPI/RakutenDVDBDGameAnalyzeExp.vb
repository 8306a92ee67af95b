' Reads XML responses from Rakuten's books DVD search and game search services and shows the
' results in a DataGridView. Each class pairs a reader with a grid writer, and the two share a
' static list. The reader loads the response from a URI and reports any non-success status in a
' message box and the trace log. It returns paging counts through its ByRef arguments and appends
' one structure per Item element to the list. The writer turns each listed structure into a grid
' row and then empties the list, so the read must run before the write. Both writers fill the same
' column indexes.
Imports System.Xml

Namespace RakutenWebServiceAPI
    ''' <summary>
    ''' Parses the DVD search response into rakuDVDBDItem values and writes them to the grid. Its
    ''' shared list carries the parsed items from RakuDVDBDReadXmlDoc to RakuDVDBDExpFDGV.
    ''' </summary>
    Public Class RakutenDVDBDAnalyzeExp

        '楽天DVD・BD情報構造体
        Public Structure rakuDVDBDItem
            ''' <summary>
            ''' A field whose element is absent from an Item keeps its default value: Nothing for
            ''' the strings and 0 for the integers.
            ''' </summary>
            Public title As String
            Public titleKana As String
            Public subTitle As String
            Public artistName As String
            Public artistNameKana As String
            Public label As String
            Public jan As String
            Public makerCode As String
            Public itemCaption As String
            Public salesDate As String
            Public discountRate As String
            Public affiliateUrl As String
            Public smallImageUrl As String
            Public largeImageUrl As String
            ''' <summary>
            ''' These integer fields are filled with CType from the element text. Text that is empty
            ''' or not numeric throws inside the reader, which then returns False.
            ''' </summary>
            Public itemPrice As Integer
            Public availability As Integer
            Public postageFlag As Integer
            Public limitedFlag As Integer
            Public reviewCount As Integer
            Public reviewAverage As Integer
        End Structure
        ''' <summary>
        ''' Shared between the read and write methods. Items are only appended while reading and are
        ''' removed only by the Clear at the end of RakuDVDBDExpFDGV. Two reads without a write in
        ''' between therefore put both result sets into the grid together.
        ''' </summary>
        Public Shared arrRakuDVDBDItem As New List(Of rakuDVDBDItem)

        ''' <summary>
        ''' Returns True only when the status is none of the four handled error values and the whole
        ''' document parses without an exception. cnt, pageNo, firstCnt, lastCnt, hitsCnt and
        ''' pageCount are written only when their element is found. Any of them whose element is
        ''' missing keeps the value the caller passed in.
        ''' </summary>
        Public Shared Function RakuDVDBDReadXmlDoc(ByVal RakuReqXml As String, ByRef cnt As Integer, ByRef pageNo As Integer, ByRef firstCnt As Integer, ByRef lastCnt As Integer, ByRef hitsCnt As Integer, ByRef pageCount As Integer) As Boolean
            Dim ret As Boolean = False

            Try
                Dim xmlDoc As XmlDocument
                Dim blockNode As XmlNodeList

                xmlDoc = New XmlDocument
                Dim readerSettings As New XmlReaderSettings
                ' With Ignore, a DOCTYPE in the response is skipped. The default setting,
                ' Prohibit, would make the load throw instead.
                readerSettings.DtdProcessing = DtdProcessing.Ignore
                ' The string overload of XmlReader.Create treats RakuReqXml as a URI to open, such
                ' as a request URL or a file path, not as XML text.
                Using reader As XmlReader = XmlReader.Create(RakuReqXml, readerSettings)
                    xmlDoc.Load(reader)
                End Using
                ' If the document has no Status or StatusMsg element, Item(0) returns Nothing and
                ' InnerText throws. The Catch below reports that and the method returns False.
                Dim ResultStatus As String = xmlDoc.GetElementsByTagName("Status").Item(0).InnerText
                Dim ResultStatusMsg As String = xmlDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
                ' The four error statuses each show a message box and write a trace line, and ret
                ' stays False. Any other status value falls through to the parsing branch.
                If ResultStatus = "NotFound" Then
                    MessageBox.Show("ヒットしませんでした。" & ResultStatusMsg, "楽天 : 見つかりません", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.Trace("[楽天API NotFound] : " & ResultStatusMsg)
                ElseIf ResultStatus = "ServerError" Then
                    MessageBox.Show(ResultStatusMsg, "楽天ウェブサービスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API SvrErr] : " & ResultStatusMsg)
                ElseIf ResultStatus = "ClientError" Then
                    MessageBox.Show(ResultStatusMsg, "クライアントエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API ClientErr] : " & ResultStatusMsg)
                ElseIf ResultStatus = "Maintenance" Then
                    MessageBox.Show(ResultStatusMsg, "メンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API Maintenance] : " & ResultStatusMsg)
                Else
                    ' The root is looked up by its prefixed name as written in the document.
                    ' GetElementsByTagName matches that qualified name, so a response with a
                    ' different prefix leaves Item(0) as Nothing, which ends in the Catch.
                    blockNode = xmlDoc.GetElementsByTagName("booksDVDSearch:BooksDVDSearch").Item(0).ChildNodes
                    For Each node As XmlNode In blockNode
                        If node.Name = "count" Then
                            cnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "page" Then
                            pageNo = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "first" Then
                            firstCnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "last" Then
                            lastCnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "hits" Then
                            hitsCnt = CType(node.InnerText, Integer)
                        End If
                        ' The loop stops at pageCount, so any header children after it are never
                        ' examined. For example, if hits came after pageCount, hitsCnt would keep
                        ' the caller's value.
                        If node.Name = "pageCount" Then
                            pageCount = CType(node.InnerText, Integer)
                            Exit For
                        End If
                    Next

                    ' This matches every element named Item anywhere in the document, at any
                    ' depth, not only the direct children of the root.
                    blockNode = xmlDoc.GetElementsByTagName("Item")
                    Dim ccnt As Integer = 0
                    For Each node As XmlNode In blockNode
                        Dim rakuBDI As New rakuDVDBDItem
                        ' Enumerating an XmlNode walks its child nodes. Whitespace or text
                        ' children have names such as "#text", so they match none of the checks
                        ' below and are skipped.
                        For Each element As XmlNode In node
                            If element.Name = "title" Then
                                rakuBDI.title = element.InnerText
                            End If
                            If element.Name = "titleKana" Then
                                rakuBDI.titleKana = element.InnerText
                            End If
                            If element.Name = "artistName" Then
                                rakuBDI.artistName = element.InnerText
                            End If
                            If element.Name = "artistNameKana" Then
                                rakuBDI.artistNameKana = element.InnerText
                            End If
                            If element.Name = "label" Then
                                rakuBDI.label = element.InnerText
                            End If
                            If element.Name = "jan" Then
                                rakuBDI.jan = element.InnerText
                            End If
                            If element.Name = "makerCode" Then
                                rakuBDI.makerCode = element.InnerText
                            End If
                            If element.Name = "itemCaption" Then
                                rakuBDI.itemCaption = element.InnerText
                            End If
                            If element.Name = "salesDate" Then
                                rakuBDI.salesDate = element.InnerText
                            End If
                            If element.Name = "itemPrice" Then
                                ' CType from a string goes through a Double conversion, so text
                                ' like "1980" becomes 1980. Text with a fraction is rounded half
                                ' to even.
                                rakuBDI.itemPrice = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "discountRate" Then
                                rakuBDI.discountRate = element.InnerText
                            End If
                            If element.Name = "affiliateUrl" Then
                                rakuBDI.affiliateUrl = element.InnerText
                            End If
                            If element.Name = "smallImageUrl" Then
                                rakuBDI.smallImageUrl = element.InnerText
                            End If
                            If element.Name = "largeImageUrl" Then
                                rakuBDI.largeImageUrl = element.InnerText
                            End If
                            If element.Name = "availability" Then
                                rakuBDI.availability = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "postageFlag" Then
                                rakuBDI.postageFlag = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "limitedFlag" Then
                                rakuBDI.limitedFlag = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "reviewCount" Then
                                rakuBDI.reviewCount = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "reviewAverage" Then
                                ' The average is stored as an Integer, so a fractional value is
                                ' rounded half to even. For example, "4.5" becomes 4, "3.5"
                                ' becomes 4 and "4.6" becomes 5.
                                rakuBDI.reviewAverage = CType(element.InnerText, Integer)
                            End If
                        Next
                        ' The structure is added to the list by value. Each pass starts from a New
                        ' rakuDVDBDItem, so fields from one Item never carry over to the next.
                        arrRakuDVDBDItem.Add(rakuBDI)
                        ccnt += 1
                    Next
                    ' Items already appended stay in the list even if an exception stops this loop
                    ' partway through, so a failed read can still leave rows for the next write.
                    ret = True
                End If
            Catch ex As Exception
                ' Every exception is reported here, including a bad number, a missing element and
                ' a failed load. The function then returns False instead of throwing.
                MessageBox.Show(ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API exError] : " & ex.Message)
            End Try
            Return ret
        End Function

        ''' <summary>
        ''' Writes every item in arrRakuDVDBDItem to dgv, one row each, then clears the list. The
        ''' grid must have at least 25 columns: indexes 0 to 24 are used, with the image in column
        ''' 1. When lpFlg is True, rows are inserted after the last visible row. Otherwise rows are
        ''' added and filled from index 0.
        ''' </summary>
        Public Shared Sub RakuDVDBDExpFDGV(ByVal dgv As DataGridView, ByVal pageNo As Integer, ByVal firstCnt As Integer, ByVal lastCnt As Integer, ByVal cnt As Integer, ByVal pageCount As Integer, ByVal lpFlg As Boolean)
            Try
                Dim line As Integer
                If lpFlg Then
                    ' GetLastRow returns -1 when no row is visible, so line starts at 0. For
                    ' example, with visible rows 0 to 19, line starts at 20 and this batch fills
                    ' rows 20, 21 and so on.
                    line = dgv.Rows.GetLastRow(DataGridViewElementStates.Visible) + 1
                Else
                    ' With Rows.Add, rows are filled from index 0 onward. These line up with the
                    ' added rows when the grid starts with no rows.
                    line = 0
                End If
                ' Emptied again for each item below, so a code not listed in the Select blocks
                ' shows "" rather than the previous item's text.
                Dim limitedFlagStr As String = ""
                Dim availabilityStr As String = ""
                Dim postageFlagStr As String = ""
                Dim itemImg As System.Drawing.Image = Nothing
                ' Set once before the loop and not reset for each item. Their values after one
                ' GetWebImage call are what the next call receives, and Case 0 reads them back for
                ' row height and column width.
                Dim imgW As Integer = 74
                Dim imgH As Integer = 64

                ' The "c" format applies the current culture's currency style. It only affects
                ' numeric cell values, which is why column 16 is given the Integer itemPrice.
                dgv.Columns(16).DefaultCellStyle.Format = "c"
                For Each rakuItem As rakuDVDBDItem In arrRakuDVDBDItem
                    limitedFlagStr = "" : availabilityStr = "" : postageFlagStr = ""
                    ' A code outside the listed cases leaves the string empty, so the cell shows
                    ' nothing for it. The postage and limited codes below work the same way.
                    Select Case rakuItem.availability
                        Case 1
                            availabilityStr = "在庫あり"
                        Case 2
                            availabilityStr = "取り寄せ"
                        Case 3
                            availabilityStr = "予約受付中"
                        Case 4
                            availabilityStr = "品切れ等購入不可"
                    End Select
                    Select Case rakuItem.postageFlag
                        Case 0
                            postageFlagStr = "別"
                        Case 1
                            postageFlagStr = "宅配送料無料"
                        Case 2
                            postageFlagStr = "送料無料(コンビニ送料含む)"
                    End Select
                    Select Case rakuItem.limitedFlag
                        Case 0
                            limitedFlagStr = "通常商品"
                        Case 1
                            limitedFlagStr = "限定商品"
                        Case 2
                            limitedFlagStr = "期間限定商品"
                        Case 3
                            limitedFlagStr = "予約限定商品"
                        Case 4
                            limitedFlagStr = "数量限定商品"
                    End Select

                    ' Insert(line) places the new row at the exact index the cells below are
                    ' written to. Add appends at the end of the grid.
                    If lpFlg Then
                        dgv.Rows.Insert(line)
                    Else
                        dgv.Rows.Add()
                    End If
                    ' The return value selects how the row and image cell are set up. A value
                    ' other than 0, 1 or 99 matches no case, so the row keeps its default height
                    ' and column 1 is left as it is.
                    Select Case GetImgDataFromURL.GetWebImage(rakuItem.smallImageUrl, imgH, imgW, itemImg)
                        Case 0
                            ' An imgH of 1 is replaced by a fixed 64-pixel row. Any other value
                            ' becomes the row height directly.
                            If imgH = 1 Then
                                dgv.Rows(line).Height = 64
                            Else
                                dgv.Rows(line).Height = imgH
                            End If
                            ' Column 1 is widened to fit the image but never narrowed. Across a
                            ' batch it ends at least as wide as the widest image seen.
                            If dgv.Columns(1).Width < imgW Then
                                dgv.Columns(1).Width = imgW
                            End If
                            dgv.Item(1, line).Value = itemImg
                        ' This case also makes cell 0 of the row read-only, which the other cases
                        ' do not.
                        Case 1
                            dgv.Rows(line).Height = 74
                            dgv.Item(1, line).Value = Nothing
                            dgv.Item(0, line).ReadOnly = True
                        ' Clears the image cell with a 64-pixel row. The 1 case uses 74 pixels and
                        ' also locks column 0.
                        Case 99
                            dgv.Rows(line).Height = 64
                            dgv.Item(1, line).Value = Nothing
                    End Select

                    ' Columns 5, 6 and 11 are set to empty strings. The game writer uses the same
                    ' column indexes, with hardware in column 7.
                    dgv.Item(2, line).Value = rakuItem.title
                    dgv.Item(3, line).Value = rakuItem.titleKana
                    dgv.Item(4, line).Value = rakuItem.makerCode
                    dgv.Item(5, line).Value = ""
                    dgv.Item(6, line).Value = ""
                    dgv.Item(7, line).Value = rakuItem.artistName
                    dgv.Item(8, line).Value = rakuItem.artistNameKana
                    dgv.Item(9, line).Value = rakuItem.label
                    dgv.Item(10, line).Value = rakuItem.jan
                    dgv.Item(11, line).Value = ""
                    dgv.Item(12, line).Value = rakuItem.itemCaption
                    ' The review count and average go in as strings. The price goes in as an
                    ' Integer so that the currency format on column 16 can apply to it.
                    dgv.Item(13, line).Value = rakuItem.reviewCount.ToString
                    dgv.Item(14, line).Value = rakuItem.reviewAverage.ToString
                    dgv.Item(15, line).Value = rakuItem.salesDate
                    dgv.Item(16, line).Value = rakuItem.itemPrice
                    ' discountRate is kept as the raw element text, so "20" is shown as "20%". A
                    ' missing element shows just "%".
                    dgv.Item(17, line).Value = rakuItem.discountRate & "%"
                    dgv.Item(18, line).Value = availabilityStr
                    dgv.Item(19, line).Value = postageFlagStr
                    dgv.Item(20, line).Value = limitedFlagStr
                    dgv.Item(21, line).Value = rakuItem.affiliateUrl
                    dgv.Item(22, line).Value = line + 1
                    dgv.Item(23, line).Value = rakuItem.smallImageUrl
                    dgv.Item(24, line).Value = rakuItem.largeImageUrl
                    line += 1
                Next
                ' Called only when every row was written without an exception.
                Form1.CheckShowRakuBooks()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "取得情報出力 例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[Rakuten Exp exError] : " & ex.Message)
            End Try
            ' Outside the Try, so the list is emptied even when writing failed. The next read then
            ' starts with an empty list.
            arrRakuDVDBDItem.Clear()
        End Sub
    End Class

    ''' <summary>
    ''' Parses the game search response into rakuGameItem values and writes them to the grid,
    ''' following the same read, write and clear sequence as the DVD class with its own shared list.
    ''' </summary>
    Public Class RakutenGameAnalyzeExp

        '楽天ゲーム情報構造体
        Public Structure rakuGameItem
            Public title As String
            Public titleKana As String
            Public label As String
            ''' <summary>
            ''' Replaces the DVD structure's artist fields. The grid writer puts it in column 7,
            ''' where the DVD writer puts artistName.
            ''' </summary>
            Public hardware As String
            Public jan As String
            Public makerCode As String
            Public itemCaption As String
            Public salesDate As String
            Public discountRate As String
            Public affiliateUrl As String
            Public smallImageUrl As String
            Public largeImageUrl As String
            Public itemPrice As Integer
            Public availability As Integer
            Public postageFlag As Integer
            Public limitedFlag As Integer
            Public reviewCount As Integer
            Public reviewAverage As Integer
        End Structure
        ''' <summary>
        ''' Filled by RakuGameReadXmlDoc and emptied at the end of RakuGameExpFDGV. Repeated reads
        ''' without a write accumulate here.
        ''' </summary>
        Public Shared arrRakuGameItem As New List(Of rakuGameItem)

        ''' <summary>
        ''' Same status handling and ByRef paging outputs as RakuDVDBDReadXmlDoc. It returns True
        ''' only when the status is none of the four error values and parsing completes without an
        ''' exception.
        ''' </summary>
        Public Shared Function RakuGameReadXmlDoc(ByVal RakuReqXml As String, ByRef cnt As Integer, ByRef pageNo As Integer, ByRef firstCnt As Integer, ByRef lastCnt As Integer, ByRef hitsCnt As Integer, ByRef pageCount As Integer) As Boolean
            Dim ret As Boolean = False

            Try
                Dim xmlDoc As XmlDocument
                Dim blockNode As XmlNodeList

                xmlDoc = New XmlDocument
                Dim readerSettings As New XmlReaderSettings
                readerSettings.DtdProcessing = DtdProcessing.Ignore
                Using reader As XmlReader = XmlReader.Create(RakuReqXml, readerSettings)
                    xmlDoc.Load(reader)
                End Using
                ' A response without Status or StatusMsg throws here, and the method returns False
                ' through the Catch.
                Dim ResultStatus As String = xmlDoc.GetElementsByTagName("Status").Item(0).InnerText
                Dim ResultStatusMsg As String = xmlDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
                If ResultStatus = "NotFound" Then
                    MessageBox.Show("ヒットしませんでした。" & ResultStatusMsg, "楽天 : 見つかりません", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.Trace("[楽天API NotFound] : " & ResultStatusMsg)
                ElseIf ResultStatus = "ServerError" Then
                    MessageBox.Show(ResultStatusMsg, "楽天ウェブサービスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API SvrErr] : " & ResultStatusMsg)
                ElseIf ResultStatus = "ClientError" Then
                    MessageBox.Show(ResultStatusMsg, "クライアントエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API ClientErr] : " & ResultStatusMsg)
                ElseIf ResultStatus = "Maintenance" Then
                    MessageBox.Show(ResultStatusMsg, "メンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API Maintenance] : " & ResultStatusMsg)
                Else
                    ' The game response is located by its own prefixed root name. If that root is
                    ' absent, Item(0) is Nothing and the Catch handles it.
                    blockNode = xmlDoc.GetElementsByTagName("booksGameSearch:BooksGameSearch").Item(0).ChildNodes
                    For Each node As XmlNode In blockNode
                        If node.Name = "count" Then
                            cnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "page" Then
                            pageNo = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "first" Then
                            firstCnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "last" Then
                            lastCnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "hits" Then
                            hitsCnt = CType(node.InnerText, Integer)
                        End If
                        If node.Name = "pageCount" Then
                            pageCount = CType(node.InnerText, Integer)
                            Exit For
                        End If
                    Next

                    ' Collects every element named Item at any depth, as in the DVD reader.
                    blockNode = xmlDoc.GetElementsByTagName("Item")
                    Dim ccnt As Integer = 0
                    For Each node As XmlNode In blockNode
                        Dim gameItem As New rakuGameItem
                        For Each element As XmlNode In node
                            If element.Name = "title" Then
                                gameItem.title = element.InnerText
                            End If
                            If element.Name = "titleKana" Then
                                gameItem.titleKana = element.InnerText
                            End If
                            If element.Name = "label" Then
                                gameItem.label = element.InnerText
                            End If
                            ' An Item without a hardware element leaves this field Nothing, which
                            ' shows as an empty cell in column 7.
                            If element.Name = "hardware" Then
                                gameItem.hardware = element.InnerText
                            End If
                            If element.Name = "jan" Then
                                gameItem.jan = element.InnerText
                            End If
                            If element.Name = "makerCode" Then
                                gameItem.makerCode = element.InnerText
                            End If
                            If element.Name = "itemCaption" Then
                                gameItem.itemCaption = element.InnerText
                            End If
                            If element.Name = "salesDate" Then
                                gameItem.salesDate = element.InnerText
                            End If
                            If element.Name = "itemPrice" Then
                                gameItem.itemPrice = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "discountRate" Then
                                gameItem.discountRate = element.InnerText
                            End If
                            If element.Name = "affiliateUrl" Then
                                gameItem.affiliateUrl = element.InnerText
                            End If
                            If element.Name = "smallImageUrl" Then
                                gameItem.smallImageUrl = element.InnerText
                            End If
                            If element.Name = "largeImageUrl" Then
                                gameItem.largeImageUrl = element.InnerText
                            End If
                            If element.Name = "availability" Then
                                gameItem.availability = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "postageFlag" Then
                                gameItem.postageFlag = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "limitedFlag" Then
                                gameItem.limitedFlag = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "reviewCount" Then
                                gameItem.reviewCount = CType(element.InnerText, Integer)
                            End If
                            If element.Name = "reviewAverage" Then
                                gameItem.reviewAverage = CType(element.InnerText, Integer)
                            End If
                        Next
                        ' Appended by value. Anything added before an exception stays in the list
                        ' until the next write clears it.
                        arrRakuGameItem.Add(gameItem)
                        ccnt += 1
                    Next
                    ret = True
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API exError] : " & ex.Message)
            End Try
            Return ret
        End Function

        ''' <summary>
        ''' Same row placement, image handling and column layout as RakuDVDBDExpFDGV. The
        ''' differences are hardware in column 7 and an empty string in column 8.
        ''' </summary>
        Public Shared Sub RakuGameExpFDGV(ByVal dgv As DataGridView, ByVal pageNo As Integer, ByVal firstCnt As Integer, ByVal lastCnt As Integer, ByVal cnt As Integer, ByVal pageCount As Integer, ByVal lpFlg As Boolean)
            Try
                Dim line As Integer
                If lpFlg Then
                    ' Continues after the last visible row, or starts at 0 when none is visible
                    ' because GetLastRow returns -1.
                    line = dgv.Rows.GetLastRow(DataGridViewElementStates.Visible) + 1
                Else
                    line = 0
                End If
                Dim limitedFlagStr As String = ""
                Dim availabilityStr As String = ""
                Dim postageFlagStr As String = ""
                Dim itemImg As System.Drawing.Image = Nothing
                Dim imgW As Integer = 74
                Dim imgH As Integer = 64
                ' Column 16 receives the Integer itemPrice so that the currency format can apply
                ' to it.
                dgv.Columns(16).DefaultCellStyle.Format = "c"
                For Each rakuItem As rakuGameItem In arrRakuGameItem
                    limitedFlagStr = "" : availabilityStr = "" : postageFlagStr = ""
                    Select Case rakuItem.availability
                        Case 1
                            availabilityStr = "在庫あり"
                        Case 2
                            availabilityStr = "取り寄せ"
                        Case 3
                            availabilityStr = "予約受付中"
                        Case 4
                            availabilityStr = "品切れ等購入不可"
                    End Select
                    Select Case rakuItem.postageFlag
                        Case 0
                            postageFlagStr = "別"
                        Case 1
                            postageFlagStr = "宅配送料無料"
                        Case 2
                            postageFlagStr = "送料無料(コンビニ送料含む)"
                    End Select
                    Select Case rakuItem.limitedFlag
                        Case 0
                            limitedFlagStr = "通常商品"
                        Case 1
                            limitedFlagStr = "限定商品"
                        Case 2
                            limitedFlagStr = "期間限定商品"
                        Case 3
                            limitedFlagStr = "予約限定商品"
                        Case 4
                            limitedFlagStr = "数量限定商品"
                    End Select

                    If lpFlg Then
                        dgv.Rows.Insert(line)
                    Else
                        dgv.Rows.Add()
                    End If
                    ' The same three return values are handled as in the DVD writer. Any other
                    ' value leaves the row height and image cell unchanged.
                    Select Case GetImgDataFromURL.GetWebImage(rakuItem.smallImageUrl, imgH, imgW, itemImg)
                        Case 0
                            If imgH = 1 Then
                                dgv.Rows(line).Height = 64
                            Else
                                dgv.Rows(line).Height = imgH
                            End If
                            If dgv.Columns(1).Width < imgW Then
                                dgv.Columns(1).Width = imgW
                            End If
                            dgv.Item(1, line).Value = itemImg
                        Case 1
                            dgv.Rows(line).Height = 74
                            dgv.Item(1, line).Value = Nothing
                            dgv.Item(0, line).ReadOnly = True
                        Case 99
                            dgv.Rows(line).Height = 64
                            dgv.Item(1, line).Value = Nothing
                    End Select

                    dgv.Item(2, line).Value = rakuItem.title
                    dgv.Item(3, line).Value = rakuItem.titleKana
                    dgv.Item(4, line).Value = rakuItem.makerCode
                    dgv.Item(5, line).Value = ""
                    dgv.Item(6, line).Value = ""
                    ' Column 7 holds the artist name in DVD rows, so a grid can mix both kinds of
                    ' rows in the same layout.
                    dgv.Item(7, line).Value = rakuItem.hardware
                    ' Cleared because the game structure has nothing for the column that holds the
                    ' artist reading in DVD rows.
                    dgv.Item(8, line).Value = ""
                    dgv.Item(9, line).Value = rakuItem.label
                    dgv.Item(10, line).Value = rakuItem.jan
                    dgv.Item(11, line).Value = ""
                    dgv.Item(12, line).Value = rakuItem.itemCaption
                    dgv.Item(13, line).Value = rakuItem.reviewCount.ToString
                    dgv.Item(14, line).Value = rakuItem.reviewAverage.ToString
                    dgv.Item(15, line).Value = rakuItem.salesDate
                    dgv.Item(16, line).Value = rakuItem.itemPrice
                    dgv.Item(17, line).Value = rakuItem.discountRate & "%"
                    dgv.Item(18, line).Value = availabilityStr
                    dgv.Item(19, line).Value = postageFlagStr
                    dgv.Item(20, line).Value = limitedFlagStr
                    dgv.Item(21, line).Value = rakuItem.affiliateUrl
                    ' One-based row number. For example, with three rows already visible, the
                    ' first new row gets 4.
                    dgv.Item(22, line).Value = line + 1
                    dgv.Item(23, line).Value = rakuItem.smallImageUrl
                    dgv.Item(24, line).Value = rakuItem.largeImageUrl
                    line += 1
                Next
                Form1.CheckShowRakuBooks()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "取得情報出力 例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[Rakuten Exp exError] : " & ex.Message)
            End Try
            ' Runs whether or not writing succeeded, so a failed write does not leave items to be
            ' written again by the next call.
            arrRakuGameItem.Clear()
        End Sub
    End Class

End Namespace
