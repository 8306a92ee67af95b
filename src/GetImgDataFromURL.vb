Imports System.Net

''' <summary>
''' ウェブ上の画像を取得し、指定された枠に収まる縮小画像を作る
''' </summary>
Public Class GetImgDataFromURL
    ''' <summary>
    ''' height と width に枠の大きさを渡すと、縮小画像の大きさが返る。
    ''' 返り値 : 0 = 画像あり、1 = 取得する画像なし、99 = ダウンロード失敗
    ''' </summary>
    Public Shared Function GetWebImage(ByVal url As String, ByRef height As Integer, ByRef width As Integer, ByRef img As System.Drawing.Image) As Byte
        ' Null or blank URLs return 1 without touching height, width or img.
        If url Is Nothing OrElse url.Trim() = "" Then Return 1
        Try
            Using wc As New WebClient()
                Using ms As New IO.MemoryStream(wc.DownloadData(url))
                    Using src As Image = Image.FromStream(ms)
                        ' Scale is capped at 1, so images are only shrunk. A 148×100 image in a
                        ' 74×64 frame gives min(0.5, 0.64) = 0.5, which is 74×50.
                        Dim scale As Double = Math.Min(1.0, Math.Min(width / src.Width, height / src.Height))
                        ' The new sizes are written back, so a caller that reuses the same
                        ' variables passes this result as the next frame.
                        width = Math.Max(1, CInt(src.Width * scale))
                        height = Math.Max(1, CInt(src.Height * scale))
                        ' The Bitmap is copied at the new size, so it still holds the picture
                        ' after src and the stream are disposed.
                        img = New Bitmap(src, width, height)
                    End Using
                End Using
            End Using
            Return 0
        Catch ex As Exception
            ' Any failure, including data that is not an image, returns 99 and leaves img as it
            ' was.
            Form1.Trace("[GetWebImage exError] : " & url & " : " & ex.Message)
            Return 99
        End Try
    End Function
End Class
