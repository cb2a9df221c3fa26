Partial Class _MForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TS左大 As ToolStrip
    Friend WithEvents BtnモードBセル As ToolStripButton
    Friend WithEvents BtnモードC選択 As ToolStripButton
    Friend WithEvents BtnモードD工程線 As ToolStripButton
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents LBコマンド As ToolStripStatusLabel
    Friend WithEvents TS上小 As ToolStrip
    Friend WithEvents 元に戻すボタン2 As ToolStripButton
    Friend WithEvents やり直しボタン2 As ToolStripButton
    Friend WithEvents パネル中 As Panel
    Friend WithEvents パネル中上 As Panel
    Friend WithEvents パネル左 As Panel
    Friend WithEvents パネル左下 As Panel
    Friend WithEvents パネル左上 As Panel
    Friend WithEvents パネル右 As Panel
    Friend WithEvents パネル右下 As Panel
    Friend WithEvents パネル右上 As Panel
    Friend WithEvents PB中下 As オートシェイプPB
    Friend WithEvents PB中上 As オートシェイプPB
    Friend WithEvents PB左下 As オートシェイプPB
    Friend WithEvents PB左上 As オートシェイプPB
    Friend WithEvents PB右下 As オートシェイプPB
    Friend WithEvents PB右上 As オートシェイプPB
    Friend WithEvents パネルハンドル用 As パネル拡張
    Friend WithEvents パネル中下 As パネル拡張
    Friend WithEvents パネル外 As Panel
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
End Class
