<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.aboutLblPgName = New System.Windows.Forms.Label
        Me.aboutLblCopyRight = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.aboutLinkURL = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.aboutLblVersion = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.llblCreditRakuten = New System.Windows.Forms.LinkLabel
        Me.Label116 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(165, 247)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "製品名 : "
        '
        'aboutLblPgName
        '
        Me.aboutLblPgName.AutoSize = True
        Me.aboutLblPgName.Location = New System.Drawing.Point(115, 22)
        Me.aboutLblPgName.Name = "aboutLblPgName"
        Me.aboutLblPgName.Size = New System.Drawing.Size(41, 12)
        Me.aboutLblPgName.TabIndex = 2
        Me.aboutLblPgName.Text = "製品名"
        '
        'aboutLblCopyRight
        '
        Me.aboutLblCopyRight.AutoSize = True
        Me.aboutLblCopyRight.Location = New System.Drawing.Point(115, 76)
        Me.aboutLblCopyRight.Name = "aboutLblCopyRight"
        Me.aboutLblCopyRight.Size = New System.Drawing.Size(41, 12)
        Me.aboutLblCopyRight.TabIndex = 3
        Me.aboutLblCopyRight.Text = "発行者"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "発行元 : "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "プロダクトURL : "
        '
        'aboutLinkURL
        '
        Me.aboutLinkURL.AutoSize = True
        Me.aboutLinkURL.Location = New System.Drawing.Point(115, 103)
        Me.aboutLinkURL.Name = "aboutLinkURL"
        Me.aboutLinkURL.Size = New System.Drawing.Size(76, 12)
        Me.aboutLinkURL.TabIndex = 6
        Me.aboutLinkURL.TabStop = True
        Me.aboutLinkURL.Text = "aboutLinkURL"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "バージョン : "
        '
        'aboutLblVersion
        '
        Me.aboutLblVersion.AutoSize = True
        Me.aboutLblVersion.Location = New System.Drawing.Point(115, 49)
        Me.aboutLblVersion.Name = "aboutLblVersion"
        Me.aboutLblVersion.Size = New System.Drawing.Size(50, 12)
        Me.aboutLblVersion.TabIndex = 8
        Me.aboutLblVersion.Text = "バージョン"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.llblCreditRakuten)
        Me.GroupBox1.Controls.Add(Me.Label116)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 133)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(381, 103)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "クレジット"
        '
        'llblCreditRakuten
        '
        Me.llblCreditRakuten.AutoSize = True
        Me.llblCreditRakuten.Location = New System.Drawing.Point(10, 23)
        Me.llblCreditRakuten.Name = "llblCreditRakuten"
        Me.llblCreditRakuten.Size = New System.Drawing.Size(162, 12)
        Me.llblCreditRakuten.TabIndex = 1006
        Me.llblCreditRakuten.TabStop = True
        Me.llblCreditRakuten.Text = "Supported by 楽天ウェブサービス"
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(7, 53)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(365, 37)
        Me.Label116.TabIndex = 1005
        Me.Label116.Text = "楽々ショッピーで表示されるコンテンツの一部は、アマゾンジャパン株式会社またはその関連会社により提供されたものです。かかるコンテンツは、お客様に「現状有姿」で提供され" & _
            "ており、随時変更または削除される場合があります。"
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(405, 286)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.aboutLblVersion)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.aboutLinkURL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.aboutLblCopyRight)
        Me.Controls.Add(Me.aboutLblPgName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents aboutLblPgName As System.Windows.Forms.Label
    Friend WithEvents aboutLblCopyRight As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents aboutLinkURL As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents aboutLblVersion As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents llblCreditRakuten As System.Windows.Forms.LinkLabel
    Friend WithEvents Label116 As System.Windows.Forms.Label
End Class
