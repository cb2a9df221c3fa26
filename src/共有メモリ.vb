Imports System.IO
Imports System.Drawing.Printing

''' <summary>
''' アプリ全体で共有する状態（起動状態、編集モード、カーソル、ズーム、クリップボード、ログ、最近使ったファイル 等）
''' </summary>
Public Module 共有メモリ

#Region "起動状態"

    ''' <summary>
    ''' 無料＝フリーソフト版、試験＝お試し期間中、閲覧＝お試し期間終了、承認＝ライセンスあり
    ''' </summary>
    Public Enum 起動状態フラグ
        無料
        試験
        閲覧
        承認
    End Enum

    ' 値を決めるのは _MForm.起動状態セット だけ。ここは結果を持つだけ
    Public 起動状態くん As 起動状態フラグ
    Public 承認状態くん As 起動状態フラグ

    ' 今回の起動中に一度だけ警告するためのラッチ
    Public お試し期間完了したら購入必要を今日は警告した As Boolean = False

    ''' <summary>
    ''' 版表示（標準.文字列バージョン情報 と同じ書式、マイナーは2桁）
    ''' </summary>
    Public Function 文字列_バージョン() As String
        ' Minor is padded to two digits, so version 1.5 shows as "Version 1.05" and 1.21 as
        ' "Version 1.21".
        Dim ver As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        Return String.Format("Version {0}.{1:00}", ver.Major, ver.Minor)
    End Function

    ''' <summary>
    ''' The enum name becomes the text, so the 試験 state reads "起動状態：試験".
    ''' </summary>
    Public Function 文字列_起動状態() As String
        Return "起動状態：" & 起動状態くん.ToString
    End Function

    Public Function 文字列_承認状態() As String
        Return "承認状態：" & 承認状態くん.ToString
    End Function

    ''' <summary>
    ''' ファイルに記録するアプリのバージョン メジャー×10000＋マイナー（1.21 なら 10021）
    ''' </summary>
    Public Function 取得_アプリのバージョン数値() As Integer
        ' Packs major and minor into one integer. For example, 1.21 gives 1*10000+21 = 10021, and
        ' 2.3 gives 20003.
        Dim ver As Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version
        Return ver.Major * 10000 + ver.Minor
    End Function

    ''' <summary>
    ''' 親父クラス.バージョン文字列 と同じ書式 "Ver1.21"（マイナーは0埋めしない）
    ''' </summary>
    Public Function 取得_アプリのバージョン文字列() As String
        ' Splits the packed number back apart with integer division and Mod. 10021 gives 1 and 21,
        ' so "Ver1.21". 20003 gives "Ver2.3" with no padding, unlike 文字列_バージョン.
        Dim 数値 As Integer = 取得_アプリのバージョン数値()
        Return "Ver" & (数値 \ 10000).ToString & "." & (数値 Mod 10000).ToString
    End Function

#End Region

#Region "編集モード・カーソル・アイコン"

    Public 編集モード As 宣言.種モード編集モード
    Public マスターモードです As Boolean = False
    Public 現在挿入中図形 As 宣言.布種
    Public 現在のカーソル As Cursor = Cursors.Default

    ' _MForm.初期セットアイテム達 で読み込む
    Public カーソルセル As Cursor
    Public カーソル図形選択 As Cursor
    Public カーソルコピー As Cursor
    Public カーソル工程線 As Cursor
    Public カーソル点線 As Cursor
    Public カーソルバー As Cursor
    Public カーソルブロ As Cursor
    Public カーソルプロパ As Cursor
    Public カーソル連結 As Cursor
    Public スポイト空オン As Cursor
    Public スポイト空オフ As Cursor
    Public スポイト満オン As Cursor
    Public スポイト満オフ As Cursor
    Public カーソルペン選ぶオフ As Cursor
    Public カーソルペン選ぶオン As Cursor
    Public カーソルタイトル As Cursor
    Public カーソル進捗線 As Cursor

    ' ポプリ動作設定クラス.アイコンビットマップ更新 で作る
    Public アイコン現在背景 As Bitmap
    Public アイコン現在線色 As Bitmap
    Public アイコン現在ネット線種 As Bitmap
    Public アイコン現在点線線種 As Bitmap
    Public アイコン現在枠線 As Bitmap

    ' True＝図形ごとのハッチ番号・色（通常モード）、False＝0から9のパターン
    Public 新背景です As Boolean = True
    ' パレット番号 -1 のハッチ
    Public デフォルトハッチ As ハッチクラス

