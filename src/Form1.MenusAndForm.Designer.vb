Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMenusAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'tslBrowserStatus
        '
        Me.tslBrowserStatus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslBrowserStatus.Name = "tslBrowserStatus"
        Me.tslBrowserStatus.Size = New System.Drawing.Size(132, 18)
        Me.tslBrowserStatus.Text = "ブラウザステータス"
        '
        'tslPicMovSrch
        '
        Me.tslPicMovSrch.BackColor = System.Drawing.Color.Transparent
        Me.tslPicMovSrch.Name = "tslPicMovSrch"
        Me.tslPicMovSrch.Size = New System.Drawing.Size(0, 17)
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "HyperBloggerを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "タスクトレイに最小化"
        Me.NotifyIcon1.ContextMenuStrip = Me.ctmTaskTray
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Visible = True
        '
        'ctmTaskTray
        '
        Me.ctmTaskTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmTtrayShow, Me.tsmTtrayClose})
        Me.ctmTaskTray.Name = "ctmTaskTray"
        Me.ctmTaskTray.Size = New System.Drawing.Size(192, 48)
        '
        'tsmTtrayShow
        '
        Me.tsmTtrayShow.Name = "tsmTtrayShow"
        Me.tsmTtrayShow.Size = New System.Drawing.Size(191, 22)
        Me.tsmTtrayShow.Text = "HyperBloggerを開く"
        '
        'tsmTtrayClose
        '
        Me.tsmTtrayClose.Name = "tsmTtrayClose"
        Me.tsmTtrayClose.Size = New System.Drawing.Size(191, 22)
        Me.tsmTtrayClose.Text = "終了"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmFile, Me.tsmView, Me.tsmSettings, Me.tsmHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1084, 26)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsmFile
        '
        Me.tsmFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmItemCSVExp, Me.tsmItemClose})
        Me.tsmFile.Image = CType(resources.GetObject("tsmFile.Image"), System.Drawing.Image)
        Me.tsmFile.Name = "tsmFile"
        Me.tsmFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.tsmFile.Size = New System.Drawing.Size(101, 22)
        Me.tsmFile.Text = "ファイル(&F)"
        '
        'tsmItemCSVExp
        '
        Me.tsmItemCSVExp.Image = CType(resources.GetObject("tsmItemCSVExp.Image"), System.Drawing.Image)
        Me.tsmItemCSVExp.Name = "tsmItemCSVExp"
        Me.tsmItemCSVExp.Size = New System.Drawing.Size(196, 22)
        Me.tsmItemCSVExp.Text = "一覧をCSVに出力"
        '
        'tsmItemClose
        '
        Me.tsmItemClose.Image = My.Resources.Resources.cross
        Me.tsmItemClose.Name = "tsmItemClose"
        Me.tsmItemClose.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmItemClose.Size = New System.Drawing.Size(196, 22)
        Me.tsmItemClose.Text = "閉じる"
        '
        'tsmView
        '
        Me.tsmView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmItemBookmarkList})
        Me.tsmView.Image = CType(resources.GetObject("tsmView.Image"), System.Drawing.Image)
        Me.tsmView.Name = "tsmView"
        Me.tsmView.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmView.Size = New System.Drawing.Size(78, 22)
        Me.tsmView.Text = "表示(&S)"
        '
        'tsmItemBookmarkList
        '
        Me.tsmItemBookmarkList.Image = CType(resources.GetObject("tsmItemBookmarkList.Image"), System.Drawing.Image)
        Me.tsmItemBookmarkList.Name = "tsmItemBookmarkList"
        Me.tsmItemBookmarkList.Size = New System.Drawing.Size(196, 22)
        Me.tsmItemBookmarkList.Text = "お気に入りページ一覧"
        '
        'tsmSettings
        '
        Me.tsmSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmItemAPI, Me.tsmItemSrchDef, Me.tsmItemAccountManage})
        Me.tsmSettings.Image = CType(resources.GetObject("tsmSettings.Image"), System.Drawing.Image)
        Me.tsmSettings.Name = "tsmSettings"
        Me.tsmSettings.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmSettings.Size = New System.Drawing.Size(78, 22)
        Me.tsmSettings.Text = "設定(&T)"
        '
        'tsmItemAPI
        '
        Me.tsmItemAPI.Image = My.Resources.Resources.plugin
        Me.tsmItemAPI.Name = "tsmItemAPI"
        Me.tsmItemAPI.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmItemAPI.Size = New System.Drawing.Size(305, 22)
        Me.tsmItemAPI.Text = "API接続設定"
        Me.tsmItemAPI.Visible = False
        '
        'tsmItemSrchDef
        '
        Me.tsmItemSrchDef.Image = CType(resources.GetObject("tsmItemSrchDef.Image"), System.Drawing.Image)
        Me.tsmItemSrchDef.Name = "tsmItemSrchDef"
        Me.tsmItemSrchDef.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.tsmItemSrchDef.Size = New System.Drawing.Size(305, 22)
        Me.tsmItemSrchDef.Text = "アプリケーション標準設定"
        '
        'tsmItemAccountManage
        '
        Me.tsmItemAccountManage.Image = CType(resources.GetObject("tsmItemAccountManage.Image"), System.Drawing.Image)
        Me.tsmItemAccountManage.Name = "tsmItemAccountManage"
        Me.tsmItemAccountManage.Size = New System.Drawing.Size(305, 22)
        Me.tsmItemAccountManage.Text = "楽天/Amazon会員情報管理"
        '
        'tsmHelp
        '
        Me.tsmHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmChkNewVer, Me.tsmGoSoftHomeURL, Me.AboutToolStripMenuItem})
        Me.tsmHelp.Image = CType(resources.GetObject("tsmHelp.Image"), System.Drawing.Image)
        Me.tsmHelp.Name = "tsmHelp"
        Me.tsmHelp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.tsmHelp.Size = New System.Drawing.Size(91, 22)
        Me.tsmHelp.Text = "ヘルプ(&H)"
        '
        'tsmChkNewVer
        '
        Me.tsmChkNewVer.Image = CType(resources.GetObject("tsmChkNewVer.Image"), System.Drawing.Image)
        Me.tsmChkNewVer.Name = "tsmChkNewVer"
        Me.tsmChkNewVer.Size = New System.Drawing.Size(196, 22)
        Me.tsmChkNewVer.Text = "最新版のチェック"
        '
        'tsmGoSoftHomeURL
        '
        Me.tsmGoSoftHomeURL.Image = CType(resources.GetObject("tsmGoSoftHomeURL.Image"), System.Drawing.Image)
        Me.tsmGoSoftHomeURL.Name = "tsmGoSoftHomeURL"
        Me.tsmGoSoftHomeURL.Size = New System.Drawing.Size(196, 22)
        Me.tsmGoSoftHomeURL.Text = "楽々ショッピーホーム"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.information
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1084, 763)
        Me.Controls.Add(Me.ToolStripLabel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tabConMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "楽々ショッピー"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tabConMain.ResumeLayout(False)
        Me.tabGetRakuten.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.dgvAffiliList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmItemList.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabGetAmazon.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.dgvAmazonList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gboxAmaSrch.ResumeLayout(False)
        Me.gboxAmaSrch.PerformLayout()
        Me.tabRakubooks.ResumeLayout(False)
        Me.tabRakuBooksSrch.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.dgvRBooks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGetRakuRank.ResumeLayout(False)
        Me.gboxRRankAgeSex.ResumeLayout(False)
        Me.gboxRRankAgeSex.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.dgvRRank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxRRankType.ResumeLayout(False)
        Me.gboxRRankType.PerformLayout()
        Me.tabRakuTravel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.dgvRTravel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.gboxRTravelSrchItems.ResumeLayout(False)
        Me.gboxRTravelSrchItems.PerformLayout()
        Me.tabBookmark.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.tabConMyList.ResumeLayout(False)
        Me.tabPageRakutenMyList.ResumeLayout(False)
        CType(Me.dgvMyListRakuten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageAmazonMyList.ResumeLayout(False)
        CType(Me.dgvMyListAmazon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageRBooksMyList.ResumeLayout(False)
        CType(Me.dgvMyListRBooks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageRTravelMyList.ResumeLayout(False)
        CType(Me.dgvMyListRTravel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBrowser.ResumeLayout(False)
        Me.tStripBrwsr.ResumeLayout(False)
        Me.tStripBrwsr.PerformLayout()
        Me.ToolStripLabel.ResumeLayout(False)
        Me.ToolStripLabel.PerformLayout()
        Me.ctmTaskTray.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
