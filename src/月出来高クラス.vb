' One month's values for the curve: its date, 出来高 and 取扱注意_実施出来高, plus point slots that are not
' serialized.
Imports System.Runtime.Serialization

<Serializable()> _
Public Class 月出来高クラス

    Public デート As Date

    Public 出来高 As Single = 0.0

    <OptionalField(VersionAdded:=12)> Friend 取扱注意_実施出来高 As Single = 0.0

    <NonSerialized()> Public 画面交点 As Point
    <NonSerialized()> Public 印刷交点 As PointF

    Public Sub New(ByVal 引デート As Date)

        デート = 引デート

    End Sub

End Class