#End Region

#Region "ズーム・基本寸法・画像"

    ' 1.0＝100%
    Public ズームイチ As Single = 1.0F
    ''' <summary>
    ''' 出来高曲線クラス multiplies these day widths by a day count to shift its curves. The screen row
    ''' height is whole pixels, while the print sizes are Single.
    ''' </summary>
    Public 基本日幅画面用 As Single
    Public 基本行高画面用 As Integer
    Public 基本日幅印刷用 As Single
    Public 基本行高印刷用 As Single

    ' オーナー描画.背景_印刷範囲外 で更新（画面px）
    Public 画面範囲左 As Single
    Public 画面範囲右 As Single
    Public 印刷範囲左 As Single
    Public 印刷範囲右 As Single

    Public 左上画像 As Bitmap
    Public 左下画像 As Bitmap
    Public 中上画像 As Bitmap
    Public 中下画像 As Bitmap
    Public 右上画像 As Bitmap
    Public 右下画像 As Bitmap

    ' MeasureString 用
    Public 共有B As Bitmap
    ''' <summary>
    ''' The measuring surface is shared across the app, so it has to exist before any text measuring
    ''' starts.
    ''' </summary>
    Public 共有G As Graphics
    Public 計測用sf As New StringFormat

    ''' <summary>
    ''' 共有B と同じもの
    ''' </summary>
    Public ReadOnly Property 計測用図 As Image
        Get
            ' Returns the same Bitmap object as 共有B, so drawing or disposing through either name
            ' affects both.
            Return 共有B
        End Get
    End Property

#End Region

#Region "セル編集・キー"

    Public セル編集中です As Boolean = False
    Public IME元状態 As ImeMode = ImeMode.On
    ' セル編集を開いたキー（普通に開いたときは Keys.None）
    Public 送付キー As Keys = Keys.None

    ''' <summary>
    ''' Clears only the flag. The IME mode and 送付キー are left as they are.
    ''' </summary>
    Public Sub 共有コマンド＿セル編集中ですをリセット()
        セル編集中です = False
    End Sub

    ''' <summary>
    ''' 文字入力の始まりになるキー（英字、数字、テンキー、記号、スペース、IME処理中）
    ''' </summary>
    Public Function 判定_一般キーです(ByVal キー As Keys) As Boolean
        ' Any key that 取得_送る文字 can turn into text counts. ProcessKey (IME composing) also counts
        ' even though it maps to "", so キー送る sends nothing for it.
        If 取得_送る文字(キー) <> "" Then Return True
        If キー = Keys.ProcessKey Then Return True
        Return False
    End Function

    ''' <summary>
    ''' セル編集を開いたキーをフォーカス中のテキストボックスへ送りなおす
    ''' </summary>
    Public Sub キー送る(ByVal キー As Keys)
        ' Keys with no mapping leave here without sending anything.
        Dim 文字 As String = 取得_送る文字(キー)
        If 文字 = "" Then Exit Sub
        ' Shift を押していれば Shift 付きで送る（a→A、1→!）
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then 文字 = "+" & 文字
        ' SendKeys delivers to whatever window has focus, so the text box must already be focused.
        SendKeys.Send(文字)
    End Sub

    ' SendKeys 用の文字 送れないキーは ""（記号は日本語キーボードの配列）
    Private Function 取得_送る文字(ByVal キー As Keys) As String
        ' Keys.A to Keys.Z have the same values as uppercase ASCII letters.
        Select Case キー
            Case Keys.A To Keys.Z
                ' The letter is lowered so that the Shift prefix alone decides the case. For
                ' example, Keys.A gives "a", or "+a" with Shift held.
                Return ChrW(キー).ToString.ToLower
            Case Keys.D0 To Keys.D9
                ' Offsets from D0 into the "0" character. For example, Keys.D3 minus Keys.D0 is 3,
                ' plus 48 gives "3".
                Return ChrW(キー - Keys.D0 + AscW("0"c)).ToString
            Case Keys.NumPad0 To Keys.NumPad9
                ' Number-pad digits map to the same characters as the top-row digits.
                Return ChrW(キー - Keys.NumPad0 + AscW("0"c)).ToString
            Case Keys.Space : Return " "
            ' Number-pad operators use the SendKeys keypad codes instead of plain characters.
            Case Keys.Add : Return "{ADD}"
            Case Keys.Subtract : Return "{SUBTRACT}"
            Case Keys.Multiply : Return "{MULTIPLY}"
            Case Keys.Divide : Return "{DIVIDE}"
            Case Keys.Decimal : Return "."
            Case Keys.OemMinus : Return "-"
            ' In SendKeys, ^ means Ctrl and brackets are special, so these are wrapped in braces
            ' to be sent literally.
            Case Keys.Oem7 : Return "{^}"
            Case Keys.Oem5 : Return "\"
            Case Keys.Oemtilde : Return "@"
            Case Keys.OemOpenBrackets : Return "{[}"
            Case Keys.Oemplus : Return ";"
            Case Keys.Oem1 : Return ":"
            Case Keys.Oem6 : Return "{]}"
            Case Keys.Oemcomma : Return ","
            Case Keys.OemPeriod : Return "."
            Case Keys.OemQuestion : Return "/"
            Case Keys.Oem102 : Return "\"
        End Select
        ' Any key not listed above gives "", which both callers treat as "no character".
        Return ""
    End Function

