' Reads an item ranking XML response from the Rakuten Web Service into a shared list of
' structures, then writes that list into a DataGridView and empties it. RakuRankingReadXmlDoc has
' to run first. It checks the Status element, and for the four error statuses it handles it shows
' a message and returns False. Otherwise it appends one rakuRankItem per Item element to
' arrRakuRankItem and puts the ranking title on a Form1 label. RakuRankingExpFDGV then walks the
' list in order, adds one grid row per entry and clears the list whether or not the export threw.
' Reading twice without an export in between appends both results.
Imports System.Windows.Forms    'MessageBox用
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System.Web
Namespace RakutenWebServiceAPI
Public Class RakutenRankingAnalyzeExp
    ''' <summary>
    ''' One ranking entry. Any field whose child element is absent from the Item keeps its default:
    ''' Nothing for strings and 0 for integers. A missing availability therefore reads as 0 and
    ''' later shows as ×.
    ''' </summary>
    Public Structure rakuRankItem
        Public title As String           ' タイトル
        Public itemCode As String        ' 商品コード
        Public link As String
        Public desc As String
        Public sImage As String
        Public mImage As String
        Public shopName As String        ' 店名
        Public shopCode As String        ' 店コード
        Public shopUrl As String         ' 店舗URL
        Public startTime As String       ' キャンペーン開始時間
        Public endTime As String         ' キャンペーン終了時間
        Public price As Integer
        Public availability As Integer   ' 商品在庫
        Public taxFlag As Integer        ' 消費税フラグ
        Public imageFlag As Integer
        Public postageFlag As Integer    ' 送料フラグ
        Public creditCardFlag As Integer     ' クレジットカード支払フラグ
        Public affiliateRate As Integer  ' アフィリエイト料
        Public reviewCount As Integer    ' レビュー件数
        Public reviewAverage As Integer  ' レビュー平均評価
    End Structure
    ''' <summary>
    ''' Filled by RakuRankingReadXmlDoc and emptied by RakuRankingExpFDGV. The order of the list is
    ''' the ranking order, and the export derives each row's rank number from it.
    ''' </summary>
    Public Shared arrRakuRankItem As New List(Of rakuRankItem)
    ''' <summary>
    ''' XmlDocument.Load takes RakuReqXml as a URL or path, so this call also fetches the response.
    ''' The result is True only if every step finishes. Any exception shows a message box, is traced
    ''' and leaves False. Entries added before an exception stay in the list.
    ''' </summary>
    Public Shared Function RakuRankingReadXmlDoc(ByVal RakuReqXml As String, ByVal xmlDoc As Xml.XmlDocument) As Boolean
        RakuRankingReadXmlDoc = False
        Try
            xmlDoc.Load(RakuReqXml)
            ' If there is no Status element, Item(0) gives Nothing and reading InnerText throws,
            ' which the Catch below handles.
            Dim RakuResStatus As String = xmlDoc.GetElementsByTagName("Status").Item(0).InnerText
            Dim RakuResStatusMessage As String = xmlDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
            ' Any other status text, such as a success status, falls through to parsing.
            If RakuResStatus = "NotFound" Then
                MessageBox.Show("ヒットしませんでした。" & RakuResStatusMessage, "楽天 : 見つかりません", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Form1.Trace("[楽天API NotFound] : " & RakuResStatusMessage)
                Exit Function
            ElseIf RakuResStatus = "ServerError" Then
                MessageBox.Show(RakuResStatusMessage, "楽天ウェブサービスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API SvrErr] : " & RakuResStatusMessage)
                Exit Function
            ElseIf RakuResStatus = "ClientError" Then
                MessageBox.Show(RakuResStatusMessage, "クライアントエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API ClientErr] : " & RakuResStatusMessage)
                Exit Function
            ElseIf RakuResStatus = "Maintenance" Then
                MessageBox.Show(RakuResStatusMessage, "メンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API Maintenance] : " & RakuResStatusMessage)
                Exit Function
            End If

            Dim rankingNode As Xml.XmlNode
            Dim rankingChildNodes As Xml.XmlNodeList
            ' GetElementsByTagName matches the qualified name, so the response must use exactly
            ' this prefix. If no such element is found, ChildNodes throws into the Catch.
            rankingNode = xmlDoc.GetElementsByTagName("itemRanking:ItemRanking").Item(0)
            rankingChildNodes = rankingNode.ChildNodes

            Dim headerNode, fieldNode As XmlNode
            Dim strRakuRankingTitle As String = ""

            ' The title is assigned and the date is appended to it. If lastBuildDate came before
            ' title, the title would overwrite the date. Date.Parse follows the current culture
            ' and throws into the Catch on text it cannot read.
            For Each headerNode In rankingChildNodes
                If headerNode.Name = "title" Then
                    strRakuRankingTitle = headerNode.InnerText
                End If
                If headerNode.Name = "lastBuildDate" Then
                    strRakuRankingTitle = strRakuRankingTitle & " 更新日付:" & Date.Parse(headerNode.InnerText)
                End If
            Next

            ' Matches Item elements at any depth, in document order, so list order follows the
            ' order of the response.
            Dim selectionNodes As XmlNodeList = xmlDoc.GetElementsByTagName("Item")
            For Each selectionNode As XmlNode In selectionNodes
                Dim selection As New rakuRankItem
                ' Each child is tested against every name. If a name repeats, the last occurrence
                ' wins.
                For Each fieldNode In selectionNode
                    If fieldNode.Name = "itemName" Then
                        selection.title = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "itemCode" Then
                        selection.itemCode = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "affiliateUrl" Then
                        selection.link = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "itemPrice" Then
                        ' CInt throws on empty or non-numeric text, which abandons the rest of the
                        ' read.
                        selection.price = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "itemCaption" Then
                        selection.desc = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "imageFlag" Then
                        selection.imageFlag = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "smallImageUrl" Then
                        selection.sImage = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "mediumImageUrl" Then
                        selection.mImage = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "availability" Then
                        selection.availability = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "taxFlag" Then
                        selection.taxFlag = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "postageFlag" Then
                        selection.postageFlag = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "creditCardFlag" Then
                        selection.creditCardFlag = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "affiliateRate" Then
                        selection.affiliateRate = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "startTime" Then
                        selection.startTime = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "endTime" Then
                        selection.endTime = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "reviewCount" Then
                        selection.reviewCount = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "reviewAverage" Then
                        ' CInt rounds to the nearest integer with halves going to even, so "4.6"
                        ' becomes 5 and "4.5" becomes 4.
                        selection.reviewAverage = CInt(fieldNode.InnerText)
                    End If
                    If fieldNode.Name = "shopName" Then ' 店名 
                        selection.shopName = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "shopCode" Then ' 店コード
                        selection.shopCode = fieldNode.InnerText
                    End If
                    If fieldNode.Name = "shopUrl" Then ' 店舗URL
                        selection.shopUrl = fieldNode.InnerText
                    End If
                Next
                arrRakuRankItem.Add(selection)
            Next
            ' The label is set only after every Item has been parsed.
            Form1.lblRRankingStatus.Text = strRakuRankingTitle
            RakuRankingReadXmlDoc = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天API exError] : " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' dgv is late bound, so columns 0 to 20 must already exist. Rows are addressed from index 0,
    ''' so the grid is expected to be empty when this is called. The return value is always Nothing.
    ''' </summary>
    Public Shared Function RakuRankingExpFDGV(ByVal dgv)
        ' This is set back to 0 for each row, so that a row with imageFlag 0 is not judged by the
        ' previous row's result in the checks further down. strTax, strPostage and
        ' strAvailability keep earlier values when a flag is neither 0 nor 1.
        Dim imageReturn As Byte = 0
        Try

            Dim _rowCounter As Integer = 0

            Dim strTax As String = ""
            Dim strAvailability As String = ""
            Dim strPostage As String = ""

            Dim dgvImage As Image = Nothing
            Dim dgvImageH As Integer = 84
            Dim dgvImageW As Integer = 74

            Dim _startTime As String = ""
            Dim _endTime As String = ""

            ' The currency format applies to the numeric price. The empty string written for an
            ' invalid item is shown as it is.
            dgv.Columns(7).DefaultCellStyle.Format = "c"

            ' The rank comes from the position in the list. The third entry shows "3位" in column 0
            ' and the number 3 in column 12.
            For Each rItem As rakuRankItem In arrRakuRankItem
                imageReturn = 0
                If rItem.taxFlag = 0 Then
                    strTax = "込"
                ElseIf rItem.taxFlag = 1 Then
                    strTax = "抜"
                End If

                If rItem.postageFlag = 0 Then
                    strPostage = "込"
                ElseIf rItem.postageFlag = 1 Then
                    strPostage = "別"
                End If

                If rItem.availability = 0 Then
                    strAvailability = "×"
                ElseIf rItem.availability = 1 Then
                    strAvailability = "○"
                End If

                dgv.Rows.Add()
                dgv.Item(0, _rowCounter).Value = (_rowCounter + 1).ToString() & "位" ' 順位
                If rItem.imageFlag = 1 Then
                    ' dgvImageH, dgvImageW and dgvImage are declared once outside the loop.
                    ' Whatever they hold after one row's call is what the next row's call
                    ' receives. The return code picks the branch below: 0 uses the image, while 1
                    ' and 99 leave the cell empty at the default height.
                    imageReturn = GetImgDataFromURL.GetWebImage(rItem.sImage, dgvImageH, dgvImageW, dgvImage)
                    If imageReturn = 0 Then
                        ' A height of 1 falls back to the default row height of 84.
                        If dgvImageH = 1 Then
                            dgv.Rows.Item(_rowCounter).Height = 84
                        Else
                            dgv.Rows.Item(_rowCounter).Height = dgvImageH
                        End If
                        ' Column 1 only ever widens, so it ends as wide as the widest image seen.
                        If dgv.Columns.Item(1).Width < dgvImageW Then
                            dgv.Columns.Item(1).Width = dgvImageW
                        End If
                        dgv.Item(1, _rowCounter).Value = dgvImage
                    ElseIf imageReturn = 1 Then
                        dgv.Rows.Item(_rowCounter).Height = 84
                        dgv.Item(1, _rowCounter).Value = Nothing
                    ElseIf imageReturn = 99 Then
                        dgv.Rows.Item(_rowCounter).Height = 84
                        dgv.Item(1, _rowCounter).Value = Nothing
                    End If
                ElseIf rItem.imageFlag = 0 Then
                    dgv.Rows.Item(_rowCounter).Height = 84
                End If

                ' Only return code 1 marks the entry as invalid, replacing title, description,
                ' price and stock with placeholders. Return code 99, imageFlag 0 and a successful
                ' image all keep the item's own data.
                If imageReturn = 1 Then
                    dgv.Item(2, _rowCounter).Value = "無効なアイテム"
                Else
                    dgv.Item(2, _rowCounter).Value = rItem.title
                End If
                dgv.Item(3, _rowCounter).Value = rItem.itemCode
                If imageReturn = 1 Then
                    dgv.Item(4, _rowCounter).Value = "商品ページが存在しません。"
                Else
                    dgv.Item(4, _rowCounter).Value = rItem.desc
                End If
                dgv.Item(5, _rowCounter).Value = rItem.reviewAverage.ToString
                dgv.Item(6, _rowCounter).Value = rItem.reviewCount.ToString
                If imageReturn = 1 Then
                    dgv.Item(7, _rowCounter).Value = ""
                Else
                    dgv.Item(7, _rowCounter).Value = rItem.price
                End If
                ' Tax and postage come from the variables set above. For a flag outside 0 and 1
                ' they repeat the previous row's text, or stay empty on the first row.
                dgv.Item(8, _rowCounter).Value = strTax
                dgv.Item(9, _rowCounter).Value = strPostage
                If imageReturn = 1 Then
                    dgv.Item(10, _rowCounter).Value = "-"
                Else
                    dgv.Item(10, _rowCounter).Value = strAvailability      ' 在庫
                End If
                dgv.Item(11, _rowCounter).Value = rItem.link
                dgv.Item(12, _rowCounter).Value = _rowCounter + 1 ' 順位
                dgv.Item(13, _rowCounter).Value = rItem.shopName
                dgv.Item(14, _rowCounter).Value = rItem.shopCode
                dgv.Item(15, _rowCounter).Value = rItem.shopUrl
                dgv.Item(16, _rowCounter).Value = rItem.creditCardFlag
                dgv.Item(17, _rowCounter).Value = rItem.sImage
                dgv.Item(18, _rowCounter).Value = rItem.mImage
                ' VB string equality treats Nothing as "". An entry with neither a startTime nor
                ' an endTime element also shows なし. And evaluates both sides, with no
                ' short-circuit.
                If rItem.startTime = "" And rItem.endTime = "" Then
                    dgv.Item(19, _rowCounter).value = "なし"
                Else
                    ' Mid from the sixth character drops a leading four-digit year and its dash, so
                    ' yyyy-MM-dd... becomes MM/dd.... A time that is missing or shorter, as when only
                    ' one of the two is given, shows as nothing.
                    _startTime = Replace(Mid(rItem.startTime, 6), "-", "/")
                    _endTime = Replace(Mid(rItem.endTime, 6), "-", "/")
                    ' The two times go on separate lines within one cell, joined by the wave dash.
                    dgv.Item(19, _rowCounter).value = _startTime & vbCrLf & "～" & _endTime
                End If

                ' Column 20 keeps the raw availability number, while column 10 shows the symbol.
                dgv.item(20, _rowCounter).value = rItem.availability

                _rowCounter = _rowCounter + 1

            Next
            ' Runs only when every row was written without an exception.
            Form1.CheckShowRRanking()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "取得情報出力 例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[Rakuten Exp exError] : " & ex.Message)
        End Try
        ' This sits outside the Try, so the list is emptied even after a failed export. Another
        ' export without a new read adds no rows.
        arrRakuRankItem.Clear()
        Return Nothing
    End Function


End Class
End Namespace
