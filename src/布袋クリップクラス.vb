''' <summary>
''' Pairs one group item with its working-day offset and working-day length.
''' </summary>
<Serializable()> _
Public Class 布袋クリップクラス

    Public 俺の布袋 As 布袋クラス
    Public 指定実働日数 As Double
    Public 指定実働日数差 As Double

End Class
