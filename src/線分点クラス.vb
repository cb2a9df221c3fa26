''' <summary>
''' Two points, 起点 and 終点, stored as given.
''' </summary>
<Serializable> Public Class 線分点クラス
    Public 起点 As PointF
    Public 終点 As PointF
    Public Sub New(ByVal 点1 As PointF, ByVal 点2 As PointF)
        Me.起点 = 点1
        Me.終点 = 点2
    End Sub
End Class
