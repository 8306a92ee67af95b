<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class APIsetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(APIsetting))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblDwsApiCode = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tboxDwsApiCode = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tboxRakuDevID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblRakuDev = New System.Windows.Forms.LinkLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tboxAmaAccKey = New System.Windows.Forms.TextBox()
        Me.lblAmaAccID = New System.Windows.Forms.LinkLabel()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblDwsApiCode)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.tboxDwsApiCode)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(362, 68)
        Me.GroupBox5.TabIndex = 94
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "電脳卸設定"
        '
        'lblDwsApiCode
        '
        Me.lblDwsApiCode.AutoSize = True
        Me.lblDwsApiCode.Location = New System.Drawing.Point(297, 40)
        Me.lblDwsApiCode.Name = "lblDwsApiCode"
        Me.lblDwsApiCode.Size = New System.Drawing.Size(48, 12)
        Me.lblDwsApiCode.TabIndex = 10
        Me.lblDwsApiCode.TabStop = True
        Me.lblDwsApiCode.Text = "確認する"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "電脳卸APIアクセスコード"
        '
        'tboxDwsApiCode
        '
        Me.tboxDwsApiCode.Location = New System.Drawing.Point(25, 37)
        Me.tboxDwsApiCode.Name = "tboxDwsApiCode"
        Me.tboxDwsApiCode.Size = New System.Drawing.Size(266, 19)
        Me.tboxDwsApiCode.TabIndex = 9
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClose.Image = My.Resources.Resources.cross
        Me.btnClose.Location = New System.Drawing.Point(300, 244)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 98
        Me.btnClose.Text = " 閉じる"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(219, 244)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 97
        Me.btnSave.Text = " 保存"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tboxRakuDevID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblRakuDev)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 68)
        Me.GroupBox1.TabIndex = 92
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "楽天設定"
        '
        'tboxRakuDevID
        '
        Me.tboxRakuDevID.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "rakuDevID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxRakuDevID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tboxRakuDevID.Location = New System.Drawing.Point(25, 36)
        Me.tboxRakuDevID.Name = "tboxRakuDevID"
        Me.tboxRakuDevID.Size = New System.Drawing.Size(266, 19)
        Me.tboxRakuDevID.TabIndex = 1
        Me.tboxRakuDevID.Text = My.MySettings.Default.rakuDevID
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "デベロッパーID"
        '
        'lblRakuDev
        '
        Me.lblRakuDev.AutoSize = True
        Me.lblRakuDev.Location = New System.Drawing.Point(297, 39)
        Me.lblRakuDev.Name = "lblRakuDev"
        Me.lblRakuDev.Size = New System.Drawing.Size(48, 12)
        Me.lblRakuDev.TabIndex = 2
        Me.lblRakuDev.TabStop = True
        Me.lblRakuDev.Text = "確認する"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.tboxAmaAccKey)
        Me.GroupBox2.Controls.Add(Me.lblAmaAccID)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(362, 68)
        Me.GroupBox2.TabIndex = 93
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Amazon設定"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "登録ID(Subscription ID ※AccessKey IDとも言います)"
        '
        'tboxAmaAccKey
        '
        Me.tboxAmaAccKey.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AmaAccKey", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxAmaAccKey.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tboxAmaAccKey.Location = New System.Drawing.Point(25, 36)
        Me.tboxAmaAccKey.Name = "tboxAmaAccKey"
        Me.tboxAmaAccKey.Size = New System.Drawing.Size(266, 19)
        Me.tboxAmaAccKey.TabIndex = 5
        Me.tboxAmaAccKey.Text = My.MySettings.Default.AmaAccKey
        '
        'lblAmaAccID
        '
        Me.lblAmaAccID.AutoSize = True
        Me.lblAmaAccID.Location = New System.Drawing.Point(297, 39)
        Me.lblAmaAccID.Name = "lblAmaAccID"
        Me.lblAmaAccID.Size = New System.Drawing.Size(48, 12)
        Me.lblAmaAccID.TabIndex = 6
        Me.lblAmaAccID.TabStop = True
        Me.lblAmaAccID.Text = "確認する"
        '
        'APIsetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(387, 281)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "APIsetting"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "API接続設定"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDwsApiCode As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tboxDwsApiCode As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tboxRakuDevID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRakuDev As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tboxAmaAccKey As System.Windows.Forms.TextBox
    Friend WithEvents lblAmaAccID As System.Windows.Forms.LinkLabel
End Class
