Partial Class _MForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 927)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1451, 35)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(53, 30)
        Me.ToolStripStatusLabel1.Text = "【コマンド】"
        '
        'LBコマンド
        '
        Me.LBコマンド.Name = "LBコマンド"
        Me.LBコマンド.Size = New System.Drawing.Size(574, 30)
        Me.LBコマンド.Spring = True
        Me.LBコマンド.Text = "コマンド"
        Me.LBコマンド.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(19, 30)
        Me.ToolStripStatusLabel6.Text = "│"
        '
        '読取専用ラベル
        '
        Me.読取専用ラベル.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.読取専用ラベル.Font = New System.Drawing.Font("Meiryo UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.読取専用ラベル.Name = "読取専用ラベル"
        Me.読取専用ラベル.Size = New System.Drawing.Size(146, 30)
        Me.読取専用ラベル.Text = "読み取り専用"
        '
        'TSプロパティラベル
        '
        Me.TSプロパティラベル.BackColor = System.Drawing.SystemColors.Control
        Me.TSプロパティラベル.Name = "TSプロパティラベル"
        Me.TSプロパティラベル.Size = New System.Drawing.Size(0, 30)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(19, 30)
        Me.ToolStripStatusLabel3.Text = "│"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(574, 30)
        Me.ToolStripStatusLabel2.Spring = True
        '
        '起動状態ラベル
        '
        Me.起動状態ラベル.BackColor = System.Drawing.Color.Silver
        Me.起動状態ラベル.Name = "起動状態ラベル"
        Me.起動状態ラベル.Size = New System.Drawing.Size(51, 30)
        Me.起動状態ラベル.Text = "[無料版]"
        '
        'TS上小
        '
        Me.TS上小.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.ToolStripButton9, Me.TSB保存, Me.TSB印刷親, Me.ToolStripSeparator15, Me.元に戻すボタン2, Me.やり直しボタン2, Me.ToolStripSeparator70, Me.TSBコピー, Me.TSB削除, Me.ToolStripSeparator6, Me.ToolStripButton23, Me.ズームボタン, Me.ToolStripSeparator30, Me.ボタン日期間, Me.ボタン日戻し, Me.ボタン日進め, Me.ToolStripSeparator1, Me.用紙ボタン, Me.ToolStripButton15, Me.ToolStripButton6, Me.ToolStripSeparator43, Me.ボタン半日, Me.ボタンスナップ, Me.ボタン連続, Me.ToolStripSeparator7, Me.ToolStripButton13, Me.ボタン出来高編集, Me.ボタン進捗, Me.TSたてマイル, Me.ToolStripButton22, Me.ToolStripButton19, Me.ToolStripButton5, Me.TBタイトル名, Me.ToolStripLabel2})
        Me.TS上小.Location = New System.Drawing.Point(0, 0)
        Me.TS上小.Name = "TS上小"
        Me.TS上小.Size = New System.Drawing.Size(1451, 38)
        Me.TS上小.TabIndex = 10
        Me.TS上小.Text = "ToolStrip4"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem4, Me.色線文字の設定ToolStripMenuItem, Me.ToolStripMenuItem7, Me.ToolStripSeparator47, Me.設定初期化ToolStripMenuItem, Me.TSMデバッグ, Me.ToolStripSeparator46, Me.ヘルプToolStripMenuItem, Me.ToolStripSeparator45, Me.終了ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources._018布袋メニュー
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(53, 35)
        Me.ToolStripDropDownButton1.Text = "メニュー"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新しい工程表を作成するToolStripMenuItem, Me.開くToolStripMenuItem1, Me.保存ToolStripMenuItem, Me.ToolStripSeparator60, Me.エラーファイルの修復ToolStripMenuItem1})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1.Text = "ファイル"
        '
        '新しい工程表を作成するToolStripMenuItem
        '
        Me.新しい工程表を作成するToolStripMenuItem.Name = "新しい工程表を作成するToolStripMenuItem"
        Me.新しい工程表を作成するToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.新しい工程表を作成するToolStripMenuItem.Text = "新規作成"
        '
        '開くToolStripMenuItem1
        '
        Me.開くToolStripMenuItem1.Name = "開くToolStripMenuItem1"
        Me.開くToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.開くToolStripMenuItem1.Text = "開く"
        '
        '保存ToolStripMenuItem
        '
        Me.保存ToolStripMenuItem.Name = "保存ToolStripMenuItem"
        Me.保存ToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.保存ToolStripMenuItem.Text = "保存"
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(164, 6)
        '
        'エラーファイルの修復ToolStripMenuItem1
        '
        Me.エラーファイルの修復ToolStripMenuItem1.Name = "エラーファイルの修復ToolStripMenuItem1"
        Me.エラーファイルの修復ToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.エラーファイルの修復ToolStripMenuItem1.Text = "エラーファイルの修復"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.動作リセットToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem4.Text = "表示"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(132, 22)
        Me.ToolStripMenuItem5.Text = "画面更新"
        '
        '動作リセットToolStripMenuItem
        '
        Me.動作リセットToolStripMenuItem.Name = "動作リセットToolStripMenuItem"
        Me.動作リセットToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.動作リセットToolStripMenuItem.Text = "動作リセット"
        '
        '色線文字の設定ToolStripMenuItem
        '
        Me.色線文字の設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.色と線と文字の設定ToolStripMenuItem, Me.ToolStripSeparator10, Me.工程線の線種設定ToolStripMenuItem, Me.工程表用紙の罫線設定ToolStripMenuItem, Me.線の印刷太さ設定ToolStripMenuItem, Me.ハッチの規定値を設定するToolStripMenuItem, Me.曜日背景色ToolStripMenuItem, Me.文字の基本設定ToolStripMenuItem, Me.作図設定ToolStripMenuItem, Me.ToolStripSeparator9, Me.日付け区切りを設定ToolStripMenuItem})
        Me.色線文字の設定ToolStripMenuItem.Name = "色線文字の設定ToolStripMenuItem"
        Me.色線文字の設定ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.色線文字の設定ToolStripMenuItem.Text = "作図設定"
        '
        '色と線と文字の設定ToolStripMenuItem
        '
        Me.色と線と文字の設定ToolStripMenuItem.Image = My.Resources.Resources._011設定
        Me.色と線と文字の設定ToolStripMenuItem.Name = "色と線と文字の設定ToolStripMenuItem"
        Me.色と線と文字の設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.色と線と文字の設定ToolStripMenuItem.Text = "色と線と文字の設定"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(207, 6)
        '
        '工程線の線種設定ToolStripMenuItem
        '
        Me.工程線の線種設定ToolStripMenuItem.Image = My.Resources.Resources._004線種
        Me.工程線の線種設定ToolStripMenuItem.Name = "工程線の線種設定ToolStripMenuItem"
        Me.工程線の線種設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.工程線の線種設定ToolStripMenuItem.Text = "工程線の標準線種"
        '
        '工程表用紙の罫線設定ToolStripMenuItem
        '
        Me.工程表用紙の罫線設定ToolStripMenuItem.Image = My.Resources.Resources._011罫線
        Me.工程表用紙の罫線設定ToolStripMenuItem.Name = "工程表用紙の罫線設定ToolStripMenuItem"
        Me.工程表用紙の罫線設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.工程表用紙の罫線設定ToolStripMenuItem.Text = "各部の枠線の太さ（罫線）"
        '
        '線の印刷太さ設定ToolStripMenuItem
        '
        Me.線の印刷太さ設定ToolStripMenuItem.Image = My.Resources.Resources._004線太
        Me.線の印刷太さ設定ToolStripMenuItem.Name = "線の印刷太さ設定ToolStripMenuItem"
        Me.線の印刷太さ設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.線の印刷太さ設定ToolStripMenuItem.Text = "登録線種の印刷太さ"
        '
        'ハッチの規定値を設定するToolStripMenuItem
        '
        Me.ハッチの規定値を設定するToolStripMenuItem.Image = My.Resources.Resources._007カラフル
        Me.ハッチの規定値を設定するToolStripMenuItem.Name = "ハッチの規定値を設定するToolStripMenuItem"
        Me.ハッチの規定値を設定するToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ハッチの規定値を設定するToolStripMenuItem.Text = "登録背景（ハッチ）"
        '
        '曜日背景色ToolStripMenuItem
        '
        Me.曜日背景色ToolStripMenuItem.Image = My.Resources.Resources._007カラフル
        Me.曜日背景色ToolStripMenuItem.Name = "曜日背景色ToolStripMenuItem"
        Me.曜日背景色ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.曜日背景色ToolStripMenuItem.Text = "曜日列の背景色"
        '
        '文字の基本設定ToolStripMenuItem
        '
        Me.文字の基本設定ToolStripMenuItem.Image = My.Resources.Resources._004フォント
        Me.文字の基本設定ToolStripMenuItem.Name = "文字の基本設定ToolStripMenuItem"
        Me.文字の基本設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.文字の基本設定ToolStripMenuItem.Text = "各部の標準フォント"
        '
        '作図設定ToolStripMenuItem
        '
        Me.作図設定ToolStripMenuItem.Image = My.Resources.Resources._009パレット
        Me.作図設定ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.作図設定ToolStripMenuItem.Name = "作図設定ToolStripMenuItem"
        Me.作図設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.作図設定ToolStripMenuItem.Text = "作図形状の設定"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(207, 6)
        '
        '日付け区切りを設定ToolStripMenuItem
        '
        Me.日付け区切りを設定ToolStripMenuItem.Name = "日付け区切りを設定ToolStripMenuItem"
        Me.日付け区切りを設定ToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.日付け区切りを設定ToolStripMenuItem.Text = "日付け区切りを設定"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.実装中ToolStripMenuItem2, Me.自動保存ToolStripMenuItem})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem7.Text = "オプション"
        '
        '実装中ToolStripMenuItem2
        '
        Me.実装中ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B自動保存10, Me.B自動保存30})
        Me.実装中ToolStripMenuItem2.Name = "実装中ToolStripMenuItem2"
        Me.実装中ToolStripMenuItem2.Size = New System.Drawing.Size(200, 22)
        Me.実装中ToolStripMenuItem2.Text = "履歴バックアップ"
        '
        'B自動保存10
        '
        Me.B自動保存10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B起動時バックする, Me.B起動時バックしない})
        Me.B自動保存10.Name = "B自動保存10"
        Me.B自動保存10.Size = New System.Drawing.Size(220, 22)
        Me.B自動保存10.Text = "起動時履歴バックアップ"
        '
        'B起動時バックする
        '
        Me.B起動時バックする.Name = "B起動時バックする"
        Me.B起動時バックする.Size = New System.Drawing.Size(102, 22)
        Me.B起動時バックする.Text = "する"
        '
        'B起動時バックしない
        '
        Me.B起動時バックしない.Name = "B起動時バックしない"
        Me.B起動時バックしない.Size = New System.Drawing.Size(102, 22)
        Me.B起動時バックしない.Text = "しない"
        '
        'B自動保存30
        '
        Me.B自動保存30.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B上書時バックする, Me.B上書時バックしない})
        Me.B自動保存30.Name = "B自動保存30"
        Me.B自動保存30.Size = New System.Drawing.Size(220, 22)
        Me.B自動保存30.Text = "上書き保存時履歴バックアップ"
        '
        'B上書時バックする
        '
        Me.B上書時バックする.Name = "B上書時バックする"
        Me.B上書時バックする.Size = New System.Drawing.Size(102, 22)
        Me.B上書時バックする.Text = "する"
        '
        'B上書時バックしない
        '
        Me.B上書時バックしない.Name = "B上書時バックしない"
        Me.B上書時バックしない.Size = New System.Drawing.Size(102, 22)
        Me.B上書時バックしない.Text = "しない"
        '
        '自動保存ToolStripMenuItem
        '
        Me.自動保存ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.B注意喚起120, Me.B注意喚起60, Me.B注意喚起30, Me.B注意喚起15, Me.B注意喚起しない})
        Me.自動保存ToolStripMenuItem.Name = "自動保存ToolStripMenuItem"
        Me.自動保存ToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.自動保存ToolStripMenuItem.Text = "無保存時警告・自動保存"
        '
        'B注意喚起120
        '
        Me.B注意喚起120.Name = "B注意喚起120"
        Me.B注意喚起120.Size = New System.Drawing.Size(104, 22)
        Me.B注意喚起120.Text = "120分"
        '
        'B注意喚起60
        '
        Me.B注意喚起60.Name = "B注意喚起60"
        Me.B注意喚起60.Size = New System.Drawing.Size(104, 22)
        Me.B注意喚起60.Text = "60分"
        '
        'B注意喚起30
        '
        Me.B注意喚起30.Name = "B注意喚起30"
        Me.B注意喚起30.Size = New System.Drawing.Size(104, 22)
        Me.B注意喚起30.Text = "30分"
        '
        'B注意喚起15
        '
        Me.B注意喚起15.Name = "B注意喚起15"
        Me.B注意喚起15.Size = New System.Drawing.Size(104, 22)
        Me.B注意喚起15.Text = "15分"
        '
        'B注意喚起しない
        '
        Me.B注意喚起しない.Name = "B注意喚起しない"
        Me.B注意喚起しない.Size = New System.Drawing.Size(104, 22)
        Me.B注意喚起しない.Text = "しない"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(177, 6)
        '
        '設定初期化ToolStripMenuItem
        '
        Me.設定初期化ToolStripMenuItem.Name = "設定初期化ToolStripMenuItem"
        Me.設定初期化ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.設定初期化ToolStripMenuItem.Text = "設定初期化"
        '
        'TSMデバッグ
        '
        Me.TSMデバッグ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.初回起動時のチェックボックスを呼出ToolStripMenuItem, Me.ボタンロックToolStripMenuItem, Me.初起動日を昨日にするToolStripMenuItem, Me.今日で切れましたの日にするToolStripMenuItem})
        Me.TSMデバッグ.Name = "TSMデバッグ"
        Me.TSMデバッグ.Size = New System.Drawing.Size(180, 22)
        Me.TSMデバッグ.Text = "デバッグ用"
        '
        '初回起動時のチェックボックスを呼出ToolStripMenuItem
        '
        Me.初回起動時のチェックボックスを呼出ToolStripMenuItem.Name = "初回起動時のチェックボックスを呼出ToolStripMenuItem"
        Me.初回起動時のチェックボックスを呼出ToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.初回起動時のチェックボックスを呼出ToolStripMenuItem.Text = "初回起動時のチェックボックスを呼出"
        '
        'ボタンロックToolStripMenuItem
        '
        Me.ボタンロックToolStripMenuItem.Name = "ボタンロックToolStripMenuItem"
        Me.ボタンロックToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.ボタンロックToolStripMenuItem.Text = "ボタンロック"
        '
        '初起動日を昨日にするToolStripMenuItem
        '
        Me.初起動日を昨日にするToolStripMenuItem.Name = "初起動日を昨日にするToolStripMenuItem"
        Me.初起動日を昨日にするToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.初起動日を昨日にするToolStripMenuItem.Text = "初起動日を昨日にする"
        '
        '今日で切れましたの日にするToolStripMenuItem
        '
        Me.今日で切れましたの日にするToolStripMenuItem.Name = "今日で切れましたの日にするToolStripMenuItem"
        Me.今日で切れましたの日にするToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.今日で切れましたの日にするToolStripMenuItem.Text = "今日で切れましたの日にする"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(177, 6)
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(177, 6)
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.終了ToolStripMenuItem.Text = "終了"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.開くToolStripMenuItem, Me.ボタン開く5履歴, Me.ToolStripSeparator34, Me.フォルダを開くToolStripMenuItem, Me.ToolStripSeparator59, Me.エラーファイルの修復ToolStripMenuItem})
        Me.ToolStripButton9.Image = My.Resources.Resources._002開く
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(47, 35)
        Me.ToolStripButton9.Text = "ﾌｧｲﾙ"
        Me.ToolStripButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '開くToolStripMenuItem
        '
        Me.開くToolStripMenuItem.Name = "開くToolStripMenuItem"
        Me.開くToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.開くToolStripMenuItem.Text = "開く"
        '
        'ボタン開く5履歴
        '
        Me.ボタン開く5履歴.Name = "ボタン開く5履歴"
        Me.ボタン開く5履歴.Size = New System.Drawing.Size(201, 22)
        Me.ボタン開く5履歴.Text = "最近使ったファイル"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(198, 6)
        '
        'フォルダを開くToolStripMenuItem
        '
        Me.フォルダを開くToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.マイドキュメントの工程さんフォルダを開くToolStripMenuItem, Me.標準保存先のフォルダを開くToolStripMenuItem, Me.ToolStripSeparator54, Me.バックアップフォルダを開くToolStripMenuItem, Me.休日設定の保存フォルダを開くToolStripMenuItem, Me.工程線の外部ファイル保存フォルダを開くToolStripMenuItem, Me.ToolStripSeparator55, Me.ライセンスキーを保存したフォルダを開くToolStripMenuItem, Me.エラーログToolStripMenuItem})
        Me.フォルダを開くToolStripMenuItem.Name = "フォルダを開くToolStripMenuItem"
        Me.フォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.フォルダを開くToolStripMenuItem.Text = "「工程さん」のフォルダを開く"
        '
        'マイドキュメントの工程さんフォルダを開くToolStripMenuItem
        '
        Me.マイドキュメントの工程さんフォルダを開くToolStripMenuItem.Name = "マイドキュメントの工程さんフォルダを開くToolStripMenuItem"
        Me.マイドキュメントの工程さんフォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.マイドキュメントの工程さんフォルダを開くToolStripMenuItem.Text = "マイドキュメントの「工程さん」フォルダを開く"
        '
        '標準保存先のフォルダを開くToolStripMenuItem
        '
        Me.標準保存先のフォルダを開くToolStripMenuItem.Name = "標準保存先のフォルダを開くToolStripMenuItem"
        Me.標準保存先のフォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.標準保存先のフォルダを開くToolStripMenuItem.Text = "工程表ファイルの「標準保存先」のフォルダを開く"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(334, 6)
        '
        'バックアップフォルダを開くToolStripMenuItem
        '
        Me.バックアップフォルダを開くToolStripMenuItem.Name = "バックアップフォルダを開くToolStripMenuItem"
        Me.バックアップフォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.バックアップフォルダを開くToolStripMenuItem.Text = "「履歴バックアップ」フォルダを開く"
        '
        '休日設定の保存フォルダを開くToolStripMenuItem
        '
        Me.休日設定の保存フォルダを開くToolStripMenuItem.Name = "休日設定の保存フォルダを開くToolStripMenuItem"
        Me.休日設定の保存フォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.休日設定の保存フォルダを開くToolStripMenuItem.Text = "「休日設定」の保存先フォルダを開く"
        '
        '工程線の外部ファイル保存フォルダを開くToolStripMenuItem
        '
        Me.工程線の外部ファイル保存フォルダを開くToolStripMenuItem.Name = "工程線の外部ファイル保存フォルダを開くToolStripMenuItem"
        Me.工程線の外部ファイル保存フォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.工程線の外部ファイル保存フォルダを開くToolStripMenuItem.Text = "「工程線図形の外部出力ファイル」保存先フォルダを開く"
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(334, 6)
        '
        'ライセンスキーを保存したフォルダを開くToolStripMenuItem
        '
        Me.ライセンスキーを保存したフォルダを開くToolStripMenuItem.Name = "ライセンスキーを保存したフォルダを開くToolStripMenuItem"
        Me.ライセンスキーを保存したフォルダを開くToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.ライセンスキーを保存したフォルダを開くToolStripMenuItem.Text = "「ライセンスキーの写し」を保存したフォルダを開く"
        '
        'エラーログToolStripMenuItem
        '
        Me.エラーログToolStripMenuItem.Name = "エラーログToolStripMenuItem"
        Me.エラーログToolStripMenuItem.Size = New System.Drawing.Size(337, 22)
        Me.エラーログToolStripMenuItem.Text = "「エラーログ」フォルダを開く"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(198, 6)
        '
        'エラーファイルの修復ToolStripMenuItem
        '
        Me.エラーファイルの修復ToolStripMenuItem.Name = "エラーファイルの修復ToolStripMenuItem"
        Me.エラーファイルの修復ToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.エラーファイルの修復ToolStripMenuItem.Text = "エラーファイルの修復"
        '
        'TSB保存
        '
        Me.TSB保存.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.上書保存ToolStripMenuItem1, Me.名前をつけて保存ToolStripMenuItem1})
        Me.TSB保存.Image = My.Resources.Resources._002保存
        Me.TSB保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB保存.Name = "TSB保存"
        Me.TSB保存.Size = New System.Drawing.Size(47, 35)
        Me.TSB保存.Text = "保存"
        Me.TSB保存.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '上書保存ToolStripMenuItem1
        '
        Me.上書保存ToolStripMenuItem1.Name = "上書保存ToolStripMenuItem1"
        Me.上書保存ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.上書保存ToolStripMenuItem1.Text = "上書保存　(Ctrl＋S)"
        '
        '名前をつけて保存ToolStripMenuItem1
        '
        Me.名前をつけて保存ToolStripMenuItem1.Name = "名前をつけて保存ToolStripMenuItem1"
        Me.名前をつけて保存ToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.名前をつけて保存ToolStripMenuItem1.Text = "名前をつけて保存"
        '
        'TSB印刷親
        '
        Me.TSB印刷親.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.印刷するToolStripMenuItem, Me.印刷プレビューToolStripMenuItem, Me.PDF保存するToolStripMenuItem, Me.ToolStripSeparator57, Me.印刷禁止も印刷するToolStripMenuItem, Me.ToolStripSeparator51, Me.印刷範囲ToolStripMenuItem, Me.印刷設定ToolStripMenuItem, Me.ToolStripSeparator53})
        Me.TSB印刷親.Image = My.Resources.Resources._002印刷
        Me.TSB印刷親.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB印刷親.Name = "TSB印刷親"
        Me.TSB印刷親.Size = New System.Drawing.Size(47, 35)
        Me.TSB印刷親.Text = "印刷"
        Me.TSB印刷親.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '印刷するToolStripMenuItem
        '
        Me.印刷するToolStripMenuItem.Image = My.Resources.Resources._002印刷
        Me.印刷するToolStripMenuItem.Name = "印刷するToolStripMenuItem"
        Me.印刷するToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.印刷するToolStripMenuItem.Text = "印刷する"
        '
        '印刷プレビューToolStripMenuItem
        '
        Me.印刷プレビューToolStripMenuItem.Image = My.Resources.Resources._004印刷プレビュー
        Me.印刷プレビューToolStripMenuItem.Name = "印刷プレビューToolStripMenuItem"
        Me.印刷プレビューToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.印刷プレビューToolStripMenuItem.Text = "印刷プレビュー"
        '
        'PDF保存するToolStripMenuItem
        '
        Me.PDF保存するToolStripMenuItem.Image = My.Resources.Resources._021PDF
        Me.PDF保存するToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PDF保存するToolStripMenuItem.Name = "PDF保存するToolStripMenuItem"
        Me.PDF保存するToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.PDF保存するToolStripMenuItem.Text = "PDFファイルに出力"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(235, 6)
        '
        '印刷禁止も印刷するToolStripMenuItem
        '
        Me.印刷禁止も印刷するToolStripMenuItem.Image = My.Resources.Resources._2010印刷禁止
        Me.印刷禁止も印刷するToolStripMenuItem.Name = "印刷禁止も印刷するToolStripMenuItem"
        Me.印刷禁止も印刷するToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.印刷禁止も印刷するToolStripMenuItem.Text = "印刷する（印刷禁止も印刷）"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(235, 6)
        '
        '印刷範囲ToolStripMenuItem
        '
        Me.印刷範囲ToolStripMenuItem.Image = My.Resources.Resources._012印刷範囲２
        Me.印刷範囲ToolStripMenuItem.Name = "印刷範囲ToolStripMenuItem"
        Me.印刷範囲ToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.印刷範囲ToolStripMenuItem.Text = "印刷範囲期間を変更"
        '
        '印刷設定ToolStripMenuItem
        '
        Me.印刷設定ToolStripMenuItem.Image = My.Resources.Resources._002新規2
        Me.印刷設定ToolStripMenuItem.Name = "印刷設定ToolStripMenuItem"
        Me.印刷設定ToolStripMenuItem.Size = New System.Drawing.Size(238, 38)
        Me.印刷設定ToolStripMenuItem.Text = "ページ設定"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(235, 6)
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 38)
        '
        '元に戻すボタン2
        '
        Me.元に戻すボタン2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.元に戻すボタン2.Image = My.Resources.Resources._002安藤戻る
        Me.元に戻すボタン2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.元に戻すボタン2.Name = "元に戻すボタン2"
        Me.元に戻すボタン2.Size = New System.Drawing.Size(23, 35)
        '
        'やり直しボタン2
        '
        Me.やり直しボタン2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.やり直しボタン2.Image = My.Resources.Resources._002安藤進む
        Me.やり直しボタン2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.やり直しボタン2.Name = "やり直しボタン2"
        Me.やり直しボタン2.Size = New System.Drawing.Size(23, 35)
        Me.やり直しボタン2.Text = "やり直し"
        '
        'ToolStripSeparator70
        '
        Me.ToolStripSeparator70.Name = "ToolStripSeparator70"
        Me.ToolStripSeparator70.Size = New System.Drawing.Size(6, 38)
        '
        'TSBコピー
        '
        Me.TSBコピー.Image = My.Resources.Resources.CopyHS
        Me.TSBコピー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBコピー.Name = "TSBコピー"
        Me.TSBコピー.Size = New System.Drawing.Size(29, 35)
        Me.TSBコピー.Text = "ｺﾋﾟ"
        Me.TSBコピー.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSB削除
        '
        Me.TSB削除.Image = My.Resources.Resources.DeleteHS
        Me.TSB削除.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB削除.Name = "TSB削除"
        Me.TSB削除.Size = New System.Drawing.Size(35, 35)
        Me.TSB削除.Text = "削除"
        Me.TSB削除.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.Image = My.Resources.Resources._2010リセットボタン
        Me.ToolStripButton23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.Size = New System.Drawing.Size(59, 35)
        Me.ToolStripButton23.Text = "画面ﾘｾｯﾄ"
        Me.ToolStripButton23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton23.ToolTipText = "【画面状態をリセット】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "何か動きが変になったら" & _
            "押すボタンです"
        '
        'ズームボタン
        '
        Me.ズームボタン.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ズーム400, Me.ズーム200, Me.ズーム150, Me.ズーム125, Me.ズーム110, Me.ズーム100, Me.ズーム90, Me.ズーム80, Me.ズーム65, Me.ズーム50, Me.ズーム35})
        Me.ズームボタン.Font = New System.Drawing.Font("メイリオ", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ズームボタン.Image = My.Resources.Resources._018ズーム
        Me.ズームボタン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ズームボタン.Name = "ズームボタン"
        Me.ズームボタン.Size = New System.Drawing.Size(43, 35)
        Me.ズームボタン.Text = "ｽﾞｰﾑ"
        Me.ズームボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ズーム400
        '
        Me.ズーム400.Name = "ズーム400"
        Me.ズーム400.Size = New System.Drawing.Size(110, 22)
        Me.ズーム400.Text = "400％"
        '
        'ズーム200
        '
        Me.ズーム200.Name = "ズーム200"
        Me.ズーム200.Size = New System.Drawing.Size(110, 22)
        Me.ズーム200.Text = "200%"
        '
        'ズーム150
        '
        Me.ズーム150.Name = "ズーム150"
        Me.ズーム150.Size = New System.Drawing.Size(110, 22)
        Me.ズーム150.Text = "150％"
        '
        'ズーム125
        '
        Me.ズーム125.Name = "ズーム125"
        Me.ズーム125.Size = New System.Drawing.Size(110, 22)
        Me.ズーム125.Text = "125％"
        '
        'ズーム110
        '
        Me.ズーム110.Name = "ズーム110"
        Me.ズーム110.Size = New System.Drawing.Size(110, 22)
        Me.ズーム110.Text = "110％"
        '
        'ズーム100
        '
        Me.ズーム100.Name = "ズーム100"
        Me.ズーム100.Size = New System.Drawing.Size(110, 22)
        Me.ズーム100.Text = "●100％"
        '
        'ズーム90
        '
        Me.ズーム90.Name = "ズーム90"
        Me.ズーム90.Size = New System.Drawing.Size(110, 22)
        Me.ズーム90.Text = "90％"
        '
        'ズーム80
        '
        Me.ズーム80.Name = "ズーム80"
        Me.ズーム80.Size = New System.Drawing.Size(110, 22)
        Me.ズーム80.Text = "80％"
        '
        'ズーム65
        '
        Me.ズーム65.Name = "ズーム65"
        Me.ズーム65.Size = New System.Drawing.Size(110, 22)
        Me.ズーム65.Text = "65％"
        '
        'ズーム50
        '
        Me.ズーム50.Name = "ズーム50"
        Me.ズーム50.Size = New System.Drawing.Size(110, 22)
        Me.ズーム50.Text = "50％"
        '
        'ズーム35
        '
        Me.ズーム35.Name = "ズーム35"
        Me.ズーム35.Size = New System.Drawing.Size(110, 22)
        Me.ズーム35.Text = "35％"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 38)
        '
        'ボタン日期間
        '
        Me.ボタン日期間.Image = My.Resources.Resources._012印刷範囲２
        Me.ボタン日期間.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン日期間.Name = "ボタン日期間"
        Me.ボタン日期間.Size = New System.Drawing.Size(35, 35)
        Me.ボタン日期間.Text = "期間"
        Me.ボタン日期間.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ボタン日戻し
        '
        Me.ボタン日戻し.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ボタン日戻し28, Me.ボタン日戻し7})
        Me.ボタン日戻し.Image = My.Resources.Resources._011期間戻す
        Me.ボタン日戻し.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン日戻し.Name = "ボタン日戻し"
        Me.ボタン日戻し.Size = New System.Drawing.Size(47, 35)
        Me.ボタン日戻し.Text = "日戻"
        Me.ボタン日戻し.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン日戻し.ToolTipText = "－－－－－－－－－－－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "移動範囲を変更できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "－－－－－－－－－－－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【1日】＋SHIFT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【7" & _
            "日】そのままクリック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【28日】＋Ctrl"
        '
        'ボタン日戻し28
        '
        Me.ボタン日戻し28.Name = "ボタン日戻し28"
        Me.ボタン日戻し28.Size = New System.Drawing.Size(120, 22)
        Me.ボタン日戻し28.Text = "28日戻す"
        '
        'ボタン日戻し7
        '
        Me.ボタン日戻し7.Name = "ボタン日戻し7"
        Me.ボタン日戻し7.Size = New System.Drawing.Size(120, 22)
        Me.ボタン日戻し7.Text = "7日戻す"
        '
        'ボタン日進め
        '
        Me.ボタン日進め.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ボタン日進め28, Me.ボタン日進め7})
        Me.ボタン日進め.Image = My.Resources.Resources._011期間進める
        Me.ボタン日進め.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン日進め.Name = "ボタン日進め"
        Me.ボタン日進め.Size = New System.Drawing.Size(47, 35)
        Me.ボタン日進め.Text = "日進"
        Me.ボタン日進め.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン日進め.ToolTipText = "－－－－－－－－－－－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "移動範囲を変更できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "－－－－－－－－－－－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【1日】＋SHIFT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【7" & _
            "日】そのままクリック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【28日】＋Ctrl"
        '
        'ボタン日進め28
        '
        Me.ボタン日進め28.Name = "ボタン日進め28"
        Me.ボタン日進め28.Size = New System.Drawing.Size(129, 22)
        Me.ボタン日進め28.Text = "28日進める"
        '
        'ボタン日進め7
        '
        Me.ボタン日進め7.Name = "ボタン日進め7"
        Me.ボタン日進め7.Size = New System.Drawing.Size(129, 22)
        Me.ボタン日進め7.Text = "7日進める"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        '用紙ボタン
        '
        Me.用紙ボタン.Image = My.Resources.Resources._013用紙A4ヨコ
        Me.用紙ボタン.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.用紙ボタン.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.用紙ボタン.Name = "用紙ボタン"
        Me.用紙ボタン.Size = New System.Drawing.Size(35, 35)
        Me.用紙ボタン.Text = "用紙"
        Me.用紙ボタン.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Image = My.Resources.Resources._013レイアウト
        Me.ToolStripButton15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(65, 35)
        Me.ToolStripButton15.Text = "帳票ﾚｲｱｳﾄ"
        Me.ToolStripButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = My.Resources.Resources._013色円文字
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(59, 35)
        Me.ToolStripButton6.Text = "各種設定"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(6, 38)
        '
        'ボタン半日
        '
        Me.ボタン半日.Image = My.Resources.Resources._013スナップ半日
        Me.ボタン半日.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボタン半日.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン半日.Name = "ボタン半日"
        Me.ボタン半日.Size = New System.Drawing.Size(35, 35)
        Me.ボタン半日.Text = "半日"
        Me.ボタン半日.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン半日.ToolTipText = "工程線のスナップ（１日⇔半日）"
        '
        'ボタンスナップ
        '
        Me.ボタンスナップ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.上下スナップ2ToolStripMenuItem, Me.上下スナップ4ToolStripMenuItem, Me.上下スナップ8ToolStripMenuItem, Me.ToolStripSeparator33, Me.左右スナップ2ToolStripMenuItem, Me.左右スナップ4ToolStripMenuItem, Me.左右スナップ8ToolStripMenuItem})
        Me.ボタンスナップ.Image = My.Resources.Resources._013スナップ図形
        Me.ボタンスナップ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボタンスナップ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタンスナップ.Name = "ボタンスナップ"
        Me.ボタンスナップ.Size = New System.Drawing.Size(53, 35)
        Me.ボタンスナップ.Text = "ｽﾅｯﾌﾟ"
        Me.ボタンスナップ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタンスナップ.ToolTipText = "図形のスナップ（オン⇔オフ）"
        '
        '上下スナップ2ToolStripMenuItem
        '
        Me.上下スナップ2ToolStripMenuItem.Name = "上下スナップ2ToolStripMenuItem"
        Me.上下スナップ2ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.上下スナップ2ToolStripMenuItem.Text = "上下分割2"
        '
        '上下スナップ4ToolStripMenuItem
        '
        Me.上下スナップ4ToolStripMenuItem.Name = "上下スナップ4ToolStripMenuItem"
        Me.上下スナップ4ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.上下スナップ4ToolStripMenuItem.Text = "上下分割4"
        '
        '上下スナップ8ToolStripMenuItem
        '
        Me.上下スナップ8ToolStripMenuItem.Name = "上下スナップ8ToolStripMenuItem"
        Me.上下スナップ8ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.上下スナップ8ToolStripMenuItem.Text = "上下分割8"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(125, 6)
        '
        '左右スナップ2ToolStripMenuItem
        '
        Me.左右スナップ2ToolStripMenuItem.Name = "左右スナップ2ToolStripMenuItem"
        Me.左右スナップ2ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.左右スナップ2ToolStripMenuItem.Text = "左右分割2"
        '
        '左右スナップ4ToolStripMenuItem
        '
        Me.左右スナップ4ToolStripMenuItem.Name = "左右スナップ4ToolStripMenuItem"
        Me.左右スナップ4ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.左右スナップ4ToolStripMenuItem.Text = "左右分割4"
        '
        '左右スナップ8ToolStripMenuItem
        '
        Me.左右スナップ8ToolStripMenuItem.Name = "左右スナップ8ToolStripMenuItem"
        Me.左右スナップ8ToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.左右スナップ8ToolStripMenuItem.Text = "左右分割8"
        '
        'ボタン連続
        '
        Me.ボタン連続.Image = My.Resources.Resources._015ファイルアイコン
        Me.ボタン連続.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ボタン連続.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン連続.Name = "ボタン連続"
        Me.ボタン連続.Size = New System.Drawing.Size(35, 35)
        Me.ボタン連続.Text = "連続"
        Me.ボタン連続.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン連続.ToolTipText = "図形を連続入力するか（オン⇔オフ）"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton13.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem26, Me.ユーザー登録ボタン, Me.ToolStripSeparator16, Me.最新版をダウンロードToolStripMenuItem, Me.ToolStripMenuItem36})
        Me.ToolStripButton13.Image = My.Resources.Resources._002Help
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(44, 35)
        Me.ToolStripButton13.Text = "ﾍﾙﾌﾟ"
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem3.Text = "ご意見、お問い合わせ"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem26.Text = "ホームページ"
        '
        'ユーザー登録ボタン
        '
        Me.ユーザー登録ボタン.Name = "ユーザー登録ボタン"
        Me.ユーザー登録ボタン.Size = New System.Drawing.Size(179, 22)
        Me.ユーザー登録ボタン.Text = "ライセンス登録"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(176, 6)
        '
        '最新版をダウンロードToolStripMenuItem
        '
        Me.最新版をダウンロードToolStripMenuItem.Name = "最新版をダウンロードToolStripMenuItem"
        Me.最新版をダウンロードToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.最新版をダウンロードToolStripMenuItem.Text = "最新版をダウンロード"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem36.Text = "バージョン"
        '
        'ボタン出来高編集
        '
        Me.ボタン出来高編集.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.出来高曲線を編集するToolStripMenuItem, Me.出来高曲線をクリアToolStripMenuItem})
        Me.ボタン出来高編集.Image = My.Resources.Resources._017出来高
        Me.ボタン出来高編集.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン出来高編集.Name = "ボタン出来高編集"
        Me.ボタン出来高編集.Size = New System.Drawing.Size(56, 35)
        Me.ボタン出来高編集.Text = "出来高"
        Me.ボタン出来高編集.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '出来高曲線を編集するToolStripMenuItem
        '
        Me.出来高曲線を編集するToolStripMenuItem.Name = "出来高曲線を編集するToolStripMenuItem"
        Me.出来高曲線を編集するToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.出来高曲線を編集するToolStripMenuItem.Text = "出来高曲線を編集"
        '
        '出来高曲線をクリアToolStripMenuItem
        '
        Me.出来高曲線をクリアToolStripMenuItem.Name = "出来高曲線をクリアToolStripMenuItem"
        Me.出来高曲線をクリアToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.出来高曲線をクリアToolStripMenuItem.Text = "出来高曲線をクリア"
        '
        'ボタン進捗
        '
        Me.ボタン進捗.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripMenuItem29})
        Me.ボタン進捗.Image = My.Resources.Resources._017進捗
        Me.ボタン進捗.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ボタン進捗.Name = "ボタン進捗"
        Me.ボタン進捗.Size = New System.Drawing.Size(56, 35)
        Me.ボタン進捗.Text = "進捗線"
        Me.ボタン進捗.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ボタン進捗.ToolTipText = "進捗線"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItem28.Text = "進捗線を編集"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItem29.Text = "進捗線をクリア"
        '
        'TSたてマイル
        '
        Me.TSたてマイル.Image = My.Resources.Resources._2010たてマイル
        Me.TSたてマイル.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSたてマイル.Name = "TSたてマイル"
        Me.TSたてマイル.Size = New System.Drawing.Size(47, 35)
        Me.TSたてマイル.Text = "強調線"
        Me.TSたてマイル.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton22.Image = My.Resources.Resources._説明書
        Me.ToolStripButton22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.Size = New System.Drawing.Size(47, 35)
        Me.ToolStripButton22.Text = "説明書"
        Me.ToolStripButton22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton19.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton19.Image = My.Resources.Resources.鍵４
        Me.ToolStripButton19.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.Size = New System.Drawing.Size(53, 35)
        Me.ToolStripButton19.Text = "ﾗｲｾﾝｽｷｰ"
        Me.ToolStripButton19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton5.Image = My.Resources.Resources.てれおぺ２
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(75, 35)
        Me.ToolStripButton5.Text = "おしえて"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'TBタイトル名
        '
        Me.TBタイトル名.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TBタイトル名.AutoSize = False
        Me.TBタイトル名.BackColor = System.Drawing.Color.White
        Me.TBタイトル名.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBタイトル名.Name = "TBタイトル名"
        Me.TBタイトル名.Size = New System.Drawing.Size(200, 23)
        Me.TBタイトル名.Text = "2月　週間工程表"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(31, 15)
        Me.ToolStripLabel2.Text = "ﾀｲﾄﾙ"
        '
        'パネル左
        '
        Me.パネル左.Controls.Add(Me.パネル左下)
        Me.パネル左.Controls.Add(Me.パネル左上)
        Me.パネル左.Dock = System.Windows.Forms.DockStyle.Left
        Me.パネル左.Location = New System.Drawing.Point(0, 0)
        Me.パネル左.Name = "パネル左"
        Me.パネル左.Size = New System.Drawing.Size(84, 747)
        Me.パネル左.TabIndex = 13
        '
        'パネル左下
        '
        Me.パネル左下.Controls.Add(Me.PB左下)
        Me.パネル左下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.パネル左下.Location = New System.Drawing.Point(0, 63)
        Me.パネル左下.Name = "パネル左下"
        Me.パネル左下.Size = New System.Drawing.Size(84, 684)
        Me.パネル左下.TabIndex = 14
        '
        'PB左下
        '
        Me.PB左下.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PB左下.Location = New System.Drawing.Point(-9, 87)
        Me.PB左下.Name = "PB左下"
        Me.PB左下.Size = New System.Drawing.Size(104, 64)
        Me.PB左下.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB左下.TabIndex = 13
        Me.PB左下.TabStop = False
        '
        'パネル左上
        '
        Me.パネル左上.Controls.Add(Me.PB左上)
        Me.パネル左上.Dock = System.Windows.Forms.DockStyle.Top
        Me.パネル左上.Location = New System.Drawing.Point(0, 0)
        Me.パネル左上.Name = "パネル左上"
        Me.パネル左上.Size = New System.Drawing.Size(84, 63)
        Me.パネル左上.TabIndex = 13
        '
        'PB左上
        '
        Me.PB左上.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PB左上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB左上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB左上.Location = New System.Drawing.Point(0, 0)
        Me.PB左上.Name = "PB左上"
        Me.PB左上.Size = New System.Drawing.Size(84, 63)
        Me.PB左上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB左上.TabIndex = 14
        Me.PB左上.TabStop = False
        '
        'パネル右
        '
        Me.パネル右.Controls.Add(Me.パネル右下)
        Me.パネル右.Controls.Add(Me.パネル右上)
        Me.パネル右.Dock = System.Windows.Forms.DockStyle.Right
        Me.パネル右.Location = New System.Drawing.Point(1219, 0)
        Me.パネル右.Name = "パネル右"
        Me.パネル右.Size = New System.Drawing.Size(84, 747)
        Me.パネル右.TabIndex = 14
        '
        'パネル右下
        '
        Me.パネル右下.Controls.Add(Me.PB右下)
        Me.パネル右下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.パネル右下.Location = New System.Drawing.Point(0, 63)
        Me.パネル右下.Name = "パネル右下"
        Me.パネル右下.Size = New System.Drawing.Size(84, 684)
        Me.パネル右下.TabIndex = 14
        '
        'PB右下
        '
        Me.PB右下.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PB右下.Location = New System.Drawing.Point(0, 112)
        Me.PB右下.Name = "PB右下"
        Me.PB右下.Size = New System.Drawing.Size(64, 64)
        Me.PB右下.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB右下.TabIndex = 16
        Me.PB右下.TabStop = False
        '
        'パネル右上
        '
        Me.パネル右上.Controls.Add(Me.PB右上)
        Me.パネル右上.Dock = System.Windows.Forms.DockStyle.Top
        Me.パネル右上.Location = New System.Drawing.Point(0, 0)
        Me.パネル右上.Name = "パネル右上"
        Me.パネル右上.Size = New System.Drawing.Size(84, 63)
        Me.パネル右上.TabIndex = 13
        '
        'PB右上
        '
        Me.PB右上.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PB右上.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PB右上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB右上.Location = New System.Drawing.Point(0, 0)
        Me.PB右上.Name = "PB右上"
        Me.PB右上.Size = New System.Drawing.Size(84, 63)
        Me.PB右上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB右上.TabIndex = 15
        Me.PB右上.TabStop = False
        '
        'パネル外
        '
        Me.パネル外.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パネル外.Controls.Add(Me.パネル中)
        Me.パネル外.Controls.Add(Me.パネル右)
        Me.パネル外.Controls.Add(Me.パネル左)
        Me.パネル外.Controls.Add(Me.BTN備考開閉)
        Me.パネル外.Dock = System.Windows.Forms.DockStyle.Fill
        Me.パネル外.Location = New System.Drawing.Point(63, 176)
        Me.パネル外.Name = "パネル外"
        Me.パネル外.Size = New System.Drawing.Size(1322, 751)
        Me.パネル外.TabIndex = 15
        '
        'BTN備考開閉
        '
        Me.BTN備考開閉.Appearance = System.Windows.Forms.Appearance.Button
        Me.BTN備考開閉.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BTN備考開閉.Dock = System.Windows.Forms.DockStyle.Right
        Me.BTN備考開閉.FlatAppearance.CheckedBackColor = System.Drawing.SystemColors.ControlDark
        Me.BTN備考開閉.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.BTN備考開閉.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN備考開閉.Image = My.Resources.Resources._004開閉左
        Me.BTN備考開閉.Location = New System.Drawing.Point(1303, 0)
        Me.BTN備考開閉.Name = "BTN備考開閉"
        Me.BTN備考開閉.Size = New System.Drawing.Size(15, 747)
        Me.BTN備考開閉.TabIndex = 13
        Me.BTN備考開閉.UseVisualStyleBackColor = False
        '
        'CMSセル左下右下
        '
        Me.CMSセル左下右下.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.行を選択ToolStripMenuItem, Me.ToolStripSeparator52, Me.CMS左右_左右設定, Me.ToolStripSeparator27, Me.CMS左右_コピー, Me.CMS左右_貼付, Me.ToolStripMenuItem31, Me.ToolStripSeparator35, Me.セル結合ToolStripMenuItem, Me.ToolStripMenuItem16, Me.ToolStripMenuItem46, Me.ToolStripMenuItem48, Me.ToolStripSeparator23, Me.フォントToolStripMenuItem, Me.フォントサイズToolStripMenuItem1, Me.文字色ToolStripMenuItem1, Me.文字配置ToolStripMenuItem, Me.文字スタイルToolStripMenuItem, Me.ToolStripSeparator11, Me.ToolStripMenuItem47, Me.ToolStripSeparator62, Me.ToolStripMenuItem62})
        Me.CMSセル左下右下.Name = "CMS行"
        Me.CMSセル左下右下.Size = New System.Drawing.Size(219, 392)
        '
        '行を選択ToolStripMenuItem
        '
        Me.行を選択ToolStripMenuItem.Name = "行を選択ToolStripMenuItem"
        Me.行を選択ToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.行を選択ToolStripMenuItem.Text = "行メニュー"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(215, 6)
        '
        'CMS左右_左右設定
        '
        Me.CMS左右_左右設定.Image = My.Resources.Resources._013レイアウト
        Me.CMS左右_左右設定.Name = "CMS左右_左右設定"
        Me.CMS左右_左右設定.Size = New System.Drawing.Size(218, 22)
        Me.CMS左右_左右設定.Text = "表のレイアウト変更"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(215, 6)
        '
        'CMS左右_コピー
        '
        Me.CMS左右_コピー.Name = "CMS左右_コピー"
        Me.CMS左右_コピー.Size = New System.Drawing.Size(218, 22)
        Me.CMS左右_コピー.Text = "セルのコピー　（Ctrl＋C）"
        '
        'CMS左右_貼付
        '
        Me.CMS左右_貼付.Name = "CMS左右_貼付"
        Me.CMS左右_貼付.Size = New System.Drawing.Size(218, 22)
        Me.CMS左右_貼付.Text = "セルの貼り付け　（Ctrl＋V）"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem31.Text = "セルのクリア　（Delete）"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(215, 6)
        '
        'セル結合ToolStripMenuItem
        '
        Me.セル結合ToolStripMenuItem.Image = My.Resources.Resources._016書式セル結合
        Me.セル結合ToolStripMenuItem.Name = "セル結合ToolStripMenuItem"
        Me.セル結合ToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.セル結合ToolStripMenuItem.Text = "セル結合"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = My.Resources.Resources._004罫線外のみ
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem16.Text = "セルの罫線"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Image = My.Resources.Resources._007カラフル
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem46.Text = "セルの背景色"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Image = My.Resources.Resources.DeleteHS
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem48.Text = "セルの書式クリア"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(215, 6)
        '
        'フォントToolStripMenuItem
        '
        Me.フォントToolStripMenuItem.Image = My.Resources.Resources._004フォント
        Me.フォントToolStripMenuItem.Name = "フォントToolStripMenuItem"
        Me.フォントToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.フォントToolStripMenuItem.Text = "フォント名"
        '
        'フォントサイズToolStripMenuItem1
        '
        Me.フォントサイズToolStripMenuItem1.Image = My.Resources.Resources._013文字サイズ
        Me.フォントサイズToolStripMenuItem1.Name = "フォントサイズToolStripMenuItem1"
        Me.フォントサイズToolStripMenuItem1.Size = New System.Drawing.Size(218, 22)
        Me.フォントサイズToolStripMenuItem1.Text = "フォントサイズ"
        '
        '文字色ToolStripMenuItem1
        '
        Me.文字色ToolStripMenuItem1.Image = My.Resources.Resources._005色文字
        Me.文字色ToolStripMenuItem1.Name = "文字色ToolStripMenuItem1"
        Me.文字色ToolStripMenuItem1.Size = New System.Drawing.Size(218, 22)
        Me.文字色ToolStripMenuItem1.Text = "文字色"
        '
        '文字配置ToolStripMenuItem
        '
        Me.文字配置ToolStripMenuItem.Image = My.Resources.Resources._013配置
        Me.文字配置ToolStripMenuItem.Name = "文字配置ToolStripMenuItem"
        Me.文字配置ToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.文字配置ToolStripMenuItem.Text = "文字配置"
        '
        '文字スタイルToolStripMenuItem
        '
        Me.文字スタイルToolStripMenuItem.Image = My.Resources.Resources._011サイズ変更
        Me.文字スタイルToolStripMenuItem.Name = "文字スタイルToolStripMenuItem"
        Me.文字スタイルToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.文字スタイルToolStripMenuItem.Text = "「はみだし、縮小」の設定"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(215, 6)
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Image = My.Resources.Resources._004フォント
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem47.Text = "文字書式"
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        Me.ToolStripSeparator62.Size = New System.Drawing.Size(215, 6)
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem62.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem62.Image = My.Resources.Resources._003写真
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(218, 22)
        Me.ToolStripMenuItem62.Text = "選択範囲に画像挿入"
        '
        'CMS布袋
        '
        Me.CMS布袋.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator13, Me.コピーToolStripMenuItem, Me.ToolStripMenuItem44, Me.ToolStripSeparator38, Me.削除ToolStripMenuItem, Me.ToolStripMenuItem19, Me.表示順序ToolStripMenuItem, Me.ToolStripMenuItem41, Me.図ボ11工程線, Me.図ボ13枠線, Me.図ボ12バー, Me.端部円ToolStripMenuItem, Me.ToolStripSeparator14, Me.図ボ14線色, Me.枠線の有無ToolStripMenuItem, Me.図ボ15背景色, Me.背景の有無ToolStripMenuItem, Me.ToolStripSeparator68, Me.蛍光ToolStripMenuItem, Me.ToolStripSeparator24, Me.文字のプロパティToolStripMenuItem, Me.ToolStripMenuItem2, Me.実働日数表示ToolStripMenuItem, Me.はなれ文字の引き出し線ToolStripMenuItem, Me.全体変形伸縮移動ToolStripMenuItem, Me.印刷しないToolStripMenuItem})
        Me.CMS布袋.Name = "CMS布袋"
        Me.CMS布袋.Size = New System.Drawing.Size(233, 496)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(229, 6)
        '
        'コピーToolStripMenuItem
        '
        Me.コピーToolStripMenuItem.Name = "コピーToolStripMenuItem"
        Me.コピーToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.コピーToolStripMenuItem.Text = "図形コピー　（Ctrl＋C）"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem44.Text = "共有メモリに図形コピー"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(229, 6)
        '
        '削除ToolStripMenuItem
        '
        Me.削除ToolStripMenuItem.Image = My.Resources.Resources.読込エラー
        Me.削除ToolStripMenuItem.Name = "削除ToolStripMenuItem"
        Me.削除ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.削除ToolStripMenuItem.Text = "図形削除　（Delete）"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem19.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem19.Text = "配置"
        '
        '表示順序ToolStripMenuItem
        '
        Me.表示順序ToolStripMenuItem.Image = My.Resources.Resources._016最前面に移動
        Me.表示順序ToolStripMenuItem.Name = "表示順序ToolStripMenuItem"
        Me.表示順序ToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.表示順序ToolStripMenuItem.Text = "表示順序"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.BackColor = System.Drawing.Color.Gray
        Me.ToolStripMenuItem41.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem41.Text = "図形のプロパティ"
        '
        '図ボ11工程線
        '
        Me.図ボ11工程線.Image = My.Resources.Resources._004線太4
        Me.図ボ11工程線.Name = "図ボ11工程線"
        Me.図ボ11工程線.Size = New System.Drawing.Size(232, 22)
        Me.図ボ11工程線.Text = "親線　線種"

    End Sub

End Class
