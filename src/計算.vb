''' <summary>
''' Geometry for 座標作図クラス and the snapping in module 座標. Points are screen coordinates (y
''' down) and angles are GDI+ degrees (clockwise from +x), as DrawArc and the arrow heads take them.
''' </summary>
Public Module 計算

    '' 二点間の直線距離
    Function 距離取得_二点間(点1 As PointF, 点2 As PointF) As Single
        Dim ヨコ長 As Double = 点2.X - 点1.X
        Dim タテ長 As Double = 点2.Y - 点1.Y
        Return CSng(Math.Sqrt(ヨコ長 * ヨコ長 + タテ長 * タテ長))
    End Function

    ''' <summary>
    ''' Angle of 点 seen from 基点, −180 to 180. With y down, 90 points straight down and −90 up.
    ''' </summary>
    Function 角度取得_座標から角度_基点指定_度(基点 As PointF, 点 As PointF) As Single
        Dim ラジアン As Double = Math.Atan2(点.Y - 基点.Y, 点.X - 基点.X)
        Return CSng(ラジアン * 180 / Math.PI)
    End Function

    ''' <summary>
    ''' The same angle in 0 to 360, the range DrawArc start angles use. Straight up is 270.
    ''' </summary>
    Function 角度取得_座標から角度_基点指定_度_正(基点 As PointF, 点 As PointF) As Single
        Dim 角度 As Single = 角度取得_座標から角度_基点指定_度(基点, 点)
        If 角度 < 0 Then 角度 += 360
        Return 角度
    End Function

    ''' <summary>
    ''' Angle whose sine is 対辺 / 斜辺. From a point 13 away from a circle centre of radius 5 this is
    ''' the angle between the centre and the tangent, about 22.6.
    ''' </summary>
    Function 角度取得_サインから_度(斜辺 As Single, 対辺 As Single) As Single
        Return CSng(Math.Asin(対辺 / 斜辺) * 180 / Math.PI)
    End Function

    '' 原点から角度の向きに距離だけ進んだ相対座標
    Function 座標取得_角度と距離から(角度 As Single, 距離 As Single) As PointF
        Dim ラジアン As Double = 角度 * Math.PI / 180
        Return New PointF(CSng(距離 * Math.Cos(ラジアン)), CSng(距離 * Math.Sin(ラジアン)))
    End Function

    '' 基点から角度の向きに距離だけ進んだ絶対座標
    Function 座標取得_基点と角度と距離から(基点 As PointF, 角度 As Single, 距離 As Single) As PointF
        Dim 相対 As PointF = 座標取得_角度と距離から(角度, 距離)
        Return New PointF(基点.X + 相対.X, 基点.Y + 相対.Y)
    End Function

    Function 座標取得_中間点(点1 As PointF, 点2 As PointF) As PointF
        Return New PointF(点1.X / 2 + 点2.X / 2, 点1.Y / 2 + 点2.Y / 2)
    End Function

    ''' <summary>
    ''' Snaps a 0 to 1 fraction to the nearest 1/分割数, half to even as CInt does. 0.3 with 4 gives
    ''' 0.25, and 0.375 with 4 (1.5) gives 0.5.
    ''' </summary>
    Function 取得小数丸め(小数 As Single, 分割数 As Integer) As Single
        Dim 丸め数 As Integer = CInt(小数 * 分割数)
        Return CSng(丸め数 / 分割数)
    End Function

    '' マスター列は列の日数で割る
    Function 取得小数丸め_マスター(小数 As Single, 日数 As Integer) As Single
        Return 取得小数丸め(小数, 日数)
    End Function

End Module
