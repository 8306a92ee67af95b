Imports System.Text
Imports System.Security.Cryptography

Namespace AmazonProductAdvtApi
    ''' <summary>
    ''' 署名付きリクエストURLを作成する
    ''' </summary>
    Public Class SignedRequestHelper
        Private Const REQUEST_URI As String = "/onca/xml"
        Private Const REQUEST_METHOD As String = "GET"

        Private endPoint As String
        Private akid As String
        Private signer As HMAC

        Public Sub New(ByVal awsAccessKeyId As String, ByVal awsSecretKey As String, ByVal destination As String)
            ' The endpoint is lowercased once here because the same text goes into both the signed
            ' string and the returned URL's host. The two must match exactly, or the signature
            ' will not verify.
            endPoint = destination.ToLower()
            akid = awsAccessKeyId
            signer = New HMACSHA256(Encoding.UTF8.GetBytes(awsSecretKey))
        End Sub

        ''' <summary>
        ''' アクセスキーとタイムスタンプを加え、パラメータを並べ替えて署名したURLを返す
        ''' </summary>
        Public Function Sign(ByVal request As IDictionary(Of String, String)) As String
            ' Copying the caller's parameters into a dictionary ordered by ParamComparer fixes the
            ' key order of the canonical query string. The two assignments below overwrite any
            ' AWSAccessKeyId or Timestamp the caller passed in.
            Dim sortedMap As New SortedDictionary(Of String, String)(request, New ParamComparer())
            sortedMap("AWSAccessKeyId") = akid
            ' The timestamp is UTC to the second, so two calls in different seconds produce
            ' different signatures for the same parameters.
            sortedMap("Timestamp") = DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ")

            Dim canonicalQS As String = ConstructCanonicalQueryString(sortedMap)
            ' The string to sign is the method, host, path and query joined by LF. Changing the
            ' encoding or order in ConstructCanonicalQueryString therefore changes the signature.
            Dim toSign As String = REQUEST_METHOD & vbLf & endPoint & vbLf & REQUEST_URI & vbLf & canonicalQS
            Dim sig As String = Convert.ToBase64String(signer.ComputeHash(Encoding.UTF8.GetBytes(toSign)))

            ' Base64 can contain '+', '/' and '=', so the signature is percent-encoded like the
            ' other values.
            Return "http://" & endPoint & REQUEST_URI & "?" & canonicalQS & "&Signature=" & PercentEncodeRfc3986(sig)
        End Function

        Private Function ConstructCanonicalQueryString(ByVal sortedParamMap As SortedDictionary(Of String, String)) As String
            Dim builder As New StringBuilder()
            For Each kvp As KeyValuePair(Of String, String) In sortedParamMap
                If builder.Length > 0 Then builder.Append("&")
                builder.Append(PercentEncodeRfc3986(kvp.Key)).Append("=").Append(PercentEncodeRfc3986(kvp.Value))
            Next
            Return builder.ToString()
        End Function

        ''' <summary>
        ''' RFC 3986 に従って UTF-8 でパーセントエンコードする(16進は大文字)
        ''' </summary>
        Private Function PercentEncodeRfc3986(ByVal str As String) As String
            Dim builder As New StringBuilder()
            For Each b As Byte In Encoding.UTF8.GetBytes(str)
                ' Each UTF-8 byte is tested as its own character. Bytes of multibyte characters
                ' are 0x80 or above, fail every test below, and are always escaped.
                Dim c As Char = ChrW(b)
                If (c >= "A"c AndAlso c <= "Z"c) OrElse (c >= "a"c AndAlso c <= "z"c) OrElse (c >= "0"c AndAlso c <= "9"c) OrElse "-_.~".IndexOf(c) >= 0 Then
                    builder.Append(c)
                Else
                    ' "X2" gives two uppercase hex digits: a space becomes "%20" and '*' becomes
                    ' "%2A".
                    builder.Append("%").Append(b.ToString("X2"))
                End If
            Next
            Return builder.ToString()
        End Function
    End Class
End Namespace
