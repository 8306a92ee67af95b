Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTravelMyListTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cboxRTravelRoomNum.Size = New System.Drawing.Size(61, 20)
        Me.cboxRTravelRoomNum.TabIndex = 120
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.cboxRTravelMaxCharge)
        Me.GroupBox6.Controls.Add(Me.cboxRTravelMinChg)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(6, 514)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(198, 47)
        Me.GroupBox6.TabIndex = 5000
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "料金（1部屋1泊あたり）"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(176, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 141
        Me.Label46.Text = "円"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(82, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 102
        Me.Label28.Text = "～"
        '
        'cboxRTravelMaxCharge
        '
        Me.cboxRTravelMaxCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelMaxCharge.FormattingEnabled = True
        Me.cboxRTravelMaxCharge.Items.AddRange(New Object() {"制限なし", "5000", "6000", "7000", "8000", "9000", "10000", "12000", "14000", "16000", "18000", "20000", "30000", "40000", "50000", "100000"})
        Me.cboxRTravelMaxCharge.Location = New System.Drawing.Point(99, 18)
        Me.cboxRTravelMaxCharge.Name = "cboxRTravelMaxCharge"
        Me.cboxRTravelMaxCharge.Size = New System.Drawing.Size(75, 20)
        Me.cboxRTravelMaxCharge.TabIndex = 140
        '
        'cboxRTravelMinChg
        '
        Me.cboxRTravelMinChg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelMinChg.FormattingEnabled = True
        Me.cboxRTravelMinChg.Items.AddRange(New Object() {"制限なし", "5000", "6000", "7000", "8000", "9000", "10000", "12000", "14000", "16000", "18000", "20000", "30000", "40000", "50000", "100000"})
        Me.cboxRTravelMinChg.Location = New System.Drawing.Point(6, 18)
        Me.cboxRTravelMinChg.Name = "cboxRTravelMinChg"
        Me.cboxRTravelMinChg.Size = New System.Drawing.Size(75, 20)
        Me.cboxRTravelMinChg.TabIndex = 130
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.cboxRTravelInfantNum)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.cboxRTravelAdultNum)
        Me.GroupBox5.Controls.Add(Me.cboxRTravelInfantBNum)
        Me.GroupBox5.Controls.Add(Me.cboxRTravelInfantMNum)
        Me.GroupBox5.Controls.Add(Me.cboxRTravelInfantMBNum)
        Me.GroupBox5.Controls.Add(Me.cboxRTravelLowNum)
        Me.GroupBox5.Controls.Add(Me.cboxRTracvelUpNum)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(6, 284)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(198, 171)
        Me.GroupBox5.TabIndex = 3000
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "宿泊人数"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(174, 147)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 119
        Me.Label36.Text = "人"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(174, 126)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 12)
        Me.Label35.TabIndex = 118
        Me.Label35.Text = "人"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(174, 105)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 117
        Me.Label34.Text = "人"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(174, 84)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 116
        Me.Label33.Text = "人"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(174, 63)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 115
        Me.Label32.Text = "人"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(174, 42)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 12)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "人"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(174, 21)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "人"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(6, 147)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(119, 12)
        Me.Label27.TabIndex = 110
        Me.Label27.Text = "幼児（食事・布団不要）"
        '
        'cboxRTravelInfantNum
        '
        Me.cboxRTravelInfantNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelInfantNum.FormattingEnabled = True
        Me.cboxRTravelInfantNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelInfantNum.Location = New System.Drawing.Point(131, 142)
        Me.cboxRTravelInfantNum.Name = "cboxRTravelInfantNum"
        Me.cboxRTravelInfantNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTravelInfantNum.TabIndex = 110
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(6, 126)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(86, 12)
        Me.Label26.TabIndex = 108
        Me.Label26.Text = "幼児（布団のみ）"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(6, 105)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(86, 12)
        Me.Label25.TabIndex = 107
        Me.Label25.Text = "幼児（食事のみ）"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(6, 84)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(107, 12)
        Me.Label24.TabIndex = 106
        Me.Label24.Text = "幼児（食事・布団付）"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 63)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 12)
        Me.Label23.TabIndex = 105
        Me.Label23.Text = "小学校低学年"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 103
        Me.Label21.Text = "大人"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "小学校高学年"
        '
        'cboxRTravelAdultNum
        '
        Me.cboxRTravelAdultNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelAdultNum.FormattingEnabled = True
        Me.cboxRTravelAdultNum.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelAdultNum.Location = New System.Drawing.Point(131, 16)
        Me.cboxRTravelAdultNum.Name = "cboxRTravelAdultNum"
        Me.cboxRTravelAdultNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTravelAdultNum.TabIndex = 50
        '
        'cboxRTravelInfantBNum
        '
        Me.cboxRTravelInfantBNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelInfantBNum.FormattingEnabled = True
        Me.cboxRTravelInfantBNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelInfantBNum.Location = New System.Drawing.Point(131, 121)
        Me.cboxRTravelInfantBNum.Name = "cboxRTravelInfantBNum"
        Me.cboxRTravelInfantBNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTravelInfantBNum.TabIndex = 100
        '
        'cboxRTravelInfantMNum
        '
        Me.cboxRTravelInfantMNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelInfantMNum.FormattingEnabled = True
        Me.cboxRTravelInfantMNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelInfantMNum.Location = New System.Drawing.Point(131, 100)
        Me.cboxRTravelInfantMNum.Name = "cboxRTravelInfantMNum"
        Me.cboxRTravelInfantMNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTravelInfantMNum.TabIndex = 90
        '
        'cboxRTravelInfantMBNum
        '
        Me.cboxRTravelInfantMBNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelInfantMBNum.FormattingEnabled = True
        Me.cboxRTravelInfantMBNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelInfantMBNum.Location = New System.Drawing.Point(131, 79)
        Me.cboxRTravelInfantMBNum.Name = "cboxRTravelInfantMBNum"
        Me.cboxRTravelInfantMBNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTravelInfantMBNum.TabIndex = 80
        '
        'cboxRTravelLowNum
        '
        Me.cboxRTravelLowNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelLowNum.FormattingEnabled = True
        Me.cboxRTravelLowNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelLowNum.Location = New System.Drawing.Point(131, 58)
        Me.cboxRTravelLowNum.Name = "cboxRTravelLowNum"
        Me.cboxRTravelLowNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTravelLowNum.TabIndex = 70
        '
        'cboxRTracvelUpNum
        '
        Me.cboxRTracvelUpNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTracvelUpNum.FormattingEnabled = True
        Me.cboxRTracvelUpNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTracvelUpNum.Location = New System.Drawing.Point(131, 37)
        Me.cboxRTracvelUpNum.Name = "cboxRTracvelUpNum"
        Me.cboxRTracvelUpNum.Size = New System.Drawing.Size(40, 20)
        Me.cboxRTracvelUpNum.TabIndex = 60
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.tvRakuTravelArea)
        Me.GroupBox4.Controls.Add(Me.Label96)
        Me.GroupBox4.Controls.Add(Me.cboxRTravelRadius)
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(198, 201)
        Me.GroupBox4.TabIndex = 1000
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "対象宿泊地域"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(167, 179)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(20, 12)
        Me.Label29.TabIndex = 100
        Me.Label29.Text = "km"
        '
        'tvRakuTravelArea
        '
        Me.tvRakuTravelArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvRakuTravelArea.ImageIndex = 0
        Me.tvRakuTravelArea.ImageList = Me.ImageList1
        Me.tvRakuTravelArea.ItemHeight = 20
        Me.tvRakuTravelArea.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuTravelArea.Name = "tvRakuTravelArea"
        Me.tvRakuTravelArea.SelectedImageIndex = 1
        Me.tvRakuTravelArea.ShowNodeToolTips = True
        Me.tvRakuTravelArea.Size = New System.Drawing.Size(192, 154)
        Me.tvRakuTravelArea.TabIndex = 10
        '
        'Label96
        '
        Me.Label96.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(9, 179)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(53, 12)
        Me.Label96.TabIndex = 36
        Me.Label96.Text = "検索半径"
        '
        'cboxRTravelRadius
        '
        Me.cboxRTravelRadius.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboxRTravelRadius.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelRadius.FormattingEnabled = True
        Me.cboxRTravelRadius.Items.AddRange(New Object() {"0.2", "0.4", "0.6", "0.8", "1.0", "1.2", "1.4", "1.6", "1.8", "2.0", "2.2", "2.4", "2.6", "2.8", "3.0"})
        Me.cboxRTravelRadius.Location = New System.Drawing.Point(102, 174)
        Me.cboxRTravelRadius.Name = "cboxRTravelRadius"
        Me.cboxRTravelRadius.Size = New System.Drawing.Size(62, 20)
        Me.cboxRTravelRadius.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRTravelRadius, "指定した地域の中心から、どのくらいの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "半径ま" & _
                "でを検索対象とするかを選んで絞り込めます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "指定可能な半径範囲は、0" & _
                ".2～3.0kmです。")
        '
        'GroupBox22
        '
        Me.GroupBox22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox22.Controls.Add(Me.chkDinner)
        Me.GroupBox22.Controls.Add(Me.chkMorning)
        Me.GroupBox22.Controls.Add(Me.chkRTOnsen)
        Me.GroupBox22.Controls.Add(Me.chkRTSpa)
        Me.GroupBox22.Controls.Add(Me.chkRTInternet)
        Me.GroupBox22.Controls.Add(Me.chkRTSmoke)
        Me.GroupBox22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox22.Location = New System.Drawing.Point(6, 567)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(198, 77)
        Me.GroupBox22.TabIndex = 6000
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "絞込み条件"
        '
        'chkDinner
        '
        Me.chkDinner.AutoSize = True
        Me.chkDinner.Checked = My.MySettings.Default.RTravelDinner
        Me.chkDinner.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTravelDinner", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkDinner.ForeColor = System.Drawing.Color.Black
        Me.chkDinner.Location = New System.Drawing.Point(97, 53)
        Me.chkDinner.Name = "chkDinner"
        Me.chkDinner.Size = New System.Drawing.Size(69, 16)
        Me.chkDinner.TabIndex = 200
        Me.chkDinner.Text = "夕食付き"
        Me.chkDinner.UseVisualStyleBackColor = True
        '
        'chkMorning
        '
        Me.chkMorning.AutoSize = True
        Me.chkMorning.Checked = My.MySettings.Default.RTravelMorning
        Me.chkMorning.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTravelMorning", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkMorning.ForeColor = System.Drawing.Color.Black
        Me.chkMorning.Location = New System.Drawing.Point(13, 53)
        Me.chkMorning.Name = "chkMorning"
        Me.chkMorning.Size = New System.Drawing.Size(69, 16)
        Me.chkMorning.TabIndex = 190
        Me.chkMorning.Text = "朝食付き"
        Me.chkMorning.UseVisualStyleBackColor = True
        '
        'chkRTOnsen
        '
        Me.chkRTOnsen.AutoSize = True
        Me.chkRTOnsen.Checked = My.MySettings.Default.onsen
        Me.chkRTOnsen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "onsen", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkRTOnsen.ForeColor = System.Drawing.Color.Black
        Me.chkRTOnsen.Location = New System.Drawing.Point(97, 36)
        Me.chkRTOnsen.Name = "chkRTOnsen"
        Me.chkRTOnsen.Size = New System.Drawing.Size(48, 16)
        Me.chkRTOnsen.TabIndex = 180
        Me.chkRTOnsen.Text = "温泉"
        Me.chkRTOnsen.UseVisualStyleBackColor = True
        '
        'chkRTSpa
        '
        Me.chkRTSpa.AutoSize = True
        Me.chkRTSpa.Checked = My.MySettings.Default.daiyokujo
        Me.chkRTSpa.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "daiyokujo", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkRTSpa.ForeColor = System.Drawing.Color.Black
        Me.chkRTSpa.Location = New System.Drawing.Point(13, 36)
        Me.chkRTSpa.Name = "chkRTSpa"
        Me.chkRTSpa.Size = New System.Drawing.Size(78, 16)
        Me.chkRTSpa.TabIndex = 170
        Me.chkRTSpa.Text = "大浴場あり"
        Me.chkRTSpa.UseVisualStyleBackColor = True
        '
        'chkRTInternet
        '
        Me.chkRTInternet.AutoSize = True
        Me.chkRTInternet.Checked = My.MySettings.Default.RTInternet
        Me.chkRTInternet.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTInternet", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkRTInternet.ForeColor = System.Drawing.Color.Black
        Me.chkRTInternet.Location = New System.Drawing.Point(97, 18)
        Me.chkRTInternet.Name = "chkRTInternet"
        Me.chkRTInternet.Size = New System.Drawing.Size(85, 16)
        Me.chkRTInternet.TabIndex = 160
        Me.chkRTInternet.Text = "インターネット"
        Me.chkRTInternet.UseVisualStyleBackColor = True
        '
        'chkRTSmoke
        '
        Me.chkRTSmoke.AutoSize = True
        Me.chkRTSmoke.Checked = My.MySettings.Default.RTSmoke
        Me.chkRTSmoke.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTSmoke", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkRTSmoke.ForeColor = System.Drawing.Color.Black
        Me.chkRTSmoke.Location = New System.Drawing.Point(13, 18)
        Me.chkRTSmoke.Name = "chkRTSmoke"
        Me.chkRTSmoke.Size = New System.Drawing.Size(78, 16)
        Me.chkRTSmoke.TabIndex = 150
        Me.chkRTSmoke.Text = "禁煙ルーム"
        Me.chkRTSmoke.UseVisualStyleBackColor = True
        '
        'gboxRTravelSrchItems
        '
        Me.gboxRTravelSrchItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxRTravelSrchItems.Controls.Add(Me.Label19)
        Me.gboxRTravelSrchItems.Controls.Add(Me.Label9)
        Me.gboxRTravelSrchItems.Controls.Add(Me.dtpCheckOut)
        Me.gboxRTravelSrchItems.Controls.Add(Me.dtpCheckIn)
        Me.gboxRTravelSrchItems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gboxRTravelSrchItems.Location = New System.Drawing.Point(6, 213)
        Me.gboxRTravelSrchItems.Name = "gboxRTravelSrchItems"
        Me.gboxRTravelSrchItems.Size = New System.Drawing.Size(198, 65)
        Me.gboxRTravelSrchItems.TabIndex = 2000
        Me.gboxRTravelSrchItems.TabStop = False
        Me.gboxRTravelSrchItems.Text = "宿泊日程"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(6, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 12)
        Me.Label19.TabIndex = 103
        Me.Label19.Text = "チェックアウト"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(6, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 12)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "チェックイン"
        '
        'dtpCheckOut
        '
        Me.dtpCheckOut.Location = New System.Drawing.Point(74, 37)
        Me.dtpCheckOut.Name = "dtpCheckOut"
        Me.dtpCheckOut.Size = New System.Drawing.Size(117, 19)
        Me.dtpCheckOut.TabIndex = 40
        '
        'dtpCheckIn
        '
        Me.dtpCheckIn.Location = New System.Drawing.Point(74, 15)
        Me.dtpCheckIn.Name = "dtpCheckIn"
        Me.dtpCheckIn.Size = New System.Drawing.Size(117, 19)
        Me.dtpCheckIn.TabIndex = 30
        '
        'btnRTravelGet
        '
        Me.btnRTravelGet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRTravelGet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRTravelGet.Image = CType(resources.GetObject("btnRTravelGet.Image"), System.Drawing.Image)
        Me.btnRTravelGet.Location = New System.Drawing.Point(6, 650)
        Me.btnRTravelGet.Name = "btnRTravelGet"
        Me.btnRTravelGet.Size = New System.Drawing.Size(198, 25)
        Me.btnRTravelGet.TabIndex = 210
        Me.btnRTravelGet.Text = "この条件で宿泊施設を検索"
        Me.btnRTravelGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRTravelGet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRTravelGet, "指定した条件に従って楽天トラベルから" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "該当する施設を検索します。")
        Me.btnRTravelGet.UseVisualStyleBackColor = True
        '
        'tabBookmark
        '
        Me.tabBookmark.Controls.Add(Me.SplitContainer5)
        Me.tabBookmark.ImageIndex = 9
        Me.tabBookmark.Location = New System.Drawing.Point(4, 24)
        Me.tabBookmark.Name = "tabBookmark"
        Me.tabBookmark.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBookmark.Size = New System.Drawing.Size(1052, 681)
        Me.tabBookmark.TabIndex = 15
        Me.tabBookmark.Text = "マイ リスト"
        Me.ToolTip1.SetToolTip(Me.tabBookmark, "検索結果からお気に入りに登録した商品一覧です。")
        Me.tabBookmark.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.tabConMyList)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnMyList3)
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnMyList2)
        Me.SplitContainer5.Panel2.Controls.Add(Me.btnMyList1)
        Me.SplitContainer5.Panel2.Controls.Add(Me.wbMyList)
        Me.SplitContainer5.Size = New System.Drawing.Size(1046, 675)
        Me.SplitContainer5.SplitterDistance = 700
        Me.SplitContainer5.TabIndex = 0
        '
        'tabConMyList
        '
        Me.tabConMyList.Controls.Add(Me.tabPageRakutenMyList)
        Me.tabConMyList.Controls.Add(Me.tabPageAmazonMyList)
        Me.tabConMyList.Controls.Add(Me.tabPageRBooksMyList)
        Me.tabConMyList.Controls.Add(Me.tabPageRTravelMyList)
        Me.tabConMyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabConMyList.ImageList = Me.imgListTabIcon
        Me.tabConMyList.Location = New System.Drawing.Point(0, 0)
        Me.tabConMyList.Name = "tabConMyList"
        Me.tabConMyList.SelectedIndex = 0
        Me.tabConMyList.Size = New System.Drawing.Size(700, 675)
        Me.tabConMyList.TabIndex = 0
        '
        'tabPageRakutenMyList
        '
        Me.tabPageRakutenMyList.Controls.Add(Me.dgvMyListRakuten)
        Me.tabPageRakutenMyList.ImageIndex = 1
        Me.tabPageRakutenMyList.Location = New System.Drawing.Point(4, 23)
        Me.tabPageRakutenMyList.Name = "tabPageRakutenMyList"
        Me.tabPageRakutenMyList.Size = New System.Drawing.Size(692, 648)
        Me.tabPageRakutenMyList.TabIndex = 0
        Me.tabPageRakutenMyList.Text = "楽天市場"
        Me.tabPageRakutenMyList.UseVisualStyleBackColor = True
        '
        'dgvMyListRakuten
        '
        Me.dgvMyListRakuten.AllowUserToAddRows = False
        Me.dgvMyListRakuten.AllowUserToDeleteRows = False
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvMyListRakuten.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvMyListRakuten.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListRakuten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.dgvMyListRakuten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMyListRakuten.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn4, Me.DataGridViewImageColumn5, Me.DataGridViewLinkColumn5, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn43, Me.DataGridViewLinkColumn6, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62})
        Me.dgvMyListRakuten.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMyListRakuten.DefaultCellStyle = DataGridViewCellStyle45
        Me.dgvMyListRakuten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMyListRakuten.Location = New System.Drawing.Point(0, 0)
        Me.dgvMyListRakuten.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvMyListRakuten.Name = "dgvMyListRakuten"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListRakuten.RowHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.dgvMyListRakuten.RowHeadersVisible = False
        Me.dgvMyListRakuten.RowTemplate.Height = 74
        Me.dgvMyListRakuten.Size = New System.Drawing.Size(692, 648)
        Me.dgvMyListRakuten.TabIndex = 10
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.Frozen = True
        Me.DataGridViewCheckBoxColumn4.HeaderText = ""
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn4.Width = 20
        '
        'DataGridViewImageColumn5
        '
        Me.DataGridViewImageColumn5.HeaderText = "商品画像"
        Me.DataGridViewImageColumn5.Name = "DataGridViewImageColumn5"
        Me.DataGridViewImageColumn5.ReadOnly = True
        Me.DataGridViewImageColumn5.Width = 70
        '
        'DataGridViewLinkColumn5
        '
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn5.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewLinkColumn5.HeaderText = "タイトル"
        Me.DataGridViewLinkColumn5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewLinkColumn5.Name = "DataGridViewLinkColumn5"
        Me.DataGridViewLinkColumn5.ReadOnly = True
        Me.DataGridViewLinkColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn5.Width = 210
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "商品コード"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "商品説明"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Visible = False
        Me.DataGridViewTextBoxColumn33.Width = 450
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.OrangeRed
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn34.HeaderText = "平均"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 54
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "レビュー数"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle29.Format = "C0"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn36.HeaderText = "価格"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn36.Width = 65
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn37.HeaderText = "税"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn37.Width = 52
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn40.HeaderText = "送料"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn40.Width = 52
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn43.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn43.Width = 60
        '
        'DataGridViewLinkColumn6
        '
        Me.DataGridViewLinkColumn6.HeaderText = "URL"
        Me.DataGridViewLinkColumn6.Name = "DataGridViewLinkColumn6"
        Me.DataGridViewLinkColumn6.ReadOnly = True
        Me.DataGridViewLinkColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn6.Visible = False
        Me.DataGridViewLinkColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "No"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Visible = False
        Me.DataGridViewTextBoxColumn51.Width = 30
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "販売開始時刻"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "販売終了時刻"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn56.HeaderText = "ショップ"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "ショップコード"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Visible = False
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "ショップURL"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "クレカ"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.Visible = False
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "画像(小)"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.Visible = False
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "画像(大)"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "販売可能フラグ"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Visible = False
        '
        'tabPageAmazonMyList
        '
        Me.tabPageAmazonMyList.Controls.Add(Me.dgvMyListAmazon)
        Me.tabPageAmazonMyList.ImageIndex = 0
        Me.tabPageAmazonMyList.Location = New System.Drawing.Point(4, 23)
        Me.tabPageAmazonMyList.Name = "tabPageAmazonMyList"
        Me.tabPageAmazonMyList.Size = New System.Drawing.Size(692, 648)
        Me.tabPageAmazonMyList.TabIndex = 1
        Me.tabPageAmazonMyList.Text = "Amazon"
        Me.tabPageAmazonMyList.UseVisualStyleBackColor = True
        '
        'dgvMyListAmazon
        '
        Me.dgvMyListAmazon.AllowUserToAddRows = False
        Me.dgvMyListAmazon.AllowUserToDeleteRows = False
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvMyListAmazon.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvMyListAmazon.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListAmazon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgvMyListAmazon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMyListAmazon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn5, Me.DataGridViewImageColumn6, Me.DataGridViewLinkColumn7, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.Column18, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewLinkColumn8, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn118, Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120, Me.DataGridViewTextBoxColumn121, Me.DataGridViewTextBoxColumn122, Me.Column20})
        Me.dgvMyListAmazon.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMyListAmazon.DefaultCellStyle = DataGridViewCellStyle38
        Me.dgvMyListAmazon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMyListAmazon.Location = New System.Drawing.Point(0, 0)
        Me.dgvMyListAmazon.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvMyListAmazon.Name = "dgvMyListAmazon"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListAmazon.RowHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.dgvMyListAmazon.RowHeadersVisible = False
        Me.dgvMyListAmazon.RowTemplate.Height = 78
        Me.dgvMyListAmazon.Size = New System.Drawing.Size(692, 648)
        Me.dgvMyListAmazon.TabIndex = 10
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.Frozen = True
        Me.DataGridViewCheckBoxColumn5.HeaderText = ""
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn5.Width = 20
        '
        'DataGridViewImageColumn6
        '
        Me.DataGridViewImageColumn6.HeaderText = "商品画像"
        Me.DataGridViewImageColumn6.Name = "DataGridViewImageColumn6"
        Me.DataGridViewImageColumn6.ReadOnly = True
        Me.DataGridViewImageColumn6.Width = 65
        '
        'DataGridViewLinkColumn7
        '
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn7.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewLinkColumn7.HeaderText = "タイトル"
        Me.DataGridViewLinkColumn7.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewLinkColumn7.Name = "DataGridViewLinkColumn7"
        Me.DataGridViewLinkColumn7.ReadOnly = True
        Me.DataGridViewLinkColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn7.Width = 175
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.HeaderText = "商品説明"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn63.Visible = False
        Me.DataGridViewTextBoxColumn63.Width = 328
        '
        'DataGridViewTextBoxColumn64
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.OrangeRed
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn64.HeaderText = "平均"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Width = 53
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "合計レビュー数"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        DataGridViewCellStyle42.Format = "C0"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn66.HeaderText = "通常価格"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Visible = False
        '
        'DataGridViewTextBoxColumn67
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle43.Format = "C0"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn67.HeaderText = "最安値"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn67.Width = 65
    End Sub

End Class
