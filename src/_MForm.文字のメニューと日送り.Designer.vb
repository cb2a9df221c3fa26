Partial Class _MForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents 字ボ5スタイル As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 文字色ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォントToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォントサイズToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字配置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字スタイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字色MenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォント名MenuItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォントサイズMenuItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字配置MenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 文字スタイルMenuItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 用紙ボタン As System.Windows.Forms.ToolStripButton
    Friend WithEvents 書式１ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式２ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式３ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式４ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式５ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 書式６ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents レイアウト７ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 角矢バ形ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents びっくりマークToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 行属性M年間文字 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 行属性L月間文字 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 行属性k週間文字 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ボタン日戻し As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ボタン日戻し7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ボタン日戻し28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ボタン日進め As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ボタン日進め7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ボタン日進め28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents 図ボ1ハッチ種 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 図ボ2線色 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 図ボ3ネット線種 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 図ボ6枠線種 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 行属性Nタテ線なし As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 端部円ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 起点形状ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T起点円 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T起点半円 As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents 終点形状ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
