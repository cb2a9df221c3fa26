' Leaf of the title layouts: one text cell with an optional image, whose text format lives in
' プラセル要素.文字書式. Its accessors accept row and column arguments only to match the container
' signatures, and they do not use them.
Imports Newtonsoft.Json
<System.Serializable()>
Public Class タイトル枠クラス_単枠
    ''' <summary>
    ''' Image identifier. -1 means no image, and 描画 draws an image only for values above zero.
    ''' </summary>
    Public 画像ID As Integer = -1
    Public 上下余白 As Single = 0
    Public 左右余白 As Single = 0
    Public プラセル要素 As New セル要素クラス左右(宣言.種フォント分類用.Bタイトル欄)

    Public Function 画像IDありました(ByVal 仮ID As Integer) As Boolean
        If Me.画像ID = 仮ID Then Return True
        Return False
    End Function
    Sub New()
        プラセル要素.文字書式.文字位置 = 宣言.種文字位置.中中
    End Sub
    Sub New(引位置 As 宣言.種文字位置)
        プラセル要素.文字書式.文字位置 = 引位置
    End Sub
    ''' <summary>
    ''' Returns itself whatever the indices, which ends the 取得単枠 descent through the containers.
    ''' </summary>
    Public Function 取得単枠(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As タイトル枠クラス_単枠
        Return Me
    End Function
    Public Function 取得文字情報(ByVal ダミーヌルでいい列 As Integer, ByVal ダミーヌルでいい行 As Integer) As テキスト情報クラス
        Return プラセル要素.文字書式
    End Function

    Public Sub セット文字情報(ByVal ダミーヌルでいい列 As Integer, ByVal ダミーヌルでいい行 As Integer, ByVal 引文字情報 As テキスト情報クラス)
        プラセル要素.文字書式.引情報を私にセット_DGV(引文字情報)
    End Sub

    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String)
        プラセル要素.文字書式.文字列 = 引文字列
    End Sub
    Public Property 文字列 As String
        Get
            Return プラセル要素.文字書式.文字列
        End Get
        Set(value As String)
            プラセル要素.文字書式.文字列 = value
        End Set
    End Property
    Public Sub 描画(ByRef g As Graphics, レクト As RectangleF, 比率M2P As Single, ByVal 引親父 As 親父クラス, ByVal 印刷です As Boolean)
        ' When printing, the scale is the paper scale times the title text adjustment. On screen
        ' it is 比率M2P relative to the base 宣言.比率m2p, so a ratio equal to the base gives 1.
        Dim 拡大率 As Decimal
        If 印刷です Then
            拡大率 = 引親父.印刷設定くん.用紙拡大率 * 宣言.タイトル文字強制調整比率
        Else
            拡大率 = 比率M2P / 宣言.比率m2p
        End If
        ' The image call takes an integer rectangle, so the float rectangle is converted first.
        ' The text is drawn after the image and therefore on top of it.
        Dim レクトP As Rectangle = 座標.レクト取得F2P(レクト)
        If Me.画像ID > 0 Then
            引親父.画像描画(g, レクトP, Me.画像ID, 印刷です)
        End If
        Dim 対象 As RectangleF() = New RectangleF(0) {}
        対象(0) = レクト
        If 印刷です Then
            プラセル要素.文字描画(g, レクト, 拡大率, 引親父, 印刷です)
        Else
            プラセル要素.文字描画(g, レクト, 拡大率, 引親父, 印刷です)
        End If
    End Sub
End Class
