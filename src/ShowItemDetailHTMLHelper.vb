Imports System.Text.RegularExpressions

Public Class ShowItemDetailHTMLHelper

    ''' <summary>
    ''' Entry point for a grid selection. It returns early on an empty grid and enables the Rakuten
    ''' buy button for the affiliate list. It then calls showDetailHTML for the current row: on a
    ''' plain click (contextFlg False) only when the current cell is in the image or title column,
    ''' and from the context menu (contextFlg True) every time. Any exception is written to
    ''' Form1.Trace and swallowed, and every path returns Nothing.
    ''' </summary>
    Public Shared Function showItemDetail(ByVal dgv As DataGridView, ByVal wb As WebBrowser, ByVal imgCol As Integer, ByVal titleCol As Integer, ByVal urlCol As Integer, ByVal contextFlg As Boolean)
        Try
            ' An empty grid has no row to read, so nothing is rendered and the browser keeps the
            ' page it already shows.
            If dgv.RowCount = 0 Then
                Return Nothing
            End If

            '購入ボタン有効化
            If dgv.Name = "dgvAffiliList" Then
                ' This runs before the column test below, so any click in the affiliate list
                ' leaves the buy button enabled, even a click on a column that does not open the
                ' detail page.
                If Form1.btnRakutenBuy.Enabled = False Then Form1.btnRakutenBuy.Enabled = True
            End If

            '選択行
            Dim rIndx As Integer = dgv.CurrentRow.Index

            ' With contextFlg False, a click in any column other than the image or title column,
            ' for example the price column, leaves the browser unchanged.
            If contextFlg = False Then
                '画像またはタイトルのクリック時のみ表示
                If dgv.CurrentCell.ColumnIndex = imgCol Or dgv.CurrentCell.ColumnIndex = titleCol Then
                    ' Only the row index is passed, and showDetailHTML reads each cell itself
                    ' through dgv.Item(column, rIndx).
                    showDetailHTML(dgv, wb, imgCol, titleCol, urlCol, rIndx)
                End If
            Else
                'コンテキストメニューからの表示
                showDetailHTML(dgv, wb, imgCol, titleCol, urlCol, rIndx)
            End If

        Catch ex As Exception
            ' Errors raised here, such as a missing current row or cell, are only traced and never
            ' shown to the user. Errors inside showDetailHTML never reach this handler, because
            ' that method catches its own.
            Form1.Trace("[ClickURL exError] : " + ex.Message)
        End Try

        ' Callers get no value back; the useful effects are the browser page and the Form1 fields
        ' and buttons that showDetailHTML sets.
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the detail page for row rIndx and loads it into wb. The grid's Name picks one of five
    ''' layouts: Rakuten items, Amazon items, Rakuten Books, Rakuten ranking and Rakuten Travel.
    ''' Each layout reads cells by fixed column numbers, so a grid whose columns move shows the
    ''' wrong data; only the title and URL columns come from the caller. Each layout also stores the
    ''' row's URLs in Form1 fields, and the MyList grids reset the images and enabled state of
    ''' btnMyList1 to btnMyList3.
    ''' </summary>
    Public Shared Sub showDetailHTML(ByVal dgv As DataGridView, ByVal wb As WebBrowser, ByVal imgCol As Integer, ByVal titleCol As Integer, ByVal urlCol As Integer, ByVal rIndx As Integer)
        Try
            ' These locals are shared by all branches, and some carry a different meaning per
            ' branch: flg holds the availability text in the Rakuten branches but the subtitle row
            ' in the Books branch.
            Dim ships As String, BIKO As String, rate As String, TIMESALE As String
            Dim price As String
            Dim caption As String, itemInfo As String, itemImg As String, payKA As String
            Dim size As String, rateCount As String, flg As String
            Dim reviews As String
            Dim R_price As String, M_price As String, U_price As String, AMA_Price_s As String
            Dim discount As String
            Dim author As String, page As String, runTime As String, binding As String
            Dim pageHtml As String
            Dim sellerInfo As String
            Dim subTitle As String, recNaiyou As String, shuppanSha As String, isbn As String
            Dim seriesName As String, contents As String, authorInfo As String, authorName As String
            Dim pub As String, isbnName As String, sellDay As String, discountRate As String
            Dim stock As String, itemTypeName As String, planNaiyou As String

            ' A grid name that matches no Case falls through without touching the browser or
            ' Form1.
            Select Case dgv.Name

                ' The Rakuten item list and the Rakuten MyList read the same columns, so one
                ' builder serves both; only the URL target and the button setup differ.
                Case "dgvAffiliList", "dgvMyListRakuten"

                    '商品タイトル
                    caption = dgv.Item(titleCol, rIndx).Value

                    'アクセスURL
                    Select Case dgv.Name
                        Case "dgvAffiliList"
                            ' Kept on Form1 so code outside this method can open the selected
                            ' item.
                            Form1.RakutenItemAccessURL = dgv.Item(urlCol, rIndx).Value
                        Case "dgvMyListRakuten"
                            Form1.MyListItemURL = dgv.Item(urlCol, rIndx).Value
                            ' In MyList mode the three shared buttons are set up per item type.
                            ' For a Rakuten item only button 1 gets an image (the cart), and
                            ' buttons 2 and 3 are cleared and disabled. If the image file is
                            ' missing, Image.FromFile throws, and the outer handler reports the
                            ' error and leaves the page unchanged.
                            Form1.btnMyList1.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "addCartSmall.png"))
                            Form1.btnMyList2.Image = Nothing
                            Form1.btnMyList3.Image = Nothing

                            If Form1.btnMyList2.Enabled = True Then Form1.btnMyList2.Enabled = False
                            If Form1.btnMyList3.Enabled = True Then Form1.btnMyList3.Enabled = False

                            ' The Books MyList branch sets this same value, so both layouts leave
                            ' MyListCurrentType as "Rakuten".
                            Form1.MyListCurrentType = "Rakuten"
                    End Select

                    '商品画像
                    itemImg = "<img src=""" & dgv.Item(20, rIndx).Value & """ />"

                    '商品説明
                    If Not dgv.Item(4, rIndx).Value = "" Then
                        ' The description is split into lines for display: a break goes before
                        ' each ■ and ● bullet and after each 。, and then every 【heading】 is
                        ' wrapped in a padded paragraph. For example, "【特徴】軽い。●防水" becomes "<p
                        ' ...>【特徴】</p>軽い。<br /><br />●防水".
                        itemInfo = Replace(dgv.Item(4, rIndx).Value, "■", "<br />■")
                        itemInfo = Replace(itemInfo, "●", "<br />●")
                        itemInfo = Replace(itemInfo, "。", "。<br />")
                        ' The lazy (.*?) stops at the first closing bracket, so "【A】x【B】" gives
                        ' two separate paragraphs rather than one spanning both. Because . does
                        ' not match a newline, a heading broken across lines is not wrapped.
                        itemInfo = Regex.Replace(itemInfo, "【(.*?)】", "<p style=""padding-top: 15px;"">【$1】</p>")
                    Else
                        ' An empty description still gets its table row below, with an empty cell.
                        itemInfo = ""
                    End If

                    'カード決済
                    Select Case dgv.Item(18, rIndx).Value
                        ' Only a value equal to 1 is shown as supported, in red; any other value
                        ' shows 未対応.
                        Case 1
                            payKA = "<span style=""color:#ff2a00;font-weight:bold;"">対応</span>"
                        Case Else
                            payKA = "未対応"
                    End Select

                    'タイムセール
                    If dgv.Item(13, rIndx).Value = "" Then
                        ' The time-sale row is left out entirely when the start cell (13) is
                        ' empty; otherwise the start and end (14) are joined with ～.
                        TIMESALE = ""
                    Else
                        TIMESALE = "<tr><td class=""tdHeader"">タイムセール期間</td><td>" & dgv.Item(13, rIndx).Value & "～" & dgv.Item(14, rIndx).Value & "</td></tr>"
                    End If

                    '評価
                    rate = "-"
                    ' Only whole ratings from 1 to 5 get a star image. A value such as 3.5 or 0
                    ' matches no Case and shows "-", while the number itself is still printed
                    ' beside it.
                    Select Case dgv.Item(5, rIndx).Value
                        Case 1
                            ' The image src is an absolute file path under the application folder,
                            ' so the rating GIFs must sit in css\img next to the executable.
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate1.gif"" style=""vertical-align:middle;"" />"
                        Case 2
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate2.gif"" style=""vertical-align:middle;"" />"
                        Case 3
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate3.gif"" style=""vertical-align:middle;"" />"
                        Case 4
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate4.gif"" style=""vertical-align:middle;"" />"
                        Case 5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate5.gif"" style=""vertical-align:middle;"" />"
                    End Select

                    ' The rating row shows the star image, the average from column 5 out of 5, and
                    ' the review count from column 6.
                    rateCount = "<tr><td class=""tdHeader"">ユーザ評価</td><td>平均 :" & rate & "(<span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & dgv.Item(5, rIndx).Value & "</span> / 5)<br />" & _
                                "評価数 : <span style=""color:#ff2a00;font-weight:bold;"">" & dgv.Item(6, rIndx).Value & "</span> 件</td></tr>"

                    '販売可否
                    If dgv.Item(21, rIndx).Value = 0 Then
                        ' Column 21 equal to 0 shows 不可; any other value shows 可能.
                        flg = "不可"
                    Else
                        flg = "可能"
                    End If

                    '詳細HTML
                    BIKO = "<table><tr><th colSpan=""2"">" & caption & "</th></tr>" & _
                           "<tr><td class=""tdHeader"">イメージ</td><td>" & itemImg & "</td></tr>" & _
                           rateCount & _
                           "<tr><td class=""tdHeader"">価格</td><td><span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">￥ " & Format(dgv.Item(7, rIndx).Value, "#,#") & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">消費税</td><td><span style=""color:#0055ff;font-size:13px;font-weight:bold;"">" & dgv.Item(8, rIndx).Value & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">送料</td><td><span style=""color:#0055ff;font-size:13px;font-weight:bold;"">" & dgv.Item(9, rIndx).Value & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">カード決済</td><td>" & payKA & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">在庫</td><td><span style=""font-size:16px;font-weight:bold;"">" & dgv.Item(10, rIndx).Value & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">販売可否</td><td>" & flg & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">商品説明</td><td>" & itemInfo & "</td></tr>" & _
                           TIMESALE & _
                           "<tr><td class=""tdHeader"">商品コード</td><td>" & dgv.Item(3, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">ショップ名(Code)</td><td>" & dgv.Item(15, rIndx).Value & "(" & dgv.Item(16, rIndx).Value & ")</td></tr>" & _
                           "</table>"

                    'HTML展開
                    pageHtml = Replace(Form1.DETAIL_HTML, "<!-- ItemTitle -->", caption)
                    ' Both placeholders are HTML comments inside Form1.DETAIL_HTML, and Replace
                    ' substitutes every occurrence. If a placeholder is missing from the template,
                    ' that part is not inserted. The template itself is never changed, so each
                    ' call starts from a clean copy. Row order is fixed by the concatenation
                    ' above: image, rating, price, tax, shipping, card, stock, availability,
                    ' description, time sale, item code, shop.
                    pageHtml = Replace(pageHtml, "<!-- ItemDetail -->", BIKO)
                    ' Setting DocumentText loads the string as a new page and replaces whatever
                    ' the browser showed before.
                    wb.DocumentText = pageHtml

                ' The Amazon list and the Amazon MyList share one layout. Unlike the Rakuten
                ' branch, the description from column 3 is inserted as stored, without the
                ' line-break rules.
                Case "dgvAmazonList", "dgvMyListAmazon"

                    '商品タイトル
                    caption = dgv.Item(titleCol, rIndx).Value

                    'アクセスURL
                    Select Case dgv.Name
                        Case "dgvAmazonList"
                            Form1.AmazonItemAccessURL = dgv.Item(urlCol, rIndx).Value
                        Case "dgvMyListAmazon"
                            ' The Amazon MyList button setup is done further below, after the
                            ' table is built, together with the large-image URL.
                            Form1.MyListItemURL = dgv.Item(urlCol, rIndx).Value
                    End Select

                    '商品画像
                    itemImg = "<img src=""" & dgv.Item(21, rIndx).Value & """ />"

                    '商品説明
                    itemInfo = dgv.Item(3, rIndx).Value

                    '参考価格
                    If dgv.Item(6, rIndx).Value = Nothing Then
                        ' An empty reference price drops this row and also suppresses the discount
                        ' row, which needs both this price and the lowest new price.
                        M_price = ""
                    Else
                        M_price = "<tr><td class=""tdHeader"">参考価格</td><td><span style=""font-size:14px;font-weight:bold;"">￥ " & Format(dgv.Item(6, rIndx).Value, "#,#") & "</span></td></tr>"
                    End If

                    'Amazon価格
                    AMA_Price_s = ""
                    ' Column 25 is inserted as stored, with no "#,#" formatting and no ￥ sign,
                    ' unlike the other price rows. Testing both "" and Nothing drops the row for
                    ' either form of empty cell.
                    If dgv.Item(25, rIndx).Value = "" Or dgv.Item(25, rIndx).Value = Nothing Then
                        AMA_Price_s = ""
                    Else
                        AMA_Price_s = "<tr><td class=""tdHeader""><b>Amazon価格</b></td><td><span style=""color:#ff0000;font-size:16px;font-weight:bold;"">" & dgv.Item(25, rIndx).Value & "</span></td></tr>"
                    End If

                    '新品最安値
                    R_price = ""
                    If dgv.Item(7, rIndx).Value = Nothing Then
                        R_price = ""
                    Else
                        ' Format with "#,#" groups thousands, so 12800 is shown as "12,800".
                        R_price = "<tr><td class=""tdHeader"">新品最安値</td><td><span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">￥ " & Format(dgv.Item(7, rIndx).Value, "#,#") & "</span></td></tr>"
                    End If

                    '割引率
                    discount = ""
                    ' The discount row appears only when both the reference price row (column 6)
                    ' and the lowest new price row (column 7) were built.
                    If Not M_price = "" And Not R_price = "" Then
                        ' The rate is 100 minus the new price as a percentage of the reference
                        ' price, rounded to a whole number with halves going away from zero. With
                        ' a reference of 2000 and a new price of 1500, 100/(2000/1500) is 75, so
                        ' the row shows 25％. A reference of 3000 and a price of 2000 give 66.67,
                        ' which rounds to 67, so the row shows 33％. Both cells must parse as whole
                        ' numbers: a value like "1,980" makes Integer.Parse throw, and the error
                        ' box appears instead of a new page.
                        discount = "<tr><td class=""tdHeader"">割引率</td><td><span style=""color:#0055ff;font-size:16px;font-weight:bold;"">" & (100 - System.Math.Round((100 / (Integer.Parse(dgv.Item(6, rIndx).Value) / Integer.Parse(dgv.Item(7, rIndx).Value))), 0, MidpointRounding.AwayFromZero)).ToString & "％</span></td></tr>"
                    End If

                    '中古価格
                    If dgv.Item(8, rIndx).Value = Nothing Then
                        U_price = ""
                    Else
                        ' The used price gets its own row, formatted like the other prices.
                        U_price = "<tr><td class=""tdHeader"">中古価格</td><td><span style=""color:#4d04df;font-size:16px;font-weight:bold;"">￥ " & Format(dgv.Item(8, rIndx).Value, "#,#") & "</span></td></tr>"
                    End If

                    '販売者別詳細情報
                    If dgv.Item(10, rIndx).Value = "" Or dgv.Item(10, rIndx).Value = Nothing Then
                        sellerInfo = ""
                    Else
                        ' The seller details are inserted as HTML inside a scrolling div 350px
                        ' high, so long content scrolls instead of stretching the table.
                        sellerInfo = "<tr><td class=""tdHeader""><b>販売者別<br />詳細情報</b><br />(ﾏｰｹｯﾄﾌﾟﾚｲｽ)</td><td><div style=""overflow: auto; height:350px;margin-left:-35px;"">" & dgv.Item(10, rIndx).Value & "</div></td></tr>"
                    End If

                    '著作者
                    author = ""
                    ' The author, binding, page-count and running-time rows all follow the same
                    ' pattern. Each is dropped when its cell is empty or Nothing; otherwise it is
                    ' added with a unit where one applies: ページ for pages and 分 for minutes.
                    If dgv.Item(11, rIndx).Value = "" Or dgv.Item(11, rIndx).Value = Nothing Then
                        author = ""
                    Else
                        author = "<tr><td class=""tdHeader"">著作者</td><td>" & dgv.Item(11, rIndx).Value & "</td></tr>"
                    End If

                    'タイプ
                    binding = ""
                    If dgv.Item(12, rIndx).Value = "" Or dgv.Item(12, rIndx).Value = Nothing Then
                        binding = ""
                    Else
                        binding = "<tr><td class=""tdHeader"">タイプ</td><td>" & dgv.Item(12, rIndx).Value & "</td></tr>"
                    End If

                    'ページ数
                    page = ""
                    If dgv.Item(13, rIndx).Value = "" Or dgv.Item(13, rIndx).Value = Nothing Then
                        page = ""
                    Else
                        page = "<tr><td class=""tdHeader"">ページ数</td><td>" & dgv.Item(13, rIndx).Value & "ページ</td></tr>"
                    End If

                    '再生時間
                    runTime = ""
                    If dgv.Item(14, rIndx).Value = "" Or dgv.Item(14, rIndx).Value = Nothing Then
                        runTime = ""
                    Else
                        runTime = "<tr><td class=""tdHeader"">再生時間</td><td>" & dgv.Item(14, rIndx).Value & "分</td></tr>"
                    End If

                    '評価
                    rate = "-"
                    ' Amazon averages can be halves, so this list adds 1.5 to 4.5 with their own
                    ' images. A value such as 4.3 still matches nothing and shows "-". The rating
                    ' comes from column 4 and the count from column 5, one column left of the
                    ' Rakuten layout.
                    Select Case dgv.Item(4, rIndx).Value
                        Case 1
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate1.gif"" style=""vertical-align:middle;"" />"
                        Case 1.5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate1.5.gif"" style=""vertical-align:middle;"" />"
                        Case 2
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate2.gif"" style=""vertical-align:middle;"" />"
                        Case 2.5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate2.5.gif"" style=""vertical-align:middle;"" />"
                        Case 3
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate3.gif"" style=""vertical-align:middle;"" />"
                        Case 3.5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate3.5.gif"" style=""vertical-align:middle;"" />"
                        Case 4
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate4.gif"" style=""vertical-align:middle;"" />"
                        Case 4.5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate4.5.gif"" style=""vertical-align:middle;"" />"
                        Case 5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate5.gif"" style=""vertical-align:middle;"" />"
                    End Select

                    rateCount = "<tr><td class=""tdHeader"">ユーザ評価</td><td>平均 :" & rate & "(<span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & dgv.Item(4, rIndx).Value & "</span> / 5)<br />" & _
                                "評価数 : <span style=""color:#ff2a00;font-weight:bold;"">" & dgv.Item(5, rIndx).Value & "</span> 件</td></tr>"

                    '参考レビュー
                    If dgv.Item(24, rIndx).Value = "" Then
                        ' Reviews from column 24 get their own 350px scrolling box, and the row is
                        ' dropped when the cell is empty.
                        reviews = ""
                    Else
                        reviews = "<tr><td class=""tdHeader"">参考レビュー</td><td><div style=""overflow: auto; height:350px;"">" & dgv.Item(24, rIndx).Value & "</div></td></tr>"
                    End If

                    '詳細HTML
                    BIKO = "<table><tr><th colSpan=""2"">" & caption & "</th></tr>" & _
                           "<tr><td class=""tdHeader"">イメージ</td><td>" & itemImg & "</td></tr>" & _
                           author & _
                           binding & _
                           page & _
                           runTime & _
                           "<tr><td class=""tdHeader"">セールスランク</td><td><span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & dgv.Item(23, rIndx).Value & " 位</td></tr>" & _
                           rateCount & _
                           M_price & _
                           AMA_Price_s & _
                           R_price & _
                           discount & _
                           U_price & _
                           sellerInfo & _
                           "<tr><td class=""tdHeader"">発売日</td><td>" & dgv.Item(18, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">メーカー</td><td>" & dgv.Item(19, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">商品説明</td><td>" & itemInfo & "</td></tr>" & _
                           reviews & _
                           "<tr><td class=""tdHeader"">ASIN</td><td>" & dgv.Item(15, rIndx).Value & "</td></tr>" & _
                           "</table>"

                    ' Amazon row order is author, binding, pages, running time, sales rank (column
                    ' 23), rating, reference price, Amazon price, new price, discount, used price,
                    ' sellers, release date, maker, description, reviews and ASIN. Empty optional
                    ' rows drop out without leaving gaps.
                    Select Case dgv.Name
                        Case "dgvAmazonList"
                            ' Column 22 is kept on Form1; the page itself only shows the image
                            ' from column 21.
                            Form1.AmazonBigImgURL = dgv.Item(22, rIndx).Value
                        Case "dgvMyListAmazon"
                            Form1.MyListAmazonBigImgURL = dgv.Item(22, rIndx).Value
                            ' For an Amazon MyList item, button 1 gets the cart image and button 2
                            ' the big-image image, and button 2 is enabled; button 3 is cleared
                            ' and disabled.
                            Form1.btnMyList3.Image = Nothing
                            Form1.btnMyList1.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "addCartSmall.png"))
                            Form1.btnMyList2.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "bigImg.png"))
                            If Form1.btnMyList2.Enabled = False Then Form1.btnMyList2.Enabled = True
                            If Form1.btnMyList3.Enabled = True Then Form1.btnMyList3.Enabled = False
                            Form1.MyListCurrentType = "Amazon"
                    End Select

                    'HTML展開
                    pageHtml = Replace(Form1.DETAIL_HTML, "<!-- ItemTitle -->", caption)
                    pageHtml = Replace(pageHtml, "<!-- ItemDetail -->", BIKO)
                    wb.DocumentText = pageHtml

                ' Rakuten Books search results and the Books MyList share one layout. What several
                ' columns mean depends on Form1.RakuBooksCurrentCategory, so the row labels change
                ' per category while the column numbers stay the same. MyList rows are therefore
                ' labelled by whichever category is current.
                Case "dgvRBooks", "dgvMyListRBooks"

                    'カテゴリ別の項目名
                    Select Case Form1.RakuBooksCurrentCategory
                        ' These labels name columns 4 (subtitle or maker code), 6 (contents), 7
                        ' (the author-like field), 9 (publisher or label) and 10 (ISBN or JAN).
                        ' For example, column 7 is labelled as the hardware under "Game" and as
                        ' the target OS under "Software".
                        Case "Books"
                            subTitle = "サブタイトル"
                            recNaiyou = "収録内容"
                            author = "著者名"
                            shuppanSha = "出版社"
                            isbn = "ISBNコード"

                        Case "CD"
                            subTitle = "メーカーコード"
                            recNaiyou = "収録曲"
                            author = "アーティスト"
                            shuppanSha = "レーベル"
                            isbn = "JANコード"

                        Case "DVD/BD"
                            subTitle = "メーカーコード"
                            recNaiyou = "プレイリスト"
                            author = "出演者/監督"
                            shuppanSha = "発売元"
                            isbn = "JANコード"

                        Case "Game"
                            subTitle = "メーカーコード"
                            recNaiyou = "プレイリスト"
                            author = "ハードウェア"
                            shuppanSha = "発売元"
                            isbn = "JANコード"

                        Case "Software"
                            subTitle = "メーカーコード"
                            recNaiyou = "プレイリスト"
                            author = "対象OS"
                            shuppanSha = "発売元"
                            isbn = "JANコード"

                        ' Any category not named above, including an empty one, gets the CD
                        ' labels, except that column 6 is called プレイリスト.
                        Case Else
                            subTitle = "メーカーコード"
                            recNaiyou = "プレイリスト"
                            author = "アーティスト"
                            shuppanSha = "レーベル"
                            isbn = "JANコード"

                    End Select

                    '商品タイトル
                    caption = dgv.Item(titleCol, rIndx).Value

                    'アクセスURL
                    Select Case dgv.Name
                        Case "dgvRBooks"
                            Form1.RBooksItemAccessURL = dgv.Item(urlCol, rIndx).Value
                        Case "dgvMyListRBooks"
                            Form1.MyListItemURL = dgv.Item(urlCol, rIndx).Value
                            Form1.btnMyList1.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "addCartSmall.png"))
                            Form1.btnMyList2.Image = Nothing
                            Form1.btnMyList3.Image = Nothing

                            If Form1.btnMyList2.Enabled = True Then Form1.btnMyList2.Enabled = False
                            If Form1.btnMyList3.Enabled = True Then Form1.btnMyList3.Enabled = False

                            ' Books MyList items get the same "Rakuten" type and the same
                            ' cart-only button setup as the Rakuten item list.
                            Form1.MyListCurrentType = "Rakuten"
                    End Select

                    '商品画像
                    itemImg = "<img src=""" & dgv.Item(24, rIndx).Value & """ />"

                    'サブタイトル/メーカーコード
                    flg = ""
                    ' Here flg holds the optional subtitle or maker-code row, which is placed
                    ' first in the table, above the image.
                    If Not dgv.Item(4, rIndx).Value = "" Then
                        flg = "<tr><td class=""tdHeader"">" & subTitle & "</td><td>" & dgv.Item(4, rIndx).Value & "</td></tr>"
                    End If

                    'シリーズ名
                    seriesName = ""
                    If Not dgv.Item(5, rIndx).Value = "" Then
                        seriesName = "<tr><td class=""tdHeader"">シリーズ名</td><td>" & dgv.Item(5, rIndx).Value & "</td></tr>"
                    End If

                    '収録内容
                    contents = ""
                    If Not dgv.Item(6, rIndx).Value = "" Then
                        contents = "<tr><td class=""tdHeader"">" & recNaiyou & "</td><td>" & dgv.Item(6, rIndx).Value & "</td></tr>"
                    End If

                    '著者名
                    authorInfo = ""
                    ' The author cell joins column 7 with column 8 in parentheses: "A" and "B"
                    ' give "A (B)", and "A" alone gives "A". Unlike the other optional rows, this
                    ' row is always emitted, with an empty cell when both columns are empty.
                    If Not dgv.Item(7, rIndx).Value = "" Then
                        authorInfo = dgv.Item(7, rIndx).Value
                    End If
                    authorName = ""
                    If Not dgv.Item(8, rIndx).Value = "" Then
                        authorName = " (" & dgv.Item(8, rIndx).Value & ")"
                    End If

                    authorInfo = "<tr><td class=""tdHeader"">" & author & "</td><td>" & authorInfo & authorName & "</td></tr>"

                    '出版社
                    pub = ""
                    If Not dgv.Item(9, rIndx).Value = "" Then
                        pub = "<tr><td class=""tdHeader"">" & shuppanSha & "</td><td>" & dgv.Item(9, rIndx).Value & "</td></tr>"
                    End If

                    'ISBN/JAN
                    isbnName = ""
                    If Not dgv.Item(10, rIndx).Value = "" Then
                        isbnName = "<tr><td class=""tdHeader"">" & isbn & "</td><td>" & dgv.Item(10, rIndx).Value & "</td></tr>"
                    End If

                    '商品サイズ
                    size = ""
                    If Not dgv.Item(11, rIndx).Value = "" Then
                        size = "<tr><td class=""tdHeader"">商品サイズ</td><td>" & dgv.Item(11, rIndx).Value & "</td></tr>"
                    End If

                    '商品説明
                    If Not dgv.Item(12, rIndx).Value = "" Then
                        ' The description gets the same break rules as the Rakuten branch, plus
                        ' "###" becomes a plain break. Here the whole row is built in this block,
                        ' so an empty description drops the row.
                        itemInfo = Replace(dgv.Item(12, rIndx).Value, "■", "<br />■")
                        itemInfo = Replace(itemInfo, "●", "<br />●")
                        itemInfo = Replace(itemInfo, "###", "<br />")
                        itemInfo = Replace(itemInfo, "。", "。<br />")
                        itemInfo = "<tr><td class=""tdHeader"">商品説明</td><td>" & Regex.Replace(itemInfo, "【(.*?)】", "<p style=""padding-top: 15px;"">【$1】</p>") & "</td></tr>"
                    Else
                        itemInfo = ""
                    End If

                    '評価
                    rate = "-"
                    ' The rating comes from column 14 and the count from column 13; only whole
                    ' values from 1 to 5 get an image.
                    Select Case dgv.Item(14, rIndx).Value
                        Case 1
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate1.gif"" style=""vertical-align:middle;"" />"
                        Case 2
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate2.gif"" style=""vertical-align:middle;"" />"
                        Case 3
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate3.gif"" style=""vertical-align:middle;"" />"
                        Case 4
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate4.gif"" style=""vertical-align:middle;"" />"
                        Case 5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate5.gif"" style=""vertical-align:middle;"" />"
                    End Select

                    rateCount = "<tr><td class=""tdHeader"">ユーザ評価</td><td>平均 :" & rate & "(<span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & dgv.Item(14, rIndx).Value & "</span> / 5)<br />" & _
                                "評価数 : <span style=""color:#ff2a00;font-weight:bold;"">" & dgv.Item(13, rIndx).Value & "</span> 件</td></tr>"

                    '発売日
                    sellDay = ""
                    ' The price, discount, stock, shipping and item-type rows that follow are
                    ' always emitted. The discount in column 17 is shown as stored, not computed
                    ' as in the Amazon branch.
                    If Not dgv.Item(15, rIndx).Value = "" Then
                        sellDay = "<tr><td class=""tdHeader"">発売日</td><td><b>" & dgv.Item(15, rIndx).Value & "</b></td></tr>"
                    End If

                    '価格
                    price = "<tr><td class=""tdHeader"">価格</td><td><span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">￥ " & Format(dgv.Item(16, rIndx).Value, "#,#") & "</span></td></tr>"

                    '割引率
                    discountRate = "<tr><td class=""tdHeader"">割引率</td><td><span style=""color:#0055ff;font-size:16px;font-weight:bold;"">" & dgv.Item(17, rIndx).Value & "</span></td></tr>"

                    '在庫
                    stock = "<tr><td class=""tdHeader"">在庫</td><td><span style=""color:#0055ff;font-size:13px;font-weight:bold;"">" & dgv.Item(18, rIndx).Value & "</span></td></tr>"

                    '送料
                    ships = "<tr><td class=""tdHeader"">送料</td><td><span style=""font-size:14px;font-weight:bold;"">" & dgv.Item(19, rIndx).Value & "</span></td></tr>"

                    '商品タイプ
                    itemTypeName = "<tr><td class=""tdHeader"">商品タイプ</td><td><span style=""font-size:14px;font-weight:bold;"">" & dgv.Item(20, rIndx).Value & "</span></td></tr>"

                    '詳細HTML
                    BIKO = "<table><tr><th colSpan=""2"">" & caption & "</th></tr>" & _
                           flg & _
                           "<tr><td class=""tdHeader"">イメージ</td><td>" & itemImg & "</td></tr>" & _
                           authorInfo & _
                           sellDay & _
                           size & _
                           pub & _
                           rateCount & _
                           price & _
                           discountRate & _
                           stock & _
                           ships & _
                           itemTypeName & _
                           seriesName & _
                           contents & _
                           itemInfo & _
                           isbnName & _
                           "</table>"

                    'HTML展開
                    pageHtml = Replace(Form1.DETAIL_HTML, "<!-- ItemTitle -->", caption)
                    ' Books row order is subtitle, image, author, release date, size, publisher,
                    ' rating, price, discount, stock, shipping, item type, series, contents,
                    ' description and ISBN/JAN.
                    pageHtml = Replace(pageHtml, "<!-- ItemDetail -->", BIKO)
                    wb.DocumentText = pageHtml

                ' The ranking grid has its own column layout (image 18, card 16, availability 20,
                ' shop 13 and 14) and no MyList counterpart, so it only stores the access URL.
                Case "dgvRRank"

                    '商品タイトル
                    caption = dgv.Item(titleCol, rIndx).Value

                    'アクセスURL
                    Form1.RRankingItemAccessURL = dgv.Item(urlCol, rIndx).Value

                    '商品画像
                    itemImg = "<img src=""" & dgv.Item(18, rIndx).Value & """ />"

                    '商品説明
                    If Not dgv.Item(4, rIndx).Value = "" Then
                        itemInfo = Replace(dgv.Item(4, rIndx).Value, "■", "<br />■")
                        itemInfo = Replace(itemInfo, "●", "<br />●")
                        itemInfo = Replace(itemInfo, "。", "。<br />")
                        itemInfo = Regex.Replace(itemInfo, "【(.*?)】", "<p style=""padding-top: 15px;"">【$1】</p>")
                    Else
                        itemInfo = ""
                    End If

                    'カード決済
                    Select Case dgv.Item(16, rIndx).Value
                        Case 1
                            payKA = "<span style=""color:#ff2a00;font-weight:bold;"">対応</span>"
                        Case Else
                            payKA = "未対応"
                    End Select

                    'タイムセール
                    TIMESALE = "<tr><td class=""tdHeader"">タイムセール期間</td><td>" & dgv.Item(19, rIndx).Value & "</td></tr>"

                    '評価
                    rate = "-"
                    Select Case dgv.Item(5, rIndx).Value
                        Case 1
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate1.gif"" style=""vertical-align:middle;"" />"
                        Case 2
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate2.gif"" style=""vertical-align:middle;"" />"
                        Case 3
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate3.gif"" style=""vertical-align:middle;"" />"
                        Case 4
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate4.gif"" style=""vertical-align:middle;"" />"
                        Case 5
                            rate = "<img src=""" & Application.StartupPath & "\css\img\rate5.gif"" style=""vertical-align:middle;"" />"
                    End Select

                    ' Unlike the Rakuten item branch, the time-sale row above is always emitted,
                    ' showing column 19 as stored even when it is empty. This rating text gets its
                    ' row markup only when the table is assembled.
                    rateCount = "平均 :" & rate & "(<span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">" & dgv.Item(5, rIndx).Value & "</span> / 5)<br />" & _
                                "評価数 : <span style=""color:#ff2a00;font-weight:bold;"">" & dgv.Item(6, rIndx).Value & "</span> 件"

                    '販売可否
                    If dgv.Item(20, rIndx).Value = 0 Then
                        ' Column 20 here, not 21, decides between 不可 and 可能.
                        flg = "不可"
                    Else
                        flg = "可能"
                    End If

                    '詳細HTML
                    BIKO = "<table><tr><th colSpan=""2"">" & caption & "</th></tr>" & _
                           "<tr><td class=""tdHeader"">イメージ</td><td>" & itemImg & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">ユーザ評価</td><td>" & rateCount & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">価格</td><td><span style=""color:#ff2a00;font-size:16px;font-weight:bold;"">￥ " & Format(dgv.Item(7, rIndx).Value, "#,#") & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">消費税</td><td>" & dgv.Item(8, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">送料</td><td>" & dgv.Item(9, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">カード決済</td><td>" & payKA & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">在庫</td><td>" & dgv.Item(10, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">販売可否</td><td>" & flg & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">商品説明</td><td>" & itemInfo & "</td></tr>" & _
                           TIMESALE & _
                           "<tr><td class=""tdHeader"">商品コード</td><td>" & dgv.Item(3, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">ショップ名(Code)</td><td>" & dgv.Item(13, rIndx).Value & "(" & dgv.Item(14, rIndx).Value & ")</td></tr>" & _
                           "</table>"

                    'HTML展開
                    pageHtml = Replace(Form1.DETAIL_HTML, "<!-- ItemTitle -->", caption)
                    pageHtml = Replace(pageHtml, "<!-- ItemDetail -->", BIKO)
                    wb.DocumentText = pageHtml

                ' Travel rows describe a hotel plan rather than a product. The page title is the
                ' facility name from column 4 rather than the title column, and the table header
                ' shows column 14 with the facility name beneath it.
                Case "dgvRTravel", "dgvMyListRTravel"

                    '部屋タイプ
                    caption = dgv.Item(5, rIndx).Value

                    ' Column 5, the room type, becomes an optional row: an empty room type leaves
                    ' caption empty, so the table has no room-type row.
                    If Not caption = "" Then
                        caption = "<tr><td class=""tdHeader"">部屋タイプ</td><td><span style=""font-weight:bold;"">" & caption & "</span></td></tr>"
                    End If

                    '施設画像
                    itemImg = "<img src=""" & dgv.Item(28, rIndx).Value & """ />"

                    'アクセスURL
                    Select Case dgv.Name
                        Case "dgvRTravel"
                            ' Search results and MyList rows store their reserve and hotel URLs in
                            ' separate Form1 fields, so selecting in one grid does not overwrite
                            ' what the other grid stored.
                            Form1.RTravelReserveURL = dgv.Item(urlCol, rIndx).Value
                            Form1.RTravelHotelURL = dgv.Item(25, rIndx).Value
                        Case "dgvMyListRTravel"
                            Form1.MyListItemURL = dgv.Item(urlCol, rIndx).Value
                            Form1.MyListRTravelHotelURL = dgv.Item(25, rIndx).Value
                    End Select

                    'プラン内容
                    If Not dgv.Item(7, rIndx).Value = "" Then
                        ' The plan text gets the same break rules as the product descriptions.
                        planNaiyou = Replace(dgv.Item(7, rIndx).Value, "■", "<br />■")
                        planNaiyou = Replace(planNaiyou, "●", "<br />●")
                        planNaiyou = Replace(planNaiyou, "。", "。<br />")
                        planNaiyou = Regex.Replace(planNaiyou, "【(.*?)】", "<p style=""padding-top: 15px;"">【$1】</p>")
                    Else
                        planNaiyou = ""
                    End If

                    '詳細HTML
                    BIKO = "<table><tr><th colSpan=""2"">" & dgv.Item(14, rIndx).Value & "<p>" & dgv.Item(4, rIndx).Value & "</p></th></tr>" & _
                           caption & _
                           "<tr><td class=""tdHeader"">イメージ</td><td>" & itemImg & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">プラン名称</td><td><span style=""font-weight:bold;"">" & dgv.Item(6, rIndx).Value & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">プラン内容</td><td>" & planNaiyou & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">宿泊日</td><td><b>" & dgv.Item(14, rIndx).Value & "</b></td></tr>" & _
                           "<tr><td class=""tdHeader"">チェックイン</td><td>" & dgv.Item(20, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">チェックアウト</td><td>" & dgv.Item(21, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">朝食</td><td><span style=""color:#0055ff;font-size:16px;font-weight:bold;"">" & dgv.Item(10, rIndx).Value & "</span> (選択 : " & dgv.Item(11, rIndx).Value & ")</td></tr>" & _
                           "<tr><td class=""tdHeader"">夕食</td><td><span style=""color:#0055ff;font-size:16px;font-weight:bold;"">" & dgv.Item(12, rIndx).Value & "</span> (選択 : " & dgv.Item(13, rIndx).Value & ")</td></tr>" & _
                           "<tr><td class=""tdHeader"">料金合計</td><td><span style=""color:#ff2a00;font-size:18px;font-weight:bold;"">￥ " & Format(dgv.Item(15, rIndx).Value, "#,#") & "</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">ポイント付与率</td><td><span style=""color:#ff2a00;font-size:13px;font-weight:bold;"">" & dgv.Item(27, rIndx).Value & "％</span></td></tr>" & _
                           "<tr><td class=""tdHeader"">施設名</td><td>" & dgv.Item(4, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">住所</td><td>" & dgv.Item(16, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">最寄駅</td><td><b>" & dgv.Item(9, rIndx).Value & "</b></td></tr>" & _
                           "<tr><td class=""tdHeader"">アクセス</td><td>" & dgv.Item(19, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">駐車場</td><td>" & dgv.Item(22, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">電話番号</td><td>" & dgv.Item(17, rIndx).Value & "</td></tr>" & _
                           "<tr><td class=""tdHeader"">FAX番号</td><td>" & dgv.Item(18, rIndx).Value & "</td></tr>" & _
                           "</table>"

                    ' The facility name and the coordinates from columns 29 and 30, turned into
                    ' strings with ToString, are kept in the ForMap, Latitude and Longitude fields
                    ' of Form1. The MyList branch also enables all three buttons, with reserve,
                    ' hotel-info and map images.
                    Select Case dgv.Name
                        Case "dgvRTravel"
                            Form1.RTravelHotelNameForMap = dgv.Item(4, rIndx).Value
                            Form1.RTravelLatitude = dgv.Item(29, rIndx).Value.ToString
                            Form1.RTravelLongitude = dgv.Item(30, rIndx).Value.ToString
                        Case "dgvMyListRTravel"
                            Form1.MyListRTravelHotelNameForMap = dgv.Item(4, rIndx).Value
                            Form1.MyListRTravelLatitude = dgv.Item(29, rIndx).Value.ToString
                            Form1.MyListRTravelLongitude = dgv.Item(30, rIndx).Value.ToString
                            If Form1.btnMyList2.Enabled = False Then Form1.btnMyList2.Enabled = True
                            If Form1.btnMyList3.Enabled = False Then Form1.btnMyList3.Enabled = True
                            Form1.btnMyList1.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "reserve.png"))
                            Form1.btnMyList2.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "hotelInfo.png"))
                            Form1.btnMyList3.Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "img", "map.png"))
                            ' Among the branches here, "RTravel" is the only one that enables
                            ' button 3.
                            Form1.MyListCurrentType = "RTravel"
                    End Select

                    'HTML展開(タイトルは施設名)
                    pageHtml = Replace(Form1.DETAIL_HTML, "<!-- ItemTitle -->", dgv.Item(4, rIndx).Value)
                    pageHtml = Replace(pageHtml, "<!-- ItemDetail -->", BIKO)
                    wb.DocumentText = pageHtml

            End Select

        Catch ex As Exception
            ' Any failure while reading cells, loading button images or building the page is shown
            ' in a message box and also traced. If the failure comes before DocumentText is set,
            ' the browser keeps its previous page.
            MessageBox.Show(ex.Message, "詳細表示エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Form1.Trace("[ItemDetail HTML Show exError] : " + ex.Message)
        End Try
    End Sub

End Class
