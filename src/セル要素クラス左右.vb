''' <summary>
''' Holds one cell's kind, background, text format, image reference and top and left border styles,
''' and draws borders, text and image into a rectangle the caller supplies, through separate calls.
''' The constructor sets the defaults, and after deserialization 初期化ノンシリアライズ runs for the image
''' fields marked optional since version 11.
''' </summary>
<Serializable>
Public Class セル要素クラス左右

    <Runtime.Serialization.OptionalField(VersionAdded:=11)>Public 画像ID As Integer
    <Runtime.Serialization.OptionalField(VersionAdded:=11)>Public 画像行数 As Integer
    Public 種別 As 宣言.種フォント分類用
    Public 背景 As Color
    Public 文字書式 As テキスト情報クラス
    Public 上罫線 As 宣言.種線アプリ選択
    Public 左罫線 As 宣言.種線アプリ選択

    Public Sub 初期化ノンシリアライズ()
        If IsNothing(画像ID) Then 画像ID = -1
        If IsNothing(画像行数) Then 画像行数 = 0
    End Sub

    <Runtime.Serialization.OnDeserialized>Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        Call 初期化ノンシリアライズ()
    End Sub

    Public Sub New(引種別 As 宣言.種フォント分類用)
        画像ID = -1
        画像行数 = 0
        背景 = Color.Empty
        上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
        左罫線 = 宣言.種線アプリ選択.Aなし 'セルは最初は線なし
        種別 = 引種別
        文字書式 = New テキスト情報クラス(種別)
    End Sub

    ''' <summary>
    ''' Only the top and left edges are drawn, each skipped when set to Aなし, with a monochrome pen
    ''' chosen by that edge's line style.
    ''' </summary>
    Public Sub 罫線描画タテヨコ(ByRef g As Graphics, 引レクト As RectangleF, 引親父 As 親父クラス)
        Dim t As Single = 引レクト.Top
        Dim l As Single = 引レクト.Left
        Dim r As Single = 引レクト.Right
        Dim b As Single = 引レクト.Bottom

        If 上罫線 <> 宣言.種線アプリ選択.Aなし Then
            Dim p As Pen = オーナー描画.取得画面ペンモノクロ(上罫線)
            g.DrawLine(p, l, t, r, t)
        End If
        If 左罫線 <> 宣言.種線アプリ選択.Aなし Then
            Dim p As Pen = オーナー描画.取得画面ペンモノクロ(左罫線)
            g.DrawLine(p, l, t, l, b)
        End If
    End Sub

    ''' <summary>
    ''' Text drawing is handed entirely to this cell's 文字書式.
    ''' </summary>
    Friend Sub 文字描画(ByVal g As Graphics, ByVal レクト As RectangleF, ByVal 文字ズーム As Single, ByRef 引親父 As 親父クラス, Optional 印刷です As Boolean = False)

        文字書式.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)

    End Sub

    Friend Sub 画像描画(ByVal g As Graphics, ByVal レクト As RectangleF, ByVal 文字ズーム As Single, ByRef 引親父 As 親父クラス, Optional 印刷です As Boolean = False)

        ' The float rectangle is converted to an integer Rectangle, the form passed to the
        ' parent's image drawing.
        Dim rc As Rectangle = 座標.レクト取得F2P(レクト)

        ' Both the constructor default of -1 and 0 fail this test, so no image is drawn for them.
        If 画像ID > 0 Then
            引親父.画像描画(g, rc, 画像ID, 印刷です)
        End If

    End Sub

End Class
