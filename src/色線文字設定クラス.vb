''' <summary>
''' Holds the chart's print and display settings: font names and sizes, ruled-line and drawn-line
''' widths and dash styles, dot-hatch parameters, the weekday background settings and a palette of
''' hatch objects. The object is serialized; the constructor sets defaults, and after
''' deserialization `初期化ノンシリアライズ` restores defaults for fields that older streams lack. Pen builders
''' map a line kind to a stored width and style, scale the width by zoom, and pass both to `印刷ペン共通`,
''' which applies the dash pattern. `ノンシリ更新` turns the stored names and sizes into zoomed fonts on
''' `オーナー描画`, refreshes the hatch brushes and updates three shared pens' dash patterns. `引用フォント`
''' reuses those fonts when nothing is scaled or overridden.
''' </summary>
<System.Serializable>
Public Class 色線文字設定クラス
    ''' <summary>
    ''' These twelve fields carry OptionalField version 2, so an older stream without them
    ''' deserializes them as 0 or False instead of failing. `初期化ノンシリアライズ` then replaces the zero
    ''' numbers with defaults.
    ''' </summary>
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 点線設定D罫線用黒 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 点線設定D罫線用白 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 日曜文字黒くする As Boolean
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 指定休日文字黒くする As Boolean
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 日曜稼働日文字黒くする As Boolean
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 指定稼働日文字黒くする As Boolean
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public ドット2 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public ドット3 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public ドット4 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public ピッチ2 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public ピッチ3 As Single
    <System.Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public ピッチ4 As Single
    ''' <summary>
    ''' Font family names per text kind, read by `ノンシリ更新`, `引用フォント` and `既定値フォントファミリー`. The matching
    ''' sizes are unzoomed base values, multiplied by zoom and percentage when fonts are built.
    ''' </summary>
    Public フォント名_Aタイトル As String
    Public フォント名_Bタイトル欄 As String
    Public フォント名_C日付 As String
    Public フォント名_Dセル左 As String
    Public フォント名_Eセル右 As String
    Public フォント名_F工程線 As String
    Public フォント名_G左上右上 As String
    Public フォント名_H図形 As String
    Public フォント名_Iセル中 As String
    Public フォント名_J工程表下 As String
    Public フォント名_Kスタンプ As String
    Public フォント名_L出来高 As String
    Public フォント名_Yヘッダー As String
    Public フォント名_Z全体 As String
    Public フォントサイズ_Aタイトル As Single
    Public フォントサイズ_Bタイトル欄 As Single
    Public フォントサイズ_C日付 As Single
    Public フォントサイズ_Dセル左 As Single
    Public フォントサイズ_Eセル右 As Single
    Public フォントサイズ_F工程線 As Single
    Public フォントサイズ_G左上右上 As Single
    Public フォントサイズ_H図形 As Single
    Public フォントサイズ_Iセル中 As Single
    Public フォントサイズ_J工程表下 As Single
    Public フォントサイズ_Kスタンプ As Single
    Public フォントサイズ_L出来高 As Single
    Public フォントサイズ_Yヘッダー As String
    Public フォントサイズ_Z全体 As Single
    ''' <summary>
    ''' Background settings for the four special day-column kinds. Their ハッチ色 and ハッチ番号 drive
    ''' `曜日詳細ハッチ描画`, and their brushes are returned by the 取得曜日ブラシ functions.
    ''' </summary>
    Public 背景色_日曜日休日 As ハッチクラス
    Public 背景色_日曜作業日 As ハッチクラス
    Public 背景色_指定休日 As ハッチクラス
    Public 背景色_指定作業日 As ハッチクラス
    Public 罫線タテ線なし As Boolean
    Public 罫線ヨコ線なし As Boolean
    ''' <summary>
    ''' Palette indexed by number in `指定ハッチ` and `指定ハッチブラシ`. It is filled by `初期化カラーリスト` with ten
    ''' entries, indices 0–9.
    ''' </summary>
    Public カラーリスト As List(Of ハッチクラス)

    ''' <summary>
    ''' Ruled-line widths and dash styles, in unzoomed units, selected per grid element by `印刷罫線ペン`.
    ''' </summary>
    Public 印罫太_A外周枠 As Single
    Public 印罫太_B項目区切 As Single
    Public 印罫太_Cタイトル1 As Single
    Public 印罫太_Dタイトル2 As Single
    Public 印罫太_Eヨコ線 As Single
    Public 印罫太_Fタテ線日 As Single
    Public 印罫太_Gタテ線月 As Single
    Public 印罫スタ_A外周枠 As 種線ダッシュスタイル
    Public 印罫スタ_B項目区切 As 種線ダッシュスタイル
    Public 印罫スタ_Cタイトル1 As 種線ダッシュスタイル
    Public 印罫スタ_Dタイトル2 As 種線ダッシュスタイル
    Public 印罫スタ_Eヨコ線 As 種線ダッシュスタイル
    Public 印罫スタ_Fタテ線日 As 種線ダッシュスタイル
    Public 印罫スタ_Gタテ線月 As 種線ダッシュスタイル
    Public 印罫スタ_H日付ヨコ線 As 種線ダッシュスタイル

    ''' <summary>
    ''' Widths and dash styles for each selectable line kind, selected by `印刷線ペン`.
    ''' </summary>
    Public 印線太_B極細 As Single
    Public 印線太_C細線 As Single
    Public 印線太_D中線 As Single
    Public 印線太_E太線 As Single
    Public 印線太_F極太 As Single
    Public 印線太_G薄い点線 As Single
    Public 印線太_H細い点線 As Single
    Public 印線太_I太い点線 As Single
    Public 印線太_J破線 As Single
    Public 印線太_K長い破線 As Single
    Public 印線太_L一点鎖線 As Single
    Public 印線太_M二点鎖線 As Single
    Public 印線太_N二重線 As Single
    Public 印線スタ_B極細 As 種線ダッシュスタイル
    Public 印線スタ_C細線 As 種線ダッシュスタイル
    Public 印線スタ_D中線 As 種線ダッシュスタイル
    Public 印線スタ_E太線 As 種線ダッシュスタイル
    Public 印線スタ_F極太 As 種線ダッシュスタイル
    Public 印線スタ_G薄い点線 As 種線ダッシュスタイル
    Public 印線スタ_H細い点線 As 種線ダッシュスタイル
    Public 印線スタ_I太い点線 As 種線ダッシュスタイル
    Public 印線スタ_J破線 As 種線ダッシュスタイル
    Public 印線スタ_K長い破線 As 種線ダッシュスタイル
    Public 印線スタ_L一点鎖線 As 種線ダッシュスタイル
    Public 印線スタ_M二点鎖線 As 種線ダッシュスタイル
    Public 印線スタ_N二重線 As 種線ダッシュスタイル
    ''' <summary>
    ''' Dash/gap pairs used by `印刷ペン共通` for the 薄点線, 破線 and 長破線 styles. The same pairs are also
    ''' copied into the shared screen pens by `ノンシリ更新`.
    ''' </summary>
    Public 点線設定A薄い点線黒 As Single
    Public 点線設定A薄い点線白 As Single
    Public 点線設定B破線黒 As Single
    Public 点線設定B破線白 As Single
    Public 点線設定C長い破線黒 As Single
    Public 点線設定C長い破線白 As Single
    Public 基本線1普通 As 種線アプリ選択
    Public 基本線3点線 As 種線アプリ選択
    Public 基本線4バー As 種線アプリ選択
    Public 基本線6端部円 As 種線アプリ選択
    Public 基本バー形 As 布種
    ''' <summary>
    ''' Gives the version-2 numeric fields the constructor's defaults when they are 0. A value of 0
    ''' deliberately saved is therefore also replaced, for example ピッチ3 goes back to 17.
    ''' </summary>
    Public Sub 初期化ノンシリアライズ()
        If 点線設定D罫線用黒 = 0 Then
            点線設定D罫線用黒 = 2
        End If
        If 点線設定D罫線用白 = 0 Then
            点線設定D罫線用白 = 2
        End If
        If ドット2 = 0 Then
            ドット2 = 0.7
        End If
        If ドット3 = 0 Then
            ドット3 = 0.9
        End If
        If ドット4 = 0 Then
            ドット4 = 1.1
        End If
        If ピッチ2 = 0 Then
            ピッチ2 = 40
        End If
        If ピッチ3 = 0 Then
            ピッチ3 = 17
        End If
        If ピッチ4 = 0 Then
            ピッチ4 = 9
        End If
        If IsNothing(日曜文字黒くする) Then
            日曜文字黒くする = False
        End If
        If IsNothing(指定休日文字黒くする) Then
            指定休日文字黒くする = False
        End If
        If IsNothing(日曜稼働日文字黒くする) Then
            日曜稼働日文字黒くする = False
        End If
        If IsNothing(指定稼働日文字黒くする) Then
            指定稼働日文字黒くする = False
        End If
    End Sub
    ''' <summary>
    ''' Runs after the formatter has filled the fields, so the zero checks in `初期化ノンシリアライズ` see the
    ''' stored values.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        初期化ノンシリアライズ()
    End Sub
    ''' <summary>
    ''' Indexes the palette directly, so an index outside 0 to Count−1 throws
    ''' ArgumentOutOfRangeException; unlike `指定ハッチ`, -1 has no special case here.
    ''' </summary>
    Public Function 指定ハッチブラシ(指定番号 As Integer) As System.Drawing.Brush
        Return カラーリスト(指定番号).ノンシリブラシ
    End Function
    Public Function 指定ハッチ(ByVal 指定番号 As Integer) As ハッチクラス
        ' -1 means the shared default hatch from `共有メモリ`, not a palette entry.
        If 指定番号 = -1 Then
            Return 共有メモリ.デフォルトハッチ
        End If
        Return カラーリスト(指定番号)
    End Function
    ''' <summary>
    ''' Builds a new pen with the source pen's colour and width times zoom, for example 1.5 × 2 = 3.
    ''' The source's compound array is copied only when it has entries, because an empty array is
    ''' left unassigned.
    ''' </summary>
    Public Function 印刷ぼやりペン(ByVal 引ペン As Pen, ByVal ズームイチ As Single) As Pen
        Dim ノンシリ As New Pen(引ペン.Color, 引ペン.Width * ズームイチ)
        If 引ペン.CompoundArray.Length > 0 Then
            ノンシリ.CompoundArray = 引ペン.CompoundArray
        End If
        Return ノンシリ
    End Function

    ''' <summary>
    ''' Ruled lines are always black. The width is the stored width times zoom, for example the
    ''' outer frame 1.25 × 2 = 2.5, and the dash comes from the stored style.
    ''' </summary>
    Public Function 印刷罫線ペン(ByVal 線種 As 種線罫線対象, ByVal 引ズームイチ As Single) As Pen
        Dim 指定太さ As Single
        Dim 指定スタイル As 種線ダッシュスタイル
        Select Case 線種
            Case 種線罫線対象.A外周枠
                指定太さ = 印罫太_A外周枠
                指定スタイル = 印罫スタ_A外周枠
            Case 種線罫線対象.B枠区切
                指定太さ = 印罫太_B項目区切
                指定スタイル = 印罫スタ_B項目区切
            Case 種線罫線対象.Cタイトル下
                指定太さ = 印罫太_Cタイトル1
                指定スタイル = 印罫スタ_Cタイトル1
            Case 種線罫線対象.D枠内線
                指定太さ = 印罫太_Dタイトル2
                指定スタイル = 印罫スタ_Dタイトル2
            Case 種線罫線対象.Eヨコ線
                指定太さ = 印罫太_Eヨコ線
                指定スタイル = 印罫スタ_Eヨコ線
            Case 種線罫線対象.Fタテ線日
                指定太さ = 印罫太_Fタテ線日
                指定スタイル = 印罫スタ_Fタテ線日
            Case 種線罫線対象.Gタテ線月
                指定太さ = 印罫太_Gタテ線月
                指定スタイル = 印罫スタ_Gタテ線月
            ' Kinds without their own case draw as a 0.5-wide solid line before zoom.
            Case Else
                指定太さ = 0.5
                指定スタイル = 種線ダッシュスタイル.A実線
        End Select
        Return 印刷ペン共通(System.Drawing.Color.Black, 指定太さ * 引ズームイチ, 指定スタイル)
    End Function

    ''' <summary>
    ''' Same mapping as `印刷罫線ペン`, but for selectable line kinds and with a caller-supplied colour.
    ''' </summary>
    Public Function 印刷線ペン(ByVal 線色 As Color, ByVal 線種 As 種線アプリ選択, ByVal ズームイチ As Single) As Pen
        Dim 指定太さ As Single
        Dim 指定スタイル As 種線ダッシュスタイル
        Select Case 線種
            Case 種線アプリ選択.B極細
                指定太さ = 印線太_B極細
                指定スタイル = 印線スタ_B極細
            Case 種線アプリ選択.C細線
                指定太さ = 印線太_C細線
                指定スタイル = 印線スタ_C細線
            Case 種線アプリ選択.D中線
                指定太さ = 印線太_D中線
                指定スタイル = 印線スタ_D中線
            Case 種線アプリ選択.E太線
                指定太さ = 印線太_E太線
                指定スタイル = 印線スタ_E太線
            Case 種線アプリ選択.F極太
                指定太さ = 印線太_F極太
                指定スタイル = 印線スタ_F極太
            Case 種線アプリ選択.G薄い点線
                指定太さ = 印線太_G薄い点線
                指定スタイル = 印線スタ_G薄い点線
            Case 種線アプリ選択.H細い点線
                指定太さ = 印線太_H細い点線
                指定スタイル = 印線スタ_H細い点線
            Case 種線アプリ選択.I太い点線
                指定太さ = 印線太_I太い点線
                指定スタイル = 印線スタ_I太い点線
            Case 種線アプリ選択.J破線
                指定太さ = 印線太_J破線
                指定スタイル = 印線スタ_J破線
            Case 種線アプリ選択.K長い破線
                指定太さ = 印線太_K長い破線
                指定スタイル = 印線スタ_K長い破線
            Case 種線アプリ選択.L一点鎖線
                指定太さ = 印線太_L一点鎖線
                指定スタイル = 印線スタ_L一点鎖線
            Case 種線アプリ選択.M二点鎖線
                指定太さ = 印線太_M二点鎖線
                指定スタイル = 印線スタ_M二点鎖線
            Case 種線アプリ選択.N二重線
                指定太さ = 印線太_N二重線
                指定スタイル = 印線スタ_N二重線
            ' The grid-line choice has no width of its own; it borrows the horizontal ruled-line
            ' width and style, which default to 0.5 and I罫線用.
            Case 種線アプリ選択.Xタテヨコ罫線
                指定太さ = 印罫太_Eヨコ線
                指定スタイル = 印罫スタ_Eヨコ線
            Case Else
                指定太さ = 0.5
                指定スタイル = 種線ダッシュスタイル.A実線
        End Select
        Return 印刷ペン共通(線色, 指定太さ * ズームイチ, 指定スタイル)
    End Function
    ''' <summary>
    ''' Creates the pen, applies the style's dash, and gives every result round start and end caps.
    ''' In System.Drawing, DashPattern entries are multiples of the pen width, so a 1.25-wide D破線
    ''' with {3, 2} draws 3.75-long dashes with 2.5 gaps.
    ''' </summary>
    Public Function 印刷ペン共通(ByVal 線色 As Color, ByVal 太さ As Single, ByVal スタイル As 種線ダッシュスタイル) As Pen
        Dim ノンシリ罫線 As New System.Drawing.Pen(線色, 太さ)
        Select Case スタイル
            ' Solid needs no change to a new pen.
            Case 種線ダッシュスタイル.A実線

            Case 種線ダッシュスタイル.B薄点線
                Dim 一 As Single = 点線設定A薄い点線黒
                Dim ニ As Single = 点線設定A薄い点線白
                ノンシリ罫線.DashPattern = {一, ニ}

            Case 種線ダッシュスタイル.C点線
                ノンシリ罫線.DashStyle = Drawing2D.DashStyle.Dot
            Case 種線ダッシュスタイル.D破線
                Dim 一 As Single = 点線設定B破線黒
                Dim ニ As Single = 点線設定B破線白
                ノンシリ罫線.DashPattern = {一, ニ}

            Case 種線ダッシュスタイル.E長破線
                Dim 一 As Single = 点線設定C長い破線黒
                Dim ニ As Single = 点線設定C長い破線白
                ノンシリ罫線.DashPattern = {一, ニ}

            ' The chain patterns are fixed and not user-settable: a long dash of 10 then one or
            ' two short dashes of 2, each separated by gaps of 1.
            Case 種線ダッシュスタイル.F一点鎖線
                ノンシリ罫線.DashPattern = {10, 1, 2, 1}
            Case 種線ダッシュスタイル.G二点鎖線
                ノンシリ罫線.DashPattern = {10, 1, 2, 1, 2, 1}

            ' Double lines get no dash or compound setting here and so come out as a solid line.
            Case 種線ダッシュスタイル.H二重線

            ' Dash style I罫線用 is the default for horizontal and daily vertical ruled lines. Its
            ' pair comes from the version-2 fields, which default to {2, 2}.
            Case 種線ダッシュスタイル.I罫線用
                Dim 一 As Single = 点線設定D罫線用黒
                Dim ニ As Single = 点線設定D罫線用白
                ノンシリ罫線.DashPattern = {一, ニ}

        End Select
        ノンシリ罫線.StartCap = Drawing2D.LineCap.Round
        ノンシリ罫線.EndCap = Drawing2D.LineCap.Round
        Return ノンシリ罫線

    End Function
    ''' <summary>
    ''' Replaces any existing palette. Entry order fixes the indices: 0 transparent, 1 yellow, 2
    ''' blue, 3 green, 4 orange, 5 pink, 6 red, 7 light green, 8 light blue and 9 black on white.
    ''' Reordering the entries changes what saved indices refer to.
    ''' </summary>
    Public Sub 初期化カラーリスト()
        カラーリスト = New List(Of ハッチクラス)
        Dim 透明ハッチ As New ハッチクラス(Color.White, Drawing.Color.Empty, -1)
        Dim 黄色ハッチ As New ハッチクラス(Color.White, Drawing.Color.Yellow, 5)
        Dim 青ハッチ As New ハッチクラス(Color.White, Drawing.Color.Blue, 5)
        Dim 緑ハッチ As New ハッチクラス(Color.White, Drawing.Color.Green, 5)
        Dim 橙ハッチ As New ハッチクラス(Color.White, Drawing.Color.Orange, 5)
        Dim 透過ハッチ As New ハッチクラス(Color.Pink, Drawing.Color.Empty, -1)
        Dim 赤ハッチ As New ハッチクラス(Color.White, Drawing.Color.Red, 12)
        Dim 薄緑 As New ハッチクラス(Color.LightGreen, Drawing.Color.Empty, -1)
        Dim 薄青 As New ハッチクラス(Color.LightBlue, Drawing.Color.Empty, -1)
        Dim グレースケール As New ハッチクラス(Color.White, Drawing.Color.Black, 12)
        カラーリスト.Add(透明ハッチ)
        カラーリスト.Add(黄色ハッチ)
        カラーリスト.Add(青ハッチ)
        カラーリスト.Add(緑ハッチ)
        カラーリスト.Add(橙ハッチ)
        カラーリスト.Add(透過ハッチ)
        カラーリスト.Add(赤ハッチ)
        カラーリスト.Add(薄緑)
        カラーリスト.Add(薄青)
        カラーリスト.Add(グレースケール)
    End Sub

    ''' <summary>
    ''' Red dots by default. Sunday holidays use number 4, the densest dots; Sunday workdays and
    ''' designated holidays use 3; designated workdays use 2, the sparsest.
    ''' </summary>
    Public Sub 初期化_曜日ハッチ()
        背景色_日曜日休日.ハッチ色 = Drawing.Color.Red
        背景色_日曜日休日.ハッチ番号 = 4

        背景色_日曜作業日.ハッチ色 = Drawing.Color.Red
        背景色_日曜作業日.ハッチ番号 = 3

        背景色_指定休日.ハッチ色 = Drawing.Color.Red
        背景色_指定休日.ハッチ番号 = 3

        背景色_指定作業日.ハッチ色 = Drawing.Color.Red
        背景色_指定作業日.ハッチ番号 = 2
    End Sub
    ''' <summary>
    ''' The four background objects must be created before `初期化_曜日ハッチ` runs at the end, since it
    ''' assigns into them. The palette is built last.
    ''' </summary>
    Public Sub New(ByVal 引親父 As 親父クラス)
        点線設定D罫線用黒 = 2
        点線設定D罫線用白 = 2
        日曜文字黒くする = False
        指定休日文字黒くする = False
        日曜稼働日文字黒くする = False
        指定稼働日文字黒くする = False
        ドット2 = 0.7
        ドット3 = 0.9
        ドット4 = 1.1
        ピッチ2 = 40
        ピッチ3 = 17
        ピッチ4 = 9

        フォント名_Aタイトル = "MS UI Gothic"
        フォント名_Bタイトル欄 = "MS UI Gothic"
        フォント名_C日付 = "MS UI Gothic"
        フォント名_Dセル左 = "MS UI Gothic"
        フォント名_Eセル右 = "MS UI Gothic"
        フォント名_F工程線 = "MS UI Gothic"
        フォント名_G左上右上 = "MS UI Gothic"
        フォント名_H図形 = "MS UI Gothic"
        フォント名_Iセル中 = "MS UI Gothic"
        フォント名_J工程表下 = "MS UI Gothic"
        フォント名_Kスタンプ = "MS UI Gothic"
        フォント名_L出来高 = "MS UI Gothic"
        フォント名_Yヘッダー = "MS UI Gothic"
        フォント名_Z全体 = "MS UI Gothic"
        フォントサイズ_Aタイトル = 14
        フォントサイズ_Bタイトル欄 = 9
        フォントサイズ_C日付 = 9
        フォントサイズ_Dセル左 = 9
        フォントサイズ_Eセル右 = 9
        フォントサイズ_F工程線 = 9
        フォントサイズ_G左上右上 = 9
        フォントサイズ_H図形 = 9
        フォントサイズ_Iセル中 = 9
        フォントサイズ_J工程表下 = 9
        フォントサイズ_Kスタンプ = 12
        フォントサイズ_L出来高 = 9
        フォントサイズ_Yヘッダー = 9
        フォントサイズ_Z全体 = 9
        背景色_日曜日休日 = New ハッチクラス
        背景色_日曜作業日 = New ハッチクラス
        背景色_指定休日 = New ハッチクラス
        背景色_指定作業日 = New ハッチクラス
        罫線タテ線なし = False
        罫線ヨコ線なし = False

        印罫太_A外周枠 = 1.25
        印罫太_B項目区切 = 1
        印罫太_Cタイトル1 = 1
        印罫太_Dタイトル2 = 0.5
        印罫太_Eヨコ線 = 0.5
        印罫太_Fタテ線日 = 0.5
        印罫太_Gタテ線月 = 0.5
        印罫スタ_A外周枠 = 種線ダッシュスタイル.A実線
        印罫スタ_B項目区切 = 種線ダッシュスタイル.A実線
        印罫スタ_Cタイトル1 = 種線ダッシュスタイル.A実線
        印罫スタ_Dタイトル2 = 種線ダッシュスタイル.A実線
        印罫スタ_Eヨコ線 = 種線ダッシュスタイル.I罫線用
        印罫スタ_Fタテ線日 = 種線ダッシュスタイル.I罫線用
        印罫スタ_Gタテ線月 = 種線ダッシュスタイル.A実線
        印罫スタ_H日付ヨコ線 = 種線ダッシュスタイル.A実線

        印線太_B極細 = 0.25
        印線太_C細線 = 0.5
        印線太_D中線 = 1
        印線太_E太線 = 1.5
        印線太_F極太 = 2.25
        印線太_G薄い点線 = 1.25
        印線太_H細い点線 = 1.5
        印線太_I太い点線 = 2.5
        印線太_J破線 = 1.25
        印線太_K長い破線 = 1.25
        印線太_L一点鎖線 = 1.25
        印線太_M二点鎖線 = 1.25
        印線太_N二重線 = 1.25

        印線スタ_B極細 = 種線ダッシュスタイル.A実線
        印線スタ_C細線 = 種線ダッシュスタイル.A実線
        印線スタ_D中線 = 種線ダッシュスタイル.A実線
        印線スタ_E太線 = 種線ダッシュスタイル.A実線
        印線スタ_F極太 = 種線ダッシュスタイル.A実線
        印線スタ_G薄い点線 = 種線ダッシュスタイル.B薄点線
        印線スタ_H細い点線 = 種線ダッシュスタイル.C点線
        印線スタ_I太い点線 = 種線ダッシュスタイル.C点線
        印線スタ_J破線 = 種線ダッシュスタイル.D破線
        印線スタ_K長い破線 = 種線ダッシュスタイル.E長破線
        印線スタ_L一点鎖線 = 種線ダッシュスタイル.F一点鎖線
        印線スタ_M二点鎖線 = 種線ダッシュスタイル.G二点鎖線
        印線スタ_N二重線 = 種線ダッシュスタイル.H二重線

        点線設定A薄い点線黒 = 1
        点線設定A薄い点線白 = 3
        点線設定B破線黒 = 3
        点線設定B破線白 = 2
        点線設定C長い破線黒 = 8
        点線設定C長い破線白 = 2
        基本線1普通 = 種線アプリ選択.D中線
        基本線3点線 = 種線アプリ選択.H細い点線
        基本線4バー = 種線アプリ選択.C細線
        基本線6端部円 = 種線アプリ選択.C細線
        基本バー形 = 布種.バ7矢無
        初期化_曜日ハッチ()
        初期化カラーリスト()

    End Sub
    ''' <summary>
    ''' Must run after construction or loading, and again when zoom changes, before `引用フォント`'s fast
    ''' path or the weekday brushes are used. Each font is the stored size times zoom, for example a
    ''' 14-point title at zoom 1.5 becomes 21 points.
    ''' </summary>
    Public Sub ノンシリ更新(ByVal ズーム As Single)
        オーナー描画.フォント_Aタイトル = New System.Drawing.Font(フォント名_Aタイトル, フォントサイズ_Aタイトル * ズーム)
        オーナー描画.フォント_Bタイトル欄 = New System.Drawing.Font(フォント名_Bタイトル欄, フォントサイズ_Bタイトル欄 * ズーム)
        オーナー描画.フォント_C日付 = New System.Drawing.Font(フォント名_C日付, フォントサイズ_C日付 * ズーム)
        オーナー描画.フォント_Dセル左 = New System.Drawing.Font(フォント名_Dセル左, フォントサイズ_Dセル左 * ズーム)
        オーナー描画.フォント_Eセル右 = New System.Drawing.Font(フォント名_Eセル右, フォントサイズ_Eセル右 * ズーム)
        オーナー描画.フォント_F工程線 = New System.Drawing.Font(フォント名_F工程線, フォントサイズ_F工程線 * ズーム)
        オーナー描画.フォント_G左上右上 = New System.Drawing.Font(フォント名_G左上右上, フォントサイズ_G左上右上 * ズーム)
        オーナー描画.フォント_H図形 = New System.Drawing.Font(フォント名_H図形, フォントサイズ_H図形 * ズーム)
        オーナー描画.フォント_Iセル中 = New System.Drawing.Font(フォント名_Iセル中, フォントサイズ_Iセル中 * ズーム)
        オーナー描画.フォント_J工程線下 = New System.Drawing.Font(フォント名_J工程表下, フォントサイズ_J工程表下 * ズーム)
        オーナー描画.フォント_Kスタンプ = New System.Drawing.Font(フォント名_Kスタンプ, フォントサイズ_Kスタンプ * ズーム)
        オーナー描画.フォント_L出来高 = New System.Drawing.Font(フォント名_L出来高, フォントサイズ_L出来高 * ズーム)
        オーナー描画.フォント_Yヘッダー = New System.Drawing.Font(フォント名_Yヘッダー, フォントサイズ_Yヘッダー * ズーム)
        オーナー描画.フォント_Z全体 = New System.Drawing.Font(フォント名_Z全体, フォントサイズ_Z全体 * ズーム)
        曜日ブラシ更新()
        ' Every palette entry refreshes its drawing objects, so changes made to palette entries
        ' show only after this call.
        For Each ハッチ As ハッチクラス In カラーリスト
            ハッチ.ノンシリ更新図形用()
        Next
        オーナー描画.画ペン_G薄い点線.DashPattern = New Single() {点線設定A薄い点線黒, 点線設定A薄い点線白}
        オーナー描画.画ペン_J破線.DashPattern = New Single() {点線設定B破線黒, 点線設定B破線白}
        オーナー描画.画ペン_K長い破線.DashPattern = New Single() {点線設定C長い破線黒, 点線設定C長い破線白}

    End Sub
    ''' <summary>
    ''' Refreshes only the four weekday background objects, so a change to their colour or number
    ''' can be applied without rebuilding fonts.
    ''' </summary>
    Public Sub 曜日ブラシ更新()
        背景色_日曜日休日.ノンシリ更新曜日用()
        背景色_日曜作業日.ノンシリ更新曜日用()
        背景色_指定休日.ノンシリ更新曜日用()
        背景色_指定作業日.ノンシリ更新曜日用()
    End Sub
    ''' <summary>
    ''' Kinds without a case here, including Iセル中 through L出来高, return the Z全体 family name.
    ''' </summary>
    Friend Function 既定値フォントファミリー(ByVal 種類 As 種フォント分類用) As String
        Select Case 種類
            Case 種フォント分類用.Aタイトル
                Return フォント名_Aタイトル
            Case 種フォント分類用.Bタイトル欄
                Return フォント名_Bタイトル欄
            Case 種フォント分類用.C日付
                Return フォント名_C日付
            Case 種フォント分類用.Dセル左
                Return フォント名_Dセル左
            Case 種フォント分類用.Eセル右
                Return フォント名_Eセル右
            Case 種フォント分類用.F上メイン
                Return フォント名_F工程線
            Case 種フォント分類用.G左上右上
                Return フォント名_G左上右上
            Case 種フォント分類用.H図形
                Return フォント名_H図形
            Case Else
                Return フォント名_Z全体
        End Select
    End Function
    ''' <summary>
    ''' Same fallback as the family lookup: unlisted kinds return the Z全体 size.
    ''' </summary>
    Friend Function 既定値フォントサイズ(ByVal 種類 As 種フォント分類用) As Single
        Select Case 種類
            Case 種フォント分類用.Aタイトル
                Return フォントサイズ_Aタイトル
            Case 種フォント分類用.Bタイトル欄
                Return フォントサイズ_Bタイトル欄
            Case 種フォント分類用.C日付
                Return フォントサイズ_C日付
            Case 種フォント分類用.Dセル左
                Return フォントサイズ_Dセル左
            Case 種フォント分類用.Eセル右
                Return フォントサイズ_Eセル右
            Case 種フォント分類用.F上メイン
                Return フォントサイズ_F工程線
            Case 種フォント分類用.G左上右上
                Return フォントサイズ_G左上右上
            Case 種フォント分類用.H図形
                Return フォントサイズ_H図形
            Case Else
                Return フォントサイズ_Z全体
        End Select
    End Function
    ''' <summary>
    ''' Only the left, right and centre cell kinds take their style and anchor from the parent's app
    ''' settings. G左上右上 and any other unlisted kind get a text object for Z全体.
    ''' </summary>
    Friend Function プロパティ文字設定(ByVal 対象要素 As 種フォント分類用, ByVal 引親父 As 親父クラス) As テキスト情報クラス
        Select Case 対象要素
            Case 種フォント分類用.Aタイトル
                Dim 描 = New テキスト情報クラス(種フォント分類用.Aタイトル)
                Return 描
            Case 種フォント分類用.Bタイトル欄
                Dim 欄 = New テキスト情報クラス(種フォント分類用.Bタイトル欄)
                Return 欄
            Case 種フォント分類用.C日付
                Dim 日付 = New テキスト情報クラス(種フォント分類用.C日付)
                Return 日付
            Case 種フォント分類用.Dセル左
                Dim テキ左 = New テキスト情報クラス(種フォント分類用.Dセル左)
                テキ左.スタイル = 引親父.アプリ設定.既定セル文字スタイル左
                テキ左.文字位置 = 引親父.アプリ設定.既定セル文字基点左
                Return テキ左
            Case 種フォント分類用.Eセル右
                Dim テキ右 = New テキスト情報クラス(種フォント分類用.Eセル右)
                テキ右.スタイル = 引親父.アプリ設定.既定セル文字スタイル右
                テキ右.文字位置 = 引親父.アプリ設定.既定セル文字基点右
                Return テキ右
            Case 種フォント分類用.F上メイン
                Dim 工程上 = New テキスト情報クラス(種フォント分類用.F上メイン)
                Return 工程上
            Case 種フォント分類用.H図形
                Dim テキ図 = New テキスト情報クラス(種フォント分類用.H図形)
                Return テキ図
            Case 種フォント分類用.Iセル中
                Dim テキ中 = New テキスト情報クラス(種フォント分類用.Iセル中)
                テキ中.スタイル = 引親父.アプリ設定.既定セル文字スタイル中
                テキ中.文字位置 = 引親父.アプリ設定.既定セル文字基点中

                Return テキ中
            Case 種フォント分類用.J下サブ
                Dim 下 = New テキスト情報クラス(種フォント分類用.J下サブ)
                Return 下


            Case Else
                Dim 全 = New テキスト情報クラス(種フォント分類用.Z全体)

                Return 全
        End Select
    End Function

    ''' <summary>
    ''' Returns one of the prebuilt fonts from `オーナー描画` only when the percentage is exactly 100,
    ''' zoom is exactly 1.0 and no family is given. Otherwise it builds a new Font from the resolved
    ''' family and the size from `採用フォントサイズ`.
    ''' </summary>
    Friend Function 引用フォント(ByVal 種別 As 種フォント分類用, ByVal 指定倍率100 As Integer, ByVal 指定フォントファミリー As String, ByVal ズームイチ As Single) As Drawing.Font
        ' On this path the returned object is the instance held by `オーナー描画`, the same one other
        ' callers receive.
        If 指定倍率100 = 100 And ズームイチ = 1.0F And 指定フォントファミリー = "" Then
            Select Case (種別)
                Case 種フォント分類用.Aタイトル
                    Return オーナー描画.フォント_Aタイトル
                Case 種フォント分類用.Bタイトル欄
                    Return オーナー描画.フォント_Bタイトル欄
                Case 種フォント分類用.C日付
                    Return オーナー描画.フォント_C日付
                Case 種フォント分類用.Dセル左
                    Return オーナー描画.フォント_Dセル左
                Case 種フォント分類用.Eセル右
                    Return オーナー描画.フォント_Eセル右
                Case 種フォント分類用.F上メイン
                    Return オーナー描画.フォント_F工程線
                Case 種フォント分類用.G左上右上
                    Return オーナー描画.フォント_G左上右上
                Case 種フォント分類用.H図形
                    Return オーナー描画.フォント_H図形
                Case 種フォント分類用.Iセル中
                    Return オーナー描画.フォント_Iセル中
                Case 種フォント分類用.J下サブ
                    Return オーナー描画.フォント_J工程線下
                Case 種フォント分類用.Kスタンプ
                    Return オーナー描画.フォント_Kスタンプ
                Case 種フォント分類用.L出来高
                    Return オーナー描画.フォント_L出来高
                Case Else
                    Return オーナー描画.フォント_Z全体
            End Select
        End If
        ' An explicit family overrides the stored name, but the size still comes from the kind.
        Dim 引フォントファミリー As String
        If 指定フォントファミリー = "" Then
            Select Case 種別
                Case 種フォント分類用.Aタイトル
                    引フォントファミリー = フォント名_Aタイトル
                Case 種フォント分類用.Bタイトル欄
                    引フォントファミリー = フォント名_Bタイトル欄
                Case 種フォント分類用.C日付
                    引フォントファミリー = フォント名_C日付
                Case 種フォント分類用.Dセル左
                    引フォントファミリー = フォント名_Dセル左
                Case 種フォント分類用.Eセル右
                    引フォントファミリー = フォント名_Eセル右
                Case 種フォント分類用.F上メイン
                    引フォントファミリー = フォント名_F工程線
                Case 種フォント分類用.G左上右上
                    引フォントファミリー = フォント名_G左上右上
                Case 種フォント分類用.H図形
                    引フォントファミリー = フォント名_H図形
                Case 種フォント分類用.Iセル中
                    引フォントファミリー = フォント名_Iセル中
                Case 種フォント分類用.J下サブ
                    引フォントファミリー = フォント名_J工程表下
                Case 種フォント分類用.Kスタンプ
                    引フォントファミリー = フォント名_Kスタンプ
                Case 種フォント分類用.L出来高
                    引フォントファミリー = フォント名_L出来高
                Case Else
                    引フォントファミリー = フォント名_Z全体
            End Select
        Else
            引フォントファミリー = 指定フォントファミリー
        End If
        ' Example: a Dセル左 font of 9 points at 120 percent and zoom 1.5 gives 9 × 1.5 × 1.2 = 16.2.
        Dim 引フォントサイズ As Single = 採用フォントサイズ(種別, 指定倍率100, ズームイチ)
        Return New Drawing.Font(引フォントファミリー, 引フォントサイズ)
    End Function

    ''' <summary>
    ''' Returns the stored base size for the kind, scaled by zoom and by a whole-number percentage.
    ''' </summary>
    Public Function 採用フォントサイズ(ByVal 種別 As 種フォント分類用, ByVal 指定倍率100 As Integer, ByVal ズーム1 As Single) As Single
        Dim 引フォントサイズ As Single = 9
        Select Case 種別
            Case 種フォント分類用.Aタイトル
                引フォントサイズ = フォントサイズ_Aタイトル
            Case 種フォント分類用.Bタイトル欄
                引フォントサイズ = フォントサイズ_Bタイトル欄
            Case 種フォント分類用.C日付
                引フォントサイズ = フォントサイズ_C日付
            Case 種フォント分類用.Dセル左
                引フォントサイズ = フォントサイズ_Dセル左
            Case 種フォント分類用.Eセル右
                引フォントサイズ = フォントサイズ_Eセル右
            Case 種フォント分類用.F上メイン
                引フォントサイズ = フォントサイズ_F工程線
            Case 種フォント分類用.G左上右上
                引フォントサイズ = フォントサイズ_G左上右上
            Case 種フォント分類用.H図形
                引フォントサイズ = フォントサイズ_H図形
            Case 種フォント分類用.Iセル中
                引フォントサイズ = フォントサイズ_Iセル中
            Case 種フォント分類用.J下サブ
                引フォントサイズ = フォントサイズ_J工程表下
            Case 種フォント分類用.Kスタンプ
                引フォントサイズ = フォントサイズ_Kスタンプ
            Case 種フォント分類用.L出来高
                引フォントサイズ = フォントサイズ_L出来高
            Case Else
                引フォントサイズ = フォントサイズ_Z全体
        End Select
        ' Integer `/` in Visual Basic yields a Double, so 120 / 100 is 1.2 rather than 1. A
        ' percentage of 0 gives size 0.
        Dim 戻り As Single = 引フォントサイズ * ズーム1 * (指定倍率100 / 100)
        Return 戻り
    End Function

    ''' <summary>
    ''' Draws the weekday background for one cell rectangle. Header, weekday and unknown kinds draw
    ''' nothing. Hatch numbers 2–4 draw a staggered dot grid, and any other number fills the
    ''' rectangle solid in the hatch colour.
    ''' </summary>
    Public Sub 曜日詳細ハッチ描画(ByRef g As Graphics, ByVal レクト As RectangleF, ByVal 曜日背景 As 種列背景)
        Dim ハッチ色 As Color
        Dim 点幅 As Single
        Dim 点ピッチ As Single
        Dim ハッチ番号 As Integer
        Select Case 曜日背景
            Case 種列背景.ヘッダー
                Exit Sub
            Case 種列背景.平日
                Exit Sub
            Case 種列背景.指定休日
                ハッチ色 = 背景色_指定休日.ハッチ色
                ハッチ番号 = 背景色_指定休日.ハッチ番号
            Case 種列背景.指定作業日
                ハッチ色 = 背景色_指定作業日.ハッチ色
                ハッチ番号 = 背景色_指定作業日.ハッチ番号
            Case 種列背景.日曜休日
                ハッチ色 = 背景色_日曜日休日.ハッチ色
                ハッチ番号 = 背景色_日曜日休日.ハッチ番号
            Case 種列背景.日曜作業日
                ハッチ色 = 背景色_日曜作業日.ハッチ色
                ハッチ番号 = 背景色_日曜作業日.ハッチ番号
            Case Else
                Exit Sub
        End Select
        ' The brush is created per call and disposed when the Using block ends.
        Using ブラシ As New SolidBrush(ハッチ色)
            ' Spacing is diameter × √factor. With defaults: 2 gives 0.7 × √40 ≈ 4.43, 3 gives 0.9
            ' × √17 ≈ 3.71, and 4 gives 1.1 × 3 = 3.3. A lower number therefore means sparser
            ' dots.
            Select Case ハッチ番号
                Case 2
                    点幅 = ドット2
                    点ピッチ = 点幅 * (ピッチ2 ^ 0.5)
                Case 3
                    点幅 = ドット3
                    点ピッチ = 点幅 * (ピッチ3 ^ 0.5)
                Case 4
                    点幅 = ドット4
                    点ピッチ = 点幅 * (ピッチ4 ^ 0.5)
                Case Else
                    g.FillRectangle(ブラシ, レクト)
                    Exit Sub
            End Select
            Dim 左 As Single = レクト.Left
            Dim 上 As Single = レクト.Top
            Dim 右 As Single = レクト.Right
            Dim 下 As Single = レクト.Bottom
            Dim w As Single = レクト.Width
            Dim h As Single = レクト.Height
            ' 点X set here is overwritten at the start of each row, where it is reset to the left
            ' edge.
            Dim 点X As Single = 左 + 点ピッチ / 2
            Dim 点Y As Single = 上 + 点ピッチ / 2
            Dim rowF As Integer = 0
            Dim 右点X As Single = 右 - 点幅
            Dim ハーフ点 As Single = 点ピッチ / 2
            ' Rows advance by half the spacing and stop once a dot would cross the bottom edge.
            Do While 点Y < 下 - 点幅
                点X = 左
                ' rowF alternates, so the first row is the shifted one and dots form a diamond
                ' lattice with half-pitch offsets.
                If rowF = 1 Then
                    rowF = 0
                Else
                    rowF = 1
                End If
                ' Dots start only while they fit inside the right edge, so the rectangle's edges
                ' get no partly clipped dots.
                Do While 点X < 右点X
                    If rowF = 1 Then
                        ' A shifted dot is skipped if the half-pitch offset would push it past the
                        ' right limit.
                        If 点X + ハーフ点 < 右点X Then
                            g.FillEllipse(ブラシ, 点X + ハーフ点, 点Y, 点幅, 点幅)
                        End If
                    Else
                        g.FillEllipse(ブラシ, 点X, 点Y, 点幅, 点幅)
                    End If
                    点X = 点X + 点ピッチ
                Loop
                点Y = 点Y + ハーフ点
            Loop
        End Using
    End Sub
    ''' <summary>
    ''' Print version: the header maps to the white brush, not the screen header background. The
    ''' special days use each object's print brush.
    ''' </summary>
    Public Function 取得曜日ブラシ_印刷(ByVal 曜日背景 As 種列背景) As Brush
        Select Case 曜日背景
            Case 種列背景.ヘッダー
                Return オーナー描画.マイブラシ_白
            Case 種列背景.平日
                Return オーナー描画.マイブラシ_白
            Case 種列背景.指定休日
                Return 背景色_指定休日.ノンシリブラシ印刷用
            Case 種列背景.指定作業日
                Return 背景色_指定作業日.ノンシリブラシ印刷用
            Case 種列背景.日曜休日
                Return 背景色_日曜日休日.ノンシリブラシ印刷用
            Case 種列背景.日曜作業日
                Return 背景色_日曜作業日.ノンシリブラシ印刷用
            Case Else
                Return オーナー描画.マイブラシ_白
        End Select
    End Function

    ''' <summary>
    ''' Screen version: the header uses the header-background brush. Weekdays and unknown kinds use
    ''' the white brush.
    ''' </summary>
    Public Function 取得曜日ブラシ(ByVal 曜日背景 As 種列背景) As Brush
        Select Case 曜日背景
            Case 種列背景.ヘッダー
                Return オーナー描画.マイブラシ_ヘッダー背景
            Case 種列背景.平日
                Return オーナー描画.マイブラシ_白
            Case 種列背景.指定休日
                Return 背景色_指定休日.ノンシリブラシ
            Case 種列背景.指定作業日
                Return 背景色_指定作業日.ノンシリブラシ
            Case 種列背景.日曜休日
                Return 背景色_日曜日休日.ノンシリブラシ
            Case 種列背景.日曜作業日
                Return 背景色_日曜作業日.ノンシリブラシ
            Case Else
                Return オーナー描画.マイブラシ_白
        End Select
    End Function
    ''' <summary>
    ''' -1, returned for weekdays, headers and unknown kinds, is also the value `指定ハッチ` maps to the
    ''' shared default hatch.
    ''' </summary>
    Friend Function 取得ハッチ番号(ByVal 曜日背景 As 種列背景) As Integer
        Select Case 曜日背景
            Case 種列背景.平日
                Return -1
            Case 種列背景.指定休日
                Return 背景色_指定休日.ハッチ番号
            Case 種列背景.指定作業日
                Return 背景色_指定作業日.ハッチ番号
            Case 種列背景.日曜休日
                Return 背景色_日曜日休日.ハッチ番号
            Case 種列背景.日曜作業日
                Return 背景色_日曜作業日.ハッチ番号
            Case Else
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' Sets all four special-day backgrounds to white with hatch number 1. Number 1 is outside 2–4,
    ''' so `曜日詳細ハッチ描画` fills them solid white. It also turns on all four black-text flags.
    ''' </summary>
    Friend Sub ゼロ設定する()
        背景色_指定休日.ハッチ色 = Drawing.Color.White
        背景色_指定休日.ハッチ番号 = 1
        背景色_指定作業日.ハッチ色 = Drawing.Color.White
        背景色_指定作業日.ハッチ番号 = 1
        背景色_日曜作業日.ハッチ色 = Drawing.Color.White
        背景色_日曜作業日.ハッチ番号 = 1
        背景色_日曜日休日.ハッチ色 = Drawing.Color.White
        背景色_日曜日休日.ハッチ番号 = 1
        日曜文字黒くする = True
        日曜稼働日文字黒くする = True
        指定休日文字黒くする = True
        指定稼働日文字黒くする = True
    End Sub
End Class
