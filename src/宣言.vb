' Shared declarations for a schedule-chart drawing application. Enumerations cover text placement,
' line styles, paper sizes, edit modes and drawn object kinds, and Select Case lookups turn those
' values into display text, categories, hatch styles or sizes. Paper and printable sizes are held
' in millimetres and scaled by the shared ratio into drawing units, with an optional zoom. A block
' of path functions derives every storage location from the Documents folder plus アプリフォルダ名, or
' from the user profile and AppData. Several file-name fields are built by appending shared
' extension fields.
Imports VELLEVIK.宣言
Imports VELLEVIK.通信
Imports VELLEVIK.標準
Imports System.Drawing
Imports System.IO
Imports System.Media


Public Class 宣言
    ''' <summary>
    ''' Multiplier from millimetres to drawing units, used by 数値変換M2P and 標準印刷サイズP. Its product with
    ''' 比率p2m is about 1.0000557, not exactly 1, so a round trip drifts slightly: 100 mm becomes
    ''' 377.95 and then about 100.0056.
    ''' </summary>
    Public Shared 比率m2p As Decimal = 3.7795
    ''' <summary>
    ''' Reverse multiplier used by 数値変換P2M. It is stored separately rather than computed as 1 /
    ''' 比率m2p.
    ''' </summary>
    Public Shared 比率p2m As Decimal = 0.2646

#Region "   種類"
    ''' <summary>
    ''' Nine anchor points plus 無指定; 取得文字基点文字列 gives each one its label.
    ''' </summary>
    Public Enum 種文字位置
        無指定
        左上
        中上
        右上
        左中
        中中
        右中
        左下
        中下
        右下
    End Enum
    ''' <summary>
    ''' 取得文字スタイル文字列 has no case for G縦文字, so that member shares the "無指定" label with F無指定.
    ''' </summary>
    Public Enum 種文字スタイル
        Aはみだし
        B自動縮小
        C下に伸ばす
        D枠内に表示
        Eストレッチ
        F無指定
        G縦文字
    End Enum
    Public Enum 種フォント分類用
        Aタイトル
        Bタイトル欄
        C日付
        Dセル左
        Eセル右
        F上メイン
        G左上右上
        H図形
        Iセル中
        J下サブ
        Kスタンプ
        L出来高
        Z全体
    End Enum
    Public Enum 種タイトル枠種別
        メイン枠
        ハンコ枠
        左項目枠
        上項目枠
        単枠
    End Enum
    Public Enum 種どのDGV
        左下
        中下
        右下
        左上
        中上
        右上
    End Enum
    Public Enum 種列背景
        無指定
        日曜作業日
        日曜休日
        指定休日
        指定作業日
        平日
        ヘッダー
    End Enum
    ''' <summary>
    ''' 先がタテかヨコか
    ''' </summary>
    Public Enum 種モード先たてよこ
        タテ先
        ヨコ先
        無指定
    End Enum
    ''' <summary>
    ''' The editing mode the canvas is in, listed by leading letter.
    ''' </summary>
    Public Enum 種モード編集モード
        なし
        Bセルモード
        C範囲モード
        D工程線モード
        E点線モード
        Fバーモード
        G連結線モード
        H工程図貼付中
        I図形挿入中
        Jレクト図形モード
        K書式コピー
        L書式ゲッツ
        M進捗線
        N多角形
    End Enum
    Public Enum 種モード工程作図状態
        無指定
        起点後
        中点後
    End Enum
    ''' <summary>
    ''' Row kinds for the chart grid; 行属性文字列 turns each into a short column label.
    ''' </summary>
    Public Enum 行属性
        A通常行
        B暦年
        C暦月
        D暦日
        E曜日
        F述べ日数
        G実働日数
        H月間安全衛生目標リスト
        I週間安全衛生目標リスト
        J文字タテ
        K文字週間
        L文字月間
        M文字年間
        Nタテ線なし
        O背景なし
        P文字リスト
        Qまるもじ
        R数値行
    End Enum

    ''' <summary>
    ''' Orientation variants of A4 to A1 with implicit values 0 to 7. The size functions below
    ''' select on these, and any other value falls back to A3 landscape.
    ''' </summary>
    Public Enum 種用紙サイズ
        A4タテ
        A4ヨコ

        A3タテ
        A3ヨコ

        A2タテ
        A2ヨコ

        A1タテ
        A1ヨコ
    End Enum
    Public Enum 種作図印刷交差
        なし
        スリット
        半円
    End Enum
    Public Enum 種モード図形選択状態
        A無選択
        Bドラッグ中
        C単図形選択
        D複数図形選択
        E単工程選択
        F複数工程選択
    End Enum
    Public Enum 種罫線ボタン
        Z無指定

        Aなし
        B格子
        C外周
        D外周太
        E下線
        F下線太
        G下線極太
        H上下
    End Enum
    Public Enum 種罫線位置
        上
        下
        左
        右
        タ
        ヨ
    End Enum
    Public Enum 種線罫線対象
        A外周枠
        B枠区切
        Cタイトル下
        D枠内線
        Eヨコ線
        Fタテ線日
        Gタテ線月
    End Enum

    ''' <summary>
    ''' Case Else covers both F無指定 and G縦文字, as well as any integer outside the enum.
    ''' </summary>
    Public Shared Function 取得文字スタイル文字列(スタイル As 種文字スタイル) As String

        Select Case スタイル

            Case 種文字スタイル.Aはみだし : Return "はみ出し表示"
            Case 種文字スタイル.B自動縮小 : Return "自動縮小"
            Case 種文字スタイル.C下に伸ばす : Return "下に伸ばす"
            Case 種文字スタイル.D枠内に表示 : Return "ふつう表示"
            Case 種文字スタイル.Eストレッチ : Return "ストレッチ"
            Case Else : Return "無指定"
        End Select

    End Function
    ''' <summary>
    ''' Any value not among the nine positions, including 無指定, yields "無指定".
    ''' </summary>
    Public Shared Function 取得文字基点文字列(位置 As 種文字位置) As String

        Select Case 位置

            Case 種文字位置.中上 : Return "中上"
            Case 種文字位置.中中 : Return "中中"
            Case 種文字位置.中下 : Return "中下"
            Case 種文字位置.左上 : Return "左上"
            Case 種文字位置.左中 : Return "左中"
            Case 種文字位置.左下 : Return "左下"
            Case 種文字位置.右上 : Return "右上"
            Case 種文字位置.右中 : Return "右中"
            Case 種文字位置.右下 : Return "右下"
            Case Else : Return "無指定"
        End Select

    End Function

    ''' <summary>
    ''' Line choices offered to the user; 取得中分類線種 collapses them into solid or dotted.
    ''' </summary>
    Public Enum 種線アプリ選択

        Aなし
        B極細
        C細線
        D中線
        E太線
        F極太

        G薄い点線
        H細い点線
        I太い点線
        J破線
        K長い破線
        L一点鎖線
        M二点鎖線
        N二重線

        Xタテヨコ罫線
        Yタテ罫線強調

        Z規定値
    End Enum
    Public Enum 線種中分類
        実線
        点線
    End Enum
    ''' <summary>
    ''' Only G薄い点線 through M二点鎖線 count as dotted. N二重線 and the X, Y and Z members are solid, and an
    ''' out-of-range value falls past End Select to the solid default.
    ''' </summary>
    Public Shared Function 取得中分類線種(引 As 種線アプリ選択) As 線種中分類
        Select Case 引
            Case 種線アプリ選択.Aなし : Return 線種中分類.実線
            Case 種線アプリ選択.B極細 : Return 線種中分類.実線
            Case 種線アプリ選択.C細線 : Return 線種中分類.実線
            Case 種線アプリ選択.D中線 : Return 線種中分類.実線
            Case 種線アプリ選択.E太線 : Return 線種中分類.実線
            Case 種線アプリ選択.F極太 : Return 線種中分類.実線


            Case 種線アプリ選択.G薄い点線 : Return 線種中分類.点線
            Case 種線アプリ選択.H細い点線 : Return 線種中分類.点線
            Case 種線アプリ選択.I太い点線 : Return 線種中分類.点線
            Case 種線アプリ選択.J破線 : Return 線種中分類.点線
            Case 種線アプリ選択.K長い破線 : Return 線種中分類.点線
            Case 種線アプリ選択.L一点鎖線 : Return 線種中分類.点線
            Case 種線アプリ選択.M二点鎖線 : Return 線種中分類.点線
            Case 種線アプリ選択.N二重線 : Return 線種中分類.実線

            Case 種線アプリ選択.Xタテヨコ罫線 : Return 線種中分類.実線
            Case 種線アプリ選択.Yタテ罫線強調 : Return 線種中分類.実線
            Case 種線アプリ選択.Z規定値 : Return 線種中分類.実線
        End Select
        Return 線種中分類.実線
    End Function

    Public Enum 種暦年表示
        和暦
        西暦
    End Enum
    Public Enum 種暦月表示
        月のみ
        日本語
        省略
    End Enum
    Public Enum 種暦日表示
        月なし
        月あり
    End Enum
    Public Enum 種曜日
        月
        火
        水
        木
        金
        土
        日
        無
    End Enum

    ''' <summary>
    ''' Builds a three-line summary separated by newlines. The paper size appears as its enum member
    ''' name from ToString, and the measure lines carry an "mm" suffix.
    ''' </summary>
    Public Shared Function 用紙行列設定文字列(仮アプリ As アプリ帳票設定クラス) As String

        Dim 文字 = ""

        Dim 全寸法M = 標準用紙サイズM(仮アプリ.帳票設定_用紙サイズ)
        Dim 印字範囲M = 標準印刷サイズM(仮アプリ.帳票設定_用紙サイズ)

        文字 = "用紙サイズ：" & 仮アプリ.帳票設定_用紙サイズ.ToString
        文字 &= ControlChars.NewLine & "基本列幅：" & 仮アプリ.ノンシリにしたい列幅基本M & "mm"
        文字 &= ControlChars.NewLine & "基本行高さ：" & 仮アプリ.ノンシリにしたい列幅基本M & "mm"

        Return 文字
    End Function


    ''' <summary>
    ''' Process-wide mutable factors that all start at 1. They are read and changed outside this
    ''' class, and their types differ: the first four are Single and the last two Decimal.
    ''' </summary>
    Public Shared カレンダー文字強制調整比率 As Single = 1
    Public Shared 工程文字強制調整比率 As Single = 1
    Public Shared セル文字強制調整比率 As Single = 1
    Public Shared タイトル文字強制調整比率 As Single = 1
    Public Shared 比率タイトル強制調整 As Decimal = 1
    Public Shared 右上セル文字強制調整比率 As Decimal = 1


    ''' <summary>
    ''' Millimetres to drawing units; for example 10 gives 37.795.
    ''' </summary>
    Public Shared Function 数値変換M2P(引数 As Decimal) As Decimal
        Return 引数 * 比率m2p
    End Function
    ''' <summary>
    ''' Drawing units to millimetres; for example 100 gives 26.46.
    ''' </summary>
    Public Shared Function 数値変換P2M(引数 As Decimal) As Decimal
        Return 引数 * 比率p2m
    End Function

    ''' <summary>
    ''' Full sheet size in millimetres as width by height. The ヨコ member swaps the pair of its タテ
    ''' member, so A4ヨコ returns 297 by 210.
    ''' </summary>
    Public Shared Function 標準用紙サイズM(フラグ As 種用紙サイズ) As SizeF

        Select Case フラグ

            Case 種用紙サイズ.A4ヨコ : Return New SizeF(297, 210)
            Case 種用紙サイズ.A4タテ : Return New SizeF(210, 297)

            Case 種用紙サイズ.A3ヨコ : Return New SizeF(420, 297)
            Case 種用紙サイズ.A3タテ : Return New SizeF(297, 420)

            Case 種用紙サイズ.A2ヨコ : Return New SizeF(594, 420)
            Case 種用紙サイズ.A2タテ : Return New SizeF(420, 594)

            Case 種用紙サイズ.A1ヨコ : Return New SizeF(840, 594)
            Case 種用紙サイズ.A1タテ : Return New SizeF(594, 840)

            Case Else : Return New SizeF(420, 297)

        End Select

    End Function
    ''' <summary>
    ''' Printable area in millimetres. Every case is the sheet size minus 30 in each dimension, for
    ''' example A4ヨコ 297 by 210 becomes 267 by 180.
    ''' </summary>
    Public Shared Function 標準印刷サイズM(フラグ As 種用紙サイズ) As SizeF

        Select Case フラグ

            Case 種用紙サイズ.A4ヨコ : Return New SizeF(267, 180)
            Case 種用紙サイズ.A4タテ : Return New SizeF(180, 267)

            Case 種用紙サイズ.A3ヨコ : Return New SizeF(390, 267)
            Case 種用紙サイズ.A3タテ : Return New SizeF(267, 390)

            Case 種用紙サイズ.A2ヨコ : Return New SizeF(564, 390)
            Case 種用紙サイズ.A2タテ : Return New SizeF(390, 564)

            Case 種用紙サイズ.A1ヨコ : Return New SizeF(810, 564)
            Case 種用紙サイズ.A1タテ : Return New SizeF(564, 810)

            Case Else : Return New SizeF(390, 267)

        End Select

    End Function
    ''' <summary>
    ''' Same printable sizes as 標準印刷サイズM, each multiplied by 比率m2p and narrowed to Single. A4ヨコ
    ''' gives 267 × 3.7795 = 1009.1265 by 180 × 3.7795 = 680.31.
    ''' </summary>
    Public Shared Function 標準印刷サイズP(フラグ As 種用紙サイズ) As SizeF

        Select Case フラグ

            Case 種用紙サイズ.A4ヨコ : Return New SizeF(267 * 比率m2p, 180 * 比率m2p)
            Case 種用紙サイズ.A4タテ : Return New SizeF(180 * 比率m2p, 267 * 比率m2p)

            Case 種用紙サイズ.A3ヨコ : Return New SizeF(390 * 比率m2p, 267 * 比率m2p)
            Case 種用紙サイズ.A3タテ : Return New SizeF(267 * 比率m2p, 390 * 比率m2p)

            Case 種用紙サイズ.A2ヨコ : Return New SizeF(564 * 比率m2p, 390 * 比率m2p)
            Case 種用紙サイズ.A2タテ : Return New SizeF(390 * 比率m2p, 564 * 比率m2p)

            Case 種用紙サイズ.A1ヨコ : Return New SizeF(810 * 比率m2p, 564 * 比率m2p)
            Case 種用紙サイズ.A1タテ : Return New SizeF(564 * 比率m2p, 810 * 比率m2p)

            Case Else : Return New SizeF(390 * 比率m2p, 267 * 比率m2p)

        End Select

    End Function
    ''' <summary>
    ''' Scales the printable size in drawing units by a percentage, where 100 leaves it unchanged.
    ''' For A4ヨコ at 50 the result is about 504.563 by 340.155. 標準印刷サイズP is evaluated once for each
    ''' dimension.
    ''' </summary>
    Public Shared Function 標準印刷サイズP_ズーム後(フラグ As 種用紙サイズ, ズーム100 As Integer) As SizeF

        Dim 比率横 As Decimal = 標準印刷サイズP(フラグ).Width * ズーム100 / 100
        Dim 比率タテ As Decimal = 標準印刷サイズP(フラグ).Height * ズーム100 / 100

        Return New SizeF(比率横, 比率タテ)

    End Function


    ''' <summary>
    ''' Every drawn object kind, with explicit numeric values 0 to 48. 判定背景あり, 取得大分類 and 取得中分類
    ''' classify them. 図96折線 and the four ネ7x従属 members have no case in those functions, so they get
    ''' each function's default.
    ''' </summary>
    Public Enum 布種
        無指定 = 0
        ネ1上上 = 1
        ネ2上水 = 2
        ネ3上下 = 3

        ネ4水上 = 4
        ネ5水水 = 5
        ネ6水下 = 6

        ネ7下上 = 7
        ネ8下水 = 8
        ネ9下下 = 9

        バ1矢 = 10
        バ2角 = 11
        バ3面 = 12
        バ4片面 = 13
        バ5角矢 = 14
        バ6ブロ = 15

        接0点線 = 16
        図11四角ヨコ = 17
        図12自動縮小ヨコ = 18
        図13自動縮小タテ = 19
        図14マイル = 20
        図15記号 = 21
        図2円 = 22
        図3直線 = 23
        図4矢印 = 24
        図5矢印ブロ = 25
        図6矢印ブロ半円 = 26
        図8画像 = 27
        図91ふきだし = 28
        図92くも = 29
        図93バーチャート = 30
        図94角矢 = 31
        図95びっくり = 32
        特1出来高 = 33
        特2進捗線 = 34
        バ7矢無 = 35
        図96折線 = 36
        図97影付き凡例枠 = 37
        図98四角形文字無し = 38
        特3たてマイル = 39
        図101四角マーカー = 40
        図102円マーカー = 41
        図103矢印マーカー = 42
        図104直線マーカー = 43
        図105塗潰マーカー = 44
        ネ71従属_点 = 45
        ネ72従属_日時線 = 46
        ネ73従属_列線 = 47
        ネ75従属_列帯 = 48
    End Enum
    ''' <summary>
    ''' Top-level grouping returned by 取得大分類.
    ''' </summary>
    Public Enum 布種_大分類
        無指定
        工程
        図形
    End Enum
    ''' <summary>
    ''' Second-level grouping returned by 取得中分類. 連結 and 文字 are never returned by that function.
    ''' </summary>
    Public Enum 布種_中分類
        無指定
        ネット
        バー
        点線
        連結
        図形
        文字
        特殊
    End Enum

    ''' <summary>
    ''' Chooses the network line kind from the leg drawn first and the vertical relation of the two
    ''' points; X is ignored. Screen Y grows downward. With 左 at (10,50) and 右 at (80,20), タテ先 gives
    ''' ネ2上水 and ヨコ先 gives ネ4水上. Equal Y always gives ネ5水水.
    ''' </summary>
    Public Shared Function 工程線種類取得(採用先たてよこ As 種モード先たてよこ, 左 As Point, 右 As Point) As 布種

        Select Case 採用先たてよこ

            Case 種モード先たてよこ.タテ先

                ' Select Case True takes the first branch whose condition holds. The three
                ' comparisons cover every pair of Y values, so this inner Select always returns.
                Select Case True

                    Case 左.Y > 右.Y : Return 布種.ネ2上水
                    Case 左.Y = 右.Y : Return 布種.ネ5水水
                    Case 左.Y < 右.Y : Return 布種.ネ8下水
                End Select

            Case 種モード先たてよこ.ヨコ先

                Select Case True

                    Case 左.Y > 右.Y : Return 布種.ネ4水上
                    Case 左.Y = 右.Y : Return 布種.ネ5水水
                    Case 左.Y < 右.Y : Return 布種.ネ6水下
                End Select

        End Select

        ' Reached only when the mode is 無指定 or a value outside the enum.
        Return 布種.ネ5水水

    End Function

    ''' <summary>
    ''' Short labels for row kinds. Any value outside the enum is labelled like a normal row.
    ''' </summary>
    Public Shared Function 行属性文字列(引行属性 As 行属性) As String

        Select Case 引行属性

            Case 行属性.A通常行 : Return "通常"
            Case 行属性.B暦年 : Return "暦年"
            Case 行属性.C暦月 : Return "暦月"
            Case 行属性.D暦日 : Return "暦日"
            Case 行属性.E曜日 : Return "曜日"
            Case 行属性.F述べ日数 : Return "述べ"
            Case 行属性.G実働日数 : Return "実働"
            Case 行属性.H月間安全衛生目標リスト : Return "月安"
            Case 行属性.I週間安全衛生目標リスト : Return "週安"
            Case 行属性.J文字タテ : Return "タテ"
            Case 行属性.K文字週間 : Return "週間"
            Case 行属性.L文字月間 : Return "月間"
            Case 行属性.M文字年間 : Return "年間"
            Case 行属性.Nタテ線なし : Return "線ﾅｼ"
            Case 行属性.O背景なし : Return "背ﾅｼ"
            Case 行属性.P文字リスト : Return "ﾘｽﾄ"
            Case 行属性.Qまるもじ : Return "線無"
            Case 行属性.R数値行 : Return "数値"
            Case Else : Return "通常"
        End Select

    End Function


#End Region

#Region "   標準ファイルパス取得"
    ''' <summary>
    ''' The error log folder path sits under the app's Documents folder and is upper-cased. The
    ''' folder is not created here.
    ''' </summary>
    Public Shared Function パス_フォルダ_マイドキュ内エラー() As String

        Dim ファイルフォルダタイプ As String = "FILES\エラーログ"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    ''' <summary>
    ''' The clipboard image file sits in the TEMP folder. The whole path, folder part included, is
    ''' upper-cased.
    ''' </summary>
    Public Shared Function パス_クリップボードタイトル画像ファイルフルパス() As String

        Dim フォルダパス As String = 宣言.パス_フォルダ_マイドキュ内TEMP()
        Dim ファイル名 As String = クリップボードタイトル画像ファイル名

        Dim フルパス As String = Path.Combine(フォルダパス, ファイル名).ToUpper
        Return フルパス
    End Function
    ''' <summary>
    ''' Path for the copied-object list file in TEMP, built from a shared name that already carries
    ''' the list extension.
    ''' </summary>
    Public Shared Function パス_クリップボード布袋達コピーファイルフルパス() As String

        Dim フォルダパス As String = 宣言.パス_フォルダ_マイドキュ内TEMP()
        Dim ファイル名 As String = クリップボード布袋達コピー

        Dim フルパス As String = Path.Combine(フォルダパス, ファイル名).ToUpper
        Return フルパス
    End Function
    ''' <summary>
    ''' The three settings-file paths below all live in the 動作設定 folder and differ only in the
    ''' shared file-name field they use.
    ''' </summary>
    Public Shared Function パス_ファイルパス_自動保存パソコン設定() As String

        Dim ファイル名 As String = パソコン設定保存用ファイル名
        Dim フォルダ As String = パス_フォルダ_マイドキュ内_動作設定保存先()

        Dim フルパス As String = Path.Combine(フォルダ, ファイル名).ToUpper

        Return フルパス
    End Function

    Public Shared Function パス_ファイルパス_デフォルトアプリ設定() As String

        Dim ファイル名 As String = アプリ設定保存用ファイル名
        Dim フォルダ As String = パス_フォルダ_マイドキュ内_動作設定保存先()

        Dim フルパス As String = Path.Combine(フォルダ, ファイル名).ToUpper

        Return フルパス
    End Function
    Public Shared Function パス_ファイル_自動保存ファイルパス_ポプリ設定() As String

        Dim ファイル名 As String = ポプリ設定保存用ファイル名
        Dim フォルダ As String = パス_フォルダ_マイドキュ内_動作設定保存先()

        Dim フルパス As String = Path.Combine(フォルダ, ファイル名).ToUpper

        Return フルパス
    End Function
    ''' <summary>
    ''' Rounds away from zero to the given number of decimal places. With 1 place, 1.21 becomes
    ''' 12.1, Ceiling gives 13, and the result is 1.3. For -1.21, Floor of -12.1 is -13, giving
    ''' -1.3. Zero stays 0.
    ''' </summary>
    Public Shared Function 丸め_切り上げ(引数値 As Decimal, Optional 残る桁数_小数以下何位 As Integer = 1) As Decimal

        ' 10 ^ n is computed as Double and stored as Decimal, so n = 2 gives 100 and n = 0 gives
        ' 1.
        Dim 桁数 As Decimal = 10 ^ 残る桁数_小数以下何位

        Dim 答 As Decimal

        If 引数値 > 0 Then

            答 = System.Math.Ceiling(引数値 * 桁数) / 桁数
        Else

            答 = Math.Floor(引数値 * 桁数) / 桁数

        End If

        Return 答

    End Function
    ''' <summary>
    ''' Truncates toward zero: 1.29 becomes 1.2 and -1.29 becomes -1.2. The branch on sign is what
    ''' keeps negatives from moving away from zero.
    ''' </summary>
    Public Shared Function 丸め_切り捨て(引数値 As Decimal, Optional 残る桁数_小数以下何位 As Integer = 1) As Decimal

        Dim 桁数 As Decimal = 10 ^ 残る桁数_小数以下何位

        Dim 答 As Decimal

        If 引数値 > 0 Then

            答 = System.Math.Floor(引数値 * 桁数) / 桁数
        Else

            答 = Math.Ceiling(引数値 * 桁数) / 桁数

        End If

        Return 答

    End Function
    ''' <summary>
    ''' Math.Round on a Decimal uses round-half-to-even. With 1 place, 0.25 becomes 2.5, which
    ''' rounds to 2, giving 0.2. Meanwhile 0.35 becomes 3.5, which rounds to 4, giving 0.4.
    ''' </summary>
    Public Shared Function 丸め_偶数丸め(引数値 As Decimal, Optional 残る桁数_小数以下何位 As Integer = 1) As Decimal

        Dim 桁数 As Decimal = 10 ^ 残る桁数_小数以下何位

        Dim 答 As Decimal = Math.Round(引数値 * 桁数) / 桁数

        Return 答

    End Function
    ''' <summary>
    ''' Rounds halves away from zero. With 1 place, 0.25 gives Floor(3) = 3, so 0.3, and -0.25 gives
    ''' Ceiling(-3) = -3, so -0.3.
    ''' </summary>
    Public Shared Function 丸め_四捨五入(引数値 As Decimal, Optional 残る桁数_小数以下何位 As Integer = 1) As Decimal

        Dim 桁数 As Decimal = 10 ^ 残る桁数_小数以下何位

        Dim 答 As Decimal

        ' The sign split is required because Floor(x + 0.5) alone would turn -2.5 into -2 instead
        ' of -3.
        If 引数値 >= 0 Then 答 = Math.Floor(引数値 * 桁数 + 0.5) / 桁数 Else 答 = Math.Ceiling(引数値 * 桁数 - 0.5) / 桁数

        Return 答

    End Function

    ''' <summary>
    ''' Writes a timestamped backup of the object into the backup folder. The result comes from
    ''' FSOクラス.バックアップ保存_親父 and is returned unchanged.
    ''' </summary>
    Public Shared Function ファイルコマンド実行_バックアップ_自動親父保存(ByRef 引親父 As 親父クラス, サブタイトル As String) As Boolean

        Dim バックアップフォルダパス As String = パス_フォルダ_マイドキュ内バックアップ()
        ' CreateDirectory does nothing when the folder already exists, so calling it on every
        ' backup is harmless and guarantees the target folder before the save.
        IO.Directory.CreateDirectory(バックアップフォルダパス)

        Dim 元のファイルフルパス As String = ""

        Dim バックアップファイルフルパス As String = パス_ファイル_タイムリーバックアップファイル(元のファイルフルパス, 引親父, サブタイトル)

        Dim ふそ As FSOクラス = New FSOクラス

        Dim 保存確認 As Boolean = ふそ.バックアップ保存_親父(引親父, バックアップファイルフルパス)

        Return 保存確認

    End Function

    ''' <summary>
    ''' The recent-files list is a text file in TEMP, and its path is upper-cased.
    ''' </summary>
    Public Shared Function パス_ファイル_最近使ったファイル() As String

        Dim ファイルフォルダタイプ As String = パス_フォルダ_マイドキュ内TEMP()
        Dim ファイル名 As String = "最近つかったファイル.txt"
        Dim パス As String = Path.Combine(ファイルフォルダタイプ, ファイル名).ToUpper

        Return パス
    End Function
    ''' <summary>
    ''' Unlike the neighbouring path functions, this one does not upper-case its result.
    ''' </summary>
    Public Shared Function メモ帳MSGファイルフルパス() As String

        Return Path.Combine(パス_フォルダ_マイドキュ内TEMP(), メモ帳MSGファイル名)

    End Function

    ''' <summary>
    ''' The desktop shortcut is made only when the profile folder is created here. If the folder
    ''' already exists, a missing shortcut is not restored by this method.
    ''' </summary>
    Public Shared Sub ユーザーフォルダに花ソフトフォルダ作成()
        If Not Directory.Exists(パス_フォルダ_ユーザー直下花ソフト()) Then

            Directory.CreateDirectory(パス_フォルダ_ユーザー直下花ソフト())

            'デスクトップにショートカットも作成する

            デスクトップに花ソフトショートカット作成()

        End If
    End Sub
    ''' <summary>
    ''' Uses late-bound COM through WScript.Shell, so the object members are resolved at run time.
    ''' It returns early when the .lnk file already exists, so an existing shortcut is never
    ''' retargeted.
    ''' </summary>
    Public Shared Sub デスクトップに花ソフトショートカット作成()

        If File.Exists(パス_ファイル_デスクトップのショートカット()) Then Exit Sub

        Dim shell = CreateObject("WScript.Shell")
        Dim link = shell.CreateShortcut(パス_ファイル_デスクトップのショートカット())
        link.TargetPath = パス_フォルダ_ユーザー直下花ソフト()
        link.WorkingDirectory = パス_フォルダ_ユーザー直下花ソフト()
        link.Save()

    End Sub
    Public Shared Function パス_ファイル_デスクトップのショートカット() As String

        Dim ファイル名 As String = "_●花ソフトのフォルダ.lnk"
        Dim パス As String = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory),
            ファイル名)
        Return パス
    End Function
    ''' <summary>
    ''' A fixed folder directly under the user profile. It is the root of the license folders below
    ''' and is not upper-cased.
    ''' </summary>
    Public Shared Function パス_フォルダ_ユーザー直下花ソフト() As String

        Dim パス As String = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.UserProfile),
        "RALREMEX")
        Return パス
    End Function
    ''' <summary>
    ''' The license folders nest as profile folder, then license folder, then the saved-key and
    ''' request-log subfolders.
    ''' </summary>
    Public Shared Function パス_フォルダ_ライセンスフォルダ() As String

        Dim パス As String = Path.Combine(
            パス_フォルダ_ユーザー直下花ソフト(),
        "花ソフトのライセンスキー")
        Return パス
    End Function
    Public Shared Function パス_フォルダ_ライセンス保存先() As String

        Dim パス As String = Path.Combine(
            パス_フォルダ_ライセンスフォルダ(),
        "登録済ライセンスキー")
        Return パス
    End Function
    Public Shared Function パス_フォルダ_申請ログ保存先() As String

        Dim パス As String = Path.Combine(
            パス_フォルダ_ライセンスフォルダ(),
        "ライセンスキーWEB申請履歴")
        Return パス
    End Function

    ''' <summary>
    ''' Base folder for most paths in this class. SpecialFolder.Personal resolves to the user's
    ''' Documents folder.
    ''' </summary>
    Public Shared Function パス_フォルダ_マイドキュ内アプリ() As String

        Dim パス As String = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.Personal),
            アプリフォルダ名)
        Return パス

    End Function
    ''' <summary>
    ''' Folder under Program Files. The trailing backslash means the result ends with a separator.
    ''' </summary>
    Public Shared Function パス取得プログラムフォルダ() As String

        Dim パス As String = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles),
            "jallavia\" & 宣言.アプリフォルダ名 & "\")
        Return パス

    End Function
    Public Shared Function パス_フォルダ_マイドキュ内_子明細保存先() As String

        Dim ファイルフォルダタイプ As String = "図形ファイル_標準保存先"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    Public Shared Function パス_フォルダ_マイドキュ内_カレンダー保存先() As String

        Dim ファイルフォルダタイプ As String = "FILES\カレンダー_標準保存先"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    Public Shared Function パス_フォルダ_マイドキュ内_動作設定保存先() As String

        Dim ファイルフォルダタイプ As String = "FILES\動作設定_標準保存先"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    Public Shared Function パス_フォルダ_マイドキュ内_帳票設定保存先() As String

        Dim ファイルフォルダタイプ As String = "FILES\帳票設定_標準保存先"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    Public Shared Function パス_フォルダ_マイドキュ内_見積書保存先() As String

        Dim ファイルフォルダタイプ As String = "工程表ファイル_標準保存先"

        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    Public Shared Function パス_フォルダ_マイドキュ内バックアップ() As String

        Dim ファイルフォルダタイプ As String = "FILES\バックアップ"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    ''' <summary>
    ''' The file name is the current time as digits, then the subtitle, then the source name with
    ''' its extension, joined by underscores. A source "C:\x\A.HTE" with subtitle "保存" gives
    ''' "&lt;digits&gt;_保存_A.HTE" in the backup folder. The whole path is then upper-cased.
    ''' </summary>
    Public Shared Function パス_ファイル_タイムリーバックアップファイル(元のファイルフルパス As String, ByRef 引親父 As 親父クラス, サブタイトル As String) As String

        Dim バックアップフォルダパス As String = パス_フォルダ_マイドキュ内バックアップ()

        Dim ファイル名のみ As String = 文字列_拡張子有りファイル名(元のファイルフルパス)


        'タイムリーバックアップ ファイル名　=　保存日時　+　サブタイトル　+　元ファイル名

        Dim タイムリーバックアップ_ファイル名 = 今の日時_数字() & "_" & サブタイトル & "_" & ファイル名のみ

        Dim パス As String = Path.Combine(
        バックアップフォルダパス,
        タイムリーバックアップ_ファイル名).ToUpper

        Return パス
    End Function
    ''' <summary>
    ''' TEMP folder under FILES; the clipboard, recent-files and memo paths are built on it.
    ''' </summary>
    Public Shared Function パス_フォルダ_マイドキュ内TEMP() As String

        Dim ファイルフォルダタイプ As String = "FILES\TEMP"
        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    Public Shared Function パス_フォルダ_マイドキュ内他ファイル() As String

        Dim ファイルフォルダタイプ As String = "FILES"

        Dim パス As String = Path.Combine(パス_フォルダ_マイドキュ内アプリ(), ファイルフォルダタイプ).ToUpper

        Return パス
    End Function
    ''' <summary>
    ''' Folder under the roaming AppData directory, ending with a separator.
    ''' </summary>
    Public Shared Function パス取得ユーザーアプリフォルダ() As String

        Dim パス As String = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
            "MELTADOR\PROFILE\")
        Return パス
    End Function
#End Region


    ''' <summary>
    ''' Maps a style number to a GDI+ hatch. Only 2 to 24 have entries; 0, 1, negative and larger
    ''' numbers all give Horizontal.
    ''' </summary>
    Public Shared ReadOnly Property ハッチスタイル(番号 As Integer) As Drawing2D.HatchStyle
        Get
            Select Case 番号

                Case 2 : Return Drawing2D.HatchStyle.Percent05
                Case 3 : Return Drawing2D.HatchStyle.Percent10
                Case 4 : Return Drawing2D.HatchStyle.Percent20
                Case 5 : Return Drawing2D.HatchStyle.Percent25
                Case 6 : Return Drawing2D.HatchStyle.Percent30
                Case 7 : Return Drawing2D.HatchStyle.Percent50
                Case 8 : Return Drawing2D.HatchStyle.Percent75

                Case 9 : Return Drawing2D.HatchStyle.LightDownwardDiagonal
                Case 10 : Return Drawing2D.HatchStyle.LightUpwardDiagonal
                Case 11 : Return Drawing2D.HatchStyle.DarkDownwardDiagonal
                Case 12 : Return Drawing2D.HatchStyle.DarkUpwardDiagonal


                Case 13 : Return Drawing2D.HatchStyle.ForwardDiagonal
                Case 14 : Return Drawing2D.HatchStyle.BackwardDiagonal


                Case 15 : Return Drawing2D.HatchStyle.DiagonalBrick
                Case 16 : Return Drawing2D.HatchStyle.Weave

                Case 17 : Return Drawing2D.HatchStyle.SmallConfetti
                Case 18 : Return Drawing2D.HatchStyle.LargeConfetti
                Case 19 : Return Drawing2D.HatchStyle.SmallCheckerBoard
                Case 20 : Return Drawing2D.HatchStyle.LargeCheckerBoard
                Case 21 : Return Drawing2D.HatchStyle.DiagonalCross

                Case 22 : Return Drawing2D.HatchStyle.OutlinedDiamond
                Case 23 : Return Drawing2D.HatchStyle.DottedDiamond
                Case 24 : Return Drawing2D.HatchStyle.Divot


                Case Else : Return Drawing2D.HatchStyle.Horizontal
            End Select
        End Get
    End Property


    Public Shared ポプリ設定保存用ファイル名 As String = "NONE015" & 拡張子_動作

    ''' <summary>
    ''' Tells whether the object kind draws a background fill. Bars, most area shapes and the filled
    ''' marker return True. Network lines other than ネ4水上 return False, as do the dotted connector,
    ''' plain line and arrow shapes, the special kinds and the outline markers. Unlisted kinds reach
    ''' the final True.
    ''' </summary>
    Public Shared Function 判定背景あり(引布種 As 布種) As Boolean

        Select Case 引布種

            Case 布種.無指定 : Return True

            Case 布種.ネ1上上 : Return False
            Case 布種.ネ2上水 : Return False
            Case 布種.ネ3上下 : Return False
            Case 布種.ネ4水上 : Return True
            Case 布種.ネ5水水 : Return False
            Case 布種.ネ6水下 : Return False
            Case 布種.ネ7下上 : Return False
            Case 布種.ネ8下水 : Return False
            Case 布種.ネ9下下 : Return False
            Case 布種.バ1矢 : Return True
            Case 布種.バ2角 : Return True
            Case 布種.バ3面 : Return True
            Case 布種.バ4片面 : Return True

            Case 布種.バ5角矢 : Return True
            Case 布種.バ6ブロ : Return True
            Case 布種.バ7矢無 : Return True


            Case 布種.接0点線 : Return False


            Case 布種.図11四角ヨコ : Return True
            Case 布種.図12自動縮小ヨコ : Return True
            Case 布種.図13自動縮小タテ : Return True
            Case 布種.図14マイル : Return True
            Case 布種.図15記号 : Return False

            Case 布種.図2円 : Return True
            Case 布種.図3直線 : Return False
            Case 布種.図4矢印 : Return False
            Case 布種.図5矢印ブロ : Return True
            Case 布種.図6矢印ブロ半円 : Return True

            Case 布種.図8画像 : Return True


            Case 布種.図91ふきだし : Return True
            Case 布種.図92くも : Return True
            Case 布種.図93バーチャート : Return True
            Case 布種.図94角矢 : Return True
            Case 布種.図95びっくり : Return True
            Case 布種.図97影付き凡例枠 : Return True
            Case 布種.図98四角形文字無し : Return True


            Case 布種.特1出来高 : Return False
            Case 布種.特2進捗線 : Return False
            Case 布種.特3たてマイル : Return False

            Case 布種.図101四角マーカー : Return False
            Case 布種.図102円マーカー : Return False
            Case 布種.図103矢印マーカー : Return False
            Case 布種.図104直線マーカー : Return False
            Case 布種.図105塗潰マーカー : Return True


            Case Else

        End Select
        Return True
    End Function
    ''' <summary>
    ''' Network, bar and dotted-connector kinds are processes; everything else listed, including the
    ''' special kinds, is a shape. Unlisted kinds give 無指定.
    ''' </summary>
    Public Shared Function 取得大分類(引布種 As 布種) As 布種_大分類

        Select Case 引布種

            Case 布種.無指定 : Return 布種_大分類.無指定

            Case 布種.ネ1上上 : Return 布種_大分類.工程
            Case 布種.ネ2上水 : Return 布種_大分類.工程
            Case 布種.ネ3上下 : Return 布種_大分類.工程
            Case 布種.ネ4水上 : Return 布種_大分類.工程
            Case 布種.ネ5水水 : Return 布種_大分類.工程
            Case 布種.ネ6水下 : Return 布種_大分類.工程
            Case 布種.ネ7下上 : Return 布種_大分類.工程
            Case 布種.ネ8下水 : Return 布種_大分類.工程
            Case 布種.ネ9下下 : Return 布種_大分類.工程
            Case 布種.バ1矢 : Return 布種_大分類.工程
            Case 布種.バ2角 : Return 布種_大分類.工程
            Case 布種.バ3面 : Return 布種_大分類.工程
            Case 布種.バ4片面 : Return 布種_大分類.工程

            Case 布種.バ5角矢 : Return 布種_大分類.工程
            Case 布種.バ6ブロ : Return 布種_大分類.工程
            Case 布種.バ7矢無 : Return 布種_大分類.工程


            Case 布種.接0点線 : Return 布種_大分類.工程


            Case 布種.図11四角ヨコ : Return 布種_大分類.図形
            Case 布種.図12自動縮小ヨコ : Return 布種_大分類.図形
            Case 布種.図13自動縮小タテ : Return 布種_大分類.図形
            Case 布種.図14マイル : Return 布種_大分類.図形
            Case 布種.図15記号 : Return 布種_大分類.図形

            Case 布種.図2円 : Return 布種_大分類.図形
            Case 布種.図3直線 : Return 布種_大分類.図形
            Case 布種.図4矢印 : Return 布種_大分類.図形
            Case 布種.図5矢印ブロ : Return 布種_大分類.図形
            Case 布種.図6矢印ブロ半円 : Return 布種_大分類.図形

            Case 布種.図8画像 : Return 布種_大分類.図形


            Case 布種.図91ふきだし : Return 布種_大分類.図形
            Case 布種.図92くも : Return 布種_大分類.図形
            Case 布種.図93バーチャート : Return 布種_大分類.図形
            Case 布種.図94角矢 : Return 布種_大分類.図形
            Case 布種.図95びっくり : Return 布種_大分類.図形

            Case 布種.図97影付き凡例枠 : Return 布種_大分類.図形
            Case 布種.図98四角形文字無し : Return 布種_大分類.図形


            Case 布種.特1出来高 : Return 布種_大分類.図形
            Case 布種.特2進捗線 : Return 布種_大分類.図形
            Case 布種.特3たてマイル : Return 布種_大分類.図形

            Case 布種.図101四角マーカー : Return 布種_大分類.図形
            Case 布種.図102円マーカー : Return 布種_大分類.図形
            Case 布種.図103矢印マーカー : Return 布種_大分類.図形
            Case 布種.図104直線マーカー : Return 布種_大分類.図形
            Case 布種.図105塗潰マーカー : Return 布種_大分類.図形

            Case Else

        End Select
        Return 布種_大分類.無指定
    End Function

    ''' <summary>
    ''' Like 取得大分類 but finer: ネ kinds are ネット, バ kinds are バー, 接0点線 is 点線, 特1 to 特3 are 特殊, and
    ''' other listed kinds are 図形.
    ''' </summary>
    Public Shared Function 取得中分類(引布種 As 布種) As 布種_中分類

        Select Case 引布種

            Case 布種.無指定 : Return 布種_中分類.無指定

            Case 布種.ネ1上上 : Return 布種_中分類.ネット
            Case 布種.ネ2上水 : Return 布種_中分類.ネット
            Case 布種.ネ3上下 : Return 布種_中分類.ネット
            Case 布種.ネ4水上 : Return 布種_中分類.ネット
            Case 布種.ネ5水水 : Return 布種_中分類.ネット
            Case 布種.ネ6水下 : Return 布種_中分類.ネット
            Case 布種.ネ7下上 : Return 布種_中分類.ネット
            Case 布種.ネ8下水 : Return 布種_中分類.ネット
            Case 布種.ネ9下下 : Return 布種_中分類.ネット
            Case 布種.バ1矢 : Return 布種_中分類.バー
            Case 布種.バ2角 : Return 布種_中分類.バー
            Case 布種.バ3面 : Return 布種_中分類.バー
            Case 布種.バ4片面 : Return 布種_中分類.バー

            Case 布種.バ5角矢 : Return 布種_中分類.バー
            Case 布種.バ6ブロ : Return 布種_中分類.バー
            Case 布種.バ7矢無 : Return 布種_中分類.バー


            Case 布種.接0点線 : Return 布種_中分類.点線


            Case 布種.図11四角ヨコ : Return 布種_中分類.図形
            Case 布種.図12自動縮小ヨコ : Return 布種_中分類.図形
            Case 布種.図13自動縮小タテ : Return 布種_中分類.図形
            Case 布種.図14マイル : Return 布種_中分類.図形
            Case 布種.図15記号 : Return 布種_中分類.図形

            Case 布種.図2円 : Return 布種_中分類.図形
            Case 布種.図3直線 : Return 布種_中分類.図形
            Case 布種.図4矢印 : Return 布種_中分類.図形
            Case 布種.図5矢印ブロ : Return 布種_中分類.図形
            Case 布種.図6矢印ブロ半円 : Return 布種_中分類.図形

            Case 布種.図8画像 : Return 布種_中分類.図形


            Case 布種.図91ふきだし : Return 布種_中分類.図形
            Case 布種.図92くも : Return 布種_中分類.図形
            Case 布種.図93バーチャート : Return 布種_中分類.図形
            Case 布種.図94角矢 : Return 布種_中分類.図形
            Case 布種.図95びっくり : Return 布種_中分類.図形

            Case 布種.特1出来高 : Return 布種_中分類.特殊
            Case 布種.特2進捗線 : Return 布種_中分類.特殊

            Case 布種.図97影付き凡例枠 : Return 布種_中分類.図形
            Case 布種.図98四角形文字無し : Return 布種_中分類.図形
            Case 布種.特3たてマイル : Return 布種_中分類.特殊

            Case 布種.図101四角マーカー : Return 布種_中分類.図形
            Case 布種.図102円マーカー : Return 布種_中分類.図形
            Case 布種.図103矢印マーカー : Return 布種_中分類.図形
            Case 布種.図104直線マーカー : Return 布種_中分類.図形
            Case 布種.図105塗潰マーカー : Return 布種_中分類.図形


            Case Else

        End Select
        Return 布種_中分類.無指定
    End Function


    Public Enum 種作図円塗
        透
        白
        黒
    End Enum
    Public Enum 種作図円形
        無
        円
        引出
    End Enum
    Public Enum 種線ダッシュスタイル

        A実線
        B薄点線
        C点線
        D破線
        E長破線
        F一点鎖線
        G二点鎖線
        H二重線
        I罫線用
    End Enum

    Public Shared メモ帳MSGファイル名 As String = "メモ帳MSG用.txt"
    Public Shared クリップボードタイトル画像ファイル名 As String = "クリップボードの画像ファイル.jpg"

    ''' <summary>
    ''' Shared extensions appended to the file-name fields below.
    ''' </summary>
    Public Shared 拡張子_親父 As String = ".HTE"
    Public Shared 拡張子_帳票 As String = ".HTG"
    Public Shared 拡張子_動作 As String = ".HTH"
    Public Shared 拡張子_表紙 As String = ".HTI"
    Public Shared 拡張子_布袋達リスト As String = ".HTJ"
    Public Shared 拡張子_パソコン設定 As String = ".HTK"
    Public Shared 拡張子_カレンダー As String = ".HTL"

    ''' <summary>
    ''' Folder name used both under Documents and under Program Files.
    ''' </summary>
    Public Shared アプリフォルダ名 As String = "工程表アプリ_工程さん"

    ''' <summary>
    ''' Shared initialisers run in declaration order, so these names depend on the extension fields
    ''' above already holding their values.
    ''' </summary>
    Public Shared パソコン設定保存用ファイル名 As String = "自動保存PC設定" & 拡張子_パソコン設定
    Public Shared アプリ設定保存用ファイル名 As String = "デフォルト帳票設定" & 拡張子_帳票
    Public Shared クリップボード布袋達コピー As String = "クリップボード布袋達コピー" & 拡張子_布袋達リスト


    ''' <summary>
    ''' 種曜日 starts at 月 = 0, while System.DayOfWeek starts at Sunday = 0. Casting a DayOfWeek
    ''' straight to 種曜日 would therefore shift every day by one. 無 yields an empty string.
    ''' </summary>
    Friend Shared Function 文字列取得_曜日(曜日 As 種曜日) As String

        Select Case 曜日

            Case 種曜日.日 : Return "日"
            Case 種曜日.月 : Return "月"
            Case 種曜日.火 : Return "火"
            Case 種曜日.水 : Return "水"
            Case 種曜日.木 : Return "木"
            Case 種曜日.金 : Return "金"
            Case 種曜日.土 : Return "土"
            Case Else : Return ""
        End Select

    End Function

    ''' <summary>
    ''' Path of a config file in the AppData folder; the whole path is upper-cased.
    ''' </summary>
    Public Shared Function SHELLDeleteFPS() As String
        Dim パス As String = Path.Combine(
        パス取得ユーザーアプリフォルダ(),
        "HTI0015.config").ToUpper
        Return パス
    End Function

End Class
