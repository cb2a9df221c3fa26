' Builds the main form at startup and refreshes its six-panel schedule grid and title area from
' the loaded document object. The constructor fixes the launch mode from the modifier keys and
' 起動状態セット, shows it on the splash and status label, loads cursors, then loads settings into プラ親父
' and calls ファイルコマンド_今からの親父の初期処理_親父セットから画面更新. That method binds each picture box to the document,
' then runs the shared refresh chain: 画面更新_ノンシリ設定更新 recomputes coordinates, 画面更新_表レイアウト_初回 sizes
' panels, and 画面更新_毎回 reallocates bitmaps and redraws. Selection lists kept in fields are drawn
' over the grid by 画面更新_選択セルを描画.
Option Explicit On

Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports Drawing2D = System.Drawing.Drawing2D
Imports System.Net.Mail

Imports System.Net.WebRequestMethods
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports Newtonsoft.Json

Imports System.Runtime.Serialization.Formatters
Imports VELLEVIK.定数番号

Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced by a fresh instance in the constructor before settings are loaded; code that runs
    ''' earlier in the constructor sees the instance created here.
    ''' </summary>
    Public プラ親父 As New 親父クラス

    ''' <summary>
    ''' Cell selections for the left, middle and right grids, plus whole-row and whole-column
    ''' selections; 画面更新_選択セルを描画 draws only one kind, chosen by priority.
    ''' </summary>
    Private 選択セルリスト左 As New List(Of 行列番号クラス)
    Private 選択セルリスト中 As New List(Of 行列番号クラス)
    Private 選択セルリスト右 As New List(Of 行列番号クラス)
    Private 選択行リスト As New List(Of Integer)
    Private 選択列リスト As New List(Of Integer)

    ''' <summary>
    ''' Set at the end of the constructor from the output-time backup setting, so the loaded
    ''' settings, not this default, decide its startup value.
    ''' </summary>
    Public プラ今回上書バックアップする As Boolean = True

    Private 連動中です As Boolean = False
    Private preScrollPos As Point? = Nothing


    Public Sub New()
        'デバッグ用リセットコード
        InitializeComponent()
        パネル中下.AutoScroll = True
        パネル中下.VerticalScroll.Visible = True
        パネル中下.HorizontalScroll.Visible = True
        ' Lets the form see key presses before the focused child control handles them.
        Me.KeyPreview = True
        TSMデバッグ.Visible = False
        ' Alt+Ctrl held at launch offers a settings reset; answering Yes deletes the settings file
        ' and ends the process. Answering No falls through, and because Ctrl is still held the
        ' later Ctrl check also switches to 閲覧.
        If (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                If MsgBox("環境設定ファイルを削除して初期化しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    設定初期化ファイル削除()
                    MsgBox("設定を削除しました。" & vbCrLf & "一旦アプリを終了します。")
                    End
                End If
            End If
        End If

        ShellDELETE()
        TsetDLL.T += 1
        TsetDLL.RockpertsDELL()

        起動状態セット()
        ' Modifier overrides are applied after 起動状態セット so they replace its result: Shift gives 無料
        ' with 承認, Ctrl alone gives 閲覧 with 承認. Both must come before スプラッシュと画面表示を更新, which reads
        ' the flags.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            起動状態くん = 起動状態フラグ.無料
            承認状態くん = 起動状態フラグ.承認
        Else
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                起動状態くん = 起動状態フラグ.閲覧
                承認状態くん = 起動状態フラグ.承認
            End If
        End If

        スプラッシュと画面表示を更新()
        オーナー描画.初期SFセット()
        初回フォルダとファイル作成()
        ハンドルセット = New ハンドルセットクラス(パネルハンドル用, PB中下)

        初期セットアイテム達()

        プラ親父 = New 親父クラス()
        ファイルコマンド_読込_前回終了時ポプリ設定_親父宛()
        ファイルコマンド_今からの親父の初期処理_親父セットから画面更新()
        プラ親父.セットバージョン(取得_アプリのバージョン数値())
        プラ親父.編集されました = False

        ' The copied-item clipboard is cleared only when 判定_多重起動しています reports no other running
        ' instance.
        If 判定_多重起動しています() = False Then クリップボード削除_コピー布袋達()

        ' Any stored interval below 15 is replaced with 60 before use: a stored 10 becomes 60,
        ' while 20 is kept.
        If プラ親父.ポプリ設定.動作設定_自動保存間隔 < 15 Then プラ親父.ポプリ設定.動作設定_自動保存間隔 = 60
        自動保存間隔 = プラ親父.ポプリ設定.動作設定_自動保存間隔

        無保存警告初期化()

        共有B = New Bitmap(1000, 1000)
        共有G = System.Drawing.Graphics.FromImage(共有B)

        最近使ったファイル取得()
        プラ今回上書バックアップする = プラ親父.ポプリ設定.バックアップする_出力時

    End Sub


    ''' <summary>
    ''' Sets 起動状態くん and 承認状態くん from TsetDLL.CODECPARTS; every branch of スプラッシュと画面表示を更新 depends on
    ''' these two flags.
    ''' </summary>
    Friend Sub 起動状態セット()
        Select Case TsetDLL.CODECPARTS
            ' This case returns at once, so the file-name and remaining-day checks are not
            ' reached.
            Case 4
                起動状態くん = 起動状態フラグ.承認
                承認状態くん = 起動状態フラグ.閲覧
                Exit Sub
            Case 5, 6
                ' Compares the value from BUTDropDELLETE2 with two thresholds; above the higher
                ' one the mode becomes 閲覧 with 試験.
                If TsetDLL.BUTDropDELLETE2() > 395 Then
                    起動状態くん = 起動状態フラグ.閲覧
                    承認状態くん = 起動状態フラグ.試験
                Else
                    If TsetDLL.BUTDropDELLETE2() > 365 Then
                        起動状態くん = 起動状態フラグ.承認
                        承認状態くん = 起動状態フラグ.無料
                    Else
                        起動状態くん = 起動状態フラグ.承認
                        承認状態くん = 起動状態フラグ.無料
                    End If
                End If
            Case Else
                承認状態くん = 起動状態フラグ.承認
                ' In the default case the mode depends on the first character of the running
                ' executable's file name, extension included: a leading フ selects 無料, otherwise
                ' the remaining-day count chooses 試験 or 閲覧.
                Dim s As String = System.Reflection.Assembly.GetExecutingAssembly.Location
                Dim ファイル名拡張子付 As String = 標準.文字列_拡張子有りファイル名(s)
                Dim 頭文字 As String = 標準.文字列取得左から(ファイル名拡張子付, 1, True)
                If 頭文字 = "フ" Then
                    起動状態くん = 起動状態フラグ.無料
                Else
                    ' Exactly zero remaining counts as expired, as does any negative result.
                    If 残日数() > 0 Then
                        起動状態くん = 起動状態フラグ.試験
                    Else
                        起動状態くん = 起動状態フラグ.閲覧
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Counts down from 60: if BUTDropDELLETE returns 45, the result is 15; a return above 60 gives
    ''' a negative count.
    ''' </summary>
    Friend Function 残日数() As Integer
        Return 60 - TsetDLL.BUTDropDELLETE()
    End Function

    ''' <summary>
    ''' Must run after the launch flags are final, since it reads 起動状態くん three times: once for the
    ''' splash text, once for the status label and once for the registration button.
    ''' </summary>
    Friend Sub スプラッシュと画面表示を更新()
        Dim 真徳 As String
        Select Case 起動状態くん
            Case 起動状態フラグ.承認
                真徳 = 文字列_バージョン()
            Case 起動状態フラグ.無料
                真徳 = ("無料版を起動中")
            Case 起動状態フラグ.試験
                真徳 = "試用期間のこり" & vbCrLf & 残日数() & "日"
            ' Any mode not listed above, including 閲覧, gets the trial-ended splash message.
            Case Else
                真徳 = "　試用期間は終了しました"
        End Select
        スプラッシュ.セットメッセージ(真徳)

        Select Case 起動状態くん
            Case 起動状態フラグ.試験
                起動状態ラベル.Text = "【お試し期間残り】" & 残日数() & "日【期間終了後も週間工程表はずっと無料】"
                起動状態ラベル.BackColor = Color.DarkGray
            Case 起動状態フラグ.閲覧
                起動状態ラベル.Text = "【お試し期間終了】週間工程表はずっと無料で使えます"
                起動状態ラベル.BackColor = Color.DarkOrange
            Case 起動状態フラグ.無料
                起動状態ラベル.Text = 文字列_バージョン() & "【フリーソフト版】週間工程表がずっと無料で使えます"
            Case 起動状態フラグ.承認
                起動状態ラベル.Text = 文字列_バージョン() & 文字列_起動状態() & "【ライセンス】" & 文字列_承認状態()
        End Select

        ' Only 無料 disables the registration button; every other mode enables it.
        Select Case 起動状態くん
            Case 起動状態フラグ.無料
                ユーザー登録ボタン.Enabled = False
            Case Else
                ユーザー登録ボタン.Enabled = True
        End Select

    End Sub


    ''' <summary>
    ''' Runs in the constructor before the settings-loading call, so its closing call to
    ''' 画面更新_ノンシリ設定更新 works on the instance created in the field initializer.
    ''' </summary>
    Friend Sub 初期セットアイテム達()
        ' Resource names must match the embedded names exactly, including the VELLEVIK prefix and the
        ' .cur extension.
        Dim str As Assembly = System.Reflection.Assembly.GetExecutingAssembly
        カーソルセル = Cursors.Default
        カーソルコピー = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルコピー.cur"))
        カーソル工程線 = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソル工程線.cur"))
        カーソル点線 = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソル点線.cur"))
        カーソルバー = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルバー.cur"))
        カーソルブロ = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルブロ.cur"))
        カーソルプロパ = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルスポイト.cur"))
        カーソル図形選択 = Cursors.Default

        スポイト空オン = New Cursor(str.GetManifestResourceStream("VELLEVIK.スポイト空オン.cur"))
        スポイト空オフ = New Cursor(str.GetManifestResourceStream("VELLEVIK.スポイト空オフ.cur"))
        スポイト満オン = New Cursor(str.GetManifestResourceStream("VELLEVIK.スポイト満オン.cur"))
        スポイト満オフ = New Cursor(str.GetManifestResourceStream("VELLEVIK.スポイト満オフ.cur"))

        カーソルペン選ぶオフ = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルペン選ぶオフ.cur"))
        カーソルペン選ぶオン = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルペン選ぶオン.cur"))

        カーソルタイトル = New Cursor(str.GetManifestResourceStream("VELLEVIK.カーソルタイトル.cur"))

        カーソル進捗線 = New Cursor(str.GetManifestResourceStream("VELLEVIK.マウス進捗説明.cur"))

        ' The title toggle button takes its cursor from the resource just loaded, so this must
        ' follow the cursor loading above.
        BTNタイトル開閉.Cursor = カーソルタイトル

        デフォルトハッチ = New ハッチクラス()
        画面更新_ノンシリ設定更新()
    End Sub


    ''' <summary>
    ''' Rebuilds all view state after プラ親父 has been replaced, for example after loading a file. A
    ''' new 安藤里道クラス is bound to the document and handed back to it, each of the six picture boxes is
    ''' rebound with its grid kind, coordinates are recomputed, and the grid is fully redrawn. The
    ''' log entry is added last, so it records the fully refreshed state.
    ''' </summary>
    Public Sub ファイルコマンド_今からの親父の初期処理_親父セットから画面更新()
        画面更新_コマンド文字更新("読み込んだファイルの初期処理")
        安藤さん = New 安藤里道クラス(プラ親父)
        ' Each picture box is told which of the six grid positions it shows; the same kind must
        ' not be given to two boxes.
        PB左上.セットDGV(宣言.種どのDGV.左上, プラ親父)
        PB左下.セットDGV(宣言.種どのDGV.左下, プラ親父)
        PB中上.セットDGV(宣言.種どのDGV.中上, プラ親父)
        PB中下.セットDGV(宣言.種どのDGV.中下, プラ親父)
        PB右上.セットDGV(宣言.種どのDGV.右上, プラ親父)
        PB右下.セットDGV(宣言.種どのDGV.右下, プラ親父)
        プラ親父.セット参照(安藤さん) '新しく作った安藤をセットする
        ハンドルセット.親父セット(プラ親父)
        プラ親父.現在ペン書式ポプリ初期化()
        プラ親父.ピンポイント図形に所属行の付与()
        画面更新_ノンシリ設定更新()
        プラ親父.ノンシリ印刷列更新()
        Me.Text = プラ親父.ファイル名拡張子付
        プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
        画面更新_表示期間変更_本当の全部()
        ノンシリ範囲内布袋リスト更新(プラ親父)
        オーナー描画.ノンシリ更新ぼ線(プラ親父.アプリ設定)
        プラ親父.現在ペン書式ポプリ初期化()
        画面更新_全て()
        印刷範囲の左を画面に合わす()
        安藤さん.ログ追加(プラ親父.工程要素くん, "「初期状態」")
    End Sub

    ''' <summary>
    ''' Scrolls the lower middle grid so the column holding the print start date is at the left
    ''' edge; if 指定列取得 returns -1 the scroll position stays as it was.
    ''' </summary>
    Public Sub 印刷範囲の左を画面に合わす()
        Dim 印刷中年月日M As 日時クラス = プラ親父.アプリ設定.印刷開始日
        Dim 印刷中列インデックス As Integer = プラ親父.工程要素くん.指定列取得(印刷中年月日M)
        If 印刷中列インデックス = -1 Then Exit Sub
        ' The column's left pixel becomes the scroll X; setting AutoScrollPosition takes a
        ' positive offset.
        Dim 自動スクロX印刷範囲の左 As Integer = プラ親父.工程要素くん.中列リスト(印刷中列インデックス).画面左P
        パネル中下.AutoScrollPosition = New Point(自動スクロX印刷範囲の左, 0)
    End Sub


    ''' <summary>
    ''' Recomputes the derived values in dependency order: shared memory and base lines, colour and
    ''' text sizes at the current zoom, base row height and column width, holidays, then row and
    ''' column coordinates. Holiday X ranges, shape coordinates and column backgrounds are computed
    ''' after those coordinates because they are built from them.
    ''' </summary>
    Friend Sub 画面更新_ノンシリ設定更新()
        プラ親父.ノンシリ共有メモリ更新()
        オーナー描画.初期画面線セット(プラ親父)

        プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
        プラ親父.アプリ設定.ノンシリにしたい行高基本M = プラ親父.計算後行高さM()
        プラ親父.アプリ設定.ノンシリにしたい列幅基本M = プラ親父.計算後列幅M()

        プラ親父.アプリ設定.休日くん.ノンシリ更新(プラ親父, False)
        プラ親父.工程要素くん.ノンシリ更新_行列リスト座標更新(プラ親父)
        プラ親父.ノンシリ更新休日X範囲リスト(False)
        プラ親父.工程要素くん.ノンシリ更新_図形座標更新(プラ親父)
        プラ親父.工程要素くん.ノンシリ更新_列曜日背景(プラ親父)
        プラ親父.工程要素くん.ノンシリ更新_列背景更新(プラ親父)
        オーナー描画.マイペン_ヨコ罫線ヘッダー?.Dispose()
        オーナー描画.マイペン_ヨコ罫線ヘッダー = New Pen(Color.Gray, 1)
        オーナー描画.マイペン_区切り線?.Dispose()
        オーナー描画.マイペン_区切り線 = New Pen(Color.Black, 2)
        オーナー描画.マイペン_外枠線?.Dispose()
        オーナー描画.マイペン_外枠線 = New Pen(Color.Black, 2)
        オーナー描画.マイペン_工程線?.Dispose()
        オーナー描画.マイペン_工程線 = New Pen(Color.Black, 4)

    End Sub

    ''' <summary>
    ''' Full refresh with layout suspended, so the panels are not re-laid out at each intermediate
    ''' size change.
    ''' </summary>
    Sub 画面更新_全て()
        Me.SuspendLayout()
        パネルハンドル用.SuspendLayout()
        パネル外.SuspendLayout()
        パネル中.SuspendLayout()
        パネル中下.SuspendLayout()
        パネル中上.SuspendLayout()
        PB中下.SuspendLayout()
        PB中上.SuspendLayout()

        ' Reading AutoScrollPosition gives negative offsets, so a saved (-200, -50) is restored
        ' below as (200, 50). The panel is scrolled to the origin while sizes and drawings are
        ' rebuilt.
        Dim 一時保存 As Point = パネル中下.AutoScrollPosition
        パネル中下.AutoScrollPosition = New Point(0, 0)


        プラ親父.ノンシリ表示順序更新()

        ' Order matters: coordinates are recomputed first, panel sizes come from those
        ' coordinates, and drawing uses both.
        Call 画面更新_ノンシリ設定更新()
        Call 画面更新_表レイアウト_初回()
        Call 画面更新_毎回()

        パネル中下.AutoScrollPosition = New Point(-1 * 一時保存.X, -1 * 一時保存.Y)
        パネルハンドル用.ResumeLayout()
        パネル外.ResumeLayout()
        パネル中.ResumeLayout()
        パネル中下.ResumeLayout()
        パネル中上.ResumeLayout()
        PB中下.ResumeLayout()
        PB中上.ResumeLayout()
        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Reallocates all grid bitmaps, then redraws each of the six picture boxes, then the 安藤さん
    ''' state and the buttons.
    ''' </summary>
    Sub 画面更新_毎回()
        Call 画面更新_表パネル初期化()
        PB中上.画面更新中上_全画面()
        PB中下.画面更新中下_全画面()
        PB左下.画面更新左下()
        PB右下.画面更新右下()
        PB左上.画面更新左上()
        PB右上.画面更新右上()

        Call 画面更新_安藤さん()
        Call 画面更新_ボタン更新()
    End Sub

    ''' <summary>
    ''' Refresh clears previous selection drawings first. One selection kind is then drawn, in
    ''' priority order: columns, rows, left cells, middle cells, right cells; any lower-priority
    ''' lists are ignored while a higher one is non-empty.
    ''' </summary>
    Public Sub 画面更新_選択セルを描画()
        PB中上.Refresh()
        PB左下.Refresh()
        PB中下.Refresh()
        PB右下.Refresh()
        If 選択列リスト.Count > 0 Then
            PB中上.選択列描画(選択列リスト)
            PB中下.選択列描画(選択列リスト)
        Else
            If 選択行リスト.Count > 0 Then
                PB左下.選択行リストを描画(選択行リスト)
                PB中下.選択行リストを描画(選択行リスト)
                PB右下.選択行リストを描画(選択行リスト)
            Else
                If 選択セルリスト左.Count > 0 Then
                    PB左下.選択セルリストを描画(選択セルリスト左, False)
                Else
                    ' Middle-cell selections are also shown in the lower-left and upper-middle
                    ' boxes; the True argument passed to PB左下 marks it as showing another grid's
                    ' selection.
                    If 選択セルリスト中.Count > 0 Then
                        PB中下.選択セルリストを描画(選択セルリスト中, False)
                        PB左下.選択セルリストを描画(選択セルリスト中, True)
                        PB中上.選択セルリストを描画(選択セルリスト中, False)
                    Else
                        If 選択セルリスト右.Count > 0 Then
                            PB右下.選択セルリストを描画(選択セルリスト右, False)
                            PB左下.選択セルリストを描画(選択セルリスト右, True)
                        Else
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sizes the panels and picture boxes from computed coordinates. It assumes the middle column
    ''' list and both row lists are non-empty, since it indexes their last item.
    ''' </summary>
    Sub 画面更新_表レイアウト_初回()
        'PB左上 PB左下 PB中上 PBハンドル用 PB右上左下
        'PB左上 PB左下 PB中上 PBハンドル用 PB右上左下
        'PB左上 PB左下 PB中上 PBハンドル用 PB右上左下
        Dim XPC_レイアウト用1 As Integer = プラ親父.アプリ設定.左ワイド(プラ親父)
        パネル左.Width = XPC_レイアウト用1
        パネル左上.Width = XPC_レイアウト用1
        パネル左下.Width = XPC_レイアウト用1
        PB左上.Width = XPC_レイアウト用1
        PB左下.Width = XPC_レイアウト用1

        '初回つまりtての横大小を決める
        If プラ親父.アプリ設定.右下枠_表示する Then
            ' The right panels are resized only when the right frame is shown; otherwise they keep
            ' their previous width.
            Dim XPC_レイアウト用9 As Integer = プラ親父.アプリ設定.右ワイド(プラ親父)
            パネル右.Width = XPC_レイアウト用9
            パネル右上.Width = XPC_レイアウト用9
            パネル右下.Width = XPC_レイアウト用9
            PB右上.Width = XPC_レイアウト用9
            PB右下.Width = XPC_レイアウト用9
        End If

        ' The middle grid is as wide as the right edge of its last column: with 30 columns whose
        ' last 画面右P is 2400, both middle picture boxes become 2400 pixels wide.
        Dim XPC_レイアウト用3 As Integer = プラ親父.工程要素くん.中列リスト.Count - 1 '初期は_nonシリ
        Dim XPC_レイアウト用4 As Integer = プラ親父.工程要素くん.中列リスト(XPC_レイアウト用3).画面右P
        PB中上.Width = XPC_レイアウト用4
        PB中下.Width = XPC_レイアウト用4

        'て上なしで上大小を決める
        Dim XPC_レイアウト用5 As Integer = プラ親父.工程要素くん.上行リスト.Count - 1
        ' The upper height comes from the bottom edge of the last upper row, and the lower height
        ' from the bottom edge of the last lower row.
        Dim XPC_レイアウト用6 As Integer = プラ親父.工程要素くん.上行リスト(XPC_レイアウト用5).画面下P
        Dim XPC_レイアウト用7 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim XPC_レイアウト用8 As Integer = プラ親父.工程要素くん.下行リスト(XPC_レイアウト用7).画面下P

        パネル左上.Height = XPC_レイアウト用6
        パネル中上.Height = XPC_レイアウト用6
        パネル右上.Height = XPC_レイアウト用6

        PB左上.Height = XPC_レイアウト用6
        PB左下.Height = XPC_レイアウト用8
        PB中上.Height = XPC_レイアウト用6
        PB中下.Height = XPC_レイアウト用8
        PB右上.Height = XPC_レイアウト用6
        PB右下.Height = XPC_レイアウト用8

        '位置
        PB左上.Location = New Point(0, 0)
        PB左下.Location = New Point(0, 0)
        PB中上.Location = New Point(0, 0)
        パネルハンドル用.Location = New Point(0, 0)
        PB右上.Location = New Point(0, 0)
        PB右下.Location = New Point(0, 0)

    End Sub

    ''' <summary>
    ''' Creates the off-screen bitmaps that the picture boxes draw into, sized to match
    ''' 画面更新_表レイアウト_初回. The right bitmaps are replaced only when the right frame is shown.
    ''' </summary>
    Public Sub 画面更新_表パネル初期化()
        Dim YPC_レイアウト用11 As Integer = プラ親父.工程要素くん.上行リスト.Count - 1
        Dim YPC_レイアウト用12 As Integer = プラ親父.工程要素くん.上行リスト(YPC_レイアウト用11).画面下P
        Dim YPC_レイアウト用13 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        Dim YPC_レイアウト用14 As Integer = プラ親父.工程要素くん.下行リスト(YPC_レイアウト用13).画面下P

        Dim YPC_レイアウト用15 As Integer = プラ親父.アプリ設定.左ワイド(プラ親父)
        左上画像 = New Bitmap(YPC_レイアウト用15, YPC_レイアウト用12)
        左下画像 = New Bitmap(YPC_レイアウト用15, YPC_レイアウト用14)

        Dim YPC_レイアウト用16 As Integer = プラ親父.工程要素くん.中列リスト.Count - 1
        Dim YPC_レイアウト用17 As Integer = プラ親父.工程要素くん.中列リスト(YPC_レイアウト用16).画面右P
        中上画像 = New Bitmap(YPC_レイアウト用17, YPC_レイアウト用12)
        中下画像 = New Bitmap(YPC_レイアウト用17, YPC_レイアウト用14)

        If プラ親父.アプリ設定.右下枠_表示する Then
            Dim XPC_レイアウト用18 As Integer = プラ親父.アプリ設定.右ワイド(プラ親父)
            右上画像 = New Bitmap(XPC_レイアウト用18, YPC_レイアウト用12)
            右下画像 = New Bitmap(XPC_レイアウト用18, YPC_レイアウト用14)
        End If

    End Sub


    ''' <summary>
    ''' Refresh run after a command changes the document: settings are recomputed, the title and
    ''' print range are updated, and the grid is fully redrawn. The cell-editing flag in shared
    ''' memory is reset at the end.
    ''' </summary>
    Public Sub コマンド画面更新()
        画面更新_ノンシリ設定更新()
        プラ親父.ノンシリ印刷列更新()
        Me.Text = プラ親父.ファイル名拡張子付
        プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
        画面更新_表示期間変更_本当の全部()

        画面更新_全て()
        画面更新_毎回()
        共有メモリ.共有コマンド＿セル編集中ですをリセット()
    End Sub

    ''' <summary>
    ''' Computes the pixel scale for the title area. If the paper at the current zoom is wider than
    ''' the form minus a 30-pixel margin, the scale is shrunk to fit: with paper 1200 pixels wide
    ''' and a 1030-pixel form, the scale is multiplied by 1000/1200, giving a 1000-pixel-wide area.
    ''' </summary>
    Public Sub 画面更新_タイトル枠()
        Dim YPC_ズーム寸法比率 As Decimal = 宣言.比率m2p * ズームイチ * 宣言.比率タイトル強制調整
        Dim YPC_用紙幅P As Integer = プラ親父.アプリ設定.取得現在用紙サイズM.Width * YPC_ズーム寸法比率
        If YPC_用紙幅P > (Me.Width - 30) Then
            YPC_ズーム寸法比率 *= ((Me.Width - 30) / YPC_用紙幅P)
        End If
        Dim YPC_用紙高P As Integer = プラ親父.表紙くん.高M * YPC_ズーム寸法比率
        ' Width is recomputed after any shrink so the panel width uses the final scale, just as
        ' the height does.
        YPC_用紙幅P = プラ親父.アプリ設定.取得現在用紙サイズM.Width * YPC_ズーム寸法比率

        タイトルパネル外.Height = YPC_用紙高P
        タイトルパネル中.Height = YPC_用紙高P
        タイトルパネル中.Width = YPC_用紙幅P

        Call 画面更新_タイトルパネルオンオフ(YPC_ズーム寸法比率)
        Call 画面更新_タイトルラベル描画(YPC_ズーム寸法比率)
    End Sub

    ''' <summary>
    ''' Hides every optional title panel, then has 表紙くん recompute its slot sizes at the given scale.
    ''' The panels for slots up to 列数 are then shown with those widths, and the upper split panel is
    ''' shown for each slot marked for splitting.
    ''' </summary>
    Public Sub 画面更新_タイトルパネルオンオフ(ByVal 強制比率 As Decimal)
        P2.Visible = False
        P3.Visible = False
        P4.Visible = False
        P5.Visible = False
        P6.Visible = False
        p1上.Visible = False
        p2上.Visible = False
        p3上.Visible = False
        p4上.Visible = False
        p5上.Visible = False
        p6上.Visible = False

        プラ親父.表紙くん.ノンシリ更新(プラ親父, 強制比率)
        ' ノンシリ幅 values are read only after the ノンシリ更新 call above, which computes them for this
        ' scale.
        If プラ親父.表紙くん.列数 >= 6 Then
            P6.Visible = True
            P6.Width = プラ親父.表紙くん.リスト(5).ノンシリ幅
        End If
        If プラ親父.表紙くん.列数 >= 5 Then
            P5.Visible = True
            P5.Width = プラ親父.表紙くん.リスト(4).ノンシリ幅
        End If
        If プラ親父.表紙くん.列数 >= 4 Then
            P4.Visible = True
            P4.Width = プラ親父.表紙くん.リスト(3).ノンシリ幅
        End If
        If プラ親父.表紙くん.列数 >= 3 Then
            P3.Visible = True
            P3.Width = プラ親父.表紙くん.リスト(2).ノンシリ幅
        End If
        If プラ親父.表紙くん.列数 >= 2 Then
            P2.Visible = True
            P2.Width = プラ親父.表紙くん.リスト(1).ノンシリ幅
        End If
        If プラ親父.表紙くん.リスト(5).分割する Then
            p6上.Visible = True
            p6上.Height = プラ親父.表紙くん.リスト(5).ノンシリ上高
        End If
        If プラ親父.表紙くん.リスト(4).分割する Then
            p5上.Visible = True
            p5上.Height = プラ親父.表紙くん.リスト(4).ノンシリ上高
        End If
        If プラ親父.表紙くん.リスト(3).分割する Then
            p4上.Visible = True
            p4上.Height = プラ親父.表紙くん.リスト(3).ノンシリ上高
        End If
        If プラ親父.表紙くん.リスト(2).分割する Then
            p3上.Visible = True
            p3上.Height = プラ親父.表紙くん.リスト(2).ノンシリ上高
        End If
        If プラ親父.表紙くん.リスト(1).分割する Then
            p2上.Visible = True
            p2上.Height = プラ親父.表紙くん.リスト(1).ノンシリ上高
        End If
        If プラ親父.表紙くん.リスト(0).分割する Then
            p1上.Visible = True
            p1上.Height = プラ親父.表紙くん.リスト(0).ノンシリ上高
        End If

    End Sub
    ''' <summary>
    ''' Draws the lower label of each visible slot, largest slot index first, then the upper label
    ''' of each visible slot marked for splitting.
    ''' </summary>
    Public Sub 画面更新_タイトルラベル描画(ByVal 採用強制比率 As Decimal)
        '大きいスロットから
        If プラ親父.表紙くん.列数 >= 6 And プラ親父.表紙くん.リスト(5).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(5).下タイトル枠, p6下, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 5 And プラ親父.表紙くん.リスト(4).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(4).下タイトル枠, p5下, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 4 And プラ親父.表紙くん.リスト(3).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(3).下タイトル枠, p4下, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 3 And プラ親父.表紙くん.リスト(2).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(2).下タイトル枠, p3下, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 2 And プラ親父.表紙くん.リスト(1).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(1).下タイトル枠, p2下, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 1 And プラ親父.表紙くん.リスト(0).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(0).下タイトル枠, p1下, 採用強制比率)

        If プラ親父.表紙くん.列数 >= 6 And プラ親父.表紙くん.リスト(5).分割する And プラ親父.表紙くん.リスト(5).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(5).上タイトル枠, p6上, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 5 And プラ親父.表紙くん.リスト(4).分割する And プラ親父.表紙くん.リスト(4).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(4).上タイトル枠, p5上, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 4 And プラ親父.表紙くん.リスト(3).分割する And プラ親父.表紙くん.リスト(3).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(3).上タイトル枠, p4上, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 3 And プラ親父.表紙くん.リスト(2).分割する And プラ親父.表紙くん.リスト(2).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(2).上タイトル枠, p3上, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 2 And プラ親父.表紙くん.リスト(1).分割する And プラ親父.表紙くん.リスト(1).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(1).上タイトル枠, p2上, 採用強制比率)
        If プラ親父.表紙くん.列数 >= 1 And プラ親父.表紙くん.リスト(0).分割する And プラ親父.表紙くん.リスト(0).ノンシリ表示する Then Call 各タイトルラベル描画(プラ親父.表紙くん.リスト(0).上タイトル枠, p1上, 採用強制比率)

    End Sub

    ''' <summary>
    ''' Renders one title frame into a bitmap the size of the label and installs it; a zero-width
    ''' label is skipped.
    ''' </summary>
    Public Sub 各タイトルラベル描画(ByVal タイトルくん As タイトル枠クラス, ByRef ラベル As タイトルラベルクラス, ByVal 採用強制比率 As Decimal)
        Try
            Dim 所在 As New Rectangle(0, 0, ラベル.Width, ラベル.Height)
            If 所在.Width = 0 Then Exit Sub
            Dim XPC_ラベルの大きさビットマップ As New Bitmap(ラベル.Width, ラベル.Height)
            Using XPC_ラベルの大きさGデイ As System.Drawing.Graphics = Graphics.FromImage(XPC_ラベルの大きさビットマップ)
                タイトルくん.描画(XPC_ラベルの大きさGデイ, 所在, 採用強制比率, プラ親父.表紙くん.親メイン枠, プラ親父, False)
            End Using
            ' The new image is assigned before the old one is disposed, so the label never holds a
            ' disposed image. If drawing throws, a message is shown and the old image stays in
            ' place.
            Dim 旧画像 As Image = ラベル.Image
            ラベル.Image = XPC_ラベルの大きさビットマップ
            If 旧画像 IsNot Nothing Then 旧画像.Dispose()
        Catch ex As Exception
            MsgBox("見本工房です。タイトル描画でエラーが出ました。バグの連絡をいただけると助かります。")
        End Try
    End Sub
    ''' <summary>
    ''' Enables the text and shape formatting items of the context menu; バーボタンオンCMS enables the same
    ''' eight items.
    ''' </summary>
    Public Sub 布袋ボタンオンCMS()
        字ボ11色.Enabled = True
        字ボ12フォント名.Enabled = True
        字ボ13サイズ.Enabled = True

        図ボ11工程線.Enabled = True
        図ボ12バー.Enabled = True
        図ボ13枠線.Enabled = True
        図ボ14線色.Enabled = True
        図ボ15背景色.Enabled = True

    End Sub
    Public Sub バーボタンオンCMS()
        字ボ11色.Enabled = True
        字ボ12フォント名.Enabled = True
        字ボ13サイズ.Enabled = True

        図ボ11工程線.Enabled = True
        図ボ12バー.Enabled = True
        図ボ13枠線.Enabled = True
        図ボ14線色.Enabled = True
        図ボ15背景色.Enabled = True

    End Sub


End Class
