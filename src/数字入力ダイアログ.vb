''' <summary>
''' Dialog editing one number in 数字枠, bounded by the constructor's range, step and decimals; callers
''' read 決定数字 and 変更されました after closing.
''' </summary>
Public Class 数字入力ダイアログ
    Dim 元の数字 As Single
    Public 決定数字 As Single
    Public 変更されました As Boolean = False

    Public Sub New(ByVal 引数字 As Single, ByVal 説明文 As String, ByVal ピッチ As Single, ByVal 表示桁数 As Integer, ByVal ミニマム As Single, ByVal マックス As Single)
        Call InitializeComponent()
        数字枠.Minimum = ミニマム
        数字枠.Maximum = マックス
        数字枠.DecimalPlaces = 表示桁数
        数字枠.Increment = ピッチ
        元の数字 = 引数字
        数字枠.Value = 元の数字
        説明.Text = 説明文

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        数字枠.Value = 元の数字 : Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        決定数字 = 数字枠.Value : If 元の数字 <> 決定数字 Then 変更されました = True
        Me.Close()
    End Sub
End Class
