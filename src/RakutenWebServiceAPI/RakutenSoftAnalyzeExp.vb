' Reads a Rakuten web service software-search XML response into a shared list of item records,
' then writes those records into a DataGridView as rows. RakuSoftReadXmlDoc loads the response and
' stops after a message box on a NotFound, ServerError, ClientError or Maintenance status.
' Otherwise it returns the paging counters through its ByRef arguments and appends one
' rakuSoftItem per Item element to arrRakuSoftItem. RakuSoftExpFDGV then walks that list, turns
' the numeric codes into Japanese labels and fetches each thumbnail. It fills the grid columns
' either by appending rows or by inserting them after the last visible row. The calls must come in
' that order, because the grid method clears the shared list when it finishes.
Option Explicit On
Imports System.Xml

Namespace RakutenWebServiceAPI

Public Class RakutenSoftAnalyzeExp

    ''' <summary>
    ''' Holds one Item element's fields; the Integer fields are converted from element text on
    ''' assignment, and a field whose element is absent stays Nothing or 0.
    ''' </summary>
    Public Structure rakuSoftItem
        Dim title As String             ' 商品名
        Dim titleKana As String         ' 商品名(カナ)
        Dim label As String             ' レーベル
        Dim os As String                ' OS
        Dim jan As String               ' JANコード
        Dim makerCode As String
        Dim itemCaption As String       ' 商品説明
        Dim salesDate As String         ' 発売日
        Dim discountRate As String      ' 割引率
        Dim affiliateUrl As String      ' アフィリエイトURL
        Dim smallImageUrl As String     ' 小さい画像
        Dim largeImageUrl As String     ' 大きい画像
        Dim itemPrice As Integer        ' 価格
        Dim availability As Integer     ' 商品の在庫状態 1:在庫あり 2:取り寄せ 3:予約受付中 4:品切れ等購入不可
        Dim postageFlag As Integer      ' 0:送料別 1:送料無料 2:送料無料(コンビニ送料込み)
        Dim limitedFlag As Integer      ' 0:通常商品 1:限定商品 2:期間限定商品 3:予約限定商品 4:数量限定商品
        Dim reviewCount As Integer      ' レビュー件数 楽天内のレビュー件数
        Dim reviewAverage As Integer    ' レビュー平均 商品の最新の評価平均
    End Structure

    ''' <summary>
    ''' Shared between both methods: RakuSoftReadXmlDoc fills it, and RakuSoftExpFDGV reads it and
    ''' then clears it, so it is empty again after each display pass.
    ''' </summary>
    Public Shared arrRakuSoftItem As New List(Of rakuSoftItem)

    ''' <summary>
    ''' Returns True only when the whole response was read; a listed error status, a missing element
    ''' or non-numeric text leaves it False, and the ByRef counters keep whatever values they were
    ''' given before the failure.
    ''' </summary>
    Public Shared Function RakuSoftReadXmlDoc(ByVal RakuReqXml As String, ByRef cnt As Integer, ByRef pageNo As Integer, _
    ByRef firstCnt As Integer, ByRef lastCnt As Integer, ByRef hitsCnt As Integer, ByRef pageCount As Integer) As Boolean

        Dim bRet As Boolean = False
        Dim xmldom As Xml.XmlDocument       ' XMLドキュメント
        Dim SrchNode As Xml.XmlNode         ' XML検索結果一覧
        Dim ChildNode As Xml.XmlNodeList    ' XML検索結果の子
        Dim ItemNodes As Xml.XmlNodeList    ' XML検索結果の商品一覧
        Dim RtnStatus As String             ' XML返り値のステータスコード
        Dim RtnMsg As String                ' XML返り値のステータスメッセージ

        Try
            xmldom = New Xml.XmlDocument
            ' With no resolver, Load does not fetch external DTDs or entities that the document
            ' refers to.
            xmldom.XmlResolver = Nothing
            ' The argument is a URI or file path, not XML text, so Load both fetches and parses
            ' the response here.
            xmldom.Load(RakuReqXml)

            ' エラーチェック
            RtnStatus = xmldom.GetElementsByTagName("Status").Item(0).InnerText
            ' If the Status or StatusMsg element is absent, Item(0) is Nothing and reading
            ' InnerText throws, which goes to the Catch and returns False.
            RtnMsg = xmldom.GetElementsByTagName("StatusMsg").Item(0).InnerText

            ' Each listed status shows a box, writes a trace and leaves with bRet still False; any
            ' other status text falls through to parsing.
            If RtnStatus = "NotFound" Then '返り値がNotFoundの場合は、下記を実行
                MessageBox.Show("ヒットしませんでした。" & RtnMsg, "楽天 : 見つかりません", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Form1.Trace("[楽天API NotFound] : " & RtnMsg)
                Exit Try
            ElseIf RtnStatus = "ServerError" Then ' 返り地がサーバーエラーの場合は、下記を実行
                MessageBox.Show(RtnMsg, "楽天ウェブサービスエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API SvrErr] : " & RtnMsg)
                Exit Try
            ElseIf RtnStatus = "ClientError" Then ' 返り地がクライアントエラーの場合は、下記を実行
                MessageBox.Show(RtnMsg, "クライアントエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API ClientErr] : " & RtnMsg)
                Exit Try
            ElseIf RtnStatus = "Maintenance" Then ' 返り地がメンテナンスの場合は、下記を実行
                MessageBox.Show(RtnMsg, "メンテナンス中", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[楽天API Maintenance] : " & RtnMsg)
                Exit Try
            End If

            ' XMLのBooksSoftwareSearchに合致するNode  
            SrchNode = xmldom.GetElementsByTagName("booksSoftwareSearch:BooksSoftwareSearch").Item(0)
            ' If the search element is missing, SrchNode is Nothing and this line throws into the
            ' Catch.
            ChildNode = SrchNode.ChildNodes

            ' Each counter's text is converted implicitly to Integer; non-numeric text throws and
            ' abandons the whole parse.
            For Each xmlNodeChild As XmlNode In ChildNode
                If xmlNodeChild.Name = "count" Then
                    cnt = xmlNodeChild.InnerText
                End If
                If xmlNodeChild.Name = "page" Then
                    pageNo = xmlNodeChild.InnerText
                End If
                If xmlNodeChild.Name = "first" Then
                    firstCnt = xmlNodeChild.InnerText
                End If
                If xmlNodeChild.Name = "last" Then
                    lastCnt = xmlNodeChild.InnerText
                End If
                If xmlNodeChild.Name = "hits" Then
                    hitsCnt = xmlNodeChild.InnerText
                End If
                If xmlNodeChild.Name = "pageCount" Then
                    pageCount = xmlNodeChild.InnerText
                    ' The loop stops at pageCount, so any other counter that appears after it in
                    ' the response is left unset.
                    Exit For
                End If
            Next

            ' XMLのItemに合致するNode(itemInfo)
            ItemNodes = xmldom.GetElementsByTagName("Item")
            Dim Rakucnt As Integer = 0
            ' GetElementsByTagName matches Item elements at any depth, in document order, so the
            ' list follows the response order.
            For Each xmlNodeItem As XmlNode In ItemNodes
                ' Resetting to Nothing for each item gives empty and zero defaults, so a field
                ' missing from one item never carries over the previous item's value.
                Dim Inf_rakuSoftItem As rakuSoftItem = Nothing '情報用
                ' Child elements whose names match none of the checks below are ignored.
                For Each xmlNodeInfo As XmlNode In xmlNodeItem
                    ' 孫要素名を取得する
                    If xmlNodeInfo.Name = "title" Then
                        Inf_rakuSoftItem.title = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "titleKana" Then
                        Inf_rakuSoftItem.titleKana = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "label" Then
                        Inf_rakuSoftItem.label = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "os" Then
                        Inf_rakuSoftItem.os = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "jan" Then
                        Inf_rakuSoftItem.jan = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "makerCode" Then
                        Inf_rakuSoftItem.makerCode = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "itemCaption" Then
                        Inf_rakuSoftItem.itemCaption = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "salesDate" Then
                        Inf_rakuSoftItem.salesDate = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "itemPrice" Then
                        ' Price, availability, postage, limited flag and review fields are
                        ' Integer, so their text must be numeric or the parse fails.
                        Inf_rakuSoftItem.itemPrice = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "discountRate" Then
                        Inf_rakuSoftItem.discountRate = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "affiliateUrl" Then
                        Inf_rakuSoftItem.affiliateUrl = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "smallImageUrl" Then
                        Inf_rakuSoftItem.smallImageUrl = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "largeImageUrl" Then
                        Inf_rakuSoftItem.largeImageUrl = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "availability" Then
                        Inf_rakuSoftItem.availability = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "postageFlag" Then
                        Inf_rakuSoftItem.postageFlag = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "limitedFlag" Then
                        Inf_rakuSoftItem.limitedFlag = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "reviewCount" Then
                        Inf_rakuSoftItem.reviewCount = xmlNodeInfo.InnerText
                    End If
                    If xmlNodeInfo.Name = "reviewAverage" Then
                        ' reviewAverage is an Integer, so a fractional average in the text is
                        ' rounded on assignment.
                        Inf_rakuSoftItem.reviewAverage = xmlNodeInfo.InnerText
                    End If
                Next
                ' Items already appended stay in the shared list if a later item throws, even
                ' though the function then returns False.
                arrRakuSoftItem.Add(Inf_rakuSoftItem)
                Rakucnt += 1
            Next
            bRet = True
        Catch Ex As Exception

            ' Conversion errors, missing nodes and load failures all end here, with bRet still
            ' False.
            MessageBox.Show(Ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天API exError] : " & Ex.Message)
            Exit Try
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' [楽天] dataGridViewに追加処理
    ''' </summary>
    ''' <remarks>検索情報を出力する</remarks>
    Public Shared Sub RakuSoftExpFDGV(ByVal dgv As DataGridView, ByVal pageNo As Integer, ByVal firstCnt As Integer, _
                                       ByVal lastCnt As Integer, ByVal cnt As Integer, ByVal pageCount As Integer, ByVal lpFlg As Boolean)

        ' For later pages, rows start after the last visible row: with 30 visible rows (last index
        ' 29), the first new item goes to row 30 and column 22 shows 31; GetLastRow gives -1 on an
        ' empty grid, so the start is 0.
        Dim iBaseTake As Integer     'ループ開始位置

        Try
            If lpFlg = True Then      '2ページ目以降の場合
                iBaseTake = dgv.Rows.GetLastRow(DataGridViewElementStates.Visible) + 1
            Else
                ' The Add branch writes to rows 0, 1, 2 and so on by index, so it relies on the
                ' grid starting empty.
                iBaseTake = 0
            End If

            ' Emptied again for each item below, so an availability, postage or limited code with
            ' no matching Case shows "" rather than the previous item's text.
            Dim sStatus As String = ""
            Dim sPost As String = ""
            Dim sLimit As String = ""
            Dim CoverImg As Image = Nothing

            Dim imgH As Integer = 64        'イメージ高 初期64
            Dim imgW As Integer = 74        'イメージ幅
            ' Column 16 receives the Integer price, which the "c" format shows as currency in the
            ' current culture.
            dgv.Columns.Item(16).DefaultCellStyle.Format = "c"
            For Each Inf_rakuSoftItem As rakuSoftItem In arrRakuSoftItem
                sStatus = "" : sPost = "" : sLimit = ""
                ' An item with no availability element has 0, which matches no Case, so its status
                ' cell stays empty; a missing postageFlag or limitedFlag is also 0 and shows 別 or
                ' 通常商品.
                Select Case Inf_rakuSoftItem.availability
                    Case 1
                        sStatus = "在庫あり"
                    Case 2
                        sStatus = "取り寄せ"
                    Case 3
                        sStatus = "予約受付中"
                    Case 4
                        sStatus = "品切れ等購入不可"
                End Select

                Select Case Inf_rakuSoftItem.postageFlag
                    Case 0
                        sPost = "別"
                    Case 1
                        sPost = "宅配送料無料"
                    Case 2
                        sPost = "送料無料(コンビニ送料含む)"
                End Select

                Select Case Inf_rakuSoftItem.limitedFlag
                    Case 0
                        sLimit = "通常商品"
                    Case 1
                        sLimit = "限定商品"
                    Case 2
                        sLimit = "期間限定商品"
                    Case 3
                        sLimit = "予約限定商品"
                    Case 4
                        sLimit = "数量限定商品"
                End Select

                If lpFlg = True Then
                    ' Insert places the new row at iBaseTake and shifts any rows below it down by
                    ' one.
                    dgv.Rows.Insert(iBaseTake)
                Else
                    dgv.Rows.Add()
                End If

                ' Return codes 0, 1 and 99 each set the row height and image cell; any other value
                ' leaves both unchanged.
                Select Case GetImgDataFromURL.GetWebImage(Inf_rakuSoftItem.smallImageUrl, imgH, imgW, CoverImg)
                    Case 0
                        ' A height of 1 falls back to a 64-pixel row.
                        If imgH = 1 Then
                            dgv.Rows.Item(iBaseTake).Height = 64
                        Else
                            dgv.Rows.Item(iBaseTake).Height = imgH
                        End If
                        ' The image column only widens, so it ends up as wide as the largest imgW
                        ' seen.
                        If dgv.Columns.Item(1).Width < imgW Then
                            dgv.Columns.Item(1).Width = imgW
                        End If
                        dgv.Item(1, iBaseTake).Value = CoverImg
                    Case 1
                        dgv.Rows.Item(iBaseTake).Height = 74
                        dgv.Item(1, iBaseTake).Value = Nothing
                        dgv.Item(0, iBaseTake).ReadOnly = True
                    Case 99
                        dgv.Rows.Item(iBaseTake).Height = 64
                        dgv.Item(1, iBaseTake).Value = Nothing
                End Select

                dgv.Item(2, iBaseTake).Value = Inf_rakuSoftItem.title
                dgv.Item(3, iBaseTake).Value = Inf_rakuSoftItem.titleKana
                dgv.Item(4, iBaseTake).Value = Inf_rakuSoftItem.makerCode
                ' Columns 5, 6, 8 and 11 are blanked because rakuSoftItem has no field for them.
                dgv.Item(5, iBaseTake).Value = ""
                dgv.Item(6, iBaseTake).Value = ""
                dgv.Item(7, iBaseTake).Value = Inf_rakuSoftItem.os
                dgv.Item(8, iBaseTake).Value = ""
                dgv.Item(9, iBaseTake).Value = Inf_rakuSoftItem.label
                dgv.Item(10, iBaseTake).Value = Inf_rakuSoftItem.jan
                dgv.Item(11, iBaseTake).Value = ""
                dgv.Item(12, iBaseTake).Value = Inf_rakuSoftItem.itemCaption
                dgv.Item(13, iBaseTake).Value = Inf_rakuSoftItem.reviewCount.ToString
                dgv.Item(14, iBaseTake).Value = Inf_rakuSoftItem.reviewAverage.ToString
                dgv.Item(15, iBaseTake).Value = Inf_rakuSoftItem.salesDate
                dgv.Item(16, iBaseTake).Value = Inf_rakuSoftItem.itemPrice
                ' A missing discountRate is Nothing, so the cell shows just "%".
                dgv.Item(17, iBaseTake).Value = Inf_rakuSoftItem.discountRate & "%"
                dgv.Item(18, iBaseTake).Value = sStatus
                dgv.Item(19, iBaseTake).Value = sPost
                dgv.Item(20, iBaseTake).Value = sLimit
                dgv.Item(21, iBaseTake).Value = Inf_rakuSoftItem.affiliateUrl
                ' One-based row number, one more than the grid row index.
                dgv.Item(22, iBaseTake).Value = iBaseTake + 1
                dgv.Item(23, iBaseTake).Value = Inf_rakuSoftItem.smallImageUrl
                dgv.Item(24, iBaseTake).Value = Inf_rakuSoftItem.largeImageUrl

                ' Moves to the next row index so that the next Insert lands directly below this
                ' one.
                iBaseTake += 1
            Next
            ' Runs once after every row is filled, and is skipped if any row throws.
            Call Form1.CheckShowRakuBooks()
        Catch er As Exception
            MessageBox.Show(er.Message, "取得情報出力 例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[Rakuten Exp exError] : " & er.Message)
        End Try

        ' Sits outside the Try, so the list is emptied even after an exception, and items not yet
        ' shown are dropped.
        arrRakuSoftItem.Clear()

    End Sub

End Class

End Namespace
