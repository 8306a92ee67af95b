Option Strict On
Public Class PreviewBrowser

    ''' <summary>
    ''' Page shell with comment markers that the Show methods fill in. The stylesheet is loaded from
    ''' the css folder beside the executable. Form1's item detail pages (DETAIL_HTML) use it too.
    ''' </summary>
    Friend Shared ReadOnly PAGE_HTML As String = _
        "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & _
        "<html xmlns=""http://www.w3.org/1999/xhtml"" >" & _
        " <head>" & _
        "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""/>" & _
        "<meta http-equiv=""Content-Style-Type"" content=""text/css""/>" & _
        "<link rel=""stylesheet"" href=""" & Application.StartupPath & "\css\style.css"" type=""text/css""/>" & _
        "<title><!-- ItemTitle --></title>" & _
        "</head>" & _
        "<body>" & _
        "    <div>" & _
        "        <!-- ItemDetail -->" & _
        "    </div>" & _
        "</body>" & _
        "</html>"

    ''' <summary>This window's copy of the shell, which the Show methods fill in.</summary>
    Dim PREVIEW_HTML As String = PAGE_HTML

    Dim BIG_IMG As String = "<img src=""<!-- ImageURL -->"" />"

    ''' <summary>
    ''' Embedded Google Maps frame, centred on "latitude,longitude" (sll and ll). The latitude and
    ''' longitude markers each appear twice, and Replace fills every occurrence.
    ''' </summary>
    Dim HOTEL_MAP As String = "<div style=""text-align:center;"">" & _
        "<iframe width=""510"" height=""560"" frameborder=""0"" scrolling=""no"" marginheight=""0"" marginwidth=""0"" " & _
        "src=""http://www.google.co.jp/maps?f=q&amp;source=s_q&amp;hl=ja&amp;geocode=&amp;" & _
        "q=<!-- StrAddress -->&amp;sll=<!-- latitude -->,<!-- longitude -->&amp;" & _
        "ttype=dep&amp;noexp=0&amp;" & _
        "noal=0&amp;ie=UTF8&amp;ll=<!-- latitude -->,<!-- longitude -->&amp;" & _
        "z=14&amp;iwloc=A&amp;" & _
        "output=embed""></iframe>" & _
        "</div>"
    
    Public Sub New() 
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub
    ''' <summary>
    ''' The templates are overwritten in place, so an instance shows one preview. Later calls find
    ''' no markers, and the page stays as the first call left it.
    ''' </summary>
    Public Sub ShowImageURL(ByVal imgUrl As String)
        Try
            ' The URL is HTML-encoded because it goes inside a quoted src attribute.
            BIG_IMG = Replace(BIG_IMG, "<!-- ImageURL -->", System.Web.HttpUtility.HtmlEncode(imgUrl))
            PREVIEW_HTML = Replace(PREVIEW_HTML, "<!-- ItemDetail -->", BIG_IMG)
            wbShowPreview.DocumentText = PREVIEW_HTML
        Catch ex As Exception
            MessageBox.Show(ex.Message, "画像表示エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    
Public Sub ShowMapData(ByVal mapTitle As String, ByVal latitude As String, ByVal longitude As String)
        Try

            ' All three values go into the iframe src attribute. The address is URL-encoded, so that
            ' an ampersand or hash sign in it stays part of q; encoding the others keeps quotes and
            ' ampersands from ending the attribute early.
            mapTitle = System.Web.HttpUtility.UrlEncode(mapTitle)
            HOTEL_MAP = Replace(HOTEL_MAP, "<!-- StrAddress -->", mapTitle)
            HOTEL_MAP = Replace(HOTEL_MAP, "<!-- latitude -->", System.Web.HttpUtility.HtmlEncode(latitude))
            HOTEL_MAP = Replace(HOTEL_MAP, "<!-- longitude -->", System.Web.HttpUtility.HtmlEncode(longitude))
            PREVIEW_HTML = Replace(PREVIEW_HTML, "<!-- ItemDetail -->", HOTEL_MAP)
            wbShowPreview.DocumentText = PREVIEW_HTML
        Catch ex As Exception
            MessageBox.Show(ex.Message, "画像表示エラー", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
