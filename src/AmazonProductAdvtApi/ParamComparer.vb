' Defines an IComparer(Of String) that orders parameter names by ordinal character code rather
' than by culture rules.
Imports System.Collections.Generic
Imports System.Web
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic

Namespace AmazonProductAdvtApi
    ''' <summary>
    ''' パラメータコンパレータ
    ''' </summary>
    Class ParamComparer
        Implements IComparer(Of String)

#Region "パブリックメソッド"
        ''' <summary>
        ''' パラメータの順序を決める
        ''' </summary>
        ''' <param name="p1">文字列1</param>
        ''' <param name="p2">文字列2</param>
        Public Function Compare(ByVal p1 As String, ByVal p2 As String) As Integer Implements System.Collections.Generic.IComparer(Of String).Compare
            ' Ordinal comparison puts uppercase before lowercase: "Version" sorts before "browse"
            ' because 'V' (86) is below 'b' (98). A null string sorts before any non-null one.
            Return String.CompareOrdinal(p1, p2)
        End Function
#End Region

    End Class
End Namespace