#End Region

#Region "クリップボード・スタンプ・置換文字"

    Public クリップボードセルリスト As New List(Of List(Of セル要素クラス左右))
    Public クリップボードセル文字列 As New List(Of List(Of String))

    ' 次に置く 図15記号 の文字と枠（"●" "□" "■"）
    Public 記号スタンプ文字列 As String = ""
    Public 記号スタンプ枠形状 As String = ""
    Public 記号スタンプ前の文字 As String = ""

    ' (=TODAY) (=TOMORROW) (=START) (=END) の置換先 親父クラス.ノンシリ共有メモリ更新 で更新
    Public 置換文字列今日 As String = ""
    Public 置換文字列明日 As String = ""
    Public 置換文字列開始 As String = ""
    Public 置換文字列終了 As String = ""

#End Region

#Region "フォント"

    Public 内蔵フォント達 As New List(Of String)

    ''' <summary>
    ''' フォント名のリストを作りなおす（埋め込みフォントは無いのでインストール済みフォント）
    ''' </summary>
    Public Sub 初期フォントコレクションセッティング()
        内蔵フォント達 = New List(Of String)
        ' The Using block disposes the font collection after the family names are copied into the
        ' list.
        Using コレクション As New System.Drawing.Text.InstalledFontCollection
            For Each ファミリー As FontFamily In コレクション.Families
                内蔵フォント達.Add(ファミリー.Name)
            Next
        End Using
    End Sub

#End Region

#Region "ログ"

    Private 動作ログ As New List(Of String)
    Private ライトライン文字列 As String = ""
    ''' <summary>
    ''' Starts when the module is first initialised, so the first 時間測定 reports time since then.
    ''' </summary>
    Private 時間測定ウォッチ As Stopwatch = Stopwatch.StartNew

    ''' <summary>
    ''' ステータスバーに出したコマンド文字を記録する
    ''' </summary>
    Public Sub ログ記録(ByVal 文字列 As String)
        動作ログ.Add(文字列)
    End Sub

    Public Function 動作ログ文字列() As String
        ' An empty log gives "".
        Return String.Join(vbCrLf, 動作ログ)
    End Function

    Public Sub ライトライン(ByVal 文字列 As String)
        ライトライン文字列 = ライトライン文字列 & vbCrLf & 文字列
    End Sub

    Public Sub ライトライン保存()
        Dim アトフォルダ名 As String = パス_フォルダ_マイドキュ内エラー()
        ' The date-time prefix gives each save its own file name.
        Dim アトファイル名 As String = 今の日時() & "工程アプリ_エラーログ.txt"
        Dim アトパス As String = Path.Combine(アトフォルダ名, アトファイル名)
        アトパス = アトパス.ToUpper
        アプリ_文字列をテキストファイルに書出(ライトライン文字列, アトパス, True)
    End Sub

    ''' <summary>
    ''' デバッグ用 前回からの経過ミリ秒を出力
    ''' </summary>
    Public Sub 時間測定(ByVal 文字列 As String)
        ' Prints the milliseconds since the previous call, then restarts the stopwatch so each
        ' call measures one interval.
        Console.WriteLine("時間測定 " & 文字列 & " " & 時間測定ウォッチ.ElapsedMilliseconds & "ms")
        時間測定ウォッチ.Restart()
    End Sub

