' Copies rectangular blocks of cells from the left, right or middle grid into the clipboard lists
' in 共有メモリ and pastes them back at one selected cell. It also fills the middle grid with running
' numbers, sets row attributes and height multipliers, starts shape-insertion modes and changes
' line types and colours of shapes selected in PB中下. Each copy routine resets both clipboard lists
' and then fills only one of them. Left and right copies fill the list of deep-copied cell
' objects, and a middle copy fills the list of strings. The paste routines choose their path by
' which list is non-empty. Every edit ends with a refresh, a log entry through 安藤ログ追加 or
' 画面更新_中下のみ安藤セット, and a redraw of the selection.
Option Explicit On
Imports Newtonsoft.Json '（Newtonsoft.Json.dllの参照設定が必要）
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Net.Http
Imports System.Management

Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the bounding rectangle of the left-grid selection, row by row, into クリップボードセルリスト.
    ''' Unselected cells inside that rectangle are copied too. Each cell is deep-copied, so later
    ''' edits to the grid don't change the clipboard. The string list is emptied so that paste takes
    ''' the cell-object path.
    ''' </summary>
    Sub コマンドセルコピー左下()
        共有メモリ.クリップボードセル文字列 = New List(Of List(Of String))
        共有メモリ.クリップボードセルリスト = New List(Of List(Of セル要素クラス左右))
        ' The minimum starts at the largest index and the maximum at 0, so the first selected cell
        ' narrows both. For example, cells (3,1) and (5,2) give rows 3..5 and columns 1..2, a 3×2
        ' block. With no selection, 最上 stays above 最下 and the loops below don't run, which leaves
        ' the clipboard empty.
        Dim 最上 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 最下 As Integer = 0
        Dim 最左 As Integer = プラ親父.工程要素くん.左列リスト.Count - 1
        Dim 最右 As Integer = 0
        Dim 番号 As 行列番号クラス

        For Each 番号 In 選択セルリスト左
            If 最上 > 番号.行 Then 最上 = 番号.行
            If 最下 < 番号.行 Then 最下 = 番号.行
            If 最左 > 番号.列 Then 最左 = 番号.列
            If 最右 < 番号.列 Then 最右 = 番号.列
        Next

        For i = 最上 To 最下
            Dim セルリスト As New List(Of セル要素クラス左右)
            ' All three grids share the rows of 下行リスト. Only the per-row cell list and the column
            ' list differ between them.
            Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(i)
            For j = 最左 To 最右
                セルリスト.Add(深コピ(該当行.左セル要素リスト(j)))
            Next
            共有メモリ.クリップボードセルリスト.Add(セルリスト)
        Next

        画面更新_コマンド文字更新("セルをコピーしました")

    End Sub

    ''' <summary>
    ''' Same as the left copy, but it uses the right grid's columns, selection and 右セル要素リスト.
    ''' </summary>
    Sub コマンドセルコピー右下()
        共有メモリ.クリップボードセル文字列 = New List(Of List(Of String))
        共有メモリ.クリップボードセルリスト = New List(Of List(Of セル要素クラス左右))
        Dim 最上 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 最下 As Integer = 0
        Dim 最左 As Integer = プラ親父.工程要素くん.右列リスト.Count - 1
        Dim 最右 As Integer = 0
        Dim 番号 As 行列番号クラス

        For Each 番号 In 選択セルリスト右
            If 最上 > 番号.行 Then 最上 = 番号.行
            If 最下 < 番号.行 Then 最下 = 番号.行
            If 最左 > 番号.列 Then 最左 = 番号.列
            If 最右 < 番号.列 Then 最右 = 番号.列
        Next

        For i = 最上 To 最下
            Dim セルリスト As New List(Of セル要素クラス左右)
            Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(i)
            For j = 最左 To 最右
                セルリスト.Add(深コピ(該当行.右セル要素リスト(j)))
            Next
            共有メモリ.クリップボードセルリスト.Add(セルリスト)
        Next

        画面更新_コマンド文字更新("セルをコピーしました")

    End Sub

    ''' <summary>
    ''' Copies only text from the middle grid into クリップボードセル文字列, one string per column of the
    ''' bounding rectangle. The cell-object list is left empty.
    ''' </summary>
    Sub コマンドセルコピー中下()
        共有メモリ.クリップボードセル文字列 = New List(Of List(Of String))
        共有メモリ.クリップボードセルリスト = New List(Of List(Of セル要素クラス左右))

        Dim 最上 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 最下 As Integer = 0
        Dim 最左 As Integer = プラ親父.工程要素くん.中列リスト.Count - 1
        Dim 最右 As Integer = 0
        Dim 番号 As 行列番号クラス

        For Each 番号 In 選択セルリスト中
            If 最上 > 番号.行 Then 最上 = 番号.行
            If 最下 < 番号.行 Then 最下 = 番号.行
            If 最左 > 番号.列 Then 最左 = 番号.列
            If 最右 < 番号.列 Then 最右 = 番号.列
        Next

        For i = 最上 To 最下
            Dim セル文字列 As New List(Of String)
            Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(i)

            For j = 最左 To 最右
                ' The middle row stores dated text objects, not one object per column. Each
                ' column's 起算日 is matched against every text object's 所属日 by day, and the last
                ' match wins. A column with no text yields "", so the block keeps its rectangular
                ' shape.
                Dim 日付 As 日時クラス = プラ親父.工程要素くん.中列リスト(j).起算日
                Dim セル文字 As String = ""
                For Each x In 該当行.中セル文字リスト

                    If x.所属日.判定同一日(日付.デートタイム) Then
                        セル文字 = x.文字書式.文字列
                    End If

                Next
                セル文字列.Add(セル文字)
            Next
            共有メモリ.クリップボードセル文字列.Add(セル文字列)
        Next

        Console.WriteLine("共有メモリ.クリップボードセル文字列.Count■" & 共有メモリ.クリップボードセル文字列.Count)

        画面更新_コマンド文字更新("セルをコピーしました")

    End Sub

    ''' <summary>
    ''' Paste needs something on the clipboard and no whole-row or whole-column selection. The grids
    ''' are checked in the order left, middle, right, and the first one with exactly one selected
    ''' cell receives the paste. Any other selection is refused.
    ''' </summary>
    Sub コマンドセル貼付()

        If 共有メモリ.クリップボードセル文字列.Count = 0 And 共有メモリ.クリップボードセルリスト.Count = 0 Then Exit Sub

        If 選択列リスト.Count > 0 Then
            MsgBox("貼り付けできません")
            Exit Sub
        End If

        If 選択行リスト.Count > 0 Then
            MsgBox("貼り付けできません")
            Exit Sub
        End If

        If 選択セルリスト左.Count = 1 Then
            コマンドセル貼り付け_左下()
            Exit Sub
        End If

        If 選択セルリスト中.Count = 1 Then
            コマンドセル貼り付け_中下()
            Exit Sub
        End If

        If 選択セルリスト右.Count = 1 Then
            コマンドセル貼り付け_右下()
            Exit Sub
        End If

        MsgBox("複数セルを貼付できません")

    End Sub

    ''' <summary>
    ''' Pastes the clipboard block with its top-left corner at the selected left cell, filling rows
    ''' downward and columns rightward. The row count comes from the cell-object list, or from the
    ''' string list if the object list is empty.
    ''' </summary>
    Sub コマンドセル貼り付け_左下()

        Dim 番号 As 行列番号クラス = 選択セルリスト左(0)
        Dim 確定行 As Integer = 番号.行
        Dim 確定列 As Integer = 番号.列

        Dim 貼付行数 As Integer = 共有メモリ.クリップボードセルリスト.Count
        If 貼付行数 = 0 Then 貼付行数 = 共有メモリ.クリップボードセル文字列.Count

        For i = 0 To 貼付行数 - 1
            Dim 該当行 As Integer = 確定行 + i
            ' Rows that would fall below the last row are skipped, so a block pasted near the
            ' bottom is clipped instead of failing.
            If 該当行 > プラ親父.工程要素くん.下行リスト.Count - 1 Then Continue For
            Dim 該当行くん As 行要素クラス = プラ親父.工程要素くん.下行リスト(該当行)
            Dim 周りセルリスト As List(Of セル要素クラス左右) = 該当行くん.左セル要素リスト
            ' Cell objects take precedence. When only strings were copied (from the middle grid),
            ' just the text of existing cells is overwritten and their other properties are kept.
            If 共有メモリ.クリップボードセルリスト.Count > 0 Then
                Dim コピペ対象セルの一覧 As List(Of セル要素クラス左右) = 共有メモリ.クリップボードセルリスト(i)
                '左手枠のみのコピペ開始
                For h = 0 To コピペ対象セルの一覧.Count - 1
                    Dim 該当列 As Integer = 確定列 + h
                    ' Columns past index 4 are dropped. For example, with the anchor in column 3
                    ' and a block 3 wide, columns 3 and 4 are written and the third value is lost.
                    If 該当列 > 4 Then Continue For
                    周りセルリスト(該当列) = 深コピ(コピペ対象セルの一覧(h))

                Next
            ElseIf 共有メモリ.クリップボードセル文字列.Count > 0 Then
                Dim 文字列リスト As List(Of String) = 共有メモリ.クリップボードセル文字列(i)
                '左手枠のみのコピペ開始
                For j = 0 To 文字列リスト.Count - 1
                    Dim 該当列 As Integer = 確定列 + j
                    If 該当列 > 4 Then Continue For
                    周りセルリスト(該当列).文字書式.文字列 = 文字列リスト(j)
                Next
            End If

        Next

        PB左下.画面更新左下()
        安藤ログ追加("「左枠セルの貼り付け」")

        画面更新_選択セルを描画()

    End Sub

    ''' <summary>
    ''' Mirror of the left paste for the right grid. It uses the same clipping of rows and of
    ''' columns past index 4.
    ''' </summary>
    Sub コマンドセル貼り付け_右下()

        Dim 番号 As 行列番号クラス = 選択セルリスト右(0)
        Dim 確定行 As Integer = 番号.行
        Dim 確定列 As Integer = 番号.列

        Dim 貼付行数 As Integer = 共有メモリ.クリップボードセルリスト.Count
        If 貼付行数 = 0 Then 貼付行数 = 共有メモリ.クリップボードセル文字列.Count

        For i = 0 To 貼付行数 - 1
            Dim 該当行 As Integer = 確定行 + i
            If 該当行 > プラ親父.工程要素くん.下行リスト.Count - 1 Then Continue For
            Dim 該当行くん As 行要素クラス = プラ親父.工程要素くん.下行リスト(該当行)
            Dim 周りセルリスト As List(Of セル要素クラス左右) = 該当行くん.右セル要素リスト
            If 共有メモリ.クリップボードセルリスト.Count > 0 Then
                Dim コピペ対象セルの一覧 As List(Of セル要素クラス左右) = 共有メモリ.クリップボードセルリスト(i)
                '右手枠のみのコピペ開始
                For h = 0 To コピペ対象セルの一覧.Count - 1
                    Dim 該当列 As Integer = 確定列 + h
                    If 該当列 > 4 Then Continue For
                    周りセルリスト(該当列) = 深コピ(コピペ対象セルの一覧(h))

                Next
            ElseIf 共有メモリ.クリップボードセル文字列.Count > 0 Then
                Dim 文字列リスト As List(Of String) = 共有メモリ.クリップボードセル文字列(i)
                '右手枠のみのコピペ開始
                For j = 0 To 文字列リスト.Count - 1
                    Dim 該当列 As Integer = 確定列 + j
                    If 該当列 > 4 Then Continue For
                    周りセルリスト(該当列).文字書式.文字列 = 文字列リスト(j)
                Next
            End If

        Next

        PB右下.画面更新右下()
        安藤ログ追加("「右枠セルの貼り付け」")

        画面更新_選択セルを描画()

    End Sub

    ''' <summary>
    ''' Pastes a single string into the selected middle cell. The check on Count counts rows, so a
    ''' one-row block with several columns is accepted, but only its first string is used.
    ''' </summary>
    Sub コマンドセル貼り付け_中下()
        Console.WriteLine("コマンドセル貼り付け_中下■")
        If 選択セルリスト中.Count < 1 Then
            Exit Sub
        End If
        If 共有メモリ.クリップボードセル文字列.Count < 1 Then
            Exit Sub
        End If
        Dim 番号 As 行列番号クラス = 選択セルリスト中(0)
        Dim 確定行 As Integer = 番号.行
        Dim 確定列 As Integer = 番号.列


        If 共有メモリ.クリップボードセル文字列.Count > 1 Then
            MsgBox("複数文字列を貼付できません")
            Exit Sub
        End If

        If 共有メモリ.クリップボードセル文字列.Count = 0 Then
            MsgBox("文字列がありません")
            Exit Sub
        End If

        Dim 文字列 As String = 共有メモリ.クリップボードセル文字列(0)(0)
        Console.WriteLine("文字列■" & 文字列)

        Dim 該当行くん As 行要素クラス = プラ親父.工程要素くん.下行リスト(確定行)
        Dim 文字くん As List(Of セル文字クラス) = 該当行くん.中セル文字リスト

        '最初に同一列の文字を削除する

        For i = 文字くん.Count - 1 To 0 Step -1
            Dim 文字くん2 As セル文字クラス = 文字くん(i)
            If 文字くん2(プラ親父) = 確定列 Then
                文字くん.RemoveAt(i)
            End If
        Next

        ' The new text is dated with the column's date from 指定日時取得. That date is what the copy
        ' routine later matches by day. An empty copied cell pastes an empty string.
        Dim 指定日時くん As 日時クラス = プラ親父.指定日時取得(確定列)
        Dim 貼り付けた文字くん As New セル文字クラス(指定日時くん, プラ親父)
        貼り付けた文字くん.文字書式.文字列 = 文字列
        文字くん.Add(貼り付けた文字くん)


        画面更新_中下のみ安藤セット("「工程表セルの貼り付け」")

        画面更新_選択セルを描画()

    End Sub

    ''' <summary>
    ''' Writes consecutive numbers into the middle-grid bounding rectangle, row by row and left to
    ''' right. The counter carries across rows. For example, a start of 1 over two rows of three
    ''' columns gives 1,2,3 and then 4,5,6. Both clipboards are cleared first.
    ''' </summary>
    Sub コマンド連続数値挿入()

        共有メモリ.クリップボードセル文字列 = New List(Of List(Of String))
        共有メモリ.クリップボードセルリスト = New List(Of List(Of セル要素クラス左右))

        '中のみにする
        Dim 最上 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim 最下 As Integer = 0
        Dim 最左 As Integer = プラ親父.工程要素くん.中列リスト.Count - 1
        Dim 最右 As Integer = 0
        Dim 番号 As 行列番号クラス

        For Each 番号 In 選択セルリスト中
            If 最上 > 番号.行 Then 最上 = 番号.行
            If 最下 < 番号.行 Then 最下 = 番号.行
            If 最左 > 番号.列 Then 最左 = 番号.列
            If 最右 < 番号.列 Then 最右 = 番号.列
        Next

        '開始番号入力

        Dim 開始番号 As Integer = 1
        Dim 最小値 As String = 0
        Dim 最大値 As String = 1000
        ' StrConv with 8 converts full-width digits to half-width before the numeric check. A
        ' cancelled or non-numeric entry ends with a message, and nothing is changed.
        Dim 入力数値 As String = InputBox("初期値を入力してください" & vbNewLine &
                                          "最小値　" & 最小値 & vbNewLine &
                                          "最大値" & 最大値, "初期値の設定", "1")
        入力数値 = StrConv(入力数値, 8)

        Dim 数値入力判定 As Boolean = 判定数値かどうか(入力数値)

        If 判定数値かどうか(入力数値) Then
            ' The value is range-checked as a Single and then assigned to the Integer 開始番号. Under
            ' VB's implicit conversion this rounds to the nearest even integer, so 2.5 becomes 2.
            Dim 入れ数値 As Single = 入力数値
            If 判定_数値は範囲内です(最小値, 最大値, 入れ数値, True) Then
                開始番号 = 入れ数値
            Else
                MsgBox("数値が範囲を超えています")
                Exit Sub
            End If
        Else
            MsgBox("数値が入力されませんでした")
            Exit Sub
        End If

        '実日入力判定

        Dim 実日 As Boolean '実日か暦日か
        Dim ダイアログ返值 As MsgBoxResult = MsgBox("実働日数で入力しますか？", MsgBoxStyle.YesNo)
        If ダイアログ返值 = MsgBoxResult.Yes Then
            実日 = True
        Else
            実日 = False
        End If

        '開始番号を振る

        For i = 最上 To 最下
            Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(i)
            Dim 文字くんリスト As List(Of セル文字クラス) = 該当行.中セル文字リスト
            For j = 最左 To 最右
                Dim 中列要素 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(j)
                Dim 計測日 As 日時クラス = 中列要素.起算日

                '同一列のセルは削除

                For k = 文字くんリスト.Count - 1 To 0 Step -1
                    Dim 文字くん As セル文字クラス = 文字くんリスト(k)
                    ' Old text in the column is removed even when the column is then skipped as a
                    ' holiday. A holiday column in working-day mode therefore ends up blank.
                    If 文字くん(プラ親父) = j Then
                        文字くんリスト.RemoveAt(k)
                    End If
                Next

                '新しいセル文字くんの投入

                If 実日 Then
                    ' In working-day mode, holidays get no number and don't advance the counter.
                    ' For example, a start of 1 over Mon, holiday, Tue gives 1, blank, 2. In
                    ' calendar mode every column is numbered.
                    If プラ親父.判定指定デートは休日です(計測日.デートタイム) Then
                        Continue For '実日で休日はスキップ
                    Else

                        Dim 出したセル文字くん As New セル文字クラス(計測日, プラ親父)
                        出したセル文字くん.文字書式.文字列 = 開始番号.ToString
                        文字くんリスト.Add(出したセル文字くん)
                        開始番号 += 1
                    End If

                Else
                    Dim 出したセル文字くん As New セル文字クラス(計測日, プラ親父)
                    出したセル文字くん.文字書式.文字列 = 開始番号.ToString
                    文字くんリスト.Add(出したセル文字くん)
                    開始番号 += 1
                End If

            Next
        Next
        画面更新_中下のみ安藤セット("「連続数値の挿入」")
        画面更新_選択セルを描画()

    End Sub

    Private Sub ToolStripMenuItem31_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem31.Click
        コマンドセル文字削除()
    End Sub

    Private Sub 行数ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox("行数の変更は右クリックメニューから" & vbNewLine &
               "行の挿入又は行の削除を行ってください")
    End Sub

    Private Sub 用紙全体の行高さToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox("行の高さは用紙サイズと全体の行数から自動的に決まります" & vbNewLine &
               "用紙設定の変更又は行数を変更してください")
        MsgBox("行数の変更は右クリックメニューから" & vbNewLine &
               "行の挿入又は行の削除を行ってください")
    End Sub

    Private Sub 通常行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性a通常行.Click
        コマンドセット行属性(行属性.A通常行)
    End Sub

    Private Sub たて文字行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性Jたて文字行.Click
        コマンドセット行属性(行属性.J文字タテ)
    End Sub

    ''' <summary>
    ''' Sets the given attribute on every selected row. Choosing vertical text optionally first asks
    ''' for a height multiplier from 1 to 30. A non-numeric or out-of-range multiplier cancels the
    ''' whole change, attribute included. Answering No keeps the current heights.
    ''' </summary>
    Sub コマンドセット行属性(ByVal 引属性 As 行属性)

        If 選択行リスト.Count > 0 Then
        Else
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        Select Case 引属性

            Case Is = 行属性.J文字タテ

                Dim ダイアログ返値 As MsgBoxResult =
                        MsgBox("行の高さ（倍率）を変更しますか？", MsgBoxStyle.YesNo)

                If ダイアログ返値 = MsgBoxResult.Yes Then

                    Dim 最小値 As String = 1
                    Dim 最大値 As String = 30

                    Dim 入力数値 As String = InputBox("行倍率を入力してください" & vbNewLine &
                                          "最小値　" & 最小値 & vbNewLine &
                                          "最大値" & 最大値, "行高さ（倍率）変更", "1")

                    入力数値 = StrConv(入力数値, 8)

                    Dim 数値入力判定 As Boolean = 判定数値かどうか(入力数値)

                    Dim 入れ数値 As Single
                    Dim 倍率 As Single

                    If 判定数値かどうか(入力数値) Then
                        入れ数値 = 入力数値
                        If 判定_数値は範囲内です(最小値, 最大値, 入れ数値, False) Then
                            倍率 = 入れ数値
                            For Each 番号 As Integer In 選択行リスト
                                Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(番号)
                                該当行.行高倍率 = 倍率
                            Next
                        Else
                            MsgBox("数値が範囲を超えています")
                            Exit Sub
                        End If
                    Else
                        MsgBox("数値が入力されませんでした")
                        Exit Sub
                    End If

                End If

            Case Else

        End Select

        ' This runs for every attribute once the vertical-text branch has not exited. A full
        ' refresh follows because attributes can change how whole rows are drawn.
        For Each 番号 As Integer In 選択行リスト
            Dim 該当弦 As 行要素クラス = プラ親父.工程要素くん.下行リスト(番号)
            該当弦.パブ行属性 = 引属性
        Next

        画面更新_全て()
        安藤ログ追加("「行属性変更」")
        画面更新_選択セルを描画()

    End Sub

    Private Sub 暦年ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性B暦年.Click
        コマンドセット行属性(行属性.B暦年)
    End Sub

    Private Sub 暦月ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性C暦月.Click
        コマンドセット行属性(行属性.C暦月)
    End Sub

    Private Sub 暦日ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性D暦日.Click
        コマンドセット行属性(行属性.D暦日)
    End Sub

    Private Sub 曜日ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性E曜日.Click
        コマンドセット行属性(行属性.E曜日)
    End Sub

    ''' <summary>
    ''' Prompts for a height multiplier between 0.2 and 20 and applies it to all selected rows. The
    ''' prompt is pre-filled with the single selected row's current multiplier, or with 1 when
    ''' several rows are selected. Both the default and the entry go through 丸め_偶数丸め to one digit
    ''' before use.
    ''' </summary>
    Sub コマンド行高さ設定()

        If 選択行リスト.Count > 0 Then
        Else
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        Dim 基本比率 As Single

        If 選択行リスト.Count = 1 Then
            Dim 行番号 As Integer = 選択行リスト(0)
            Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行番号)
            基本比率 = 該当行.行高倍率
        Else
            基本比率 = 1
        End If

        Dim 最小値 As String = 0.2
        Dim 最大値 As String = 20

        Dim 行高さ倍率 As String = InputBox("行高さ(倍率）を入力してください" & vbNewLine &
                                          "最小値　" & 最小値 & vbNewLine &
                                          "最大値" & 最大値, "行高さの変更", 丸め_偶数丸め(基本比率, 1))

        行高さ倍率 = StrConv(行高さ倍率, 8)

        Dim 数値入力判定 As Boolean = 判定数値かどうか(行高さ倍率)
        If 判定数値かどうか(行高さ倍率) Then
            ' The value is rounded before the range check, so the value checked is the same one
            ' stored.
            Dim 入れ数値 As Single = 丸め_偶数丸め(CType(行高さ倍率, Single), 1)
            If 判定_数値は範囲内です(最小値, 最大値, 入れ数値, True) Then
                Dim 最終率 As Single = CType(入れ数値, Single)
                For Each 番号 As Integer In 選択行リスト
                    Dim 該当行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(番号)
                    該当行.行高倍率 = 最終率
                Next
                画面更新_全て()
                安藤ログ追加("「行の高さ変更」")
                画面更新_選択セルを描画()
            Else
                MsgBox("数値が範囲を超えています")
                Exit Sub
            End If
        Else
            MsgBox("数値が入力されませんでした")
            Exit Sub
        End If

    End Sub

    Private Sub ToolStripMenuItem32_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem32.Click
        コマンド図形挿入よこてきすとぼっくす()
    End Sub

    Private Sub テキストボックスToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles テキストボックスToolStripMenuItem.Click
        コマンド図形挿入たててきすとぼっくす()
    End Sub

    ''' <summary>
    ''' Switches to range mode first, then enters polygon-drawing mode for the given shape kind.
    ''' </summary>
    Private Sub コマンド多角形挿入モード開始(ByVal 引布 As 布種)
        コマンド_ボタンからモード更新(種モード編集モード.C範囲モード)
        編集モード指定セット図形(種モード編集モード.N多角形, 引布)
    End Sub

    ''' <summary>
    ''' Same sequence as the polygon start, but it enters rectangle-drawing mode. All the shape menu
    ''' items below use this route.
    ''' </summary>
    Sub コマンド図形挿入モード開始(ByVal 引布 As 布種)
        コマンド_ボタンからモード更新(種モード編集モード.C範囲モード)
        編集モード指定セット図形(種モード編集モード.Jレクト図形モード, 引布)
    End Sub

    ''' <summary>
    ''' Text boxes skip the mode switch. The current operation is cancelled while the mode and pen
    ''' are kept, and then the inserting mode is entered with the auto-shrinking horizontal kind
    ''' (vertical in the next routine).
    ''' </summary>
    Sub コマンド図形挿入よこてきすとぼっくす()
        コマンドキャンセル_モードまま_ペンまま()
        編集モード指定セット図形(種モード編集モード.I図形挿入中, 布種.図12自動縮小ヨコ)
    End Sub

    Sub コマンド図形挿入たててきすとぼっくす()
        コマンドキャンセル_モードまま_ペンまま()
        編集モード指定セット図形(種モード編集モード.I図形挿入中, 布種.図13自動縮小タテ)
    End Sub

    Private Sub ToolStripButton2_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        呼出コマンドCMS図形挿入()
    End Sub

    ''' <summary>
    ''' Shared by the left and right panels. A wheel turn with Ctrl held opens the zoom drop-down.
    ''' In all cases focus moves to パネルハンドル用.
    ''' </summary>
    Private Sub PB左下_MouseWheel(sender As Object, e As MouseEventArgs) Handles PB左下.MouseWheel, PB右下.MouseWheel
        If Control.ModifierKeys And Keys.Control Then
            ズームボタン.ShowDropDown()
        End If
        パネルハンドル用.Focus()

    End Sub


    Private Sub 行の高さToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行の高さToolStripMenuItem.Click

        ' 行いうた is set on the first click and isn't cleared here, so the explanation appears only
        ' once per form instance. The height prompt opens every time.
        If 行いうた = True Then

        Else
            行いうた = True
            Dim ponA As String = "●行の高さは行数と用紙サイズで自動調整されますので" & vbNewLine
            Dim ponB As String = "行を増やすと行高さが自動的に小さくなります" & vbNewLine
            Dim ponC As String = "●個別の行高さは基準高さの倍率で指定します" & vbNewLine & vbNewLine
            Dim ponD As String = "行高さの倍率を設定してください。"
            MsgBox(ponA & ponB & ponC & ponD)
        End If

        コマンド行高さ設定()

    End Sub

    Private Sub 長方形ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 長方形ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図11四角ヨコ)
    End Sub

    Private Sub ブロック矢印ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ブロック矢印ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図4矢印)
    End Sub

    Private Sub 矢印ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 矢印ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図5矢印ブロ)
    End Sub

    Private Sub ブロック矢印Ｕ字ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ブロック矢印Ｕ字ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図6矢印ブロ半円)
    End Sub

    Private Sub ToolStripMenuItem13_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click
        コマンド図形挿入モード開始(布種.図92くも)
    End Sub

    Private Sub 吹き出しボックスToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 吹き出しボックスToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図91ふきだし)
    End Sub

    ''' <summary>
    ''' Bound to the びっくり menu item. It starts insertion of 図93バーチャート.
    ''' </summary>
    Private Sub 雲マークToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles びっくりToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図93バーチャート)
    End Sub

    Private Sub 円ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 円ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図2円)
    End Sub

    Private Sub 直線ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 直線ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図3直線)
    End Sub

    Private Sub 背景色ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 図ボ15背景色.Click
        呼出コマンド背景色変更()
    End Sub

    Private Sub 線色ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 図ボ14線色.Click
        呼出コマンド枠線色変更()
    End Sub

    ''' <summary>
    ''' Needs at least one shape selected in PB中下. With exactly one shape, the colour picker starts
    ''' from that shape's border colour. Otherwise it starts from the current default.
    ''' </summary>
    Public Sub 呼出コマンド枠線色変更()

        Dim 図形くんの一覧 As List(Of 布袋クラス) = PB中下.選択布袋リスト()

        If 図形くんの一覧.Count = 0 Then
            MsgBox("図形が選択されていません")
            Exit Sub
        End If

        Dim 元色 As Color = プラ親父.ポプリ設定.現在図形枠線色

        If 図形くんの一覧.Count = 1 Then
            For Each oshi As 布袋クラス In 図形くんの一覧
                元色 = oshi.図形情報くん.枠線色
            Next
        End If

        Dim 新しい色 As Color = 色取得(元色)

        ' An empty Color from 色取得 aborts without changing anything.
        If 新しい色 = Nothing Then
            Exit Sub
        End If

        プラ親父.ポプリ設定.現在図形枠線色 = 新しい色

        If 図形くんの一覧.Count > 0 Then
            For Each oshi As 布袋クラス In 図形くんの一覧
                oshi.図形情報くん.枠線色 = 新しい色
            Next
        End If
        画面更新_中下のみ安藤セット("「工程線の書式変更」")
        Exit Sub

    End Sub

    ''' <summary>
    ''' The dialog starts from the default network line type. On a change, the default is updated
    ''' and the result is applied to any selected shapes. With nothing selected, only the default
    ''' changes.
    ''' </summary>
    Sub コマンド工程線種変更()

        Dim ダイアログくん As New ダイアログ選択_既定線(プラ親父, プラ親父.ポプリ設定.現在図形ネット線種)
        ダイアログくん.ShowDialog()

        If ダイアログくん.変更しました = True Then
            プラ親父.ポプリ設定.現在図形ネット線種 = ダイアログくん.結果
            Dim 図形くんの一覧 As List(Of 布袋クラス) = PB中下.選択布袋リスト()
            If 図形くんの一覧.Count > 0 Then
                For Each oshi As 布袋クラス In 図形くんの一覧
                    oshi.図形情報くん.ネット線種 = ダイアログくん.結果
                Next
            End If
            画面更新_中下のみ安藤セット("「工程線の書式変更」")
        End If

        ' Checked whether or not the type changed, so the dialog can lead to the print-thickness
        ' settings on its own. The dialog is disposed only after both flags have been read.
        If ダイアログくん.線太さ設定を呼び出す = True Then
            呼出コマンド_既定線の印刷太さ()
        End If
        ダイアログくん.Dispose()

    End Sub

    Private Sub 工程線ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 図ボ11工程線.Click
        コマンド工程線種変更()
    End Sub

    Private Sub 枠線種ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 図ボ13枠線.Click
        コマンド枠線種変更()
    End Sub

    ''' <summary>
    ''' Same flow as the process-line change, but for the border line type. It is logged under the
    ''' same label.
    ''' </summary>
    Sub コマンド枠線種変更()

        Dim ダイアログくん As New ダイアログ選択_既定線(プラ親父, プラ親父.ポプリ設定.現在図形枠線種)
        ダイアログくん.ShowDialog()

        If ダイアログくん.変更しました = True Then
            プラ親父.ポプリ設定.現在図形枠線種 = ダイアログくん.結果
            Dim 図形くんの一覧 As List(Of 布袋クラス) = PB中下.選択布袋リスト()
            If 図形くんの一覧.Count > 0 Then
                For Each oshi As 布袋クラス In 図形くんの一覧
                    oshi.図形情報くん.枠線種 = ダイアログくん.結果
                Next
            End If
            画面更新_中下のみ安藤セット("「工程線の書式変更」")
        End If

        If ダイアログくん.線太さ設定を呼び出す = True Then
            呼出コマンド_既定線の印刷太さ()
        End If
        ダイアログくん.Dispose()

    End Sub

    Private Sub バーチャート種別ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 図ボ12バー.Click
        呼出コマンドCMSバータイプ選択()
    End Sub

    ''' <summary>
    ''' Opens the bar-chart type menu at the mouse pointer's screen position instead of at the
    ''' button.
    ''' </summary>
    Public Sub 呼出コマンドCMSバータイプ選択()
        Dim myPoint As Point
        Dim X As Integer
        Dim Y As Integer

        ' マウスポインタのスクリーン座標値を取得する
        myPoint = Cursor.Position
        X = myPoint.X
        Y = myPoint.Y

        CMSバーチャート選択.Show(New Point(X, Y))

    End Sub

End Class
