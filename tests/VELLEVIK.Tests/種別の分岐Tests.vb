''' <summary>
''' 種別で分かれる処理：線種による工程線の休日点、用紙の大きさによる拡大前の確認、図の種によるバー種の一括変更
''' </summary>
Public Class 種別の分岐Tests

    ''' <summary>
    ''' 休日にかかる工程線は、実線の細線〜極太なら休日の上に白抜きの点を打ち、極細と点線には打たない
    ''' </summary>
    <Theory>
    <InlineData(種線アプリ選択.C細線, True)>
    <InlineData(種線アプリ選択.F極太, True)>
    <InlineData(種線アプリ選択.B極細, False)>
    <InlineData(種線アプリ選択.I太い点線, False)>
    Public Sub 工程線の休日点は実線の細線から極太だけ(線種 As 種線アプリ選択, 点を打つ As Boolean)
        Using 画面 As _MForm = メイン画面を作る()
            Dim 親父 As 親父クラス = 画面.プラ親父
            Dim 休日 As PointF = 親父.休日X範囲リスト(0)
            Dim 日幅 As Single = 休日.Y - 休日.X
            Dim y As Single = 親父.工程要素くん.下行リスト(2).画面上P + 親父.工程要素くん.下行リスト(2).画面高P / 2
            Dim 作図 As New 座標作図クラス(布種.ネ5水水, New PointF(休日.X - 日幅 * 3, y), New PointF(休日.Y + 日幅 * 3, y), y, 親父, True, 共有メモリ.ズームイチ, False)
            Dim 布 As 布袋クラス = 親父.工程要素くん.新布袋ID付与済(作図, 親父)
            布.ネット線種 = 線種
            Dim 休日線 As 線分点クラス = 布.画面座標くん.休日線分リスト.Single()

            Using 絵 As New Bitmap(CInt(休日.Y + 日幅 * 4), CInt(y + 40)), g = Graphics.FromImage(絵)
                g.Clear(Color.Blue)
                布.画面描画(g, 親父, 1)
                ' 青地に白が出るのは休日点の白抜きだけ
                Dim 白 As Integer = 0
                For x As Integer = CInt(休日線.起点.X) + 1 To CInt(休日線.終点.X) - 1
                    For dy As Integer = -2 To 2
                        Dim 色 = 絵.GetPixel(x, CInt(休日線.起点.Y) + dy)
                        If 色.R > 200 AndAlso 色.G > 200 AndAlso 色.B > 200 Then 白 += 1
                    Next
                Next
                Assert.Equal(点を打つ, 白 > 0)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 200% 以上の拡大は、A2・A1 の用紙なら先に確かめ、いいえで倍率はそのまま。A3 以下は聞かずに拡大する
    ''' </summary>
    <Fact>
    Public Sub 拡大は大きい用紙だけ確認し_いいえなら倍率そのまま()
        Using 画面 As _MForm = メイン画面を作る()
            Dim 元 As Single = 共有メモリ.ズームイチ

            画面.プラ親父.アプリ設定.帳票設定_用紙サイズ = 種用紙サイズ.A1ヨコ
            Dim 文 = メッセージに答えて実行(Sub() 画面.警告拡大(200), MsgBoxResult.No)
            Assert.Single(文)
            Assert.Equal(元, 共有メモリ.ズームイチ)

            画面.プラ親父.アプリ設定.帳票設定_用紙サイズ = 種用紙サイズ.A3ヨコ
            文 = メッセージに答えて実行(Sub() 画面.警告拡大(200), MsgBoxResult.No)
            Assert.Empty(文)
            Assert.Equal(2.0F, 共有メモリ.ズームイチ)
            共有メモリ.ズームイチ = 元
        End Using
    End Sub

    ''' <summary>
    ''' バー種の変更は、選んだ図のうちバーだけを新しい種にし、工程線（ネット）は変えない
    ''' </summary>
    <Fact>
    Public Sub バー種の変更は選んだバーだけを変える()
        Using 画面 As _MForm = メイン画面を作る()
            Dim 親父 As 親父クラス = 画面.プラ親父
            Dim y As Single = 親父.工程要素くん.下行リスト(2).画面上P + 親父.工程要素くん.下行リスト(2).画面高P / 2
            Dim 線 = 親父.工程要素くん.新布袋ID付与済(New 座標作図クラス(布種.ネ5水水, New PointF(50, y), New PointF(200, y), y, 親父, True, 共有メモリ.ズームイチ, False), 親父)
            Dim バー = 親父.工程要素くん.新布袋ID付与済(New 座標作図クラス(布種.バ1矢, New PointF(50, y), New PointF(200, y), y, 親父, True, 共有メモリ.ズームイチ, False), 親父)
            親父.工程要素くん.布袋追加(線)
            親父.工程要素くん.布袋追加(バー)
            画面.PB中下.選択布袋idリスト = New List(Of Integer) From {線.布袋ID, バー.布袋ID}

            画面.コマンドバーチャートタイプ変更(布種.バ3面)

            Assert.Equal(布種.バ3面, バー.布種類)
            Assert.Equal(布種.ネ5水水, 線.布種類)
        End Using
    End Sub

End Class
