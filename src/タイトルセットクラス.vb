''' <summary>
''' Serializable title settings: upper and lower タイトル枠クラス frames, split flag, ratio, width and ノンシリ
''' sizes.
''' </summary>
<Serializable>
Public Class タイトルセットクラス
    Public 上タイトル枠 As New タイトル枠クラス
    Public 下タイトル枠 As New タイトル枠クラス
    Public 上枠比100 As Integer = 50
    Public 分割する As Boolean = False
    Public 幅M As Integer = 50
    Public ノンシリ幅 As Single
    Public ノンシリ上高 As Single
    Public ノンシリ下高 As Single
    Public ノンシリ表示する As Boolean
End Class
