' Parses a Rakuten Travel search response into two shared lists of room and hotel structures, then
' writes each room as one row of a DataGridView, joined to its hotel by hotel number.
' RakuTravelReadXmlDoc must run first. It loads the XML from the given source, reports any error
' status through a message box and Form1.Trace, and appends to arrRakuTravelRoomItem and
' arrRakuTravelHotelItem. RakuTravelExpFDGV then reads both lists, fetches a thumbnail for each
' hotel image and fills fixed column indexes 0 to 31. Afterwards it clears both lists, so the next
' parse starts from empty lists.
Imports System.IO
Imports System.Web
Imports System.Xml

Namespace RakutenWebServiceAPI

Public Class RakutenTravelAnalyzeExp

    ''' <summary>
    ''' One hotel as read from a hotel element. Every field keeps the raw element text, including
    ''' latitude and longitude, and a field stays Nothing when its element is absent.
    ''' </summary>
    Public Structure rakuTravelHotelItem
        Dim hotelNo, hotelName As String                    '施設番号、施設名
        Dim hotelKanaName As String                         '施設名（カナ）
        Dim hotelClassCode, hotelSpecial As String          '施設分類コード、施設特色
        Dim checkinTime, checkoutTime As String             'チェックイン、チェックアウト
        Dim postalCode, address1, address2 As String        '郵便番号、所在地等
        Dim telNo, faxNo As String                          '問い合わせ先TEL、FAX
        Dim access As String                      'アクセス詳細
        Dim nearestStation As String                         '最寄り駅
        Dim parkingInfo As String                           '駐車場
        Dim hotelImgUrl As String                           '施設画像URL
        Dim link As String                                  '施設詳細リンク先URL
        Dim latitude, longitude As String                   '緯度、経度
        Dim reserveTelNo As String                          '施設問い合わせ連絡先
    End Structure

    ''' <summary>
    ''' One room plan as read from a room element; hotelNo is the key RakuTravelExpFDGV uses to find
    ''' the matching rakuTravelHotelItem. The Integer fields are filled by implicit conversion from
    ''' element text, so non-numeric text raises an exception that ends the parse.
    ''' </summary>
    Public Structure rakuTravelRoomItem
        Dim hotelNo As String                        '施設番号
        Dim roomClass As String                      '部屋タイプ（内部コード用）
        Dim roomName As String                       '部屋タイプ名
        Dim planId As String                         'プランID
        Dim planName As String                       'プラン名
        Dim planContents As String                   'プラン内容説明
        Dim settleWay As String                      '決済方法
        Dim reserveUrl As String                     '予約画面リンク
        Dim stayDate As String                       '宿泊条件 1:土日 2:平日 3:その他
        '食事　無：0 / 有：1
        Dim pointRate As Integer                     'ポイント倍率
        Dim dinnerFlg As Integer                     '夕食有無
        Dim dinnerSelectFlg As Integer               '夕食　選択可能フラグ
        Dim breakfastFlg As Integer                  '朝食有無
        Dim breakFastSelectFlg As Integer            '朝食　選択可能フラグ
        Dim regularCharge As Integer                 '通常料金(総額)
        Dim rakutenCharge As Integer                 '実質料金(総額)

    End Structure

    '抽出データセット
    Public Shared arrRakuTravelHotelItem As New List(Of rakuTravelHotelItem)
    ''' <summary>
    ''' Both lists are shared by all callers and only grow during parsing. RakuTravelExpFDGV is the
    ''' only code here that clears them, so two parses without an output pass in between leave both
    ''' results in the lists.
    ''' </summary>
    Public Shared arrRakuTravelRoomItem As New List(Of rakuTravelRoomItem)
    ''' <summary>
    ''' [静的関数] 楽天トラベル/XML： 解析ライブラリ
    ''' XMLファイルを最終的にテーブル化する場合は、分割・解析する必要があるため、
    ''' 構造体を扱う解析ライブラリを別途作成したこのライブラリを使用します。
    ''' </summary>
    ''' <param name="RakuReqXml">データリクエストをかけて、取得したXMLファイル</param>
    ''' <param name="xmlDoc">XMLを格納するオブジェクト</param>
    ''' <returns>結果書き込み：true 失敗:false</returns>
    Public Shared Function RakuTravelReadXmlDoc(ByVal RakuReqXml As String, _
                                     ByVal xmlDoc As Xml.XmlDocument) As Boolean
        ' Starts as False and becomes True only after both lists are filled; any exception on the
        ' way leaves it False.
        RakuTravelReadXmlDoc = False
        Try
            Dim Status, StatusMsg As String
            'データリクエストをかけて、取得したデータの解析を行います
            Dim readerSettings As New XmlReaderSettings()
            ' Ignore skips a DOCTYPE declaration instead of throwing, which the default Prohibit
            ' setting would do.
            readerSettings.DtdProcessing = DtdProcessing.Ignore
            ' XmlReader.Create treats the string as a URI or file path, so this both fetches and
            ' parses the response; the reader is disposed once the document is loaded.
            Using reader As XmlReader = XmlReader.Create(RakuReqXml, readerSettings)
                xmlDoc.Load(reader)
            End Using
            'ステータスコードの解析を行い、エラーがないかを調べます
            Status = xmlDoc.GetElementsByTagName("Status").Item(0).InnerText
            ' Item(0) is Nothing when Status or StatusMsg is missing, so reading InnerText throws
            ' and the Catch below reports it.
            StatusMsg = xmlDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
            ' Each error status is shown and traced, but the function does not return here.
            ' Parsing continues and the result can still be True. Any other status value matches
            ' no case.
            Select Case Status
                Case "NotFound"
                    System.Windows.Forms.MessageBox.Show("ヒットしませんでした。" & StatusMsg, "楽天 : 見つかりません", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.Trace("[楽天トラベルAPI NotFound] : " & StatusMsg)
                Case "ServerError"
                    'サーバエラー
                    System.Windows.Forms.MessageBox.Show(StatusMsg, "楽天ウェブサービスエラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天トラベルAPI SvrErr] : " & StatusMsg)
                Case "ClientError"
                    'クライアントのエラー(パラメータ不正等)
                    System.Windows.Forms.MessageBox.Show(StatusMsg, "クライアントエラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天トラベルAPI ClientErr] : " & StatusMsg)
                Case "Maintenance"
                    'メンテナンス中
                    System.Windows.Forms.MessageBox.Show(StatusMsg, "メンテナンス中", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天トラベルAPI Maintenance] : " & StatusMsg)
            End Select
            '***************************************************
            ' 以下、部屋情報の解析
            Dim Nodes_room As XmlNodeList = xmlDoc.GetElementsByTagName("room")
            ' Builds one rakuTravelRoomItem per room element found anywhere in the document, in
            ' document order.
            For Each xn As XmlNode In Nodes_room
                Dim temprakutravelroom As New rakuTravelRoomItem
                ' Only direct children are matched by name. Unknown names are ignored, and a
                ' repeated name overwrites the earlier value.
                For Each xn2 As XmlNode In xn.ChildNodes()
                    '商品項目より商品を格納
                    If xn2.Name = "hotelNo" Then temprakutravelroom.hotelNo = xn2.InnerText         '施設番号
                    If xn2.Name = "roomClass" Then temprakutravelroom.roomClass = xn2.InnerText     '部屋タイプ（内部コード用）
                    If xn2.Name = "roomName" Then temprakutravelroom.roomName = xn2.InnerText       '部屋タイプ名
                    If xn2.Name = "planId" Then temprakutravelroom.planId = xn2.InnerText           'プランID
                    If xn2.Name = "planName" Then temprakutravelroom.planName = xn2.InnerText       'プラン名
                    If xn2.Name = "planContents" Then temprakutravelroom.planContents = xn2.InnerText   'プラン内容説明
                    ' pointRate and the four flag fields below are Integer, so text like "2"
                    ' converts to 2 while empty text throws.
                    If xn2.Name = "pointRate" Then temprakutravelroom.pointRate = xn2.InnerText     'ポイント倍率
                    If xn2.Name = "withDinnerFlag" Then temprakutravelroom.dinnerFlg = xn2.InnerText    '夕食有無
                    If xn2.Name = "dinnerSelectFlag" Then temprakutravelroom.dinnerSelectFlg = xn2.InnerText    '夕食　選択可能フラグ
                    If xn2.Name = "withBreakfastFlag" Then temprakutravelroom.breakfastFlg = xn2.InnerText    '朝食有無
                    If xn2.Name = "breakfastSelectFlag" Then temprakutravelroom.breakFastSelectFlg = xn2.InnerText    '朝食　選択可能フラグ
                    If xn2.Name = "settleWay" Then temprakutravelroom.settleWay = xn2.InnerText       '決済方法
                    ' dailyCharge holds nested charge elements; if it appears more than once, the
                    ' last one's values win.
                    If xn2.Name = "dailyCharge" Then
                        '部屋料金の格納
                        For Each xn3 As XmlNode In xn2.ChildNodes()
                            If xn3.Name = "regularCharge" Then
                                ' Empty text counts as 0, here and for rakutenCharge below.
                                If xn3.InnerText = "" Then temprakutravelroom.regularCharge = 0 Else temprakutravelroom.regularCharge = xn3.InnerText       '通常料金(総額)
                            End If
                            If xn3.Name = "rakutenCharge" Then
                                If xn3.InnerText = "" Then temprakutravelroom.rakutenCharge = 0 Else temprakutravelroom.rakutenCharge = xn3.InnerText       '実質料金(総額)
                            End If
                            If xn3.Name = "stayDate" Then temprakutravelroom.stayDate = xn3.InnerText       '宿泊条件 1:土日 2:平日 3:その他
                        Next
                    End If
                    If xn2.Name = "reserveAffiliateUrl" Then temprakutravelroom.reserveUrl = xn2.InnerText       '予約画面リンク
                Next
                '第1階層をアイテムとして追加
                arrRakuTravelRoomItem.Add(temprakutravelroom)
            Next
            '***************************************************
            ' 以下、施設情報の解析
            ' (※注意：データ件数が多くなる可能性がある)
            Dim Nodes_hotel As XmlNodeList = xmlDoc.GetElementsByTagName("hotel")
            ' Builds one rakuTravelHotelItem per hotel element, matched by child name just as for
            ' rooms. The list can hold several entries with the same hotelNo if the response
            ' repeats a hotel.
            For Each xn As XmlNode In Nodes_hotel
                Dim temprakutravelhotel As New rakuTravelHotelItem
                For Each xn2 As XmlNode In xn.ChildNodes()
                    '商品項目より商品を格納
                    If xn2.Name = "hotelNo" Then temprakutravelhotel.hotelNo = xn2.InnerText         '施設番号
                    If xn2.Name = "hotelName" Then temprakutravelhotel.hotelName = xn2.InnerText     '施設名
                    If xn2.Name = "hotelKanaName" Then temprakutravelhotel.hotelKanaName = xn2.InnerText       '施設名（カナ）
                    If xn2.Name = "hotelSpecial" Then temprakutravelhotel.hotelSpecial = xn2.InnerText           '施設特色
                    If xn2.Name = "checkinTime" Then temprakutravelhotel.checkinTime = xn2.InnerText   'チェックイン
                    If xn2.Name = "checkoutTime" Then temprakutravelhotel.checkoutTime = xn2.InnerText     'チェックアウト
                    If xn2.Name = "latitude" Then temprakutravelhotel.latitude = xn2.InnerText    '緯度
                    If xn2.Name = "longitude" Then temprakutravelhotel.longitude = xn2.InnerText    '経度
                    If xn2.Name = "postalCode" Then temprakutravelhotel.postalCode = xn2.InnerText    '郵便番号
                    If xn2.Name = "address1" Then temprakutravelhotel.address1 = xn2.InnerText   '所在地本体
                    If xn2.Name = "address2" Then temprakutravelhotel.address2 = xn2.InnerText     '所在地・建物名
                    If xn2.Name = "telephoneNo" Then temprakutravelhotel.telNo = xn2.InnerText       '問い合わせ先TEL
                    If xn2.Name = "faxNo" Then temprakutravelhotel.faxNo = xn2.InnerText           '問い合わせ先FAX
                    If xn2.Name = "access" Then temprakutravelhotel.access = xn2.InnerText   'アクセス詳細
                    If xn2.Name = "nearestStationName" Then temprakutravelhotel.nearestStation = xn2.InnerText     '最寄り駅
                    If xn2.Name = "parkingInformation" Then temprakutravelhotel.parkingInfo = xn2.InnerText       '駐車場
                    If xn2.Name = "hotelClassCode" Then temprakutravelhotel.hotelClassCode = xn2.InnerText           '施設分類コード
                    If xn2.Name = "hotelImageUrl" Then temprakutravelhotel.hotelImgUrl = xn2.InnerText   '施設画像URL
                    If xn2.Name = "hotelAffiliateUrl" Then temprakutravelhotel.link = xn2.InnerText     '施設詳細リンク先URL
                    If xn2.Name = "reserveTelephoneNo" Then temprakutravelhotel.reserveTelNo = xn2.InnerText       '施設問い合わせ連絡先
                Next
                '第1階層をアイテムとして追加
                arrRakuTravelHotelItem.Add(temprakutravelhotel)
            Next
            ' Reached only when both loops finish without an exception.
            RakuTravelReadXmlDoc = True
        Catch ex As Exception
            ' Any exception lands here, including a failed load, a missing status element or a
            ' failed number conversion; items added before the failure stay in the lists.
            System.Windows.Forms.MessageBox.Show(ex.Message, "例外エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天トラベルAPI exError] : " & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' [静的関数] 楽天トラベル/抽出データを出力/FDGV : 表形式の出力ライブラリ
    ''' </summary>
    ''' <param name="dgv">DataGridView</param>
    ''' <returns></returns>
    Public Shared Function RakuTravelExpFDGV(ByVal dgv As DataGridView)
        ' Adds one grid row per room item, in list order, and fills it from the hotel item with
        ' the same hotelNo; a room with no matching hotel leaves an empty row. With no As clause
        ' the function returns Object, and it always returns Nothing.
        Try
            ' Used as the index of the row just added, so rows line up only when the grid starts
            ' with no rows. It advances once per room even if no hotel matches.
            Dim tempCounter As Integer = 0

            '画像関連用
            Dim netImageRet As Byte
            Dim netImage As System.Drawing.Image = Nothing
            ' Declared outside the loops, so its value carries over between rows until a later
            ' image result replaces it.
            Dim netImageSml As System.Drawing.Image = Nothing
            ' Size limits passed to GetImgDataFromURL.GetWebImage along with each hotel image URL.
            Dim MaxHeight As Integer = 80
            Dim MaxWidth As Integer = 74
            '商品備考
            Dim iBiko As String = ""

            '円表示フォーマット設定
            '   フォーマット指定子として使います。
            '   c は通貨形式を表す - です
            dgv.Columns(15).DefaultCellStyle.Format = "c"

            '部屋情報を取得ループ
            For Each roomItem As rakuTravelRoomItem In arrRakuTravelRoomItem
                ' The row is added before searching for the hotel, so every room produces a row
                ' whether or not a hotel matches.
                dgv.Rows.Add()
                ' Linear scan of all hotels for each room. If several hotels share the hotelNo,
                ' each one rewrites the same row and the last one wins.
                For Each hotelItem As rakuTravelHotelItem In arrRakuTravelHotelItem
                    If hotelItem.hotelNo = roomItem.hotelNo Then
                        '画像があれば取り込み処理を行う
                        If hotelItem.hotelImgUrl <> "" Then
                            '画像取得オブジェクトより、縮小済オブジェクトの取得
                            netImageRet = GetImgDataFromURL.GetWebImage(hotelItem.hotelImgUrl, MaxHeight, MaxWidth, netImage)
                            ' Only codes 0, 1 and 99 are handled. Any other code leaves the row
                            ' height and image cell unchanged.
                            Select Case netImageRet
                                Case 0          '該当なし
                                    ' The thumbnail is 74 wide by 84 high, which matches the 84-pixel
                                    ' row height used in every branch. Made only when the download succeeded.
                                    netImageSml = netImage.GetThumbnailImage(74, 84, Nothing, Nothing)
                                    ' Only the thumbnail is shown, so the downloaded image is released.
                                    netImage.Dispose()
                                    If MaxHeight = 1 Then
                                        dgv.Rows(tempCounter).Height = 84
                                    Else
                                        dgv.Rows(tempCounter).Height = 84
                                    End If
                                    dgv.Item(1, tempCounter).Value = netImageSml
                                ' Code 1 clears the image and locks column 0. Through the check
                                ' below, it also fills the text columns with placeholders instead
                                ' of hotel data.
                                Case 1          '読込中
                                    dgv.Rows(tempCounter).Height = 84
                                    dgv.Item(1, tempCounter).Value = Nothing
                                    dgv.Item(0, tempCounter).ReadOnly = True
                                Case 99         '取得失敗
                                    dgv.Rows(tempCounter).Height = 84
                                    dgv.Item(1, tempCounter).Value = Nothing
                            End Select
                        Else
                            ' No lookup for this hotel, so the previous row's result must not mark it
                            ' invalid below.
                            netImageRet = 0
                            dgv.Rows(tempCounter).Height = 84
                        End If

                        'カラムにデータを入力
                        '画像は別な箇所にて加工中
                        If netImageRet = 1 Then
                            dgv.Item(2, tempCounter).Value = ""
                            dgv.Item(3, tempCounter).Value = "無効なアイテム"
                            dgv.Item(4, tempCounter).Value = ""
                            dgv.Item(5, tempCounter).Value = "施設情報が存在しません。"
                            dgv.Item(8, tempCounter).Value = ""
                            dgv.Item(9, tempCounter).Value = ""
                        Else
                            dgv.Item(2, tempCounter).Value = hotelItem.hotelNo
                            ' Shows the hotel name and plan name on two lines in the product name
                            ' column. When planName is empty the room name is used instead, so
                            ' roomName 和室 gives the hotel name, a line break, then 和室.
                            If roomItem.planName <> "" Then
                                dgv.Item(3, tempCounter).Value = hotelItem.hotelName & vbCrLf & roomItem.planName   '商品名
                            Else
                                dgv.Item(3, tempCounter).Value = hotelItem.hotelName & vbCrLf & roomItem.roomName   '商品名
                            End If
                            dgv.Item(4, tempCounter).Value = hotelItem.hotelName & "(" & hotelItem.hotelKanaName & ")"   '施設名(カナ)
                            dgv.Item(5, tempCounter).Value = roomItem.roomName   '部屋タイプ名
                            dgv.Item(6, tempCounter).Value = roomItem.planName   'プラン名
                            dgv.Item(7, tempCounter).Value = roomItem.planContents
                            dgv.Item(8, tempCounter).Value = hotelItem.hotelSpecial    '施設特色
                            dgv.Item(9, tempCounter).Value = hotelItem.nearestStation  '最寄り駅
                            '文字列情報に変換し、格納
                            Select Case roomItem.breakfastFlg
                                Case 0
                                    dgv.Item(10, tempCounter).Value = "×"   '朝食有無
                                Case 1
                                    dgv.Item(10, tempCounter).Value = "○"   '朝食有無
                            End Select
                            '文字列情報に変換し、格納
                            Select Case roomItem.breakFastSelectFlg
                                Case 0
                                    dgv.Item(11, tempCounter).Value = "不可"   '朝食　選択可能フラグ
                                Case 1
                                    dgv.Item(11, tempCounter).Value = "可"   '朝食　選択可能フラグ
                            End Select
                            '文字列情報に変換し、格納
                            Select Case roomItem.dinnerFlg
                                Case 0
                                    dgv.Item(12, tempCounter).Value = "×"   '夕食有無
                                Case 1
                                    dgv.Item(12, tempCounter).Value = "○"   '夕食有無
                            End Select
                            '文字列情報に変換し、格納
                            Select Case roomItem.dinnerSelectFlg
                                Case 0
                                    dgv.Item(13, tempCounter).Value = "不可"   '夕食　選択可能フラグ
                                Case 1
                                    dgv.Item(13, tempCounter).Value = "可"   '夕食　選択可能フラグ
                            End Select
                            dgv.Item(14, tempCounter).Value = roomItem.stayDate   '宿泊条件 1:土日 2:平日 3:その他
                            dgv.Item(15, tempCounter).Value = roomItem.rakutenCharge
                            ' Joins the postal mark, postal code, a space and both address parts,
                            ' with no separator between address1 and address2.
                            dgv.Item(16, tempCounter).Value = "〒" & hotelItem.postalCode & " " & hotelItem.address1 & hotelItem.address2   '住所
                            dgv.Item(17, tempCounter).Value = hotelItem.telNo  'TEL
                            dgv.Item(18, tempCounter).Value = hotelItem.faxNo  'FAX
                            dgv.Item(19, tempCounter).Value = hotelItem.access  'アクセス
                            dgv.Item(20, tempCounter).Value = hotelItem.checkinTime  'チェックイン時間
                            dgv.Item(21, tempCounter).Value = hotelItem.checkoutTime  'チェックアウト時間
                            dgv.Item(22, tempCounter).Value = hotelItem.parkingInfo  '駐車場
                            dgv.Item(23, tempCounter).Value = hotelItem.hotelClassCode   '施設分類コード
                            dgv.Item(24, tempCounter).Value = hotelItem.reserveTelNo     '施設問い合わせ連絡先
                            dgv.Item(25, tempCounter).Value = hotelItem.link    '商品リンク
                            dgv.Item(26, tempCounter).Value = roomItem.reserveUrl    '商品リンク
                            dgv.Item(27, tempCounter).Value = roomItem.pointRate    'ポイント倍率
                            dgv.Item(28, tempCounter).Value = hotelItem.hotelImgUrl   '画像URL
                            dgv.Item(29, tempCounter).Value = hotelItem.latitude    '緯度
                            dgv.Item(30, tempCounter).Value = hotelItem.longitude    '経度
                            ' Column 31 holds a 1-based sequence number, so the first room row
                            ' shows 1.
                            dgv.Item(31, tempCounter).Value = tempCounter + 1
                        End If

                    End If
                Next
                ' Advances once per room, keeping the counter equal to the number of rows added.
                tempCounter = tempCounter + 1
            Next
            ' Runs only when every row was written; an exception skips this call and the status
            ' text.
            Form1.CheckShowHotel()
            Form1.tslRTravel.Text = "検索完了 : " & dgv.RowCount & "件"

        Catch ex As Exception
            ' An exception stops output partway and leaves the rows already added in the grid.
            System.Windows.Forms.MessageBox.Show(ex.Message, "取得情報出力 例外エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[RakutenTravel Exp exError] : " & ex.Message)
        End Try
        ' Clearing happens after the Try, so both lists are emptied even when output failed.
        arrRakuTravelRoomItem.Clear()       'アイテムの削除 
        arrRakuTravelHotelItem.Clear()       'アイテムの削除 
        'メモリ開放
        Return Nothing
    End Function



End Class


End Namespace
