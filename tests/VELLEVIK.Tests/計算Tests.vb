''' <summary>
''' 計算：画面座標(y 下向き)と GDI+ の度(x 軸から時計回り)での距離・角度・点、小数丸め
''' </summary>
Public Class 計算Tests

    ''' <summary>
    ''' 基点 (1,1) から四象限と軸上の点へ：距離、角度(−180〜180)、正の角度(0〜360)、
    ''' 対辺 dy の Asin 角。角度と距離から点へ戻り、中間点は両端から半分の距離
    ''' </summary>
    <Theory>
    <InlineData(4.0F, 5.0F, 5.0F, 53.1301F, 53.1301F, 53.1301F)>
    <InlineData(-2.0F, 5.0F, 5.0F, 126.8699F, 126.8699F, 53.1301F)>
    <InlineData(-2.0F, -3.0F, 5.0F, -126.8699F, 233.1301F, -53.1301F)>
    <InlineData(4.0F, -3.0F, 5.0F, -53.1301F, 306.8699F, -53.1301F)>
    <InlineData(6.0F, 1.0F, 5.0F, 0.0F, 0.0F, 0.0F)>
    <InlineData(1.0F, 6.0F, 5.0F, 90.0F, 90.0F, 90.0F)>
    <InlineData(-4.0F, 1.0F, 5.0F, 180.0F, 180.0F, 0.0F)>
    <InlineData(1.0F, -4.0F, 5.0F, -90.0F, 270.0F, -90.0F)>
    Public Sub 距離_角度_点_中間点(x As Single, y As Single, 距離 As Single, 角度 As Single, 正の角度 As Single, サイン角 As Single)
        Dim 基点 As New PointF(1, 1)
        Dim 点 As New PointF(x, y)
        ' From the base (1,1) with distance 5, every point forms a 3-4-5 triangle or lies on an
        ' axis. For example, (4,5) gives dx 3 and dy 4.
        Assert.Equal(距離, 距離取得_二点間(基点, 点), 4)
        Assert.Equal(角度, 角度取得_座標から角度_基点指定_度(基点, 点), 3)
        ' A negative angle gets 360 added: −126.8699 becomes 233.1301.
        Assert.Equal(正の角度, 角度取得_座標から角度_基点指定_度_正(基点, 点), 3)
        ' The Asin of dy/distance takes its sign from dy alone, so (−4,1) gives 0 rather than 180,
        ' and left-side points mirror right-side ones.
        Assert.Equal(サイン角, 角度取得_サインから_度(距離, y - 基点.Y), 3)

        ' Turning the positive angle and the distance back into an offset must give (x−1, y−1).
        Dim 相対 = 座標取得_角度と距離から(正の角度, 距離)
        Assert.Equal(x - 1, 相対.X, 3)
        Assert.Equal(y - 1, 相対.Y, 3)
        Dim 戻り = 座標取得_基点と角度と距離から(基点, 角度, 距離)
        Assert.Equal(x, 戻り.X, 3)
        Assert.Equal(y, 戻り.Y, 3)

        ' The midpoint must lie half the distance from each end.
        Dim 中 = 座標取得_中間点(基点, 点)
        Assert.Equal(距離 / 2, 距離取得_二点間(基点, 中), 4)
        Assert.Equal(距離 / 2, 距離取得_二点間(中, 点), 4)
    End Sub

    ''' <summary>
    ''' 0〜1 の小数を 1/分割数 に丸める。ちょうど半分は CInt と同じく偶数へ(1.5→2, 2.5→2)。
    ''' マスター版も列の日数で同じに丸め、日数を掛けると整数日になる
    ''' </summary>
    <Theory>
    <InlineData(0.3F, 4, 0.25F)>
    <InlineData(0.375F, 4, 0.5F)>
    <InlineData(0.625F, 4, 0.5F)>
    <InlineData(0.9F, 4, 1.0F)>
    <InlineData(0.1F, 4, 0.0F)>
    <InlineData(0.5F, 7, 0.5714286F)>
    Public Sub 小数丸め(小数 As Single, 分割数 As Integer, 結果 As Single)
        ' 0.375 is 1.5 quarters, which rounds to 2, giving 0.5. 0.625 is 2.5 quarters, which
        ' rounds to 2, also 0.5. 0.5 with 7 parts is 3.5 sevenths, which rounds to 4, giving 4/7 =
        ' 0.5714286.
        Assert.Equal(結果, 計算.取得小数丸め(小数, 分割数), 5)
        Assert.Equal(結果, 計算.取得小数丸め_マスター(小数, 分割数), 5)
    End Sub

End Class
