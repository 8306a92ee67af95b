Imports Exp = 楽々ショッピー.RakutenWebServiceAPI.RakutenTravelAnalyzeExp
Imports Area = 楽々ショッピー.RakutenWebServiceAPI.RakutenTravelAreaSrch

''' <summary>
''' The travel tab against the local replacement (stubs/data/travel_*.tsv): area refresh and tree,
''' vacancy search, display filter, detail with its reserve, hotel and map buttons, My List.
''' </summary>
Public Class TravelTests
    ''' <summary>
    ''' Shows the tab (fetching the areas when the tree is empty) and searches the area, given by node
    ''' texts, for one room with no condition but onsen, every kind shown.
    ''' </summary>
    Private Shared Function Search(ByVal area() As String, Optional ByVal onsen As Boolean = False, Optional ByVal rooms As String = "1") As Form1
        ' The default instance is shared by every test on the Ui thread, so the area tree, grid
        ' rows and check boxes carry over from earlier tests unless a test resets them.
        Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
        f.Show()
        f.tabConMain.SelectedTab = f.tabRakuTravel
        ' The refresh runs only while the tree has no nodes. The first search in a run fills the
        ' tree, and later searches reuse it.
        If f.tvRakuTravelArea.Nodes.Count = 0 Then f.btnCityCode.PerformClick()
        Dim nodes = f.tvRakuTravelArea.Nodes
        For Each name In area
            ' Each name is matched one level deeper: the first among the top nodes, the next among
            ' the children of the node just selected. So {"北海道", "札幌"} selects 札幌 under 北海道. First
            ' throws when a name is missing at that level, which fails the test.
            f.tvRakuTravelArea.SelectedNode = nodes.Cast(Of TreeNode)().First(Function(n) n.Text = name)
            nodes = f.tvRakuTravelArea.SelectedNode.Nodes
        Next
        f.cboxRTravelRoomNum.SelectedItem = rooms
        ' Every condition and meal box is cleared so that no earlier test narrows this search.
        ' Onsen is the only condition left to the caller.
        For Each c In {f.chkRTInternet, f.chkRTSmoke, f.chkRTSpa, f.chkMorning, f.chkDinner, f.chkShowMorning, f.chkShowDinner}
            c.Checked = False
        Next
        ' Both kind boxes are checked so that hotel and ryokan rows all stay visible.
        f.chkShowHotel.Checked = True : f.chkShowRyokan.Checked = True : f.chkRTOnsen.Checked = onsen
        f.btnRTravelGet.PerformClick()
        Return f
    End Function

    Private Shared Function Col(ByVal f As Form1, ByVal c As Integer) As String()
        ' Only visible rows are read, in grid order, so rows hidden by the display filter drop out
        ' of every result.
        Return f.dgvRTravel.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells(c).Value)).ToArray()
    End Function

    <Fact>
    Public Sub AreaRefreshWritesTheFilesTheTreeLoads()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   ' Deleting the area directory makes the click write the files anew, so the tree
                   ' built next can only come from what this refresh wrote.
                   If IO.Directory.Exists(f.RakuTravelAreaDir) Then IO.Directory.Delete(f.RakuTravelAreaDir, True)
                   f.Show()
                   f.tabConMain.SelectedTab = f.tabRakuTravel
                   Assert.True(f.btnCityCode.Visible)
                   f.btnCityCode.PerformClick()
                   Assert.False(f.btnCityCode.Visible)
                   Dim tv = f.tvRakuTravelArea
                   ' The texts are kept in order, so each assertion checks both the names at one
                   ' level and their order.
                   Dim texts = Function(nodes As TreeNodeCollection) nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
                   Assert.Equal({"北海道", "長野県"}, texts(tv.Nodes))
                   ' Each level's children are read right after its parent is selected, one level
                   ' at a time.
                   tv.SelectedNode = tv.Nodes(0)
                   Assert.Equal({"札幌", "函館・湯の川・大沼"}, texts(tv.SelectedNode.Nodes))
                   tv.SelectedNode = tv.Nodes(0).Nodes(0)
                   Assert.Equal({"札幌駅・大通・すすきの", "定山渓"}, texts(tv.SelectedNode.Nodes))
               End Sub)
    End Sub

    <Fact>
    Public Sub AreaRefreshAnsweredWithAnErrorKeepsTheFilesAndReturnsFalse()
        Ui.Run(Sub()
                   ' The directory name ends in a separator because the file path is built by
                   ' plain concatenation, as in dir & "_prefecture".
                   Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "area-" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
                   IO.Directory.CreateDirectory(dir)
                   ' One seeded prefecture line lets the test show that a failed refresh leaves
                   ' the existing file untouched.
                   IO.File.WriteAllText(dir & "_prefecture", "1" & vbTab & "北海道" & vbCrLf)
                   ' Expect clears Shown and answers the error box that the failing call shows
                   ' with OK.
                   Ui.Expect(DialogResult.OK)
                   ' The replacement answers an unknown operation with ClientError.
                   Assert.False(Area.areaCodeReadXmlDoc(dir, "http://api.rakuten.co.jp/rws/2.0/rest?developerId=test&operation=GetAreaClas"))
                   ' Each entry in Shown is the box's caption, then ": ", then its text.
                   Assert.Equal({"クライアントエラー: operation の値が正しくありません: GetAreaClas"}, Ui.Shown)
                   Assert.Equal("1" & vbTab & "北海道" & vbCrLf, IO.File.ReadAllText(dir & "_prefecture"))
                   IO.Directory.Delete(dir, True)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchByAreaFillsRoomsJoinedToHotelsAndOnsenNarrowsIt()
        Ui.Run(Sub()
                   Dim f = Search({"北海道", "札幌"})
                   ' Column 2 holds one hotel number per room row, grouped by hotel. Indices 0–2
                   ' are 10001, 3–4 are 10002, 5–6 are 10003 and 7–8 are 10004, so row 7 is the
                   ' first 10004 room.
                   Assert.Equal({"10001", "10001", "10001", "10002", "10002", "10003", "10003", "10004", "10004"}, Col(f, 2))
                   ' Column 3 joins the hotel name and the plan name with a line break.
                   Assert.Equal("定山渓 湯の宿" & vbCrLf & "1泊2食 渓谷会席", Col(f, 3)(7))
                   Assert.Equal({"ryokan", "○", "18000"}, {Col(f, 23)(7), Col(f, 12)(7), Col(f, 15)(7)})
                   ' Search returns the same default instance, so f already shows the rows of this
                   ' narrower search.
                   Search({"北海道", "札幌", "定山渓"})
                   Assert.Equal({"10004", "10004"}, Col(f, 2))
                   ' With onsen checked, the whole prefecture yields only the rows of 10004 and
                   ' 10005.
                   Search({"北海道"}, onsen:=True)
                   Assert.Equal({"10004", "10004", "10005", "10005", "10005"}, Col(f, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub RyokanFilterHidesRyokanRowsOfASearch()
        Ui.Run(Sub()
                   Dim f = Search({"北海道", "札幌"})
                   ' Unchecking the box hides ryokan rows without a new search. Nine rows minus
                   ' the two 10004 rows leaves seven, all of kind hotel.
                   f.chkShowRyokan.Checked = False
                   Assert.Equal(Enumerable.Repeat("hotel", 7), Col(f, 23))
                   f.chkShowRyokan.Checked = True
                   Assert.Equal(9, Col(f, 23).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub DetailClickSetsTheAddressesThatReserveHotelAndMapUse()
        Ui.Run(Sub()
                   Dim f = Search({"長野県", "松本・浅間温泉・美ヶ原"})
                   ' Setting CurrentCell does not raise Click, so the handler is called directly
                   ' for column 3 of the second row.
                   f.dgvRTravel.CurrentCell = f.dgvRTravel(3, 1)
                   f.dgvItemList_Click(f.dgvRTravel, EventArgs.Empty)
                   Assert.Equal({"http://hotel.travel.rakuten.co.jp/hotelinfo/plan/10008?f_camp_id=8002", "http://travel.rakuten.co.jp/HOTEL/10008/10008.html",
                                 "浅間温泉 松の湯旅館(アサマオンセンマツノユリョカン)", "36.2640", "137.9860"},
                                {f.RTravelReserveURL, f.RTravelHotelURL, f.RTravelHotelNameForMap, f.RTravelLatitude, f.RTravelLongitude})
                   ' The reserve button switches to the browser tab and puts the reserve address
                   ' in the address box.
                   f.BtnRTravelReserve.PerformClick()
                   Assert.Same(f.tabBrowser, f.tabConMain.SelectedTab)
                   Assert.Equal(f.RTravelReserveURL, f.tssBrwsCbox.Text)
                   ' Each earlier click left the browser tab selected, so the travel tab is
                   ' reselected before the next button.
                   f.tabConMain.SelectedTab = f.tabRakuTravel
                   f.btnRTravelHotelInfo.PerformClick()
                   Assert.Equal(f.RTravelHotelURL, f.tssBrwsCbox.Text)
                   f.tabConMain.SelectedTab = f.tabRakuTravel
                   f.btnRTravelMap.PerformClick()
                   ' Single fails unless exactly one PreviewBrowser is open after the map click.
                   Application.OpenForms.OfType(Of PreviewBrowser)().Single().Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AddToMyListCopiesTheCheckedPlans()
        Ui.Run(Sub()
                   Dim f = Search({"長野県", "松本・浅間温泉・美ヶ原"})
                   ' My List is cleared first so that only the rows copied here are compared.
                   f.dgvMyListRTravel.Rows.Clear()
                   ' Column 0 is the check column; rows 0 and 3 are the checked plans.
                   f.dgvRTravel(0, 0).Value = True
                   f.dgvRTravel(0, 3).Value = True
                   f.btnAddMyListRTravel.PerformClick()
                   ' Column 26 of the copied rows must match that of rows 0 and 3, in that order.
                   Assert.Equal({Col(f, 26)(0), Col(f, 26)(3)}, f.dgvMyListRTravel.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(26).Value)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub AreaWithNoVacantHotelSaysNotFoundAndLeavesTheGridEmpty()
        Ui.Run(Sub()
                   ' Expect comes before Search because the not-found box shows during the search
                   ' click.
                   Ui.Expect(DialogResult.OK)
                   Dim f = Search({"長野県", "軽井沢・佐久・小諸"}, rooms:="5")
                   Assert.Equal({"楽天 : 見つかりません: ヒットしませんでした。データが見つかりませんでした。"}, Ui.Shown)
                   ' RowCount 0 also shows that no rows from earlier searches remain.
                   Assert.Equal(0, f.dgvRTravel.RowCount)
               End Sub)
    End Sub

    <Fact>
    Public Sub ARoomWithAnEmptyChargeIsReadWithTheOtherRooms()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   ' Rows from earlier tests are cleared, since the grid belongs to the shared
                   ' form.
                   f.dgvRTravel.Rows.Clear()
                   Dim file = IO.Path.GetTempFileName()
                   ' The first room has an empty rakutenCharge beside a regularCharge of 5000; the
                   ' second has a rakutenCharge of 6000 only.
                   IO.File.WriteAllText(file, "<Response><Status>Success</Status><StatusMsg/><hotel><hotelNo>1</hotelNo><hotelName>宿</hotelName>" &
                       "<room><hotelNo>1</hotelNo><planName>素泊まり</planName><dailyCharge><rakutenCharge/><regularCharge>5000</regularCharge></dailyCharge></room>" &
                       "<room><hotelNo>1</hotelNo><planName>朝食付</planName><dailyCharge><rakutenCharge>6000</rakutenCharge></dailyCharge></room></hotel></Response>")
                   Ui.Expect(DialogResult.OK)
                   ' The read returns True for the Success status. The fill below then lists the
                   ' rooms it read.
                   Assert.True(Exp.RakuTravelReadXmlDoc(file, New Xml.XmlDocument))
                   IO.File.Delete(file)
                   Exp.RakuTravelExpFDGV(f.dgvRTravel)
                   Assert.Empty(Ui.Shown)
                   Assert.Equal({"宿" & vbCrLf & "素泊まり", "宿" & vbCrLf & "朝食付"}, Col(f, 3))
                   ' The empty charge is shown as "0"; the 5000 regular charge is not used in its
                   ' place.
                   Assert.Equal({"0", "6000"}, Col(f, 15))
               End Sub)
    End Sub

    <Fact>
    Public Sub FillKeepsARowWhoseHotelImageFailsToLoad()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   f.dgvRTravel.Rows.Clear()
                   ' Items are added straight to the shared lists, skipping the XML read. The fill
                   ' is given an image address whose load fails.
                   Exp.arrRakuTravelHotelItem.Add(New Exp.rakuTravelHotelItem With {.hotelNo = "1", .hotelName = "宿",
                                                  .hotelImgUrl = "http://img.travel.rakuten.co.jp/share/HOTEL/0/0.jpg"})
                   Exp.arrRakuTravelRoomItem.Add(New Exp.rakuTravelRoomItem With {.hotelNo = "1", .planName = "素泊まり"})
                   Ui.Expect(DialogResult.OK)
                   Exp.RakuTravelExpFDGV(f.dgvRTravel)
                   Assert.Empty(Ui.Shown)
                   Assert.Equal({"宿" & vbCrLf & "素泊まり"}, Col(f, 3))
                   ' Column 1 is left with no value when the image fails, while the row itself
                   ' stays.
                   Assert.Null(f.dgvRTravel(1, 0).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub FillShowsAHotelWithoutImageAfterAnInvalidOne()
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   f.dgvRTravel.Rows.Clear()
                   ' A blank image address is what marks a hotel invalid.
                   Exp.arrRakuTravelHotelItem.Add(New Exp.rakuTravelHotelItem With {.hotelNo = "1", .hotelName = "宿", .hotelImgUrl = " "})
                   ' The second hotel sets no image address at all and is still shown normally.
                   Exp.arrRakuTravelHotelItem.Add(New Exp.rakuTravelHotelItem With {.hotelNo = "2", .hotelName = "館"})
                   Exp.arrRakuTravelRoomItem.Add(New Exp.rakuTravelRoomItem With {.hotelNo = "1", .planName = "素泊まり"})
                   Exp.arrRakuTravelRoomItem.Add(New Exp.rakuTravelRoomItem With {.hotelNo = "2", .planName = "朝食付"})
                   Ui.Expect(DialogResult.OK)
                   Exp.RakuTravelExpFDGV(f.dgvRTravel)
                   Assert.Empty(Ui.Shown)
                   ' The invalid hotel's row shows the placeholder text, and the valid row after
                   ' it is unaffected.
                   Assert.Equal({"無効なアイテム", "館" & vbCrLf & "朝食付"}, Col(f, 3))
                   ' The invalid row is left with an empty hotel number.
                   Assert.Equal({"", "2"}, Col(f, 2))
               End Sub)
    End Sub
End Class
