' Implements the cell-formatting commands of the form: clearing formats, setting background
' colours and text formats, assigning layers to rows and shapes, and switching the edit mode to
' match an existing shape. Each command picks the first non-empty selection list (columns, rows,
' or the left, middle or right cell lists), edits the matching data under プラ親父.工程要素くん, then
' repaints and records a message through 安藤ログ追加. Background commands first derive one common
' colour from the selection to seed 標準.色取得, and text commands seed ダイアログプロパティ_テキスト情報 with a single
' cell's format. Middle-area cells are found by the 起算日 date of their column, not by column index.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds derived state after rows are deleted: refreshes shared memory, lines and colours at
    ''' zoom 共有メモリ.ズームイチ, copies the freshly computed 計算後行高さM and 計算後列幅M into the settings as base
    ''' sizes, refreshes holidays, renumbers row and column coordinates, rebuilds the holiday X
    ''' ranges, and finally runs 修復処理_同一座標を除外.
    ''' </summary>
    Friend Sub 行削除用データ修復処理()
        'OK準備
        プラ親父.ノンシリ共有メモリ更新()
        オーナー描画.初期画面線セット(プラ親父)
        プラ親父.色線文字くん.ノンシリ更新(共有メモリ.ズームイチ)
        プラ親父.アプリ設定.ノンシリにしたい行高基本M = プラ親父.計算後行高さM
        プラ親父.アプリ設定.ノンシリにしたい列幅基本M = プラ親父.計算後列幅M
        プラ親父.アプリ設定.休日くん.ノンシリ更新(プラ親父, False)
        'プラの行列番号修正
        プラ親父.工程要素くん.ノンシリ更新_行列リスト座標更新(プラ親父)
        '休日X範囲更新
        プラ親父.ノンシリ更新休日X範囲リスト(False)
        'OK1_データ行の整合性修正1,2,3
        Dim 件数 As Integer = 0
        件数 = プラ親父.工程要素くん.修復処理_同一座標を除外(プラ親父)
    End Sub

    ''' <summary>
    ''' Context-menu entry that runs the row delete command with True.
    ''' </summary>
    Private Sub 行を削除オブジェクト削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行を削除オブジェクト削除ToolStripMenuItem.Click
        コマンド行削除(True)
    End Sub
    ''' <summary>
    ''' Resets formatting for the current selection. Columns are checked first, then rows, then
    ''' left, middle and right cells, so only one kind of selection is cleared per call; with
    ''' nothing selected only the repaint and log run.
    ''' </summary>
    Public Sub コマンドセル書式全部クリア()
        ' For column selections only the column backgrounds are removed, via 列背景削除; borders and
        ' text are left as they are.
        If 選択列リスト.Count > 0 Then
            For Each 列 As Integer In 選択列リスト
                プラ親父.工程要素くん.列背景削除(列)
            Next
        ElseIf 選択行リスト.Count > 0 Then
            ' For each selected row the background and top border are reset.
            For Each 行 As Integer In 選択行リスト
                ' Assignments are guarded by inequality checks, so a row whose background is
                ' already Color.Empty is left untouched.
                If プラ親父.工程要素くん.下行リスト(行).背景 <> Color.Empty Then プラ親父.工程要素くん.下行リスト(行).背景 = Color.Empty
                If プラ親父.工程要素くん.下行リスト(行).上罫線 <> 宣言.種線アプリ選択.Xタテヨコ罫線 Then プラ親父.工程要素くん.下行リスト(行).上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                ' A row's bottom edge is stored as the top border of the row below, so that row's
                ' top border is also reset; the last row has no row below and is skipped.
                If 行 <> プラ親父.工程要素くん.下行リスト.Count - 1 Then
                    'OK背景も取り消し線も初期化不要。罫線がある時だけ解除
                    プラ親父.工程要素くん.下行リスト(行 + 1).上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                End If
            Next
        ElseIf 選択セルリスト左.Count > 0 Then
            ' A left cell owns only its top and left borders. Its right and bottom edges are
            ' cleared through its neighbours: for cell (row 2, col 3) the code resets (2,3)
            ' top/left, (2,4) left and (3,3) top.
            For Each セル座標 As 行列番号クラス In 選択セルリスト左
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行)
                Dim 左 As セル要素クラス左右 = 行要素.左セル要素リスト(セル座標.列)
                左.上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                左.左罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                左.文字書式.書式のみ初期化() '色とイタリックアンダーラインと文字列
                ' Skipped on the last left column, where there is no right neighbour to index.
                If セル座標.列 <> プラ親父.工程要素くん.左列リスト.Count - 1 Then
                    Dim 右 As セル要素クラス左右 = 行要素.左セル要素リスト(セル座標.列 + 1)
                    右.左罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                End If
                ' Skipped on the last row, where there is no row below to index.
                If セル座標.行 <> プラ親父.工程要素くん.下行リスト.Count - 1 Then
                    Dim 下行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行 + 1)
                    Dim 下左 As セル要素クラス左右 = 下行要素.左セル要素リスト(セル座標.列)
                    下左.上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                End If
                If 左.背景 <> Drawing.Color.Empty Then 左.背景 = Drawing.Color.Empty
            Next
        ElseIf 選択セルリスト中.Count > 0 Then
            ' Min/max scan seeds: start indexes begin at the highest valid index and end indexes
            ' at 0, so the first coordinate tightens both. For cells (5,2) and (7,4) the scan
            ' gives rows 5..7 and columns 2..4.
            Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
            Dim 終端行index As Integer = 0
            Dim 始端列index As Integer = プラ親父.工程要素くん.中列リスト.Count - 1
            Dim 終端列index As Integer = 0
            For Each セル座標 As 行列番号クラス In 選択セルリスト中
                If 始端行index > セル座標.行 Then 始端行index = セル座標.行
                If 終端行index < セル座標.行 Then 終端行index = セル座標.行
                If 始端列index > セル座標.列 Then 始端列index = セル座標.列
                If 終端列index < セル座標.列 Then 終端列index = セル座標.列
            Next
            ' The whole bounding rectangle is cleared, including unselected cells inside it.
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    ' Middle cells are stored per date, so each column index is converted to its
                    ' 起算日 and every text and background entry of the row is compared against it.
                    Dim デート時 As 日時クラス = プラ親父.工程要素くん.中列リスト(列index).起算日
                    For Each 文字 As セル文字クラス In 行要素.中セル文字リスト
                        ' Only the format is reset on matching text entries; the entries
                        ' themselves stay in 中セル文字リスト.
                        If 文字.所属日.判定同一日(デート時.デートタイム) Then 文字.文字書式.書式のみ初期化()
                    Next
                    ' Matching background entries are blanked to Color.Empty rather than removed
                    ' from 中セル背景リスト.
                    For Each 背景 As セル背景クラス In 行要素.中セル背景リスト
                        If 背景.所属日.判定同一日(デート時.デートタイム) Then 背景.背景 = Drawing.Color.Empty
                    Next
                Next
            Next
        ElseIf 選択セルリスト右.Count > 0 Then
            ' Same edge handling as the left cells, applied to 右セル要素リスト and bounded by 右列リスト.
            For Each セル座標 As 行列番号クラス In 選択セルリスト右
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行)
                Dim 左 As セル要素クラス左右 = 行要素.右セル要素リスト(セル座標.列)
                左.上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                左.左罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                左.文字書式.書式のみ初期化() '色とイタリックアンダーラインと文字列
                If セル座標.列 <> プラ親父.工程要素くん.右列リスト.Count - 1 Then
                    Dim 右 As セル要素クラス左右 = 行要素.右セル要素リスト(セル座標.列 + 1)
                    右.左罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                End If
                If セル座標.行 <> プラ親父.工程要素くん.下行リスト.Count - 1 Then
                    Dim 下行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行 + 1)
                    Dim 下左 As セル要素クラス左右 = 下行要素.右セル要素リスト(セル座標.列)
                    下左.上罫線 = 宣言.種線アプリ選択.Xタテヨコ罫線
                End If
                If 左.背景 <> Drawing.Color.Empty Then 左.背景 = Drawing.Color.Empty
            Next
        Else
        End If
        コマンド画面更新()
        安藤ログ追加("「セルの書式をクリア」")
    End Sub


