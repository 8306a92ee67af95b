Imports System.IO

''' <summary>
''' The jobs that don't search: start-up state, the settings dialogs, the version check, the web
''' browser tab, bookmarks and stored login IDs.
''' </summary>
Public Class StartupTests
    ''' <summary>Drops the current main window, then shows a new one so that Form1_Load runs again.</summary>
    Private Shared Function Restart() As Form1
        ' Setting the default instance to Nothing makes the next read build a new Form1.
        Dim forms = Global.楽々ショッピー.My.MyProject.Forms
        forms.Form1 = Nothing
        ' Showing the new form runs its Load, which applies the settings file, database and
        ' bookmarks the tests prepared.
        forms.Form1.Show()
        Return forms.Form1
    End Function

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Searches nested controls by name; no match throws on index 0, and a control of another
        ' type fails the cast.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub SavedSettingsAndSearchDefaultsAreAppliedAtStartAndAfterTheDialog()
        Ui.Run(Sub()
                   Settings.Instance = New Settings With {.RakuDevID = "dev1", .RakuAfID = "af1", .RakuHits = 1, .RCDSort = 2, .RakuRankGenre = False, .RakuRankAgeSex = True}
                   Settings.SaveToBinaryFile()
                   ' The in-memory settings are replaced before restarting, so only the saved file
                   ' can supply these values at Load.
                   Settings.Instance = New Settings()
                   Try
                       Dim f = Restart()
                       Assert.Equal("dev1", f.RakutenDevID)
                       Assert.Equal("af1", f.rAffiliID)
                       ' RakuHits 1 selects item count index 1, and RCDSort 2 selects CD sort
                       ' index 2.
                       Assert.Equal(1, f.cboxRakuItemCnt.SelectedIndex)
                       Assert.Equal(2, f.cboxRCDSort.SelectedIndex)
                       Assert.True(f.rbtnRRankAgeSex.Checked)

                       ' Acts on the search-defaults dialog the menu item below opens: picks index
                       ' 4, saves, and closes it.
                       Ui.WhenShown("SearchDefault", Sub(d)
                                                         Find(Of ComboBox)(d, "cboxRakuHits").SelectedIndex = 4
                                                         Find(Of Button)(d, "btnSave").PerformClick()
                                                         Find(Of Button)(d, "btnClose").PerformClick()
                                                     End Sub)
                       f.tsmItemSrchDef.PerformClick()
                       ' Saving in the dialog updates the main form's item count at once.
                       Assert.Equal(4, f.cboxRakuItemCnt.SelectedIndex)
                   Finally
                       ' The settings file and instance are reset even on failure, so later tests
                       ' start from defaults.
                       File.Delete(Global.楽々ショッピー.My.MyProject.Forms.Form1.SettingFile)
                       Settings.Instance = New Settings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ApiCodesAreSavedOverABrokenSettingsFileAndShownOnReopen()
        Ui.Run(Sub()
                   Dim file = Global.楽々ショッピー.My.MyProject.Forms.Form1.SettingFile
                   ' A file that is not a settings file makes Load report a read error.
                   IO.File.WriteAllText(file, "not a settings file")
                   Try
                       ' OK answers that read-error message.
                       Ui.Expect(DialogResult.OK)
                       Dim f = Restart()
                       Assert.Equal({"設定ファイル読み込みエラー"}, Ui.Shown.Select(Function(s) s.Split(":"c)(0)))
                       Ui.WhenShown("APIsetting", Sub(d)
                                                      Find(Of TextBox)(d, "tboxDwsApiCode").Text = "dws-1"
                                                      Find(Of Button)(d, "btnSave").PerformClick()
                                                      ' Closing the dialog returns control to the menu
                                                      ' click.
                                                      d.Close()
                                                  End Sub)
                       f.tsmItemAPI.PerformClick()
                       Assert.Contains(Ui.Shown, Function(s) s.StartsWith("保存完了"))
                       ' A new dialog reads the saved file.
                       Settings.Instance = New Settings()
                       ' Dropping the default dialog instance makes the next menu click build a
                       ' new one that reads the saved file.
                       Global.楽々ショッピー.My.MyProject.Forms.APIsetting = Nothing
                       Dim code As String = Nothing
                       Ui.WhenShown("APIsetting", Sub(d)
                                                      code = Find(Of TextBox)(d, "tboxDwsApiCode").Text
                                                      d.Close()
                                                  End Sub)
                       f.tsmItemAPI.PerformClick()
                       Assert.Equal("dws-1", code)
                   Finally
                       IO.File.Delete(file)
                       Settings.Instance = New Settings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AccountDatabaseAndTablesAreCreatedAtStart()
        Ui.Run(Sub()
                   File.Delete(Global.楽々ショッピー.My.MyProject.Forms.Form1.DATABASE_FILE)
                   Dim f = Restart()
                   Assert.True(File.Exists(f.DATABASE_FILE))
                   ' Each account table exists, so listing its users succeeds.
                   Assert.True(DataBaseFunctionHelper.ShowUserListFromTableData(Form1.TABLENAME_RAKUTEN_ACCOUNT, New ToolStripDropDownButton()))
                   Assert.True(DataBaseFunctionHelper.ShowUserListFromTableData(Form1.TABLENAME_AMAZON_ACCOUNT, New ToolStripDropDownButton()))
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowserButtonsOpenTheirAddressInTheBrowserTab()
        Ui.Run(Sub()
                   Dim f = Restart()
                   f.tssGoToAmazon.PerformClick()
                   Assert.Same(f.tabBrowser, f.tabConMain.SelectedTab)
                   Assert.Equal("http://www.amazon.co.jp/", f.tssBrwsCbox.Text)
                   f.tsmGoSoftHomeURL.PerformClick()
                   Assert.Equal(f.SOFT_HOME_URL, f.tssBrwsCbox.Text)
                   f.tssBrwsCbox.Text = "http://example.test/typed"
                   ' Going to a typed address adds it to the address box's history.
                   f.tssBrwsGo.PerformClick()
                   Assert.Contains("http://example.test/typed", f.tssBrwsCbox.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
               End Sub)
    End Sub

    <Fact>
    Public Sub BookmarkIsAddedReloadedOpenedAndDeleted()
        Ui.Run(Sub()
                   ' Starting with no bookmarks file leaves exactly the one added below.
                   File.Delete(Global.楽々ショッピー.My.MyProject.Forms.Form1.BkmkFile)
                   Dim f = Restart()
                   f.ShowInBrowserTab("http://example.test/page")
                   f.tssBrwsAddUrl.PerformClick()

                   ' Restarting proves the bookmark was written to the file and read back.
                   f = Restart()
                   Assert.Equal(1, f.tssBrwsBkmk.DropDownItems.Count)
                   Dim item = f.tssBrwsBkmk.DropDownItems(0)
                   ' The menu item's Tag holds the bookmark's address.
                   Assert.Equal("http://example.test/page", item.Tag)
                   f.tssBrwsCbox.Text = ""
                   item.PerformClick()
                   Assert.Equal("http://example.test/page", f.tssBrwsCbox.Text)

                   ' Yes answers the deletion confirmation inside the bookmark dialog.
                   Ui.Expect(DialogResult.Yes)
                   Ui.WhenShown("BookmarkList", Sub(d)
                                                    Find(Of DataGridView)(d, "dgvBkmk")(0, 0).Value = True
                                                    Find(Of Button)(d, "btnDelBkmk").PerformClick()
                                                    Find(Of Button)(d, "btnClose").PerformClick()
                                                End Sub)
                   f.tssBrwsDelBkmk.PerformClick()
                   Assert.Equal(0, f.tssBrwsBkmk.DropDownItems.Count)
                   ' After deleting the only bookmark the file holds nothing but whitespace.
                   Assert.Equal("", File.ReadAllText(f.BkmkFile).Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub StoredIdIsRefusedWithoutPasswordThenAddedAndListedForAutoFill()
        Ui.Run(Sub()
                   Dim f = Restart()
                   ' Removes any "shopper" left from an earlier run, so the add starts fresh.
                   DataBaseFunctionHelper.DeleteTableData(Form1.TABLENAME_RAKUTEN_ACCOUNT, "shopper", New DataGridView())
                   Ui.Expect(DialogResult.Yes)
                   Ui.WhenShown("AddAccountInfo", Sub(d)
                                                      Find(Of TextBox)(d, "tboxRakuID").Text = "shopper"
                                                      Find(Of Button)(d, "btnRakuUserAdd").PerformClick()
                                                      ' Adding an ID without a password is refused with a
                                                      ' message.
                                                      Assert.Contains(Ui.Shown, Function(s) s.StartsWith("パスワード未設定"))
                                                      Find(Of TextBox)(d, "tboxRakuPass").Text = "secret"
                                                      Find(Of Button)(d, "btnRakuUserAdd").PerformClick()
                                                      d.Close()
                                                  End Sub)
                   f.tsmItemAccountManage.PerformClick()
                   Assert.Contains(Ui.Shown, Function(s) s.StartsWith("追加保存完了"))

                   f.ShowInBrowserTab("http://www.rakuten.co.jp/")
                   ' Opening the drop-down fills it with the IDs stored for the shown site.
                   f.tssBrwsIDPassFill.ShowDropDown()
                   Assert.Contains("shopper", f.tssBrwsIDPassFill.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                   f.tssBrwsIDPassFill.HideDropDown()
                   f.ShowInBrowserTab("http://example.test/")
                   f.tssBrwsIDPassFill.ShowDropDown()
                   ' A site with no stored IDs lists none.
                   Assert.Equal(0, f.tssBrwsIDPassFill.DropDownItems.Count)
                   f.tssBrwsIDPassFill.HideDropDown()
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionCheckTellsANewerVersionFromTheHomePageAndTheSameVersion()
        Ui.Run(Sub()
                   Dim f = Restart()
                   Ui.Expect(DialogResult.OK)
                   f.tsmChkNewVer.PerformClick()
                   ' With the default home address the check reports a newer version.
                   Assert.Contains(Ui.Shown, Function(s) s.Contains("新しいバージョン"))

                   Dim home = Path.Combine(Path.GetTempPath(), "home" & Guid.NewGuid().ToString("N"))
                   Directory.CreateDirectory(home)
                   File.WriteAllText(Path.Combine(home, "version.txt"), Global.楽々ショッピー.My.MyProject.Application.Info.Version.ToString())
                   ' The temporary folder's file address with a trailing slash, so version.txt can
                   ' be appended to it.
                   f.SOFT_HOME_URL = New Uri(home).AbsoluteUri & "/"
                   Ui.Expect(DialogResult.OK)
                   f.tsmChkNewVer.PerformClick()
                   ' A home page whose version.txt matches the running version gets the up-to-date
                   ' message.
                   Assert.Contains(Ui.Shown, Function(s) s.Contains("最新です"))
                   Directory.Delete(home, True)
               End Sub)
    End Sub
End Class
