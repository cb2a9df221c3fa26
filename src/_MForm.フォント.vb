' Holds the text-format commands of the main form: one that switches the chart bar type, and
' others that set font name, size scale, colour, alignment and style. Each text command runs in
' the same order. It seeds a dialog from a single selected item, shows the dialog, and writes the
' chosen value into the two current text defaults in プラ親父.ポプリ設定. It then applies the value to the
' selection, redraws the affected pane, logs the change, and refreshes the selected-cell drawing
' and the buttons. The selection is tested in a fixed priority: chart shapes from PB中下.選択布袋リスト,
' then columns, rows, left cells, centre cells and right cells, and only the first non-empty kind
' is edited.
Option Strict Off

Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    '「工程の書式変更」
    Public Sub コマンドバーチャートタイプ変更(ByVal タイプ As 宣言.布種)
        'bp_選択中ブロックの宣言.布種をタイプに変更
        プラ親父.色線文字くん.基本バー形 = タイプ
        プラ親父.ポプリ設定.現在バー種 = タイプ
        ' Only the selected shapes are retyped from here on; the two defaults set just above
        ' change even when nothing is selected.
        Dim 全部を取る As List(Of 布袋クラス) = PB中下.選択布袋リスト
        ' An empty selection skips the loop, but the redraw and the log entry below still run.
        If 全部を取る.Count > 0 Then
            For Each ほげ As 布袋クラス In 全部を取る
                Select Case 宣言.取得中分類(ほげ.布種類)
                    ' Only shapes whose kind is classed as a bar (取得中分類 = バー, that is バ1矢 to
                    ' バ7矢無) are switched; all others keep their type. The class comes from
                    ' 宣言.取得中分類, so a bar kind added there is switched as well.
                    Case 宣言.布種_中分類.バー
                        ほげ.布種類 = タイプ
                End Select
            Next
        End If

        画面更新_中下のみ安藤セット("「工程線の書式変更」")

        画面更新_選択セルを描画()

    End Sub


    'フォント
    Private Sub ToolStripButton31_Click(sender As System.Object, e As System.EventArgs) Handles 字ボ1フォント名.Click
        呼出コマンドフォント名設定()
    End Sub

    ''' <summary>
    ''' The dialog has three outcomes. 規定のフォント変更する hands the whole job to 呼出コマンド_全体フォント, 変更しました
    ''' applies 決定フォント to the selection, and anything else returns with nothing changed.
    ''' </summary>
    Public Sub 呼出コマンドフォント名設定()

        Dim ダイアログ As New ダイアログフォント名

        Dim bp左選択 As List(Of 布袋クラス)
        bp左選択 = PB中下.選択布袋リスト

        Dim フォント名 As String
        フォント名 = ""
        ' Only exactly one shape seeds the dialog, and only from its upper text; the lower text's
        ' font is not read. With two or more shapes the Else branch looks at the other selections
        ' instead, although the shapes are still what gets edited later.
        If bp左選択.Count = 1 Then
            For Each ほげ As 布袋クラス In bp左選択
                フォント名 = ほげ.図形情報くん.文字情報上.指定フォント名
            Next
        Else
            ' A single column or a single centre cell gives no seed, so the name stays empty.
            If 選択列リスト.Count = 1 Then
            ElseIf 選択行リスト.Count = 1 Then
                ' A row whose 文字情報くん is Nothing gives no seed; the row is looked up in
                ' 工程要素くん.下行リスト by its number.
                For Each 行番号 In 選択行リスト
                    Dim 行L As 行要素クラス = プラ親父.工程要素くん.下行リスト(行番号)
                    If IsNothing(行L.文字情報くん) = False Then
                        フォント名 = 行L.文字情報くん.指定フォント名
                    End If
                Next
            ElseIf 選択セルリスト左.Count = 1 Then
                ' Left and right cells are fetched by column and row through 指定セル左 and 指定セル右, and
                ' the name is read from their 文字書式.
                For Each R As 行列番号クラス In 選択セルリスト左
                    Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                    フォント名 = セルL.文字書式.指定フォント名
                Next
            ElseIf 選択セルリスト中.Count = 1 Then

            ElseIf 選択セルリスト右.Count = 1 Then
                For Each R As 行列番号クラス In 選択セルリスト右
                    Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                    フォント名 = セルR.文字書式.指定フォント名
                Next

            Else
                ' ローカル見出し選択
            End If
        End If

        If フォント名 <> "" Then ダイアログ.セットフォント名(フォント名)
        ダイアログ.ShowDialog()
        ' 規定のフォント変更する is tested first, so when it is set nothing below runs, even if 変更しました is
        ' also true.
        If ダイアログ.規定のフォント変更する = True Then
            呼出コマンド_全体フォント()
        ElseIf ダイアログ.変更しました = True Then
            プラ親父.ポプリ設定.現在文字上.指定フォント名 = ダイアログ.決定フォント
            プラ親父.ポプリ設定.現在文字下.指定フォント名 = ダイアログ.決定フォント

            ' Both text defaults already hold the new name at this point. Each selected shape
            ' receives it in both its upper and lower text.
            If bp左選択.Count > 0 Then
                For Each ほげ As 布袋クラス In bp左選択
                    ほげ.図形情報くん.文字情報上.指定フォント名 = ダイアログ.決定フォント
                    ほげ.図形情報くん.文字情報下.指定フォント名 = ダイアログ.決定フォント
                Next
            Else
                ' Example: with only rows selected, the new default name is kept, but no row is
                ' changed. The Exit Sub also returns before the redraw, the log entry and the
                ' button refresh.
                If 選択列リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択行リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択セルリスト左.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト左
                        Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                        セルL.文字書式.指定フォント名 = ダイアログ.決定フォント
                    Next

                ElseIf 選択セルリスト中.Count > 0 Then
                    ' Centre cells are not written in place like left and right cells. Each column
                    ' and row pair goes through プラ親父.指定セル中にセット文字フォント名.
                    For Each R As 行列番号クラス In 選択セルリスト中
                        プラ親父.指定セル中にセット文字フォント名(R.列, R.行, ダイアログ.決定フォント)
                    Next
                ElseIf 選択セルリスト右.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト右
                        Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                        セルR.文字書式.指定フォント名 = ダイアログ.決定フォント
                    Next
                Else
                    ' With nothing selected, the command ends the same way, and only the two
                    ' current text defaults keep the new name.
                    Exit Sub
                    ' ローカル見出し選択
                End If
            End If

            ' The redraw is chosen from 選択布袋idリスト, not from the shape list used for editing. When
            ' that list has entries, the whole centre-lower pane is redrawn; otherwise only the
            ' pane holding the edited cells is redrawn. The column and row branches are empty
            ' because those cases have already returned.
            If PB中下.選択布袋idリスト.Count > 0 Then
                PB中下.画面更新中下_全画面()
            Else
                If 選択列リスト.Count > 0 Then
                ElseIf 選択行リスト.Count > 0 Then
                ElseIf 選択セルリスト左.Count > 0 Then
                    PB左下.画面更新左下()
                ElseIf 選択セルリスト中.Count > 0 Then
                    PB中下.画面更新中下_全画面()
                ElseIf 選択セルリスト右.Count > 0 Then
                    PB右下.画面更新右下()
                Else
                End If
            End If

            安藤ログ追加("「文字の書式変更」")

            画面更新_選択セルを描画()
            画面更新_ボタン更新()
        End If
    End Sub

    ''' <summary>
    ''' Edits the scale factor 倍率 of the text, not an absolute size. フォントサイズ is a base size for the
    ''' selected area that the dialog is given alongside the scale.
    ''' </summary>
    Public Sub コマンドフォントサイズ設定()

        Dim ダイアログ As New ダイアログフォントサイズ

        Dim 倍率 As Single
        倍率 = 0
        Dim フォントサイズ As Single
        フォントサイズ = 0
        Dim bp左選択 As List(Of 布袋クラス)
        bp左選択 = PB中下.選択布袋リスト
        ' The base size follows the selection kind in the usual priority: any number of shapes
        ' uses フォントサイズ_F工程線. A row gives no base size, and any column selection ends the command
        ' before the dialog opens.
        If bp左選択.Count > 0 Then
            フォントサイズ = プラ親父.色線文字くん.フォントサイズ_F工程線
        ElseIf 選択列リスト.Count > 0 Then
            Exit Sub
        ElseIf 選択行リスト.Count > 0 Then
        ElseIf 選択セルリスト左.Count > 0 Then
            フォントサイズ = プラ親父.色線文字くん.フォントサイズ_Dセル左
        ElseIf 選択セルリスト中.Count > 0 Then
            フォントサイズ = プラ親父.色線文字くん.フォントサイズ_Iセル中
        ElseIf 選択セルリスト右.Count > 0 Then
            フォントサイズ = プラ親父.色線文字くん.フォントサイズ_Eセル右
        End If
        ' This chain is separate from the one above. For example, two shapes plus one left cell
        ' take the scale from that cell, while the base size comes from フォントサイズ_F工程線. One shape
        ' whose upper text has 倍率 1.5 seeds the dialog with 1.5.
        If bp左選択.Count = 1 Then
            For Each ほげ As 布袋クラス In bp左選択
                倍率 = ほげ.図形情報くん.文字情報上.倍率
            Next
        ElseIf 選択列リスト.Count = 1 Then
        ElseIf 選択行リスト.Count = 1 Then
            For Each 行番号 In 選択行リスト
                Dim 行L As 行要素クラス = プラ親父.工程要素くん.下行リスト(行番号)
                If IsNothing(行L.文字情報くん) = False Then
                    倍率 = 行L.文字情報くん.倍率
                End If
            Next
        ElseIf 選択セルリスト左.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト左
                Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                倍率 = セルL.文字書式.倍率
            Next
        ElseIf 選択セルリスト中.Count = 1 Then
        ElseIf 選択セルリスト右.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト右
                Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                倍率 = セルR.文字書式.倍率
            Next
        Else
            ' ローカル見出し選択
        End If
        If 倍率 > 0 Then ダイアログ.セットフォント倍率(倍率)
        If フォントサイズ > 0 Then ダイアログ.セットフォントサイズ(フォントサイズ)
        ダイアログ.ShowDialog()
        ' Same three outcomes as the font-name command, with 決定倍率 as the chosen value.
        If ダイアログ.規定のフォント変更する = True Then
            呼出コマンド_全体フォント()
        ElseIf ダイアログ.変更しました = True Then
            プラ親父.ポプリ設定.現在文字上.倍率 = ダイアログ.決定倍率
            プラ親父.ポプリ設定.現在文字下.倍率 = ダイアログ.決定倍率

            If bp左選択.Count > 0 Then
                For Each ほげ As 布袋クラス In bp左選択
                    ほげ.図形情報くん.文字情報上.倍率 = ダイアログ.決定倍率
                    ほげ.図形情報くん.文字情報下.倍率 = ダイアログ.決定倍率
                Next
            Else
                ' Rows and columns end here after the defaults have taken the new scale. Nothing
                ' is logged or redrawn for them.
                If 選択列リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択行リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択セルリスト左.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト左
                        Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                        セルL.文字書式.倍率 = ダイアログ.決定倍率
                    Next

                ElseIf 選択セルリスト中.Count > 0 Then
                    ' Centre cells take the scale through 指定セル中にセット文字サイズ.
                    For Each R As 行列番号クラス In 選択セルリスト中
                        プラ親父.指定セル中にセット文字サイズ(R.列, R.行, ダイアログ.決定倍率)
                    Next
                ElseIf 選択セルリスト右.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト右
                        Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                        セルR.文字書式.倍率 = ダイアログ.決定倍率
                    Next
                Else
                    Exit Sub
                    ' ローカル見出し選択
                End If
            End If
            ' Besides the pane redraw picked here, this command also calls 画面更新_全て before drawing
            ' the selected cells.
            If PB中下.選択布袋idリスト.Count > 0 Then
                PB中下.画面更新中下_全画面()
            Else
                If 選択列リスト.Count > 0 Then
                ElseIf 選択行リスト.Count > 0 Then
                ElseIf 選択セルリスト左.Count > 0 Then
                    PB左下.画面更新左下()
                ElseIf 選択セルリスト中.Count > 0 Then
                    PB中下.画面更新中下_全画面()
                ElseIf 選択セルリスト右.Count > 0 Then
                    PB右下.画面更新右下()
                Else
                End If
            End If

            安藤ログ追加("「文字の書式変更」")

            画面更新_全て()
            画面更新_選択セルを描画()
            画面更新_ボタン更新()

        End If

    End Sub


    Private Sub ToolStripButton29_Click(sender As System.Object, e As System.EventArgs) Handles 字ボ3色.Click
        コマンドフォント色設定()
    End Sub

    ''' <summary>
    ''' Uses the standard ColorDialog. The dialog starts at black unless a single selected item
    ''' supplies its text colour.
    ''' </summary>
    Public Sub コマンドフォント色設定()

        Dim ダイアログ As New ColorDialog


        ダイアログ.Color = Color.Black

        Dim bp左選択 As List(Of 布袋クラス)
        bp左選択 = PB中下.選択布袋リスト

        ' Unlike the other text commands, this one can also seed from a single centre cell.
        If bp左選択.Count = 1 Then
            For Each ほげ As 布袋クラス In bp左選択
                ダイアログ.Color = ほげ.図形情報くん.文字情報上.文字色
            Next
        ElseIf 選択列リスト.Count = 1 Then
            ' A single selected column ends the command before the dialog opens.
            Exit Sub
        ElseIf 選択行リスト.Count = 1 Then
            For Each 行番号 In 選択行リスト
                Dim 行L As 行要素クラス = プラ親父.工程要素くん.下行リスト(行番号)
                If IsNothing(行L.文字情報くん) = False Then
                    ダイアログ.Color = 行L.文字情報くん.文字色
                End If
            Next
        ElseIf 選択セルリスト左.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト左
                Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                ダイアログ.Color = セルL.文字書式.文字色
            Next
        ElseIf 選択セルリスト中.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト中
                ' 指定セル中 can return Nothing for a cell. The Nothing check then leaves the dialog at
                ' black instead of failing.
                Dim セルC As セル文字クラス = プラ親父.指定セル中(R.列, R.行)
                If IsNothing(セルC) = False Then ダイアログ.Color = セルC.文字書式.文字色
            Next

        ElseIf 選択セルリスト右.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト右
                Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                ダイアログ.Color = セルR.文字書式.文字色
            Next
        Else
            ' ローカル見出し選択
        End If

        ' Only an OK result applies anything; cancelling leaves the defaults and the selection
        ' untouched.
        If ダイアログ.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Comparing with Nothing tests for the default Color value, so an empty colour is
            ' stored as black.
            If ダイアログ.Color = Nothing Then ダイアログ.Color = Color.Black
            プラ親父.ポプリ設定.現在文字上.文字色 = ダイアログ.Color
            プラ親父.ポプリ設定.現在文字下.文字色 = ダイアログ.Color

            If bp左選択.Count > 0 Then
                For Each ほげ As 布袋クラス In bp左選択
                    ほげ.図形情報くん.文字情報上.文字色 = ダイアログ.Color
                    ほげ.図形情報くん.文字情報下.文字色 = ダイアログ.Color
                Next
            Else
                If 選択列リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択行リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択セルリスト左.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト左
                        Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                        セルL.文字書式.文字色 = ダイアログ.Color
                    Next

                ElseIf 選択セルリスト中.Count > 0 Then
                    ' Centre cells take the colour through 指定セル中にセット文字色.
                    For Each R As 行列番号クラス In 選択セルリスト中
                        プラ親父.指定セル中にセット文字色(R.列, R.行, ダイアログ.Color)
                    Next
                ElseIf 選択セルリスト右.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト右
                        Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                        セルR.文字書式.文字色 = ダイアログ.Color
                    Next
                Else
                    Exit Sub
                    ' ローカル見出し選択
                End If
            End If

            If PB中下.選択布袋idリスト.Count > 0 Then
                PB中下.画面更新中下_全画面()
            Else
                If 選択列リスト.Count > 0 Then
                ElseIf 選択行リスト.Count > 0 Then
                ElseIf 選択セルリスト左.Count > 0 Then
                    PB左下.画面更新左下()
                ElseIf 選択セルリスト中.Count > 0 Then
                    PB中下.画面更新中下_全画面()
                ElseIf 選択セルリスト右.Count > 0 Then
                    PB右下.画面更新右下()
                Else
                End If
            End If

            安藤ログ追加("「文字の書式変更」")

            画面更新_選択セルを描画()
            画面更新_ボタン更新()
        End If

    End Sub

    Private Sub ToolStripButton28_Click(sender As System.Object, e As System.EventArgs) Handles 字ボ4配置.Click
        コマンドフォント配置設定()
    End Sub

    ''' <summary>
    ''' The dialog is always given an alignment, which is 無指定 unless exactly one item of the chosen
    ''' kind supplies its own.
    ''' </summary>
    Public Sub コマンドフォント配置設定()

        Dim ダイアログ As New ダイアログフォント文字位置

        Dim bp左選択 As List(Of 布袋クラス)
        bp左選択 = PB中下.選択布袋リスト

        Dim 配置 As 宣言.種文字位置
        配置 = 宣言.種文字位置.無指定

        ' Only a column selection acts in this chain, ending the command before the dialog; the
        ' other branches are empty.
        If bp左選択.Count > 0 Then
        ElseIf 選択列リスト.Count > 0 Then
            Exit Sub
        ElseIf 選択行リスト.Count > 0 Then
        ElseIf 選択セルリスト左.Count > 0 Then
        ElseIf 選択セルリスト中.Count > 0 Then
        ElseIf 選択セルリスト右.Count > 0 Then
        End If
        If bp左選択.Count = 1 Then
            For Each ほげ As 布袋クラス In bp左選択
                配置 = ほげ.図形情報くん.文字情報上.文字位置
            Next
        ElseIf 選択列リスト.Count = 1 Then
        ElseIf 選択行リスト.Count = 1 Then
            For Each 行番号 In 選択行リスト
                Dim 行L As 行要素クラス = プラ親父.工程要素くん.下行リスト(行番号)
                If IsNothing(行L.文字情報くん) = False Then
                    配置 = 行L.文字情報くん.文字位置
                End If
            Next
        ElseIf 選択セルリスト左.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト左
                Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                配置 = セルL.文字書式.文字位置
            Next
        ElseIf 選択セルリスト中.Count = 1 Then
        ElseIf 選択セルリスト右.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト右
                Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                配置 = セルR.文字書式.文字位置
            Next
        Else
            ' ローカル見出し選択
        End If

        ダイアログ.セット文字配置(配置)
        ダイアログ.ShowDialog()


        ' When the dialog asks for shrink-to-fit, the style command runs instead and no alignment
        ' is applied. That command reads the selection again and shows its own dialog.
        If ダイアログ.はみだし縮小呼び出す = True Then
            'memo 縮小がらみの書式変更
            コマンドフォントスタイル設定()
        ElseIf ダイアログ.変更しました = True Then
            プラ親父.ポプリ設定.現在文字上.文字位置 = ダイアログ.決定配置
            プラ親父.ポプリ設定.現在文字下.文字位置 = ダイアログ.決定配置

            If bp左選択.Count > 0 Then
                For Each ほげ As 布袋クラス In bp左選択
                    ほげ.図形情報くん.文字情報上.文字位置 = ダイアログ.決定配置
                    ほげ.図形情報くん.文字情報下.文字位置 = ダイアログ.決定配置
                Next
            Else
                If 選択列リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択行リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択セルリスト左.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト左
                        Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                        セルL.文字書式.文字位置 = ダイアログ.決定配置
                    Next
                ElseIf 選択セルリスト中.Count > 0 Then
                    ' Centre cells take the alignment through 指定セル中にセット文字位置.
                    For Each R As 行列番号クラス In 選択セルリスト中
                        プラ親父.指定セル中にセット文字位置(R.列, R.行, ダイアログ.決定配置)
                    Next
                ElseIf 選択セルリスト右.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト右
                        Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                        セルR.文字書式.文字位置 = ダイアログ.決定配置
                    Next
                Else
                    Exit Sub
                    ' ローカル見出し選択
                End If
            End If
            If PB中下.選択布袋idリスト.Count > 0 Then
                PB中下.画面更新中下_全画面()
            Else
                If 選択列リスト.Count > 0 Then
                ElseIf 選択行リスト.Count > 0 Then
                ElseIf 選択セルリスト左.Count > 0 Then
                    PB左下.画面更新左下()
                ElseIf 選択セルリスト中.Count > 0 Then
                    PB中下.画面更新中下_全画面()
                ElseIf 選択セルリスト右.Count > 0 Then
                    PB右下.画面更新右下()
                Else
                End If
            End If

            安藤ログ追加("「文字の書式変更」")

            画面更新_選択セルを描画()
            画面更新_ボタン更新()
        End If

    End Sub


    Private Sub ToolStripButton32_Click(sender As System.Object, e As System.EventArgs) Handles 字ボ5スタイル.Click
        コマンドフォントスタイル設定()
    End Sub

    ''' <summary>
    ''' Unlike the other text dialogs, this one has no branch that hands over to 呼出コマンド_全体フォント. Only
    ''' 変更しました applies 決定スタイル.
    ''' </summary>
    Public Sub コマンドフォントスタイル設定()


        Dim ダイアログ As New ダイアログフォントスタイル

        Dim bp左選択 As List(Of 布袋クラス)
        bp左選択 = PB中下.選択布袋リスト

        Dim スタイル As 宣言.種文字スタイル
        スタイル = 宣言.種文字スタイル.F無指定

        ' Any column selection ends the command before the dialog; the other branches are empty.
        If bp左選択.Count > 0 Then
        ElseIf 選択列リスト.Count > 0 Then
            Exit Sub
        ElseIf 選択行リスト.Count > 0 Then
        ElseIf 選択セルリスト左.Count > 0 Then
        ElseIf 選択セルリスト中.Count > 0 Then
        ElseIf 選択セルリスト右.Count > 0 Then
        End If

        ' Without exactly one item of the chosen kind, the dialog receives F無指定.
        If bp左選択.Count = 1 Then
            For Each ほげ As 布袋クラス In bp左選択
                スタイル = ほげ.図形情報くん.文字情報上.スタイル
            Next
        ElseIf 選択列リスト.Count = 1 Then
        ElseIf 選択行リスト.Count = 1 Then
            For Each 行番号 In 選択行リスト
                Dim 行L As 行要素クラス = プラ親父.工程要素くん.下行リスト(行番号)
                If IsNothing(行L.文字情報くん) = False Then
                    スタイル = 行L.文字情報くん.スタイル
                End If
            Next
        ElseIf 選択セルリスト左.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト左
                Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                スタイル = セルL.文字書式.スタイル
            Next
        ElseIf 選択セルリスト中.Count = 1 Then
        ElseIf 選択セルリスト右.Count = 1 Then
            For Each R As 行列番号クラス In 選択セルリスト右
                Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                スタイル = セルR.文字書式.スタイル
            Next
        Else
            ' ローカル見出し選択
        End If

        ダイアログ.セットスタイル(スタイル)
        ダイアログ.ShowDialog()
        If ダイアログ.変更しました = True Then
            プラ親父.ポプリ設定.現在文字上.スタイル = ダイアログ.決定スタイル
            プラ親父.ポプリ設定.現在文字下.スタイル = ダイアログ.決定スタイル

            If bp左選択.Count > 0 Then
                For Each ほげ As 布袋クラス In bp左選択
                    ほげ.図形情報くん.文字情報上.スタイル = ダイアログ.決定スタイル
                    ほげ.図形情報くん.文字情報下.スタイル = ダイアログ.決定スタイル
                Next
            Else
                If 選択列リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択行リスト.Count > 0 Then
                    Exit Sub
                ElseIf 選択セルリスト左.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト左
                        Dim セルL As セル要素クラス左右 = プラ親父.指定セル左(R.列, R.行)
                        セルL.文字書式.スタイル = ダイアログ.決定スタイル
                    Next

                ElseIf 選択セルリスト中.Count > 0 Then
                    ' Centre cells take the style through 指定セル中にセット文字スタイル.
                    For Each R As 行列番号クラス In 選択セルリスト中
                        プラ親父.指定セル中にセット文字スタイル(R.列, R.行, ダイアログ.決定スタイル)
                    Next
                ElseIf 選択セルリスト右.Count > 0 Then
                    For Each R As 行列番号クラス In 選択セルリスト右
                        Dim セルR As セル要素クラス左右 = プラ親父.指定セル右(R.列, R.行)
                        セルR.文字書式.スタイル = ダイアログ.決定スタイル
                    Next
                Else
                    Exit Sub
                    ' ローカル見出し選択
                End If
            End If
            ' Same pane choice as the other text commands: the whole centre-lower pane when shape
            ' ids are selected, otherwise the pane of the edited cells.
            If PB中下.選択布袋idリスト.Count > 0 Then
                PB中下.画面更新中下_全画面()
            Else
                If 選択列リスト.Count > 0 Then
                ElseIf 選択行リスト.Count > 0 Then
                ElseIf 選択セルリスト左.Count > 0 Then
                    PB左下.画面更新左下()
                ElseIf 選択セルリスト中.Count > 0 Then
                    PB中下.画面更新中下_全画面()
                ElseIf 選択セルリスト右.Count > 0 Then
                    PB右下.画面更新右下()
                Else
                End If
            End If

            安藤ログ追加("「文字の書式変更」")

            画面更新_選択セルを描画()
            画面更新_ボタン更新()
        End If


    End Sub


    ''' <summary>
    ''' Passes True for horizontal text.
    ''' </summary>
    Private Sub 横書きToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        コマンドフォントタテヨコ設定(True)
    End Sub

    ''' <summary>
    ''' Passes False for vertical text.
    ''' </summary>
    Private Sub タテ書きToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        コマンドフォントタテヨコ設定(False)
    End Sub

End Class
