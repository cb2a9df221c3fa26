' Holds a serializable picture in two forms, the full-size original and a reduced copy exactly 200
' pixels high made in the constructor, and draws one of them inside a rectangle shrunk by a margin
' percentage. When printing, the full image is drawn with bicubic interpolation. On screen, the
' reduced copy is drawn with low-quality interpolation. The final target rectangle is derived from
' the margin area and the chosen image's size.
Imports System.Runtime.Serialization
<Serializable()> Public Class 画像クラス
    Public 画像フル As Image
    ''' <summary>削除時も新規追加時も一意な数値であれば何でもよい　画像のファイル名の一部になるのでファイル名として成立する数値とする</summary>
    Public 画像ID As Integer
    Public 画像縮小 As Image
    ''' <summary>作図内の画像の割合　今は100に対しての比率</summary>
    Public 余白比率 As Single = 95.0F
    Public Sub 初期化ノンシリアライズ()
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        初期化ノンシリアライズ()
    End Sub
    Public Sub New(引ID As Integer, 引イメージ As Image)
        画像ID = 引ID
        画像フル = 引イメージ

        ' The incoming Image is narrowed to Bitmap, so the constructor expects a Bitmap instance.
        Dim 元Bitmap As Bitmap = 引イメージ
        Dim 元高 As Integer = 引イメージ.Height
        Dim 元幅 As Integer = 引イメージ.Width
        Dim 基準高 As Integer = 200
        ' The width keeps the source aspect ratio at a fixed height of 200; e.g. a 1000x500 source
        ' gives a 400x200 reduced copy.
        Dim 基準幅 As Integer = 元幅 * 基準高 / 元高
        画像縮小 = 高画質縮小画像取得_fromイメージ(元Bitmap, 基準幅, 基準高)
    End Sub
    Public Sub 画像描画(ByRef g As Graphics, レクト As Rectangle, 印刷です As Boolean)
        '形取得
        Dim 座標左 As Integer = レクト.Left
        Dim 座標上 As Integer = レクト.Top
        Dim 幅Int As Integer = レクト.Width
        Dim 高Int As Integer = レクト.Height
        '余白を引く
        Dim 拡大幅Int As Integer = (幅Int * 余白比率 / 100.0F)
        Dim 拡大高Int As Integer = (高Int * 余白比率 / 100.0F)
        Dim 左ずれInt As Integer = (幅Int - 拡大幅Int) / 2
        Dim 上ずれInt As Integer = (高Int - 拡大高Int) / 2
        Dim 作図左位置 As Integer = 座標左 + 左ずれInt
        Dim 作図上位置 As Integer = 座標上 + 上ずれInt
        ''拡大
        'レクトつくり
        Dim 拡大レクト As New Rectangle(作図左位置, 作図上位置, 拡大幅Int, 拡大高Int)
        '使うイメージ決定
        Dim イメージ As Image
        If 印刷です Then
            イメージ = 画像フル
        Else
            イメージ = 画像縮小
        End If
        ' 標準.レクト_範囲_画像 receives the margin area and the selected image's size, so the full and
        ' reduced images get their own target rectangles.
        Dim 拡大イメージレクト = 標準.レクト_範囲_画像(拡大レクト, イメージ.Size)
        ''実際に描画
        If 印刷です Then
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            '画像の作成
            g.DrawImage(イメージ, 拡大イメージレクト)
        Else
            g.InterpolationMode = Drawing2D.InterpolationMode.Low
            g.DrawImage(イメージ, 拡大イメージレクト)
        End If
    End Sub
End Class
