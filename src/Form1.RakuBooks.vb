Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 楽天ブックス検索結果表示 "
    ''' <summary>
    ''' 読み込んだ検索結果を、検索中の種別の出力処理で dgvRBooks に書き出す。
    ''' pnavCnt には表示したページ番号が入る。
    ''' </summary>
    Private Sub RakutenBooksNavigationShow(ByVal nextFlg As Boolean, ByVal pageCount As Integer, ByVal pageNo As Integer, _
                                           ByVal firstID As Integer, ByVal endNo As Integer, ByVal hitCnt As Integer, ByRef pnavCnt As Integer)
        Select Case RakuBooksCurrentCategory
            Case "Books"
                RakutenWebServiceAPI.RakutenBooksAnalyzeExp.RakuBooksExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "CD"
                RakutenWebServiceAPI.RakutenCDAnalyzeExp.RakuCDExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "DVD/BD"
                RakutenWebServiceAPI.RakutenDVDBDAnalyzeExp.RakuDVDBDExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "Game"
                RakutenWebServiceAPI.RakutenGameAnalyzeExp.RakuGameExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "Software"
                RakutenWebServiceAPI.RakutenSoftAnalyzeExp.RakuSoftExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
        End Select
        pnavCnt = pageNo
    End Sub
#End Region

#Region " 楽天パッケージソフト検索 "
    ''' <summary>
    ''' Same rules as the game query builder. It uses the software controls and the
    ''' "BooksSoftwareSearch" search type; the OS goes in the os slot.
    ''' </summary>
    Private Function RakuSoftSrchURLGet(ByVal strHits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim flg As Boolean = False
        Try
            Dim WSearchTitle As String = KeepInHistory(cboxRSoftTitle)
            Dim WSearchOS As String = KeepInHistory(cboxRSoftOS)
            Dim WSearchLabel As String = KeepInHistory(cboxRSoftLabel)
            Dim WSearchMakerCode As String = KeepInHistory(cboxRSoftMakerCode)
            Dim genreCodeText As String = Me.tvRakuSoftGenreNode.SelectedNode.Tag(0).ToString

            If RakutenBooksSrchQueryHelper.RakuBooksSrchUrlMake(rAffiliID, RakutenDevID, _
                                               WSearchTitle, "", _
                                               "", "", WSearchLabel, "", _
                                               WSearchOS, WSearchMakerCode, _
                                               "", 99, genreCodeText, _
                                               strHits, pNum, _
                                               Me.cboxRSoftStock.SelectedIndex, Me.cboxRSoftSort.SelectedItem, _
                                               "BooksSoftwareSearch", rakuReqXml) = False Then Exit Try
            flg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenSoft ItemGet exError] : " + ex.Message)
        End Try
        Return flg
    End Function
#End Region

#Region " 楽天ブックス絞込み表示 "
    ''' <summary>
    ''' 送料無料のみ(列19)と限定商品の種類(列20)で dgvRBooks の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowRakuBooks()
        For Each row As DataGridViewRow In dgvRBooks.Rows
            If row.IsNewRow Then Continue For
            Dim show As Boolean = True
            If chkShowRBooksPostage.Checked AndAlso CStr(row.Cells(19).Value) = "別" Then show = False
            If cboxShowRBooksLimited.SelectedIndex > 0 AndAlso CStr(row.Cells(20).Value) <> cboxShowRBooksLimited.Text Then show = False
            row.Visible = show
        Next
    End Sub

    Private Sub chkShowRBooks_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowRBooksPostage.CheckedChanged, cboxShowRBooksLimited.SelectedIndexChanged
        CheckShowRakuBooks()
    End Sub
#End Region

End Class
