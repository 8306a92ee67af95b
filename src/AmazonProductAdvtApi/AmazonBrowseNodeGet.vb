' Builds a signed BrowseNodeLookup request for one browse node by filling a parameter dictionary
' and passing it to SignedRequestHelper with the access ID, secret key and fixed host. The result
' of helper.Sign is returned. Any exception is shown in a message box, written to Form1.Trace, and
' yields Nothing.
Imports System.Web
Imports System.Collections.Generic
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic

Namespace AmazonProductAdvtApi
    Public Class AmazonBrowseNodeGet

        Private Const DESTINATION As String = "ecs.amazonaws.jp"

        ''' <summary>
        ''' The parameters have no declared types, so they arrive as Object and browseNodeID is
        ''' converted to String when it is stored.
        ''' </summary>
        Shared Function Main(ByVal awsAccessID, ByVal awsSecretKey, ByVal browseNodeID)

            Try
                Dim helper As SignedRequestHelper = _
                    New SignedRequestHelper(awsAccessID, awsSecretKey, DESTINATION)

                Dim params As IDictionary(Of String, String) = _
                                                        New Dictionary(Of String, String)

                params("Service") = "AWSECommerceService"
                params("Version") = Form1.amaApiVer
                params("Operation") = "BrowseNodeLookup"
                params("BrowseNodeId") = browseNodeID

                Return helper.Sign(params)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Amazon署名認証メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[PAAPI Main exError] : " & ex.Message)
                Return Nothing
            End Try

        End Function


    End Class
End Namespace
