''' <summary>
''' Lays out a row of side-by-side columns, starting with three. Each column is a 上下枠 with a top
''' cell and a bottom cell. The column index picks the list entry; row 0 picks the top cell and any
''' other row picks the bottom cell. 描画 splits the rectangle into equal-width columns, whereas 各列幅
''' computes widths that honour each column's 指定幅M, so the two results differ once widths are
''' specified.
''' </summary>
<System.Serializable()>
Public Class タイトル枠クラス_ハンコ枠
    ''' <summary>
    ''' Columns from left to right. 列減らす keeps at least one entry.
    ''' </summary>
    Public リスト As New List(Of タイトル枠クラス_上下枠)
    ''' <summary>
    ''' Top-cell height in millimetres. 描画 writes it into every column before drawing, replacing
    ''' that column's own タイトル高M.
    ''' </summary>
    Public 上高M As Integer = 4
    Public Function 画像IDありました(ByVal 仮ID As Integer) As Boolean
        For 上下枠 As Integer = 0 To リスト.Count - 1
            Dim 紺 As タイトル枠クラス_上下枠 = リスト(上下枠)
            If 紺.画像IDありました(仮ID) Then Return True
        Next
        Return False
    End Function
    Sub New()
        For sen As Integer = 0 To 2
            Dim 上下枠 As New タイトル枠クラス_上下枠()
            リスト.Add(上下枠)
        Next
    End Sub
    ''' <summary>
    ''' 仮列 must be a valid list index, or the List indexer throws. The same indices are passed on to
    ''' the single cell, which ignores them.
    ''' </summary>
    Public Function 取得単枠(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As タイトル枠クラス_単枠
        Dim 黄色 As タイトル枠クラス_上下枠 = リスト(仮列)
        Select Case 仮行
            Case 0
                Return 黄色.上タイトル枠くん.取得単枠(仮列, 仮行)
            Case Else
                Return 黄色.下タイトル枠くん.取得単枠(仮列, 仮行)
        End Select
    End Function
    Public Function 取得文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As テキスト情報クラス
        Dim 黄色 As タイトル枠クラス_上下枠 = リスト(仮列)
        Select Case 仮行
            Case 0
                Return 黄色.上タイトル枠くん.取得文字情報(仮列, 仮行)
            Case Else
                Return 黄色.下タイトル枠くん.取得文字情報(仮列, 仮行)
        End Select
    End Function
    Public Sub セット文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字情報 As テキスト情報クラス)
        Dim 黄色 As タイトル枠クラス_上下枠 = リスト(仮列)
        Select Case 仮行
            Case 0
                黄色.上タイトル枠くん.セット文字情報(仮列, 仮行, 引文字情報)
            Case Else
                黄色.下タイトル枠くん.セット文字情報(仮列, 仮行, 引文字情報)
        End Select
    End Sub
    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String)
        Dim 黄色 As タイトル枠クラス_上下枠 = リスト(仮列)
        Select Case 仮行
            Case 0
                黄色.上タイトル枠くん.セット文字(仮列, 仮行, 引文字列)
            Case Else
                黄色.下タイトル枠くん.セット文字(仮列, 仮行, 引文字列)
        End Select
    End Sub
    ''' <summary>
    ''' Unlike the methods above, an out-of-range column reads as an empty string, and a write to it
    ''' is dropped instead of throwing.
    ''' </summary>
    Default Public Property 文字列(列 As Integer, 行 As Integer) As String
        Get
            If (列 < 0) Or (列 > リスト.Count - 1) Then Return ""
            Dim 青 As タイトル枠クラス_上下枠 = リスト(列)
            Select Case 行
                Case 0
                    Return 青.文字列上
                Case Else
                    Return 青.文字列下
            End Select
        End Get
        Set(value As String)
            If (列 < 0) Or (列 > リスト.Count - 1) Then Exit Property
            Dim 青 As タイトル枠クラス_上下枠 = リスト(列)
            Select Case 行
                Case 0
                    青.文字列上 = value
                Case Else
                    青.文字列下 = value
            End Select
        End Set
    End Property
    Public Sub 描画(ByRef g As Graphics, レクト As RectangleF, 比率m2p As Single, 引親父 As 親父クラス, 印刷です As Boolean)
        ' Equal split: 3 columns in a width of 300 get 100 each, regardless of 指定幅M.
        Dim 幅 As Single = レクト.Width / リスト.Count
        Dim 左 As Single = レクト.Left
        For idx As Integer = 0 To リスト.Count - 1
            Dim 黄色 As タイトル枠クラス_上下枠 = リスト(idx)
            Dim 黒線 As New RectangleF(左, レクト.Top, 幅, レクト.Height)
            ' A nonzero index converts to True, so a vertical separator is drawn at the left edge
            ' of every column except the first.
            If idx Then
                'line
                Dim 黒鉛筆 As Pen
                If 印刷です Then
                    黒鉛筆 = 引親父.色線文字くん.印刷罫線ペン(宣言.種線罫線対象.D枠内線, 引親父.印刷設定くん.用紙拡大率 * 引親父.印刷設定くん.調整線他イチ)
                Else
                    黒鉛筆 = オーナー描画.マイペン_黒1
                End If
                g.DrawLine(黒鉛筆, 左, レクト.Top, 左, レクト.Bottom)
            End If
            黄色.タイトル高M = 上高M
            黄色.描画(g, 黒線, 比率m2p, 引親父, 印刷です)
            左 += 幅
        Next
    End Sub

    Friend Sub 列増やす()
        Dim 黄色 As New タイトル枠クラス_上下枠
        リスト.Add(黄色)
    End Sub

    Friend Sub 列減らす()
        If リスト.Count <= 1 Then Exit Sub
        リスト.RemoveAt(リスト.Count - 1)
    End Sub

    ''' <summary>
    ''' Returns one column's width in pixels. A column with a nonzero 指定幅M gets that many
    ''' millimetres times 比率m2p, and the other columns share what is left equally. Example: three
    ''' columns, one fixed at 20, 比率m2p 5, width 400; the fixed column gets 100 and the two others
    ''' get 150 each.
    ''' </summary>
    Public Function 各列幅(比率m2p As Single, ワイド As Single, 列 As Integer) As Single
        Dim 列数 As Integer = 0
        Dim 指定幅m As Single = 0.0
        Dim 余り部分m As Single = 0.0
        For Each 黄色 As タイトル枠クラス_上下枠 In リスト
            If 黄色.指定幅M Then
                指定幅m += 黄色.指定幅M
            Else
                列数 += 1
            End If
        Next
        Dim 指定幅p As Single = 指定幅m * 比率m2p
        Dim 余りp As Single = ワイド - 指定幅p
        ' If the fixed widths exceed the available width, the remainder is clamped to 0, so
        ' automatic columns get width 0 rather than a negative width.
        If 余りp < 0.0 Then 余りp = 0.0
        Dim 基本幅p As Single = 0.0
        Dim 青 As タイトル枠クラス_上下枠
        ' When every column is fixed, the leftover pixels are kept and added to the last column.
        ' Example: widths 20 and 30 at ratio 5 over 300 give 100 for the first column and 150 plus
        ' 50, so 200, for the last.
        If 列数 = 0 Then
            基本幅p = 0.0
            余り部分m = 余りp
        Else
            基本幅p = 余りp / 列数
        End If
        青 = リスト(列)
        Dim 北天 As Single
        If 青.指定幅M Then
            北天 = 青.指定幅M * 比率m2p
        Else
            北天 = 基本幅p
        End If
        If 列 = (リスト.Count - 1) Then
            Return (北天 + 余り部分m)
        Else
            Return 北天
        End If
    End Function
End Class
