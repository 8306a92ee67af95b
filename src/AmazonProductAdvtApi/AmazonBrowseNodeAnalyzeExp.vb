Imports System.Net
Imports System.Xml

Namespace AmazonProductAdvtApi

    Public Class AmazonBrowseNodeAnalyzeExp

        ''' <summary>
        ''' Fetches the BrowseNodeLookup reply at AmaReqXml and returns the looked-up node's
        ''' Children/BrowseNode entries as {BrowseNodeId, Name} pairs. A node without Children gives
        ''' an empty list. Service errors and exceptions are reported to the user and return False.
        ''' </summary>
        Public Shared Function AmaReadBrowseNodeXmlDoc(ByVal AmaReqXml As String, ByRef children As List(Of String())) As Boolean
            children = New List(Of String())

            Try
                Dim myRequest As HttpWebRequest = CType(WebRequest.Create(AmaReqXml), HttpWebRequest)
                Dim xDom As New XmlDocument
                ' Keeps the loader from fetching external DTDs or entities referenced by the reply.
                xDom.XmlResolver = Nothing
                Using rcvResponse As HttpWebResponse = CType(myRequest.GetResponse(), HttpWebResponse)
                    xDom.Load(rcvResponse.GetResponseStream)
                End Using

                For Each node As XmlNode In xDom.GetElementsByTagName("Request").Item(0).ChildNodes
                    If node.Name = "Errors" Then
                        Dim errCode As String = xDom.GetElementsByTagName("Code").Item(0).InnerText
                        Dim errMsg As String = xDom.GetElementsByTagName("Message").Item(0).InnerText
                        MessageBox.Show(errMsg, "Amazonリクエストエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Form1.Trace("[Amazon BrowseNode Error] : " & errMsg & " [Code : " & errCode & "]")
                        Return False
                    End If
                Next

                ' Only the first Children element belongs to the looked-up node; Ancestors hold no
                ' Children.
                Dim childrenNode As XmlNode = xDom.GetElementsByTagName("Children").Item(0)
                If childrenNode IsNot Nothing Then
                    For Each browseNode As XmlNode In childrenNode.ChildNodes
                        If browseNode.Name = "BrowseNode" Then
                            Dim nodeId As String = "", nodeName As String = ""
                            For Each node As XmlNode In browseNode.ChildNodes
                                If node.Name = "BrowseNodeId" Then nodeId = node.InnerText
                                If node.Name = "Name" Then nodeName = node.InnerText
                            Next
                            children.Add(New String() {nodeId, nodeName})
                        End If
                    Next
                End If

                Return True

            Catch ex As Exception
                ' As in AmaReadXmlDoc, a 403 is taken as a sign of bad API credentials.
                If ex.Message.Contains("403") Then
                    MessageBox.Show(ex.Message & vbCrLf & "API接続設定のAmazon用の設定値に問題がある可能性があります。" & vbCrLf & "アクセスキー、シークレットアクセスキー、およびアソシエイトIDの全てが入力されているか、または誤りがないか確認してください。", "Amazonカテゴリー取得例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(ex.Message, "Amazonカテゴリー取得例外エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Form1.Trace("[Amazon BrowseNode exError] : " & ex.Message)
            End Try

            Return False

        End Function

    End Class

End Namespace
