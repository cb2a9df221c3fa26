Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

''' <summary>
''' 表示（ズーム、画面更新、期間の移動と設定、スクロール）と印刷（印刷、PDF、ページ分割、指定行の印刷）。
''' この機械にはプリンタがなく、Mono の PrinterSettings.PaperSizes が InvalidPrinterException を出すので、
''' 印刷の道筋はそこまでを通し、印刷ページの描画は PrintPage の処理をビットマップへ描かせて確かめる
''' </summary>
Public Class 表示印刷Tests

    Private Const 非公開 As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' 開いた型のダイアログを見つけたら 操作 を一度行う（操作の中で OK などを押す）
    ''' </summary>
    Private Shared Function ダイアログ操作タイマー(Of T As Form)(操作 As Action(Of T)) As Timer
        Dim 済み As New HashSet(Of Form)
        Dim タイマー As New Timer With {.Interval = 100}
        AddHandler タイマー.Tick,
            Sub()
                For Each f In Application.OpenForms.OfType(Of T)().ToList()
                    If f.Visible AndAlso 済み.Add(f) Then 操作(f)
                Next
            End Sub
        タイマー.Start()
        Return タイマー
    End Function

    ''' <summary>
    ''' 左下の番号列（列0）をドラッグしたのと同じく行を選ぶ。中上なら列を選ぶ
    ''' </summary>
    Private Shared Sub 範囲を選ぶ(画面 As _MForm, どれ As 種どのDGV, 始 As 行列番号クラス, 終 As 行列番号クラス)
        GetType(_MForm).GetMethod("PB右下_PBマウスアップ", 非公開).Invoke(画面, New Object() {始, 終, どれ})
    End Sub

    ''' <summary>
    ''' ノーマル印刷 が印刷列を決めた後に PrintDocument が呼ぶ PrintPage の処理を、A3ヨコ相当のビットマップに描かせる
    ''' </summary>
    Private Shared Function 印刷ページを描く(親父 As 親父クラス, 禁止も印刷 As Boolean) As Bitmap
        Dim 印 As New 印刷クラス()
        If 禁止も印刷 Then 印.禁止も印刷セット()
        Dim 型 = GetType(印刷クラス)
        型.GetField("参親父", 非公開).SetValue(印, 親父)
        型.GetField("プラ_開始列", 非公開).SetValue(印, 親父.印刷設定くん.開始列)
        型.GetField("プラ_終了列", 非公開).SetValue(印, 親父.印刷設定くん.終了列)
        Dim 絵 As New Bitmap(1654, 1169)
        Using g = Graphics.FromImage(絵)
            g.Clear(Color.White)
            Dim e As New PrintPageEventArgs(g, New Rectangle(0, 0, 1654, 1169), New Rectangle(0, 0, 1654, 1169), Nothing) With {.HasMorePages = True}
            型.GetMethod("ノーマル印刷処理単数", 非公開).Invoke(印, New Object() {Nothing, e})
            Assert.False(e.HasMorePages)
        End Using
        Return 絵
    End Function

    Private Shared Function 違う点数(甲 As Bitmap, 乙 As Bitmap) As Integer
        Dim 数 As Integer = 0
        For x = 0 To 甲.Width - 1 Step 2
            For y = 0 To 甲.Height - 1 Step 2
                If 甲.GetPixel(x, y) <> 乙.GetPixel(x, y) Then 数 += 1
            Next
        Next
        Return 数
    End Function

    ''' <summary>
    ''' ズームの項目は倍率を変えて描き直し、ボタンに数を出す。開いた時の印は今の倍率の項目だけ。ボタン本体は 100%
    ''' </summary>
    <Fact>
    Public Sub ズームは倍率で描き直し_ボタンと印に出る()
        Using 画面 = メイン画面を作る()
            Try
                Dim 幅100 As Integer = 画面.PB中下.Width
                画面.ズーム150.PerformClick()
                Assert.Equal(1.5F, 共有メモリ.ズームイチ)
                Assert.Equal("150", 画面.ズームボタン.Text)
                Assert.InRange(画面.PB中下.Width / 幅100, 1.45, 1.55)

                画面.ズーム65.PerformClick()
                画面.ズームボタン.ShowDropDown()
                Assert.Equal({"65"}, 画面.ズームボタン.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) i.Checked).Select(Function(i) i.Name.Replace("ズーム", "")))
                画面.ズームボタン.HideDropDown()

                画面.ズームボタン.PerformButtonClick()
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
            Dim 開始 As New 日時クラス(2027, 5, 10), 終了 As New 日時クラス(2027, 5, 30)
            設定.印刷範囲セット(開始, 終了, 画面.プラ親父)
            共有メモリ.セル編集中です = True

            Assert.Empty(メッセージに答えて実行(Sub() 画面.ToolStripMenuItem5.PerformClick()))

            Assert.Equal(New Date(2027, 4, 1), 設定.表示開始日.デートタイム)
            Assert.Equal(New Date(2027, 6, 30), 設定.表示終了日.デートタイム)
            Dim 列 = 画面.プラ親父.工程要素くん.中列リスト
            Assert.Equal(New Date(2027, 5, 10), 列(画面.プラ親父.印刷設定くん.開始列).起算日.デートタイム)
            Assert.Equal(New Date(2027, 5, 30), 列(画面.プラ親父.印刷設定くん.終了列).起算日.デートタイム)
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
            Dim 元開始 As Date = 設定.印刷開始日.デートタイム, 元終了 As Date = 設定.印刷終了日.デートタイム
            Dim 元状態 = 共有メモリ.起動状態くん
            Try
                画面.ボタン日進め.PerformButtonClick()
                Assert.Equal(元開始.AddDays(7), 設定.印刷開始日.デートタイム)
                画面.ボタン日戻し28.PerformClick()
                Assert.Equal(元開始.AddDays(-21), 設定.印刷開始日.デートタイム)
                Assert.Equal(元終了.AddDays(-21), 設定.印刷終了日.デートタイム)
                ' 画面の列も動いた期間から作り直されている
                Assert.Equal(元開始.AddDays(-21), 親父.工程要素くん.中列リスト(親父.印刷設定くん.開始列).起算日.デートタイム)

                設定.帳票設定_日付線日数 = 10
                設定.印刷範囲セット(New 日時クラス(2027, 1, 1), New 日時クラス(2027, 3, 31), 親父)
                設定.印刷範囲変更後共通処理(親父)
                画面.ボタン日進め7.PerformClick()
                Assert.Equal(New Date(2027, 2, 1), 設定.印刷開始日.デートタイム)
                Assert.Equal(New Date(2027, 4, 30), 設定.印刷終了日.デートタイム)

                共有メモリ.起動状態くん = 共有メモリ.起動状態フラグ.閲覧
                Dim 文 = メッセージに答えて実行(Sub() 画面.ボタン日戻し7.PerformClick())
                Assert.Equal({"現在、読み取り専用です"}, 文)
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
            Dim 開いた As Form = Nothing
            Dim タイマー = ダイアログ操作タイマー(Of ダイアログ_期間設定)(
                Sub(d)
                    開いた = d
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
                Dim 文 = メッセージに答えて実行(Sub() GetType(Control).GetMethod("OnMouseDown", 非公開).Invoke(画面.PB中上, New Object() {押す}))
                Assert.Equal(3, 文.Count)
                Assert.StartsWith("印刷範囲が不正です", 文(0))
                Assert.StartsWith("無料版では週間工程表が作成できます", 文(1))
                Assert.Equal("日付を修正してください", 文(2))
            Finally
                タイマー.Dispose()
                開いた?.Dispose()
                共有メモリ.起動状態くん = 元状態
            End Try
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
            Dim 期待開始 As Date = 列(3).起算日.デートタイム, 期待終了 As Date = 列(12).終了日.デートタイム
            範囲を選ぶ(画面, 種どのDGV.中上, New 行列番号クラス(3, 0), New 行列番号クラス(12, 0))

            画面.ボタン日期間.PerformClick()

            Assert.Equal(期待開始, 親父.アプリ設定.印刷開始日.デートタイム)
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
            Assert.Equal(-300, 画面.PB中上.Left)
            Assert.Equal(-120, 画面.PB左下.Top)
            Assert.Equal(-120, 画面.PB右下.Top)
            画面.PB左下.Top = -40
            Assert.Equal(-40, 画面.パネルハンドル用.Top)
            Assert.Equal(-40, 画面.PB右下.Top)
        End Using
    End Sub

    ''' <summary>
    ''' 印刷ページ：用紙に工程表を1ページで描き、日幅を印刷範囲の日数で割る。印刷しない図は「印刷禁止も印刷」の時だけ描く
    ''' </summary>
    <Fact>
    Public Sub 印刷ページは1ページに描き_印刷しない図は禁止も印刷の時だけ()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父
            Dim y As Single = 親父.工程要素くん.下行リスト(2).画面上P + 親父.工程要素くん.下行リスト(2).画面高P / 2
            Dim 左 As Single = 親父.工程要素くん.中列リスト(親父.印刷設定くん.開始列 + 2).画面左P
            Dim バー = 親父.工程要素くん.新布袋ID付与済(New 座標作図クラス(布種.バ3面, New PointF(左, y), New PointF(左 + 300, y), y, 親父, True, 共有メモリ.ズームイチ, False), 親父)
            親父.工程要素くん.布袋追加(バー)
            バー.オプ要注意_印刷しない = True

            Dim 普通 = 印刷ページを描く(親父, False)
            Dim 日数 = 親父.アプリ設定.印刷日数 + 1
            ' 日付欄の幅（余白と左右の欄を除く）を印刷範囲の日数で割る
            Assert.InRange(共有メモリ.基本日幅印刷用 * 日数, 1000.0F, 1654.0F)
            ' 外枠・区切り線が引かれている（中ほどの横一列に黒い点がある）
            Assert.Contains(Enumerable.Range(0, 1654), Function(x) 普通.GetPixel(x, 584).GetBrightness() < 0.2)

            Dim 禁止も = 印刷ページを描く(親父, True)
            Assert.True(違う点数(普通, 禁止も) > 0)
            バー.オプ要注意_印刷しない = False
            Assert.Equal(0, 違う点数(印刷ページを描く(親父, False), 禁止も))
        End Using
    End Sub

    ''' <summary>
    ''' 印刷・PDF・プレビュー（はい）はプリンタの用紙一覧まで進む（この機械にはプリンタがない）。プレビュー（いいえ）は案内だけ
    ''' </summary>
    <Fact>
    Public Sub 印刷とPDFはプリンタまで進み_プレビューのいいえは何もしない()
        Using 画面 = メイン画面を作る()
            Assert.Throws(Of InvalidPrinterException)(Sub() 画面.TSB印刷親.PerformButtonClick())
            共有メモリ.セル編集中です = False ' セル編集中はキーを受けない（前のテストの残り）
            Assert.IsType(Of InvalidPrinterException)(Assert.Throws(Of TargetInvocationException)(Sub() GetType(Form).GetMethod("OnKeyDown", 非公開).Invoke(画面, New Object() {New KeyEventArgs(Keys.Control Or Keys.P)})).InnerException)
            Assert.Throws(Of InvalidPrinterException)(Sub() 画面.PDF保存するToolStripMenuItem.PerformClick())
            Assert.Throws(Of InvalidPrinterException)(Sub() 画面.印刷禁止も印刷するToolStripMenuItem.PerformClick())
            Dim 文 = メッセージに答えて実行(Sub() 画面.印刷プレビューToolStripMenuItem.PerformClick(), MsgBoxResult.No)
            Assert.Equal({"PDF保存でプレビューできるようになりました。", "PDF保存しますか？"}, 文)
            Assert.Throws(Of InvalidPrinterException)(Sub() メッセージに答えて実行(Sub() 画面.印刷プレビューToolStripMenuItem.PerformClick(), MsgBoxResult.Yes))
        End Using
    End Sub

    ''' <summary>
    ''' 用紙設定で選んだページ分割：行を分割数で分け（余りは前のページ）、1ページ目の行だけを残した写しを、
    ''' ページ番号を付けた題で印刷へ渡す。画面の工程表の行は減らない
    ''' </summary>
    <Fact>
    Public Sub ページ分割は1ページ目の行と番号付きの題で印刷へ渡す()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父
            Dim 行数 = 親父.工程要素くん.下行リスト.Count
            Dim 題 = 親父.表紙くん.親メイン枠.中央.文字書式.文字列
            ' 用紙ボタンのダイアログで3分割、ページ表示「(n/m)」を選んで閉じる
            Dim 開いた As Form = Nothing
            Dim タイマー = ダイアログ操作タイマー(Of ダイアログ_用紙設定)(
                Sub(d)
                    開いた = d
                    d.コマンド分割数マウスダウン(3)
                    d.コマンド分割表示マウスダウン(1)
                    d.Button6.PerformClick()
                End Sub)
            Try
                画面.用紙ボタン.PerformClick()
            Finally
                タイマー.Dispose()
                開いた?.Dispose()
            End Try
            Dim 出力 As New StringWriter, 元出力 = Console.Out
            Console.SetOut(出力)
            Try
                Assert.Throws(Of InvalidPrinterException)(Sub() 画面.印刷するToolStripMenuItem.PerformClick())
            Finally
                Console.SetOut(元出力)
            End Try
            Dim 一頁行数 = 行数 \ 3 + If(行数 Mod 3 > 0, 1, 0)
            Assert.EndsWith("印刷直前" & Environment.NewLine & 一頁行数 & "行あります" & Environment.NewLine, 出力.ToString())
            Assert.Equal(題 & "　　(1/3)", 親父.表紙くん.親メイン枠.中央.文字書式.文字列)
            Assert.Equal(行数, 親父.工程要素くん.下行リスト.Count)
        End Using
    End Sub

    ''' <summary>
    ''' 指定範囲を印刷：行が選ばれていない・5行未満は断る。5行以上なら最初から最後の選択行までを印刷へ渡す
    ''' </summary>
    <Fact>
    Public Sub 指定範囲の印刷は5行以上を選んだ時だけ_その行を印刷へ渡す()
        Using 画面 = メイン画面を作る()
            Assert.Equal({"行が選択されていません"}, メッセージに答えて実行(Sub() 画面.コマンド選択行だけ印刷()))
            範囲を選ぶ(画面, 種どのDGV.左下, New 行列番号クラス(0, 2), New 行列番号クラス(0, 5))
            Assert.Equal({"選択行が少なすぎます"}, メッセージに答えて実行(Sub() 画面.指定範囲印刷ToolStripMenuItem.PerformClick()))

            範囲を選ぶ(画面, 種どのDGV.左下, New 行列番号クラス(0, 8), New 行列番号クラス(0, 3))
            Dim 出力 As New StringWriter, 元出力 = Console.Out
            Console.SetOut(出力)
            Try
                Assert.Throws(Of InvalidPrinterException)(Sub() 画面.指定範囲印刷ToolStripMenuItem.PerformClick())
            Finally
                Console.SetOut(元出力)
            End Try
            Assert.EndsWith("印刷直前" & Environment.NewLine & "6行あります" & Environment.NewLine, 出力.ToString())
        End Using
    End Sub

End Class
