Option Strict On
Namespace RakutenWebServiceAPI
''' <summary>
''' Parses a market item search (ItemSearch) response into a shared list, then writes that list
''' into dgvAffiliList's 22 columns. RakuItemReadXmlDoc fills the list and RakuItemExpFDGV empties
''' it, so each read should be followed by one output call.
''' </summary>
Public Class RakutenItemAnalyzeExp

    Public Structure rakuItem
        Dim itemName As String
        Dim catchcopy As String
        Dim itemCode As String
        Dim itemCaption As String          '商品説明文
        Dim itemUrl As String
        Dim affiliateUrl As String
        Dim smallImageUrl As String
        Dim mediumImageUrl As String
        Dim startTime As String            'タイムセール開始
        Dim endTime As String              'タイムセール終了
        Dim shopName As String
        Dim shopCode As String
        Dim shopUrl As String
        Dim genreId As String

        Dim itemPrice As Integer           '値段
        Dim imageFlag As Integer
        Dim availability As Integer        '販売可能フラグ
        Dim taxFlag As Integer             '0 = 税込, 1 = 税別
        Dim postageFlag As Integer         '0 = 送料込, 1 = 送料別
        Dim creditCardFlag As Integer
        Dim shopOfTheYearFlag As Integer
        Dim affiliateRate As Double
        Dim reviewCount As Integer         'レビュー数
        Dim reviewAverage As Integer       'レビュー平均点(四捨五入)
    End Structure

    ''' <summary>
    ''' Shared across calls. Items build up here until RakuItemExpFDGV clears the list.
    ''' </summary>
    Public Shared arrRakuItem As New List(Of rakuItem)

    ''' <summary>
    ''' Returns True only when the status is not one of the handled errors and every item parses. A
    ''' ByRef counter keeps its incoming value when its element is missing.
    ''' </summary>
    Public Shared Function RakuItemReadXmlDoc(ByVal RakuReqXml As String, ByRef cnt As Integer, ByRef pageNo As Integer, _
                                        ByRef firstCnt As Integer, ByRef lastCnt As Integer, ByRef hitsCnt As Integer, _
                                        ByRef pageCount As Integer) As Boolean
        Try
            Dim ResultXMLDoc As New Xml.XmlDocument()
            ' With no resolver, DTDs and external entities referenced by the response are not
            ' fetched.
            ResultXMLDoc.XmlResolver = Nothing
            ResultXMLDoc.Load(RakuReqXml)

            ' A missing Status or StatusMsg throws here, and the Catch reports it.
            Dim Status As String = ResultXMLDoc.GetElementsByTagName("Status").Item(0).InnerText
            Dim StatusMsg As String = ResultXMLDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
            Select Case Status
                Case "NotFound"
                    MessageBox.Show("ヒットしませんでした。" & StatusMsg, "楽天 : 見つかりません", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.Trace("[楽天API NotFound] : " & StatusMsg)
                    Return False
                Case "ServerError"
                    MessageBox.Show(StatusMsg, "楽天ウェブサービスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API SvrErr] : " & StatusMsg)
                    Return False
                Case "ClientError"
                    MessageBox.Show(StatusMsg, "クライアントエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API ClientErr] : " & StatusMsg)
                    Return False
                Case "Maintenance"
                    MessageBox.Show(StatusMsg, "メンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API Maintenance] : " & StatusMsg)
                    Return False
            End Select

            '件数確認
            Dim pNode As Xml.XmlNode = ResultXMLDoc.GetElementsByTagName("itemSearch:ItemSearch").Item(0)
            ' The counters come before Items; the loop stops at pageCount.
            For Each cNode As Xml.XmlNode In pNode.ChildNodes
                If cNode.Name = "count" Then cnt = CInt(cNode.InnerText) '検索ヒット件数
                If cNode.Name = "page" Then pageNo = CInt(cNode.InnerText) '現在のページ
                If cNode.Name = "first" Then firstCnt = CInt(cNode.InnerText) 'この結果ページの先頭
                If cNode.Name = "last" Then lastCnt = CInt(cNode.InnerText) 'この結果ページの末端
                If cNode.Name = "hits" Then hitsCnt = CInt(cNode.InnerText) 'この結果ページの件数
                If cNode.Name = "pageCount" Then
                    pageCount = CInt(cNode.InnerText) '結果ページ数
                    Exit For
                End If
            Next

            ' Every element named Item in the document is one result, in document order.
            For Each item As Xml.XmlNode In ResultXMLDoc.GetElementsByTagName("Item")
                Dim cItem As New rakuItem
                ' Unknown field names are ignored. A missing field leaves Nothing for strings and
                ' 0 for numbers. Numbers are read with Val, which ignores the current culture.
                For Each field As Xml.XmlNode In item.ChildNodes
                    Dim text As String = field.InnerText
                    Select Case field.Name
                        Case "itemName" : cItem.itemName = text
                        Case "catchcopy" : cItem.catchcopy = text
                        Case "itemCode" : cItem.itemCode = text
                        Case "itemPrice" : cItem.itemPrice = CInt(Val(text))
                        Case "itemCaption" : cItem.itemCaption = text
                        Case "itemUrl" : cItem.itemUrl = text
                        Case "affiliateUrl" : cItem.affiliateUrl = text
                        Case "imageFlag" : cItem.imageFlag = CInt(Val(text))
                        Case "smallImageUrl" : cItem.smallImageUrl = text
                        Case "mediumImageUrl" : cItem.mediumImageUrl = text
                        Case "availability" : cItem.availability = CInt(Val(text))
                        Case "taxFlag" : cItem.taxFlag = CInt(Val(text))
                        Case "postageFlag" : cItem.postageFlag = CInt(Val(text))
                        Case "creditCardFlag" : cItem.creditCardFlag = CInt(Val(text))
                        Case "shopOfTheYearFlag" : cItem.shopOfTheYearFlag = CInt(Val(text))
                        Case "affiliateRate" : cItem.affiliateRate = Val(text)
                        Case "startTime" : cItem.startTime = text
                        Case "endTime" : cItem.endTime = text
                        Case "reviewCount" : cItem.reviewCount = CInt(Val(text))
                        Case "reviewAverage" : cItem.reviewAverage = CInt(Math.Round(Val(text), MidpointRounding.AwayFromZero))
                        Case "shopName" : cItem.shopName = text
                        Case "shopCode" : cItem.shopCode = text
                        Case "shopUrl" : cItem.shopUrl = text
                        Case "genreId" : cItem.genreId = text
                    End Select
                Next
                arrRakuItem.Add(cItem)
            Next
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天API exError] : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends the read items after the grid's existing rows, so the passes of a 40 to 100 item
    ''' search follow each other. Column 12 holds the one-based row number.
    ''' </summary>
    Public Shared Sub RakuItemExpFDGV(ByVal dgv As DataGridView)
        Try
            dgv.Columns(7).DefaultCellStyle.Format = "c"
            For Each item As rakuItem In arrRakuItem
                Dim rowIdx As Integer = dgv.Rows.Add()

                ' GetWebImage shrinks the frame it is given to the image's size, so each item
                ' starts from the full frame.
                Dim imgH As Integer = 64
                Dim imgW As Integer = 74
                Dim targetImg As System.Drawing.Image = Nothing
                Dim getImgFlg As Byte = 1
                If item.imageFlag = 1 Then getImgFlg = GetImgDataFromURL.GetWebImage(item.smallImageUrl, imgH, imgW, targetImg)
                If getImgFlg = 0 Then
                    dgv.Rows(rowIdx).Height = Math.Max(imgH, 64)
                    ' The image column only widens to fit the largest thumbnail.
                    If dgv.Columns(1).Width < imgW Then dgv.Columns(1).Width = imgW
                    dgv.Item(1, rowIdx).Value = targetImg
                Else
                    ' 1 = no image, 99 = download failed
                    dgv.Rows(rowIdx).Height = 64
                    dgv.Item(1, rowIdx).Value = Nothing
                End If

                dgv.Item(2, rowIdx).Value = item.itemName
                dgv.Item(3, rowIdx).Value = item.itemCode
                dgv.Item(4, rowIdx).Value = item.itemCaption
                dgv.Item(5, rowIdx).Value = item.reviewAverage.ToString()
                dgv.Item(6, rowIdx).Value = item.reviewCount.ToString()
                dgv.Item(7, rowIdx).Value = item.itemPrice
                dgv.Item(8, rowIdx).Value = If(item.taxFlag = 0, "込", "抜")
                dgv.Item(9, rowIdx).Value = If(item.postageFlag = 0, "込", "別")
                dgv.Item(10, rowIdx).Value = If(item.availability = 1, "○", "×")
                dgv.Item(11, rowIdx).Value = item.affiliateUrl
                dgv.Item(12, rowIdx).Value = rowIdx + 1
                dgv.Item(13, rowIdx).Value = If(item.startTime, "")
                dgv.Item(14, rowIdx).Value = If(item.endTime, "")
                dgv.Item(15, rowIdx).Value = item.shopName
                dgv.Item(16, rowIdx).Value = item.shopCode
                dgv.Item(17, rowIdx).Value = item.shopUrl
                ' The raw flags stay numeric: the detail view and the filter compare them with 1.
                dgv.Item(18, rowIdx).Value = item.creditCardFlag
                dgv.Item(19, rowIdx).Value = item.smallImageUrl
                dgv.Item(20, rowIdx).Value = item.mediumImageUrl
                dgv.Item(21, rowIdx).Value = item.availability
            Next
            Form1.CheckShowRakuten()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "取得情報出力 例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[Rakuten Exp exError] : " & ex.Message)
        End Try
        ' Runs even after an exception, so the list is always empty before the next read.
        arrRakuItem.Clear()
    End Sub
End Class
End Namespace
