''' <summary>
''' Holds one title frame as a kind tag plus one instance of each own layout, and routes drawing,
''' text reads and text writes to the layout that the tag selects. The 上項目枠 kind is served by 上下枠
''' and the 左項目枠 kind by 表枠. メイン枠 is served by an instance that is not held here: it is either
''' passed in or reached through the document. All layouts are built with the object and kept, so
''' switching 属性 through セット属性 keeps the text already entered in the other layouts.
''' </summary>
<System.Serializable()>
Public Class タイトル枠クラス
    'module 単枠 クラス 上下枠 左右枠 表枠 ハンコ枠 メイン枠
    Public 属性 As 宣言.種タイトル枠種別
    ''' <summary>
    ''' A new frame starts as a single cell.
    ''' </summary>
    Sub New()
        属性 = 宣言.種タイトル枠種別.単枠
    End Sub
    ''' <summary>
    ''' Every layout is created together with the object, so dispatch never has to create one on
    ''' demand.
    ''' </summary>
    Public 単枠 As New タイトル枠クラス_単枠
    Public 上下枠 As New タイトル枠クラス_上下枠
    Public 表枠 As New タイトル枠クラス_表枠
    Public ハンコ枠 As New タイトル枠クラス_ハンコ枠
    Public メイン枠 As New タイトル枠クラス_メイン枠
    ''' <summary>
    ''' Searches the four held layouts in order and stops at the first hit. The main frame is not
    ''' searched because this object does not hold it.
    ''' </summary>
    Public Function 画像IDありました(ByVal 仮ID As Integer) As Boolean
        If Me.単枠.画像IDありました(仮ID) Then Return True
        If Me.上下枠.画像IDありました(仮ID) Then Return True
        If Me.表枠.画像IDありました(仮ID) Then Return True
        If Me.ハンコ枠.画像IDありました(仮ID) Then Return True
        Return False
    End Function
    Sub セット属性(ByVal 引属性 As 宣言.種タイトル枠種別)
        属性 = 引属性
    End Sub
    ''' <summary>
    ''' Kinds without a case here draw nothing. The rectangle and scale are passed unchanged to the
    ''' chosen layout.
    ''' </summary>
    Sub 描画(ByRef g As Graphics, ByVal レクト As RectangleF, ByVal 強制比率M2P As Single, ByVal 親メイン As タイトル枠クラス_メイン枠, 引親父 As 親父クラス, ByVal 印刷です As Boolean)
        Select Case 属性
            Case 宣言.種タイトル枠種別.メイン枠
                親メイン.描画(g, レクト, 強制比率M2P, 引親父, 印刷です)
            Case 宣言.種タイトル枠種別.単枠
                単枠.描画(g, レクト, 強制比率M2P, 引親父, 印刷です)
            Case 宣言.種タイトル枠種別.ハンコ枠
                ハンコ枠.描画(g, レクト, 強制比率M2P, 引親父, 印刷です)
            Case 宣言.種タイトル枠種別.上項目枠
                上下枠.描画(g, レクト, 強制比率M2P, 引親父, 印刷です)
            Case 宣言.種タイトル枠種別.左項目枠
                表枠.描画(g, レクト, 強制比率M2P, 引親父, 印刷です)
        End Select
    End Sub

    ''' <summary>
    ''' For メイン枠 this reads the document's 表紙くん.親メイン枠, where drawing and setting text go too.
    ''' </summary>
    Public Function 取得文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByRef 引親父 As 親父クラス) As テキスト情報クラス
        Select Case 属性
            Case 宣言.種タイトル枠種別.ハンコ枠
                Return ハンコ枠.取得文字情報(仮列, 仮行)
            Case 宣言.種タイトル枠種別.メイン枠
                Return 引親父.表紙くん.親メイン枠.取得文字情報(仮列, 仮行)
            Case 宣言.種タイトル枠種別.上項目枠
                Return 上下枠.取得文字情報(仮列, 仮行)
            Case 宣言.種タイトル枠種別.単枠
                Return 単枠.取得文字情報(仮列, 仮行)
            Case 宣言.種タイトル枠種別.左項目枠
                Return 表枠.取得文字情報(仮列, 仮行)
            ' Any other kind falls back to the single cell's format, and the indices are ignored.
            Case Else
                Return 単枠.取得文字情報(0, 0)
        End Select
    End Function

    Public Function 取得単枠(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As タイトル枠クラス_単枠
        Select Case 属性
            Case 宣言.種タイトル枠種別.ハンコ枠
                Return ハンコ枠.取得単枠(仮列, 仮行)
            ' The main frame is not built from single cells, so callers must handle Nothing for
            ' this kind.
            Case 宣言.種タイトル枠種別.メイン枠
                Return Nothing
            Case 宣言.種タイトル枠種別.上項目枠
                Return 上下枠.取得単枠(仮列, 仮行)
            Case 宣言.種タイトル枠種別.単枠
                Return 単枠.取得単枠(仮列, 仮行)
            Case 宣言.種タイトル枠種別.左項目枠
                Return 表枠.取得単枠(仮列, 仮行)
            ' Any other kind returns the single-cell layout itself without looking at the indices.
            Case Else
                Return 単枠
        End Select
    End Function

    ''' <summary>
    ''' Here the main frame is the instance passed by reference, not the document's 表紙くん.親メイン枠 that
    ''' 取得文字情報 and セット文字情報 use.
    ''' </summary>
    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String, ByRef 親メイン As タイトル枠クラス_メイン枠)
        Select Case 属性
            Case 宣言.種タイトル枠種別.ハンコ枠
                ハンコ枠.セット文字(仮列, 仮行, 引文字列)
            Case 宣言.種タイトル枠種別.メイン枠
                親メイン.セット文字(仮列, 仮行, 引文字列)
            Case 宣言.種タイトル枠種別.上項目枠
                上下枠.セット文字(仮列, 仮行, 引文字列)
            Case 宣言.種タイトル枠種別.単枠
                単枠.セット文字(仮列, 仮行, 引文字列)
            Case 宣言.種タイトル枠種別.左項目枠
                表枠.セット文字(仮列, 仮行, 引文字列)
            Case Else
                単枠.セット文字(0, 0, 引文字列)
        End Select
    End Sub

    ''' <summary>
    ''' The format is copied into the target through 引情報を私にセット_DGV rather than by replacing the
    ''' object. Any other kind writes to the single cell.
    ''' </summary>
    Public Sub セット文字情報(ByVal 仮列 As Integer, 仮行 As Integer, ByVal 引文字情報 As テキスト情報クラス, ByRef 引親父 As 親父クラス)
        Select Case 属性
            Case 宣言.種タイトル枠種別.ハンコ枠
                ハンコ枠.セット文字情報(仮列, 仮行, 引文字情報)
            Case 宣言.種タイトル枠種別.メイン枠
                引親父.表紙くん.親メイン枠.セット文字情報(仮列, 仮行, 引文字情報)
            Case 宣言.種タイトル枠種別.上項目枠
                上下枠.セット文字情報(仮列, 仮行, 引文字情報)
            Case 宣言.種タイトル枠種別.単枠
                単枠.セット文字情報(仮列, 仮行, 引文字情報)
            Case 宣言.種タイトル枠種別.左項目枠
                表枠.セット文字情報(仮列, 仮行, 引文字情報)
            Case Else
                単枠.セット文字情報(0, 0, 引文字情報)
        End Select
    End Sub
End Class