#End Region

#Region "最近使ったファイル"

    Public 最近使ったファイルリスト As New List(Of String)
    Private Const 最近使ったファイル最大数 As Integer = 30

    Public Sub 最近使ったファイル取得()
        最近使ったファイルリスト = 文字列リスト取得_ファイルから(パス_ファイル_最近使ったファイル())
    End Sub

    ''' <summary>
    ''' 先頭に入れる（既にあれば先頭へ移す）、最大数を超えた古いものは捨てて保存
    ''' </summary>
    Public Sub 最近使ったファイルパス追加(ByVal ファイルパス As String)
        最近使ったファイルリスト.RemoveAll(Function(s) s = ファイルパス)
        最近使ったファイルリスト.Insert(0, ファイルパス)
        ' Trims from index 30 onward. With 31 entries, RemoveRange(30, 1) drops the oldest one,
        ' which is last in the list.
        If 最近使ったファイルリスト.Count > 最近使ったファイル最大数 Then
            最近使ったファイルリスト.RemoveRange(最近使ったファイル最大数, 最近使ったファイルリスト.Count - 最近使ったファイル最大数)
        End If
        文字列リストファイル保存(パス_ファイル_最近使ったファイル(), 最近使ったファイルリスト)
    End Sub

#End Region

#Region "無保存警告"

    ' 分 _MForm で 15未満は60にしてから入れる
    Public 自動保存間隔 As Integer = 60
    ' この時刻を過ぎたら無保存の警告 今日より前なら警告しない
    Public 無保存警告時間 As Date

    ''' <summary>
    ''' The warning time is now plus the interval in minutes. For example, with 60 the warning is
    ''' due one hour from now.
    ''' </summary>
    Public Sub 無保存警告初期化()
        無保存警告時間 = Now.AddMinutes(自動保存間隔)
    End Sub

#End Region

#Region "表示範囲内の布袋"

    ' 描画とヒットテストの対象 布袋リストの順（後ろほど前面）
    Public ノンシリ範囲内布袋リスト As New List(Of 布袋クラス)

    ''' <summary>
    ''' 工程要素くん.布袋リスト のうち表示期間（表示開始日～表示終了日）に掛かる布袋を、順番のまま集めなおす
    ''' </summary>
    Public Sub ノンシリ範囲内布袋リスト更新(ByVal 引親父 As 親父クラス)
        Dim 開始 As Decimal = 引親父.アプリ設定.表示開始日.シリアル値ゲット
        Dim 終了 As Decimal = 引親父.アプリ設定.表示終了日.シリアル値ゲット
        ' A new list is built and swapped in at the end, so the old list is never changed while it
        ' is being read.
        Dim 新リスト As New List(Of 布袋クラス)
        For Each 袋 As 布袋クラス In 引親父.工程要素くん.布袋リスト
            ' A bag is kept if its span overlaps the display range, and touching an end counts as
            ' overlapping. For example, with range 100–130, a bag spanning 90–100 is kept and one
            ' spanning 131–140 is dropped.
            If 袋.日時行列範囲くん.シリアル最大 < 開始 Then Continue For
            If 袋.日時行列範囲くん.シリアル最小 > 終了 Then Continue For
            新リスト.Add(袋)
        Next
        ノンシリ範囲内布袋リスト = 新リスト
    End Sub

#End Region

