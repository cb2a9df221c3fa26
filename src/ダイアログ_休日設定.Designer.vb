<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_休日設定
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CH日 = New System.Windows.Forms.CheckBox()
        Me.Ch月 = New System.Windows.Forms.CheckBox()
        Me.Ch火 = New System.Windows.Forms.CheckBox()
        Me.Ch水 = New System.Windows.Forms.CheckBox()
        Me.Ch木 = New System.Windows.Forms.CheckBox()
        Me.Ch金 = New System.Windows.Forms.CheckBox()
        Me.Ch土 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LB指定休日 = New System.Windows.Forms.ListView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.LB指定稼働日 = New System.Windows.Forms.ListView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.祝日は休みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.祝日は作業のある休日ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ファイルから開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ファイルに保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.祝日をクリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(103, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.CH日)
        Me.FlowLayoutPanel1.Controls.Add(Me.Ch月)
        Me.FlowLayoutPanel1.Controls.Add(Me.Ch火)
        Me.FlowLayoutPanel1.Controls.Add(Me.Ch水)
        Me.FlowLayoutPanel1.Controls.Add(Me.Ch木)
        Me.FlowLayoutPanel1.Controls.Add(Me.Ch金)
        Me.FlowLayoutPanel1.Controls.Add(Me.Ch土)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(11, 46)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(65, 187)
        Me.FlowLayoutPanel1.TabIndex = 64
        '
        'CH日
        '
        Me.CH日.AutoCheck = False
        Me.CH日.AutoSize = True
        Me.CH日.Location = New System.Drawing.Point(3, 3)
        Me.CH日.Name = "CH日"
        Me.CH日.Size = New System.Drawing.Size(36, 16)
        Me.CH日.TabIndex = 0
        Me.CH日.Text = "日"
        Me.CH日.UseVisualStyleBackColor = True
        '
        'Ch月
        '
        Me.Ch月.AutoCheck = False
        Me.Ch月.AutoSize = True
        Me.Ch月.Location = New System.Drawing.Point(3, 25)
        Me.Ch月.Name = "Ch月"
        Me.Ch月.Size = New System.Drawing.Size(36, 16)
        Me.Ch月.TabIndex = 1
        Me.Ch月.Text = "月"
        Me.Ch月.UseVisualStyleBackColor = True
        '
        'Ch火
        '
        Me.Ch火.AutoCheck = False
        Me.Ch火.AutoSize = True
        Me.Ch火.Location = New System.Drawing.Point(3, 47)
        Me.Ch火.Name = "Ch火"
        Me.Ch火.Size = New System.Drawing.Size(36, 16)
        Me.Ch火.TabIndex = 2
        Me.Ch火.Text = "火"
        Me.Ch火.UseVisualStyleBackColor = True
        '
        'Ch水
        '
        Me.Ch水.AutoCheck = False
        Me.Ch水.AutoSize = True
        Me.Ch水.Location = New System.Drawing.Point(3, 69)
        Me.Ch水.Name = "Ch水"
        Me.Ch水.Size = New System.Drawing.Size(36, 16)
        Me.Ch水.TabIndex = 3
        Me.Ch水.Text = "水"
        Me.Ch水.UseVisualStyleBackColor = True
        '
        'Ch木
        '
        Me.Ch木.AutoCheck = False
        Me.Ch木.AutoSize = True
        Me.Ch木.Location = New System.Drawing.Point(3, 91)
        Me.Ch木.Name = "Ch木"
        Me.Ch木.Size = New System.Drawing.Size(36, 16)
        Me.Ch木.TabIndex = 4
        Me.Ch木.Text = "木"
        Me.Ch木.UseVisualStyleBackColor = True
        '
        'Ch金
        '
        Me.Ch金.AutoCheck = False
        Me.Ch金.AutoSize = True
        Me.Ch金.Location = New System.Drawing.Point(3, 113)
        Me.Ch金.Name = "Ch金"
        Me.Ch金.Size = New System.Drawing.Size(36, 16)
        Me.Ch金.TabIndex = 5
        Me.Ch金.Text = "金"
        Me.Ch金.UseVisualStyleBackColor = True
        '
        'Ch土
        '
        Me.Ch土.AutoCheck = False
        Me.Ch土.AutoSize = True
        Me.Ch土.Location = New System.Drawing.Point(3, 135)
        Me.Ch土.Name = "Ch土"
        Me.Ch土.Size = New System.Drawing.Size(36, 16)
        Me.Ch土.TabIndex = 6
        Me.Ch土.Text = "土"
        Me.Ch土.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "基本休日"
        '
        'LB指定休日
        '
        Me.LB指定休日.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LB指定休日.ForeColor = System.Drawing.Color.Red
        Me.LB指定休日.HideSelection = False
        Me.LB指定休日.Location = New System.Drawing.Point(135, 202)
        Me.LB指定休日.Name = "LB指定休日"
        Me.LB指定休日.Size = New System.Drawing.Size(133, 186)
        Me.LB指定休日.TabIndex = 5
        Me.LB指定休日.UseCompatibleStateImageBehavior = False
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(135, 153)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(133, 43)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "工事休みの日を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "登録する"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(389, 457)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 30)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(528, 457)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(133, 30)
        Me.Button6.TabIndex = 66
        Me.Button6.Text = "キャンセル"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'LB指定稼働日
        '
        Me.LB指定稼働日.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LB指定稼働日.ForeColor = System.Drawing.Color.Blue
        Me.LB指定稼働日.HideSelection = False
        Me.LB指定稼働日.Location = New System.Drawing.Point(274, 202)
        Me.LB指定稼働日.Name = "LB指定稼働日"
        Me.LB指定稼働日.Size = New System.Drawing.Size(133, 186)
        Me.LB指定稼働日.TabIndex = 5
        Me.LB指定稼働日.UseCompatibleStateImageBehavior = False
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(274, 153)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(133, 43)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "工事のある休日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "を登録"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Maroon
        Me.Label2.Image = My.Resources.Resources._012休日設定
        Me.Label2.Location = New System.Drawing.Point(427, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 146)
        Me.Label2.TabIndex = 71
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 70)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(673, 38)
        Me.ToolStrip1.TabIndex = 72
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.祝日は休みToolStripMenuItem, Me.祝日は作業のある休日ToolStripMenuItem, Me.ToolStripSeparator2, Me.ファイルから開くToolStripMenuItem, Me.ファイルに保存ToolStripMenuItem, Me.ToolStripSeparator4, Me.祝日をクリアToolStripMenuItem})
        Me.ToolStripButton3.Image = My.Resources.Resources._002カレンダー
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(118, 35)
        Me.ToolStripButton3.Text = "カレンダーをセットする"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '祝日は休みToolStripMenuItem
        '
        Me.祝日は休みToolStripMenuItem.Image = My.Resources.Resources._004やすみ
        Me.祝日は休みToolStripMenuItem.Name = "祝日は休みToolStripMenuItem"
        Me.祝日は休みToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.祝日は休みToolStripMenuItem.Text = "今年の祝日をセット　→　祝日は「工事休みの日」"
        '
        '祝日は作業のある休日ToolStripMenuItem
        '
        Me.祝日は作業のある休日ToolStripMenuItem.Image = My.Resources.Resources._004やすみ
        Me.祝日は作業のある休日ToolStripMenuItem.Name = "祝日は作業のある休日ToolStripMenuItem"
        Me.祝日は作業のある休日ToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.祝日は作業のある休日ToolStripMenuItem.Text = "今年の祝日をセット　→　祝日は「工事のある休日」"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(323, 6)
        '
        'ファイルから開くToolStripMenuItem
        '
        Me.ファイルから開くToolStripMenuItem.Image = My.Resources.Resources._002開く
        Me.ファイルから開くToolStripMenuItem.Name = "ファイルから開くToolStripMenuItem"
        Me.ファイルから開くToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.ファイルから開くToolStripMenuItem.Text = "外部ファイルから登録"
        '
        'ファイルに保存ToolStripMenuItem
        '
        Me.ファイルに保存ToolStripMenuItem.Image = My.Resources.Resources._002保存
        Me.ファイルに保存ToolStripMenuItem.Name = "ファイルに保存ToolStripMenuItem"
        Me.ファイルに保存ToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.ファイルに保存ToolStripMenuItem.Text = "現在の設定を外部ファイルに保存"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(323, 6)
        '
        '祝日をクリアToolStripMenuItem
        '
        Me.祝日をクリアToolStripMenuItem.Image = My.Resources.Resources.DeleteHS
        Me.祝日をクリアToolStripMenuItem.Name = "祝日をクリアToolStripMenuItem"
        Me.祝日をクリアToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.祝日をクリアToolStripMenuItem.Text = "休日設定を全てクリア"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources._004カラフル
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(81, 35)
        Me.ToolStripButton1.Text = "休日の色設定"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources._016曜日アイコン
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(89, 35)
        Me.ToolStripButton2.Text = "土曜日にも着色"
        Me.ToolStripButton2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(673, 70)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "●休日を一括で設定できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●休日は工程表画面の列の右クリック" &
    "でも設定できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●標準のカレンダーを一括セットできます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●休日設定を外部ファイルに保" &
    "存して再利用できます"
        '
        'ダイアログ_休日設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 503)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LB指定稼働日)
        Me.Controls.Add(Me.LB指定休日)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ダイアログ_休日設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "休日設定フォーム"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Ch土 As CheckBox
    Friend WithEvents Ch金 As CheckBox
    Friend WithEvents Ch木 As CheckBox
    Friend WithEvents Ch水 As CheckBox
    Friend WithEvents Ch火 As CheckBox
    Friend WithEvents Ch月 As CheckBox
    Friend WithEvents CH日 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents LB指定休日 As ListView
    Friend WithEvents Label5 As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Button6 As Button
    Friend WithEvents LB指定稼働日 As ListView
    Friend WithEvents Button2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton3 As ToolStripDropDownButton
    Friend WithEvents 祝日は休みToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 祝日は作業のある休日ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents 祝日をクリアToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ファイルから開くToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ファイルに保存ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents Label1 As Label
End Class
