Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 楽天トラベル フィールド "
    ''' <summary>エリアファイルのフォルダ(末尾は区切り文字)</summary>
    Public RakuTravelAreaDir As String = Application.StartupPath & "\rgenre\Travel\"
    ''' <summary>
    ''' API version sent both in the GetAreaClass request and in every hotel search URL, so the area
    ''' codes and the search come from one version.
    ''' </summary>
    Public RakuTravelApiVer As String = "2009-10-20"
#End Region

#Region " 楽天トラベル起動時 "
    Private Sub Form1_LoadTravel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tree root is rebuilt from the "_prefecture" file in the area folder; the same call
        ' runs again after the area files are downloaded.
        GenreTreeRootLoad(tvRakuTravelArea, RakuTravelAreaDir & "_prefecture", btnCityCode)
        ' 人数は大人1名・子供なし、チェックアウトは翌日(設定の既定値にない項目)
        For Each cbox As ComboBox In New ComboBox() {cboxRTravelAdultNum, cboxRTracvelUpNum, cboxRTravelLowNum, _
                cboxRTravelInfantMBNum, cboxRTravelInfantMNum, cboxRTravelInfantBNum, cboxRTravelInfantNum}
            ' Each of these combo boxes must already hold at least one item, because setting index
            ' 0 on an empty list throws.
            cbox.SelectedIndex = 0
        Next
        ' AddDays rolls over month ends, so a check-in of the 31st gives a check-out on the 1st of
        ' the next month.
        dtpCheckOut.Value = dtpCheckIn.Value.AddDays(1)
    End Sub
#End Region

#Region " 楽天トラベル地域ノードをTVに表示 "
    ''' <summary>
    ''' Runs before the node becomes selected, so its child nodes are read from files under the area
    ''' folder first.
    ''' </summary>
    Private Sub tvRakuTravelArea_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuTravelArea.BeforeSelect
        ' 中分類・小分類の子は、コード名のファイルから読む(ジャンルツリーと同じ形式)
        GenreTreeNodeOpen(e.Node, RakuTravelAreaDir)
    End Sub

    Private Sub btnCityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCityCode.Click
        ' Does nothing if the folder already exists, and makes sure the area download has
        ' somewhere to write its files.
        Directory.CreateDirectory(RakuTravelAreaDir)
        If RakutenWebServiceAPI.RakutenTravelAreaSrch.areaCodeReadXmlDoc(RakuTravelAreaDir, RakuReqBaseURL & "developerId=" & RakutenDevID & _
                                                                        "&operation=GetAreaClass&version=" & RakuTravelApiVer) Then
            ' The tree is reloaded only when the area download reports success; on failure the old
            ' tree stays.
            GenreTreeRootLoad(tvRakuTravelArea, RakuTravelAreaDir & "_prefecture", btnCityCode)
        End If
    End Sub
#End Region

#Region " 楽天トラベル検索 "
    Private Sub btnRTravelGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTravelGet.Click
        Dim reqUrl As String = ""
        My.Forms.Msg.Show()
        ' Forces the message window to paint now, because the request below runs on the UI thread
        ' and blocks further painting until it returns.
        My.Forms.Msg.Refresh()
        ' Cleared before the request, so a failed search leaves the grid empty rather than showing
        ' old results.
        dgvRTravel.Rows.Clear()
        ' 選択ノードから上へ、階層(0=中,1=小,2=詳細)ごとのコード。"Small" はファイル名だけの接尾辞
        Dim areaCodes() As String = {"", "", ""}
        ' Walks from the selected node up to the root, writing each node's code at its Level. A
        ' selected level-1 node fills slots 0 and 1 and leaves slot 2 as "".
        Dim areaNode As TreeNode = tvRakuTravelArea.SelectedNode
        While areaNode IsNot Nothing
            areaCodes(areaNode.Level) = Replace(areaNode.Tag(0).ToString, "Small", "")
            areaNode = areaNode.Parent
        End While
        ' AndAlso means the reply is fetched only when a URL was built into reqUrl, and the grid
        ' is filled only when both steps return True.
        If RTravelSrchQueryHelper.RTravelSrchUrlMake(RakuReqBaseURL, rAffiliID, RakuTravelApiVer, RakutenDevID, _
                                                     dtpCheckIn.Value.ToString("yyyy-MM-dd"), dtpCheckOut.Value.ToString("yyyy-MM-dd"), _
                                                     cboxRTravelAdultNum.Text, cboxRTracvelUpNum.Text, cboxRTravelLowNum.Text, _
                                                     cboxRTravelInfantMBNum.Text, cboxRTravelInfantMNum.Text, cboxRTravelInfantBNum.Text, _
                                                     cboxRTravelInfantNum.Text, cboxRTravelRoomNum.Text, cboxRTravelMaxCharge.Text, _
                                                     cboxRTravelMinChg.Text, areaCodes(0), areaCodes(1), areaCodes(2), cboxRTravelRadius.Text, _
                                                     chkRTInternet.Checked, chkRTSmoke.Checked, chkRTSpa.Checked, chkRTOnsen.Checked, _
                                                     chkMorning.Checked, chkDinner.Checked, reqUrl) = True AndAlso _
           RakutenWebServiceAPI.RakutenTravelAnalyzeExp.RakuTravelReadXmlDoc(reqUrl, New XmlDocument) = True Then
            RakutenWebServiceAPI.RakutenTravelAnalyzeExp.RakuTravelExpFDGV(dgvRTravel)
        End If
        My.Forms.Msg.Close()
    End Sub
#End Region

#Region " 楽天トラベル詳細・予約・施設情報・地図・マイリスト "
    Private Sub BtnRTravelReserve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRTravelReserve.Click
        ShowInBrowserTab(RTravelReserveURL)
    End Sub

    Private Sub btnRTravelHotelInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTravelHotelInfo.Click
        ShowInBrowserTab(RTravelHotelURL)
    End Sub

    Private Sub btnRTravelMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTravelMap.Click
        ' A new map window is created on each click, so earlier map windows stay open.
        Dim map As New PreviewBrowser
        map.ShowMapData(RTravelHotelNameForMap, RTravelLatitude, RTravelLongitude)
        map.Show()
    End Sub

    Private Sub btnAddMyListRTravel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMyListRTravel.Click
        AddCheckedRowsToMyList(dgvRTravel, dgvMyListRTravel)
    End Sub
#End Region

#Region " 楽天トラベル絞込み表示 "
    ''' <summary>
    ''' 施設分類(列23)・朝食(列10)・夕食(列12)で dgvRTravel の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowHotel()
        For Each row As DataGridViewRow In dgvRTravel.Rows
            If row.IsNewRow Then Continue For
            Dim show As Boolean = True
            ' Kinds other than these three are not filtered by kind and stay visible unless a meal
            ' filter hides them.
            Select Case CStr(row.Cells(23).Value)
                Case "hotel" : show = chkShowHotel.Checked
                Case "ryokan" : show = chkShowRyokan.Checked
                Case "pension" : show = chkShowPension.Checked
            End Select
            ' An empty cell counts as not "○". For example, a ryokan row with "○" in column 10 but
            ' not in column 12 is hidden whenever the dinner filter is on, even if ryokan is
            ' checked.
            If chkShowMorning.Checked AndAlso CStr(row.Cells(10).Value) <> "○" Then show = False
            If chkShowDinner.Checked AndAlso CStr(row.Cells(12).Value) <> "○" Then show = False
            row.Visible = show
        Next
    End Sub

    ''' <summary>
    ''' Any of the five boxes re-evaluates every row from scratch.
    ''' </summary>
    Private Sub chkShowHotelKind_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowHotel.CheckedChanged, chkShowRyokan.CheckedChanged, chkShowPension.CheckedChanged, chkShowMorning.CheckedChanged, chkShowDinner.CheckedChanged
        CheckShowHotel()
    End Sub
#End Region

End Class
