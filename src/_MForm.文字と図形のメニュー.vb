' Handles menu, toolbar and canvas events of the main form for text and shape formatting, title
' layouts, stepping the date range, row attributes, cell joining and zoom. Most handlers forward
' to a command method. The command changes state under プラ親父 (its settings, 工程要素くん, 色線文字くん, 表紙くん)
' or the shapes selected in PB中下. It then redraws the affected picture box, passes a label to the
' log call and refreshes the buttons. Selection is checked in a fixed order: selected shapes, then
' column and row selections, then the left, middle and right cell lists.
Imports VELLEVIK.宣言

Partial Public Class _MForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets vertical (True) or horizontal (False) writing. The current upper and lower text
    ''' defaults in ポプリ設定 are updated first and stay changed on every path, so new text follows the
    ''' choice even when nothing is selected. Selected shapes take priority: both their upper and
    ''' lower text get the flag, and cell selections are ignored. Otherwise only the first non-empty
    ''' cell list is edited, in the order left, middle, right.
    ''' </summary>
    Public Sub コマンドフォントタテヨコ設定(ByVal タテです As Boolean)
        '-----------------------------
        プラ親父.ポプリ設定.現在文字上.タテ書き = タテです
        プラ親父.ポプリ設定.現在文字下.タテ書き = タテです
        '-----------------------------
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        '-----------------------------
        If 選択布袋リスト.Count > 0 Then
            For Each あ As 布袋クラス In 選択布袋リスト
                あ.図形情報くん.文字情報上.タテ書き = タテです
                あ.図形情報くん.文字情報下.タテ書き = タテです
            Next
        Else
            ' A column or row selection leaves here before any cell changes, with no redraw or log
            ' entry, but the defaults above are already set.
            If 選択列リスト.Count > 0 Then
                Exit Sub
            End If
            If 選択行リスト.Count > 0 Then
                Exit Sub
            End If
            If 選択セルリスト左.Count > 0 Then
                For Each あ14 As 行列番号クラス In 選択セルリスト左
                    ' Left and right cells are fetched as objects and edited in place. Middle
                    ' cells are changed through a setter on プラ親父, by column and row.
                    Dim あ15 As セル要素クラス左右 = プラ親父.指定セル左(あ14.列, あ14.行)
                    あ15.文字書式.タテ書き = タテです
                Next
            ElseIf 選択セルリスト中.Count > 0 Then
                For Each あ16 As 行列番号クラス In 選択セルリスト中
                    プラ親父.指定セル中にセット文字タテヨコ(あ16.列, あ16.行, タテです)
                Next
            ElseIf 選択セルリスト右.Count > 0 Then
                For Each あ17 As 行列番号クラス In 選択セルリスト右
                    Dim あ18 As セル要素クラス左右 = プラ親父.指定セル右(あ17.列, あ17.行)
                    あ18.文字書式.タテ書き = タテです
                Next
            Else
                ' Nothing selected: return with only the defaults changed.
                Exit Sub
            End If
        End If

        ' The redraw follows the same order as the edit. Shapes redraw the whole middle pane;
        ' otherwise only the pane whose cell list was edited is redrawn.
        If PB中下.選択布袋idリスト.Count > 0 Then
            PB中下.画面更新中下_全画面()
        Else
            ' Column or row selections skip the pane redraw and jump to the shared ending.
            If 選択列リスト.Count > 0 Then GoTo a1
            If 選択行リスト.Count > 0 Then GoTo a1
            If 選択セルリスト左.Count > 0 Then
                PB左下.画面更新左下()
            ElseIf 選択セルリスト中.Count > 0 Then
                PB中下.画面更新中下_全画面()
            ElseIf 選択セルリスト右.Count > 0 Then
                PB右下.画面更新右下()
            End If
        End If
' Every path that edited text ends here: a log entry labelled as a text-format change, then a
' refresh of the buttons and the selected cells.
a1:
        安藤ログ追加("「文字の書式変更」")
        画面更新_ボタン更新()
        画面更新_選択セルを描画()
    End Sub

    ''' <summary>
    ''' The toolbar, menu and context-menu items below forward in groups to the same few font
    ''' commands, so a change to one command reaches all of its entry points.
    ''' </summary>
    Private Sub 文字色ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 字ボ11色.Click
        コマンドフォント色設定()
    End Sub

    Private Sub フォント名ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 字ボ12フォント名.Click
        呼出コマンドフォント名設定()
    End Sub

    Private Sub フォントサイズToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 字ボ13サイズ.Click
        コマンドフォントサイズ設定()
    End Sub

    Private Sub 文字色ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 文字色ToolStripMenuItem1.Click
        コマンドフォント色設定()
    End Sub

    Private Sub フォントToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles フォントToolStripMenuItem.Click
        呼出コマンドフォント名設定()
    End Sub

    Private Sub フォントサイズToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles フォントサイズToolStripMenuItem1.Click
        コマンドフォントサイズ設定()
    End Sub

    Private Sub 文字配置ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字配置ToolStripMenuItem.Click
        コマンドフォント配置設定()
    End Sub

    Private Sub 文字スタイルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字スタイルToolStripMenuItem.Click
        コマンドフォントスタイル設定()
    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles 文字色MenuItem19.Click
        コマンドフォント色設定()
    End Sub

    Private Sub フォント名MenuItem34_Click(sender As Object, e As EventArgs) Handles フォント名MenuItem34.Click
        呼出コマンドフォント名設定()
    End Sub

    Private Sub フォントサイズMenuItem35_Click(sender As Object, e As EventArgs) Handles フォントサイズMenuItem35.Click
        コマンドフォントサイズ設定()
    End Sub

    Private Sub 文字配置MenuItem41_Click(sender As Object, e As EventArgs) Handles 文字配置MenuItem41.Click
        コマンドフォント配置設定()
    End Sub

    Private Sub 文字スタイルMenuItem43_Click(sender As Object, e As EventArgs) Handles 文字スタイルMenuItem43.Click
        コマンドフォントスタイル設定()
    End Sub

    Private Sub 字ボ2サイズ_Click(sender As Object, e As EventArgs) Handles 字ボ2サイズ.Click
        コマンドフォントサイズ設定()
    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripLabel1.Click
        呼出コマンドセル背景色()
    End Sub

    Private Sub ToolStripButton31_Click_1(sender As Object, e As EventArgs) Handles 用紙ボタン.Click
        呼出コマンド用紙設定()
    End Sub

    Private Sub ToolStripButton29_Click_1(sender As Object, e As EventArgs)
        呼出コマンド休日設定()
    End Sub

    ''' <summary>
    ''' Walks the user through the setup dialogs one after another, with message boxes between them.
    ''' It exits at once when read-only. When プラ今回ゼロ工程作成中です is True, the print-range step is skipped
    ''' and zero-setting resets follow the preference dialog. Layout and drawing detail dialogs sit
    ''' behind Yes/No questions; the paper layout, preference and title steps always run.
    ''' </summary>
    Sub コマンド初期設定ウィザード()
        '-----------------------------
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、読み取り専用です")
            Exit Sub
        End If
        '-----------------------------
        MsgBox("新しい工程表の作成ウィザードを開始します。" & vbCrLf & "（これらの設定内容は全てあとからでも設定できます。）")
        MsgBox("工程表用紙の基本レイアウトを設定します")
        呼出コマンド帳票選択()
        '-----------------------------
        If プラ今回ゼロ工程作成中です = False Then
            MsgBox("作成期間を設定します" & vbCrLf & "※作成期間はあとからでも自由に変更できます。")
            呼出コマンド印刷範囲設定()
        End If
        '-----------------------------
        呼出コマンド_好みの分かれる設定()
        ' The resets come after the preference dialog, so they override what that dialog wrote to
        ' アプリ設定 and 色線文字くん. The date-line day count is set to 1 after the reset so the reset
        ' cannot overwrite it.
        If プラ今回ゼロ工程作成中です Then
            プラ親父.アプリ設定.ゼロ設定する()

            プラ親父.色線文字くん.ゼロ設定する()

            プラ親父.アプリ設定.帳票設定_日付線日数 = 1
        End If
        '-----------------------------
        If MsgBox("用紙レイアウトの詳細設定をしますか?" & vbCrLf & "（全てあとからでも設定できます）", vbYesNo) = MsgBoxResult.Yes Then
            MsgBox("行の初期設定を行います")
            呼出コマンド行の初期設定()
            MsgBox("行の右クリックから「特殊行の設定」で" & vbCrLf & "いろんな行設定ができますので" & vbCrLf & "ウィザード完了後に設定してください。")
            MsgBox("次に「日付け欄の表示内容」を設定します")
            呼出コマンド日付欄の表示内容()
            MsgBox("「工程表左側の工程名欄」を設定します")
            呼出コマンド左上ダイアログ()
            If MsgBox("カレンダーの休日を設定しますか?" & vbCrLf & "（列の右クリックでも設定できます）", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンド休日設定()
            End If
            If MsgBox("セル内の文字の配置方法を設定しますか?" & vbCrLf & "（あとからでも設定できます）", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンドセル文字配置の規定値()
            End If
        End If
        '-----------------------------
        If MsgBox("作図の詳細設定をしますか?" & vbCrLf & "（全てあとからでも設定できます）", vbYesNo) = MsgBoxResult.Yes Then
            If MsgBox("休日の背景色を設定しますか？", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンド曜日の背景設定()
            End If
            If MsgBox("工程線の初期値（デフォルト設定）を変更しますか？", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンドデフォルト工程線()
            End If
            If MsgBox("工程表各部の枠線（罫線）の印刷太さを設定しますか？", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンド罫線の太さ()
            End If
            If MsgBox("工程表各部の標準フォントを設定しますか？", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンド_全体フォント()
            End If
            If MsgBox("登録線の印刷太さを設定しますか？", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンド_既定線の印刷太さ()
            End If
            If MsgBox("作図形状を微調整できますが変更しますか？", vbYesNo) = MsgBoxResult.Yes Then
                呼出コマンド作図設定()
            End If
        End If
        '-----------------------------
        MsgBox("タイトル欄の編集画面を開きます。")
        呼出コマンドタイトル画面()
        ' Opens the title drop-down so the layout list named in the next message is visible.
        TSタイトルドロップ.ShowDropDown()

        MsgBox("画面左の「レイアウトを選ぶ」から" & vbCrLf & "ご希望の形に近いものを選んでから編集してください" & vbCrLf)
        MsgBox("「タイトル編集」で初期設定ウィザードは完了です。" & vbCrLf & vbCrLf & "それでは本日もご安全に！")

        画面更新_仮描画_画面ロックグレーアウト()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Both branches assign all four text flags and all four hatch colours, so earlier values never
    ''' survive. The dialog's return value is not checked, so カラフルにする is read however the dialog was
    ''' closed.
    ''' </summary>
    Private Sub 呼出コマンド_好みの分かれる設定()
        ' The dialog receives プラ親父 itself. The colour scheme below applies only when no zero
        ' process is being created; the full redraw runs in both cases.
        Dim あ As New ダイアログ_好みの分かれる設定(プラ親父)
        'ダイアログの表示
        あ.ShowDialog()
        If プラ今回ゼロ工程作成中です Then
        Else
            ' True gives red hatching and non-black text for Sunday and specified holidays and
            ' working days; False gives black for all of them.
            If あ.カラフルにする Then
                プラ親父.色線文字くん.日曜文字黒くする = False
                プラ親父.色線文字くん.指定休日文字黒くする = False
                プラ親父.色線文字くん.日曜稼働日文字黒くする = False
                プラ親父.色線文字くん.指定稼働日文字黒くする = False

                プラ親父.色線文字くん.背景色_日曜日休日.ハッチ色 = Color.Red
                プラ親父.色線文字くん.背景色_指定休日.ハッチ色 = Color.Red
                プラ親父.色線文字くん.背景色_指定作業日.ハッチ色 = Color.Red
                プラ親父.色線文字くん.背景色_日曜作業日.ハッチ色 = Color.Red
            Else
                プラ親父.色線文字くん.日曜文字黒くする = True
                プラ親父.色線文字くん.指定休日文字黒くする = True
                プラ親父.色線文字くん.日曜稼働日文字黒くする = True
                プラ親父.色線文字くん.指定稼働日文字黒くする = True

                プラ親父.色線文字くん.背景色_日曜日休日.ハッチ色 = Color.Black
                プラ親父.色線文字くん.背景色_指定休日.ハッチ色 = Color.Black
                プラ親父.色線文字くん.背景色_指定作業日.ハッチ色 = Color.Black
                プラ親父.色線文字くん.背景色_日曜作業日.ハッチ色 = Color.Black
            End If
        End If
        画面更新_全て()
    End Sub

    ''' <summary>
    ''' Item 0 registers an original image and items 1 to 7 pick preset title layouts, all through
    ''' コマンドタイトル書式セット.
    ''' </summary>
    Private Sub オリジナル画像を登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles オリジナル画像を登録ToolStripMenuItem.Click
        コマンドタイトル書式セット(0)
    End Sub

    Private Sub 書式１ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 書式１ToolStripMenuItem.Click
        コマンドタイトル書式セット(1)
    End Sub

    Private Sub 書式２ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 書式２ToolStripMenuItem.Click
        コマンドタイトル書式セット(2)
    End Sub

    Private Sub 書式３ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 書式３ToolStripMenuItem.Click
        コマンドタイトル書式セット(3)
    End Sub

    Private Sub 書式４ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 書式４ToolStripMenuItem.Click
        コマンドタイトル書式セット(4)
    End Sub

    Private Sub 書式５ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 書式５ToolStripMenuItem.Click
        コマンドタイトル書式セット(5)
    End Sub

    Private Sub 書式６ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 書式６ToolStripMenuItem.Click
        コマンドタイトル書式セット(6)
    End Sub

    Private Sub レイアウト７ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles レイアウト７ToolStripMenuItem.Click
        コマンドタイトル書式セット(7)
    End Sub

    ''' <summary>
    ''' Applies title layout 引数 through the matching 書式セット method of 表紙くん. A value outside 0 to 7
    ''' matches no case, so only the button refresh runs. Only 0 also refreshes the title image,
    ''' after the buttons. For example, 0 calls 書式セット0, 画面更新_ボタン更新, then コマンドタイトル画像更新; 3 stops after
    ''' the button refresh.
    ''' </summary>
    Sub コマンドタイトル書式セット(引数 As Integer)
        Select Case 引数
            Case 0
                プラ親父.表紙くん.書式セット0()
            Case 1
                プラ親父.表紙くん.書式セット1()
            Case 2
                プラ親父.表紙くん.書式セット2()
            Case 3
                プラ親父.表紙くん.書式セット3()
            Case 4
                プラ親父.表紙くん.書式セット4()
            Case 5
                プラ親父.表紙くん.書式セット5()
            Case 6
                プラ親父.表紙くん.書式セット6()
            Case 7
                プラ親父.表紙くん.書式セット7()
        End Select
        画面更新_ボタン更新()
        Select Case 引数
            Case 0
                コマンドタイトル画像更新()
        End Select
        Exit Sub
    End Sub


    ''' <summary>
    ''' Redraws the whole middle pane whenever PB中下 raises its display-refresh event.
    ''' </summary>
    Private Sub PB中下_イベント中下表示更新() Handles PB中下.イベント中下表示更新
        PB中下.画面更新中下_全画面()
        Exit Sub
    End Sub

    Private Sub TSスナップ図形_ButtonClick(sender As Object, e As EventArgs) Handles ボタンスナップ.ButtonClick
        コマンド日割切替_図形()
    End Sub

    Private Sub TS連続_Click(sender As Object, e As EventArgs) Handles ボタン連続.Click
        コマンド連続切替()
    End Sub


    ''' <summary>
    ''' Cancels any running command before selecting the shape by ID, so the copy command starts
    ''' from that shape rather than from a half-finished operation.
    ''' </summary>
    Private Sub PB中下_イベント書式ゲットしてコピー開始(ByVal 布袋ID As Integer) Handles PB中下.イベント書式ゲットしてコピー開始
        コマンドキャンセル()
        PB中下.布袋選択(布袋ID)
        コマンド図形コピー()

    End Sub

    ''' <summary>
    ''' Same cancel-then-select order as above, before the property copy starts.
    ''' </summary>
    Private Sub PB中下_イベント書式ゲットしてプロパティコピー開始(布袋ID As Integer) Handles PB中下.イベント書式ゲットしてプロパティコピー開始
        コマンドキャンセル()
        PB中下.布袋選択(布袋ID)
        コマンド書式ゲットしてプロパティコピー開始()
    End Sub

    ''' <summary>
    ''' Loads the shape's pen format into the current settings before entering edit mode from that
    ''' shape, so editing starts with the shape's own style.
    ''' </summary>
    Private Sub PB中下_イベント書式ゲットして編集開始(ByVal 布袋ID As Integer) Handles PB中下.イベント書式ゲットして編集開始
        Dim 仮布袋 As 布袋クラス = プラ親父.工程要素くん.指定布袋(布袋ID)
        プラ親父.現在ペン書式ポプリにセット(仮布袋)
        編集モード指定セット既存布袋から(仮布袋)
    End Sub

    Private Sub PB中下_イベントボタン更新() Handles PB中下.イベントボタン更新
        画面更新_ボタン更新()
    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs)
        編集モード指定セット_これはライト(種モード編集モード.L書式ゲッツ)
    End Sub

    ''' <summary>
    ''' Same two steps as the edit-start handler above, run when PB中下 asks for a shape to be
    ''' redrawn.
    ''' </summary>
    Sub コマンド指定布袋を再描画する(仮布袋 As 布袋クラス) Handles PB中下.イベント指定布袋を再描画する
        プラ親父.現在ペン書式ポプリにセット(仮布袋)
        編集モード指定セット既存布袋から(仮布袋)
    End Sub

    ''' <summary>
    ''' Shift held steps back 1 day; otherwise 7.
    ''' </summary>
    Private Sub 日戻すToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ボタン日戻し7.Click
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            コマンド日付戻す(1)
        Else
            コマンド日付戻す(7)
        End If
    End Sub

    Private Sub 日戻すToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ボタン日戻し28.Click
        コマンド日付戻す(28)
    End Sub

    ''' <summary>
    ''' Ctrl is tested before Shift: Ctrl or Ctrl+Shift gives 28 days, Shift alone 1, no modifier 7.
    ''' </summary>
    Private Sub ボタン日戻し_ButtonClick(sender As Object, e As EventArgs) Handles ボタン日戻し.ButtonClick
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            コマンド日付戻す(28)
        Else
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                コマンド日付戻す(1)
            Else
                コマンド日付戻す(7)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same modifier rules as the back button: Ctrl 28, Shift 1, otherwise 7 days forward.
    ''' </summary>
    Private Sub ボタン日進め_ButtonClick(sender As Object, e As EventArgs) Handles ボタン日進め.ButtonClick
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            コマンド日付進める(28)
        Else
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                コマンド日付進める(1)
            Else
                コマンド日付進める(7)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shift held steps forward 1 day; otherwise 7.
    ''' </summary>
    Private Sub ボタン日進め7_Click(sender As Object, e As EventArgs) Handles ボタン日進め7.Click
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            コマンド日付進める(1)
        Else
            コマンド日付進める(7)
        End If
    End Sub

    Private Sub ボタン日進め28_Click(sender As Object, e As EventArgs) Handles ボタン日進め28.Click
        コマンド日付進める(28)
    End Sub


    ''' <summary>
    ''' Moves the print period back. The read-only check comes first, so nothing changes when it is
    ''' blocked. In master mode 日数 is ignored and the period moves one month; otherwise it moves 日数
    ''' days, e.g. 7 from the plain back button. A full redraw for the new period follows.
    ''' </summary>
    Sub コマンド日付戻す(ByVal 日数 As Integer)
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、読み取り専用です")
            Exit Sub
        End If
        '-----------------------------
        If 共有メモリ.マスターモードです Then
            プラ親父.アプリ設定.印刷期間イチ月戻す(プラ親父)
        Else
            プラ親父.アプリ設定.印刷期間戻す(日数, プラ親父)
        End If
        画面更新_表示期間変更_本当の全部()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Forward version of コマンド日付戻す, with the same read-only check and the same master-mode month
    ''' step.
    ''' </summary>
    Sub コマンド日付進める(ByVal 日数 As Integer)
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、読み取り専用です")
            Exit Sub
        End If
        '-----------------------------
        If 共有メモリ.マスターモードです Then
            プラ親父.アプリ設定.印刷期間イチ月進む(プラ親父)
        Else
            プラ親父.アプリ設定.印刷期間進める(日数, プラ親父)
        End If

        画面更新_表示期間変更_本当の全部()
        Exit Sub
    End Sub

    Private Sub ToolStripButton17_Click_1(sender As Object, e As EventArgs)
        呼出コマンドデフォルト工程線()
    End Sub

    ''' <summary>
    ''' Each row-attribute item passes one 宣言.行属性 value to コマンドセット行属性.
    ''' </summary>
    Private Sub ToolStripMenuItem35_Click(sender As Object, e As EventArgs) Handles 行属性M年間文字.Click
        コマンドセット行属性(宣言.行属性.M文字年間)
    End Sub

    Private Sub 行属性k週間文字_Click(sender As Object, e As EventArgs) Handles 行属性k週間文字.Click
        コマンドセット行属性(宣言.行属性.K文字週間)
    End Sub


    Private Sub 行属性L月間文字_Click(sender As Object, e As EventArgs) Handles 行属性L月間文字.Click
        コマンドセット行属性(宣言.行属性.L文字月間)
    End Sub

    Private Sub 行属性Nタテ線なし_Click(sender As Object, e As EventArgs) Handles 行属性Nタテ線なし.Click
        コマンドセット行属性(宣言.行属性.Nタテ線なし)
    End Sub

    ''' <summary>
    ''' A right-click on a shape handle and a right-click on a shape in PB中下 both end here and open
    ''' the shape context menu. The shape flag is not read.
    ''' </summary>
    Private Sub ハンドルセット_イベントハンドル布袋右クリック(id As Integer, 図形です As Boolean) Handles ハンドルセット.イベントハンドル布袋右クリック
        呼出コマンドCMS布袋(id)
    End Sub

    ''' <summary>
    ''' Shows the photo dialog for one shape. A change redraws and logs it. A delete removes the
    ''' shape, cancels the current command, then redraws. Closing with neither still redraws, under
    ''' a generic label.
    ''' </summary>
    Private Sub 呼出コマンド写真ダイアログ(ByVal 布袋id As Integer) Handles ハンドルセット.イベント写真ダイアログ呼出
        Dim あ As New ダイアログ写真(プラ親父, 布袋id)
        'フォームの表示
        あ.ShowDialog()
        'フォームが閉じられた後の処理
        If あ.変更しました Then
            画面更新_中下のみ安藤セット("「画像の変更」")
        Else
            If あ.削除します Then
                ' Walks backwards from the last index, e.g. 4 down to 0 for five shapes, so
                ' RemoveAt never shifts an unvisited item. It stops at the first match. With no
                ' match the list is left unchanged.
                Dim あい2 As Integer = プラ親父.工程要素くん.布袋リスト.Count - 1
                Dim あうえ As Integer
                For あうえ = あい2 To 0 Step -1
                    Dim あ3 As 布袋クラス = プラ親父.工程要素くん.布袋リスト(あうえ)
                    If あ3.布袋ID = 布袋id Then
                        プラ親父.工程要素くん.布袋リスト.RemoveAt(あうえ)
                        Exit For
                    End If
                Next
                コマンドキャンセル()
                画面更新_中下のみ安藤セット("「画像の削除」")
            Else
                画面更新_中下のみ安藤セット("画像の編集ダイアログ")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares and shows the shape context menu. All seven end and fill items are first unchecked
    ''' and enabled, so no state carries over from an earlier opening. With exactly one selected
    ''' shape, the items matching its fill and start/end shapes are checked; with none or several,
    ''' all seven are disabled. A value with no matching case leaves its items unchecked. The id
    ''' argument is not read; the menu follows PB中下's selection.
    ''' </summary>
    Sub 呼出コマンドCMS布袋(id As Integer)

        T端部白.Checked = False
        T端部黒.Checked = False
        T端部透明.Checked = False
        T起点円.Checked = False
        T起点半円.Checked = False
        T終点円.Checked = False
        T終点半円.Checked = False
        T端部白.Enabled = True
        T端部黒.Enabled = True
        T端部透明.Enabled = True
        T起点円.Enabled = True
        T起点半円.Enabled = True
        T終点円.Enabled = True
        T終点半円.Enabled = True

        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 選択布袋リスト.Count = 1 Then
            Dim あ1 As 布袋クラス = 選択布袋リスト(0)
            Select Case あ1.図形情報くん.端部塗潰
                Case 宣言.種作図円塗.白
                    T端部白.Checked = True
                Case 宣言.種作図円塗.黒
                    T端部黒.Checked = True
                Case 宣言.種作図円塗.透
                    T端部透明.Checked = True
            End Select
            Select Case あ1.図形情報くん.左円形
                Case 宣言.種作図円形.円
                    T起点円.Checked = True
                Case 宣言.種作図円形.引出
                    T起点半円.Checked = True
            End Select
            Select Case あ1.図形情報くん.右円形
                Case 宣言.種作図円形.円
                    T終点円.Checked = True
                Case 宣言.種作図円形.引出
                    T終点半円.Checked = True
            End Select
        Else
            T端部白.Enabled = False
            T端部黒.Enabled = False
            T端部透明.Enabled = False
            T起点円.Enabled = False
            T起点半円.Enabled = False
            T終点円.Enabled = False
            T終点半円.Enabled = False
        End If

        ' Cursor.Position is in screen coordinates, which is what Show(Point) expects for a
        ' context menu strip.
        Dim あ2 As Point = Cursor.Position
        Dim あ3 As Integer = あ2.X
        Dim あ4 As Integer = あ2.Y
        CMS布袋.Show(New Point(あ3, あ4))
    End Sub

    ''' <summary>
    ''' The どれ argument is not used; the shape flag is passed as False.
    ''' </summary>
    Private Sub PB中下_イベント布袋右クリック(ByVal 布袋ID As Integer, どれ As 種どのDGV) Handles PB中下.イベント布袋右クリック
        ハンドルセット_イベントハンドル布袋右クリック(布袋ID, False)
    End Sub

    ''' <summary>
    ''' The start/end items act only with exactly one selected shape, the same case in which the
    ''' menu enables them. They set 左円形 (start) or 右円形 (end) to 円 or 引出.
    ''' </summary>
    Private Sub T起点円_Click(sender As Object, e As EventArgs) Handles T起点円.Click
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 選択布袋リスト.Count = 1 Then
            Dim あ1 As 布袋クラス = 選択布袋リスト(0)
            あ1.図形情報くん.左円形 = 宣言.種作図円形.円
            画面更新_中下のみ安藤セット("「工程線の形状変更」")
        End If
    End Sub

    Private Sub T起点半円_Click(sender As Object, e As EventArgs) Handles T起点半円.Click
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 選択布袋リスト.Count = 1 Then
            Dim あ1 As 布袋クラス = 選択布袋リスト(0)
            あ1.図形情報くん.左円形 = 宣言.種作図円形.引出
            画面更新_中下のみ安藤セット("「工程線の形状変更」")
        End If
    End Sub

    Private Sub T終点円_Click(sender As Object, e As EventArgs) Handles T終点円.Click
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 選択布袋リスト.Count = 1 Then
            Dim あ1 As 布袋クラス = 選択布袋リスト(0)
            あ1.図形情報くん.右円形 = 宣言.種作図円形.円
            画面更新_中下のみ安藤セット("「工程線の形状変更」")
        End If
    End Sub

    Private Sub T終点半円_Click(sender As Object, e As EventArgs) Handles T終点半円.Click
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 選択布袋リスト.Count = 1 Then
            Dim あ1 As 布袋クラス = PB中下.選択布袋リスト(0)
            あ1.図形情報くん.右円形 = 宣言.種作図円形.引出
            画面更新_中下のみ安藤セット("「工程線の形状変更」")
        End If
    End Sub

    ''' <summary>
    ''' The fill items set the default fill first, then apply it to the selection.
    ''' </summary>
    Private Sub T端部白_Click(sender As Object, e As EventArgs) Handles T端部白.Click
        コマンド端部塗つぶし白にする()
    End Sub

    Private Sub T端部黒_Click(sender As Object, e As EventArgs) Handles T端部黒.Click
        コマンド端部塗つぶし黒にする()
    End Sub

    Private Sub T端部透明_Click(sender As Object, e As EventArgs) Handles T端部透明.Click
        コマンド端部塗つぶし透明にする()
    End Sub

    ''' <summary>
    ''' Copies the current default fill in ポプリ設定 to every selected shape. With no selection nothing
    ''' is redrawn or logged, but the default set by the caller stays.
    ''' </summary>
    Sub 選択中の端部をセット()
        Dim 選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 選択布袋リスト.Count > 0 Then
            For Each あ1 As 布袋クラス In 選択布袋リスト
                あ1.図形情報くん.端部塗潰 = プラ親父.ポプリ設定.現在図形塗潰
            Next
            画面更新_中下のみ安藤セット("「工程線の形状変更」")
        End If
    End Sub

    ''' <summary>
    ''' The default must be set before 選択中の端部をセット, because that method reads it. The buttons are
    ''' refreshed whether or not a shape was changed, so they show the new default.
    ''' </summary>
    Sub コマンド端部塗つぶし白にする()
        プラ親父.ポプリ設定.現在図形塗潰 = 宣言.種作図円塗.白
        選択中の端部をセット()
        画面更新_ボタン更新()
    End Sub

    Sub コマンド端部塗つぶし黒にする()
        プラ親父.ポプリ設定.現在図形塗潰 = 宣言.種作図円塗.黒
        選択中の端部をセット()
        画面更新_ボタン更新()
    End Sub

    Sub コマンド端部塗つぶし透明にする()
        プラ親父.ポプリ設定.現在図形塗潰 = 宣言.種作図円塗.透
        選択中の端部をセット()
        画面更新_ボタン更新()
    End Sub

    ''' <summary>
    ''' Further menu items reach the same three fill commands.
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem38.Click
        コマンド端部塗つぶし白にする()
    End Sub

    Private Sub ToolStripMenuItem39_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem39.Click
        コマンド端部塗つぶし黒にする()
    End Sub

    Private Sub ToolStripMenuItem40_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem40.Click
        コマンド端部塗つぶし透明にする()
    End Sub


    Private Sub 行属性O背景なし_Click(sender As Object, e As EventArgs) Handles 行属性O背景なし.Click
        コマンドセット行属性(宣言.行属性.O背景なし)
    End Sub

    Private Sub ToolStripButton1_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        呼出コマンドデフォルト工程線()
    End Sub


    Private Sub ToolStripButton15_Click(sender As Object, e As EventArgs) Handles ボタン書式コピー.Click
        編集モード指定セット_これはライト(種モード編集モード.K書式コピー)
    End Sub

    Private Sub ToolStripButton15_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton15.Click
        呼出コマンドレイアウト()
    End Sub

    ''' <summary>
    ''' Shared ending for an edit in one pane: redraw that pane, pass the label to the log call,
    ''' then refresh the buttons.
    ''' </summary>
    Sub 画面更新_中下のみ安藤セット(文字列 As String)
        PB中下.画面更新中下_全画面()
        安藤ログ追加(文字列)
        画面更新_ボタン更新()
    End Sub

    Sub 画面更新_左下のみ安藤セット(文字列 As String)
        PB左下.画面更新左下()
        安藤ログ追加(文字列)
        画面更新_ボタン更新()
    End Sub

    Sub 画面更新_右下のみ安藤セット(文字列 As String)
        PB右下.画面更新右下()
        安藤ログ追加(文字列)
        画面更新_ボタン更新()
    End Sub


    Private Sub ToolStripButton12_ButtonClick(sender As Object, e As EventArgs) Handles TSB印刷親.ButtonClick
        コマンド印刷(False)
    End Sub

    Private Sub 印刷するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷するToolStripMenuItem.Click
        コマンド印刷(False)
    End Sub

    Private Sub 印刷範囲ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷範囲ToolStripMenuItem.Click
        呼出コマンド印刷範囲設定()
    End Sub

    Private Sub 印刷設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷設定ToolStripMenuItem.Click
        呼出コマンド用紙設定()
    End Sub

    ''' <summary>
    ''' Cells cannot truly be merged. For selected left or right cells, the vertical and horizontal
    ''' lines between them are set to none instead. Middle cells, columns and rows are refused with
    ''' a message, checked in that order before the side panes. The left list is checked before the
    ''' right, so with both selected only the left changes. True is passed for the left list and
    ''' False for the right.
    ''' </summary>
    Sub コマンドセル結合()
        If 選択セルリスト中.Count > 0 Then
            MsgBox("工程表内のセルは結合できません")
            Exit Sub
        End If
        If 選択列リスト.Count > 0 Then
            MsgBox("列は結合できません")
            Exit Sub
        End If
        If 選択行リスト.Count > 0 Then
            MsgBox("行は結合できません")
            Exit Sub
        End If
        If 選択セルリスト左.Count > 0 Then
            '-----------------------------
            Dim 罫線セットCLS As New 罫線セットクラス
            罫線セットCLS.タ = 種線アプリ選択.Aなし
            罫線セットCLS.ヨ = 種線アプリ選択.Aなし
            プラ親父.工程要素くん.セット今罫線_セルリスト左右(選択セルリスト左, 罫線セットCLS, True)
            画面更新_左下のみ安藤セット("「セルの結合」")
            ' 言いました stays True after the first time, so later left-pane merges show no
            ' explanation. The right-pane branch below shows its message on every call.
            If 言いました = False Then
                言いました = True
                MsgBox("本アプリでセルの結合はできません" & vbCrLf & "セルの間の罫線を「なし」に設定しました")
            End If
            Exit Sub
            '-----------------------------
        End If
        If 選択セルリスト右.Count > 0 Then
            '-----------------------------
            Dim 罫線セットCLS As New 罫線セットクラス
            罫線セットCLS.タ = 種線アプリ選択.Aなし
            罫線セットCLS.ヨ = 種線アプリ選択.Aなし
            プラ親父.工程要素くん.セット今罫線_セルリスト左右(選択セルリスト右, 罫線セットCLS, False)
            画面更新_右下のみ安藤セット("「セルの結合」")
            MsgBox("本アプリでセルの結合はできません" & vbCrLf & "セルの間の罫線を「なし」に設定しました")
            Exit Sub
            '-----------------------------
        End If
        ' Reached only when every selection list is empty.
        MsgBox("セルが選択されていません")
    End Sub
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        コマンドセル結合()
    End Sub

    Private Sub セル結合ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles セル結合ToolStripMenuItem.Click
        コマンドセル結合()
    End Sub

    Private Sub ToolStripMenuItem34_Click(sender As Object, e As EventArgs) Handles ズーム200.Click
        警告拡大(200)
    End Sub

    Private Sub ToolStripMenuItem35_Click_1(sender As Object, e As EventArgs) Handles ズーム400.Click
        警告拡大(400)
    End Sub

    ''' <summary>
    ''' For A2 and A1 paper in either orientation, asks before zooming because of possible memory
    ''' use; answering No zooms nothing. Any other size zooms at once. For example, A1ヨコ at 400 asks
    ''' first.
    ''' </summary>
    Sub 警告拡大(ByVal ズーム As Integer)
        Select Case プラ親父.アプリ設定.帳票設定_用紙サイズ
            Case 宣言.種用紙サイズ.A2タテ, 宣言.種用紙サイズ.A2ヨコ, 宣言.種用紙サイズ.A1タテ, 宣言.種用紙サイズ.A1ヨコ
                If MsgBox("用紙サイズが大きいためメモリオーバーでエラーになる可能性がありますが拡大しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    コマンドズーム(ズーム)
                End If
                Exit Sub
        End Select
        コマンドズーム(ズーム)
    End Sub

    Private Sub 日戻すToolStripMenuItem_Click_1(sender As Object, e As EventArgs)
        コマンド日付戻す(6)
    End Sub

End Class
