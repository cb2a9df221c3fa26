' Drives the main form _MForm through zoom, screen refresh, moving and setting the period,
' scrolling and printing, then checks the settings object, the rebuilt columns and the shared
' values in 共有メモリ. ダイアログ操作タイマー polls open forms to answer modal dialogs, and 範囲を選ぶ calls a private
' mouse-up handler to make a row or column selection. 文字と線を置く puts text and lines on the chart so
' a printed page is not blank. 印刷してPDFを待つ runs a print action and then polls the output folder for
' freshly written PDFs. Tests that change 共有メモリ values restore them in Finally blocks, because
' later tests read the same values.
Imports System.IO
Imports System.Reflection

''' <summary>
''' 表示（ズーム、画面更新、期間の移動と設定、スクロール）と印刷（印刷、PDF、ページ分割、指定行の印刷）。
''' 印刷は既定のプリンタ（CUPS-PDF の PDF キュー、README）へ出し、ダイアログには OK で答えて、
''' CUPS-PDF の出力先（cups-pdf.conf の Out ${HOME}/PDF）に新しい PDF が書かれるのを待って確かめる
''' </summary>
Public Class 表示印刷Tests

    ''' <summary>
    ''' Flags for non-public instance members, used to reach private handlers of _MForm, Control and
    ''' Form through reflection.
    ''' </summary>
    Private Const 非公開 As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' 開いた型のダイアログを見つけたら 操作 を一度行う（操作の中で OK などを押す）
    ''' </summary>
    Private Shared Function ダイアログ操作タイマー(Of T As Form)(操作 As Action(Of T)) As Timer
        ' Each form is handled only once: HashSet.Add returns False for a form already seen, so a
        ' dialog still open on the next tick is not operated on again.
        Dim 済み As New HashSet(Of Form)
        ' A WinForms Timer ticks from the message loop, so it keeps polling while a modal dialog
        ' runs its own loop.
        Dim タイマー As New Timer With {.Interval = 100}
        AddHandler タイマー.Tick,
            Sub()
                ' ToList takes a snapshot because 操作 may close or open forms, which would change
                ' OpenForms during the loop.
                For Each f In Application.OpenForms.OfType(Of T)().ToList()
                    ' Hidden forms are skipped, so a dialog is operated on only after it has been
                    ' shown.
                    If f.Visible AndAlso 済み.Add(f) Then 操作(f)
                Next
            End Sub
        タイマー.Start()
        ' The timer is not stopped here; the caller owns it and must Dispose it to end the
        ' polling.
        Return タイマー
    End Function

    ''' <summary>
    ''' 左下の番号列（列0）をドラッグしたのと同じく行を選ぶ。中上なら列を選ぶ
    ''' </summary>
    Private Shared Sub 範囲を選ぶ(画面 As _MForm, どれ As 種どのDGV, 始 As 行列番号クラス, 終 As 行列番号クラス)
        ' Passes the start cell, the end cell and the grid kind, which are the arguments a drag
        ' would produce. The start may lie below the end: a later test selects from row 8 to row
        ' 3.
        GetType(_MForm).GetMethod("PB右下_PBマウスアップ", 非公開).Invoke(画面, New Object() {始, 終, どれ})
    End Sub

    ''' <summary>
    ''' CUPS-PDF が印刷ジョブを PDF にして書くフォルダ
    ''' </summary>
    Private Shared ReadOnly 出力先 As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>
    ''' 工程表に2行の文字と2本の線を置く
    ''' </summary>
    Private Shared Function 文字と線を置く(画面 As _MForm) As 布袋クラス
        ' 線 ends up holding the line placed last, on row 2, so the caller can set flags on it.
        Dim 親父 = 画面.プラ親父, 線 As 布袋クラス = Nothing
        For 行 = 1 To 2
            親父.指定セル左(1, 行).文字書式.文字列 = "工程" & 行
            ' The vertical centre of the row is its top plus half its height, in screen units.
            Dim y As Single = 親父.工程要素くん.下行リスト(行).画面上P + 親父.工程要素くん.下行リスト(行).画面高P / 2
            ' The line starts 2*行 columns after the print start column, so it is two columns in
            ' for row 1 and four for row 2, and it runs 200 units to the right.
            Dim 左 As Single = 親父.工程要素くん.中列リスト(親父.印刷設定くん.開始列 + 2 * 行).画面左P
            線 = 親父.工程要素くん.新布袋ID付与済(New 座標作図クラス(布種.ネ5水水, New PointF(左, y), New PointF(左 + 200, y), y, 親父, True, 共有メモリ.ズームイチ, False), 親父)
            親父.工程要素くん.布袋追加(線)
        Next
        Return 線
    End Function

    ''' <summary>
    ''' 動作の間に開いた印刷とページ設定のダイアログに OK で答え、CUPS-PDF が 件数 だけ新しい PDF を書き終えるのを
    ''' （60秒まで）待つ。CUPS のジョブ番号は振り直されることがあり、同じ名前で上書きされるので、書かれた時刻で見る。
    ''' 文字のない白紙（フォントのない PDF）は数えない。書かれた PDF は消す
    ''' </summary>
    Private Shared Sub 印刷してPDFを待つ(動作 As Action, Optional 件数 As Integer = 1)
        ' The one-second margin keeps a file whose write time is rounded down from just after the
        ' start from being dropped by the < 開始 check.
        Dim 開始 As Date = Now.AddSeconds(-1)
        ' Every dialog the action opens is answered by clicking its AcceptButton. The returned
        ' message list must be empty, so any message box fails the test.
        Assert.Empty(ダイアログに答えて実行(動作, Sub(f) CType(f.AcceptButton, Button).PerformClick()))
        Dim 新しい As String() = {}
        ' The 60-second limit is counted from when the action returns, and polling happens every
        ' 200 ms.
        Dim 期限 As Date = Now.AddSeconds(60)
        Do Until Now > 期限
            新しい = If(Directory.Exists(出力先), Directory.GetFiles(出力先, "*.pdf"), New String() {}).Where(
                Function(p)
                    ' Files older than 開始 come from earlier runs and are ignored.
                    If File.GetLastWriteTime(p) < 開始 Then Return False
                    ' ASCII decoding is enough for the markers checked. A file that is still being
                    ' written has no trailing %%EOF yet, so it is not counted until it is
                    ' complete.
                    Dim 中身 = Text.Encoding.ASCII.GetString(File.ReadAllBytes(p))
                    ' Requiring /Font excludes blank pages, which carry no font resource.
                    Return 中身.StartsWith("%PDF") AndAlso 中身.TrimEnd().EndsWith("%%EOF") AndAlso 中身.Contains("/Font")
                End Function).ToArray()
            ' Polling stops as soon as at least 件数 files qualify. Having more than 件数 still fails
            ' the final assert.
            If 新しい.Length >= 件数 Then Exit Do
            Threading.Thread.Sleep(200)
        Loop
        ' The files are deleted before the assert, so they are removed even when the count is
        ' wrong.
        For Each p In 新しい
            File.Delete(p)
        Next
        ' If time runs out, 新しい holds whatever qualified on the last poll, and the count mismatch
        ' reports it.
        Assert.Equal(件数, 新しい.Length)
    End Sub

    ''' <summary>
    ''' ズームの項目は倍率を変えて描き直し、ボタンに数を出す。開いた時の印は今の倍率の項目だけ。ボタン本体は 100%
    ''' </summary>
    <Fact>
    Public Sub ズームは倍率で描き直し_ボタンと印に出る()
        Using 画面 = メイン画面を作る()
            Try
                ' The width at 100% is the baseline for the ratio checks.
                Dim 幅100 As Integer = 画面.PB中下.Width
                画面.ズーム150.PerformClick()
                ' The zoom factor lives in shared 共有メモリ, which is why Finally resets it.
                Assert.Equal(1.5F, 共有メモリ.ズームイチ)
                Assert.Equal("150", 画面.ズームボタン.Text)
                ' The 1.45–1.55 range allows for pixel rounding when the width is scaled by 1.5.
                Assert.InRange(画面.PB中下.Width / 幅100, 1.45, 1.55)

                画面.ズーム65.PerformClick()
                画面.ズームボタン.ShowDropDown()
                ' The check marks are read after ShowDropDown. Exactly one item may be checked,
                ' and its name without the ズーム prefix must be 65.
                Assert.Equal({"65"}, 画面.ズームボタン.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) i.Checked).Select(Function(i) i.Name.Replace("ズーム", "")))
                画面.ズームボタン.HideDropDown()

                画面.ズームボタン.PerformButtonClick()
                ' Clicking the button body rather than the arrow returns to exactly 1.0 and to the
                ' original width.
                Assert.Equal(1.0F, 共有メモリ.ズームイチ)
                Assert.Equal(幅100, 画面.PB中下.Width)
            Finally
                共有メモリ.ズームイチ = 1.0F
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' 画面更新は、設定だけ書き換えた印刷範囲から表示範囲・列・印刷列を作り直し、セル編集中の印を戻す
    ''' </summary>
    <Fact>
    Public Sub 画面更新は設定の期間から列を作り直す()
        Using 画面 = メイン画面を作る()
            Dim 設定 = 画面.プラ親父.アプリ設定
            ' The print period is 10–30 May, with only the settings changed and the columns not
            ' yet rebuilt.
            Dim 開始 As New 日時クラス(2027, 5, 10), 終了 As New 日時クラス(2027, 5, 30)
            設定.印刷範囲セット(開始, 終了, 画面.プラ親父)
            共有メモリ.セル編集中です = True

            ' ToolStripMenuItem5 performs the refresh. No message box may appear.
            Assert.Empty(メッセージに答えて実行(Sub() 画面.ToolStripMenuItem5.PerformClick()))

            ' The display range widens to whole months around the period: a start of 10 May gives
            ' 1 April, and an end of 30 May gives 30 June.
            Assert.Equal(New Date(2027, 4, 1), 設定.表示開始日.デートタイム)
            Assert.Equal(New Date(2027, 6, 30), 設定.表示終了日.デートタイム)
            Dim 列 = 画面.プラ親父.工程要素くん.中列リスト
            ' The column at 開始列 now begins on the print start date and the one at 終了列 on the print
            ' end date, which shows the columns were rebuilt.
            Assert.Equal(New Date(2027, 5, 10), 列(画面.プラ親父.印刷設定くん.開始列).起算日.デートタイム)
            Assert.Equal(New Date(2027, 5, 30), 列(画面.プラ親父.印刷設定くん.終了列).起算日.デートタイム)
            ' The refresh cleared the cell-edit flag that was set before it.
            Assert.False(共有メモリ.セル編集中です)
        End Using
    End Sub

    ''' <summary>
    ''' 日進・日戻は期間を日数だけずらし（本体7日、項目28日）、マスター工程表は1か月ずらす。
    ''' 今の期間が作成日数の制限を越える閲覧状態では、読み取り専用と言って動かさない
    ''' </summary>
    <Fact>
    Public Sub 日進日戻は期間をずらし_マスターは月_読み取り専用なら動かない()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父, 設定 = 親父.アプリ設定
            ' The original dates are kept so the shifts can be measured relative to them.
            Dim 元開始 As Date = 設定.印刷開始日.デートタイム, 元終了 As Date = 設定.印刷終了日.デートタイム
            ' The original startup state is kept because the test switches to 閲覧 later.
            Dim 元状態 = 共有メモリ.起動状態くん
            Try
                画面.ボタン日進め.PerformButtonClick()
                ' Clicking the button body moves the period forward 7 days.
                Assert.Equal(元開始.AddDays(7), 設定.印刷開始日.デートタイム)
                画面.ボタン日戻し28.PerformClick()
                ' After +7 and then the 28-day step back, the net shift is −21. The end moves by
                ' the same amount, so the span is unchanged.
                Assert.Equal(元開始.AddDays(-21), 設定.印刷開始日.デートタイム)
                Assert.Equal(元終了.AddDays(-21), 設定.印刷終了日.デートタイム)
                ' 画面の列も動いた期間から作り直されている
                Assert.Equal(元開始.AddDays(-21), 親父.工程要素くん.中列リスト(親父.印刷設定くん.開始列).起算日.デートタイム)

                設定.帳票設定_日付線日数 = 10
                設定.印刷範囲セット(New 日時クラス(2027, 1, 1), New 日時クラス(2027, 3, 31), 親父)
                設定.印刷範囲変更後共通処理(親父)
                画面.ボタン日進め7.PerformClick()
                ' With 日付線日数 set to 10, the 7-day item moves 1 Jan–31 Mar by a month, to 1 Feb–30
                ' Apr, and the end lands on the last day of April.
                Assert.Equal(New Date(2027, 2, 1), 設定.印刷開始日.デートタイム)
                Assert.Equal(New Date(2027, 4, 30), 設定.印刷終了日.デートタイム)

                共有メモリ.起動状態くん = 共有メモリ.起動状態フラグ.閲覧
                ' In 閲覧 state with a three-month period, the backward move is refused with one
                ' message.
                Dim 文 = メッセージに答えて実行(Sub() 画面.ボタン日戻し7.PerformClick())
                Assert.Equal({"現在、読み取り専用です"}, 文)
                ' The refused move leaves the start at 1 Feb.
                Assert.Equal(New Date(2027, 2, 1), 設定.印刷開始日.デートタイム)
            Finally
                共有メモリ.起動状態くん = 元状態
                設定.帳票設定_日付線日数 = 1
                親父.ノンシリ共有メモリ更新()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' 日付欄の印刷範囲の端をクリック：期間ダイアログは8日未満を断り、無料版は24日を越す期間を断る。通れば期間を置き換えて列を作り直す
    ''' </summary>
    <Fact>
    Public Sub 期間ダイアログは短すぎと無料版の長期間を断り_通れば期間を置く()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父
            Dim 元状態 = 共有メモリ.起動状態くん
            Dim 開始 As New Date(2027, 2, 1)
            ' The dialog is kept so Finally can dispose it even if an assert fails.
            Dim 開いた As Form = Nothing
            Dim タイマー = ダイアログ操作タイマー(Of ダイアログ_期間設定)(
                Sub(d)
                    開いた = d
                    ' Three end dates are tried in one dialog session: 5, 40 and 13 days after the
                    ' start. Only the 13-day period is left in the settings afterwards.
                    d.D印刷開始日.Value = 開始
                    For Each 終了 In {開始.AddDays(5), 開始.AddDays(40), 開始.AddDays(13)}
                        d.D印刷終了日.Value = 終了
                        d.Button1.PerformClick()
                    Next
                End Sub)
            Try
                共有メモリ.起動状態くん = 共有メモリ.起動状態フラグ.無料
                ' 日付欄の印刷範囲の左端をクリックして開く
                Dim 押す As New MouseEventArgs(MouseButtons.Left, 1, CInt(共有メモリ.印刷範囲左), 5, 0)
                ' Protected OnMouseDown is raised by reflection, the same way a real click raises
                ' MouseDown.
                Dim 文 = メッセージに答えて実行(Sub() GetType(Control).GetMethod("OnMouseDown", 非公開).Invoke(画面.PB中上, New Object() {押す}))
                Assert.Equal(3, 文.Count)
                ' The first two messages are compared by prefix because their text goes on after
                ' the part checked.
                Assert.StartsWith("印刷範囲が不正です", 文(0))
                Assert.StartsWith("無料版では週間工程表が作成できます", 文(1))
                Assert.Equal("日付を修正してください", 文(2))
            Finally
                タイマー.Dispose()
                開いた?.Dispose()
                共有メモリ.起動状態くん = 元状態
            End Try
            ' These checks run after Finally has restored the state. The end is 1 Feb + 13 = 14
            ' Feb.
            Assert.Equal(開始, 親父.アプリ設定.印刷開始日.デートタイム)
            Assert.Equal(開始.AddDays(13), 親父.アプリ設定.印刷終了日.デートタイム)
            Assert.Equal(開始, 親父.工程要素くん.中列リスト(親父.印刷設定くん.開始列).起算日.デートタイム)
            Assert.Equal(開始.AddDays(13), 親父.工程要素くん.中列リスト(親父.印刷設定くん.終了列).起算日.デートタイム)
        End Using
    End Sub

    ''' <summary>
    ''' 日付欄で7列以上を選んでから期間ボタンを押すと、ダイアログなしで選んだ列を期間にする
    ''' </summary>
    <Fact>
    Public Sub 七列以上を選んでの期間はその列になる()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父
            Dim 列 = 親父.工程要素くん.中列リスト
            ' The expected period runs from the start of column 3 to the end of column 12. That is
            ' ten columns, above the seven-column threshold.
            Dim 期待開始 As Date = 列(3).起算日.デートタイム, 期待終了 As Date = 列(12).終了日.デートタイム
            範囲を選ぶ(画面, 種どのDGV.中上, New 行列番号クラス(3, 0), New 行列番号クラス(12, 0))

            画面.ボタン日期間.PerformClick()

            Assert.Equal(期待開始, 親父.アプリ設定.印刷開始日.デートタイム)
            ' 終了日 may carry a time of day, so only its date part is compared.
            Assert.Equal(期待終了.Date, 親父.アプリ設定.印刷終了日.デートタイム)
            Assert.Equal(期待開始, 親父.工程要素くん.中列リスト(親父.印刷設定くん.開始列).起算日.デートタイム)
        End Using
    End Sub

    ''' <summary>
    ''' スクロールで動く工程表の枠に、日付欄は横だけ、左右の欄は縦だけついてくる
    ''' </summary>
    <Fact>
    Public Sub スクロールに日付欄と左右の欄がついてくる()
        Using 画面 = メイン画面を作る()
            画面.パネルハンドル用.Location = New Point(-300, -120)
            ' Moving the chart panel to (−300, −120) moves the date header by x only and the two
            ' side panels by y only.
            Assert.Equal(-300, 画面.PB中上.Left)
            Assert.Equal(-120, 画面.PB左下.Top)
            Assert.Equal(-120, 画面.PB右下.Top)
            画面.PB左下.Top = -40
            ' The link works in both directions: moving the left panel vertically also moves the
            ' chart panel and the right panel.
            Assert.Equal(-40, 画面.パネルハンドル用.Top)
            Assert.Equal(-40, 画面.PB右下.Top)
        End Using
    End Sub

    ''' <summary>
    ''' 印刷する（Ctrl+P も）は、ダイアログの OK で既定のプリンタへ1ページを出す
    ''' </summary>
    <Fact>
    Public Sub 印刷するとCtrlPはプリンタにPDFを書かせる()
        ' Content is placed first so each printed page has fonts and passes the blank-page filter.
        ' Ctrl+P is sent through Form.OnKeyDown by reflection.
        Using 画面 = メイン画面を作る()
            文字と線を置く(画面)
            印刷してPDFを待つ(Sub() 画面.印刷するToolStripMenuItem.PerformClick())
            共有メモリ.セル編集中です = False ' セル編集中はキーを受けない（前のテストの残り）
            印刷してPDFを待つ(Sub() GetType(Form).GetMethod("OnKeyDown", 非公開).Invoke(画面, New Object() {New KeyEventArgs(Keys.Control Or Keys.P)}))
        End Using
    End Sub

    ''' <summary>
    ''' 印刷禁止も印刷は、印刷しない図のある工程表もプリンタへ出す
    ''' </summary>
    <Fact>
    Public Sub 印刷禁止も印刷はプリンタにPDFを書かせる()
        ' The row-2 line is flagged not to print, yet this command still produces one page.
        Using 画面 = メイン画面を作る()
            文字と線を置く(画面).オプ要注意_印刷しない = True
            印刷してPDFを待つ(Sub() 画面.印刷禁止も印刷するToolStripMenuItem.PerformClick())
        End Using
    End Sub

    ''' <summary>
    ''' PDFファイルに出力は、設定 PDF出力プリンタ名 のプリンタでファイルへ印刷し、保存先の PDF パスに書く
    ''' （Mono はそこへ PostScript を書く）。その後の保存先フォルダを開く Process.Start は、ファイルブラウザの
    ''' ないこの機械では Win32Exception で終わる（README）。プレビュー（いいえ）は案内だけ
    ''' </summary>
    <Fact>
    Public Sub PDF出力は設定のプリンタで保存先のPDFパスに書き_プレビューのいいえは何もしない()
        ' The printer-name setting is overwritten for this test and restored in Finally.
        Dim 設定 = Global.VELLEVIK.My.MySettings.Default
        Dim 元の名前 As String = 設定.PDF出力プリンタ名
        設定.Item("PDF出力プリンタ名") = "PDF"
        Dim 保存先 = パス取得今日の保存先フォルダ()
        ' Existing matching files are recorded so that Except finds only the file this click
        ' writes.
        Dim 前 = If(Directory.Exists(保存先), Directory.GetFiles(保存先, "*_工程表.pdf"), New String() {})
        Try
            Using 画面 = メイン画面を作る()
                文字と線を置く(画面)
                ' Record.Exception captures the folder-opening failure instead of letting it fail
                ' the test.
                Dim 例外 = Record.Exception(Sub() 画面.PDF保存するToolStripMenuItem.PerformClick())
                ' Either no exception or a Win32Exception is accepted. Anything else fails, with
                ' its text as the message.
                Assert.True(例外 Is Nothing OrElse TypeOf 例外 Is ComponentModel.Win32Exception, 例外?.ToString())
                ' Single fails if the click wrote no new file or more than one.
                Dim 書いた = Directory.GetFiles(保存先, "*_工程表.pdf").Except(前).Single()
                Dim 中身 = File.ReadAllText(書いた)
                File.Delete(書いた)
                ' The file named .pdf is checked for a PostScript header and for at least one
                ' showpage, which shows a page was emitted.
                Assert.StartsWith("%!PS", 中身)
                Assert.Contains("showpage", 中身)

                ' The preview prompt is answered No. Two messages appear: the notice first, then
                ' the question.
                Dim 文 = メッセージに答えて実行(Sub() 画面.印刷プレビューToolStripMenuItem.PerformClick(), MsgBoxResult.No)
                Assert.Equal({"PDF保存でプレビューできるようになりました。", "PDF保存しますか？"}, 文)
            End Using
        Finally
            設定.Item("PDF出力プリンタ名") = 元の名前
        End Try
    End Sub

    ''' <summary>
    ''' 用紙設定で選んだページ分割：行を分割数で分け（余りは前のページ）、ページごとにその行だけを残した写しを
    ''' プリンタへ出す。画面の工程表の行と題はそのまま
    ''' </summary>
    <Fact>
    Public Sub ページ分割はページごとの行をプリンタに出し_画面の行と題は戻る()
        Using 画面 = メイン画面を作る()
            文字と線を置く(画面)
            Dim 親父 = 画面.プラ親父
            ' The row count is taken before printing so the test can later show the per-page
            ' copies left the screen chart unchanged.
            Dim 行数 = 親父.工程要素くん.下行リスト.Count
            Dim 題 = 親父.表紙くん.親メイン枠.中央.文字書式.文字列
            ' 用紙ボタンのダイアログで2分割、ページ表示「(n/m)」を選んで閉じる
            Dim 開いた As Form = Nothing
            Dim タイマー = ダイアログ操作タイマー(Of ダイアログ_用紙設定)(
                Sub(d)
                    開いた = d
                    ' Chooses 2 as the split count and display option 1, and Button6 closes the
                    ' dialog with those choices.
                    d.コマンド分割数マウスダウン(2)
                    d.コマンド分割表示マウスダウン(1)
                    d.Button6.PerformClick()
                End Sub)
            Try
                画面.用紙ボタン.PerformClick()
            Finally
                タイマー.Dispose()
                開いた?.Dispose()
            End Try
            ' Console output is captured because the print path writes 印刷直前 and a row count for
            ' each page.
            Dim 出力 As New StringWriter, 元出力 = Console.Out
            Console.SetOut(出力)
            Try
                印刷してPDFを待つ(Sub() 画面.印刷するToolStripMenuItem.PerformClick(), 2)
            Finally
                ' Console output is restored in Finally so later output does not go into this
                ' StringWriter.
                Console.SetOut(元出力)
            End Try
            ' The remainder goes to the first page. For 7 rows, the first page gets 7 \ 2 + 7 Mod
            ' 2 = 4 and the second gets 3.
            Dim 一頁行数 = 行数 \ 2 + 行数 Mod 2
            ' Each match yields one page's row count, in printing order.
            Dim 頁の行数 = Text.RegularExpressions.Regex.Matches(出力.ToString(), "印刷直前\s+(\d+)行あります").Cast(Of Text.RegularExpressions.Match).Select(Function(m) CInt(m.Groups(1).Value))
            Assert.Equal({一頁行数, 行数 - 一頁行数}, 頁の行数)
            Assert.Equal(題, 親父.表紙くん.親メイン枠.中央.文字書式.文字列)
            Assert.Equal(行数, 親父.工程要素くん.下行リスト.Count)
        End Using
    End Sub

    ''' <summary>
    ''' 指定範囲を印刷：行が選ばれていない・5行未満は断る。5行以上なら最初から最後の選択行までをプリンタへ出す
    ''' </summary>
    <Fact>
    Public Sub 指定範囲の印刷は5行以上を選んだ時だけ_その行をプリンタに出す()
        Using 画面 = メイン画面を作る()
            文字と線を置く(画面)
            ' With nothing selected, the command refuses. Here the command method is called
            ' directly; the menu item is clicked later.
            Assert.Equal({"行が選択されていません"}, メッセージに答えて実行(Sub() 画面.コマンド選択行だけ印刷()))
            範囲を選ぶ(画面, 種どのDGV.左下, New 行列番号クラス(0, 2), New 行列番号クラス(0, 5))
            ' Rows 2–5 are only four rows, below five, so this is refused.
            Assert.Equal({"選択行が少なすぎます"}, メッセージに答えて実行(Sub() 画面.指定範囲印刷ToolStripMenuItem.PerformClick()))

            範囲を選ぶ(画面, 種どのDGV.左下, New 行列番号クラス(0, 8), New 行列番号クラス(0, 3))
            ' The selection from row 8 up to row 3 covers rows 3–8, which is six rows. Only the
            ' end of the captured output is checked.
            Dim 出力 As New StringWriter, 元出力 = Console.Out
            Console.SetOut(出力)
            Try
                印刷してPDFを待つ(Sub() 画面.指定範囲印刷ToolStripMenuItem.PerformClick())
            Finally
                Console.SetOut(元出力)
            End Try
            Assert.EndsWith("印刷直前" & Environment.NewLine & "6行あります" & Environment.NewLine, 出力.ToString())
        End Using
    End Sub

End Class
