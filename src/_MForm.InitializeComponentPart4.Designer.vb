Partial Class _MForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_MForm))
        Me.書式６ToolStripMenuItem.Image = My.Resources.Resources._013タイトル6
        Me.書式６ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.書式６ToolStripMenuItem.Name = "書式６ToolStripMenuItem"
        Me.書式６ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.書式６ToolStripMenuItem.Text = "レイアウト６"
        '
        'レイアウト７ToolStripMenuItem
        '
        Me.レイアウト７ToolStripMenuItem.Image = My.Resources.Resources._013タイトル7
        Me.レイアウト７ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.レイアウト７ToolStripMenuItem.Name = "レイアウト７ToolStripMenuItem"
        Me.レイアウト７ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.レイアウト７ToolStripMenuItem.Text = "レイアウト７"
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        Me.ToolStripSeparator61.Size = New System.Drawing.Size(191, 6)
        '
        'オリジナル画像を登録ToolStripMenuItem
        '
        Me.オリジナル画像を登録ToolStripMenuItem.Image = My.Resources.Resources._2022_01タイトル画面
        Me.オリジナル画像を登録ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.オリジナル画像を登録ToolStripMenuItem.Name = "オリジナル画像を登録ToolStripMenuItem"
        Me.オリジナル画像を登録ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.オリジナル画像を登録ToolStripMenuItem.Text = "画像を表示"
        '
        'ボタン列増
        '
        Me.ボタン列増.Image = My.Resources.Resources._011列増
        Me.ボタン列増.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン列増.Name = "ボタン列増"
        Me.ボタン列増.Size = New System.Drawing.Size(64, 43)
        Me.ボタン列増.Text = "列を増やす"
        Me.ボタン列増.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ボタン列減
        '
        Me.ボタン列減.Image = My.Resources.Resources._011列減
        Me.ボタン列減.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン列減.Name = "ボタン列減"
        Me.ボタン列減.Size = New System.Drawing.Size(63, 43)
        Me.ボタン列減.Text = "列を減らす"
        Me.ボタン列減.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ボタン高さ
        '
        Me.ボタン高さ.Image = My.Resources.Resources._015タイトル枠高
        Me.ボタン高さ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボタン高さ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン高さ.Name = "ボタン高さ"
        Me.ボタン高さ.Size = New System.Drawing.Size(89, 43)
        Me.ボタン高さ.Text = "タイトル欄の高さ"
        Me.ボタン高さ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(6, 46)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources._007閉じる
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(65, 43)
        Me.ToolStripButton3.Text = "ﾀｲﾄﾙ閉じる"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CMS行属性
        '
        Me.CMS行属性.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.行属性a通常行, Me.ToolStripSeparator26, Me.カレンダー行ToolStripMenuItem, Me.ToolStripSeparator2, Me.行属性Jたて文字行, Me.ToolStripSeparator8, Me.行属性P文字リストボタン, Me.行属性R数値行ボタン, Me.ToolStripSeparator48, Me.行属性k週間文字, Me.行属性L月間文字, Me.行属性M年間文字, Me.ToolStripSeparator31, Me.行属性O背景なし, Me.行属性Nタテ線なし})
        Me.CMS行属性.Name = "CMS行属性"
        Me.CMS行属性.Size = New System.Drawing.Size(153, 254)
        '
        '行属性a通常行
        '
        Me.行属性a通常行.Name = "行属性a通常行"
        Me.行属性a通常行.Size = New System.Drawing.Size(152, 22)
        Me.行属性a通常行.Text = "通常行"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(149, 6)
        '
        'カレンダー行ToolStripMenuItem
        '
        Me.カレンダー行ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.行属性B暦年, Me.行属性C暦月, Me.行属性D暦日, Me.行属性E曜日, Me.行属性F述べ日数, Me.行属性G実働日数})
        Me.カレンダー行ToolStripMenuItem.Image = My.Resources.Resources._016曜日アイコン
        Me.カレンダー行ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.カレンダー行ToolStripMenuItem.Name = "カレンダー行ToolStripMenuItem"
        Me.カレンダー行ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.カレンダー行ToolStripMenuItem.Text = "日付け行"
        '
        '行属性B暦年
        '
        Me.行属性B暦年.Name = "行属性B暦年"
        Me.行属性B暦年.Size = New System.Drawing.Size(122, 22)
        Me.行属性B暦年.Text = "暦年"
        '
        '行属性C暦月
        '
        Me.行属性C暦月.Name = "行属性C暦月"
        Me.行属性C暦月.Size = New System.Drawing.Size(122, 22)
        Me.行属性C暦月.Text = "暦月"
        '
        '行属性D暦日
        '
        Me.行属性D暦日.Name = "行属性D暦日"
        Me.行属性D暦日.Size = New System.Drawing.Size(122, 22)
        Me.行属性D暦日.Text = "暦日"
        '
        '行属性E曜日
        '
        Me.行属性E曜日.Name = "行属性E曜日"
        Me.行属性E曜日.Size = New System.Drawing.Size(122, 22)
        Me.行属性E曜日.Text = "曜日"
        '
        '行属性F述べ日数
        '
        Me.行属性F述べ日数.Enabled = False
        Me.行属性F述べ日数.Name = "行属性F述べ日数"
        Me.行属性F述べ日数.Size = New System.Drawing.Size(122, 22)
        Me.行属性F述べ日数.Text = "述べ日数"
        '
        '行属性G実働日数
        '
        Me.行属性G実働日数.Enabled = False
        Me.行属性G実働日数.Name = "行属性G実働日数"
        Me.行属性G実働日数.Size = New System.Drawing.Size(122, 22)
        Me.行属性G実働日数.Text = "実働日数"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        '行属性Jたて文字行
        '
        Me.行属性Jたて文字行.Name = "行属性Jたて文字行"
        Me.行属性Jたて文字行.Size = New System.Drawing.Size(152, 22)
        Me.行属性Jたて文字行.Text = "たて文字行"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(149, 6)
        '
        '行属性P文字リストボタン
        '
        Me.行属性P文字リストボタン.Name = "行属性P文字リストボタン"
        Me.行属性P文字リストボタン.Size = New System.Drawing.Size(152, 22)
        Me.行属性P文字リストボタン.Text = "文字リスト"
        '
        '行属性R数値行ボタン
        '
        Me.行属性R数値行ボタン.Name = "行属性R数値行ボタン"
        Me.行属性R数値行ボタン.Size = New System.Drawing.Size(152, 22)
        Me.行属性R数値行ボタン.Text = "数値行"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(149, 6)
        '
        '行属性k週間文字
        '
        Me.行属性k週間文字.Name = "行属性k週間文字"
        Me.行属性k週間文字.Size = New System.Drawing.Size(152, 22)
        Me.行属性k週間文字.Text = "週間文字行"
        '
        '行属性L月間文字
        '
        Me.行属性L月間文字.Name = "行属性L月間文字"
        Me.行属性L月間文字.Size = New System.Drawing.Size(152, 22)
        Me.行属性L月間文字.Text = "月間文字行"
        '
        '行属性M年間文字
        '
        Me.行属性M年間文字.Name = "行属性M年間文字"
        Me.行属性M年間文字.Size = New System.Drawing.Size(152, 22)
        Me.行属性M年間文字.Text = "年間文字行"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(149, 6)
        '
        '行属性O背景なし
        '
        Me.行属性O背景なし.Name = "行属性O背景なし"
        Me.行属性O背景なし.Size = New System.Drawing.Size(152, 22)
        Me.行属性O背景なし.Text = "背景色なし行"
        '
        '行属性Nタテ線なし
        '
        Me.行属性Nタテ線なし.Name = "行属性Nタテ線なし"
        Me.行属性Nタテ線なし.Size = New System.Drawing.Size(152, 22)
        Me.行属性Nタテ線なし.Text = "タテ線なし行"
        '
        'ツールバー右
        '
        Me.ツールバー右.Dock = System.Windows.Forms.DockStyle.Right
        Me.ツールバー右.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox6, Me.ボタン書式コピー, Me.ToolStripTextBox1, Me.図ボ1ハッチ種, Me.図ボ2線色, Me.図ボ3ネット線種, Me.図ボ6枠線種, Me.T右蛍光ボタン, Me.ToolStripTextBox2, Me.ToolStripDropDownButton4, Me.ToolStripSeparator71, Me.字ボ1フォント名, Me.字ボ2サイズ, Me.字ボ3色, Me.字ボ4配置, Me.字ボ5スタイル, Me.ToolStripButton18, Me.ToolStripTextBox4, Me.ToolStripLabel1, Me.ToolStripButton28, Me.ToolStripButton4, Me.ToolStripTextBox8, Me.ToolStripButton17, Me.ToolStripButton16})
        Me.ツールバー右.Location = New System.Drawing.Point(1385, 176)
        Me.ツールバー右.Name = "ツールバー右"
        Me.ツールバー右.Size = New System.Drawing.Size(66, 751)
        Me.ツールバー右.TabIndex = 17
        Me.ツールバー右.Text = "ToolStrip1"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox6.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(61, 23)
        Me.ToolStripTextBox6.Text = "書式"
        Me.ToolStripTextBox6.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ボタン書式コピー
        '
        Me.ボタン書式コピー.BackColor = System.Drawing.SystemColors.Control
        Me.ボタン書式コピー.Image = My.Resources.Resources._019スポイトアイコン
        Me.ボタン書式コピー.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボタン書式コピー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン書式コピー.Name = "ボタン書式コピー"
        Me.ボタン書式コピー.Size = New System.Drawing.Size(63, 35)
        Me.ボタン書式コピー.Text = "書式ｺﾋﾟ-"
        Me.ボタン書式コピー.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン書式コピー.ToolTipText = "書式コピー"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox1.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(61, 23)
        Me.ToolStripTextBox1.Text = "図形書式"
        Me.ToolStripTextBox1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '図ボ1ハッチ種
        '
        Me.図ボ1ハッチ種.BackColor = System.Drawing.SystemColors.Control
        Me.図ボ1ハッチ種.Image = CType(resources.GetObject("図ボ1ハッチ種.Image"), System.Drawing.Image)
        Me.図ボ1ハッチ種.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.図ボ1ハッチ種.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.図ボ1ハッチ種.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.図ボ1ハッチ種.Name = "図ボ1ハッチ種"
        Me.図ボ1ハッチ種.Size = New System.Drawing.Size(63, 20)
        Me.図ボ1ハッチ種.Text = "背景"
        Me.図ボ1ハッチ種.ToolTipText = "背景色"
        '
        '図ボ2線色
        '
        Me.図ボ2線色.BackColor = System.Drawing.SystemColors.Control
        Me.図ボ2線色.Image = CType(resources.GetObject("図ボ2線色.Image"), System.Drawing.Image)
        Me.図ボ2線色.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.図ボ2線色.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.図ボ2線色.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.図ボ2線色.Name = "図ボ2線色"
        Me.図ボ2線色.Size = New System.Drawing.Size(63, 20)
        Me.図ボ2線色.Text = "線色"
        '
        '図ボ3ネット線種
        '
        Me.図ボ3ネット線種.BackColor = System.Drawing.SystemColors.Control
        Me.図ボ3ネット線種.Image = CType(resources.GetObject("図ボ3ネット線種.Image"), System.Drawing.Image)
        Me.図ボ3ネット線種.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.図ボ3ネット線種.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.図ボ3ネット線種.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.図ボ3ネット線種.Name = "図ボ3ネット線種"
        Me.図ボ3ネット線種.Size = New System.Drawing.Size(63, 20)
        Me.図ボ3ネット線種.Text = "親線"
        '
        '図ボ6枠線種
        '
        Me.図ボ6枠線種.BackColor = System.Drawing.SystemColors.Control
        Me.図ボ6枠線種.Image = CType(resources.GetObject("図ボ6枠線種.Image"), System.Drawing.Image)
        Me.図ボ6枠線種.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.図ボ6枠線種.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.図ボ6枠線種.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.図ボ6枠線種.Name = "図ボ6枠線種"
        Me.図ボ6枠線種.Size = New System.Drawing.Size(63, 20)
        Me.図ボ6枠線種.Text = "枠線"
        '
        'T右蛍光ボタン
        '
        Me.T右蛍光ボタン.BackColor = System.Drawing.SystemColors.Control
        Me.T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光ボタン
        Me.T右蛍光ボタン.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.T右蛍光ボタン.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T右蛍光ボタン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T右蛍光ボタン.Name = "T右蛍光ボタン"
        Me.T右蛍光ボタン.Size = New System.Drawing.Size(63, 20)
        Me.T右蛍光ボタン.Text = "蛍光"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox2.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(61, 23)
        Me.ToolStripTextBox2.Text = "文字書式"
        Me.ToolStripTextBox2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.実働日数を表示するToolStripMenuItem, Me.実働日数表示しないToolStripMenuItem})
        Me.ToolStripDropDownButton4.Image = CType(resources.GetObject("ToolStripDropDownButton4.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Size = New System.Drawing.Size(63, 19)
        Me.ToolStripDropDownButton4.Text = "実働日"
        '
        '実働日数を表示するToolStripMenuItem
        '
        Me.実働日数を表示するToolStripMenuItem.Name = "実働日数を表示するToolStripMenuItem"
        Me.実働日数を表示するToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.実働日数を表示するToolStripMenuItem.Text = "実働日数を表示する"
        '
        '実働日数表示しないToolStripMenuItem
        '
        Me.実働日数表示しないToolStripMenuItem.Name = "実働日数表示しないToolStripMenuItem"
        Me.実働日数表示しないToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.実働日数表示しないToolStripMenuItem.Text = "表示しない"
        '
        'ToolStripSeparator71
        '
        Me.ToolStripSeparator71.Name = "ToolStripSeparator71"
        Me.ToolStripSeparator71.Size = New System.Drawing.Size(63, 6)
        '
        '字ボ1フォント名
        '
        Me.字ボ1フォント名.Image = My.Resources.Resources._020フォント
        Me.字ボ1フォント名.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.字ボ1フォント名.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.字ボ1フォント名.Name = "字ボ1フォント名"
        Me.字ボ1フォント名.Size = New System.Drawing.Size(63, 29)
        '
        '字ボ2サイズ
        '
        Me.字ボ2サイズ.Image = My.Resources.Resources._021文字サイズ
        Me.字ボ2サイズ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.字ボ2サイズ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.字ボ2サイズ.Name = "字ボ2サイズ"
        Me.字ボ2サイズ.Size = New System.Drawing.Size(63, 19)
        '
        '字ボ3色
        '
        Me.字ボ3色.Image = My.Resources.Resources._005色文字
        Me.字ボ3色.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.字ボ3色.Name = "字ボ3色"
        Me.字ボ3色.Size = New System.Drawing.Size(63, 20)
        Me.字ボ3色.Text = "色"
        '
        '字ボ4配置
        '
        Me.字ボ4配置.Image = My.Resources.Resources._021文字配置
        Me.字ボ4配置.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.字ボ4配置.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.字ボ4配置.Name = "字ボ4配置"
        Me.字ボ4配置.Size = New System.Drawing.Size(63, 19)
        '
        '字ボ5スタイル
        '
        Me.字ボ5スタイル.Image = My.Resources.Resources._011サイズ変更
        Me.字ボ5スタイル.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.字ボ5スタイル.Name = "字ボ5スタイル"
        Me.字ボ5スタイル.Size = New System.Drawing.Size(63, 35)
        Me.字ボ5スタイル.Text = "ﾊﾐﾀﾞｼ縮小"
        Me.字ボ5スタイル.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = My.Resources.Resources._020文字書式できない
        Me.ToolStripButton18.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(63, 35)
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox4.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(61, 23)
        Me.ToolStripTextBox4.Text = "セル書式"
        Me.ToolStripTextBox4.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Image = My.Resources.Resources._004カラフル
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(63, 20)
        Me.ToolStripLabel1.Text = "ｾﾙ色"
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.Image = My.Resources.Resources._004罫線外のみ
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(63, 20)
        Me.ToolStripButton28.Text = "罫線"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = My.Resources.Resources._016書式セル結合
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(63, 20)
        Me.ToolStripButton4.Text = "結合"
        '
        'ToolStripTextBox8
        '
        Me.ToolStripTextBox8.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox8.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox8.Name = "ToolStripTextBox8"
        Me.ToolStripTextBox8.Size = New System.Drawing.Size(61, 23)
        Me.ToolStripTextBox8.Text = "順序"
        Me.ToolStripTextBox8.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.Image = My.Resources.Resources._016最前面に移動
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(63, 20)
        Me.ToolStripButton17.Text = "最前面"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.Image = My.Resources.Resources._016最背面に移動
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(63, 20)
        Me.ToolStripButton16.Text = "最背面"
        '
        'CMS挿入
        '
        Me.CMS挿入.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.To写真27, Me.マイルストーンToolStripMenuItem, Me.スタンプToolStripMenuItem, Me.たて線太線ToolStripMenuItem, Me.出来高CMSボタン, Me.ToolStripMenuItem21, Me.図形挿入ToolStripMenuItem, Me.ToolStripSeparator37, Me.共有メモリの図形を貼付ToolStripMenuItem})
        Me.CMS挿入.Name = "CMS挿入"
        Me.CMS挿入.Size = New System.Drawing.Size(212, 186)
        '
        'To写真27
        '
        Me.To写真27.BackColor = System.Drawing.Color.Transparent
        Me.To写真27.ForeColor = System.Drawing.Color.Black
        Me.To写真27.Image = My.Resources.Resources._003写真
        Me.To写真27.Name = "To写真27"
        Me.To写真27.Size = New System.Drawing.Size(211, 22)
        Me.To写真27.Text = "写真・画像（JPGファイル）"
        '
        'マイルストーンToolStripMenuItem
        '
        Me.マイルストーンToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.マイルストーンToolStripMenuItem.Image = My.Resources.Resources._015マイル下向
        Me.マイルストーンToolStripMenuItem.Name = "マイルストーンToolStripMenuItem"
        Me.マイルストーンToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.マイルストーンToolStripMenuItem.Text = "マイルストーン"
        '
        'スタンプToolStripMenuItem
        '
        Me.スタンプToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.スタンプToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.スタンプToolStripMenuItem.Image = My.Resources.Resources._016スタンプアイコン
        Me.スタンプToolStripMenuItem.Name = "スタンプToolStripMenuItem"
        Me.スタンプToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.スタンプToolStripMenuItem.Text = "記号スタンプ　（Ctrl + Q）"
        '
        'たて線太線ToolStripMenuItem
        '
        Me.たて線太線ToolStripMenuItem.Image = My.Resources.Resources._2010たてマイル
        Me.たて線太線ToolStripMenuItem.Name = "たて線太線ToolStripMenuItem"
        Me.たて線太線ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.たて線太線ToolStripMenuItem.Text = "強調たて線（日付指定）"
        '
        '出来高CMSボタン
        '
        Me.出来高CMSボタン.BackColor = System.Drawing.Color.Transparent
        Me.出来高CMSボタン.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.出来高線編集ToolStripMenuItem, Me.出来高線クリアToolStripMenuItem})
        Me.出来高CMSボタン.ForeColor = System.Drawing.Color.Black
        Me.出来高CMSボタン.Image = My.Resources.Resources._017出来高
        Me.出来高CMSボタン.Name = "出来高CMSボタン"
        Me.出来高CMSボタン.Size = New System.Drawing.Size(211, 22)
        Me.出来高CMSボタン.Text = "出来高曲線"
        '
        '出来高線編集ToolStripMenuItem
        '
        Me.出来高線編集ToolStripMenuItem.Name = "出来高線編集ToolStripMenuItem"
        Me.出来高線編集ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.出来高線編集ToolStripMenuItem.Text = "出来高線編集"
        '
        '出来高線クリアToolStripMenuItem
        '
        Me.出来高線クリアToolStripMenuItem.Name = "出来高線クリアToolStripMenuItem"
        Me.出来高線クリアToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.出来高線クリアToolStripMenuItem.Text = "出来高線クリア"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem21.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.進捗線編集ToolStripMenuItem, Me.進捗線クリアToolStripMenuItem})
        Me.ToolStripMenuItem21.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem21.Image = My.Resources.Resources._017進捗
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem21.Text = "進捗線"
        '
        '進捗線編集ToolStripMenuItem
        '
        Me.進捗線編集ToolStripMenuItem.Name = "進捗線編集ToolStripMenuItem"
        Me.進捗線編集ToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.進捗線編集ToolStripMenuItem.Text = "進捗線編集"
        '
        '進捗線クリアToolStripMenuItem
        '
        Me.進捗線クリアToolStripMenuItem.Name = "進捗線クリアToolStripMenuItem"
        Me.進捗線クリアToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.進捗線クリアToolStripMenuItem.Text = "進捗線クリア"
        '
        '図形挿入ToolStripMenuItem
        '
        Me.図形挿入ToolStripMenuItem.Image = My.Resources.Resources._004図形
        Me.図形挿入ToolStripMenuItem.Name = "図形挿入ToolStripMenuItem"
        Me.図形挿入ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.図形挿入ToolStripMenuItem.Text = "図形挿入"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(208, 6)
        '
        '共有メモリの図形を貼付ToolStripMenuItem
        '
        Me.共有メモリの図形を貼付ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.共有メモリの図形を挿入して貼付ToolStripMenuItem, Me.ToolStripSeparator44, Me.共有メモリクリアToolStripMenuItem, Me.共有メモリの図形を名前をつけて保存ToolStripMenuItem, Me.保存した図形を読込挿入ToolStripMenuItem, Me.ToolStripSeparator50})
        Me.共有メモリの図形を貼付ToolStripMenuItem.Name = "共有メモリの図形を貼付ToolStripMenuItem"
        Me.共有メモリの図形を貼付ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.共有メモリの図形を貼付ToolStripMenuItem.Text = "共有メモリの図形を挿入"
        '
        '共有メモリの図形を挿入して貼付ToolStripMenuItem
        '
        Me.共有メモリの図形を挿入して貼付ToolStripMenuItem.Name = "共有メモリの図形を挿入して貼付ToolStripMenuItem"
        Me.共有メモリの図形を挿入して貼付ToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.共有メモリの図形を挿入して貼付ToolStripMenuItem.Text = "共有メモリの図形を貼付　（Ctrl＋M）"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(264, 6)
        '
        '共有メモリクリアToolStripMenuItem
        '
        Me.共有メモリクリアToolStripMenuItem.Image = My.Resources.Resources.DeleteHS
        Me.共有メモリクリアToolStripMenuItem.Name = "共有メモリクリアToolStripMenuItem"
        Me.共有メモリクリアToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.共有メモリクリアToolStripMenuItem.Text = "共有メモリの図形をクリア"
        '
        '共有メモリの図形を名前をつけて保存ToolStripMenuItem
        '
        Me.共有メモリの図形を名前をつけて保存ToolStripMenuItem.Image = My.Resources.Resources._002保存
        Me.共有メモリの図形を名前をつけて保存ToolStripMenuItem.Name = "共有メモリの図形を名前をつけて保存ToolStripMenuItem"
        Me.共有メモリの図形を名前をつけて保存ToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.共有メモリの図形を名前をつけて保存ToolStripMenuItem.Text = "共有メモリの図形をファイル保存"
        '
        '保存した図形を読込挿入ToolStripMenuItem
        '
        Me.保存した図形を読込挿入ToolStripMenuItem.Image = My.Resources.Resources._002開く
        Me.保存した図形を読込挿入ToolStripMenuItem.Name = "保存した図形を読込挿入ToolStripMenuItem"
        Me.保存した図形を読込挿入ToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.保存した図形を読込挿入ToolStripMenuItem.Text = "共有メモリに保存図形を読込"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(264, 6)
        '
        'CMS数字
        '
        Me.CMS数字.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ボタンCMS数0, Me.ボタンCMS数1, Me.ボタンCMS数2, Me.ボタンCMS数3, Me.ボタンCMS数4, Me.ボタンCMS数5, Me.ボタンCMS数6, Me.ボタンCMS数7, Me.ボタンCMS数8, Me.ボタンCMS数9, Me.ToolStripSeparator40, Me.ボタンCMS数セル})
        Me.CMS数字.Name = "CMS数字"
        Me.CMS数字.Size = New System.Drawing.Size(95, 252)
        '
        'ボタンCMS数0
        '
        Me.ボタンCMS数0.Name = "ボタンCMS数0"
        Me.ボタンCMS数0.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数0.Text = "0"
        '
        'ボタンCMS数1
        '
        Me.ボタンCMS数1.Name = "ボタンCMS数1"
        Me.ボタンCMS数1.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数1.Text = "1"
        '
        'ボタンCMS数2
        '
        Me.ボタンCMS数2.Name = "ボタンCMS数2"
        Me.ボタンCMS数2.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数2.Text = "2"
        '
        'ボタンCMS数3
        '
        Me.ボタンCMS数3.Name = "ボタンCMS数3"
        Me.ボタンCMS数3.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数3.Text = "3"
        '
        'ボタンCMS数4
        '
        Me.ボタンCMS数4.Name = "ボタンCMS数4"
        Me.ボタンCMS数4.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数4.Text = "4"
        '
        'ボタンCMS数5
        '
        Me.ボタンCMS数5.Name = "ボタンCMS数5"
        Me.ボタンCMS数5.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数5.Text = "5"
        '
        'ボタンCMS数6
        '
        Me.ボタンCMS数6.Name = "ボタンCMS数6"
        Me.ボタンCMS数6.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数6.Text = "6"
        '
        'ボタンCMS数7
        '
        Me.ボタンCMS数7.Name = "ボタンCMS数7"
        Me.ボタンCMS数7.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数7.Text = "7"
        '
        'ボタンCMS数8
        '
        Me.ボタンCMS数8.Name = "ボタンCMS数8"
        Me.ボタンCMS数8.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数8.Text = "8"
        '
        'ボタンCMS数9
        '
        Me.ボタンCMS数9.Name = "ボタンCMS数9"
        Me.ボタンCMS数9.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数9.Text = "9"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(91, 6)
        '
        'ボタンCMS数セル
        '
        Me.ボタンCMS数セル.Name = "ボタンCMS数セル"
        Me.ボタンCMS数セル.Size = New System.Drawing.Size(94, 22)
        Me.ボタンCMS数セル.Text = "セル"
        '
        'CMS表示順序
        '
        Me.CMS表示順序.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator5, Me.ToolStripMenuItem57, Me.ToolStripMenuItem59, Me.ToolStripSeparator56, Me.ToolStripMenuItem58, Me.ToolStripMenuItem60})
        Me.CMS表示順序.Name = "CMS布袋"
        Me.CMS表示順序.Size = New System.Drawing.Size(160, 104)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(156, 6)
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Image = My.Resources.Resources._016最前面に移動
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem57.Text = "最前面に移動"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Image = My.Resources.Resources._016最背面に移動
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem59.Text = "最背面に移動"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(156, 6)
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem58.Text = "いつも前面に表示"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripMenuItem60.Text = "いつも背面に表示"
        '
        'CMS罫線
        '
        Me.CMS罫線.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem49, Me.ToolStripSeparator63, Me.ToolStripMenuItem50, Me.ToolStripMenuItem51, Me.ToolStripMenuItem52, Me.ToolStripMenuItem53, Me.ToolStripMenuItem54, Me.ToolStripMenuItem55, Me.ToolStripMenuItem56, Me.ToolStripMenuItem61})
        Me.CMS罫線.Name = "CMS罫線"
        Me.CMS罫線.Size = New System.Drawing.Size(135, 208)
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem49.Text = "罫線を設定"
        '
        'ToolStripSeparator63
        '
        Me.ToolStripSeparator63.Name = "ToolStripSeparator63"
        Me.ToolStripSeparator63.Size = New System.Drawing.Size(131, 6)
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Image = My.Resources.Resources._004罫線無
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem50.Text = "罫線なし"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Image = My.Resources.Resources._004罫線田
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem51.Text = "罫線格子"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Image = My.Resources.Resources._004罫線外のみ
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem52.Text = "罫線外周"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Image = My.Resources.Resources._004罫線外枠
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem53.Text = "罫線外周太"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Image = My.Resources.Resources._004罫線下のみ
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem54.Text = "下線普通"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Image = My.Resources.Resources._004罫線下太
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem55.Text = "下線太い"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Image = My.Resources.Resources._004罫線下極太
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem56.Text = "下線極太"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Image = My.Resources.Resources._004罫線上下線
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem61.Text = "上下線"
        '
        'CMS蛍光ペン選択
        '
        Me.CMS蛍光ペン選択.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.蛍光ペンを選ぶToolStripMenuItem, Me.蛍光なしToolStripMenuItem, Me.ToolStripSeparator66, Me.蛍光の描画設定ToolStripMenuItem})
        Me.CMS蛍光ペン選択.Name = "CMS蛍光ペン"
        Me.CMS蛍光ペン選択.Size = New System.Drawing.Size(184, 76)
        '
        '蛍光ペンを選ぶToolStripMenuItem
        '
        Me.蛍光ペンを選ぶToolStripMenuItem.Image = My.Resources.Resources._2209マーカーボタン
        Me.蛍光ペンを選ぶToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光ペンを選ぶToolStripMenuItem.Name = "蛍光ペンを選ぶToolStripMenuItem"
        Me.蛍光ペンを選ぶToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.蛍光ペンを選ぶToolStripMenuItem.Text = "ペンを選ぶ"
        '
        '蛍光なしToolStripMenuItem
        '
        Me.蛍光なしToolStripMenuItem.Image = My.Resources.Resources._2209蛍光色00なし
        Me.蛍光なしToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光なしToolStripMenuItem.Name = "蛍光なしToolStripMenuItem"
        Me.蛍光なしToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.蛍光なしToolStripMenuItem.Text = "蛍光ペンクリア"
        '
        'ToolStripSeparator66
        '
        Me.ToolStripSeparator66.Name = "ToolStripSeparator66"
        Me.ToolStripSeparator66.Size = New System.Drawing.Size(180, 6)
        '
        '蛍光の描画設定ToolStripMenuItem
        '
        Me.蛍光の描画設定ToolStripMenuItem.Name = "蛍光の描画設定ToolStripMenuItem"
        Me.蛍光の描画設定ToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.蛍光の描画設定ToolStripMenuItem.Text = "蛍光ペンの印刷設定"
        '
        'CMSマーカー挿入
        '
        Me.CMSマーカー挿入.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.蛍光マーカー風四角形ToolStripMenuItem, Me.蛍光マーカー風塗りつぶしToolStripMenuItem, Me.蛍光マーカー風円ToolStripMenuItem, Me.栄光マーカー風矢印ToolStripMenuItem, Me.蛍光マーカー風線ToolStripMenuItem, Me.ToolStripSeparator67, Me.ToolStripMenuItem74})
        Me.CMSマーカー挿入.Name = "CMS蛍光ペン"
        Me.CMSマーカー挿入.Size = New System.Drawing.Size(272, 142)
        '
        '蛍光マーカー風四角形ToolStripMenuItem
        '
        Me.蛍光マーカー風四角形ToolStripMenuItem.Image = My.Resources.Resources._2209マーカー四角
        Me.蛍光マーカー風四角形ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光マーカー風四角形ToolStripMenuItem.Name = "蛍光マーカー風四角形ToolStripMenuItem"
        Me.蛍光マーカー風四角形ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.蛍光マーカー風四角形ToolStripMenuItem.Text = "蛍光マーカー風　四角形"
        '
        '蛍光マーカー風塗りつぶしToolStripMenuItem
        '
        Me.蛍光マーカー風塗りつぶしToolStripMenuItem.Image = My.Resources.Resources._2209マーカー塗潰
        Me.蛍光マーカー風塗りつぶしToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光マーカー風塗りつぶしToolStripMenuItem.Name = "蛍光マーカー風塗りつぶしToolStripMenuItem"
        Me.蛍光マーカー風塗りつぶしToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.蛍光マーカー風塗りつぶしToolStripMenuItem.Text = "蛍光マーカー風　四角形（塗りつぶし）"
        '
        '蛍光マーカー風円ToolStripMenuItem
        '
        Me.蛍光マーカー風円ToolStripMenuItem.Image = My.Resources.Resources._2209マーカー円
        Me.蛍光マーカー風円ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光マーカー風円ToolStripMenuItem.Name = "蛍光マーカー風円ToolStripMenuItem"
        Me.蛍光マーカー風円ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.蛍光マーカー風円ToolStripMenuItem.Text = "蛍光マーカー風　円"
        '
        '栄光マーカー風矢印ToolStripMenuItem
        '
        Me.栄光マーカー風矢印ToolStripMenuItem.Image = My.Resources.Resources._2209マーカー矢印
        Me.栄光マーカー風矢印ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.栄光マーカー風矢印ToolStripMenuItem.Name = "栄光マーカー風矢印ToolStripMenuItem"
        Me.栄光マーカー風矢印ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.栄光マーカー風矢印ToolStripMenuItem.Text = "蛍光マーカー風　矢印"
        '
        '蛍光マーカー風線ToolStripMenuItem
        '
        Me.蛍光マーカー風線ToolStripMenuItem.Image = My.Resources.Resources._2209マーカー線
        Me.蛍光マーカー風線ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光マーカー風線ToolStripMenuItem.Name = "蛍光マーカー風線ToolStripMenuItem"
        Me.蛍光マーカー風線ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.蛍光マーカー風線ToolStripMenuItem.Text = "蛍光マーカー風　線"
        '
        'ToolStripSeparator67
        '
        Me.ToolStripSeparator67.Name = "ToolStripSeparator67"
        Me.ToolStripSeparator67.Size = New System.Drawing.Size(268, 6)
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem74.Text = "マーカーの印刷設定"
        '
        'CMS左右画像
        '
        Me.CMS左右画像.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B左右セル画像２, Me.B左右セル画像４, Me.上下に移動ToolStripMenuItem, Me.ToolStripSeparator64, Me.B左右セル画像３})
        Me.CMS左右画像.Name = "CMS左右画像"
        Me.CMS左右画像.Size = New System.Drawing.Size(127, 98)
        '
        'B左右セル画像２
        '
        Me.B左右セル画像２.Name = "B左右セル画像２"
        Me.B左右セル画像２.Size = New System.Drawing.Size(126, 22)
        Me.B左右セル画像２.Text = "画像編集"
        '
        'B左右セル画像４
        '
        Me.B左右セル画像４.Name = "B左右セル画像４"
        Me.B左右セル画像４.Size = New System.Drawing.Size(126, 22)
        Me.B左右セル画像４.Text = "サイズ変更"
        '
        '上下に移動ToolStripMenuItem
        '
        Me.上下に移動ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.行上に移動ToolStripMenuItem, Me.行上に移動ToolStripMenuItem1, Me.行上に移動ToolStripMenuItem2, Me.行上に移動ToolStripMenuItem3, Me.行上に移動ToolStripMenuItem4, Me.ToolStripSeparator65, Me.下に移動ToolStripMenuItem, Me.行下に移動ToolStripMenuItem, Me.行下に移動ToolStripMenuItem1, Me.行下に移動ToolStripMenuItem2, Me.行下に移動ToolStripMenuItem3})
        Me.上下に移動ToolStripMenuItem.Name = "上下に移動ToolStripMenuItem"
        Me.上下に移動ToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.上下に移動ToolStripMenuItem.Text = "移動"
        '
        '行上に移動ToolStripMenuItem
        '
        Me.行上に移動ToolStripMenuItem.Name = "行上に移動ToolStripMenuItem"
        Me.行上に移動ToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.行上に移動ToolStripMenuItem.Text = "１行上に移動"
        '
        '行上に移動ToolStripMenuItem1
        '
        Me.行上に移動ToolStripMenuItem1.Name = "行上に移動ToolStripMenuItem1"
        Me.行上に移動ToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.行上に移動ToolStripMenuItem1.Text = "２行上に移動"
        '
        '行上に移動ToolStripMenuItem2
        '
        Me.行上に移動ToolStripMenuItem2.Name = "行上に移動ToolStripMenuItem2"
        Me.行上に移動ToolStripMenuItem2.Size = New System.Drawing.Size(143, 22)
        Me.行上に移動ToolStripMenuItem2.Text = "３行上に移動"
        '
        '行上に移動ToolStripMenuItem3
        '
        Me.行上に移動ToolStripMenuItem3.Name = "行上に移動ToolStripMenuItem3"
        Me.行上に移動ToolStripMenuItem3.Size = New System.Drawing.Size(143, 22)
        Me.行上に移動ToolStripMenuItem3.Text = "４行上に移動"
        '
        '行上に移動ToolStripMenuItem4
        '
        Me.行上に移動ToolStripMenuItem4.Name = "行上に移動ToolStripMenuItem4"
        Me.行上に移動ToolStripMenuItem4.Size = New System.Drawing.Size(143, 22)
        Me.行上に移動ToolStripMenuItem4.Text = "５行上に移動"
        '
        'ToolStripSeparator65
        '
        Me.ToolStripSeparator65.Name = "ToolStripSeparator65"
        Me.ToolStripSeparator65.Size = New System.Drawing.Size(140, 6)
        '
        '下に移動ToolStripMenuItem
        '
        Me.下に移動ToolStripMenuItem.Name = "下に移動ToolStripMenuItem"
        Me.下に移動ToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.下に移動ToolStripMenuItem.Text = "１行下に移動"
        '
        '行下に移動ToolStripMenuItem
        '
        Me.行下に移動ToolStripMenuItem.Name = "行下に移動ToolStripMenuItem"
        Me.行下に移動ToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.行下に移動ToolStripMenuItem.Text = "２行下に移動"
        '
        '行下に移動ToolStripMenuItem1
        '
        Me.行下に移動ToolStripMenuItem1.Name = "行下に移動ToolStripMenuItem1"
        Me.行下に移動ToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.行下に移動ToolStripMenuItem1.Text = "３行下に移動"
        '
        '行下に移動ToolStripMenuItem2
        '
        Me.行下に移動ToolStripMenuItem2.Name = "行下に移動ToolStripMenuItem2"
        Me.行下に移動ToolStripMenuItem2.Size = New System.Drawing.Size(143, 22)
        Me.行下に移動ToolStripMenuItem2.Text = "４行下に移動"
        '
        '行下に移動ToolStripMenuItem3
        '
        Me.行下に移動ToolStripMenuItem3.Name = "行下に移動ToolStripMenuItem3"
        Me.行下に移動ToolStripMenuItem3.Size = New System.Drawing.Size(143, 22)
        Me.行下に移動ToolStripMenuItem3.Text = "５行下に移動"
        '
        'ToolStripSeparator64
        '
        Me.ToolStripSeparator64.Name = "ToolStripSeparator64"
        Me.ToolStripSeparator64.Size = New System.Drawing.Size(123, 6)
        '
        'B左右セル画像３
        '
        Me.B左右セル画像３.Name = "B左右セル画像３"
        Me.B左右セル画像３.Size = New System.Drawing.Size(126, 22)
        Me.B左右セル画像３.Text = "クリア"
        '
        'CMSライセンス
        '
        Me.CMSライセンス.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox11, Me.ToolStripSeparator72, Me.Ｓｔｅｐ１購入方法ToolStripMenuItem, Me.ToolStripSeparator74, Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem, Me.ToolStripSeparator77, Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem, Me.ToolStripTextBox14, Me.発行ToolStripMenuItem, Me.ToolStripSeparator73})
        Me.CMSライセンス.Name = "CMSライセンス"
        Me.CMSライセンス.Size = New System.Drawing.Size(661, 184)
        '
        'ToolStripTextBox11
        '
        Me.ToolStripTextBox11.BackColor = System.Drawing.Color.White
        Me.ToolStripTextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripTextBox11.Font = New System.Drawing.Font("BIZ UDPゴシック", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox11.ForeColor = System.Drawing.Color.Magenta
        Me.ToolStripTextBox11.Name = "ToolStripTextBox11"
        Me.ToolStripTextBox11.Size = New System.Drawing.Size(600, 27)
        Me.ToolStripTextBox11.Text = "▼ライセンス登録はStep１～３を順番にクリック"
        '
        'ToolStripSeparator72
        '
        Me.ToolStripSeparator72.Name = "ToolStripSeparator72"
        Me.ToolStripSeparator72.Size = New System.Drawing.Size(657, 6)
        '
        'Ｓｔｅｐ１購入方法ToolStripMenuItem
        '
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Name = "Ｓｔｅｐ１購入方法ToolStripMenuItem"
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Size = New System.Drawing.Size(660, 24)
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem.Text = "【Step１】（未購入の場合はこちら）購入方法、お支払い方法のホームページ"
        '
        'ToolStripSeparator74
        '
        Me.ToolStripSeparator74.Name = "ToolStripSeparator74"
        Me.ToolStripSeparator74.Size = New System.Drawing.Size(657, 6)
        '
        'Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem
        '
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Name = "Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem"
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Size = New System.Drawing.Size(660, 24)
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Text = "【Step２】　（すでにお支払いが完了している方）ライセンスキーの発行申請する"
        '
        'ToolStripSeparator77
        '
        Me.ToolStripSeparator77.Name = "ToolStripSeparator77"
        Me.ToolStripSeparator77.Size = New System.Drawing.Size(657, 6)
        '
        'Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem
        '
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Name = "Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem"
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Size = New System.Drawing.Size(660, 24)
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Text = "【Step３】　ライセンスキーの入力"
        '
        'ToolStripTextBox14
        '
        Me.ToolStripTextBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripTextBox14.Font = New System.Drawing.Font("Yu Gothic UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripTextBox14.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox14.Name = "ToolStripTextBox14"
        Me.ToolStripTextBox14.Size = New System.Drawing.Size(300, 29)
        Me.ToolStripTextBox14.Text = "うまくいかない人はこちら"
        '
        '発行ToolStripMenuItem
        '
        Me.発行ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.発行ToolStripMenuItem.Name = "発行ToolStripMenuItem"
        Me.発行ToolStripMenuItem.Size = New System.Drawing.Size(660, 24)
        Me.発行ToolStripMenuItem.Text = "【Step４】　PC固有の情報を発行"
        '
        'ToolStripSeparator73
        '
        Me.ToolStripSeparator73.Name = "ToolStripSeparator73"
        Me.ToolStripSeparator73.Size = New System.Drawing.Size(657, 6)
        '
        'BTNタイトル開閉
        '
        Me.BTNタイトル開閉.Appearance = System.Windows.Forms.Appearance.Button
        Me.BTNタイトル開閉.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BTNタイトル開閉.Dock = System.Windows.Forms.DockStyle.Top
        Me.BTNタイトル開閉.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.ControlDark
        Me.BTNタイトル開閉.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.BTNタイトル開閉.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTNタイトル開閉.Image = My.Resources.Resources._004開閉下
        Me.BTNタイトル開閉.Location = New System.Drawing.Point(0, 160)
        Me.BTNタイトル開閉.Name = "BTNタイトル開閉"
        Me.BTNタイトル開閉.Size = New System.Drawing.Size(1451, 16)
        Me.BTNタイトル開閉.TabIndex = 14
        Me.BTNタイトル開閉.UseVisualStyleBackColor = False
        '
        '_MForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1451, 962)
        Me.Controls.Add(Me.パネル外)
        Me.Controls.Add(Me.ツールバー右)
        Me.Controls.Add(Me.TS左大)
        Me.Controls.Add(Me.BTNタイトル開閉)
        Me.Controls.Add(Me.タイトルパネル外)
        Me.Controls.Add(Me.タイトルTS)
        Me.Controls.Add(Me.TS上小)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "_MForm"
        Me.Text = "Ko_HOTEI　工程さん"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TS左大.ResumeLayout(False)
        Me.TS左大.PerformLayout()
        Me.パネル中.ResumeLayout(False)
        Me.パネル中下.ResumeLayout(False)
        Me.パネル中下.PerformLayout()
        Me.パネルハンドル用.ResumeLayout(False)
        CType(Me.PB中下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.パネル中上.ResumeLayout(False)
        CType(Me.PB中上, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TS上小.ResumeLayout(False)
        Me.TS上小.PerformLayout()
        Me.パネル左.ResumeLayout(False)
        Me.パネル左下.ResumeLayout(False)
        CType(Me.PB左下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.パネル左上.ResumeLayout(False)
        CType(Me.PB左上, System.ComponentModel.ISupportInitialize).EndInit()
        Me.パネル右.ResumeLayout(False)
        Me.パネル右下.ResumeLayout(False)
        CType(Me.PB右下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.パネル右上.ResumeLayout(False)
        CType(Me.PB右上, System.ComponentModel.ISupportInitialize).EndInit()
        Me.パネル外.ResumeLayout(False)
        Me.CMSセル左下右下.ResumeLayout(False)
        Me.CMS布袋.ResumeLayout(False)
        Me.CMSセル中下.ResumeLayout(False)
        Me.CMSセル中上.ResumeLayout(False)
        Me.CMSセル行.ResumeLayout(False)
        Me.CMSセル列.ResumeLayout(False)
        Me.CMS図形挿入.ResumeLayout(False)
        Me.CMS斜め.ResumeLayout(False)
        Me.CMSバーチャート選択.ResumeLayout(False)
        Me.CMS塗潰.ResumeLayout(False)
        Me.タイトルパネル外.ResumeLayout(False)
        Me.タイトルパネル中.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.P3.ResumeLayout(False)
        Me.P4.ResumeLayout(False)
        Me.P5.ResumeLayout(False)
        Me.P6.ResumeLayout(False)
        Me.タイトルTS.ResumeLayout(False)
        Me.タイトルTS.PerformLayout()
        Me.CMS行属性.ResumeLayout(False)
        Me.ツールバー右.ResumeLayout(False)
        Me.ツールバー右.PerformLayout()
        Me.CMS挿入.ResumeLayout(False)
        Me.CMS数字.ResumeLayout(False)
        Me.CMS表示順序.ResumeLayout(False)
        Me.CMS罫線.ResumeLayout(False)
        Me.CMS蛍光ペン選択.ResumeLayout(False)
        Me.CMSマーカー挿入.ResumeLayout(False)
        Me.CMS左右画像.ResumeLayout(False)
        Me.CMSライセンス.ResumeLayout(False)
        Me.CMSライセンス.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
