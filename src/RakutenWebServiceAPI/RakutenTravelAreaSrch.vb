' Downloads the Rakuten Travel area code hierarchy and rewrites it as tab-separated text files in
' one directory, while also recording one areaItem per middle class in the shared arrAreaItem
' list. After checking the response status, it deletes every file in the directory. It then writes
' each middle class code and name to a _prefecture file, each small class to a file named after
' its middle class code, and each detail class to a file named after its small class code. The
' directory argument must end with a separator, because it is used both trimmed by one character
' and as a file name prefix.
Imports System.IO
Imports System.Web
Imports System.Xml

Namespace RakutenWebServiceAPI

Public Class RakutenTravelAreaSrch
    ' このTravelAreaは、1つの要素に相当するものと考えられます。
    Public Structure areaItem
        Dim prefName, prefCode As String '都道府県名　＆　都道府県コード
        Dim cityName, cityCode As String  '市区町村名　＆　市区町村コード
        Dim locoName, locoCode As String
    End Structure
    ''' <summary>
    ''' Grows by one item per middleClass on each call and is never cleared here. Each item keeps
    ''' the last city and detail values seen under that middle class.
    ''' </summary>
    Public Shared arrAreaItem As New List(Of areaItem)
    ''' <summary>
    ''' [静的関数] 楽天トラベル/XML： エリアコードを列挙するデータリクエストを発行し、XMLファイルを出力する 
    ''' </summary>
    ''' <param name="RakuTravelAreaDir">データディレクトリ</param>
    ''' <param name="AreaCodeRefreshURL">エリアコード取得用URL</param>
    ''' <returns>結果書き込み：true 失敗:false</returns>
    Public Shared Function areaCodeReadXmlDoc(ByVal RakuTravelAreaDir As String, _
                                     ByVal AreaCodeRefreshURL As String) As Boolean
        ' A fresh document is created on each call rather than being passed in by the caller.
        Dim xmlDoc As New Xml.XmlDocument
        areaCodeReadXmlDoc = False
        Try
            Dim Status, StatusMsg As String
            Dim readerSettings As New XmlReaderSettings()
            readerSettings.DtdProcessing = DtdProcessing.Ignore
            Using reader As XmlReader = XmlReader.Create(AreaCodeRefreshURL, readerSettings)
                xmlDoc.Load(reader)
            End Using
            ' A missing Status or StatusMsg element throws here and the function returns False.
            ' The four error statuses also return False, before any file is deleted or rewritten.
            Status = xmlDoc.GetElementsByTagName("Status").Item(0).InnerText
            StatusMsg = xmlDoc.GetElementsByTagName("StatusMsg").Item(0).InnerText
            Select Case Status
                Case "NotFound"
                    System.Windows.Forms.MessageBox.Show("ヒットしませんでした。" & StatusMsg, "楽天 : 見つかりません", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Form1.Trace("[楽天API NotFound] : " & StatusMsg)
                    Exit Function
                Case "ServerError"
                    'サーバエラー
                    System.Windows.Forms.MessageBox.Show(StatusMsg, "楽天ウェブサービスエラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API SvrErr] : " & StatusMsg)
                    Exit Function
                Case "ClientError"
                    'クライアントのエラー(パラメータ不正等)
                    System.Windows.Forms.MessageBox.Show(StatusMsg, "クライアントエラー", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API ClientErr] : " & StatusMsg)
                    Exit Function
                Case "Maintenance"
                    'メンテナンス中
                    System.Windows.Forms.MessageBox.Show(StatusMsg, "メンテナンス中", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Form1.Trace("[楽天API Maintenance] : " & StatusMsg)
                    Exit Function
            End Select
            ' このエリアの凡庸構造体を使うと、エリアコードを検出しそのリストを出力することができます。

            'データを書き込むためのすべてのデータを消去し、新しいデータを挿入していきます。
            'このディレクトリに対して書き込みを行う
            '一度すべてのファイルを消去する
            For Each stFile As String In My.Computer.FileSystem.GetFiles(RakuTravelAreaDir.Substring(0, RakuTravelAreaDir.Length - 1))
                My.Computer.FileSystem.DeleteFile(stFile)
            Next
            '以下、ファイル単位の処理(majorClass別)
            'このノード : majorClass (pref)に続く中分類で一括処理します
            Dim Nodes_middle As Xml.XmlNodeList = xmlDoc.GetElementsByTagName("middleClass")
            ' Each line is code, tab, name and CRLF, written as the child elements arrive, so it
            ' relies on middleClassCode coming before middleClassName.
            Using Prefsw As New StreamWriter(RakuTravelAreaDir & "_prefecture")
                '凡庸モデル
                For Each xn As Xml.XmlNode In Nodes_middle
                    Dim rkareaItem As New areaItem
                    For Each xn2 As Xml.XmlNode In xn.ChildNodes()
                        If xn2.Name = "middleClassCode" Then
                            Prefsw.Write(xn2.InnerText)
                            rkareaItem.prefCode = xn2.InnerText
                        End If
                        If xn2.Name = "middleClassName" Then
                            Prefsw.Write(vbTab & xn2.InnerText & vbCrLf)
                            rkareaItem.prefName = xn2.InnerText
                        End If
                        If xn2.Name = "smallClass" Then
                            '　ノード smallClassから市区町村のコード群を取り出す、これを出力していく
                            Using CitySw As New StreamWriter(RakuTravelAreaDir & rkareaItem.prefCode, True)
                                Dim Nodes_small As Xml.XmlNodeList = xn2.ChildNodes()
                                For Each xn4 As Xml.XmlNode In Nodes_small
                                    If xn4.Name = "smallClassCode" Then
                                        '中分類=小分類の場合、ファイル名が重複することになるため、
                                        '○○Smallという形式のファイル名に変更する
                                        '・安曇野市 565133000  ,  篠ノ井 563956500
                                        '中分類=小分類の場合(立科、霧ヶ峰を抜かす)
                                        If rkareaItem.prefCode = xn4.InnerText Then
                                            ' The suffix keeps the detail file, named by cityCode,
                                            ' apart from the city file named by the equal
                                            ' prefCode.
                                            CitySw.Write(xn4.InnerText & "Small")
                                            rkareaItem.cityCode = xn4.InnerText & "Small"
                                        Else
                                            CitySw.Write(xn4.InnerText)
                                            rkareaItem.cityCode = xn4.InnerText
                                        End If
                                    End If
                                    If xn4.Name = "smallClassName" Then
                                        CitySw.Write(vbTab & xn4.InnerText & vbCrLf)
                                        rkareaItem.cityName = xn4.InnerText
                                    End If
                                    '地方を参照している箇所ならば、そこから分岐させて参照
                                    If xn4.Name = "detailClass" Then
                                        Dim parentcity As String
                                        '例外の対策 : 立科、霧ヶ峰　小分類=中分類
                                        parentcity = rkareaItem.cityCode
                                        If File.Exists(RakuTravelAreaDir & parentcity) = True Then
                                        End If
                                        Using LocoSw As New StreamWriter(RakuTravelAreaDir & parentcity, True)
                                            Dim Nodes_detail As Xml.XmlNodeList = xn4.ChildNodes()
                                            For Each xn5 As Xml.XmlNode In Nodes_detail
                                                If xn5.Name = "detailClassCode" Then
                                                    LocoSw.Write(xn5.InnerText)
                                                    rkareaItem.locoCode = xn5.InnerText
                                                End If
                                                If xn5.Name = "detailClassName" Then
                                                    LocoSw.Write(vbTab & xn5.InnerText & vbCrLf)
                                                    rkareaItem.locoName = xn5.InnerText
                                                End If
                                            Next
                                        End Using
                                    Else
                                        ' Every child other than detailClass resets the locality
                                        ' fields, including the code and name elements. They stay
                                        ' set only if detailClass is the last child read.
                                        rkareaItem.locoCode = ""
                                        rkareaItem.locoName = ""
                                    End If
                                Next
                            End Using
                        End If
                    Next
                    ' Added once per middleClass, after all its children are read.
                    arrAreaItem.Add(rkareaItem)
                Next
            End Using
            ' True only after every file has been written and closed.
            areaCodeReadXmlDoc = True
        Catch ex As Exception
            ' A failure after the delete loop leaves the directory partly rewritten and the
            ' function returning False.
            System.Windows.Forms.MessageBox.Show(ex.Message, "例外エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Form1.Trace("[楽天API exError] : " & ex.Message)
        End Try
    End Function


End Class


End Namespace
