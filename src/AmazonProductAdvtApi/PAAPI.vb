' Builds a signed Product Advertising search request. Service, version and associate tag entries
' are always set. Each other search option is added only when it is non-empty. The dictionary then
' goes to SignedRequestHelper.Sign, and its result is returned. Failures are shown in a message
' box, logged through Form1.Trace, and yield Nothing.
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic
Imports System.Web

Namespace AmazonProductAdvtApi
    Public Class PAAPI

        Private Const DESTINATION As String = "ecs.amazonaws.jp"

        ''' <summary>
        ''' All fourteen parameters are untyped Objects, so the checks against "" and 0 below depend
        ''' on late-bound conversion. Operation is optional here too, set only when ope is
        ''' non-empty.
        ''' </summary>
        Shared Function Main(ByVal awsAccessID, ByVal awsSecretKey, ByVal amaAssID, ByVal Keyword, ByVal condition,
                             ByVal marchantId, ByVal maxPrice, ByVal minPrice, ByVal ope, ByVal ResGroup,
                             ByVal srchIndex, ByVal brwsNode, ByVal amaSort, ByVal ItemPage)

            Try

                Dim helper As SignedRequestHelper = _
                        New SignedRequestHelper(awsAccessID, awsSecretKey, DESTINATION)

                Dim params As IDictionary(Of String, String) = _
                                                        New Dictionary(Of String, String)

                params("Service") = "AWSECommerceService"
                params("Version") = Form1.amaApiVer
                params("AssociateTag") = amaAssID

                ' Nothing also compares equal to "" in VB, so either one leaves the key out. For
                ' example, Keyword "" with srchIndex "Books" sends SearchIndex but no Keywords.
                If Not ope = "" Then params("Operation") = ope
                If Not marchantId = "" Then params("MerchantId") = marchantId
                If Not srchIndex = "" Then params("SearchIndex") = srchIndex
                If Not brwsNode = "" Then params("BrowseNode") = brwsNode
                If Not Keyword = "" Then params("Keywords") = Keyword
                If Not minPrice = "" Then params("MinimumPrice") = minPrice
                If Not maxPrice = "" Then params("MaximumPrice") = maxPrice
                If Not condition = "" Then params("Condition") = condition
                If Not amaSort = "" Then params("Sort") = amaSort
                ' ItemPage is tested against 0 rather than "", so page 0 omits the key, while page
                ' 2 is stored as the string "2".
                If Not ItemPage = 0 Then params("ItemPage") = ItemPage
                If Not ResGroup = "" Then params("ResponseGroup") = ResGroup

                Return helper.Sign(params)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Amazon署名認証メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Form1.Trace("[PAAPI Main exError] : " & ex.Message)
                Return Nothing
            End Try

        End Function

    End Class
End Namespace
