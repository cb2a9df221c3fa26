' Handles the main form's menu and toolbar commands for shapes, snapping, stamps, the 出来高 curve,
' the 進捗 line, row text format, direct cell entry, clipboard shape files and column-based shape
' shifting. Most event handlers are thin wrappers that forward to a public コマンド or 呼出 method. That
' method reads the current selection from PB中下 or from the form's 選択列リスト, 選択行リスト or 選択セルリスト中,
' changes data under プラ親父.工程要素くん or プラ親父.ポプリ設定, and then calls a 画面更新 routine. Dialog commands
' build the dialog, call ShowDialog, and act only when a result flag such as 変更しました is set.
' Shape-moving commands fill PB中下.クリップボード布袋リスト, alter those entries, paste them back with new IDs
' through クリップ布袋達の貼付実行処理, and then call コマンド図形削除.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Imports System.IO
Imports Newtonsoft.Json


Partial Public Class _MForm
    Inherits Form

    ''' <summary>
    ''' The day-back items pass fixed counts that do not follow the item suffix: item 1 passes 5,
    ''' item 2 passes 4, item 3 passes 3 and item 4 passes 2.
    ''' </summary>
    Private Sub 日戻すToolStripMenuItem1_Click_1(sender As Object, e As EventArgs)
        コマンド日付戻す(5)
    End Sub
    Private Sub 日戻すToolStripMenuItem2_Click_1(sender As Object, e As EventArgs)
        コマンド日付戻す(4)
    End Sub
    Private Sub 日戻すToolStripMenuItem3_Click(sender As Object, e As EventArgs)
        コマンド日付戻す(3)
    End Sub
    Private Sub 日戻すToolStripMenuItem4_Click(sender As Object, e As EventArgs)
        コマンド日付戻す(2)
    End Sub
    ''' <summary>
    ''' The day-forward items pass 6, 5, 4, 3 and 2 to コマンド日付進める.
    ''' </summary>
    Private Sub 日進める６ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        コマンド日付進める(6)
    End Sub
    Private Sub 日進める５ToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        コマンド日付進める(5)
    End Sub
    Private Sub 日進める４ToolStripMenuItem2_Click(sender As Object, e As EventArgs)
        コマンド日付進める(4)
    End Sub
    Private Sub 日進める３ToolStripMenuItem3_Click(sender As Object, e As EventArgs)
        コマンド日付進める(3)
    End Sub
    Private Sub 日進める２ToolStripMenuItem4_Click(sender As Object, e As EventArgs)
        コマンド日付進める(2)
    End Sub
    Private Sub T最前面にどうClick_2(sender As Object, e As EventArgs) Handles ToolStripButton17.Click
        コマンド最前面に移動()
    End Sub
    Private Sub ToolStripButton16_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        コマンド最背面に移動()
    End Sub
    ''' <summary>
    ''' Exits without any redraw when the selected ID list is Nothing or empty. Otherwise it marks
    ''' the shapes as always-behind, records the step under the given label, cancels the current
    ''' command and redraws everything. After the guard, the Count &gt; 0 test is always true.
    ''' </summary>
    Public Sub コマンド常に背面に表示()
        If IsNothing(PB中下.選択布袋idリスト) Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then
            Exit Sub
        End If

        If PB中下.選択布袋idリスト.Count > 0 Then
            ' This local holds the same list reference as PB中下, not a copy.
            Dim 選択布袋idリスト As List(Of Integer) = PB中下.選択布袋idリスト
            プラ親父.工程要素くん.布袋達を常に背面に表示(選択布袋idリスト)
        End If
        画面更新_中下のみ安藤セット("「常に背面に表示」")
        コマンドキャンセル()
        画面更新_全て()
    End Sub
    Public Sub コマンド常に前面に表示()
        If IsNothing(PB中下.選択布袋idリスト) Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then
            Exit Sub
        End If

        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim 選択布袋idリスト As List(Of Integer) = PB中下.選択布袋idリスト
            プラ親父.工程要素くん.布袋達を常に前面に表示(選択布袋idリスト)
        End If
        画面更新_中下のみ安藤セット("「常に前面に表示」")
        コマンドキャンセル()
        画面更新_全て()
    End Sub
    ''' <summary>
    ''' Unlike the 常に variants, this only refreshes the buttons instead of cancelling the command
    ''' and redrawing everything, so the selection stays active for repeated reordering.
    ''' </summary>
    Public Sub コマンド最前面に移動()
        If IsNothing(PB中下.選択布袋idリスト) Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then
            Exit Sub
        End If

        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim 選択布袋idリスト As List(Of Integer) = PB中下.選択布袋idリスト
            プラ親父.工程要素くん.布袋達を最前面に移動(選択布袋idリスト)
        End If
        画面更新_中下のみ安藤セット("「最前面に移動」")
        画面更新_ボタン更新()
    End Sub
    Public Sub コマンド最背面に移動()
        If IsNothing(PB中下.選択布袋idリスト) Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then
            Exit Sub
        End If

        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim 選択布袋idリスト As List(Of Integer) = PB中下.選択布袋idリスト
            プラ親父.工程要素くん.布袋達を最背面に移動(選択布袋idリスト)
        End If
        画面更新_中下のみ安藤セット("「最背面に移動」")
        画面更新_ボタン更新()
    End Sub
    Private Sub びっくりマークToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles びっくりマークToolStripMenuItem.Click
        コマンド図形挿入モード開始(宣言.布種.図95びっくり)
    End Sub
    ''' <summary>
    ''' Uses the same cancel-then-set sequence as the stamp dialog's マイル呼出 branch, rather than going
    ''' through コマンド図形挿入モード開始.
    ''' </summary>
    Private Sub マイルストーンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マイルストーンToolStripMenuItem.Click
        コマンドキャンセル_モードまま_ペンまま()
        編集モード指定セット図形(宣言.種モード編集モード.I図形挿入中, 宣言.布種.図14マイル)
    End Sub
    Private Sub 角矢バ形ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 角矢バ形ToolStripMenuItem.Click
        コマンド図形挿入モード開始(宣言.布種.図94角矢)
    End Sub
    Private Sub 日付け区切りを設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 日付け区切りを設定ToolStripMenuItem.Click
        呼出コマンド日区割()
    End Sub
    ''' <summary>
    ''' The 上下 items set スナップ分割数ヨコ割 and the 左右 items set スナップ分割数タテ割, each to 2, 4 or 8.
    ''' </summary>
    Private Sub 上下スナップ2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 上下スナップ2ToolStripMenuItem.Click
        プラ親父.ポプリ設定.スナップ分割数ヨコ割 = 2
    End Sub
    Private Sub 上下スナップ4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 上下スナップ4ToolStripMenuItem.Click
        プラ親父.ポプリ設定.スナップ分割数ヨコ割 = 4
    End Sub
    Private Sub 上下スナップ8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 上下スナップ8ToolStripMenuItem.Click
        プラ親父.ポプリ設定.スナップ分割数ヨコ割 = 8
    End Sub
    Private Sub 左右スナップ2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左右スナップ2ToolStripMenuItem.Click
        プラ親父.ポプリ設定.スナップ分割数タテ割 = 2
    End Sub
    Private Sub 左右スナップ4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左右スナップ4ToolStripMenuItem.Click
        プラ親父.ポプリ設定.スナップ分割数タテ割 = 4
    End Sub
    Private Sub 左右スナップ8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 左右スナップ8ToolStripMenuItem.Click
        プラ親父.ポプリ設定.スナップ分割数タテ割 = 8
    End Sub

    ''' <summary>
    ''' Clears all six checks, then checks the item that matches each stored value. A value other
    ''' than 2, 4 or 8 leaves that group unchecked; for example, ヨコ割 = 4 and タテ割 = 3 checks only
    ''' 上下スナップ4.
    ''' </summary>
    Private Sub TSスナップ図形_DropDownOpening(sender As Object, e As EventArgs) Handles ボタンスナップ.DropDownOpening
        上下スナップ2ToolStripMenuItem.Checked = False
        上下スナップ4ToolStripMenuItem.Checked = False
        上下スナップ8ToolStripMenuItem.Checked = False
        左右スナップ2ToolStripMenuItem.Checked = False
        左右スナップ4ToolStripMenuItem.Checked = False
        左右スナップ8ToolStripMenuItem.Checked = False
        Select Case プラ親父.ポプリ設定.スナップ分割数ヨコ割
            Case Is = 2
                上下スナップ2ToolStripMenuItem.Checked = True
            Case Is = 4
                上下スナップ4ToolStripMenuItem.Checked = True
            Case Is = 8
                上下スナップ8ToolStripMenuItem.Checked = True
        End Select
        Select Case プラ親父.ポプリ設定.スナップ分割数タテ割
            Case Is = 2
                左右スナップ2ToolStripMenuItem.Checked = True
            Case Is = 4
                左右スナップ4ToolStripMenuItem.Checked = True
            Case Is = 8
                左右スナップ8ToolStripMenuItem.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets 枠線あり on every selected shape. The redraw and history step happen only when at least one
    ''' shape is selected, and the selection is not cancelled afterwards.
    ''' </summary>
    Public Sub コマンド枠線オンオフ(引枠線オンです As Boolean)
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト()
        If IsNothing(選択布袋リスト) Then Exit Sub

        If 選択布袋リスト.Count > 0 Then
            For Each 布袋 In 選択布袋リスト
                布袋.図形情報くん.枠線あり = 引枠線オンです
            Next
            画面更新_中下のみ安藤セット("「図形の枠線オンオフ」")
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as コマンド枠線オンオフ but changes 背景あり.
    ''' </summary>
    Public Sub コマンド背景オンオフ(引背景オンです As Boolean)
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト()
        If IsNothing(選択布袋リスト) Then Exit Sub

        If 選択布袋リスト.Count > 0 Then
            For Each 布袋 In 選択布袋リスト
                布袋.図形情報くん.背景あり = 引背景オンです
            Next
            画面更新_中下のみ安藤セット("「図形の背景オンオフ」")
        End If
    End Sub
    Private Sub 枠線ありToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 枠線ありToolStripMenuItem.Click
        コマンド枠線オンオフ(True)
    End Sub
    Private Sub 枠線なしToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 枠線なしToolStripMenuItem.Click
        コマンド枠線オンオフ(False)
    End Sub
    Private Sub 背景ありToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 背景ありToolStripMenuItem.Click
        コマンド背景オンオフ(True)
    End Sub
    Private Sub 背景なしToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 背景なしToolStripMenuItem.Click
        コマンド背景オンオフ(False)
    End Sub

    Private Sub ToolStripDropDownButton2_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton2.Click
        呼出コマンド記号スタンプ()
    End Sub
    ''' <summary>
    ''' Checks the dialog's flags in priority order. A font-size request opens the font command and
    ''' stops. An empty confirmed string clears the stamp settings without entering insert mode.
    ''' Other confirmed strings enter 図15記号 insertion. An unchanged dialog that reports マイル呼出 enters
    ''' milestone insertion.
    ''' </summary>
    Public Sub 呼出コマンド記号スタンプ()
        Dim ダサイ As New ダイアログ_スタンプ
        ' Creates an empty history list when none exists, so セット履歴 always receives a list.
        If IsNothing(プラ親父.ポプリ設定.オプ要注意_自由文字リスト) Then
            プラ親父.ポプリ設定.オプ要注意_自由文字リスト = New List(Of String)
        End If
        ダサイ.セット履歴(プラ親父.ポプリ設定.オプ要注意_自由文字リスト)
        ダサイ.ShowDialog()
        If ダサイ.デフォルトサイズ変更呼び出し Then
            呼出コマンド_全体フォント()
            Exit Sub
        Else
            If ダサイ.変更しました Then
                If ダサイ.決定文字列 = "" Then
                    共有メモリ.記号スタンプ文字列 = ""
                    共有メモリ.記号スタンプ枠形状 = ""
                    Exit Sub
                End If
                ' Only strings typed freely by the user are added to the history list.
                If ダサイ.自由文字を選びました Then
                    プラ親父.ポプリ設定.自由文字リスト更新(ダサイ.決定文字列)
                End If

                共有メモリ.記号スタンプ文字列 = ダサイ.決定文字列
                共有メモリ.記号スタンプ枠形状 = ダサイ.決定枠形状

                コマンドキャンセル_モードまま_ペンまま()
                編集モード指定セット図形(宣言.種モード編集モード.I図形挿入中, 宣言.布種.図15記号)
            Else
                If ダサイ.マイル呼出 Then
                    コマンドキャンセル_モードまま_ペンまま()
                    編集モード指定セット図形(宣言.種モード編集モード.I図形挿入中, 宣言.布種.図14マイル)
                End If
            End If
        End If
    End Sub
    Private Sub スタンプToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles スタンプToolStripMenuItem.Click
        呼出コマンド記号スタンプ()
    End Sub
    Private Sub 出来高曲線を編集するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 出来高曲線を編集するToolStripMenuItem.Click
        呼出コマンド出来高()
    End Sub

    Private Sub 出来高曲線をクリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 出来高曲線をクリアToolStripMenuItem.Click
        コマンド出来高クリア()
    End Sub

    ''' <summary>
    ''' Outside master mode, it warns that the display period must run from the 1st of a month to a
    ''' month end, then stops unless the user answers Yes. Master mode skips both prompts.
    ''' </summary>
    Public Sub 呼出コマンド出来高()

        If 共有メモリ.マスターモードです Then
        Else

            MsgBox("進捗線機能を使う場合、" & vbCrLf &
                   "「工程表の表示期間」を" & vbCrLf &
                    "開始日　●月１日" & vbCrLf &
                   "終了日　▲月の月末" & vbCrLf & "にしていないとエラーになります。")

            If MsgBox("このまま処理を続けますか？", vbYesNo, "確認") = vbYes Then
            Else
                Exit Sub
            End If
        End If

        Dim ダサイ As New ダイアログ_出来高(プラ親父)
        ダサイ.ShowDialog()
        ' Records history and redraws only when the dialog reports a change.
        If ダサイ.変更しました Then
            画面更新_中下のみ安藤セット("「出来高曲線の更新」")
        End If

    End Sub
    ''' <summary>
    ''' After a Yes answer, it discards the whole curve object by setting 出来高くん to Nothing.
    ''' </summary>
    Public Sub コマンド出来高クリア()
        If MsgBox("出来高曲線を削除しますか？", vbYesNo, "確認") = vbYes Then
            プラ親父.工程要素くん.出来高くん = Nothing
            画面更新_中下のみ安藤セット("出来高曲線をクリア")
        End If
    End Sub
    Private Sub 出来高線編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 出来高線編集ToolStripMenuItem.Click
        呼出コマンド出来高()
    End Sub
    Private Sub 出来高線クリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 出来高線クリアToolStripMenuItem.Click
        コマンド出来高クリア()
    End Sub
    Private Sub 進捗線を編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進捗線を編集ToolStripMenuItem.Click
        呼出コマンド進捗線()
    End Sub
    Private Sub 進捗線をクリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進捗線をクリアToolStripMenuItem.Click
        コマンド進捗線クリア()
    End Sub
    Private Sub ToolS進捗編集lick_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem28.Click
        呼出コマンド進捗線()
    End Sub
    Private Sub ToolSt進捗クリアItem29_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem29.Click
        コマンド進捗線クリア()
    End Sub
    Private Sub 進捗線編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進捗線編集ToolStripMenuItem.Click
        呼出コマンド進捗線()
    End Sub
    Private Sub 進捗線クリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 進捗線クリアToolStripMenuItem.Click
        コマンド進捗線クリア()
    End Sub
    Private Sub ToolStripMenuItem27_Click_1(sender As Object, e As EventArgs) Handles To写真27.Click
        コマンド図形挿入モード開始(宣言.布種.図8画像)
    End Sub
    ''' <summary>
    ''' When the progress line is already shown, it goes straight to M進捗線 mode with no dialog.
    ''' Otherwise the dialog decides through 進捗線挿入開始します whether that mode starts.
    ''' </summary>
    Public Sub 呼出コマンド進捗線()

        If プラ親父.工程要素くん.進捗くん.進捗線表示する Then
            編集モード指定セット_これはライト(宣言.種モード編集モード.M進捗線)
        Else

            Dim ダサイ As New ダイアログ_進捗(プラ親父, True)
            ' With exactly one selected column, that column's 起算日 pre-fills the dialog date. With
            ' none or several, the dialog keeps its own default.
            If 選択列リスト.Count = 1 Then
                ' 選択列リスト holds indexes into 中列リスト.
                Dim 仮列要素 = プラ親父.工程要素くん.中列リスト(選択列リスト(0))
                Dim 仮日付 = 仮列要素.起算日.デートタイム
                ダサイ.セット日付(仮日付)
            End If

            ダサイ.ShowDialog()
            If ダサイ.進捗線挿入開始します Then
                編集モード指定セット_これはライト(宣言.種モード編集モード.M進捗線)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Hides the line and resets its base date to Date.MinValue. The 進捗くん object itself is kept,
    ''' unlike the 出来高 clear, which drops its object.
    ''' </summary>
    Public Sub コマンド進捗線クリア()
        If MsgBox("進捗線を削除しますか？", vbYesNo, "確認") = vbYes Then
            プラ親父.工程要素くん.進捗くん.進捗線表示する = False
            プラ親父.工程要素くん.進捗くん.進捗線基準日 = Date.MinValue
            画面更新_中下のみ安藤セット("進捗線クリア")
        End If
    End Sub
    Private Sub 数値行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性R数値行ボタン.Click
        コマンドセット行属性(宣言.行属性.R数値行)
    End Sub
    Private Sub リスト選択行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行属性P文字リストボタン.Click
        コマンドセット行属性(宣言.行属性.P文字リスト)
    End Sub
    Private Sub 図形挿入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 図形挿入ToolStripMenuItem.Click
        呼出コマンドCMS図形挿入()
    End Sub
    Private Sub 矢矢ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 矢矢ToolStripMenuItem.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ1矢)
    End Sub
    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ7矢無)
    End Sub

    Private Sub ToolStripDropDownButton3_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton3.Click
        呼出コマンドCMS挿入()
    End Sub
    ''' <summary>
    ''' パターンモード sets 新背景です to False and 通常モード sets it to True.
    ''' </summary>
    Private Sub パターンモードToolStripMenuItem_Click(sender As Object, e As EventArgs)
        共有メモリ.新背景です = False
    End Sub
    Private Sub 通常モードToolStripMenuItem_Click(sender As Object, e As EventArgs)
        共有メモリ.新背景です = True
    End Sub


    Private Sub ボタン行の文字設定_Click(sender As Object, e As EventArgs) Handles ボタン行の文字設定.Click
        呼出コマンド文字書式()
    End Sub
    ''' <summary>
    ''' Needs at least one selected row. The dialog starts from a default Iセル中 format. Only when
    ''' exactly one row is selected and it has 文字情報くん does the dialog receive a deep copy of that
    ''' row's format, so edits do not touch the row before confirmation.
    ''' </summary>
    Private Sub 呼出コマンド文字書式()
        If 選択行リスト.Count = 0 Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        Dim 元テキスト情報 = New テキスト情報クラス(宣言.種フォント分類用.Iセル中)

        If 選択行リスト.Count = 1 Then
            Dim 仮行要素 = プラ親父.工程要素くん.下行リスト(選択行リスト(0))

            If Not IsNothing(仮行要素.文字情報くん) Then
                元テキスト情報 = 深コピ(仮行要素.文字情報くん)
            End If
        End If

        Dim ダサイ As New ダイアログプロパティ_テキスト情報(プラ親父, 元テキスト情報)
        ダサイ.ShowDialog()
        ' Each selected row gets its own deep copy of the result, so the rows never share one
        ' format object. For example, with 3 rows selected the dialog opens with the default
        ' format and its result is copied 3 times.
        If ダサイ.変更しました Then
            ' Despite its name, 仮行要素 is an index into 下行リスト.
            For Each 仮行要素 In 選択行リスト
                Dim B行要素 = プラ親父.工程要素くん.下行リスト(仮行要素)
                B行要素.文字情報くん = 深コピ(ダサイ.中間テキスト情報)
            Next
            画面更新_中下のみ安藤セット("行の文字書式設定")
        End If
    End Sub

    Private Sub ハンドルセット_イベントパネル親パネル更新() Handles ハンドルセット.イベントパネル親パネル更新
        画面更新_中下のみ安藤セット("図形のオプション変更")
    End Sub

    Private Sub ボタンCMS数0_Click(sender As Object, e As EventArgs) Handles ボタンCMS数0.Click
        セル文字ダイレクト入力("0")
    End Sub
    Private Sub ボタンCMS数1_Click(sender As Object, e As EventArgs) Handles ボタンCMS数1.Click
        セル文字ダイレクト入力("1")
    End Sub
    Private Sub ボタンCMS数2_Click(sender As Object, e As EventArgs) Handles ボタンCMS数2.Click
        セル文字ダイレクト入力("2")
    End Sub
    Private Sub ボタンCMS数3_Click(sender As Object, e As EventArgs) Handles ボタンCMS数3.Click
        セル文字ダイレクト入力("3")
    End Sub
    Private Sub ボタンCMS数4_Click(sender As Object, e As EventArgs) Handles ボタンCMS数4.Click
        セル文字ダイレクト入力("4")
    End Sub
    Private Sub ボタンCMS数5_Click(sender As Object, e As EventArgs) Handles ボタンCMS数5.Click
        セル文字ダイレクト入力("5")
    End Sub
    Private Sub ボタンCMS数6_Click(sender As Object, e As EventArgs) Handles ボタンCMS数6.Click
        セル文字ダイレクト入力("6")
    End Sub
    Private Sub ボタンCMS数7_Click(sender As Object, e As EventArgs) Handles ボタンCMS数7.Click
        セル文字ダイレクト入力("7")
    End Sub
    Private Sub ボタンCMS数8_Click(sender As Object, e As EventArgs) Handles ボタンCMS数8.Click
        セル文字ダイレクト入力("8")
    End Sub
    Private Sub ボタンCMS数9_Click(sender As Object, e As EventArgs) Handles ボタンCMS数9.Click
        セル文字ダイレクト入力("9")
    End Sub
    Private Sub ボタンCMS数s_Click(sender As Object, e As EventArgs) Handles ボタンCMS数セル.Click
        コマンド_セル編集開始テキスト呼出(Keys.None, True)
    End Sub
    ''' <summary>
    ''' Writes the string into the single selected cell through the same handler that cell textbox
    ''' edits use. It exits when there is no single target cell, when that cell is flagged ヌルです, or
    ''' when 選択セルリスト中 does not hold exactly one entry.
    ''' </summary>
    Public Sub セル文字ダイレクト入力(文字列 As String)
        Dim ヒダリターゲットセル = 取得_単一選択セル()
        If IsNothing(ヒダリターゲットセル) Then Exit Sub
        If ヒダリターゲットセル.ヌルです = True Then Exit Sub
        Dim どっち As Boolean = True
        ' どっち is always True, so this test reduces to 選択セルリスト中.Count = 1.
        If どっち = (選択セルリスト中.Count = 1) Then
            セルTB_イベント文字列編集した(宣言.種どのDGV.中下, ヒダリターゲットセル, 文字列)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Forwards PB中下's preview event to PB左下 and PB中上 with both rounded points, so the side panels
    ''' follow the drag.
    ''' </summary>
    Private Sub PB左下_イベント左下仮描画両方(丸め座標_現在 As Point, 丸め座標_もと As Point) Handles PB中下.イベント左下中上仮描画両方
        PB左下.マウスムーブ左下仮描画両方(丸め座標_現在, 丸め座標_もと)
        PB中上.マウスムーブ中上仮描画両方(丸め座標_現在, 丸め座標_もと)
    End Sub
    Private Sub PB左下_イベント左下仮描画(丸め座標_現在 As Point) Handles PB中下.イベント左下中上仮描画
        PB左下.マウスムーブ左下仮描画(丸め座標_現在)
        PB中上.マウスムーブ中上仮描画(丸め座標_現在)
    End Sub

    Private Sub PB中上_イベント印刷範囲設定呼出() Handles PB中上.イベント印刷範囲設定呼出
        呼出コマンド印刷範囲設定()
    End Sub

    Private Sub ToolStripButton18_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton18.Click
        MsgBox("インデント、太字,斜体,下線の文字設定はできません")
    End Sub

    ''' <summary>
    ''' Only explains that preview now works through PDF saving, then offers the same コマンド印刷(True)
    ''' call as the PDF save item.
    ''' </summary>
    Private Sub 印刷プレビューToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷プレビューToolStripMenuItem.Click
        MsgBox("PDF保存でプレビューできるようになりました。")
        If MsgBox("PDF保存しますか？", vbYesNo, "確認") = vbYes Then
            コマンド印刷(True)
        End If
    End Sub
    Private Sub PDF保存するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PDF保存するToolStripMenuItem.Click
        コマンド印刷(True)
    End Sub
    Private Sub 最新版をダウンロードToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 最新版をダウンロードToolStripMenuItem.Click
        ' Opens the download page with the shell's default handler.
        System.Diagnostics.Process.Start("https://download.example/HOTEI.htm")
    End Sub

    Private Sub 共有メモリクリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 共有メモリクリアToolStripMenuItem.Click
        クリップボード削除_コピー布袋達()
    End Sub

    Private Sub 共有メモリの図形を挿入して貼付ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 共有メモリの図形を挿入して貼付ToolStripMenuItem.Click
        コマンドクリップ図形の貼付()
    End Sub
    Private Sub 共有メモリの図形を名前をつけて保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 共有メモリの図形を名前をつけて保存ToolStripMenuItem.Click
        ファイルコマンド_保存_子明細名前をつけて()
    End Sub
    Private Sub 保存した図形を読込挿入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 保存した図形を読込挿入ToolStripMenuItem.Click
        ファイルコマンド_読込_子明細_行メニューから()
    End Sub
    ''' <summary>
    ''' Saves the current clipboard shape file under a new name. It exits when PB中下 reports no
    ''' clipboard shapes, when no file name is given, or when the target already exists, because
    ''' overwriting is refused rather than confirmed.
    ''' </summary>
    Public Sub ファイルコマンド_保存_子明細名前をつけて()
        Dim 選択あります = PB中下.判定_クリップ図形あります()

        If 選択あります = False Then Exit Sub

        画面更新_コマンド文字更新("共有メモリの図形に名前を付けて保存")
        Dim FSO As New FSOクラス
        Dim 保存ファイル名 As String = FSO.ファイル保存ダイアログからファイル名取得_子明細用()

        If 保存ファイル名 = "" Then
            MsgBox("ファイル名が指定されませんでした")
            Exit Sub
        End If

        If File.Exists(保存ファイル名) Then
            MsgBox("既に同じ名前のファイルがありますので、他の名前で保存してください。")
            Exit Sub
        End If

        Try
            Dim 読込みパス As String = パス_クリップボード布袋達コピーファイルフルパス()
            ' File.Copy without an overwrite flag would throw on an existing target, so the
            ' File.Exists check above lets the user see a clearer message first.
            File.Copy(読込みパス, 保存ファイル名)
            MsgBox("図形を名前をつけてファイルに保存しました")

        Catch ex As Exception
            MsgBox("ファイルの保存に失敗しました。")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Loads a saved file in the reverse direction. It deletes the clipboard copy file, copies the
    ''' chosen file to that path, and pastes only if the copy succeeded.
    ''' </summary>
    Public Sub ファイルコマンド_読込_子明細_行メニューから()
        Dim FSO As New FSOクラス

        Dim ファイル名 As String = FSO.ファイル開くダイアログからファイル名取得_子明細用()
        If ファイル名 = "" Then Exit Sub

        Try
            クリップボード削除_コピー布袋達()
            Dim 書込みパス As String = パス_クリップボード布袋達コピーファイルフルパス()
            System.IO.File.Copy(ファイル名, 書込みパス)
        Catch ex As Exception
            MsgBox("ファイルを開けませんでした。")
            Exit Sub
        End Try
        コマンドクリップ図形の貼付()
    End Sub

    Public Sub コマンドクリップ図形の貼付()

        PB中下.コマンド_クリップ図形貼付()
        コマンドキャンセル_モードまま_ペンまま()
    End Sub
    Public Sub コマンドクリップに図形コピー()
        ' Refuses the clipboard copy while プラ親父 reports that the 作成日数 check fails.
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、共有メモリは使えません")
            Exit Sub
        End If
        PB中下.コマンド_図形クリップコピー()
        コマンドキャンセル_モードまま_ペンまま()

    End Sub
    Public Sub コマンド図形コピー()
        PB中下.コマンド図形コピー()
        コマンドキャンセル_モードまま_ペンまま()
    End Sub
    Private Sub 全体変形伸縮移動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 全体変形伸縮移動ToolStripMenuItem.Click
        コマンド全体伸縮()
    End Sub
    ''' <summary>
    ''' Copies the selection into the clipboard list and refuses to continue when that fails, when
    ''' the list is Nothing, or when the list holds no shapes. On change, the dialog's transformed
    ''' set is pasted as new shapes, then コマンド図形削除 runs before the command is cancelled and the
    ''' screen redrawn.
    ''' </summary>
    Public Sub コマンド全体伸縮()

        Dim 工程線は選択されていますか = PB中下.クリップボード布袋リストをセットする_戻り値あり()
        If 工程線は選択されていますか = False Then MsgBox("工程線が選択されていません") : Exit Sub
        If IsNothing(PB中下.クリップボード布袋リスト) Then MsgBox("工程線が選択されていません") : Exit Sub
        If PB中下.クリップボード布袋リスト.布袋数 = 0 Then MsgBox("工程線が選択されていません") : Exit Sub

        Dim ダサイ As New ダイアログ_全体伸縮処理(PB中下.クリップボード布袋リスト, プラ親父)
        ダサイ.ShowDialog()

        If ダサイ.変更しました Then
            クリップ布袋達の貼付実行処理(ダサイ.仮布袋達)
            コマンド図形削除()
            コマンドキャンセル_モードまま_ペンまま()
            画面更新_中下のみ安藤セット("選択図形を全体変形")
        End If

    End Sub
    ''' <summary>
    ''' For each clip entry, moves its row into range, refreshes the screen-side data, and adds the
    ''' shape under a new ID. An empty list adds nothing.
    ''' </summary>
    Public Sub クリップ布袋達の貼付実行処理(引布袋達 As 布袋たちクラス)
        For Each クリップ布袋 In 引布袋達.パブ布袋クリップリスト
            Dim 仮布袋 = クリップ布袋.俺の布袋
            仮布袋.行を範囲内に移動(プラ親父)
            仮布袋.ノンシリ更新_画面(プラ親父)
            プラ親父.工程要素くん.ID付与してコピー布袋追加(仮布袋)
        Next

    End Sub

    Private Sub 選択日数前倒しToolStripMenuItem_Click(sender As Object, e As EventArgs)
        列コマンド選択してから前倒し()
    End Sub

    Private Sub 選択日数後ろ倒しToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選択日数後ろ倒しToolStripMenuItem.Click
        列コマンド選択してから後倒し()
    End Sub
    Public Sub 列コマンド選択してから前倒し()
        コマンド_図形選択_列移動(-1)
    End Sub
    Public Sub 列コマンド選択してから後倒し()
        コマンド_図形選択_列移動(+1)
    End Sub
    ''' <summary>
    ''' A negative value pulls the shapes earlier and a positive value pushes them later. The
    ''' shifted shapes are all those from the first selected column's start date onward.
    ''' </summary>
    Public Sub コマンド_図形選択_列移動(加算減算 As Integer)

        If 選択列リスト.Count > 0 Then
            選択列リスト.Sort()
            Dim 選択列稔 As Integer = 選択列リスト(0)
            Dim 選択列咲 As Integer = 選択列リスト(選択列リスト.Count - 1)
            Dim ＳデルタX As Double = プラ親父.工程要素くん.中列リスト(選択列稔).起算日.取得シリアル値半日考慮()
            ' Adding 1 makes the end exclusive. For example, if the last column ends at serial
            ' 104, Ｅデルタ1 is 105.
            Dim Ｅデルタ1 As Double = プラ親父.工程要素くん.中列リスト(選択列咲).終了日.取得シリアル値半日考慮() + 1
            ' A start serial of 0 or less stops the command silently, before any selection is
            ' changed.
            If ＳデルタX <= 0 Then Exit Sub
            コマンドキャンセル()
            ' Selects the shapes that start on or after the span start, then copies them to the
            ' clipboard list.
            PB中下.布袋選択_指定日以降(ＳデルタX)
            Dim 工程線は選択されていますか = PB中下.クリップボード布袋リストをセットする_戻り値あり()
            If 工程線は選択されていますか = False Then MsgBox("工程線がありません") : Exit Sub
            If IsNothing(PB中下.クリップボード布袋リスト) Then MsgBox("工程線が選択されていません") : Exit Sub
            If PB中下.クリップボード布袋リスト.布袋数 = 0 Then MsgBox("工程線が選択されていません") : Exit Sub
            If 加算減算 < 0 Then
                ' Moves the shapes back by the calendar width of the span. For example, with ＳデルタX
                ' = 100 and Ｅデルタ1 = 105, 列数 is 5, and a group starting at 120 is reset to start at
                ' 115.
                Dim 列数 As Double = Ｅデルタ1 - ＳデルタX
                If 列数 <= 0 Then
                    MsgBox("削除列がありません")
                    Exit Sub
                End If
                Dim 元の開始日 As Double = PB中下.クリップボード布袋リスト.俺達の開始日シリアル
                Dim 後開始日 = 元の開始日 - 列数
                PB中下.クリップボード布袋リスト.セット起算日(後開始日, プラ親父)

            Else
                Dim 休日 As 休日クラス = プラ親父.アプリ設定.休日くん
                ' A push counts only working days between the two serials under the 休日くん settings,
                ' so a span that holds only holidays gives 0 and is rejected.
                Dim 実働日数差 As Double = 日時モジュール.取得_実働日数差シリアル(ＳデルタX, Ｅデルタ1, 休日)
                If 実働日数差 <= 0 Then
                    MsgBox("選択列には実働日がありません")
                    Exit Sub
                End If
                PB中下.クリップボード布袋リスト.セット指定実働日数加算(実働日数差, プラ親父)
            End If

            クリップ布袋達の貼付実行処理(PB中下.クリップボード布袋リスト)
            コマンド図形削除()
            コマンドキャンセル_モードまま_ペンまま()
            画面更新_中下のみ安藤セット("「列削除的に図形を移動しました」")
            画面更新_ボタン更新()
        Else
            MsgBox("列が選択されていません")
        End If

    End Sub
    ''' <summary>
    ''' Opens the CMSライセンス menu at the current mouse position in screen coordinates.
    ''' </summary>
    Public Sub 呼び出しコマンドCMSライセンス()
        Dim int横位置 As Integer
        Dim int縦位置 As Integer
        Dim screenPoint As System.Drawing.Point = Cursor.Position
        int横位置 = screenPoint.X
        int縦位置 = screenPoint.Y
        CMSライセンス.Show(New System.Drawing.Point(int横位置, int縦位置))
    End Sub

    Private Sub ToolStripButton19_Click(sender As Object, e As EventArgs) Handles ToolStripButton19.Click
        呼び出しコマンドCMSライセンス()
    End Sub

    Private Sub 初回起動時のチェックボックスを呼出ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 初回起動時のチェックボックスを呼出ToolStripMenuItem.Click
        TsetDLL.CODECPARTS = -1
        TsetDLL.RockpertsDELL()
        ' Shows the first-launch dialog modally. Nothing is read back from it afterwards.
        Dim ダサイ As New 初回起動時のチェックボックス
        ダサイ.ShowDialog()
    End Sub
End Class
