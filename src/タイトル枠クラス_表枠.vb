' Stacks rows of left/right cell pairs vertically, starting with three, and every row's left cell
' uses the shared width 左幅M. The row index picks the list entry and the column index picks the
' left or right cell; in ハンコ枠 it is the column index that picks the list entry. 描画 divides the
' height equally, while 各行高 and 各列幅 give sizes that honour fixed heights and the left width.
Imports Newtonsoft.Json
<Serializable()>
Public Class タイトル枠クラス_表枠
    '枠数
    Public リスト As New List(Of タイトル枠クラス_左右枠)
    ''' <summary>
    ''' Width of the left column in millimetres, shared by all rows.
    ''' </summary>
    Public 左幅M As Integer = 15

    Public Function 画像IDありました(ByVal 仮ID As Integer) As Boolean
        For 左右枠 As Integer = 0 To リスト.Count - 1
            Dim 黄色 As タイトル枠クラス_左右枠 = リスト(左右枠)
            If 黄色.画像IDありました(仮ID) Then Return True
        Next
        Return False
    End Function
    Sub New()
        For sen As Integer = 0 To 2
            Dim 左右枠 As New タイトル枠クラス_左右枠()
            リスト.Add(左右枠)
        Next
    End Sub
    Public Function 取得単枠(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As タイトル枠クラス_単枠
        ' 仮行 must be a valid row index, or the List indexer throws. The indexer property below
        ' returns an empty string instead.
        Dim 青 As タイトル枠クラス_左右枠 = リスト(仮行)
        Select Case 仮列
            Case 0
                Return 青.左セル.取得単枠(仮列, 仮行)
            Case Else
                Return 青.右セル.取得単枠(仮列, 仮行)
        End Select
    End Function
    Public Function 取得文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As テキスト情報クラス
        Dim 青 As タイトル枠クラス_左右枠 = リスト(仮行)
        Select Case 仮列
            Case 0
                Return 青.左セル.取得文字情報(仮列, 仮行)
            Case Else
                Return 青.右セル.取得文字情報(仮列, 仮行)
        End Select
    End Function
    Public Sub セット文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字情報 As テキスト情報クラス)
        Dim 青 As タイトル枠クラス_左右枠 = リスト(仮行)
        Select Case 仮列
            Case 0
                青.左セル.セット文字情報(仮列, 仮行, 引文字情報)
            Case Else
                青.右セル.セット文字情報(仮列, 仮行, 引文字情報)
        End Select
    End Sub
    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String)
        Dim 青 As タイトル枠クラス_左右枠 = リスト(仮行)
        Select Case 仮列
            Case 0
                青.左セル.セット文字(仮列, 仮行, 引文字列)
            Case Else
                青.右セル.セット文字(仮列, 仮行, 引文字列)
        End Select
    End Sub

    Default Public Property 文字列(列 As Integer, 行 As Integer) As String
        Get
            If (行 < 0) Or (行 > リスト.Count - 1) Then Return ""
            Dim 青 As タイトル枠クラス_左右枠 = リスト(行)
            Select Case 列
                Case 0
                    Return 青.文字列左
                Case Else
                    Return 青.文字列右
            End Select
        End Get
        Set(value As String)
            If (行 < 0) Or (行 > リスト.Count - 1) Then Exit Property
            Dim 青 As タイトル枠クラス_左右枠 = リスト(行)
            Select Case 列
                Case 0
                    青.文字列左 = value
                Case Else
                    青.文字列右 = value
            End Select
        End Set
    End Property
    Public Sub 描画(ByRef g As Graphics, ByVal レクト As RectangleF, ByVal 比率m2p As Single, ByVal 引親父 As 親父クラス, ByVal 印刷です As Boolean)
        ' Equal split: three rows in a height of 90 get 30 each, regardless of 指定高M.
        Dim 高さ As Single = レクト.Height / リスト.Count
        Dim 上 As Single = レクト.Top
        For 左右枠 As Integer = 0 To リスト.Count - 1
            Dim 黄色 As タイトル枠クラス_左右枠 = リスト(左右枠)
            Dim 黒線 As New RectangleF(レクト.Left, 上, レクト.Width, 高さ)
            ' A nonzero index converts to True, so a horizontal separator is drawn along the top
            ' of every row except the first.
            If 左右枠 Then
                'line
                Dim 黒鉛筆 As Pen = Nothing
                If 印刷です Then
                    黒鉛筆 = 引親父.色線文字くん.印刷罫線ペン(宣言.種線罫線対象.D枠内線, 引親父.印刷設定くん.用紙拡大率 * 引親父.印刷設定くん.調整線他イチ)
                Else
                    黒鉛筆 = オーナー描画.マイペン_黒1
                End If
                g.DrawLine(黒鉛筆, レクト.Left, 上, レクト.Right, 上)
            End If
            黄色.画面描画(g, 黒線, 比率m2p, 左幅M, 比率m2p, 引親父, 印刷です)
            上 += 高さ
        Next
    End Sub

    Friend Sub 行増やす()
        Dim 黄色 As New タイトル枠クラス_左右枠
        リスト.Add(黄色)
    End Sub

    Friend Sub 行減らす()
        If リスト.Count <= 1 Then Exit Sub
        リスト.RemoveAt(リスト.Count - 1)
    End Sub

    Public Function 各列幅(比率m2p As Single, ワイド As Single, 列 As Integer) As Single
        Select Case 列
            Case 0
                ' Column 0 is the left width clamped to the available width. At ratio 5 the left
                ' width is 75, so a width of 200 gives 75 and a width of 60 gives 60.
                If ワイド > (左幅M * 比率m2p) Then
                    Return 左幅M * 比率m2p
                Else
                    Return ワイド
                End If
            Case Else
                ' Any other column gets what remains after the left column, or 0 if nothing
                ' remains. A width of 200 gives 125, and a width of 60 gives 0.
                If ワイド > (左幅M * 比率m2p) Then
                    Dim あんぱん As Single = ワイド - (左幅M * 比率m2p)
                    Return あんぱん
                Else
                    Return 0
                End If
        End Select
    End Function
    ''' <summary>
    ''' Returns one row's height in pixels. A row with a nonzero 指定高M takes that many millimetres
    ''' times 比率m2p, and the other rows split the rest equally. Example: three rows, one fixed at
    ''' 10, ratio 5, height 150; the fixed row gets 50 and the two others get 50 each.
    ''' </summary>
    Public Function 各行高(比率m2p As Single, 全体高 As Single, 行idx As Integer) As Single
        Dim 行数 As Integer = 0
        Dim 指定高m As Single = 0.0
        Dim 余り部分m As Single = 0.0

        For Each 黄色 As タイトル枠クラス_左右枠 In リスト
            If 黄色.指定高M Then
                指定高m += 黄色.指定高M
            Else
                行数 += 1
            End If
        Next
        Dim 指定高Ｐ As Single = 指定高m * 比率m2p
        Dim 余りＰ As Single = 全体高 - 指定高Ｐ
        ' Clamped so that fixed heights larger than the total leave automatic rows at 0 rather
        ' than at a negative height.
        If 余りＰ < 0.0 Then 余りＰ = 0.0
        Dim 基本高p As Single = 0.0
        Dim 青 As タイトル枠クラス_左右枠
        If 行数 = 0 Then
            基本高p = 0.0
            余り部分m = 余りＰ                                          'タイトルの行が0ならば、タイトル無し
        Else
            基本高p = 余りＰ / 行数
        End If

        青 = リスト(行idx)
        Dim 北天 As Single
        If 青.指定高M Then
            北天 = 青.指定高M * 比率m2p
        Else
            北天 = 基本高p
        End If
        ' Leftover height is kept only when every row is fixed, and it is added to the last row.
        ' Example: rows fixed at 10 and 10 with ratio 5 over 150 leave 50, so the last row returns
        ' 100.
        If 行idx = (リスト.Count - 1) Then
            Return (北天 + 余り部分m)
        Else
            Return 北天
        End If
    End Function
End Class
