''' <summary>
''' Holds a title frame of five independent text cells, four corners and a centre, which all draw
''' into the same rectangle and are each placed by their own text position. Rows 0, 1 and 2 address
''' the top corners, the centre and the bottom corners, and column 0 or 1 picks the left or right
''' corner.
''' </summary>
<System.Serializable()>
Public Class タイトル枠クラス_メイン枠
    '中央 文字一つのみシチュエーション用タイトル枠。
    '単枠は中央で良い。

    Public 左上 As New セル要素クラス左右(宣言.種フォント分類用.Bタイトル欄)
    Public 右上 As New セル要素クラス左右(宣言.種フォント分類用.Bタイトル欄)
    Public 左下 As New セル要素クラス左右(宣言.種フォント分類用.Bタイトル欄)
    Public 右下 As New セル要素クラス左右(宣言.種フォント分類用.Bタイトル欄)
    Public 中央 As New セル要素クラス左右(宣言.種フォント分類用.Aタイトル)
    ''' <summary>
    ''' Each cell gets its anchor position and the style Aはみだし. The centre alone is built with the
    ''' Aタイトル font class; the corners use Bタイトル欄.
    ''' </summary>
    Sub New()
        左上.文字書式.文字位置 = 宣言.種文字位置.左上
        右上.文字書式.文字位置 = 宣言.種文字位置.右上

        左下.文字書式.文字位置 = 宣言.種文字位置.左下
        右下.文字書式.文字位置 = 宣言.種文字位置.右下
        中央.文字書式.文字位置 = 宣言.種文字位置.中中

        左上.文字書式.スタイル = 宣言.種文字スタイル.Aはみだし
        右上.文字書式.スタイル = 宣言.種文字スタイル.Aはみだし

        左下.文字書式.スタイル = 宣言.種文字スタイル.Aはみだし
        右下.文字書式.スタイル = 宣言.種文字スタイル.Aはみだし
        中央.文字書式.スタイル = 宣言.種文字スタイル.Aはみだし

    End Sub
    Public Sub 描画(ByRef g As Graphics, レクト As RectangleF, 比率 As Single, ByRef 引親父 As 親父クラス, 印刷です As Boolean)
        Dim 拡大率 As Single = 比率
        ' The incoming 比率 is always replaced. Printing uses the paper scale times the title text
        ' adjustment; the screen divides 比率 by both 宣言.比率m2p and 宣言.比率タイトル強制調整.
        If 印刷です Then
            拡大率 = 引親父.印刷設定くん.用紙拡大率 * 宣言.タイトル文字強制調整比率
        Else
            拡大率 = 比率 / 宣言.比率m2p / 宣言.比率タイトル強制調整
        End If
        左上.文字描画(g, レクト, 拡大率, 引親父, 印刷です)
        右上.文字描画(g, レクト, 拡大率, 引親父, 印刷です)

        左下.文字描画(g, レクト, 拡大率, 引親父, 印刷です)
        右下.文字描画(g, レクト, 拡大率, 引親父, 印刷です)
        中央.文字描画(g, レクト, 拡大率, 引親父, 印刷です)
    End Sub

    ''' <summary>
    ''' Reads are lenient. For row 0 or 2, any column other than 0 gives the right corner, and any
    ''' row other than 0 or 2 gives the centre, so both (1,1) and (5,0) read the centre.
    ''' </summary>
    Public Function 取得文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As テキスト情報クラス
        Select Case 仮行
            Case 0
                Select Case 仮列
                    Case 0
                        Return 左上.文字書式
                    Case Else
                        Return 右上.文字書式
                End Select
            Case 2
                Select Case 仮列
                    Case 0
                        Return 左下.文字書式
                    Case Else
                        Return 右下.文字書式
                End Select
            Case Else
                Return 中央.文字書式
        End Select
    End Function
    ''' <summary>
    ''' Writes match only the five exact pairs (0,0), (1,0), (0,1), (0,2) and (1,2). Any other pair
    ''' changes no cell, even where 取得文字情報 would return a cell for it.
    ''' </summary>
    Public Sub セット文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字情報 As テキスト情報クラス)
        If 仮列 = 0 And 仮行 = 0 Then
            左上.文字書式.引情報を私にセット_DGV(引文字情報)
        End If
        If 仮列 = 1 And 仮行 = 0 Then
            右上.文字書式.引情報を私にセット_DGV(引文字情報)
        End If
        If 仮列 = 0 And 仮行 = 1 Then
            中央.文字書式.引情報を私にセット_DGV(引文字情報)
        End If
        If 仮列 = 0 And 仮行 = 2 Then
            左下.文字書式.引情報を私にセット_DGV(引文字情報)
        End If
        If 仮列 = 1 And 仮行 = 2 Then
            右下.文字書式.引情報を私にセット_DGV(引文字情報)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same five pairs as セット文字情報 but changes only the text string, not the rest of the
    ''' format.
    ''' </summary>
    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String)
        If 仮列 = 0 And 仮行 = 0 Then
            左上.文字書式.文字列 = 引文字列
        End If
        If 仮列 = 1 And 仮行 = 0 Then
            右上.文字書式.文字列 = 引文字列
        End If
        If 仮列 = 0 And 仮行 = 1 Then
            中央.文字書式.文字列 = 引文字列
        End If
        If 仮列 = 0 And 仮行 = 2 Then
            左下.文字書式.文字列 = 引文字列
        End If
        If 仮列 = 1 And 仮行 = 2 Then
            右下.文字書式.文字列 = 引文字列
        End If
    End Sub
End Class