#Region "背景色/文字書式 共通クラス 全体・職人"
    ''' <summary>
    ''' Sets one background colour for all selected middle columns. The dialog is seeded with the
    ''' columns' shared ノンシリ背景 colour, or Color.Empty if the selected columns differ.
    ''' </summary>
    Public Sub セル背景CMS処理_列()
        Dim 背景色 As Color = Color.Empty
        選択列リスト.Sort()
        ' b初 marks that no colour has been taken yet. The first column whose colour differs from
        ' Empty seeds 背景色; any later difference resets it to Empty and stops. For colours Red,
        ' Red, Blue the result is Empty.
        Dim b初 As Boolean = True
        For Each 列 As Integer In 選択列リスト
            Dim 列要素 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(列)
            If 背景色 <> 列要素.ノンシリ背景 Then
                If b初 = False Then
                    背景色 = Drawing.Color.Empty
                    Exit For
                Else
                    b初 = False
                    背景色 = 列要素.ノンシリ背景
                End If
            End If
        Next
        ' Color.Empty returned here means no change: nothing is written, repainted or logged.
        Dim 公開色 As System.Drawing.Color = 標準.色取得(背景色)
        If 公開色 <> Drawing.Color.Empty Then
            '背景色の変更
            For Each 列 As Integer In 選択列リスト
                Dim 列要素 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(列)
                Dim 列座標デート As 日時クラス = 列要素.起算日
                Dim b既存背景色設定 As Boolean = False
                ' Column backgrounds are kept in 中列背景リスト keyed by date; the first entry with the
                ' same day is overwritten.
                For Each 背景 As セル列背景クラス In プラ親父.工程要素くん.中列背景リスト
                    If 列座標デート.判定同一日(背景.日時.デートタイム) Then
                        b既存背景色設定 = True
                        背景.背景 = 公開色
                        Exit For
                    End If
                Next
                ' When no entry has this column's date, a new one is appended, so each date gets
                ' at most one entry from this method.
                If b既存背景色設定 = False Then
                    '新規追加
                    Dim 新背景 As New セル列背景クラス
                    新背景.日時 = 列座標デート
                    新背景.背景 = 公開色
                    プラ親父.工程要素くん.中列背景リスト.Add(新背景)
                End If
            Next
            画面更新_全て()
            安藤ログ追加("「セルの背景変更」")
        End If
    End Sub

    ''' <summary>
    ''' Sets one background for every selected row, seeding the dialog with the rows' common 行要素.背景
    ''' colour using the same first-seed/Empty-on-mismatch scan as the column version.
    ''' </summary>
    Public Sub セル背景CMS処理_行()
        Dim 背景色 As Color = Color.Empty
        選択行リスト.Sort()
        Dim b初 As Boolean = True
        For Each 行 As Integer In 選択行リスト
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行)
            If 背景色 <> 行要素.背景 Then
                If b初 = False Then
                    背景色 = Drawing.Color.Empty
                    Exit For
                Else
                    b初 = False
                    背景色 = 行要素.背景
                End If
            End If
        Next
        Dim 公開色 As System.Drawing.Color = 標準.色取得(背景色)
        If 公開色 <> Drawing.Color.Empty Then
            For Each 行 As Integer In 選択行リスト
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行)
                行要素.背景 = 公開色
            Next
            画面更新_全て()
            安藤ログ追加("「セルの背景変更」")
        End If
    End Sub

    ''' <summary>
    ''' Sets the background of every middle cell in the selection's bounding rectangle. Unlike the
    ''' left and right versions, a cell's colour comes from a 中セル背景リスト entry dated to its column.
    ''' </summary>
    Public Sub セル背景CMS処理_中下()
        Dim 背景色 As Color = Color.Empty
        Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 終端行index As Integer = 0
        Dim 始端列index As Integer = プラ親父.工程要素くん.中列リスト.Count - 1
        Dim 終端列index As Integer = 0
        For Each セル座標 As 行列番号クラス In 選択セルリスト中
            If 始端行index > セル座標.行 Then 始端行index = セル座標.行
            If 終端行index < セル座標.行 Then 終端行index = セル座標.行
            If 始端列index > セル座標.列 Then 始端列index = セル座標.列
            If 終端列index < セル座標.列 Then 終端列index = セル座標.列
        Next
        ' Before a colour is seeded, a cell without a matching entry ends its row's scan early.
        ' Once seeded, a differing colour or a cell without an entry resets 背景色 to Color.Empty.
        Dim b初 As Boolean = True
        For 行index As Integer = 始端行index To 終端行index
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
            For 列index As Integer = 始端列index To 終端列index
                Dim デート時 As 日時クラス = プラ親父.工程要素くん.中列リスト(列index).起算日
                Dim b存在 As Boolean = False
                For Each 背景 As セル背景クラス In 行要素.中セル背景リスト
                    If 背景.所属日.判定同一日(デート時.デートタイム) Then
                        b存在 = True
                        If 背景色 <> 背景.背景 Then
                            If b初 = False Then
                                背景色 = Drawing.Color.Empty
                                Exit For
                            Else
                                b初 = False
                                背景色 = 背景.背景
                            End If
                        End If
                    End If
                Next
                ' The Exit For statements here leave only the column loop; the row loop goes on,
                ' but a colour reset to Empty stays Empty on later rows.
                If 背景色 = Drawing.Color.Empty Then
                    Exit For
                Else
                    If b存在 = False Then
                        背景色 = Drawing.Color.Empty
                        Exit For
                    End If
                End If
            Next
        Next
        Dim 公開色 As System.Drawing.Color = 標準.色取得(背景色)
        If 公開色 <> Drawing.Color.Empty Then
            '背景色変更
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    Dim デート時 As 日時クラス = プラ親父.工程要素くん.中列リスト(列index).起算日
                    行要素.中セル背景リスト.RemoveAll(Function(背景) 背景.所属日.判定同一日(デート時.デートタイム))
                    Dim 新背景 As セル背景クラス = New セル背景クラス(デート時, プラ親父)
                    新背景.背景 = 公開色
                    行要素.中セル背景リスト.Add(新背景)
                Next
            Next
            画面更新_中下のみ安藤セット("「セルの背景変更」")
        End If
    End Sub
    ''' <summary>
    ''' Sets the background of every left cell in the selection's bounding rectangle, reading and
    ''' writing セル要素クラス左右.背景 directly by column index.
    ''' </summary>
    Public Sub セル背景CMS処理_左下()
        Dim 背景色 As Color = Color.Empty
        Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 終端行index As Integer = 0
        Dim 始端列index As Integer = プラ親父.工程要素くん.左列リスト.Count - 1
        Dim 終端列index As Integer = 0
        For Each セル座標 As 行列番号クラス In 選択セルリスト左
            If 始端行index > セル座標.行 Then 始端行index = セル座標.行
            If 終端行index < セル座標.行 Then 終端行index = セル座標.行
            If 始端列index > セル座標.列 Then 始端列index = セル座標.列
            If 終端列index < セル座標.列 Then 終端列index = セル座標.列
        Next
        Dim b初 As Boolean = True
        For 行index As Integer = 始端行index To 終端行index
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
            For 列index As Integer = 始端列index To 終端列index
                Dim セル As セル要素クラス左右 = 行要素.左セル要素リスト(列index)
                If 背景色 <> セル.背景 Then
                    If b初 = False Then
                        背景色 = Drawing.Color.Empty
                        Exit For
                    Else
                        b初 = False
                        背景色 = セル.背景
                    End If
                End If
                ' A mismatch or an Empty first cell ends the row's scan. A later non-empty colour
                ' cannot reseed, because b初 is already False or the colour stays Empty.
                If 背景色 = Drawing.Color.Empty Then
                    Exit For
                End If
            Next
        Next
        Dim 公開色 As System.Drawing.Color = 標準.色取得(背景色)
        If 公開色 <> Drawing.Color.Empty Then
            '背景色変更
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    Dim セル As セル要素クラス左右 = 行要素.左セル要素リスト(列index)
                    セル.背景 = 公開色
                Next
            Next
            ' Only the lower-left pane is repainted, because only left cells changed.
            PB左下.画面更新左下()
            安藤ログ追加("「セルの背景変更」")
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the left version for 右セル要素リスト, bounded by 右列リスト and repainting only the
    ''' lower-right pane.
    ''' </summary>
    Public Sub セル背景CMS処理_右下()
        Dim 背景色 As Color = Color.Empty
        Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 終端行index As Integer = 0
        Dim 始端列index As Integer = プラ親父.工程要素くん.右列リスト.Count - 1
        Dim 終端列index As Integer = 0
        For Each セル座標 As 行列番号クラス In 選択セルリスト右
            If 始端行index > セル座標.行 Then 始端行index = セル座標.行
            If 終端行index < セル座標.行 Then 終端行index = セル座標.行
            If 始端列index > セル座標.列 Then 始端列index = セル座標.列
            If 終端列index < セル座標.列 Then 終端列index = セル座標.列
        Next
        Dim b初 As Boolean = True
        For 行index As Integer = 始端行index To 終端行index
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
            For 列index As Integer = 始端列index To 終端列index
                Dim セル As セル要素クラス左右 = 行要素.右セル要素リスト(列index)
                If 背景色 <> セル.背景 Then
                    If b初 = False Then
                        背景色 = Drawing.Color.Empty
                        Exit For
                    Else
                        b初 = False
                        背景色 = セル.背景
                    End If
                End If
                If 背景色 = Drawing.Color.Empty Then
                    Exit For
                End If
            Next
        Next
        Dim 公開色 As System.Drawing.Color = 標準.色取得(背景色)
        If 公開色 <> Drawing.Color.Empty Then
            '背景色変更
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    Dim セル As セル要素クラス左右 = 行要素.右セル要素リスト(列index)
                    セル.背景 = 公開色
                Next
            Next
            PB右下.画面更新右下()
            安藤ログ追加("「セルの背景変更」")
        End If
    End Sub

