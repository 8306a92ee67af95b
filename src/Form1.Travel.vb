Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 楽天トラベル絞込み表示 "
    ''' <summary>
    ''' 施設分類(列23)・朝食(列10)・夕食(列12)で dgvRTravel の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowHotel()
        For Each row As DataGridViewRow In dgvRTravel.Rows
            If row.IsNewRow Then Continue For
            Dim show As Boolean = True
            Select Case CStr(row.Cells(23).Value)
                Case "hotel" : show = chkShowHotel.Checked
                Case "ryokan" : show = chkShowRyokan.Checked
                Case "pension" : show = chkShowPension.Checked
            End Select
            If chkShowMorning.Checked AndAlso CStr(row.Cells(10).Value) <> "○" Then show = False
            If chkShowDinner.Checked AndAlso CStr(row.Cells(12).Value) <> "○" Then show = False
            row.Visible = show
        Next
    End Sub

    Private Sub chkShowHotelKind_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowHotel.CheckedChanged, chkShowRyokan.CheckedChanged, chkShowPension.CheckedChanged, chkShowMorning.CheckedChanged, chkShowDinner.CheckedChanged
        CheckShowHotel()
    End Sub
#End Region

End Class
