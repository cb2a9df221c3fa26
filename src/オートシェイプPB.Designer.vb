<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class オートシェイプPB
    Inherits System.Windows.Forms.PictureBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    End Sub

End Class