#Region "リスト"

    Public Function 行列リストto最小行(ByVal リスト As List(Of 行列番号クラス)) As Integer
        ' Enumerable.Min and Max throw on an empty list, so callers must pass at least one cell.
        ' The same holds for the other helpers here.
        Return リスト.Min(Function(a) a.行)
    End Function
    Public Function 行列リストto最小列(ByVal リスト As List(Of 行列番号クラス)) As Integer
        Return リスト.Min(Function(a) a.列)
    End Function
    Public Function 行列リストto最大行(ByVal リスト As List(Of 行列番号クラス)) As Integer
        Return リスト.Max(Function(a) a.行)
    End Function
    Public Function 行列リストto最大列(ByVal リスト As List(Of 行列番号クラス)) As Integer
        Return リスト.Max(Function(a) a.列)
    End Function
    ''' <summary>
    ''' 選択の左上（最小行・最小列）
    ''' </summary>
    Public Function 行列リストto左上行列(ByVal リスト As List(Of 行列番号クラス)) As 行列番号クラス
        ' The constructor takes the column first, then the row. For example, cells (行3,列5) and
        ' (行2,列7) give 列5, 行2.
        Return New 行列番号クラス(行列リストto最小列(リスト), 行列リストto最小行(リスト))
    End Function
    Public Function intリストto最小値(ByVal リスト As List(Of Integer)) As Integer
        Return リスト.Min
    End Function
    Public Function intリストto最大値(ByVal リスト As List(Of Integer)) As Integer
        Return リスト.Max
    End Function

#End Region

#Region "印刷・PDF"

    ' 前回ダイアログ印刷したプリンタ・向き・用紙（印刷クラス をまたいで記憶）
    Public モジュ記憶用_PD As PrintDocument

    ''' <summary>
    ''' 今日のPDF・印刷の保存先 作成は呼び出し側
    ''' </summary>
    Public Function パス取得今日の保存先フォルダ() As String
        ' One folder per day, named like 20240105 from the yyyyMMdd format. The caller creates it
        ' if needed.
        Return Path.Combine(パス_フォルダ_マイドキュ内_見積書保存先(), Now.ToString("yyyyMMdd"))
    End Function

    ''' <summary>
    ''' 指定フォルダ内に書き出すPDFのフルパス（時刻のファイル名）
    ''' </summary>
    Public Function パス取得保存ファイルパス(ByVal フォルダ As String) As String
        ' The file name comes from a numeric timestamp, so exports made at different times do not
        ' overwrite each other.
        Return Path.Combine(フォルダ, 今の日時_数字() & "_工程表.pdf")
    End Function

#End Region

End Module

''' <summary>
''' タイトル画像の画面コピー
''' </summary>
Public Module 共通モジュール

    ''' <summary>
    ''' 3秒後に画面全体をクリップボードへコピー（その間に写したい画面を出す）
    ''' </summary>
    Public Sub コマンドタイマー画面コピー()
        ' The timer fires once after 3000 ms on the UI thread. The handler stops and disposes it,
        ' so it never repeats.
        Dim 画面コピータイマー As New Timer
        画面コピータイマー.Interval = 3000
        AddHandler 画面コピータイマー.Tick, AddressOf 画面コピー実行
        画面コピータイマー.Start()
    End Sub

    Private Sub 画面コピー実行(sender As Object, e As EventArgs)
        Dim 画面コピータイマー As Timer = CType(sender, Timer)
        画面コピータイマー.Stop()
        画面コピータイマー.Dispose()
        ' Only the primary monitor is captured.
        Dim 範囲 As Rectangle = Screen.PrimaryScreen.Bounds
        Dim 画像 As New Bitmap(範囲.Width, 範囲.Height)
        Using g As Graphics = Graphics.FromImage(画像)
            ' Copies the screen, starting at its top-left corner, onto the bitmap at (0,0).
            g.CopyFromScreen(範囲.Location, Point.Empty, 範囲.Size)
        End Using
        ' The clipboard replaces its previous contents with this image.
        Clipboard.SetImage(画像)
    End Sub

End Module

''' <summary>
''' プリンタの設定 Windows のドライバ設定画面は使えないので、フレームワークの用紙設定ダイアログで PrintDocument の設定を変える
''' </summary>
Public Class APIプリンタ設定クラス

    ''' <summary>
    ''' The dialog writes its changes straight into pd's settings, and margin editing is turned off.
    ''' The caller should act only when the result is OK.
    ''' </summary>
    Public Shared Function ShowPrinterProperties(ByVal owner As IWin32Window, ByVal pd As PrintDocument) As DialogResult
        Using ダイア As New PageSetupDialog
            ダイア.Document = pd
            ダイア.AllowMargins = False
            Return ダイア.ShowDialog(owner)
        End Using
    End Function

End Class
