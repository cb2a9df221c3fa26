Partial Class _MForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TS左大 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripTextBox()
        Me.BtnモードBセル = New System.Windows.Forms.ToolStripButton()
        Me.BtnモードC選択 = New System.Windows.Forms.ToolStripButton()
        Me.BtnモードD工程線 = New System.Windows.Forms.ToolStripButton()
        Me.BtnモードE点線 = New System.Windows.Forms.ToolStripButton()
        Me.BtnモードFバー = New System.Windows.Forms.ToolStripButton()
        Me.BtnモードG実施工程線 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox7 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.図ボ5バー種 = New System.Windows.Forms.ToolStripButton()
        Me.TS端部塗潰 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.パネル中 = New System.Windows.Forms.Panel()
        Me.パネル中下 = New VELLEVIK.パネル拡張()
        Me.パネルハンドル用 = New VELLEVIK.パネル拡張()
        Me.PB中下 = New VELLEVIK.オートシェイプPB()
        Me.パネル中上 = New System.Windows.Forms.Panel()
        Me.PB中上 = New VELLEVIK.オートシェイプPB()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LBコマンド = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.読取専用ラベル = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSプロパティラベル = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.起動状態ラベル = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS上小 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.新しい工程表を作成するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.開くToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator()
        Me.エラーファイルの修復ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.動作リセットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.色線文字の設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.色と線と文字の設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.工程線の線種設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.工程表用紙の罫線設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.線の印刷太さ設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ハッチの規定値を設定するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.曜日背景色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字の基本設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.作図設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.日付け区切りを設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.実装中ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B自動保存10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B起動時バックする = New System.Windows.Forms.ToolStripMenuItem()
        Me.B起動時バックしない = New System.Windows.Forms.ToolStripMenuItem()
        Me.B自動保存30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B上書時バックする = New System.Windows.Forms.ToolStripMenuItem()
        Me.B上書時バックしない = New System.Windows.Forms.ToolStripMenuItem()
        Me.自動保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.B注意喚起120 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B注意喚起60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B注意喚起30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B注意喚起15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.B注意喚起しない = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.設定初期化ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMデバッグ = New System.Windows.Forms.ToolStripMenuItem()
        Me.初回起動時のチェックボックスを呼出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンロックToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.初起動日を昨日にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.今日で切れましたの日にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripSplitButton()
        Me.開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン開く5履歴 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.フォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.マイドキュメントの工程さんフォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.標準保存先のフォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.バックアップフォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.休日設定の保存フォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.工程線の外部ファイル保存フォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.ライセンスキーを保存したフォルダを開くToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.エラーログToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator()
        Me.エラーファイルの修復ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB保存 = New System.Windows.Forms.ToolStripSplitButton()
        Me.上書保存ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.名前をつけて保存ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSB印刷親 = New System.Windows.Forms.ToolStripSplitButton()
        Me.印刷するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.印刷プレビューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDF保存するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator()
        Me.印刷禁止も印刷するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.印刷範囲ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.印刷設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.元に戻すボタン2 = New System.Windows.Forms.ToolStripButton()
        Me.やり直しボタン2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator70 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBコピー = New System.Windows.Forms.ToolStripButton()
        Me.TSB削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ズームボタン = New System.Windows.Forms.ToolStripSplitButton()
        Me.ズーム400 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム150 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム125 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム110 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム80 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム65 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ズーム35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ボタン日期間 = New System.Windows.Forms.ToolStripButton()
        Me.ボタン日戻し = New System.Windows.Forms.ToolStripSplitButton()
        Me.ボタン日戻し28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン日戻し7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン日進め = New System.Windows.Forms.ToolStripSplitButton()
        Me.ボタン日進め28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン日進め7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.用紙ボタン = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.ボタン半日 = New System.Windows.Forms.ToolStripButton()
        Me.ボタンスナップ = New System.Windows.Forms.ToolStripSplitButton()
        Me.上下スナップ2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.上下スナップ4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.上下スナップ8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.左右スナップ2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左右スナップ4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左右スナップ8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン連続 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ユーザー登録ボタン = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.最新版をダウンロードToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン出来高編集 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.出来高曲線を編集するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.出来高曲線をクリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン進捗 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSたてマイル = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.TBタイトル名 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.パネル左 = New System.Windows.Forms.Panel()
        Me.パネル左下 = New System.Windows.Forms.Panel()
        Me.PB左下 = New VELLEVIK.オートシェイプPB()
        Me.パネル左上 = New System.Windows.Forms.Panel()
        Me.PB左上 = New VELLEVIK.オートシェイプPB()
        Me.パネル右 = New System.Windows.Forms.Panel()
        Me.パネル右下 = New System.Windows.Forms.Panel()
        Me.PB右下 = New VELLEVIK.オートシェイプPB()
        Me.パネル右上 = New System.Windows.Forms.Panel()
        Me.PB右上 = New VELLEVIK.オートシェイプPB()
        Me.パネル外 = New System.Windows.Forms.Panel()
        Me.BTN備考開閉 = New System.Windows.Forms.CheckBox()
        Me.CMSセル左下右下 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.行を選択ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS左右_左右設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS左右_コピー = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS左右_貼付 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.セル結合ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.フォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォントサイズToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字色ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字配置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字スタイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator62 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS布袋 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.コピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示順序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.図ボ11工程線 = New System.Windows.Forms.ToolStripMenuItem()
        Me.図ボ13枠線 = New System.Windows.Forms.ToolStripMenuItem()
        Me.図ボ12バー = New System.Windows.Forms.ToolStripMenuItem()
        Me.端部円ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.起点形状ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.T起点円 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T起点半円 = New System.Windows.Forms.ToolStripMenuItem()
        Me.終点形状ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.T終点円 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T終点半円 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.塗りつぶしToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.T端部白 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T端部黒 = New System.Windows.Forms.ToolStripMenuItem()
        Me.T端部透明 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.図ボ14線色 = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠線の有無ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠線ありToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.枠線なしToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.図ボ15背景色 = New System.Windows.Forms.ToolStripMenuItem()
        Me.背景の有無ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.背景ありToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.背景なしToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator()
        Me.蛍光ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.文字のプロパティToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.字ボ11色 = New System.Windows.Forms.ToolStripMenuItem()
        Me.字ボ12フォント名 = New System.Windows.Forms.ToolStripMenuItem()
        Me.字ボ13サイズ = New System.Windows.Forms.ToolStripMenuItem()
        Me.字ボ6文字の配置 = New System.Windows.Forms.ToolStripMenuItem()
        Me.字ボ7はみだし縮小 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.実働日数表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.実働表示するCMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.実働表示しないCMSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.はなれ文字の引き出し線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.はなれ引出表示するToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.はなれ引出表示しないToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.全体変形伸縮移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.印刷しないToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM印刷する = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSM印刷しない = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSセル中下 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.連続文字入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.クリアDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォント名MenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.フォントサイズMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字色MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字配置MenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.文字スタイルMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSセル中上 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.印刷範囲期間ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.列の幅ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.カレンダーの休日設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.休日の一括設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.休日の背景色の設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.強調たて線の編集ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSセル行 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.行の属性変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行を削除オブジェクト削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator58 = New System.Windows.Forms.ToolStripSeparator()
        Me.行のコピーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行の切り取りToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.行の高さToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン行の文字設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator69 = New System.Windows.Forms.ToolStripSeparator()
        Me.指定範囲印刷ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSセル列 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.印刷範囲の設定ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.休日をやめるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.休日にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.作業のある休日にするToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.休日設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.曜日の背景色ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.列の幅ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.進捗線の挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進捗線を編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進捗線をクリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.強調たて線の編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.工程表の全体調整伸縮移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択日数後ろ倒しToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.列の削除みたいな動作ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.選択日数分の工程前倒しToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS図形挿入 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.長方形ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.テキストボックスToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.吹き出しボックスToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.びっくりマークToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.びっくりToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.角矢バ形ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.テキストメモToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ブロック矢印Ｕ字ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.矢印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.直線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ブロック矢印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.四角形ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.円ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.影付き枠ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS斜め = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.傾斜幅の設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSバーチャート選択 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ブロックToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.矢矢ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.半面取半面取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.面取面取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.角矢ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS塗潰 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.タイトルパネル外 = New System.Windows.Forms.Panel()
        Me.タイトルパネル中 = New System.Windows.Forms.Panel()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.p1下 = New VELLEVIK.タイトルラベルクラス()
        Me.p1上 = New VELLEVIK.タイトルラベルクラス()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.p2下 = New VELLEVIK.タイトルラベルクラス()
        Me.p2上 = New VELLEVIK.タイトルラベルクラス()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.p3下 = New VELLEVIK.タイトルラベルクラス()
        Me.p3上 = New VELLEVIK.タイトルラベルクラス()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.p4下 = New VELLEVIK.タイトルラベルクラス()
        Me.p4上 = New VELLEVIK.タイトルラベルクラス()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.p5下 = New VELLEVIK.タイトルラベルクラス()
        Me.p5上 = New VELLEVIK.タイトルラベルクラス()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.p6下 = New VELLEVIK.タイトルラベルクラス()
        Me.p6上 = New VELLEVIK.タイトルラベルクラス()
        Me.タイトルTS = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSタイトルドロップ = New System.Windows.Forms.ToolStripDropDownButton()
        Me.書式１ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.書式２ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.書式３ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.書式４ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.書式５ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.書式６ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.レイアウト７ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator61 = New System.Windows.Forms.ToolStripSeparator()
        Me.オリジナル画像を登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタン列増 = New System.Windows.Forms.ToolStripButton()
        Me.ボタン列減 = New System.Windows.Forms.ToolStripButton()
        Me.ボタン高さ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.CMS行属性 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.行属性a通常行 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.カレンダー行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性B暦年 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性C暦月 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性D暦日 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性E曜日 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性F述べ日数 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性G実働日数 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.行属性Jたて文字行 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.行属性P文字リストボタン = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性R数値行ボタン = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.行属性k週間文字 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性L月間文字 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性M年間文字 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.行属性O背景なし = New System.Windows.Forms.ToolStripMenuItem()
        Me.行属性Nタテ線なし = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールバー右 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.ボタン書式コピー = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.図ボ1ハッチ種 = New System.Windows.Forms.ToolStripButton()
        Me.図ボ2線色 = New System.Windows.Forms.ToolStripButton()
        Me.図ボ3ネット線種 = New System.Windows.Forms.ToolStripButton()
        Me.図ボ6枠線種 = New System.Windows.Forms.ToolStripButton()
        Me.T右蛍光ボタン = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.実働日数を表示するToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.実働日数表示しないToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator71 = New System.Windows.Forms.ToolStripSeparator()
        Me.字ボ1フォント名 = New System.Windows.Forms.ToolStripButton()
        Me.字ボ2サイズ = New System.Windows.Forms.ToolStripButton()
        Me.字ボ3色 = New System.Windows.Forms.ToolStripButton()
        Me.字ボ4配置 = New System.Windows.Forms.ToolStripButton()
        Me.字ボ5スタイル = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripTextBox8 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.CMS挿入 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.To写真27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.マイルストーンToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.スタンプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.たて線太線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.出来高CMSボタン = New System.Windows.Forms.ToolStripMenuItem()
        Me.出来高線編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.出来高線クリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.進捗線編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.進捗線クリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.図形挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.共有メモリの図形を貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.共有メモリの図形を挿入して貼付ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.共有メモリクリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.共有メモリの図形を名前をつけて保存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保存した図形を読込挿入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMS数字 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ボタンCMS数0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ボタンCMS数9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.ボタンCMS数セル = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS表示順序 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS罫線 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator63 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS蛍光ペン選択 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.蛍光ペンを選ぶToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.蛍光なしToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator66 = New System.Windows.Forms.ToolStripSeparator()
        Me.蛍光の描画設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSマーカー挿入 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.蛍光マーカー風四角形ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.蛍光マーカー風塗りつぶしToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.蛍光マーカー風円ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.栄光マーカー風矢印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.蛍光マーカー風線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator67 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem74 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMS左右画像 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.B左右セル画像２ = New System.Windows.Forms.ToolStripMenuItem()
        Me.B左右セル画像４ = New System.Windows.Forms.ToolStripMenuItem()
        Me.上下に移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行上に移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行上に移動ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行上に移動ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行上に移動ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行上に移動ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator65 = New System.Windows.Forms.ToolStripSeparator()
        Me.下に移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行下に移動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.行下に移動ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行下に移動ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.行下に移動ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator64 = New System.Windows.Forms.ToolStripSeparator()
        Me.B左右セル画像３ = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSライセンス = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripTextBox11 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator72 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ｓｔｅｐ１購入方法ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator74 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator77 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox14 = New System.Windows.Forms.ToolStripTextBox()
        Me.発行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator73 = New System.Windows.Forms.ToolStripSeparator()
        Me.BTNタイトル開閉 = New System.Windows.Forms.CheckBox()
        Me.TS左大.SuspendLayout()
        Me.パネル中.SuspendLayout()
        Me.パネル中下.SuspendLayout()
        Me.パネルハンドル用.SuspendLayout()
        CType(Me.PB中下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.パネル中上.SuspendLayout()
        CType(Me.PB中上, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TS上小.SuspendLayout()
        Me.パネル左.SuspendLayout()
        Me.パネル左下.SuspendLayout()
        CType(Me.PB左下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.パネル左上.SuspendLayout()
        CType(Me.PB左上, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.パネル右.SuspendLayout()
        Me.パネル右下.SuspendLayout()
        CType(Me.PB右下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.パネル右上.SuspendLayout()
        CType(Me.PB右上, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.パネル外.SuspendLayout()
        Me.CMSセル左下右下.SuspendLayout()
        Me.CMS布袋.SuspendLayout()
        Me.CMSセル中下.SuspendLayout()
        Me.CMSセル中上.SuspendLayout()
        Me.CMSセル行.SuspendLayout()
        Me.CMSセル列.SuspendLayout()
        Me.CMS図形挿入.SuspendLayout()
        Me.CMS斜め.SuspendLayout()
        Me.CMSバーチャート選択.SuspendLayout()
        Me.CMS塗潰.SuspendLayout()
        Me.タイトルパネル外.SuspendLayout()
        Me.タイトルパネル中.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.タイトルTS.SuspendLayout()
        Me.CMS行属性.SuspendLayout()
        Me.ツールバー右.SuspendLayout()
        Me.CMS挿入.SuspendLayout()
        Me.CMS数字.SuspendLayout()
        Me.CMS表示順序.SuspendLayout()
        Me.CMS罫線.SuspendLayout()
        Me.CMS蛍光ペン選択.SuspendLayout()
        Me.CMSマーカー挿入.SuspendLayout()
        Me.CMS左右画像.SuspendLayout()
        Me.CMSライセンス.SuspendLayout()
        Me.SuspendLayout()
        '
        'TS左大
        '
        Me.TS左大.BackColor = System.Drawing.SystemColors.Control
        Me.TS左大.Dock = System.Windows.Forms.DockStyle.Left
        Me.TS左大.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7, Me.BtnモードBセル, Me.BtnモードC選択, Me.BtnモードD工程線, Me.BtnモードE点線, Me.BtnモードFバー, Me.BtnモードG実施工程線, Me.ToolStripButton2, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton2, Me.ToolStripTextBox7, Me.ToolStripButton1, Me.図ボ5バー種, Me.TS端部塗潰, Me.ToolStripSeparator12})
        Me.TS左大.Location = New System.Drawing.Point(0, 176)
        Me.TS左大.Name = "TS左大"
        Me.TS左大.Size = New System.Drawing.Size(63, 751)
        Me.TS左大.TabIndex = 2
        Me.TS左大.Text = "ToolStrip2"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AutoSize = False
        Me.ToolStripButton7.BackColor = System.Drawing.Color.Gray
        Me.ToolStripButton7.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(60, 25)
        Me.ToolStripButton7.Text = "作図ﾎﾞﾀﾝ"
        Me.ToolStripButton7.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnモードBセル
        '
        Me.BtnモードBセル.BackColor = System.Drawing.SystemColors.Control
        Me.BtnモードBセル.Image = My.Resources.Resources._009作図セルボタン
        Me.BtnモードBセル.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnモードBセル.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnモードBセル.Name = "BtnモードBセル"
        Me.BtnモードBセル.Size = New System.Drawing.Size(60, 35)
        Me.BtnモードBセル.Text = "セル"
        Me.BtnモードBセル.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnモードC選択
        '
        Me.BtnモードC選択.BackColor = System.Drawing.SystemColors.Control
        Me.BtnモードC選択.Image = My.Resources.Resources._009作図選択ボタン
        Me.BtnモードC選択.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnモードC選択.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnモードC選択.Name = "BtnモードC選択"
        Me.BtnモードC選択.Size = New System.Drawing.Size(60, 35)
        Me.BtnモードC選択.Text = "選択"
        Me.BtnモードC選択.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnモードC選択.ToolTipText = "図形選択"
        '
        'BtnモードD工程線
        '
        Me.BtnモードD工程線.BackColor = System.Drawing.SystemColors.Control
        Me.BtnモードD工程線.Image = My.Resources.Resources._009作図実線ボタン
        Me.BtnモードD工程線.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnモードD工程線.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnモードD工程線.Name = "BtnモードD工程線"
        Me.BtnモードD工程線.Size = New System.Drawing.Size(60, 35)
        Me.BtnモードD工程線.Text = "実線"
        Me.BtnモードD工程線.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnモードE点線
        '
        Me.BtnモードE点線.BackColor = System.Drawing.SystemColors.Control
        Me.BtnモードE点線.Image = My.Resources.Resources._009作図点線ボタン
        Me.BtnモードE点線.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnモードE点線.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnモードE点線.Name = "BtnモードE点線"
        Me.BtnモードE点線.Size = New System.Drawing.Size(60, 35)
        Me.BtnモードE点線.Text = "点線"
        Me.BtnモードE点線.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BtnモードFバー
        '
        Me.BtnモードFバー.BackColor = System.Drawing.SystemColors.Control
        Me.BtnモードFバー.Image = My.Resources.Resources._009作図バーボタン
        Me.BtnモードFバー.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnモードFバー.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnモードFバー.Name = "BtnモードFバー"
        Me.BtnモードFバー.Size = New System.Drawing.Size(60, 35)
        Me.BtnモードFバー.Text = "バー"
        Me.BtnモードFバー.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BtnモードFバー.ToolTipText = "ﾊﾞｰﾁｬｰﾄ"
        '
        'BtnモードG実施工程線
        '
        Me.BtnモードG実施工程線.Image = My.Resources.Resources._2209ボタン実働線
        Me.BtnモードG実施工程線.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BtnモードG実施工程線.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnモードG実施工程線.Name = "BtnモードG実施工程線"
        Me.BtnモードG実施工程線.Size = New System.Drawing.Size(60, 39)
        Me.BtnモードG実施工程線.Text = "実働線"
        Me.BtnモードG実施工程線.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton2.Image = My.Resources.Resources._004図形
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripButton2.Text = "図形"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton2.ToolTipText = "図形挿入"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.Image = My.Resources.Resources._003写真
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripDropDownButton3.Text = "挿入"
        Me.ToolStripDropDownButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripDropDownButton2.Image = My.Resources.Resources._016スタンプアイコン
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripDropDownButton2.Text = "ｽﾀﾝﾌﾟ"
        Me.ToolStripDropDownButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton2.ToolTipText = "記号スタンプ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "＝＝＝＝＝＝＝＝" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ショー" &
    "トカットキー" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl＋Q" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "＝＝＝＝＝＝＝＝" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripTextBox7
        '
        Me.ToolStripTextBox7.AutoSize = False
        Me.ToolStripTextBox7.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTextBox7.ForeColor = System.Drawing.Color.White
        Me.ToolStripTextBox7.Name = "ToolStripTextBox7"
        Me.ToolStripTextBox7.Size = New System.Drawing.Size(60, 25)
        Me.ToolStripTextBox7.Text = "標準の線"
        Me.ToolStripTextBox7.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton1.Image = My.Resources.Resources._015デフォルト線設定
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 35)
        Me.ToolStripButton1.Text = "線初期値"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.ToolTipText = "書式コピー"
        '
        '図ボ5バー種
        '
        Me.図ボ5バー種.BackColor = System.Drawing.SystemColors.Control
        Me.図ボ5バー種.Image = My.Resources.Resources._009バ1矢
        Me.図ボ5バー種.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.図ボ5バー種.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.図ボ5バー種.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.図ボ5バー種.Name = "図ボ5バー種"
        Me.図ボ5バー種.Size = New System.Drawing.Size(60, 20)
        Me.図ボ5バー種.Text = "ﾊﾞｰ"
        Me.図ボ5バー種.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'TS端部塗潰
        '
        Me.TS端部塗潰.BackColor = System.Drawing.SystemColors.Control
        Me.TS端部塗潰.Image = My.Resources.Resources._009塗潰白
        Me.TS端部塗潰.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TS端部塗潰.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TS端部塗潰.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TS端部塗潰.Name = "TS端部塗潰"
        Me.TS端部塗潰.Size = New System.Drawing.Size(60, 20)
        Me.TS端部塗潰.Text = "端部"
        Me.TS端部塗潰.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(60, 6)
        '
        'パネル中
        '
        Me.パネル中.Controls.Add(Me.パネル中下)
        Me.パネル中.Controls.Add(Me.パネル中上)
        Me.パネル中.Dock = System.Windows.Forms.DockStyle.Fill
        Me.パネル中.Location = New System.Drawing.Point(84, 0)
        Me.パネル中.Name = "パネル中"
        Me.パネル中.Size = New System.Drawing.Size(1135, 747)
        Me.パネル中.TabIndex = 8
        '
        'パネル中下
        '
        Me.パネル中下.AutoScroll = True
        Me.パネル中下.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.パネル中下.Controls.Add(Me.パネルハンドル用)
        Me.パネル中下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.パネル中下.Location = New System.Drawing.Point(0, 63)
        Me.パネル中下.Name = "パネル中下"
        Me.パネル中下.Size = New System.Drawing.Size(1135, 684)
        Me.パネル中下.TabIndex = 12
        '
        'パネルハンドル用
        '
        Me.パネルハンドル用.AutoSize = True
        Me.パネルハンドル用.Controls.Add(Me.PB中下)
        Me.パネルハンドル用.Location = New System.Drawing.Point(36, 29)
        Me.パネルハンドル用.Name = "パネルハンドル用"
        Me.パネルハンドル用.Size = New System.Drawing.Size(117, 123)
        Me.パネルハンドル用.TabIndex = 12
        '
        'PB中下
        '
        Me.PB中下.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PB中下.Location = New System.Drawing.Point(0, 0)
        Me.PB中下.Name = "PB中下"
        Me.PB中下.Size = New System.Drawing.Size(114, 120)
        Me.PB中下.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB中下.TabIndex = 11
        Me.PB中下.TabStop = False
        '
        'パネル中上
        '
        Me.パネル中上.Controls.Add(Me.PB中上)
        Me.パネル中上.Dock = System.Windows.Forms.DockStyle.Top
        Me.パネル中上.Location = New System.Drawing.Point(0, 0)
        Me.パネル中上.Name = "パネル中上"
        Me.パネル中上.Size = New System.Drawing.Size(1135, 63)
        Me.パネル中上.TabIndex = 11
        '
        'PB中上
        '
        Me.PB中上.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PB中上.Location = New System.Drawing.Point(24, 0)
        Me.PB中上.Name = "PB中上"
        Me.PB中上.Size = New System.Drawing.Size(104, 64)
        Me.PB中上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB中上.TabIndex = 12
        Me.PB中上.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.LBコマンド, Me.ToolStripStatusLabel6, Me.読取専用ラベル, Me.TSプロパティラベル, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.起動状態ラベル})
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
