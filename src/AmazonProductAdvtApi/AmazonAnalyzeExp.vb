' Queries a product search web service over HTTP, parses its XML reply into item records, and
' fills a DataGridView from those records. AmaReadXmlDoc downloads the reply and walks each Item
' element. It turns item attributes, offer summaries, individual offers and customer reviews into
' plain fields and ready-made HTML fragments. Each record that passes the condition filter is
' appended to the shared list arrAmaItem. AmaExpFDGV then writes that list into fixed grid columns
' and clears it, so the two must be called in that order. Records from several reads pile up in
' the list until the grid call empties it, which it does even when it fails.
Imports System.Data.OleDb
Imports System.Net
Imports System.IO
Imports System.Xml

Namespace AmazonProductAdvtApi

    Public Class AmazonAnalyzeExp

        ''' <summary>
        ''' One flat record per search result. Every field is text except the three prices, which
        ''' are integers where zero means the price element was absent. availability and allRevData
        ''' hold HTML fragments built during parsing rather than single values.
        ''' </summary>
        Public Structure amaItem
            Dim ASIN As String
            Dim title As String
            Dim link As String
            Dim feature As String
            Dim desc As String
            Dim author As String
            Dim binding As String
            Dim playTime As String
            Dim platform As String
            Dim Model As String
            Dim ISBN As String
            Dim NumberOfPages As String
            Dim availability As String
            Dim Stock As String
            Dim ReleaseDate As String
            Dim sImage As String
            Dim mImage As String
            Dim lImage As String
            Dim salesRank As String
            Dim publisher As String
            Dim TotalAveRate As String
            Dim TotalReviews As String
            Dim reviewVote As String
            Dim reviewDate As String
            Dim reviewTitle As String
            Dim reviewCom As String
            Dim AmazonPrice As String
            ''' <summary>
            ''' Filled from ItemAttributes/ListPrice/Amount, not from the offer summary.
            ''' </summary>
            Dim newPrice As Integer
            Dim lowestNewPrice As Integer
            Dim usedPrice As Integer
            Dim CalendarType As String
            Dim DialColor As String
            Dim DialWindowMaterialType As String
            Dim watchFeature As String
            Dim allRevData As String
        End Structure

        ''' <summary>
        ''' Shared across calls: AmaReadXmlDoc appends to it and AmaExpFDGV reads and then clears
        ''' it, so it holds only results not yet written to a grid.
        ''' </summary>
        Public Shared arrAmaItem As New List(Of amaItem)

        ''' <summary>
        ''' Fetches the URL in AmaReqXml, reports paging through the ByRef arguments and appends
        ''' parsed items to arrAmaItem. Returns True only after every Item was processed. An API
        ''' error block or any exception shows a message box, writes a trace line and returns False,
        ''' and by then the ByRef values may already have been changed.
        ''' </summary>
        Public Shared Function AmaReadXmlDoc(ByVal AmaReqXml As String, ByRef cPage As Integer, ByRef pageCnt As Integer, ByRef itemCnt As Integer) As Boolean
            Dim blRtn As Boolean = False

            Dim nodes As XmlNodeList
            Dim rcvResponse As HttpWebResponse = Nothing
            Dim items As XmlNodeList
            Dim myStream As Stream

            Try
                ' A plain GET of the full query URL; an HTTP error status surfaces as an exception
                ' from GetResponse and is handled in the Catch block.
                Dim myRequest As HttpWebRequest = CType(WebRequest.Create(AmaReqXml), HttpWebRequest)
                rcvResponse = CType(myRequest.GetResponse(), HttpWebResponse)
                myStream = rcvResponse.GetResponseStream

                Dim xDom As New XmlDocument
                ' With no resolver, DTDs or external entities referenced by the reply are not
                ' fetched while loading.
                xDom.XmlResolver = Nothing
                xDom.Load(myStream)
                ' Load has already read the whole reply into xDom, so the response can be closed
                ' before any parsing starts.
                rcvResponse.Close()

                ' Only the direct children of the first Request element are searched for Errors. A
                ' reply with no Request element makes Item(0) Nothing, and the resulting exception
                ' is reported by the Catch block.
                For Each node As XmlNode In xDom.GetElementsByTagName("Request").Item(0).ChildNodes

                    If node.Name = "Errors" Then
                        Dim errCode As String = xDom.GetElementsByTagName("Code").Item(0).InnerText
                        Dim errMsg As String = xDom.GetElementsByTagName("Message").Item(0).InnerText
                        MessageBox.Show(errMsg, "Amazonリクエストエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Form1.Trace("[Amazon API Error] : " & errMsg & " [Code : " & errCode & "]")
                        ' Leaves before any Item is read, so arrAmaItem and the ByRef counts are
                        ' untouched and the function's default return value False is returned.
                        Exit Function
                    End If

                Next

                nodes = xDom.GetElementsByTagName("ItemSearchRequest").Item(0).ChildNodes
                ' cPage stays 1 unless an ItemPage child is present; for example, ItemPage 3 gives
                ' cPage = 3.
                cPage = 1
                For Each node As XmlNode In nodes
                    If node.Name = "ItemPage" Then
                        cPage = CInt(node.InnerText)
                        Exit For
                    End If
                Next

                ' CInt throws if either count is missing or not an integer, and the Catch block
                ' then ends the read before any item is added.
                itemCnt = CInt(xDom.GetElementsByTagName("TotalResults").Item(0).InnerText)
                pageCnt = CInt(xDom.GetElementsByTagName("TotalPages").Item(0).InnerText)

                ' Matches every element named Item at any depth, in document order; each match
                ' becomes at most one record.
                items = xDom.GetElementsByTagName("Item")

                For Each item As XmlNode In items
                    ' A fresh record per Item; fields whose elements never appear stay Nothing or
                    ' zero.
                    Dim itm_data As New amaItem
                    ' newFlg is cleared when TotalNew is zero and usedFlg when TotalUsed is
                    ' zero. Both start at 1, so a missing count counts as available.
                    Dim newFlg As Integer = 1
                    Dim usedFlg As Integer = 1

                    ' Each child is tested by name, so element order inside Item mostly does not
                    ' matter, and a repeated element overwrites the earlier value.
                    For Each node As XmlNode In item

                        If node.Name = "ASIN" Then
                            itm_data.ASIN = node.InnerText
                        End If

                        If node.Name = "DetailPageURL" Then
                            itm_data.link = node.InnerText
                        End If

                        If node.Name = "SalesRank" Then
                            itm_data.salesRank = node.InnerText
                        End If

                        ' Only the first child of the image element is inspected; if it is not
                        ' URL, the image field stays empty.
                        If node.Name = "SmallImage" Then
                            Dim imageNode As XmlNode = node.ChildNodes.Item(0)
                            If imageNode.Name = "URL" Then
                                itm_data.sImage = imageNode.InnerText
                            End If
                        End If

                        If node.Name = "MediumImage" Then
                            Dim imageNode As XmlNode = node.ChildNodes.Item(0)
                            If imageNode.Name = "URL" Then
                                itm_data.mImage = imageNode.InnerText
                            End If
                        End If

                        If node.Name = "LargeImage" Then
                            Dim imageNode As XmlNode = node.ChildNodes.Item(0)
                            If imageNode.Name = "URL" Then
                                itm_data.lImage = imageNode.InnerText
                            End If
                        End If

                        If node.Name = "ItemAttributes" Then

                            For Each attribNode As XmlNode In node.ChildNodes

                                If attribNode.Name = "Author" Then
                                    ' Replace removes only CR+LF pairs; a lone CR or LF stays in
                                    ' the text.
                                    itm_data.author = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "Binding" Then
                                    itm_data.binding = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "RunningTime" Then
                                    itm_data.playTime = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "Platform" Then
                                    itm_data.platform = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "Title" Then
                                    itm_data.title = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "Publisher" Then
                                    itm_data.publisher = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "CalendarType" Then
                                    itm_data.CalendarType = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "DialColor" Then
                                    itm_data.DialColor = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "DialWindowMaterialType" Then
                                    itm_data.DialWindowMaterialType = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                ' Each Feature is appended with a leading "<br />", so Features
                                ' "A" and "B" give "<br />A<br />B".
                                If attribNode.Name = "Feature" Then
                                    If attribNode.InnerText <> itm_data.feature Then
                                        itm_data.feature = itm_data.feature & "<br />" & Replace(attribNode.InnerText, vbCrLf, "")
                                    End If
                                End If

                                If attribNode.Name = "Model" Then
                                    itm_data.Model = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                ' Whichever of ReleaseDate or PublicationDate appears last in
                                ' ItemAttributes is kept.
                                If attribNode.Name = "ReleaseDate" Or attribNode.Name = "PublicationDate" Then
                                    itm_data.ReleaseDate = Replace(attribNode.InnerText, vbCrLf, "")
                                End If

                                If attribNode.Name = "ListPrice" Then
                                    For Each lpNode As XmlNode In attribNode.ChildNodes
                                        If lpNode.Name = "Amount" Then
                                            ' CInt on a non-integer amount throws and aborts the
                                            ' whole read, not just this item.
                                            itm_data.newPrice = CInt(lpNode.InnerText)
                                        End If
                                    Next
                                End If

                                If attribNode.Name = "NumberOfPages" Then
                                    itm_data.NumberOfPages = attribNode.InnerText
                                End If

                            Next

                        End If

                        If node.Name = "OfferSummary" Then

                            ' Stock is recomputed after every child, so its final value reflects
                            ' both flags only once TotalNew and TotalUsed have both been seen. If
                            ' OfferSummary is absent, Stock stays Nothing.
                            For Each offerSummaryNode As XmlNode In node.ChildNodes

                                If offerSummaryNode.Name = "LowestNewPrice" Then
                                    For Each lnpNode As XmlNode In offerSummaryNode.ChildNodes
                                        If lnpNode.Name = "Amount" Then
                                            itm_data.lowestNewPrice = CInt(lnpNode.InnerText)
                                        End If
                                    Next
                                End If

                                If offerSummaryNode.Name = "LowestUsedPrice" Then
                                    For Each lupNode As XmlNode In offerSummaryNode.ChildNodes
                                        If lupNode.Name = "Amount" Then
                                            itm_data.usedPrice = CInt(lupNode.InnerText)
                                        End If
                                    Next
                                End If

                                If offerSummaryNode.Name = "TotalNew" Then
                                    ' The text is compared numerically with 0, so "0" or "00"
                                    ' clears the flag and "5" leaves it; a non-numeric value
                                    ' throws.
                                    If offerSummaryNode.InnerText = 0 Then
                                        newFlg = 0
                                    End If
                                End If
                                If offerSummaryNode.Name = "TotalUsed" Then
                                    If offerSummaryNode.InnerText = 0 Then
                                        usedFlg = 0
                                    End If
                                End If

                                ' Example: TotalNew 4 and TotalUsed 0 leave newFlg 1 and usedFlg
                                ' 0, giving "○(新)"; TotalNew 0 and TotalUsed 2 give "○(中)".
                                If newFlg = 0 And usedFlg = 0 Then
                                    itm_data.Stock = "×"
                                ElseIf newFlg = 1 And usedFlg = 0 Then
                                    itm_data.Stock = "○(新)"
                                ElseIf newFlg = 0 And usedFlg = 1 Then
                                    itm_data.Stock = "○(中)"
                                ElseIf newFlg = 1 And usedFlg = 1 Then
                                    itm_data.Stock = "○"
                                End If

                            Next

                        End If

                        If node.Name = "Offers" Then

                            ' Collects one HTML block per Offer; the combined string, not a single
                            ' status value, becomes itm_data.availability.
                            Dim tstr As String = ""

                            For Each offerNode As XmlNode In node.ChildNodes

                                If offerNode.Name = "Offer" Then

                                    ' These start empty for every Offer, so an Offer lacking a
                                    ' field shows nothing for it.
                                    Dim tm As String = ""
                                    Dim amaFlg As Boolean = False
                                    Dim tnfb As String = ""
                                    Dim tfb As String = ""
                                    Dim cnd As String = ""
                                    Dim scnd As String = ""
                                    Dim offerQty As String = ""
                                    Dim cmt As String = ""
                                    Dim availability As String = ""
                                    Dim offerPrice As String = ""
                                    Dim Stock As String = ""

                                    For Each oChNode As XmlNode In offerNode.ChildNodes

                                        If oChNode.Name = "Merchant" Then

                                            For Each msNode As XmlNode In oChNode.ChildNodes

                                                If msNode.Name = "MerchantId" Then

                                                    tm = msNode.InnerText

                                                    ' Only an offer with this exact MerchantId is shown
                                                    ' as a red "Amazon" label and sets amaFlg. The flag
                                                    ' later replaces its feedback figures with "-" and
                                                    ' copies its price into AmazonPrice. Any other ID is
                                                    ' shown HTML-encoded in bold.
                                                    If tm = "AN1VRQENFRJN5" Then
                                                        tm = "<span style=""font-size:20px;font-weight:bold;color:#ff0000;"">Amazon</span>"
                                                        amaFlg = True
                                                    Else

                                                        tm = "<b>" & WebUtility.HtmlEncode(tm) & "</b>"
                                                        amaFlg = False

                                                    End If
                                                End If

                                                If msNode.Name = "AverageFeedbackRating" Then
                                                    ' Feedback values are encoded as read and then
                                                    ' possibly overwritten by "-" below.
                                                    tnfb = WebUtility.HtmlEncode(msNode.InnerText)

                                                    ' This relies on MerchantId preceding the feedback
                                                    ' elements within Merchant. Otherwise amaFlg is
                                                    ' still False.
                                                    If amaFlg = True Then
                                                        tnfb = "-"
                                                    End If
                                                End If

                                                If msNode.Name = "TotalFeedback" Then
                                                    tfb = WebUtility.HtmlEncode(msNode.InnerText)

                                                    If amaFlg = True Then
                                                        tfb = "-"
                                                    End If
                                                End If

                                            Next

                                        End If

                                        If oChNode.Name = "OfferAttributes" Then

                                            For Each oaNode As XmlNode In oChNode.ChildNodes

                                                If oaNode.Name = "Condition" Then

                                                    cnd = oaNode.InnerText

                                                    ' Known conditions become Japanese labels; any other
                                                    ' value is shown as encoded English text.
                                                    Select Case cnd
                                                        Case "New"
                                                            cnd = "新品"
                                                        Case "Used"
                                                            cnd = "中古"
                                                        Case "Collectible"
                                                            cnd = "収集品"
                                                        Case "Refurbished"
                                                            cnd = "修理品"
                                                        Case Else
                                                            cnd = WebUtility.HtmlEncode(cnd)
                                                    End Select

                                                End If

                                                If oaNode.Name = "SubCondition" Then

                                                    scnd = oaNode.InnerText

                                                    ' "new" adds nothing, and the known grades add a " -
                                                    ' " suffix after the condition. An unknown value is
                                                    ' appended encoded with no separator, so Used with
                                                    ' "acceptable" shows "中古acceptable".
                                                    Select Case scnd
                                                        Case "new"
                                                            scnd = ""
                                                        Case "mint"
                                                            scnd = " - ほぼ新品"
                                                        Case "verygood"
                                                            scnd = " - 非常に良い"
                                                        Case "good"
                                                            scnd = " - 良い"
                                                        Case Else
                                                            scnd = WebUtility.HtmlEncode(scnd)
                                                    End Select

                                                End If

                                                If oaNode.Name = "ConditionNote" Then
                                                    cmt = WebUtility.HtmlEncode(oaNode.InnerText)
                                                End If

                                            Next

                                        End If

                                        If oChNode.Name = "OfferListing" Then

                                            For Each olNode As XmlNode In oChNode.ChildNodes

                                                If olNode.Name = "Price" Then
                                                    ' The last child of Price supplies its text, and
                                                    ' AmazonPrice keeps that unencoded value.
                                                    ' AmazonPrice is set only if Merchant came before
                                                    ' OfferListing in this Offer, because amaFlg is set
                                                    ' while reading Merchant.
                                                    offerPrice = olNode.LastChild.InnerText
                                                    If amaFlg = True Then
                                                        itm_data.AmazonPrice = offerPrice
                                                    End If
                                                    offerPrice = WebUtility.HtmlEncode(offerPrice)
                                                End If

                                                If olNode.Name = "Availability" Then
                                                    availability = WebUtility.HtmlEncode(olNode.InnerText)
                                                End If

                                                If olNode.Name = "AvailabilityAttributes" Then

                                                    ' Only the first child of AvailabilityAttributes
                                                    ' decides the stock label.
                                                    Stock = olNode.FirstChild.InnerText

                                                    Select Case Stock
                                                        Case "now"
                                                            Stock = "在庫あり"
                                                        Case "unknown"
                                                            Stock = "お取り寄せ"
                                                        Case "futuredate"
                                                            Stock = "予約商品"
                                                        Case Else
                                                            Stock = WebUtility.HtmlEncode(Stock)

                                                    End Select

                                                End If

                                                If olNode.Name = "Quantity" Then
                                                    offerQty = olNode.InnerText
                                                    ' A quantity of -1 is shown as unlimited; any other
                                                    ' value is shown encoded, as given, in bold.
                                                    If offerQty = "-1" Then
                                                        offerQty = "(数量:<b>制限なし</b>)"
                                                    Else
                                                        offerQty = "(数量:<b>" & WebUtility.HtmlEncode(olNode.InnerText) & "</b>)"
                                                    End If
                                                End If

                                            Next

                                        End If

                                    Next

                                    ' Each value inserted here was HTML-encoded or replaced by a
                                    ' fixed label when read, so this line only wraps them in list
                                    ' markup.
                                    tstr = tstr & "<div style=""padding:8px 5px 18px 3px; border-bottom:1px dotted #666;""><p><ul><li>出品者(ID): " & tm & "</li><li>評価レベル: 平均:<span style=""color:#ff2a00;font-size:13px;font-weight:bold;"">" & tnfb & "</span>/5 (累計評価数:<span style=""color:#ff2a00;font-size:13px;font-weight:bold;"">" & tfb & "</span>件)</li><li>商品価格: <span style=""font-size:18px;font-weight:bold;color:#ff2a00;"">" & offerPrice & "</span></li><li>商品状態: <span style=""font-size:13px;color:#0055ff;font-weight:bold;"">" & cnd & scnd & "</span></li><li>在庫状況: <span style=""font-size:13px;color:#0055ff;font-weight:bold;"">" & Stock & "</span>" & offerQty & "</li><li>発送時期: <span style=""font-size:13px;font-weight:bold;"">" & availability & "</span></li><li>コメント: " & cmt & "</li></ul></p></div>"

                                End If

                            Next

                            ' Only CR+LF pairs are stripped from the combined offer HTML.
                            itm_data.availability = Replace(tstr, vbCrLf, "")

                        End If

                        If node.Name = "CustomerReviews" Then
                            Dim reviewNodes As XmlNodeList = node.ChildNodes
                            ' These are declared once per CustomerReviews, not per Review, so a
                            ' Review lacking, say, Date shows the previous Review's date. tstr
                            ' gathers the blocks of all Reviews.
                            Dim tpr As String = "", trt As String = "", trdt As String = "", tsmry As String = "", trvwr As String = "", tvw As String = "", ttv As String = "", trc As String = "", tstr As String = ""

                            For Each reviewNode As XmlNode In reviewNodes

                                If reviewNode.Name = "AverageRating" Then
                                    itm_data.TotalAveRate = reviewNode.InnerText
                                End If

                                If reviewNode.Name = "TotalReviews" Then
                                    itm_data.TotalReviews = reviewNode.InnerText
                                End If

                                If reviewNode.Name = "Review" Then

                                    For Each revChildNode As XmlNode In reviewNode.ChildNodes

                                        If revChildNode.Name = "Rating" Then

                                            tpr = revChildNode.InnerText

                                            ' The rating text is compared as a number, so "4.0"
                                            ' matches Case 4 and picks rate4.gif from the css\img
                                            ' folder under the program's startup path. A value not
                                            ' listed keeps its original text.
                                            Select Case tpr
                                                Case 1
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate1.gif"" style=""vertical-align:middle;"" />"
                                                Case 1.5
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate1.5.gif"" style=""vertical-align:middle;"" />"
                                                Case 2
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate2.gif"" style=""vertical-align:middle;"" />"
                                                Case 2.5
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate2.5.gif"" style=""vertical-align:middle;"" />"
                                                Case 3
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate3.gif"" style=""vertical-align:middle;"" />"
                                                Case 3.5
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate3.5.gif"" style=""vertical-align:middle;"" />"
                                                Case 4
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate4.gif"" style=""vertical-align:middle;"" />"
                                                Case 4.5
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate4.5.gif"" style=""vertical-align:middle;"" />"
                                                Case 5
                                                    tpr = "<img src=""" & Application.StartupPath & "\css\img\rate5.gif"" style=""vertical-align:middle;"" />"
                                            End Select

                                        End If

                                        ' The header reads total votes first, then helpful votes:
                                        ' TotalVotes 10 and HelpfulVotes 7 show "10人中7人".
                                        If revChildNode.Name = "HelpfulVotes" Then tvw = WebUtility.HtmlEncode(revChildNode.InnerText)
                                        If revChildNode.Name = "TotalVotes" Then ttv = WebUtility.HtmlEncode(revChildNode.InnerText)

                                        If revChildNode.Name = "Reviewer" Then
                                            For Each rvr As XmlNode In revChildNode.ChildNodes
                                                ' The " By " and " (" prefixes let name and location
                                                ' follow the date directly in the right-aligned
                                                ' footer.
                                                If rvr.Name = "Name" Then trvwr = " By " & WebUtility.HtmlEncode(rvr.InnerText)
                                                If rvr.Name = "Location" Then trc = " (" & WebUtility.HtmlEncode(rvr.InnerText) & ")"
                                            Next
                                        End If

                                        If revChildNode.Name = "Date" Then
                                            trdt = " @" & WebUtility.HtmlEncode(revChildNode.InnerText)
                                        End If

                                        If revChildNode.Name = "Summary" Then
                                            ' reviewTitle keeps the raw Summary of the last Review
                                            ' that has one.
                                            itm_data.reviewTitle = revChildNode.InnerText
                                            tsmry = "<span style=""font-size:14px;font-weight:bold;color:#ff2a00;"">" & WebUtility.HtmlEncode(revChildNode.InnerText) & "</span>"
                                        End If

                                        ' A block is emitted when Content is reached, so fields
                                        ' placed after Content in a Review miss that block and
                                        ' carry into the next one.
                                        If revChildNode.Name = "Content" Then
                                            trt = WebUtility.HtmlEncode(revChildNode.InnerText)
                                            tstr = tstr & "<div style=""padding:8px 5px 18px 3px; border-bottom:1px dotted #666;""><p><span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & ttv & "</span>人中<span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & tvw & "</span>人がこのレビューに投票しています。</p><p>" & tpr & "</p><p>" & tsmry & "</p><p>" & trt & "</p><p style=""text-align:right;"">" & trdt & trvwr & trc & "</p></div>"
                                        End If

                                    Next

                                End If

                                ' CR and LF are removed separately here, unlike the CR+LF-only
                                ' Replace used elsewhere. allRevData is rewritten after each child
                                ' of CustomerReviews and so ends with every block.
                                tstr = Replace(tstr, vbCr, "")
                                tstr = Replace(tstr, vbLf, "")
                                itm_data.allRevData = tstr

                            Next

                        End If

                        If node.Name = "EditorialReviews" Then

                            ' When several EditorialReview elements have Content, the last one
                            ' becomes desc.
                            For Each edtNode As XmlNode In node.ChildNodes
                                If edtNode.Name = "EditorialReview" Then
                                    For Each erNode As XmlNode In edtNode.ChildNodes
                                        If erNode.Name = "Content" Then
                                            itm_data.desc = Replace(erNode.InnerText, vbCrLf, "")
                                        End If
                                    Next
                                End If
                            Next

                        End If

                    Next

                    ' An item is dropped only when the box says used but only new offers exist, or
                    ' says new but only used offers exist. For example, "中古" with TotalNew 3 and
                    ' TotalUsed 0 drops it. Items with both kinds, with neither, or under any
                    ' other box text are kept.
                    If Not ((Form1.cboxAmaCond.Text = "中古" And newFlg = 1 And usedFlg = 0) Or (Form1.cboxAmaCond.Text = "新品" And newFlg = 0 And usedFlg = 1)) Then
                        arrAmaItem.Add(itm_data)
                    End If

                Next

                ' Reached only after every Item was handled; an exception anywhere above skips
                ' this line and the function returns blRtn, still False.
                Return True

            Catch ex As Exception
                ' 読み込み途中で失敗しても応答を閉じる
                If rcvResponse IsNot Nothing Then rcvResponse.Close()
                ' A 403 is detected by its code appearing in the exception message text, and gets
                ' an extra hint about the API credential settings.
                If ex.Message.Contains("403") Then
                    MessageBox.Show(ex.Message & vbCrLf & "API接続設定のAmazon用の設定値に問題がある可能性があります。" & vbCrLf & "アクセスキー、シークレットアクセスキー、およびアソシエイトIDの全てが入力されているか、または誤りがないか確認してください。", "Amazon商品検索例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(ex.Message, "Amazon商品検索例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Form1.Trace("[Amazon API exError] : " & ex.Message)
            End Try

            Return blRtn

        End Function

        ''' <summary>
        ''' Writes every record in arrAmaItem into dgv, one row each, using fixed column indexes 1
        ''' to 25, and empties arrAmaItem afterwards. With lpFlg True, rows go after the last
        ''' visible row; with False, filling starts at row 0. Returns True when all rows were
        ''' written; a failure shows a message, clears the list and returns False.
        ''' </summary>
        Public Shared Function AmaExpFDGV(ByVal dgv As DataGridView, ByVal cPage As Integer, ByVal pageCnt As Integer, ByVal itemCnt As Integer, ByVal lpFlg As Boolean) As Boolean

            Dim retBool As Boolean = False
            Dim rowNum As Integer
            Dim img As Image = Nothing
            Dim tHeight As Integer = 80
            Dim tWidth As Integer = 74

            '検索結果をDataGridViewに展開
            dgv.Columns(6).DefaultCellStyle.Format = "c"
            ' The "c" currency format uses the current culture and applies only to numeric cell
            ' values, which the three price columns receive as integers.
            dgv.Columns(7).DefaultCellStyle.Format = "c"
            dgv.Columns(8).DefaultCellStyle.Format = "c"

            If lpFlg Then
                ' GetLastRow returns -1 on an empty grid, so appending to an empty grid also
                ' starts at row 0.
                rowNum = dgv.Rows.GetLastRow(DataGridViewElementStates.Visible) + 1
            Else
                ' Rows are added at the end but filled from index 0, so the grid is expected to be
                ' empty when lpFlg is False.
                rowNum = 0
            End If

            Try

                For Each aItem In arrAmaItem

                    If lpFlg Then
                        ' Inserting at rowNum keeps numbering continuous: with 20 visible rows,
                        ' rowNum starts at 20 and column 17 shows 21.
                        dgv.Rows.Insert(rowNum)
                    Else
                        dgv.Rows.Add()
                    End If

                    ' A thumbnail that is missing or fails to load leaves the cell empty.
                    If GetImgDataFromURL.GetWebImage(aItem.sImage, tHeight, tWidth, img) <> 0 Then img = Nothing
                    ' Either branch leaves the row 80 pixels tall, since tHeight is 80.
                    If dgv.Rows(rowNum).Height < 80 Then
                        dgv.Rows(rowNum).Height = 80
                    Else
                        dgv.Rows(rowNum).Height = tHeight
                    End If
                    ' Column 1 is widened to the thumbnail width when narrower but never made
                    ' narrower.
                    If dgv.Columns(1).Width < 74 Then
                        dgv.Columns(1).Width = tWidth
                    End If

                    dgv(1, rowNum).Value = img
                    dgv(2, rowNum).Value = aItem.title
                    dgv(3, rowNum).Value = aItem.feature & vbCrLf & aItem.desc
                    dgv(4, rowNum).Value = aItem.TotalAveRate
                    dgv(5, rowNum).Value = aItem.TotalReviews

                    ' Zero means the price element was missing, so the cell is left null and shows
                    ' blank instead of a formatted zero amount.
                    If aItem.newPrice = 0 Then
                        dgv(6, rowNum).Value = Nothing
                    Else
                        dgv(6, rowNum).Value = aItem.newPrice
                    End If
                    If aItem.lowestNewPrice = 0 Then
                        dgv(7, rowNum).Value = Nothing
                    Else
                        dgv(7, rowNum).Value = aItem.lowestNewPrice
                    End If
                    If aItem.usedPrice = 0 Then
                        dgv(8, rowNum).Value = Nothing
                    Else
                        dgv(8, rowNum).Value = aItem.usedPrice
                    End If

                    dgv(9, rowNum).Value = aItem.Stock
                    dgv(10, rowNum).Value = aItem.availability

                    ' VB treats a Nothing String as equal to "", so both tests match a missing
                    ' author and the cell gets "" rather than null.
                    If aItem.author = "" Or aItem.author = Nothing Then
                        dgv(11, rowNum).Value = ""
                    Else
                        dgv(11, rowNum).Value = aItem.author
                    End If

                    If aItem.binding = "" Or aItem.binding = Nothing Then
                        dgv(12, rowNum).Value = ""
                    Else
                        dgv(12, rowNum).Value = aItem.binding
                    End If

                    If aItem.NumberOfPages = "" Or aItem.NumberOfPages = Nothing Then
                        dgv(13, rowNum).Value = ""
                    Else
                        dgv(13, rowNum).Value = aItem.NumberOfPages
                    End If

                    If aItem.playTime = "" Or aItem.playTime = Nothing Then
                        dgv(14, rowNum).Value = ""
                    Else
                        dgv(14, rowNum).Value = aItem.playTime
                    End If

                    dgv(15, rowNum).Value = aItem.ASIN
                    dgv(16, rowNum).Value = aItem.link
                    ' One-based display number, continuing from the existing rows when appending.
                    dgv(17, rowNum).Value = rowNum + 1
                    dgv(18, rowNum).Value = aItem.ReleaseDate
                    dgv(19, rowNum).Value = aItem.publisher
                    dgv(20, rowNum).Value = aItem.sImage
                    dgv(21, rowNum).Value = aItem.mImage
                    dgv(22, rowNum).Value = aItem.lImage
                    dgv(23, rowNum).Value = aItem.salesRank
                    dgv(24, rowNum).Value = aItem.allRevData
                    dgv(25, rowNum).Value = aItem.AmazonPrice
                    rowNum += 1

                Next

                retBool = True

            Catch ex As Exception
                MessageBox.Show(ex.Message, "例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[ExpFile&RefDgv exError] : " & ex.Message)
                ' The list is cleared on failure too, so records not yet written are discarded;
                ' Exit Function then returns False.
                arrAmaItem.Clear()
                Exit Function
            End Try

            ' Tests the grid's total row count, so an append that adds nothing to a grid already
            ' holding rows shows no message.
            If dgv.RowCount = 0 Then
                MessageBox.Show("ヒットしませんでした。検索条件を変更して再度実行してください。", "検索結果がありません", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            ' Clearing here keeps the next AmaReadXmlDoc from adding to records already written to
            ' the grid.
            arrAmaItem.Clear()

            Return retBool

        End Function

    End Class

End Namespace
