''' <summary>
''' Holds the layout of a title block printed as up to six side-by-side column panels, each panel a
''' title set whose lower frame can be topped by an upper frame when the set is split. The 書式セット0–7
''' presets first call 初期化 to reset, then choose 列数 and the frame kind of each used set. 描画印刷 scales
''' paper units to print units, places the used columns from the right edge leftwards with column 0
''' taking what is left, draws each panel through 各パネル印刷 and then the vertical dividers. ノンシリ更新 does
''' the same right-to-left width split at a given zoom and stores the results on each set.
''' </summary>
<Serializable()>
Public Class 表紙クラス
    ''' <summary>
    ''' OptionalField lets streams written without these two fields still deserialize; the fields
    ''' are then left at their type default.
    ''' </summary>
    <System.Runtime.Serialization.OptionalField(VersionAdded:=11)>
    Friend タイトル画像ストレッチする As Boolean = False
    <System.Runtime.Serialization.OptionalField(VersionAdded:=11)>
    Friend タイトル画像枠なしにする As Boolean = True

    ''' <summary>
    ''' The constructor always fills this with six sets, and the code indexes 0 to 5 directly, so a
    ''' shorter list would throw; only the first 列数 entries are laid out and printed.
    ''' </summary>
    Public リスト As New List(Of タイトルセットクラス) '長さ列数分
    Public 親メイン枠 As New タイトル枠クラス_メイン枠
    Public 列数 As Integer = 3

    ''' <summary>
    ''' Full panel height in paper units; 単サイズ取得 splits it between a set's upper and lower frames.
    ''' </summary>
    Public 高M As Integer = 20

    Private プラ印刷比率 As Single
    Private タイトル高M As Single
    Private タイトル幅M As Single
    Private 印刷タイトル高P As Single
    Private 印刷タイトル幅P As Single

    Sub New()

        リスト = New List(Of タイトルセットクラス)
        ' Six sets, one for each column 描画印刷 can place (列数 up to 6).
        For iC = 0 To 5
            Dim 追加 As New タイトルセットクラス
            リスト.Add(追加)
        Next
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)
        書式セット1()


        親メイン枠.左上.文字書式.文字列 = "○○○○○○○○建設工事"
        親メイン枠.左下.文字書式.文字列 = "作成期間　(=START)　～　(=END)"
        親メイン枠.中央.文字書式.文字列 = "工程表"
        親メイン枠.右上.文字書式.文字列 = "○○○○○○作業所"
        親メイン枠.右下.文字書式.文字列 = "作成日　(=TODAY)　　"

        リスト(1).下タイトル枠.ハンコ枠.リスト(0).文字列上 = "所長"
        リスト(1).下タイトル枠.ハンコ枠.リスト(1).文字列上 = "主任"


    End Sub


    Public Sub 初期化ノンシリアライズ()
        If IsNothing(タイトル画像ストレッチする) Then タイトル画像ストレッチする = False
        If IsNothing(タイトル画像枠なしにする) Then タイトル画像枠なしにする = True
    End Sub

    ''' <summary>
    ''' Runs after each deserialization of this object.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(sc As System.Runtime.Serialization.StreamingContext)
        初期化ノンシリアライズ()
    End Sub

    ''' <summary>
    ''' The image ID goes on column 0's lower single frame, which is the frame 判定指定タイトル画像を表示します
    ''' checks for.
    ''' </summary>
    Friend Sub タイトル画像登録(新ID As Integer, ストレッチする As Boolean, 枠なしにする As Boolean)
        タイトル画像ストレッチする = ストレッチする
        タイトル画像枠なしにする = 枠なしにする
        リスト(0).下タイトル枠.単枠.画像ID = 新ID
    End Sub

    ''' <summary>
    ''' Searches the upper and lower frames of all six sets, including sets past 列数 that are not
    ''' printed.
    ''' </summary>
    Public Function 画像IDありました(仮ID As Integer) As Boolean
        For Each u In リスト
            If u.上タイトル枠.画像IDありました(仮ID) Then
                Return True
            End If
            If u.下タイトル枠.画像IDありました(仮ID) Then
                Return True
            End If
        Next
        Return False
    End Function
    Friend Function 取得タイトル画像ID() As Integer '画像拡張で使う
        Return リスト(0).下タイトル枠.単枠.画像ID
    End Function

    ''' <summary>
    ''' The frameless option only takes effect while the image layout is active; in every other
    ''' layout this returns False.
    ''' </summary>
    Friend Function 判定印刷時タイトル枠を表示しない() As Boolean
        If 判定指定タイトル画像を表示します() Then
            Return タイトル画像枠なしにする
        End If
        Return False
    End Function

    ''' <summary>
    ''' True only for the shape 書式セット0 builds: one column whose set is unsplit and whose lower frame
    ''' is a single frame.
    ''' </summary>
    Friend Function 判定指定タイトル画像を表示します() As Boolean
        If 列数 = 1 Then
            If リスト(0).分割する = False Then
                If リスト(0).下タイトル枠.属性 = 宣言.種タイトル枠種別.単枠 Then
                    Return True
                End If
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Turns the placeholder centre text of 書式セット0 back into the default so other presets do not
    ''' keep it. Leaves 列数 unchanged, so each preset sets it after calling this.
    ''' </summary>
    Public Sub 初期化()

        If 親メイン枠.中央.文字書式.文字列 = "指定画像を表示します" Then
            親メイン枠.中央.文字書式.文字列 = "工程表"
        End If

        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)
        リスト(0).分割する = False
        リスト(1).分割する = False
        リスト(2).分割する = False
        リスト(3).分割する = False
        リスト(4).分割する = False
        リスト(5).分割する = False
    End Sub

    ''' <summary>
    ''' Image layout: one column whose lower frame is a single frame, which makes 判定指定タイトル画像を表示します
    ''' return True.
    ''' </summary>
    Public Sub 書式セット0()
        初期化()
        列数 = 1
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.単枠)
        親メイン枠.中央.文字書式.文字列 = "指定画像を表示します"

    End Sub

    Public Sub 書式セット1()
        初期化()
        列数 = 2
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)

    End Sub


    Public Sub 書式セット2()

        初期化()
        列数 = 3
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)

        リスト(2).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)
    End Sub

    Public Sub 書式セット3()
        初期化()
        列数 = 4
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.上項目枠)
        リスト(2).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)

        リスト(3).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)
    End Sub

    Public Sub 書式セット4()
        初期化()
        列数 = 4
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)
        リスト(2).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)

        リスト(3).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)
    End Sub

    ''' <summary>
    ''' Column 4 is split: the top 25% holds a single frame and the lower 75% a stamp frame.
    ''' </summary>
    Public Sub 書式セット5()
        初期化()
        列数 = 5
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)
        リスト(2).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)
        リスト(3).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)

        リスト(4).分割する = True
        リスト(4).上枠比100 = 25
        リスト(4).上タイトル枠.セット属性(宣言.種タイトル枠種別.単枠)
        リスト(4).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)
    End Sub

    Public Sub 書式セット6()
        初期化()
        列数 = 5
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)
        リスト(2).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)

        リスト(3).分割する = True
        リスト(3).上枠比100 = 25
        リスト(3).上タイトル枠.セット属性(宣言.種タイトル枠種別.単枠)
        リスト(3).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)

        リスト(4).分割する = True
        リスト(4).上枠比100 = 25
        リスト(4).上タイトル枠.セット属性(宣言.種タイトル枠種別.単枠)
        リスト(4).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)


    End Sub

    Public Sub 書式セット7()
        初期化()
        列数 = 5
        リスト(0).下タイトル枠.セット属性(宣言.種タイトル枠種別.メイン枠)

        リスト(1).下タイトル枠.セット属性(宣言.種タイトル枠種別.上項目枠)
        リスト(2).下タイトル枠.セット属性(宣言.種タイトル枠種別.左項目枠)
        リスト(3).分割する = True
        リスト(3).上枠比100 = 25
        リスト(3).上タイトル枠.セット属性(宣言.種タイトル枠種別.単枠)
        リスト(3).下タイトル枠.セット属性(宣言.種タイトル枠種別.ハンコ枠)

        リスト(4).下タイトル枠.セット属性(宣言.種タイトル枠種別.単枠)


    End Sub

    ''' <summary>
    ''' 比率M2P turns paper units into print units. With a print width of 1000 and a paper width of
    ''' 400 it is 2.5, so a column with 幅M 80 prints 200 wide.
    ''' </summary>
    Public Sub 描画印刷(ByRef g As Graphics, 印刷範囲レクト As RectangleF, ByRef 引親父 As 親父クラス)

        Dim 比率M2P As Single = 印刷範囲レクト.Width / 引親父.アプリ設定.取得現在用紙サイズM().Width

        Dim sl0 As Single = リスト(0).幅M * 比率M2P
        Dim sl1 As Single = リスト(1).幅M * 比率M2P
        Dim sl2 As Single = リスト(2).幅M * 比率M2P
        Dim sl3 As Single = リスト(3).幅M * 比率M2P
        Dim sl4 As Single = リスト(4).幅M * 比率M2P
        Dim sl5 As Single = リスト(5).幅M * 比率M2P

        Dim 印刷幅P As Single = 印刷範囲レクト.Width
        Dim xt2x As Single = 印刷幅P
        Dim xt As Single = 印刷幅P + 印刷範囲レクト.Left

        Dim x0 As Single = 0
        Dim x1 As Single = 0
        Dim x2 As Single = 0
        Dim x3 As Single = 0
        Dim x4 As Single = 0
        Dim x5 As Single = 0

        Dim z0 As Single = 0
        Dim z1 As Single = 0
        Dim z2 As Single = 0
        Dim z3 As Single = 0
        Dim z4 As Single = 0
        Dim z5 As Single = 0


        ' Columns are placed from the right edge leftwards, highest index rightmost; z is a
        ' column's right edge and x its left edge. Example: Left 50, width 1000, 列数 2, sl1 200
        ' gives z1 1050, x1 850, z0 850.
        If 列数 >= 6 Then
            z5 = xt
            xt = xt - sl5
            x5 = xt
        End If
        If 列数 >= 5 Then
            z4 = xt
            xt = xt - sl4
            x4 = xt
        End If
        If 列数 >= 4 Then
            z3 = xt
            xt = xt - sl3
            x3 = xt
        End If
        If 列数 >= 3 Then
            z2 = xt
            xt = xt - sl2
            x2 = xt
        End If
        If 列数 >= 2 Then
            z1 = xt
            xt = xt - sl1
            x1 = xt
        End If
        If 列数 >= 1 Then
            z0 = xt
            xt = xt - sl0
            ' Column 0's left edge is pinned to the print area's left edge whatever sl0 is, so it
            ' absorbs any leftover width.
            x0 = 印刷範囲レクト.Left
        End If


        ' Panels are drawn from the rightmost used column down to column 0.
        If 列数 >= 6 Then
            各パネル印刷(g, 印刷範囲レクト, x5, z5, リスト(5), 比率M2P, 引親父)

        End If
        If 列数 >= 5 Then
            各パネル印刷(g, 印刷範囲レクト, x4, z4, リスト(4), 比率M2P, 引親父)

        End If
        If 列数 >= 4 Then
            各パネル印刷(g, 印刷範囲レクト, x3, z3, リスト(3), 比率M2P, 引親父)

        End If
        If 列数 >= 3 Then
            各パネル印刷(g, 印刷範囲レクト, x2, z2, リスト(2), 比率M2P, 引親父)

        End If
        If 列数 >= 2 Then
            各パネル印刷(g, 印刷範囲レクト, x1, z1, リスト(1), 比率M2P, 引親父)
        End If
        If 列数 >= 1 Then
            各パネル印刷(g, 印刷範囲レクト, x0, z0, リスト(0), 比率M2P, 引親父)
        End If

        ' Each divider sits at one column's right edge, which equals the next column's left edge.
        ' Lines are drawn only between used columns, never on the outer border.
        Dim p As Pen = 引親父.色線文字くん.印刷罫線ペン(宣言.種線罫線対象.D枠内線, 引親父.印刷設定くん.用紙拡大率 * 引親父.印刷設定くん.調整線他イチ)
        If 列数 >= 6 Then
            g.DrawLine(p, z4, 印刷範囲レクト.Top, z4, 印刷範囲レクト.Bottom)
        End If
        If 列数 >= 5 Then
            g.DrawLine(p, z3, 印刷範囲レクト.Top, z3, 印刷範囲レクト.Bottom)
        End If
        If 列数 >= 4 Then
            g.DrawLine(p, z2, 印刷範囲レクト.Top, z2, 印刷範囲レクト.Bottom)
        End If
        If 列数 >= 3 Then
            g.DrawLine(p, z1, 印刷範囲レクト.Top, z1, 印刷範囲レクト.Bottom)
        End If
        If 列数 >= 2 Then
            g.DrawLine(p, z0, 印刷範囲レクト.Top, z0, 印刷範囲レクト.Bottom)
        End If

    End Sub
    ''' <summary>
    ''' For a split set the upper height is 高M × 上枠比100 / 100, capped at 高M, and the lower frame
    ''' gets the rest; e.g. 高M 20 and a ratio of 25 give 5 and 15. An unsplit set has upper height
    ''' 0.
    ''' </summary>
    Friend Function 単サイズ取得(列idx As Integer, 下です As Boolean, 採用比率m2p As Single) As SizeF
        Dim su As SizeF
        Dim w As Integer = リスト(列idx).幅M
        Dim h0 As Single = 高M
        Dim 上h_m As Single
        Dim 下h_m As Single

        If リスト(列idx).分割する Then
            上h_m = h0 * リスト(列idx).上枠比100 / 100
            If 上h_m > h0 Then
                上h_m = h0
            End If
            下h_m = h0 - 上h_m
        Else
            上h_m = 0
            下h_m = h0

        End If
        Dim 対象高M As Single
        If 下です Then
            対象高M = 下h_m
        Else
            対象高M = 上h_m
        End If

        Dim 幅P As Single = w * 採用比率m2p
        Dim 高P As Single = 対象高M * 採用比率m2p
        su = New SizeF(幅P, 高P)
        Return su
    End Function


    ''' <summary>
    ''' Walks the sets from last to first and subtracts each used column's width from the zoomed
    ''' paper width, mirroring the right-to-left placement in 描画印刷. Always returns False.
    ''' </summary>
    Public Function ノンシリ更新(引親父 As 親父クラス, ズーム1 As Single) As Object
        Dim 印刷幅S As Integer = 引親父.アプリ設定.取得現在用紙サイズM().Width
        Dim 比率 As Single = ズーム1
        Dim 印刷幅P As Single = 比率 * 印刷幅S
        For iC = リスト.Count - 1 To 0 Step -1
            Dim セット As タイトルセットクラス = リスト(iC)
            If 列数 - 1 >= iC Then
                Dim 上S As SizeF = Me.単サイズ取得(iC, False, 比率)
                Dim 下S As SizeF = Me.単サイズ取得(iC, True, 比率)
                ' Once the width is used up, this and every column to its left is stored hidden
                ' with zero size.
                If 印刷幅P = 0 Then
                    セット.ノンシリ幅 = 0
                    セット.ノンシリ上高 = 0
                    セット.ノンシリ下高 = 0
                    セット.ノンシリ表示する = False
                Else
                    ' A column wider than the space left is clipped to that space, which drops the
                    ' remaining width to zero.
                    If 上S.Width > 印刷幅P Then
                        セット.ノンシリ幅 = 印刷幅P
                        印刷幅P = 0
                    Else
                        印刷幅P -= 上S.Width
                        セット.ノンシリ幅 = 上S.Width
                    End If
                    セット.ノンシリ上高 = 上S.Height
                    セット.ノンシリ下高 = 下S.Height
                    セット.ノンシリ表示する = True
                End If
                ' Column 0 takes whatever width is left, matching its left edge being pinned in
                ' 描画印刷.
                If iC = 0 And 印刷幅P > 0 Then
                    セット.ノンシリ幅 = セット.ノンシリ幅 + 印刷幅P
                    印刷幅P = 0
                End If
            Else
                セット.ノンシリ幅 = 0
                セット.ノンシリ上高 = 0
                セット.ノンシリ下高 = 0
                セット.ノンシリ表示する = False
            End If

        Next
        Return False
    End Function

    ''' <summary>
    ''' Gives the lower frame when 下です is True, otherwise the upper frame.
    ''' </summary>
    Friend Function 指定タイトル枠(列idx As Integer, 下です As Boolean) As タイトル枠クラス
        Dim セット As タイトルセットクラス = リスト(列idx)
        If 下です Then
            Return セット.下タイトル枠
        End If
        Return セット.上タイトル枠

    End Function
    Public Sub 各パネル印刷(ByRef g As Graphics, 引印刷範囲レクト As RectangleF, 引左 As Single, 引右 As Single, 引セット As タイトルセットクラス, 比率M2P As Single, ByRef 引親父 As 親父クラス)

        ' A panel whose right edge is left of the print area is skipped; one that only starts
        ' outside is clipped to the left edge.
        If 引右 < 引印刷範囲レクト.Left Then

            Return
        End If

        If 引左 < 引印刷範囲レクト.Left Then
            引左 = 引印刷範囲レクト.Left
        End If

        Dim panelW As Single = 引右 - 引左

        Dim r_上 As RectangleF
        Dim r_下 As RectangleF

        ' Worked out even when the set is unsplit, but only used for split sets; an unsplit panel
        ' gives its whole height to the lower frame.
        Dim 上高P As Single = 引印刷範囲レクト.Height * 引セット.上枠比100 / 100
        Dim 下高P As Single = 引印刷範囲レクト.Height - 上高P

        If 引セット.分割する Then
            r_上 = New RectangleF(引左, 引印刷範囲レクト.Top, panelW, 上高P)
            r_下 = New RectangleF(引左, 引印刷範囲レクト.Top + 上高P, panelW, 下高P)
            引セット.上タイトル枠.描画(g, r_上, 比率M2P, 親メイン枠, 引親父, True)
            引セット.下タイトル枠.描画(g, r_下, 比率M2P, 親メイン枠, 引親父, True)

            Dim p As Pen = 引親父.色線文字くん.印刷罫線ペン(宣言.種線罫線対象.D枠内線, 引親父.印刷設定くん.用紙拡大率 * 引親父.印刷設定くん.調整線他イチ)
            ' Separator drawn along the top edge of the lower frame, between the two halves of a
            ' split panel.
            g.DrawLine(p, r_下.Left, r_下.Top, r_下.Right, r_下.Top)
        Else
            r_下 = New RectangleF(引左, 引印刷範囲レクト.Top, panelW, 引印刷範囲レクト.Height)
            引セット.下タイトル枠.描画(g, r_下, 比率M2P, 親メイン枠, 引親父, True)
        End If

    End Sub

End Class
