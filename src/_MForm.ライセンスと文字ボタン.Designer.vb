Partial Class _MForm
    Inherits System.Windows.Forms.Form


    Friend WithEvents 行下に移動ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 行下に移動ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnモードG実施工程線 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 蛍光マーカー風塗りつぶしToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator69 As ToolStripSeparator
    Friend WithEvents 指定範囲印刷ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButton19 As ToolStripButton
    Friend WithEvents CMSライセンス As ContextMenuStrip
    Friend WithEvents ToolStripTextBox11 As ToolStripTextBox
    Friend WithEvents ToolStripSeparator72 As ToolStripSeparator
    Friend WithEvents Ｓｔｅｐ１購入方法ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator74 As ToolStripSeparator
    Friend WithEvents Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 発行ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator77 As ToolStripSeparator
    Friend WithEvents ToolStripTextBox14 As ToolStripTextBox
    Friend WithEvents Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator73 As ToolStripSeparator
    Friend WithEvents TSBコピー As ToolStripButton
    Friend WithEvents TSB削除 As ToolStripButton
    Friend WithEvents ToolStripSeparator70 As ToolStripSeparator
    Friend WithEvents B注意喚起30 As ToolStripMenuItem
    Friend WithEvents B注意喚起15 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As ToolStripSeparator
    Friend WithEvents 文字のプロパティToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 字ボ11色 As ToolStripMenuItem
    Friend WithEvents 字ボ12フォント名 As ToolStripMenuItem
    Friend WithEvents 字ボ13サイズ As ToolStripMenuItem
    Friend WithEvents 字ボ6文字の配置 As ToolStripMenuItem
    Friend WithEvents 字ボ7はみだし縮小 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents 実働日数表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 実働表示するCMSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 実働表示しないCMSToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents はなれ文字の引き出し線ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents はなれ引出表示するToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents はなれ引出表示しないToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton4 As ToolStripDropDownButton
    Friend WithEvents 実働日数を表示するToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 実働日数表示しないToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator71 As ToolStripSeparator
    Private WithEvents ハンドルセット As ハンドルセットクラス
End Class
