<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ダイアログ_レイアウト
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ボタン用紙 = New System.Windows.Forms.Button()
        Me.ボタン曜日背景 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ボタン作成期間 = New System.Windows.Forms.Button()
        Me.ボタン休日 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ボタン左 = New System.Windows.Forms.CheckBox()
        Me.ボタン右 = New System.Windows.Forms.CheckBox()
        Me.ボタン中上 = New System.Windows.Forms.CheckBox()
        Me.ボタン中下 = New System.Windows.Forms.CheckBox()
        Me.ボタンタイトル = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Button6 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(454, 478)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(148, 37)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "閉じる"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ボタン用紙
        '
        Me.ボタン用紙.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ボタン用紙.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ボタン用紙.Image = Global.VELLEVIK.My.Resources.Resources._015用紙設定図
        Me.ボタン用紙.Location = New System.Drawing.Point(51, 363)
        Me.ボタン用紙.Name = "ボタン用紙"
        Me.ボタン用紙.Size = New System.Drawing.Size(151, 93)
        Me.ボタン用紙.TabIndex = 6
        Me.ボタン用紙.Text = "用紙の設定"
        Me.ボタン用紙.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン用紙.UseVisualStyleBackColor = True
        '
        'ボタン曜日背景
        '
        Me.ボタン曜日背景.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ボタン曜日背景.Location = New System.Drawing.Point(228, 217)
        Me.ボタン曜日背景.Name = "ボタン曜日背景"
        Me.ボタン曜日背景.Size = New System.Drawing.Size(23, 81)
        Me.ボタン曜日背景.TabIndex = 8
        Me.ボタン曜日背景.Text = "曜日背景"
        Me.ボタン曜日背景.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(621, 61)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "●工程表の帳票レイアウトは全てここで設定できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●新しい工程表ウィザー" &
    "ドで各項目を順番に設定できます"
        '
        'ボタン作成期間
        '
        Me.ボタン作成期間.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ボタン作成期間.Location = New System.Drawing.Point(228, 419)
        Me.ボタン作成期間.Name = "ボタン作成期間"
        Me.ボタン作成期間.Size = New System.Drawing.Size(151, 37)
        Me.ボタン作成期間.TabIndex = 12
        Me.ボタン作成期間.Text = "作成期間の設定"
        Me.ボタン作成期間.UseVisualStyleBackColor = True
        '
        'ボタン休日
        '
        Me.ボタン休日.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ボタン休日.Location = New System.Drawing.Point(262, 217)
        Me.ボタン休日.Name = "ボタン休日"
        Me.ボタン休日.Size = New System.Drawing.Size(24, 81)
        Me.ボタン休日.TabIndex = 13
        Me.ボタン休日.Text = "休日設定"
        Me.ボタン休日.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(51, 273)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 37)
        Me.Button2.TabIndex = 134
        Me.Button2.Text = "行高さ"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(228, 375)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 38)
        Me.Button3.TabIndex = 135
        Me.Button3.Text = "列数"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ボタン左
        '
        Me.ボタン左.Appearance = System.Windows.Forms.Appearance.Button
        Me.ボタン左.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015帳票左
        Me.ボタン左.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ボタン左.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ボタン左.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ボタン左.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.ボタン左.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ボタン左.Location = New System.Drawing.Point(165, 168)
        Me.ボタン左.Name = "ボタン左"
        Me.ボタン左.Size = New System.Drawing.Size(50, 163)
        Me.ボタン左.TabIndex = 4
        Me.ボタン左.UseVisualStyleBackColor = True
        '
        'ボタン右
        '
        Me.ボタン右.Appearance = System.Windows.Forms.Appearance.Button
        Me.ボタン右.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015帳票右
        Me.ボタン右.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ボタン右.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ボタン右.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ボタン右.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.ボタン右.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ボタン右.Location = New System.Drawing.Point(388, 168)
        Me.ボタン右.Name = "ボタン右"
        Me.ボタン右.Size = New System.Drawing.Size(50, 163)
        Me.ボタン右.TabIndex = 3
        Me.ボタン右.UseVisualStyleBackColor = True
        '
        'ボタン中上
        '
        Me.ボタン中上.Appearance = System.Windows.Forms.Appearance.Button
        Me.ボタン中上.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015帳票日付
        Me.ボタン中上.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ボタン中上.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ボタン中上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ボタン中上.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.ボタン中上.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ボタン中上.Location = New System.Drawing.Point(214, 168)
        Me.ボタン中上.Name = "ボタン中上"
        Me.ボタン中上.Size = New System.Drawing.Size(175, 24)
        Me.ボタン中上.TabIndex = 2
        Me.ボタン中上.UseVisualStyleBackColor = True
        '
        'ボタン中下
        '
        Me.ボタン中下.Appearance = System.Windows.Forms.Appearance.Button
        Me.ボタン中下.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015帳票中下
        Me.ボタン中下.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ボタン中下.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ボタン中下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ボタン中下.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.ボタン中下.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ボタン中下.Location = New System.Drawing.Point(214, 191)
        Me.ボタン中下.Name = "ボタン中下"
        Me.ボタン中下.Size = New System.Drawing.Size(175, 140)
        Me.ボタン中下.TabIndex = 1
        Me.ボタン中下.UseVisualStyleBackColor = True
        '
        'ボタンタイトル
        '
        Me.ボタンタイトル.Appearance = System.Windows.Forms.Appearance.Button
        Me.ボタンタイトル.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015帳票タイトル
        Me.ボタンタイトル.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ボタンタイトル.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ボタンタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ボタンタイトル.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.ボタンタイトル.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ボタンタイトル.Location = New System.Drawing.Point(165, 139)
        Me.ボタンタイトル.Name = "ボタンタイトル"
        Me.ボタンタイトル.Size = New System.Drawing.Size(273, 30)
        Me.ボタンタイトル.TabIndex = 0
        Me.ボタンタイトル.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015寸法たて
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(127, 198)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 133)
        Me.PictureBox1.TabIndex = 138
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015寸法ヨコ
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(221, 348)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(168, 19)
        Me.PictureBox2.TabIndex = 139
        Me.PictureBox2.TabStop = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button4.Location = New System.Drawing.Point(51, 217)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(70, 37)
        Me.Button4.TabIndex = 140
        Me.Button4.Text = "行数"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.Location = New System.Drawing.Point(310, 375)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(69, 38)
        Me.Button5.TabIndex = 141
        Me.Button5.Text = "列幅"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 61)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(621, 55)
        Me.ToolStrip1.TabIndex = 142
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = Global.VELLEVIK.My.Resources.Resources._2010新規作成
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(119, 52)
        Me.ToolStripButton1.Text = "新しい工程表ウィザード"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button6.Location = New System.Drawing.Point(318, 217)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(22, 81)
        Me.Button6.TabIndex = 143
        Me.Button6.Text = "強調たて線"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ダイアログ_レイアウト
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(621, 543)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ボタン休日)
        Me.Controls.Add(Me.ボタン作成期間)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ボタン曜日背景)
        Me.Controls.Add(Me.ボタン用紙)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ボタン左)
        Me.Controls.Add(Me.ボタン右)
        Me.Controls.Add(Me.ボタン中上)
        Me.Controls.Add(Me.ボタン中下)
        Me.Controls.Add(Me.ボタンタイトル)
        Me.Name = "ダイアログ_レイアウト"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "レイアウトの設定"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ボタンタイトル As CheckBox
    Friend WithEvents ボタン中下 As CheckBox
    Friend WithEvents ボタン中上 As CheckBox
    Friend WithEvents ボタン右 As CheckBox
    Friend WithEvents ボタン左 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents ボタン用紙 As Button
    Friend WithEvents ボタン曜日背景 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ボタン作成期間 As Button
    Friend WithEvents ボタン休日 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents Button6 As Button
End Class
