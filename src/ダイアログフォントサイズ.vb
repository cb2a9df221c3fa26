''' <summary>
''' Lets the user pick a font scale percentage and previews the resulting size from a base size;
''' callers set both through the setter methods, show the form, then read 変更しました, 規定のフォント変更する and
''' 決定倍率 to learn which button closed it.
''' </summary>
Public Class ダイアログフォントサイズ
    Public 変更しました As Boolean = False
    Public 決定倍率 As String = 100
    Public 規定のフォント変更する As Boolean = False
    Public 標準フォントサイズ As Single

    Public Sub New()
        InitializeComponent()
        画面更新()
    End Sub

    Private Sub BOKボタン_Click(sender As Object, e As EventArgs) Handles BOKボタン.Click
        決定倍率 = Nフォント倍率.Value
        変更しました = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        規定のフォント変更する = True
        Me.Close()
    End Sub

    Public Sub 画面更新()
        決定倍率 = Nフォント倍率.Value
        ' A preview is shown only when both values are positive; a base of 10 at 150 shows 15.
        If 標準フォントサイズ > 0 And CDbl(決定倍率) > 0 Then
            結果ラベル.Text = "【変換後参考サイズ】" & 標準フォントサイズ * CDbl(決定倍率) / 100
        End If
    End Sub
    Private Sub Nフォント倍率_ValueChanged(sender As Object, e As EventArgs) Handles Nフォント倍率.ValueChanged
        画面更新()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Sub セットフォント倍率(倍率 As Single)
        Nフォント倍率.Value = 倍率
    End Sub
    Sub セットフォントサイズ(引フォントサイズ As Single)
        標準フォントサイズ = 引フォントサイズ
        画面更新()
    End Sub
End Class
