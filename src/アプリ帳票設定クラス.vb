''' <summary>
''' 工程表ごとの帳票設定。親父クラス.アプリ設定 として .HTE ファイルに BinaryFormatter で保存される。
''' The defaults set in New are those of a new chart: A3ヨコ, 21 days from today, one date column per
''' day, one process-name column and one remarks column.
''' </summary>
<Serializable>
Public Class アプリ帳票設定クラス

    '期間
    '---------------------------------
    ''' <summary>
    ''' 印刷範囲（作成期間）。表示範囲はこれから 印刷範囲変更後共通処理 が求める。
    ''' </summary>
    Public 印刷開始日 As 日時クラス
    ''' <summary>
    ''' Inclusive end of the print range. 印刷範囲セット replaces both ends with new objects built from
    ''' year, month and day, so an instance passed in by a caller is never kept here.
    ''' </summary>
    Public 印刷終了日 As 日時クラス
    ''' <summary>
    ''' 中列リストを作る範囲。印刷範囲の前の月の1日から後の月の末日まで。
    ''' </summary>
    Public 表示開始日 As 日時クラス
    ''' <summary>
    ''' Always the last day of a month. Both display ends are overwritten by 表示範囲更新 whenever the
    ''' print range changes, so a value assigned elsewhere does not survive the next change.
    ''' </summary>
    Public 表示終了日 As 日時クラス

    ''' <summary>
    ''' Created in New and serialized with the settings; ゼロ設定する and 取得_背景種別 only delegate to it.
    ''' </summary>
    Public 休日くん As 休日クラス

    '用紙
    '---------------------------------
    Public 帳票設定_用紙サイズ As 種用紙サイズ = 種用紙サイズ.A3ヨコ
    ''' <summary>
    ''' 0 は分割しない（ダイアログ_用紙設定 が 1ページ に 0 を書く）。2 から 5 がページ数。
    ''' </summary>
    Public 帳票設定_ページ分割数 As Integer = 0
    Public 帳票設定_ページ数表示方法 As Integer = 0
    Public 帳票設定_背景を白灰交互にする As Boolean = False
    Public 帳票設定_背景を白灰交互の色 As Color = Color.WhiteSmoke
    Public 帳票設定_左番号表示する As Boolean = False
    ''' <summary>
    ''' Added to 列幅M_左枠 only when the caller passes 番号列含む and 帳票設定_左番号表示する is on; 左ワイド uses column
    ''' 0's own width instead.
    ''' </summary>
    Public 帳票設定_左番号幅M As Single = 10

    '日付欄
    '---------------------------------
    Public 日付行表示する_年 As Boolean = False
    Public 日付行表示する_月 As Boolean = True
    Public 日付行表示する_日 As Boolean = True
    Public 日付行表示する_曜 As Boolean = True
    Public 日付行表示する_述 As Boolean = False
    Public 日付行表示する_実 As Boolean = False
    Public 帳票設定_和暦にする As Boolean = False
    Public 帳票設定_和暦元号 As String = "令和"
    ''' <summary>
    ''' With the default 2018, a year such as 2025 in the 令和 era is shown as 7.
    ''' </summary>
    Public 帳票設定_和暦の西暦から引く年数 As Integer = 2018
    Public 帳票設定_月に年も表示する As Boolean = False
    ''' <summary>
    ''' 1 は毎日の列。2 以上はマスター工程表（列が複数日）。
    ''' </summary>
    Public 帳票設定_日付線日数 As Integer = 1
    Public 帳票設定_実働日数表示形式 As Integer = 0
    ''' <summary>
    ''' 日付高M multiplies this by the number of shown date rows; the defaults (月, 日, 曜) give 3 × 5 =
    ''' 15.
    ''' </summary>
    Public 行高日付M As Single = 5
    Public 文字列年 As String = "年"
    Public 文字列月 As String = "月"

    '左右の枠
    '---------------------------------
    Public 左上枠文字列1 As String = "工事種別"
    Public 左上枠文字列2 As String = "日付"
    Public 左上枠斜め線有り As Boolean = False
    Public 右上枠文字列 As String = "備考"
    Public 右下枠_表示する As Boolean = True
    ''' <summary>
    ''' A count: the right-side sums loop over columns 0 to this minus 1. This differs from
    ''' 左下列リスト表示列数, which is the last index.
    ''' </summary>
    Public 右下枠リスト表示列数 As Integer = 1
    ''' <summary>
    ''' 左列リストの最後に表示する列の番号（0 番の番号列は別）。1 から 4。
    ''' </summary>
    Public 左下列リスト表示列数 As Integer = 1
    ''' <summary>
    ''' 用紙と行数・日数から毎回計算しなおす（計算後行高さM, 計算後列幅M）。ダイアログの深コピが
    ''' そのまま アプリ設定 に入れ替わるので、NonSerialized にはしない。
    ''' </summary>
    Public ノンシリにしたい列幅基本M As Single
    ''' <summary>
    ''' Has no initializer, so both values start at 0 until they are first computed.
    ''' </summary>
    Public ノンシリにしたい行高基本M As Single

    '作図
    '---------------------------------
    Public 作図傾斜する As Boolean = False
    Public 作図傾斜幅M As Single = 2
    Public 作図曲げ半径M As Single = 1
    Public 作図端部円半径M As Single = 1.5
    Public 作図端部矢印倍率 As Single = 1
    Public 作図バー突起M As Single = 1
    Public 作図バー面取M As Single = 1
    Public 図1ブロ幅M As Single = 3
    Public 図2矢倍率 As Single = 1
    Public 図3ふ幅M As Single = 3
    Public 図4バ突起M As Single = 1
    Public 図5雲高M As Single = 1.5
    Public 図6雲幅M As Single = 4
    Public 図7び高M As Single = 1.5
    Public 図8び幅M As Single = 3
    Public 図9マ幅M As Single = 4
    Public 図10マ高M As Single = 4
    Public 標準バー高M As Single = 3
    Public 標準ブロ高M As Single = 3
    Public 標準端部円線種 As 種線アプリ選択 = 種線アプリ選択.C細線
    Public 標準端部塗潰 As 種作図円塗 = 種作図円塗.白
    Public 実働線太 As 種線アプリ選択 = 種線アプリ選択.E太線
    Public 実働線色 As Color = Color.Red
    Public 矢印なし工程 As Boolean = False
    Public 矢印なし点線 As Boolean = False
    ''' <summary>
    ''' 行の上端からの工程線の位置（行高さに対する比率 0 から 1）。
    ''' </summary>
    Public 行内の作図位置 As Single = 0.7
    Public 文字余白M As Single = 0.5
    Public 文字離れ上M As Single = 0.5
    Public 文字離れ下M As Single = 0.5
    ''' <summary>
    ''' 0 のときは作図側で 2 に置き換わる。
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public オプ要注意_影幅M As Single = 2
    Public 印刷設定交差 As 種作図印刷交差 = 種作図印刷交差.なし
    Public 印刷設定交差半円半径 As Single = 1

    'ぼやり線（マーカー）
    '---------------------------------
    ''' <summary>
    ''' Color.FromArgb のアルファ値。ダイアログの範囲は 10 から 250。
    ''' </summary>
    Public 帳票設定_ぼやり線の透過度 As Integer = 100
    Public ぼ幅1 As Single = 3
    Public ぼ幅2 As Single = 6
    Public ぼ幅3 As Single = 10
    Public ぼ幅4 As Single = 16
    Public ぼ幅100 As Single = 9
    Public ぼ幅200 As Single = 15

    'セル文字の既定値（テキスト情報クラス.書式のみ初期化 の種別ごとの既定値と同じ）
    '---------------------------------
    Public 既定セル文字スタイル左 As 種文字スタイル = 種文字スタイル.Aはみだし
    Public 既定セル文字スタイル中 As 種文字スタイル = 種文字スタイル.Aはみだし
    Public 既定セル文字スタイル右 As 種文字スタイル = 種文字スタイル.B自動縮小
    Public 既定セル文字基点左 As 種文字位置 = 種文字位置.左上
    Public 既定セル文字基点中 As 種文字位置 = 種文字位置.中中
    Public 既定セル文字基点右 As 種文字位置 = 種文字位置.左上

    ''' <summary>
    ''' 親父クラス.New はこの直後に 休日くん.ノンシリ更新 を呼び、工程要素クラス.New が表示範囲から中列リストを作る。
    ''' </summary>
    Public Sub New()
        休日くん = New 休日クラス
        印刷開始日 = New 日時クラス(Today)
        印刷終了日 = New 日時クラス(Today.AddDays(20))
        表示範囲更新()
    End Sub

    ''' <summary>
    ''' BinaryFormatter による深いコピー。
    ''' </summary>
    Public Function 深コピ() As アプリ帳票設定クラス
        Return 拡張.深コピ(Me)
    End Function

    ''' <summary>
    ''' ゼロ工程表：毎日が稼働日（休日クラス.ゼロ設定する）。
    ''' </summary>
    Friend Sub ゼロ設定する()
        休日くん.ゼロ設定する()
    End Sub

    '期間
    '---------------------------------
    ''' <summary>
    ''' 日付だけを写して持つ（列の 起算日 などの参照は持たない）。後で 印刷範囲変更後共通処理 を呼ぶこと。
    ''' </summary>
    Public Sub 印刷範囲セット(引開始日 As 日時クラス, 引終了日 As 日時クラス, 引親父 As 親父クラス)
        印刷開始日 = New 日時クラス(引開始日.年, 引開始日.月, 引開始日.日)
        印刷終了日 = New 日時クラス(引終了日.年, 引終了日.月, 引終了日.日)
    End Sub

    ''' <summary>
    ''' 印刷範囲が変わった後：表示範囲、置換文字列とマスターモード、休日、中列リストとその座標・背景、印刷列を作り直す。
    ''' </summary>
    Public Sub 印刷範囲変更後共通処理(引親父 As 親父クラス)
        表示範囲更新()
        引親父.ノンシリ共有メモリ更新()
        休日くん.ノンシリ更新(引親父, False)
        ' This flag is read only after ノンシリ共有メモリ更新 has run, so a range change that switches master
        ' mode takes effect in the same pass. The column list is rebuilt before the coordinate,
        ' background and print-column steps that follow it.
        If 共有メモリ.マスターモードです Then
            引親父.工程要素くん.マスター休日更新(引親父)
        End If
        引親父.工程要素くん.中列リスト生成(引親父)
        引親父.工程要素くん.ノンシリ更新_行列リスト座標更新(引親父)
        引親父.ノンシリ更新休日X範囲リスト(False)
        引親父.工程要素くん.ノンシリ更新_図形座標更新(引親父)
        引親父.工程要素くん.ノンシリ更新_列曜日背景(引親父)
        引親父.工程要素くん.ノンシリ更新_列背景更新(引親父)
        引親父.ノンシリ印刷列更新()
    End Sub

    ''' <summary>
    ''' Negates and reuses the forward path, so 日数 0 still rebuilds everything.
    ''' </summary>
    Public Sub 印刷期間戻す(日数 As Integer, 引親父 As 親父クラス)
        印刷期間進める(-日数, 引親父)
    End Sub

    Public Sub 印刷期間進める(日数 As Integer, 引親父 As 親父クラス)
        ' Both ends move by the same number of days, so the length is kept; 5/10 to 5/30 moved by
        ' 7 becomes 5/17 to 6/6.
        Dim 新開始日 As New 日時クラス(印刷開始日.デートタイム.AddDays(日数))
        Dim 新終了日 As New 日時クラス(印刷終了日.デートタイム.AddDays(日数))
        印刷範囲セット(新開始日, 新終了日, 引親父)
        印刷範囲変更後共通処理(引親父)
    End Sub

    ''' <summary>
    ''' マスター工程表用。月末の日付は移った月の月末になる（1/31 から 2/28、2/28 から 3/31）。
    ''' </summary>
    Public Sub 印刷期間イチ月戻す(引親父 As 親父クラス)
        印刷範囲セット(取得_月ずらし(印刷開始日, -1), 取得_月ずらし(印刷終了日, -1), 引親父)
        印刷範囲変更後共通処理(引親父)
    End Sub

    Public Sub 印刷期間イチ月進む(引親父 As 親父クラス)
        印刷範囲セット(取得_月ずらし(印刷開始日, 1), 取得_月ずらし(印刷終了日, 1), 引親父)
        印刷範囲変更後共通処理(引親父)
    End Sub

    ''' <summary>
    ''' A mid-month day keeps its number (5/15 plus one month gives 6/15). The shift cannot always
    ''' be reversed: in 2023, 1/30 plus one gives 2/28 because AddMonths clamps to the month end,
    ''' and 2/28 plus one then gives 3/31, not 3/30.
    ''' </summary>
    Private Shared Function 取得_月ずらし(引日 As 日時クラス, 月数 As Integer) As 日時クラス
        Dim 元デート As DateTime = 引日.デートタイム
        Dim 新デート As DateTime = 元デート.AddMonths(月数)
        ' The month-end test uses the original date's month, so only a date that was already on a
        ' month end is pushed to the new month's end.
        If 元デート.Day = DateTime.DaysInMonth(元デート.Year, 元デート.Month) Then
            新デート = New DateTime(新デート.Year, 新デート.Month, DateTime.DaysInMonth(新デート.Year, 新デート.Month))
        End If
        Return New 日時クラス(新デート)
    End Function

    ''' <summary>
    ''' 表示範囲は印刷範囲の前の月の1日から後の月の末日まで。例：印刷 5/10～5/30 なら表示 4/1～6/30。
    ''' マスター工程表でも列が月の頭から区切られる。
    ''' </summary>
    Private Sub 表示範囲更新()
        ' Month arithmetic crosses years: a start of 2025/1/15 gives 2024/12/1.
        Dim 前月 As DateTime = New DateTime(印刷開始日.年, 印刷開始日.月, 1).AddMonths(-1)
        ' An end of 12/20 gives 1/1 of the next year, so 表示終了日 becomes 1/31 of that year.
        Dim 後月 As DateTime = New DateTime(印刷終了日.年, 印刷終了日.月, 1).AddMonths(1)
        表示開始日 = New 日時クラス(前月)
        表示終了日 = New 日時クラス(後月.Year, 後月.Month, DateTime.DaysInMonth(後月.Year, 後月.Month))
    End Sub

    ''' <summary>
    ''' 親父クラス.取得工程表日数 と同じ値（開始日と終了日の差）。
    ''' </summary>
    Public ReadOnly Property 印刷日数() As Integer
        Get
            Return 日数_差分_マイナス無し(印刷開始日.デートタイム, 印刷終了日.デートタイム)
        End Get
    End Property

    ''' <summary>
    ''' 試用・無料・閲覧の作成日数の制限を印刷範囲に当てる（メッセージなし）。
    ''' </summary>
    Public Function 判定_今の状態で作成日数問題なし() As Boolean
        Return 標準.判定_変更前確認_作成日数問題なしメッセージ無し(印刷開始日, 印刷終了日)
    End Function

    Public Function 取得_背景種別(引日付 As 日時クラス) As 種列背景
        Return 休日くん.取得種列背景(引日付)
    End Function

    '用紙と枠
    '---------------------------------
    Public Function 取得現在用紙サイズM() As SizeF
        Return 宣言.標準用紙サイズM(帳票設定_用紙サイズ)
    End Function

    ''' <summary>
    ''' 表示する左列（1 から 左下列リスト表示列数）の幅M の合計。番号列含む なら、番号を印刷する時の番号列幅も足す
    ''' （工程要素クラス.ノンシリ更新_取得印刷左枠幅P と同じ）。
    ''' </summary>
    Public Function 列幅M_左枠(引親父 As 親父クラス, 番号列含む As Boolean) As Single
        Dim 合計 As Single = 0
        ' Starts at 1, so the number column 0 is left out here; its width comes from 帳票設定_左番号幅M
        ' instead. With columns 1 and 2 at 30 and 40 and the number column shown, the result is 30
        ' + 40 + 10 = 80.
        For 左列An As Integer = 1 To 左下列リスト表示列数
            合計 += 引親父.工程要素くん.左列リスト(左列An).幅M
        Next
        If 番号列含む And 帳票設定_左番号表示する Then
            合計 += 帳票設定_左番号幅M
        End If
        Return 合計
    End Function

    ''' <summary>
    ''' 表示する右列の幅M の合計。右下枠を表示しない時は 0（ノンシリ更新_取得印刷右枠幅P と同じ）。
    ''' </summary>
    Public Function 列幅M_右枠(引親父 As 親父クラス) As Single
        ' Returns 0 when the right frame is hidden, whatever the widths of its columns.
        If 右下枠_表示する = False Then Return 0
        Dim 合計 As Single = 0
        ' If the count is 0, the loop does not run and the result is 0.
        For 右列An As Integer = 0 To 右下枠リスト表示列数 - 1
            合計 += 引親父.工程要素くん.右列リスト(右列An).幅M
        Next
        Return 合計
    End Function

    ''' <summary>
    ''' 左パネルの画面幅（番号列 0 から 左下列リスト表示列数 まで、ノンシリ更新_行列リスト座標更新 と同じ丸め）。
    ''' </summary>
    Public Function 左ワイド(引親父 As 親父クラス) As Integer
        Dim 幅 As Integer = 0
        ' Unlike 列幅M_左枠, this loop includes column 0 at its own 幅M. Each column is rounded by CInt
        ' before the sum, and CInt rounds halves to even, so two columns of 10.5 pixels each give
        ' 20, not 21.
        For 左列An As Integer = 0 To 左下列リスト表示列数
            幅 += CInt(引親父.工程要素くん.左列リスト(左列An).幅M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ)
        Next
        Return 幅
    End Function

    ''' <summary>
    ''' Sums the shown right columns whether or not 右下枠_表示する is on.
    ''' </summary>
    Public Function 右ワイド(引親父 As 親父クラス) As Integer
        Dim 幅 As Integer = 0
        For 右列An As Integer = 0 To 右下枠リスト表示列数 - 1
            幅 += CInt(引親父.工程要素くん.右列リスト(右列An).幅M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ)
        Next
        Return 幅
    End Function

    ''' <summary>
    ''' 表示する日付行の高さの合計（行高日付M × 行数）。
    ''' </summary>
    Public Function 日付高M() As Single
        Dim 行数 As Integer = 0
        ' Only the number of True flags matters; the order of the array has no effect.
        For Each 表示する As Boolean In {日付行表示する_年, 日付行表示する_月, 日付行表示する_日, 日付行表示する_曜, 日付行表示する_述, 日付行表示する_実}
            If 表示する Then 行数 += 1
        Next
        Return 行高日付M * 行数
    End Function

End Class