#End Region

#Region "背景色"
    ''' <summary>
    ''' Dispatches the background command. The middle cell selection takes priority here, unlike the
    ''' clear command, which checks columns first.
    ''' </summary>
    Public Sub 呼出コマンドセル背景色()
        If 選択セルリスト中.Count > 0 Then
            セル背景CMS処理_中下()
        ElseIf 選択列リスト.Count > 0 Then
            セル背景CMS処理_列()
        ElseIf 選択行リスト.Count > 0 Then
            セル背景CMS処理_行()
        ElseIf 選択セルリスト左.Count > 0 Then
            セル背景CMS処理_左下()
        ElseIf 選択セルリスト右.Count > 0 Then
            セル背景CMS処理_右下()
        Else
            MsgBox("セルが選択されていません")
            Exit Sub
        End If
    End Sub

    Private Sub ボタン背景_Click(sender As Object, e As EventArgs)
        呼出コマンドセル背景色()
    End Sub
#End Region

#Region "文字書式"
    Private Sub ボタン文字_Click(sender As Object, e As EventArgs)
        呼出コマンド文字情報()
    End Sub

    ''' <summary>
    ''' Dispatches the text-format command. Column and row selections are rejected with a message,
    ''' since only cells carry a text format.
    ''' </summary>
    Public Sub 呼出コマンド文字情報()
        画面更新_選択セルを描画()
        If 選択セルリスト中.Count > 0 Then
            セル文字情報CMS処理_中下()
        ElseIf 選択列リスト.Count > 0 Then
            MsgBox("列単位で文字書式は設定できません")
            Exit Sub
        ElseIf 選択行リスト.Count > 0 Then
            MsgBox("行単位で文字書式は設定できません")
            Exit Sub
        ElseIf 選択セルリスト左.Count > 0 Then
            セル文字情報CMS処理_左下()
        ElseIf 選択セルリスト右.Count > 0 Then
            セル文字情報CMS処理_右下()
        Else
            MsgBox("セルが選択されていません")
        End If
    End Sub

    ''' <summary>
    ''' Edits the text format of middle cells. The dialog is seeded with the single selected cell's
    ''' format, or with a fresh Iセル中 default when several cells are selected.
    ''' </summary>
    Public Sub セル文字情報CMS処理_中下()
        Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 終端行index As Integer = 0
        Dim 始端列index As Integer = プラ親父.工程要素くん.中列リスト.Count - 1
        Dim 終端列index As Integer = 0
        For Each セル座標 As 行列番号クラス In 選択セルリスト中
            If 始端行index > セル座標.行 Then 始端行index = セル座標.行
            If 終端行index < セル座標.行 Then 終端行index = セル座標.行
            If 始端列index > セル座標.列 Then 始端列index = セル座標.列
            If 終端列index < セル座標.列 Then 終端列index = セル座標.列
        Next
        Dim 基礎文字情報 As テキスト情報クラス = New テキスト情報クラス(宣言.種フォント分類用.Iセル中)
        If 選択セルリスト中.Count = 1 Then
            Dim セル座標 As 行列番号クラス = 選択セルリスト中(0)
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行)
            Dim 文字色々 As セル文字クラス = 行要素.指定中セル要素(セル座標.列, プラ親父) ' あってる16-10-6
            ' Leaves before the dialog opens when 指定中セル要素 returns nothing for the single selected
            ' cell.
            If IsNothing(文字色々) Then Exit Sub '念のためエラー処理
            基礎文字情報 = 文字色々.文字書式
        Else
            基礎文字情報 = New テキスト情報クラス(宣言.種フォント分類用.Iセル中)
        End If
        Dim フォ As New ダイアログプロパティ_テキスト情報(プラ親父, 基礎文字情報)
        フォ.ShowDialog()
        If フォ.変更しました Then
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    Dim デート時 As 日時クラス = プラ親父.工程要素くん.中列リスト(列index).起算日
                    ' The new format is copied only into text entries that already exist for the
                    ' cell's date; cells without an entry in 中セル文字リスト get none.
                    For Each 文字セル要素 As セル文字クラス In 行要素.中セル文字リスト
                        If 文字セル要素.所属日.判定同一日(デート時.デートタイム) Then
                            文字セル要素.文字書式.引情報を私にセット_セル(フォ.中間テキスト情報)
                        End If
                    Next
                Next
            Next
            画面更新_中下のみ安藤セット("「セルの文字書式を編集」")
        End If

        ' Checked separately from 変更しました, so the whole-font command can run even when no cell
        ' format was applied.
        If フォ.全体フォント変更する Then
            呼出コマンド_全体フォント()
        End If
    End Sub

    ''' <summary>
    ''' Edits the text format of left cells in the bounding rectangle. The dialog is seeded with the
    ''' single cell's own 文字書式, or a Dセル左 default for several cells.
    ''' </summary>
    Public Sub セル文字情報CMS処理_左下()
        Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 終端行index As Integer = 0
        Dim 始端列index As Integer = プラ親父.工程要素くん.左列リスト.Count - 1
        Dim 終端列index As Integer = 0
        For Each セル座標 As 行列番号クラス In 選択セルリスト左
            If 始端行index > セル座標.行 Then 始端行index = セル座標.行
            If 終端行index < セル座標.行 Then 終端行index = セル座標.行
            If 始端列index > セル座標.列 Then 始端列index = セル座標.列
            If 終端列index < セル座標.列 Then 終端列index = セル座標.列
        Next

        Dim 基礎文字情報 As テキスト情報クラス
        If 選択セルリスト左.Count = 1 Then
            Dim セル座標 As 行列番号クラス = 選択セルリスト左(0)
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行)
            Dim 左セル要素 As セル要素クラス左右 = 行要素.左セル要素リスト(セル座標.列)
            基礎文字情報 = 左セル要素.文字書式
        Else
            基礎文字情報 = New テキスト情報クラス(宣言.種フォント分類用.Dセル左)
        End If
        Dim フォ As New ダイアログプロパティ_テキスト情報(プラ親父, 基礎文字情報)
        フォ.ShowDialog()
        If フォ.変更しました Then
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    Dim 左セル要素 As セル要素クラス左右 = 行要素.左セル要素リスト(列index)
                    左セル要素.文字書式.引情報を私にセット_セル(フォ.中間テキスト情報)
                Next
            Next
            PB左下.画面更新左下()
            安藤ログ追加("「セルの文字書式を編集」")
        End If
        If フォ.全体フォント変更する Then
            呼出コマンド_全体フォント()
        End If
    End Sub

    ''' <summary>
    ''' Right-pane counterpart of the left version, using Eセル右 defaults and 右セル要素リスト.
    ''' </summary>
    Public Sub セル文字情報CMS処理_右下()
        Dim 始端行index As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 終端行index As Integer = 0
        Dim 始端列index As Integer = プラ親父.工程要素くん.右列リスト.Count - 1
        Dim 終端列index As Integer = 0
        For Each セル座標 As 行列番号クラス In 選択セルリスト右
            If 始端行index > セル座標.行 Then 始端行index = セル座標.行
            If 終端行index < セル座標.行 Then 終端行index = セル座標.行
            If 始端列index > セル座標.列 Then 始端列index = セル座標.列
            If 終端列index < セル座標.列 Then 終端列index = セル座標.列
        Next
        Dim 基礎文字情報 As テキスト情報クラス = New テキスト情報クラス(宣言.種フォント分類用.Eセル右)
        If 選択セルリスト右.Count = 1 Then
            Dim セル座標 As 行列番号クラス = 選択セルリスト右(0)
            Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル座標.行)
            Dim 右セル要素 As セル要素クラス左右 = 行要素.右セル要素リスト(セル座標.列)
            基礎文字情報 = 右セル要素.文字書式
        Else
            基礎文字情報 = New テキスト情報クラス(宣言.種フォント分類用.Eセル右)
        End If
        Dim フォ As New ダイアログプロパティ_テキスト情報(プラ親父, 基礎文字情報)
        フォ.ShowDialog()
        If フォ.変更しました Then
            For 行index As Integer = 始端行index To 終端行index
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行index)
                For 列index As Integer = 始端列index To 終端列index
                    Dim 右セル要素 As セル要素クラス左右 = 行要素.右セル要素リスト(列index)
                    右セル要素.文字書式.引情報を私にセット_セル(フォ.中間テキスト情報)
                Next
            Next
            PB右下.画面更新右下()
            安藤ログ追加("「セルの文字書式を編集」")
        End If
        If フォ.全体フォント変更する Then
            呼出コマンド_全体フォント()
        End If
    End Sub
#End Region

    Private Sub 行レイヤー0_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット行(0)
    End Sub

    Private Sub 行レイヤー1_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット行(1)
    End Sub

    Private Sub 行レイヤー2_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット行(2)
    End Sub

    Private Sub 行レイヤー3_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット行(3)
    End Sub

    Private Sub 行レイヤー4_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット行(4)
    End Sub

    ''' <summary>
    ''' Gives every selected row the layer 数値; the five menu handlers above pass 0 to 4. Without a
    ''' row selection nothing is repainted or logged.
    ''' </summary>
    Public Sub コマンドレイヤーセット行(ByVal 数値 As Integer)
        If 選択行リスト.Count < 1 Then Exit Sub
        For Each 行 As Integer In 選択行リスト
            プラ親父.工程要素くん.下行リスト(行).行レイヤー = 数値
        Next
        画面更新_全て()
        安藤ログ追加("「行にレイヤーを設定」")
    End Sub

    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット図形(0)
    End Sub

    Private Sub ToolStripMenuItem27_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット図形(1)
    End Sub

    Private Sub ToolStripMenuItem28_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット図形(2)
    End Sub

    Private Sub ToolStripMenuItem29_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット図形(3)
    End Sub

    Private Sub ToolStripMenuItem30_Click(sender As Object, e As EventArgs)
        コマンドレイヤーセット図形(4)
    End Sub

    ''' <summary>
    ''' Gives every selected shape in the lower-middle pane the layer 数値, looking each id up with
    ''' 指定布袋.
    ''' </summary>
    Public Sub コマンドレイヤーセット図形(ByVal 数値 As Integer)
        If PB中下.選択布袋idリスト.Count < 1 Then Exit Sub
        For Each I As Integer In PB中下.選択布袋idリスト
            Dim 布 As 布袋クラス = プラ親父.工程要素くん.指定布袋(I)
            布.図形レイヤー = 数値
        Next
        画面更新_全て()
        安藤ログ追加("「図形のレイヤーを設定」")
    End Sub

    ''' <summary>
    ''' Requires exactly one selected shape; the loop then runs once for that single id, and the
    ''' Exit For ends it.
    ''' </summary>
    Public Sub コマンド書式ゲットして編集開始()
        If PB中下.選択布袋idリスト.Count <> 1 Then
            MsgBox("図形をひとつだけ選択してから、実行してください")
            Exit Sub
        End If
        For Each I As Integer In PB中下.選択布袋idリスト
            Dim 布 As 布袋クラス = プラ親父.工程要素くん.指定布袋(I)
            コマンド指定布袋を再描画する(布)
            Exit For
        Next
    End Sub

    ''' <summary>
    ''' Same single-shape rule as the edit command, but this enters format-copy mode with the chosen
    ''' shape as the source.
    ''' </summary>
    Public Sub コマンド書式ゲットしてプロパティコピー開始()
        If PB中下.選択布袋idリスト.Count <> 1 Then
            MsgBox("コピーしたい図形をひとつだけ選択してから、実行してください")
            Exit Sub
        End If
        For Each I As Integer In PB中下.選択布袋idリスト
            Dim 布 As 布袋クラス = プラ親父.工程要素くん.指定布袋(I)
            編集モード指定セット_これはライト(宣言.種モード編集モード.K書式コピー)
            ' The K書式コピー mode is set before the pane is switched into paste mode.
            PB中下.PB中下を布袋書式貼付中にする(布)
            '単独だと先手必勝がリセットされる
            Exit For
        Next
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        コマンド図形削除()
    End Sub

    ''' <summary>
    ''' Picks the edit mode that fits an existing shape's 中分類. Values not listed leave 共有メモリ.編集モード
    ''' unchanged. The cancel and button refresh run in every case.
    ''' </summary>
    Public Sub 編集モード指定セット既存布袋から(ByVal 引布袋 As 布袋クラス)
        Dim 布中 As 宣言.布種_中分類 = 宣言.取得中分類(引布袋.布種類)
        Select Case 引布袋.中分類
            Case 宣言.布種_中分類.ネット
                共有メモリ.編集モード = 宣言.種モード編集モード.D工程線モード
            Case 宣言.布種_中分類.バー
                共有メモリ.編集モード = 宣言.種モード編集モード.Fバーモード
            Case 宣言.布種_中分類.点線
                共有メモリ.編集モード = 宣言.種モード編集モード.E点線モード
            Case 宣言.布種_中分類.図形
                共有メモリ.現在挿入中図形 = 引布袋.布種類
                ' The single-click kinds (text boxes, milestone, stamp) switch to insert mode, as
                ' when they are inserted. Every other shape type uses the rectangle-shape mode.
                Select Case 引布袋.布種類
                    Case 宣言.布種.図12自動縮小ヨコ, 宣言.布種.図13自動縮小タテ, 宣言.布種.図14マイル, 宣言.布種.図15記号
                        共有メモリ.編集モード = 宣言.種モード編集モード.I図形挿入中
                    Case Else
                        '長方、平行、独楽
                        共有メモリ.編集モード = 宣言.種モード編集モード.Jレクト図形モード
                End Select
        End Select
        コマンドキャンセル_モードまま_ペンまま()                                                    'キャンセルコマンドは機能エッセンスの要約
        画面更新_ボタン更新()
    End Sub


    ''' <summary>
    ''' Handles the Fバー mode button: a full reset first, then the mode is switched to Fバーモード.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles BtnモードFバー.Click
        コマンド_完全リセット()
        コマンド_ボタンからモード更新(宣言.種モード編集モード.Fバーモード)                         'binput:色だけ変更してほぼ該当
    End Sub

End Class
