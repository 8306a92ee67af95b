' Builds the request URL for a vacant-hotel search by joining a caller-supplied base URL with
' query parameters made from the search settings, and writes it into the ByRef RakuReqXml. The
' shared function turns each setting into a "&name=value" fragment, leaves out counts of "0" and
' the no-limit price choice, and merges the ticked amenity flags into one comma-separated
' squeezeCondition. It returns True once the URL is built, or False after reporting an exception.
Imports System.Web

Public Class RTravelSrchQueryHelper
    ''' <summary>
    ''' The parameters are untyped, so they arrive as Object and are joined with &amp;. The query
    ''' begins directly after RakuReqUrl with "developerId=" and no separator, so the base URL must
    ''' already end with the query separator.
    ''' </summary>
    Public Shared Function RTravelSrchUrlMake( _
    ByVal RakuReqUrl, _
    ByVal rAffiliID, _
    ByVal rakuApiVer, _
    ByVal rakuDevID, _
    ByVal checkInDate, _
    ByVal checkOutDate, _
    ByVal adultNum, _
    ByVal upClassNum, _
    ByVal lowClassNum, _
    ByVal infantMBNum, _
    ByVal infantMNum, _
    ByVal infantBNum, _
    ByVal infantNum, _
    ByVal roomNum, _
    ByVal maxCharge, _
    ByVal minCharge, _
    ByVal mClassCode, _
    ByVal sClassCode, _
    ByVal detailClassCode, _
    ByVal searchRadius, _
    ByVal internet, _
    ByVal noSmoke, _
    ByVal daiyoku, _
    ByVal onsen, _
    ByVal  breakfast, _
    ByVal dinner, _
    ByRef RakuReqXml) _
    As Boolean

        Dim RakuAffiliParam As String
        ' The large region is always "japan". The middle, small and detail region codes and
        ' searchRadius are always sent, even when empty.
        Dim largeClassCodeParam As String
        ' The result is set True only after the whole URL has been assembled.
        RTravelSrchUrlMake = False

        Try
            '------------------------
            '検索APIリクエストURL生成
            '------------------------
            '開発者IDが何もない場合はダミーを追加
            If rakuDevID = "" Then
                ' An empty developer ID is replaced by a placeholder, so the parameter is never
                ' missing.
                rakuDevID = "developerId=YOUR_DEVELOPER_ID"
            Else
                rakuDevID = "developerId=" & rakuDevID
            End If

            'Ver 9.1 rAffiliID，checkInDate，checkOutDate，adultNumで必須になった
            rakuApiVer = "&version=" & rakuApiVer
            ' The affiliate ID, check-in date, check-out date and adult count are always included,
            ' even when blank.
            RakuAffiliParam = "&affiliateId=" & rAffiliID
            checkInDate = "&checkinDate=" & checkInDate
            checkOutDate = "&checkoutDate=" & checkOutDate
            adultNum = "&adultNum=" & adultNum

            '上級人数
            If upClassNum = "0" Then
                ' A count of exactly "0" drops the parameter altogether, while any other value,
                ' even empty, is sent. For example, "2" gives "&upClassNum=2".
                upClassNum = ""
            Else
                upClassNum = "&upClassNum=" & upClassNum
            End If

            '下級人数
            If lowClassNum = "0" Then
                lowClassNum = ""
            Else
                lowClassNum = "&lowClassNum=" & lowClassNum
            End If

            '乳児人数（食事・寝具一緒）
            If infantMBNum = "0" Then
                infantMBNum = ""
            Else
                infantMBNum = "&infantWithMBNum=" & infantMBNum
            End If

            '幼児人数（食事）
            If infantMNum = "0" Then
                infantMNum = ""
            Else
                infantMNum = "&infantWithMNum=" & infantMNum
            End If

            '幼児人数（寝具）
            If infantBNum = "0" Then
                infantBNum = ""
            Else
                infantBNum = "&infantWithBNum=" & infantBNum
            End If

            '乳児人数（寝具・食事なし）
            If infantNum = "0" Then
                infantNum = ""
            Else
                infantNum = "&infantWithoutMBNum=" & infantNum
            End If

            '地域_大
            largeClassCodeParam = "&largeClassCode=japan"

            '地域_中
            mClassCode = "&middleClassCode=" & mClassCode

            '地域_小
            sClassCode = "&smallClassCode=" & sClassCode

            '地域_詳細
            detailClassCode = "&detailClassCode=" & detailClassCode

            '半径検索
            searchRadius = "&searchRadius=" & searchRadius


            '下限価格
            If minCharge = "制限なし" Then
                ' The no-limit choice omits the bound. Any other value is passed through as it is,
                ' for example "&minCharge=5000".
                minCharge = ""
            Else
                minCharge = "&minCharge=" & minCharge
            End If

            '上限価格のコード
            If maxCharge = "制限なし" Then
                maxCharge = ""
            Else
                maxCharge = "&maxCharge=" & maxCharge
            End If

            '部屋数
            roomNum = "&roomNum=" & roomNum

            'Ver9.1 squeezeCondition コメント => 設備
            Dim squeezeCondition As String = ""
            ' The flags are appended in a fixed order: internet, onsen, kinen, daiyoku, breakfast,
            ' dinner. With internet and dinner set, the result is "internet,dinner".
            If internet = True Then
                squeezeCondition = "internet"
            End If
            If onsen = True Then
                ' A comma is added only when an earlier flag is already present, so the list never
                ' starts with a separator.
                If squeezeCondition = "" Then
                    squeezeCondition = squeezeCondition & "onsen"
                Else
                    squeezeCondition = squeezeCondition & ",onsen"
                End If
            End If
            If noSmoke = True Then
                If squeezeCondition = "" Then
                    squeezeCondition = squeezeCondition & "kinen"
                Else
                    squeezeCondition = squeezeCondition & ",kinen"
                End If
            End If
            If daiyoku = True Then
                If squeezeCondition = "" Then
                    squeezeCondition = squeezeCondition & "daiyoku"
                Else
                    squeezeCondition = squeezeCondition & ",daiyoku"
                End If
            End If

            If breakfast = True Then
                If squeezeCondition = "" Then
                    squeezeCondition = squeezeCondition & "breakfast"
                Else
                    squeezeCondition = squeezeCondition & ",breakfast"
                End If
            End If
            If dinner = True Then
                If squeezeCondition = "" Then
                    squeezeCondition = squeezeCondition & "dinner"
                Else
                    squeezeCondition = squeezeCondition & ",dinner"
                End If
            End If
            ' When no flag is set, the squeezeCondition parameter is left out entirely instead of
            ' being sent empty.
            If squeezeCondition <> "" Then
                squeezeCondition = "&squeezeCondition=" & squeezeCondition
            End If

            'リクエストURLとクエリストリングの生成
            RakuReqXml = RakuReqUrl & rakuDevID & rakuApiVer & RakuAffiliParam & "&operation=VacantHotelSearch" & checkInDate & checkOutDate & adultNum & upClassNum & lowClassNum & infantMBNum & infantMNum & infantBNum & infantNum & largeClassCodeParam & mClassCode & sClassCode & detailClassCode & searchRadius & minCharge & maxCharge & roomNum & squeezeCondition & "&datumType=1"
            ' The operation name sits near the front and datumType=1 at the end, and both are
            ' fixed for every request.
            RTravelSrchUrlMake = True

        Catch ex As Exception
            ' On any error the user sees the message and it is traced, the result stays False and
            ' RakuReqXml keeps whatever it held before the call.
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The trace records the same message that was shown in the dialog.
            Form1.Trace("[RTravel ItemGet exError] : " & ex.Message)
        End Try
    End Function
End Class
