Partial Class _MForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        '図ボ13枠線
        '
        Me.図ボ13枠線.Image = Global.VELLEVIK.My.Resources.Resources._004線種
        Me.図ボ13枠線.Name = "図ボ13枠線"
        Me.図ボ13枠線.Size = New System.Drawing.Size(232, 22)
        Me.図ボ13枠線.Text = "枠線　線種"
        '
        '図ボ12バー
        '
        Me.図ボ12バー.Image = Global.VELLEVIK.My.Resources.Resources._009バ1矢
        Me.図ボ12バー.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.図ボ12バー.Name = "図ボ12バー"
        Me.図ボ12バー.Size = New System.Drawing.Size(232, 22)
        Me.図ボ12バー.Text = "バーチャート　種別"
        '
        '端部円ToolStripMenuItem
        '
        Me.端部円ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.起点形状ToolStripMenuItem, Me.終点形状ToolStripMenuItem, Me.ToolStripSeparator32, Me.塗りつぶしToolStripMenuItem})
        Me.端部円ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._009塗潰白
        Me.端部円ToolStripMenuItem.Name = "端部円ToolStripMenuItem"
        Me.端部円ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.端部円ToolStripMenuItem.Text = "端部円"
        '
        '起点形状ToolStripMenuItem
        '
        Me.起点形状ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T起点円, Me.T起点半円})
        Me.起点形状ToolStripMenuItem.Name = "起点形状ToolStripMenuItem"
        Me.起点形状ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.起点形状ToolStripMenuItem.Text = "起点形状"
        '
        'T起点円
        '
        Me.T起点円.Name = "T起点円"
        Me.T起点円.Size = New System.Drawing.Size(174, 22)
        Me.T起点円.Text = "円にする"
        '
        'T起点半円
        '
        Me.T起点半円.Name = "T起点半円"
        Me.T起点半円.Size = New System.Drawing.Size(174, 22)
        Me.T起点半円.Text = "半円（引出）にする"
        '
        '終点形状ToolStripMenuItem
        '
        Me.終点形状ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T終点円, Me.T終点半円})
        Me.終点形状ToolStripMenuItem.Name = "終点形状ToolStripMenuItem"
        Me.終点形状ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.終点形状ToolStripMenuItem.Text = "終点形状"
        '
        'T終点円
        '
        Me.T終点円.Name = "T終点円"
        Me.T終点円.Size = New System.Drawing.Size(174, 22)
        Me.T終点円.Text = "円にする"
        '
        'T終点半円
        '
        Me.T終点半円.Name = "T終点半円"
        Me.T終点半円.Size = New System.Drawing.Size(174, 22)
        Me.T終点半円.Text = "半円（引出）にする"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(119, 6)
        '
        '塗りつぶしToolStripMenuItem
        '
        Me.塗りつぶしToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T端部白, Me.T端部黒, Me.T端部透明})
        Me.塗りつぶしToolStripMenuItem.Name = "塗りつぶしToolStripMenuItem"
        Me.塗りつぶしToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.塗りつぶしToolStripMenuItem.Text = "塗りつぶし"
        '
        'T端部白
        '
        Me.T端部白.Name = "T端部白"
        Me.T端部白.Size = New System.Drawing.Size(145, 22)
        Me.T端部白.Text = "白色塗りつぶし"
        '
        'T端部黒
        '
        Me.T端部黒.Name = "T端部黒"
        Me.T端部黒.Size = New System.Drawing.Size(145, 22)
        Me.T端部黒.Text = "黒色塗りつぶし"
        '
        'T端部透明
        '
        Me.T端部透明.Name = "T端部透明"
        Me.T端部透明.Size = New System.Drawing.Size(145, 22)
        Me.T端部透明.Text = "透明"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(229, 6)
        '
        '図ボ14線色
        '
        Me.図ボ14線色.Image = Global.VELLEVIK.My.Resources.Resources._013線色設定
        Me.図ボ14線色.Name = "図ボ14線色"
        Me.図ボ14線色.Size = New System.Drawing.Size(232, 22)
        Me.図ボ14線色.Text = "線色"
        '
        '枠線の有無ToolStripMenuItem
        '
        Me.枠線の有無ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.枠線ありToolStripMenuItem, Me.枠線なしToolStripMenuItem})
        Me.枠線の有無ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._018なし枠線
        Me.枠線の有無ToolStripMenuItem.Name = "枠線の有無ToolStripMenuItem"
        Me.枠線の有無ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.枠線の有無ToolStripMenuItem.Text = "    枠線なし"
        '
        '枠線ありToolStripMenuItem
        '
        Me.枠線ありToolStripMenuItem.Name = "枠線ありToolStripMenuItem"
        Me.枠線ありToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.枠線ありToolStripMenuItem.Text = "枠線あり"
        '
        '枠線なしToolStripMenuItem
        '
        Me.枠線なしToolStripMenuItem.Name = "枠線なしToolStripMenuItem"
        Me.枠線なしToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.枠線なしToolStripMenuItem.Text = "枠線なし"
        '
        '図ボ15背景色
        '
        Me.図ボ15背景色.Image = Global.VELLEVIK.My.Resources.Resources._004カラフル
        Me.図ボ15背景色.Name = "図ボ15背景色"
        Me.図ボ15背景色.Size = New System.Drawing.Size(232, 22)
        Me.図ボ15背景色.Text = "背景色（ハッチ）"
        '
        '背景の有無ToolStripMenuItem
        '
        Me.背景の有無ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.背景ありToolStripMenuItem, Me.背景なしToolStripMenuItem})
        Me.背景の有無ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._018なし背景
        Me.背景の有無ToolStripMenuItem.Name = "背景の有無ToolStripMenuItem"
        Me.背景の有無ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.背景の有無ToolStripMenuItem.Text = "    背景なし"
        '
        '背景ありToolStripMenuItem
        '
        Me.背景ありToolStripMenuItem.Name = "背景ありToolStripMenuItem"
        Me.背景ありToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.背景ありToolStripMenuItem.Text = "背景色あり"
        '
        '背景なしToolStripMenuItem
        '
        Me.背景なしToolStripMenuItem.Name = "背景なしToolStripMenuItem"
        Me.背景なしToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.背景なしToolStripMenuItem.Text = "背景色なし"
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        Me.ToolStripSeparator68.Size = New System.Drawing.Size(229, 6)
        '
        '蛍光ToolStripMenuItem
        '
        Me.蛍光ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._2209蛍光ボタン
        Me.蛍光ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.蛍光ToolStripMenuItem.Name = "蛍光ToolStripMenuItem"
        Me.蛍光ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.蛍光ToolStripMenuItem.Text = "蛍光"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(229, 6)
        '
        '文字のプロパティToolStripMenuItem
        '
        Me.文字のプロパティToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.字ボ11色, Me.字ボ12フォント名, Me.字ボ13サイズ, Me.字ボ6文字の配置, Me.字ボ7はみだし縮小})
        Me.文字のプロパティToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._012文字書式
        Me.文字のプロパティToolStripMenuItem.Name = "文字のプロパティToolStripMenuItem"
        Me.文字のプロパティToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.文字のプロパティToolStripMenuItem.Text = "文字のプロパティ"
        '
        '字ボ11色
        '
        Me.字ボ11色.Image = Global.VELLEVIK.My.Resources.Resources._005色文字
        Me.字ボ11色.Name = "字ボ11色"
        Me.字ボ11色.Size = New System.Drawing.Size(191, 22)
        Me.字ボ11色.Text = "文字色"
        '
        '字ボ12フォント名
        '
        Me.字ボ12フォント名.Image = Global.VELLEVIK.My.Resources.Resources._012文字書式
        Me.字ボ12フォント名.Name = "字ボ12フォント名"
        Me.字ボ12フォント名.Size = New System.Drawing.Size(191, 22)
        Me.字ボ12フォント名.Text = "フォント名"
        '
        '字ボ13サイズ
        '
        Me.字ボ13サイズ.Image = Global.VELLEVIK.My.Resources.Resources._013文字サイズ
        Me.字ボ13サイズ.Name = "字ボ13サイズ"
        Me.字ボ13サイズ.Size = New System.Drawing.Size(191, 22)
        Me.字ボ13サイズ.Text = "フォントサイズ"
        '
        '字ボ6文字の配置
        '
        Me.字ボ6文字の配置.Image = Global.VELLEVIK.My.Resources.Resources._013配置
        Me.字ボ6文字の配置.Name = "字ボ6文字の配置"
        Me.字ボ6文字の配置.Size = New System.Drawing.Size(191, 22)
        Me.字ボ6文字の配置.Text = "文字の配置"
        '
        '字ボ7はみだし縮小
        '
        Me.字ボ7はみだし縮小.Image = Global.VELLEVIK.My.Resources.Resources._011サイズ変更
        Me.字ボ7はみだし縮小.Name = "字ボ7はみだし縮小"
        Me.字ボ7はみだし縮小.Size = New System.Drawing.Size(191, 22)
        Me.字ボ7はみだし縮小.Text = "はみだし、縮小、たて書き"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem2.Text = "オプション"
        '
        '実働日数表示ToolStripMenuItem
        '
        Me.実働日数表示ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.実働表示するCMSToolStripMenuItem, Me.実働表示しないCMSToolStripMenuItem1})
        Me.実働日数表示ToolStripMenuItem.Name = "実働日数表示ToolStripMenuItem"
        Me.実働日数表示ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.実働日数表示ToolStripMenuItem.Text = "実働日数表示"
        '
        '実働表示するCMSToolStripMenuItem
        '
        Me.実働表示するCMSToolStripMenuItem.Name = "実働表示するCMSToolStripMenuItem"
        Me.実働表示するCMSToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.実働表示するCMSToolStripMenuItem.Text = "表示する"
        '
        '実働表示しないCMSToolStripMenuItem1
        '
        Me.実働表示しないCMSToolStripMenuItem1.Name = "実働表示しないCMSToolStripMenuItem1"
        Me.実働表示しないCMSToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.実働表示しないCMSToolStripMenuItem1.Text = "表示しない"
        '
        'はなれ文字の引き出し線ToolStripMenuItem
        '
        Me.はなれ文字の引き出し線ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.はなれ引出表示するToolStripMenuItem1, Me.はなれ引出表示しないToolStripMenuItem2})
        Me.はなれ文字の引き出し線ToolStripMenuItem.Name = "はなれ文字の引き出し線ToolStripMenuItem"
        Me.はなれ文字の引き出し線ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.はなれ文字の引き出し線ToolStripMenuItem.Text = "はなれ文字の引き出し線"
        '
        'はなれ引出表示するToolStripMenuItem1
        '
        Me.はなれ引出表示するToolStripMenuItem1.Name = "はなれ引出表示するToolStripMenuItem1"
        Me.はなれ引出表示するToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.はなれ引出表示するToolStripMenuItem1.Text = "表示する"
        '
        'はなれ引出表示しないToolStripMenuItem2
        '
        Me.はなれ引出表示しないToolStripMenuItem2.Name = "はなれ引出表示しないToolStripMenuItem2"
        Me.はなれ引出表示しないToolStripMenuItem2.Size = New System.Drawing.Size(126, 22)
        Me.はなれ引出表示しないToolStripMenuItem2.Text = "表示しない"
        '
        '全体変形伸縮移動ToolStripMenuItem
        '
        Me.全体変形伸縮移動ToolStripMenuItem.Name = "全体変形伸縮移動ToolStripMenuItem"
        Me.全体変形伸縮移動ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.全体変形伸縮移動ToolStripMenuItem.Text = "全体変形（日程伸縮・移動）"
        '
        '印刷しないToolStripMenuItem
        '
        Me.印刷しないToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSM印刷する, Me.TSM印刷しない})
        Me.印刷しないToolStripMenuItem.Name = "印刷しないToolStripMenuItem"
        Me.印刷しないToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.印刷しないToolStripMenuItem.Text = "印刷禁止設定"
        '
        'TSM印刷する
        '
        Me.TSM印刷する.Name = "TSM印刷する"
        Me.TSM印刷する.Size = New System.Drawing.Size(126, 22)
        Me.TSM印刷する.Text = "印刷する"
        '
        'TSM印刷しない
        '
        Me.TSM印刷しない.Image = Global.VELLEVIK.My.Resources.Resources._2010印刷禁止
        Me.TSM印刷しない.Name = "TSM印刷しない"
        Me.TSM印刷しない.Size = New System.Drawing.Size(126, 22)
        Me.TSM印刷しない.Text = "印刷しない"
        '
        'CMSセル中下
        '
        Me.CMSセル中下.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripMenuItem23, Me.ToolStripSeparator21, Me.連続文字入力ToolStripMenuItem, Me.ToolStripSeparator25, Me.ToolStripMenuItem10, Me.ToolStripMenuItem14, Me.クリアDeleteToolStripMenuItem, Me.ToolStripMenuItem20, Me.フォント名MenuItem34, Me.フォントサイズMenuItem35, Me.文字色MenuItem19, Me.文字配置MenuItem41, Me.文字スタイルMenuItem43})
        Me.CMSセル中下.Name = "CMSセル中下"
        Me.CMSセル中下.Size = New System.Drawing.Size(245, 280)
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem24.Text = "列メニュー"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem23.Text = "行メニュー"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(241, 6)
        '
        '連続文字入力ToolStripMenuItem
        '
        Me.連続文字入力ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._016連続数値アイコン
        Me.連続文字入力ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.連続文字入力ToolStripMenuItem.Name = "連続文字入力ToolStripMenuItem"
        Me.連続文字入力ToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.連続文字入力ToolStripMenuItem.Text = "連続数値の挿入"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem10.Text = "セル文字コピー　（Ctrl＋C）"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem14.Text = "セル文字貼り付け　（Ctrl＋V）"
        '
        'クリアDeleteToolStripMenuItem
        '
        Me.クリアDeleteToolStripMenuItem.Name = "クリアDeleteToolStripMenuItem"
        Me.クリアDeleteToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.クリアDeleteToolStripMenuItem.Text = "セル文字クリア　（Delete）"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem20.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem20.Text = "文字のプロパティ"
        '
        'フォント名MenuItem34
        '
        Me.フォント名MenuItem34.Image = Global.VELLEVIK.My.Resources.Resources._012文字書式
        Me.フォント名MenuItem34.Name = "フォント名MenuItem34"
        Me.フォント名MenuItem34.Size = New System.Drawing.Size(244, 22)
        Me.フォント名MenuItem34.Text = "フォント名"
        '
        'フォントサイズMenuItem35
        '
        Me.フォントサイズMenuItem35.Image = Global.VELLEVIK.My.Resources.Resources._013文字サイズ
        Me.フォントサイズMenuItem35.Name = "フォントサイズMenuItem35"
        Me.フォントサイズMenuItem35.Size = New System.Drawing.Size(244, 22)
        Me.フォントサイズMenuItem35.Text = "フォントサイズ"
        '
        '文字色MenuItem19
        '
        Me.文字色MenuItem19.Image = Global.VELLEVIK.My.Resources.Resources._005色文字
        Me.文字色MenuItem19.Name = "文字色MenuItem19"
        Me.文字色MenuItem19.Size = New System.Drawing.Size(244, 22)
        Me.文字色MenuItem19.Text = "文字色"
        '
        '文字配置MenuItem41
        '
        Me.文字配置MenuItem41.Image = Global.VELLEVIK.My.Resources.Resources._013配置
        Me.文字配置MenuItem41.Name = "文字配置MenuItem41"
        Me.文字配置MenuItem41.Size = New System.Drawing.Size(244, 22)
        Me.文字配置MenuItem41.Text = "文字配置"
        '
        '文字スタイルMenuItem43
        '
        Me.文字スタイルMenuItem43.Image = Global.VELLEVIK.My.Resources.Resources._011サイズ変更
        Me.文字スタイルMenuItem43.Name = "文字スタイルMenuItem43"
        Me.文字スタイルMenuItem43.Size = New System.Drawing.Size(244, 22)
        Me.文字スタイルMenuItem43.Text = "はみだし、縮小、たて書き"
        '
        'CMSセル中上
        '
        Me.CMSセル中上.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.印刷範囲期間ToolStripMenuItem1, Me.列の幅ToolStripMenuItem1, Me.ToolStripMenuItem22, Me.カレンダーの休日設定ToolStripMenuItem, Me.ToolStripSeparator29, Me.強調たて線の編集ToolStripMenuItem1})
        Me.CMSセル中上.Name = "CMSセル中下"
        Me.CMSセル中上.Size = New System.Drawing.Size(187, 120)
        '
        '印刷範囲期間ToolStripMenuItem1
        '
        Me.印刷範囲期間ToolStripMenuItem1.Image = Global.VELLEVIK.My.Resources.Resources._012印刷範囲２
        Me.印刷範囲期間ToolStripMenuItem1.Name = "印刷範囲期間ToolStripMenuItem1"
        Me.印刷範囲期間ToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.印刷範囲期間ToolStripMenuItem1.Text = "工程表の作成期間"
        '
        '列の幅ToolStripMenuItem1
        '
        Me.列の幅ToolStripMenuItem1.Image = Global.VELLEVIK.My.Resources.Resources._003列幅
        Me.列の幅ToolStripMenuItem1.Name = "列の幅ToolStripMenuItem1"
        Me.列の幅ToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.列の幅ToolStripMenuItem1.Text = "列の幅"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Image = Global.VELLEVIK.My.Resources.Resources._016曜日アイコン
        Me.ToolStripMenuItem22.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem22.Text = "日付欄のレイアウト"
        '
        'カレンダーの休日設定ToolStripMenuItem
        '
        Me.カレンダーの休日設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.休日の一括設定ToolStripMenuItem, Me.休日の背景色の設定ToolStripMenuItem})
        Me.カレンダーの休日設定ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._011休日ボタン
        Me.カレンダーの休日設定ToolStripMenuItem.Name = "カレンダーの休日設定ToolStripMenuItem"
        Me.カレンダーの休日設定ToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.カレンダーの休日設定ToolStripMenuItem.Text = "休日の設定"
        '
        '休日の一括設定ToolStripMenuItem
        '
        Me.休日の一括設定ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._002カレンダー
        Me.休日の一括設定ToolStripMenuItem.Name = "休日の一括設定ToolStripMenuItem"
        Me.休日の一括設定ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.休日の一括設定ToolStripMenuItem.Text = "休日の一括設定"
        '
        '休日の背景色の設定ToolStripMenuItem
        '
        Me.休日の背景色の設定ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._004カラフル
        Me.休日の背景色の設定ToolStripMenuItem.Name = "休日の背景色の設定ToolStripMenuItem"
        Me.休日の背景色の設定ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.休日の背景色の設定ToolStripMenuItem.Text = "休日の背景色の設定"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(183, 6)
        '
        '強調たて線の編集ToolStripMenuItem1
        '
        Me.強調たて線の編集ToolStripMenuItem1.Image = Global.VELLEVIK.My.Resources.Resources._2010たてマイル
        Me.強調たて線の編集ToolStripMenuItem1.Name = "強調たて線の編集ToolStripMenuItem1"
        Me.強調たて線の編集ToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.強調たて線の編集ToolStripMenuItem1.Text = "強調たて線　の編集"
        '
        'CMSセル行
        '
        Me.CMSセル行.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.行の属性変更ToolStripMenuItem, Me.ToolStripSeparator20, Me.ToolStripMenuItem15, Me.ToolStripMenuItem18, Me.行を削除オブジェクト削除ToolStripMenuItem, Me.ToolStripSeparator58, Me.行のコピーToolStripMenuItem, Me.行の切り取りToolStripMenuItem, Me.ToolStripSeparator19, Me.行の高さToolStripMenuItem, Me.ToolStripSeparator17, Me.ToolStripMenuItem25, Me.ToolStripMenuItem37, Me.ToolStripMenuItem42, Me.ボタン行の文字設定, Me.ToolStripSeparator69, Me.指定範囲印刷ToolStripMenuItem})
        Me.CMSセル行.Name = "CMSセル中下"
        Me.CMSセル行.Size = New System.Drawing.Size(219, 298)
        '
        '行の属性変更ToolStripMenuItem
        '
        Me.行の属性変更ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._016特殊アイコン
        Me.行の属性変更ToolStripMenuItem.Name = "行の属性変更ToolStripMenuItem"
        Me.行の属性変更ToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.行の属性変更ToolStripMenuItem.Text = "特殊行の設定"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(215, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem15.Text = "行挿入"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem18.Text = "行削除"
        '
        '行を削除オブジェクト削除ToolStripMenuItem
        '
        Me.行を削除オブジェクト削除ToolStripMenuItem.Name = "行を削除オブジェクト削除ToolStripMenuItem"
        Me.行を削除オブジェクト削除ToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.行を削除オブジェクト削除ToolStripMenuItem.Text = "行削除（オブジェクトも削除）"
        '
        'ToolStripSeparator58
        '
        Me.ToolStripSeparator58.Name = "ToolStripSeparator58"
        Me.ToolStripSeparator58.Size = New System.Drawing.Size(215, 6)
        '
        '行のコピーToolStripMenuItem
        '
        Me.行のコピーToolStripMenuItem.Name = "行のコピーToolStripMenuItem"
        Me.行のコピーToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.行のコピーToolStripMenuItem.Text = "行のコピー"
        '
        '行の切り取りToolStripMenuItem
        '
        Me.行の切り取りToolStripMenuItem.Name = "行の切り取りToolStripMenuItem"
        Me.行の切り取りToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.行の切り取りToolStripMenuItem.Text = "行の切り取り・移動"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(215, 6)
        '
        '行の高さToolStripMenuItem
        '
        Me.行の高さToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._003行高さ
        Me.行の高さToolStripMenuItem.Name = "行の高さToolStripMenuItem"
        Me.行の高さToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.行の高さToolStripMenuItem.Text = "行高さ"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(215, 6)
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Image = Global.VELLEVIK.My.Resources.Resources._004罫線外のみ
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem25.Text = "罫線"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Image = Global.VELLEVIK.My.Resources.Resources._007カラフル
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem37.Text = "行の背景色"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Image = Global.VELLEVIK.My.Resources.Resources.DeleteHS
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem42.Text = "行の書式クリア"
        '
        'ボタン行の文字設定
        '
        Me.ボタン行の文字設定.Image = Global.VELLEVIK.My.Resources.Resources._004フォント
        Me.ボタン行の文字設定.Name = "ボタン行の文字設定"
        Me.ボタン行の文字設定.Size = New System.Drawing.Size(218, 22)
        Me.ボタン行の文字設定.Text = "行の文字設定"
        '
        'ToolStripSeparator69
        '
        Me.ToolStripSeparator69.Name = "ToolStripSeparator69"
        Me.ToolStripSeparator69.Size = New System.Drawing.Size(215, 6)
        '
        '指定範囲印刷ToolStripMenuItem
        '
        Me.指定範囲印刷ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._002印刷
        Me.指定範囲印刷ToolStripMenuItem.Name = "指定範囲印刷ToolStripMenuItem"
        Me.指定範囲印刷ToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.指定範囲印刷ToolStripMenuItem.Text = "指定範囲を印刷"
        '
        'CMSセル列
        '
        Me.CMSセル列.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.印刷範囲の設定ToolStripMenuItem1, Me.ToolStripSeparator22, Me.ToolStripMenuItem17, Me.ToolStripSeparator28, Me.列の幅ToolStripMenuItem, Me.ToolStripSeparator18, Me.ToolStripMenuItem8, Me.ToolStripMenuItem33, Me.ToolStripSeparator36, Me.進捗線の挿入ToolStripMenuItem, Me.強調たて線の編集ToolStripMenuItem, Me.ToolStripSeparator49, Me.工程表の全体調整伸縮移動ToolStripMenuItem, Me.列の削除みたいな動作ToolStripMenuItem})
        Me.CMSセル列.Name = "CMSセル中下"
        Me.CMSセル列.Size = New System.Drawing.Size(232, 232)
        '
        '印刷範囲の設定ToolStripMenuItem1
        '
        Me.印刷範囲の設定ToolStripMenuItem1.Image = Global.VELLEVIK.My.Resources.Resources._012印刷範囲２
        Me.印刷範囲の設定ToolStripMenuItem1.Name = "印刷範囲の設定ToolStripMenuItem1"
        Me.印刷範囲の設定ToolStripMenuItem1.Size = New System.Drawing.Size(231, 22)
        Me.印刷範囲の設定ToolStripMenuItem1.Text = "選択列を工程表作成期間にする"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(228, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.休日をやめるToolStripMenuItem, Me.休日にするToolStripMenuItem, Me.作業のある休日にするToolStripMenuItem, Me.ToolStripSeparator4, Me.休日設定ToolStripMenuItem, Me.曜日の背景色ToolStripMenuItem})
        Me.ToolStripMenuItem17.Image = Global.VELLEVIK.My.Resources.Resources._011休日ボタン
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(231, 22)
        Me.ToolStripMenuItem17.Text = "休日"
        '
        '休日をやめるToolStripMenuItem
        '
        Me.休日をやめるToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.休日をやめるToolStripMenuItem.Name = "休日をやめるToolStripMenuItem"
        Me.休日をやめるToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.休日をやめるToolStripMenuItem.Text = "平日にする"
        '
        '休日にするToolStripMenuItem
        '
        Me.休日にするToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.休日にするToolStripMenuItem.Name = "休日にするToolStripMenuItem"
        Me.休日にするToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.休日にするToolStripMenuItem.Text = "休日にする"
        '
        '作業のある休日にするToolStripMenuItem
        '
        Me.作業のある休日にするToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.作業のある休日にするToolStripMenuItem.Name = "作業のある休日にするToolStripMenuItem"
        Me.作業のある休日にするToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.作業のある休日にするToolStripMenuItem.Text = "作業のある休日にする"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(176, 6)
        '
        '休日設定ToolStripMenuItem
        '
        Me.休日設定ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._011休日ボタン
        Me.休日設定ToolStripMenuItem.Name = "休日設定ToolStripMenuItem"
        Me.休日設定ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.休日設定ToolStripMenuItem.Text = "休日の一括登録"
        '
        '曜日の背景色ToolStripMenuItem
        '
        Me.曜日の背景色ToolStripMenuItem.Name = "曜日の背景色ToolStripMenuItem"
        Me.曜日の背景色ToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.曜日の背景色ToolStripMenuItem.Text = "曜日の背景色"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(228, 6)
        '
        '列の幅ToolStripMenuItem
        '
        Me.列の幅ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._003列幅
        Me.列の幅ToolStripMenuItem.Name = "列の幅ToolStripMenuItem"
        Me.列の幅ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.列の幅ToolStripMenuItem.Text = "列の幅"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(228, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = Global.VELLEVIK.My.Resources.Resources._007カラフル
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(231, 22)
        Me.ToolStripMenuItem8.Text = "セルの背景色"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Image = Global.VELLEVIK.My.Resources.Resources.DeleteHS
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(231, 22)
        Me.ToolStripMenuItem33.Text = "セルの背景クリア"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(228, 6)
        '
        '進捗線の挿入ToolStripMenuItem
        '
        Me.進捗線の挿入ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.進捗線を編集ToolStripMenuItem, Me.進捗線をクリアToolStripMenuItem})
        Me.進捗線の挿入ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._017進捗
        Me.進捗線の挿入ToolStripMenuItem.Name = "進捗線の挿入ToolStripMenuItem"
        Me.進捗線の挿入ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.進捗線の挿入ToolStripMenuItem.Text = "進捗線"
        '
        '進捗線を編集ToolStripMenuItem
        '
        Me.進捗線を編集ToolStripMenuItem.Name = "進捗線を編集ToolStripMenuItem"
        Me.進捗線を編集ToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.進捗線を編集ToolStripMenuItem.Text = "進捗線を編集"
        '
        '進捗線をクリアToolStripMenuItem
        '
        Me.進捗線をクリアToolStripMenuItem.Name = "進捗線をクリアToolStripMenuItem"
        Me.進捗線をクリアToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.進捗線をクリアToolStripMenuItem.Text = "進捗線をクリア"
        '
        '強調たて線の編集ToolStripMenuItem
        '
        Me.強調たて線の編集ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._2010たてマイル
        Me.強調たて線の編集ToolStripMenuItem.Name = "強調たて線の編集ToolStripMenuItem"
        Me.強調たて線の編集ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.強調たて線の編集ToolStripMenuItem.Text = "強調たて線　の編集"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(228, 6)
        '
        '工程表の全体調整伸縮移動ToolStripMenuItem
        '
        Me.工程表の全体調整伸縮移動ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択日数後ろ倒しToolStripMenuItem})
        Me.工程表の全体調整伸縮移動ToolStripMenuItem.Name = "工程表の全体調整伸縮移動ToolStripMenuItem"
        Me.工程表の全体調整伸縮移動ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.工程表の全体調整伸縮移動ToolStripMenuItem.Text = "列の挿入（みたいな動作）"
        '
        '選択日数後ろ倒しToolStripMenuItem
        '
        Me.選択日数後ろ倒しToolStripMenuItem.Name = "選択日数後ろ倒しToolStripMenuItem"
        Me.選択日数後ろ倒しToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.選択日数後ろ倒しToolStripMenuItem.Text = "選択日数分の工程後ろ倒し"
        '
        '列の削除みたいな動作ToolStripMenuItem
        '
        Me.列の削除みたいな動作ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.選択日数分の工程前倒しToolStripMenuItem})
        Me.列の削除みたいな動作ToolStripMenuItem.Name = "列の削除みたいな動作ToolStripMenuItem"
        Me.列の削除みたいな動作ToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.列の削除みたいな動作ToolStripMenuItem.Text = "列の削除（みたいな動作）"
        '
        '選択日数分の工程前倒しToolStripMenuItem
        '
        Me.選択日数分の工程前倒しToolStripMenuItem.Name = "選択日数分の工程前倒しToolStripMenuItem"
        Me.選択日数分の工程前倒しToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.選択日数分の工程前倒しToolStripMenuItem.Text = "選択日数分の工程前倒し"
        '
        'CMS図形挿入
        '
        Me.CMS図形挿入.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem63, Me.ToolStripMenuItem64, Me.ToolStripTextBox5, Me.長方形ToolStripMenuItem, Me.ToolStripMenuItem32, Me.テキストボックスToolStripMenuItem, Me.吹き出しボックスToolStripMenuItem, Me.ToolStripMenuItem13, Me.びっくりマークToolStripMenuItem, Me.びっくりToolStripMenuItem, Me.角矢バ形ToolStripMenuItem, Me.テキストメモToolStripMenuItem, Me.ブロック矢印Ｕ字ToolStripMenuItem, Me.矢印ToolStripMenuItem, Me.直線ToolStripMenuItem, Me.ブロック矢印ToolStripMenuItem, Me.四角形ToolStripMenuItem, Me.円ToolStripMenuItem, Me.ToolStripMenuItem45, Me.影付き枠ToolStripMenuItem})
        Me.CMS図形挿入.Name = "CMS"
        Me.CMS図形挿入.Size = New System.Drawing.Size(192, 444)
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem63.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem63.Text = "目立つ図形"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Image = Global.VELLEVIK.My.Resources.Resources._2209マーカーボタン
        Me.ToolStripMenuItem64.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem64.Text = "蛍光マーカー"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox5.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripTextBox5.Text = "テキストメモ"
        '
        '長方形ToolStripMenuItem
        '
        Me.長方形ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013tテキスト
        Me.長方形ToolStripMenuItem.Name = "長方形ToolStripMenuItem"
        Me.長方形ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.長方形ToolStripMenuItem.Text = "テキストボックス"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Image = Global.VELLEVIK.My.Resources.Resources._013ヨコラベル
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem32.Text = "よこラベル"
        '
        'テキストボックスToolStripMenuItem
        '
        Me.テキストボックスToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013タテラベル
        Me.テキストボックスToolStripMenuItem.Name = "テキストボックスToolStripMenuItem"
        Me.テキストボックスToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.テキストボックスToolStripMenuItem.Text = "たてラベル"
        '
        '吹き出しボックスToolStripMenuItem
        '
        Me.吹き出しボックスToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013吹き出し
        Me.吹き出しボックスToolStripMenuItem.Name = "吹き出しボックスToolStripMenuItem"
        Me.吹き出しボックスToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.吹き出しボックスToolStripMenuItem.Text = "吹き出し"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem13.Image = Global.VELLEVIK.My.Resources.Resources._013雲マーク
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem13.Text = "雲マーク"
        '
        'びっくりマークToolStripMenuItem
        '
        Me.びっくりマークToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.びっくりマークToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.びっくりマークToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._015図形びっくり
        Me.びっくりマークToolStripMenuItem.Name = "びっくりマークToolStripMenuItem"
        Me.びっくりマークToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.びっくりマークToolStripMenuItem.Text = "びっくりマーク"
        '
        'びっくりToolStripMenuItem
        '
        Me.びっくりToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.びっくりToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._009バ1矢
        Me.びっくりToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.びっくりToolStripMenuItem.Name = "びっくりToolStripMenuItem"
        Me.びっくりToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.びっくりToolStripMenuItem.Text = "亀バー形"
        '
        '角矢バ形ToolStripMenuItem
        '
        Me.角矢バ形ToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.角矢バ形ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._009バ5角矢
        Me.角矢バ形ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.角矢バ形ToolStripMenuItem.Name = "角矢バ形ToolStripMenuItem"
        Me.角矢バ形ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.角矢バ形ToolStripMenuItem.Text = "角矢バ―形"
        '
        'テキストメモToolStripMenuItem
        '
        Me.テキストメモToolStripMenuItem.BackColor = System.Drawing.Color.Gray
        Me.テキストメモToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.テキストメモToolStripMenuItem.Name = "テキストメモToolStripMenuItem"
        Me.テキストメモToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.テキストメモToolStripMenuItem.Text = "一般図形"
        '
        'ブロック矢印Ｕ字ToolStripMenuItem
        '
        Me.ブロック矢印Ｕ字ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013ブロックU矢印
        Me.ブロック矢印Ｕ字ToolStripMenuItem.Name = "ブロック矢印Ｕ字ToolStripMenuItem"
        Me.ブロック矢印Ｕ字ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ブロック矢印Ｕ字ToolStripMenuItem.Text = "ブロック矢印　Ｕターン"
        '
        '矢印ToolStripMenuItem
        '
        Me.矢印ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013ブロック矢印
        Me.矢印ToolStripMenuItem.Name = "矢印ToolStripMenuItem"
        Me.矢印ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.矢印ToolStripMenuItem.Text = "ブロック矢印"
        '
        '直線ToolStripMenuItem
        '
        Me.直線ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.直線ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013直線
        Me.直線ToolStripMenuItem.Name = "直線ToolStripMenuItem"
        Me.直線ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.直線ToolStripMenuItem.Text = "直線"
        '
        'ブロック矢印ToolStripMenuItem
        '
        Me.ブロック矢印ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013矢印
        Me.ブロック矢印ToolStripMenuItem.Name = "ブロック矢印ToolStripMenuItem"
        Me.ブロック矢印ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ブロック矢印ToolStripMenuItem.Text = "矢印"
        '
        '四角形ToolStripMenuItem
        '
        Me.四角形ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._2010四角形
        Me.四角形ToolStripMenuItem.Name = "四角形ToolStripMenuItem"
        Me.四角形ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.四角形ToolStripMenuItem.Text = "四角形"
        '
        '円ToolStripMenuItem
        '
        Me.円ToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.円ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013円
        Me.円ToolStripMenuItem.Name = "円ToolStripMenuItem"
        Me.円ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.円ToolStripMenuItem.Text = "円"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Image = Global.VELLEVIK.My.Resources.Resources._折れ線
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem45.Text = "折れ線"
        '
        '影付き枠ToolStripMenuItem
        '
        Me.影付き枠ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._2010影付枠
        Me.影付き枠ToolStripMenuItem.Name = "影付き枠ToolStripMenuItem"
        Me.影付き枠ToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.影付き枠ToolStripMenuItem.Text = "影付き枠"
        '
        'CMS斜め
        '
        Me.CMS斜め.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem9, Me.ToolStripSeparator39, Me.傾斜幅の設定ToolStripMenuItem})
        Me.CMS斜め.Name = "CMSセル中下"
        Me.CMS斜め.Size = New System.Drawing.Size(166, 76)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = Global.VELLEVIK.My.Resources.Resources._009傾斜斜め
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem6.Text = "たて線を斜めにする"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = Global.VELLEVIK.My.Resources.Resources._009傾斜垂直
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem9.Text = "たて線を垂直にする"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(162, 6)
        '
        '傾斜幅の設定ToolStripMenuItem
        '
        Me.傾斜幅の設定ToolStripMenuItem.Name = "傾斜幅の設定ToolStripMenuItem"
        Me.傾斜幅の設定ToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.傾斜幅の設定ToolStripMenuItem.Text = "傾斜角度の設定"
        '
        'CMSバーチャート選択
        '
        Me.CMSバーチャート選択.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem27, Me.ブロックToolStripMenuItem, Me.ToolStripMenuItem30, Me.矢矢ToolStripMenuItem, Me.半面取半面取ToolStripMenuItem, Me.面取面取ToolStripMenuItem, Me.ToolStripMenuItem43, Me.ToolStripMenuItem11, Me.ToolStripMenuItem12, Me.角矢ToolStripMenuItem})
        Me.CMSバーチャート選択.Name = "CMSセル中下"
        Me.CMSバーチャート選択.Size = New System.Drawing.Size(212, 224)
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem27.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem27.Text = "強調工程線"
        '
        'ブロックToolStripMenuItem
        '
        Me.ブロックToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._017バーブロ
        Me.ブロックToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ブロックToolStripMenuItem.Name = "ブロックToolStripMenuItem"
        Me.ブロックToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ブロックToolStripMenuItem.Text = "ブロック線"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem30.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem30.Text = "行またぎ表示のバーチャート"
        '
        '矢矢ToolStripMenuItem
        '
        Me.矢矢ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._017バー矢矢
        Me.矢矢ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.矢矢ToolStripMenuItem.Name = "矢矢ToolStripMenuItem"
        Me.矢矢ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.矢矢ToolStripMenuItem.Text = "矢=矢"
        '
        '半面取半面取ToolStripMenuItem
        '
        Me.半面取半面取ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.半面取半面取ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._017バー片面
        Me.半面取半面取ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.半面取半面取ToolStripMenuItem.Name = "半面取半面取ToolStripMenuItem"
        Me.半面取半面取ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.半面取半面取ToolStripMenuItem.Text = "角＝半面"
        '
        '面取面取ToolStripMenuItem
        '
        Me.面取面取ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._017バー角矢
        Me.面取面取ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.面取面取ToolStripMenuItem.Name = "面取面取ToolStripMenuItem"
        Me.面取面取ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.面取面取ToolStripMenuItem.Text = "角＝矢"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem43.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem43.Text = "行内表示のバーチャート"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem11.Image = Global.VELLEVIK.My.Resources.Resources._017バ無矢矢
        Me.ToolStripMenuItem11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem11.Text = "矢＝矢(端部円なし)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem12.Image = Global.VELLEVIK.My.Resources.Resources._017バー角角
        Me.ToolStripMenuItem12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem12.Text = "角＝角"
        '
        '角矢ToolStripMenuItem
        '
        Me.角矢ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.角矢ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._017バー角斜
        Me.角矢ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.角矢ToolStripMenuItem.Name = "角矢ToolStripMenuItem"
        Me.角矢ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.角矢ToolStripMenuItem.Text = "角＝矢"
        '
        'CMS塗潰
        '
        Me.CMS塗潰.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem38, Me.ToolStripMenuItem39, Me.ToolStripMenuItem40})
        Me.CMS塗潰.Name = "CMSセル中下"
        Me.CMS塗潰.Size = New System.Drawing.Size(188, 70)
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Image = Global.VELLEVIK.My.Resources.Resources._009塗潰白
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(187, 22)
        Me.ToolStripMenuItem38.Text = "端部円　白塗り"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Image = Global.VELLEVIK.My.Resources.Resources._009塗潰黒
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(187, 22)
        Me.ToolStripMenuItem39.Text = "端部円　塗りつぶし"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Image = Global.VELLEVIK.My.Resources.Resources._009塗潰透
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(187, 22)
        Me.ToolStripMenuItem40.Text = "端部円　塗りつぶしなし"
        '
        'タイトルパネル外
        '
        Me.タイトルパネル外.BackColor = System.Drawing.Color.PaleTurquoise
        Me.タイトルパネル外.Controls.Add(Me.タイトルパネル中)
        Me.タイトルパネル外.Dock = System.Windows.Forms.DockStyle.Top
        Me.タイトルパネル外.Location = New System.Drawing.Point(0, 84)
        Me.タイトルパネル外.Name = "タイトルパネル外"
        Me.タイトルパネル外.Size = New System.Drawing.Size(1451, 76)
        Me.タイトルパネル外.TabIndex = 16
        '
        'タイトルパネル中
        '
        Me.タイトルパネル中.Controls.Add(Me.P1)
        Me.タイトルパネル中.Controls.Add(Me.P2)
        Me.タイトルパネル中.Controls.Add(Me.P3)
        Me.タイトルパネル中.Controls.Add(Me.P4)
        Me.タイトルパネル中.Controls.Add(Me.P5)
        Me.タイトルパネル中.Controls.Add(Me.P6)
        Me.タイトルパネル中.Location = New System.Drawing.Point(0, 0)
        Me.タイトルパネル中.Name = "タイトルパネル中"
        Me.タイトルパネル中.Size = New System.Drawing.Size(730, 87)
        Me.タイトルパネル中.TabIndex = 2
        '
        'P1
        '
        Me.P1.Controls.Add(Me.p1下)
        Me.P1.Controls.Add(Me.p1上)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(395, 87)
        Me.P1.TabIndex = 5
        '
        'p1下
        '
        Me.p1下.BackColor = System.Drawing.Color.White
        Me.p1下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p1下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p1下.Location = New System.Drawing.Point(0, 44)
        Me.p1下.Name = "p1下"
        Me.p1下.Size = New System.Drawing.Size(395, 43)
        Me.p1下.TabIndex = 1
        '
        'p1上
        '
        Me.p1上.BackColor = System.Drawing.Color.White
        Me.p1上.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p1上.Dock = System.Windows.Forms.DockStyle.Top
        Me.p1上.Location = New System.Drawing.Point(0, 0)
        Me.p1上.Name = "p1上"
        Me.p1上.Size = New System.Drawing.Size(395, 44)
        Me.p1上.TabIndex = 0
        '
        'P2
        '
        Me.P2.Controls.Add(Me.p2下)
        Me.P2.Controls.Add(Me.p2上)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Right
        Me.P2.Location = New System.Drawing.Point(395, 0)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(67, 87)
        Me.P2.TabIndex = 4
        '
        'p2下
        '
        Me.p2下.BackColor = System.Drawing.Color.White
        Me.p2下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p2下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p2下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p2下.Location = New System.Drawing.Point(0, 44)
        Me.p2下.Name = "p2下"
        Me.p2下.Size = New System.Drawing.Size(67, 43)
        Me.p2下.TabIndex = 1
        '
        'p2上
        '
        Me.p2上.BackColor = System.Drawing.Color.White
        Me.p2上.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p2上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p2上.Dock = System.Windows.Forms.DockStyle.Top
        Me.p2上.Location = New System.Drawing.Point(0, 0)
        Me.p2上.Name = "p2上"
        Me.p2上.Size = New System.Drawing.Size(67, 44)
        Me.p2上.TabIndex = 0
        '
        'P3
        '
        Me.P3.Controls.Add(Me.p3下)
        Me.P3.Controls.Add(Me.p3上)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Right
        Me.P3.Location = New System.Drawing.Point(462, 0)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(67, 87)
        Me.P3.TabIndex = 3
        '
        'p3下
        '
        Me.p3下.BackColor = System.Drawing.Color.White
        Me.p3下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p3下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p3下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p3下.Location = New System.Drawing.Point(0, 44)
        Me.p3下.Name = "p3下"
        Me.p3下.Size = New System.Drawing.Size(67, 43)
        Me.p3下.TabIndex = 1
        '
        'p3上
        '
        Me.p3上.BackColor = System.Drawing.Color.White
        Me.p3上.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p3上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p3上.Dock = System.Windows.Forms.DockStyle.Top
        Me.p3上.Location = New System.Drawing.Point(0, 0)
        Me.p3上.Name = "p3上"
        Me.p3上.Size = New System.Drawing.Size(67, 44)
        Me.p3上.TabIndex = 0
        '
        'P4
        '
        Me.P4.Controls.Add(Me.p4下)
        Me.P4.Controls.Add(Me.p4上)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Right
        Me.P4.Location = New System.Drawing.Point(529, 0)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(67, 87)
        Me.P4.TabIndex = 2
        '
        'p4下
        '
        Me.p4下.BackColor = System.Drawing.Color.White
        Me.p4下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p4下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p4下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p4下.Location = New System.Drawing.Point(0, 44)
        Me.p4下.Name = "p4下"
        Me.p4下.Size = New System.Drawing.Size(67, 43)
        Me.p4下.TabIndex = 1
        '
        'p4上
        '
        Me.p4上.BackColor = System.Drawing.Color.White
        Me.p4上.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p4上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p4上.Dock = System.Windows.Forms.DockStyle.Top
        Me.p4上.Location = New System.Drawing.Point(0, 0)
        Me.p4上.Name = "p4上"
        Me.p4上.Size = New System.Drawing.Size(67, 44)
        Me.p4上.TabIndex = 0
        '
        'P5
        '
        Me.P5.Controls.Add(Me.p5下)
        Me.P5.Controls.Add(Me.p5上)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Right
        Me.P5.Location = New System.Drawing.Point(596, 0)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(67, 87)
        Me.P5.TabIndex = 1
        '
        'p5下
        '
        Me.p5下.BackColor = System.Drawing.Color.White
        Me.p5下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p5下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p5下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p5下.Location = New System.Drawing.Point(0, 44)
        Me.p5下.Name = "p5下"
        Me.p5下.Size = New System.Drawing.Size(67, 43)
        Me.p5下.TabIndex = 1
        '
        'p5上
        '
        Me.p5上.BackColor = System.Drawing.Color.White
        Me.p5上.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p5上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p5上.Dock = System.Windows.Forms.DockStyle.Top
        Me.p5上.Location = New System.Drawing.Point(0, 0)
        Me.p5上.Name = "p5上"
        Me.p5上.Size = New System.Drawing.Size(67, 44)
        Me.p5上.TabIndex = 0
        '
        'P6
        '
        Me.P6.Controls.Add(Me.p6下)
        Me.P6.Controls.Add(Me.p6上)
        Me.P6.Dock = System.Windows.Forms.DockStyle.Right
        Me.P6.Location = New System.Drawing.Point(663, 0)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(67, 87)
        Me.P6.TabIndex = 0
        '
        'p6下
        '
        Me.p6下.BackColor = System.Drawing.Color.White
        Me.p6下.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p6下.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p6下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p6下.Location = New System.Drawing.Point(0, 44)
        Me.p6下.Name = "p6下"
        Me.p6下.Size = New System.Drawing.Size(67, 43)
        Me.p6下.TabIndex = 1
        '
        'p6上
        '
        Me.p6上.BackColor = System.Drawing.Color.White
        Me.p6上.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p6上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p6上.Dock = System.Windows.Forms.DockStyle.Top
        Me.p6上.Location = New System.Drawing.Point(0, 0)
        Me.p6上.Name = "p6上"
        Me.p6上.Size = New System.Drawing.Size(67, 44)
        Me.p6上.TabIndex = 0
        '
        'タイトルTS
        '
        Me.タイトルTS.BackColor = System.Drawing.Color.Turquoise
        Me.タイトルTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton21, Me.ToolStripButton11, Me.ToolStripSeparator41, Me.TSタイトルドロップ, Me.ボタン列増, Me.ボタン列減, Me.ボタン高さ, Me.ToolStripSeparator42, Me.ToolStripButton3})
        Me.タイトルTS.Location = New System.Drawing.Point(0, 38)
        Me.タイトルTS.Name = "タイトルTS"
        Me.タイトルTS.Size = New System.Drawing.Size(1451, 46)
        Me.タイトルTS.TabIndex = 0
        Me.タイトルTS.Text = "ToolStrip1"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton21.Image = Global.VELLEVIK.My.Resources.Resources._007閉じる
        Me.ToolStripButton21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(65, 43)
        Me.ToolStripButton21.Text = "ﾀｲﾄﾙ閉じる"
        Me.ToolStripButton21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Image = Global.VELLEVIK.My.Resources.Resources._007閉じる
        Me.ToolStripButton11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(65, 43)
        Me.ToolStripButton11.Text = "ﾀｲﾄﾙ閉じる"
        Me.ToolStripButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(6, 46)
        '
        'TSタイトルドロップ
        '
        Me.TSタイトルドロップ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.書式１ToolStripMenuItem, Me.書式２ToolStripMenuItem, Me.書式３ToolStripMenuItem, Me.書式４ToolStripMenuItem, Me.書式５ToolStripMenuItem, Me.書式６ToolStripMenuItem, Me.レイアウト７ToolStripMenuItem, Me.ToolStripSeparator61, Me.オリジナル画像を登録ToolStripMenuItem})
        Me.TSタイトルドロップ.Image = Global.VELLEVIK.My.Resources.Resources._015タイトル枠
        Me.TSタイトルドロップ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSタイトルドロップ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSタイトルドロップ.Name = "TSタイトルドロップ"
        Me.TSタイトルドロップ.Size = New System.Drawing.Size(110, 43)
        Me.TSタイトルドロップ.Text = "レイアウトを選ぶ"
        Me.TSタイトルドロップ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TSタイトルドロップ.ToolTipText = "既存のレイアウトを選ぶ"
        '
        '書式１ToolStripMenuItem
        '
        Me.書式１ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013タイトル1
        Me.書式１ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.書式１ToolStripMenuItem.Name = "書式１ToolStripMenuItem"
        Me.書式１ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.書式１ToolStripMenuItem.Text = "レイアウト１"
        '
        '書式２ToolStripMenuItem
        '
        Me.書式２ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013タイトル2
        Me.書式２ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.書式２ToolStripMenuItem.Name = "書式２ToolStripMenuItem"
        Me.書式２ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.書式２ToolStripMenuItem.Text = "レイアウト２"
        '
        '書式３ToolStripMenuItem
        '
        Me.書式３ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013タイトル3
        Me.書式３ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.書式３ToolStripMenuItem.Name = "書式３ToolStripMenuItem"
        Me.書式３ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.書式３ToolStripMenuItem.Text = "レイアウト３"
        '
        '書式４ToolStripMenuItem
        '
        Me.書式４ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013タイトル4
        Me.書式４ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.書式４ToolStripMenuItem.Name = "書式４ToolStripMenuItem"
        Me.書式４ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.書式４ToolStripMenuItem.Text = "レイアウト４"
        '
        '書式５ToolStripMenuItem
        '
        Me.書式５ToolStripMenuItem.Image = Global.VELLEVIK.My.Resources.Resources._013タイトル5
        Me.書式５ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.書式５ToolStripMenuItem.Name = "書式５ToolStripMenuItem"
        Me.書式５ToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.書式５ToolStripMenuItem.Text = "レイアウト５"
        '
    End Sub

End Class
