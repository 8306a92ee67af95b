Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 楽天ランキング絞込み表示 "
    ''' <summary>
    ''' 税込(列8)・送料込(列9)・カード決済(列16)・販売可能(列20)で dgvRRank の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowRRanking()
        For Each row As DataGridViewRow In dgvRRank.Rows
            If row.IsNewRow Then Continue For
            row.Visible = Not ((chkShowRRankTax.Checked AndAlso CStr(row.Cells(8).Value) <> "込") OrElse _
                               (chkShowRRankPostage.Checked AndAlso CStr(row.Cells(9).Value) <> "込") OrElse _
                               (chkShowRRankCredit.Checked AndAlso CStr(row.Cells(16).Value) <> "1") OrElse _
                               (chkShowRRankAvaila.Checked AndAlso CStr(row.Cells(20).Value) <> "1"))
        Next
    End Sub

    Private Sub chkShowRRank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowRRankTax.CheckedChanged, chkShowRRankPostage.CheckedChanged, chkShowRRankCredit.CheckedChanged, chkShowRRankAvaila.CheckedChanged
        CheckShowRRanking()
    End Sub
#End Region

End Class
