' Holds one chart item, identified by 布袋ID, whose position is kept as dates and rows in 日時行列範囲くん
' and whose kind, style and text live in 図形情報くん. Only those objects, the IDs, links, layer and
' option flags are serialized. Every screen and print coordinate, hit-test outline and affected
' range is NonSerialized and is rebuilt from the date-row range by ノンシリ更新_画面 (using 共有メモリ.ズームイチ)
' or ノンシリ更新_印刷 (using a paper scale). Drawing, hit tests and the text-rectangle helpers read
' 画面座標くん or 印刷座標くん, so the matching rebuild must run first. Moving and row clamping change only
' the date-row range, so the screen rebuild has to run again before the change shows.
Imports System.Drawing
Imports System.Runtime.Serialization

<Serializable()> Public Class 布袋クラス
    Public 画像ID As Integer = -1
    Public 日時行列範囲くん As 日時行列範囲クラス
    Public 図形情報くん As 図形情報クラス
    Public 左連結ID As Integer = -1
    Public 右連結ID As Integer = -1
    Public 布袋ID As Integer = -1
    Public 図形レイヤー As Integer = 0

    '2025提案
    <OptionalField(VersionAdded:=12)>
    Friend オプ要注意_離れ文字の引出線表示しない As Boolean = False

    '------------ver3追加　背面,前面,印刷しない
    <OptionalField(VersionAdded:=3)>
    Friend オプ要注意_背面に表示する As Boolean = False
    <OptionalField(VersionAdded:=3)>
    Friend オプ要注意_前面に表示する As Boolean = False
    <OptionalField(VersionAdded:=3)>
    Friend オプ要注意_印刷しない As Boolean = False


    ''' <summary>
    ''' The serializer skips every NonSerialized field, so after loading they stay zero or Nothing
    ''' until ノンシリ更新_画面 or ノンシリ更新_印刷 fills them from 日時行列範囲くん.
    ''' </summary>
    <NonSerialized()> Public 画面座標くん As 座標作図クラス
    <NonSerialized()> Public 画面起点 As Point
    <NonSerialized()> Public 画面終点 As Point
    <NonSerialized()> Public 画面所属y As Decimal
    <NonSerialized()> Public 印刷座標くん As 座標作図クラス
    <NonSerialized()> Public 印刷起点 As PointF
    <NonSerialized()> Public 印刷終点 As PointF
    <NonSerialized()> Public 印刷所属y As Decimal

    <NonSerialized()> Public 影響外形レクト As RectangleF '仮決め更新しない
    <NonSerialized()> Public 影響セルリスト As New List(Of 行列番号クラス)
    ''' <summary>
    ''' Nothing in this class assigns the four row and column bounds; 影響セル範囲レクト uses them as indexes
    ''' into the parent's row and column lists.
    ''' </summary>
    <NonSerialized()> Public 影響最小列 As Integer '壊す
    <NonSerialized()> Public 影響最大列 As Integer
    <NonSerialized()> Public 影響最小行 As Integer
    <NonSerialized()> Public 影響最大行 As Integer
    ''' <summary>
    ''' Every branch of ノンシリ更新_画面 sets these two serials: single-point kinds set both to the start
    ''' serial, and the others use the range's minimum and maximum.
    ''' </summary>
    <NonSerialized()> Public 影響最小シリアル As Decimal '移動時
    <NonSerialized()> Public 影響最大シリアル As Decimal
    <NonSerialized()> Public ノンシリ実働日 As Double

    ''' <summary>
    ''' Set by the second and third constructors and by both ノンシリ更新 methods; the first constructor
    ''' leaves it Nothing.
    ''' </summary>
    <NonSerialized()> Public 参親父 As 親父クラス

    Public Sub 初期化ノンシリアライズ()
        If IsNothing(オプ要注意_背面に表示する) = True Then オプ要注意_背面に表示する = False
        If IsNothing(オプ要注意_前面に表示する) = True Then オプ要注意_前面に表示する = False
        If IsNothing(オプ要注意_印刷しない) = True Then オプ要注意_印刷しない = False
    End Sub

    ''' <summary>
    ''' Runs after deserialization; OptionalField flags missing from older saved data are left at
    ''' their default of False.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        初期化ノンシリアライズ()
    End Sub

    ''' <summary>
    ''' Only builds 図形情報くん; 日時行列範囲くん and 参親父 stay Nothing until 起点セット is called.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 引布種類 As 宣言.布種)
        図形情報くん = New 図形情報クラス(引親父, 引布種類)
    End Sub

    ' ノンシリアライズ状態 マウス動作中
    Public Sub New(ByVal 引布種 As 宣言.布種,
                   ByVal 引座標 As PointF,
                   ByRef 引親父 As 親父クラス, ByVal 引ID As Integer)
        布袋ID = 引ID
        図形情報くん = New 図形情報クラス(引親父, 引布種)
        参親父 = 引親父

        ' X becomes a fractional date and Y an unrounded fractional row, so the new range has a
        ' start only and is not snapped to the grid while the mouse is moving.
        Dim 起点要素 As 日時クラス = 座標.取得日時_小数(引座標.X, 参親父)
        Dim 起点行 As Single = 座標.取得行小数_丸めてない(引座標.Y, 参親父)
        Dim 起点座標 As New 日時行列座標クラス(起点要素, 起点行)
        日時行列範囲くん = New 日時行列範囲クラス(起点座標, 引親父, 引布種)
        ノンシリ更新_画面(引親父)
    End Sub

    ''' <summary>
    ''' With 実 = 5 and 述 = 7, format 1 gives "5", format 2 gives "(5)", format 3 gives "7/5", and
    ''' any other value gives "7(5)". It returns an empty string when the item's flag is off.
    ''' </summary>
    Public Function 取得実働日数文字() As String
        If 図形情報くん.オプ要注意_実働日数表示する = True Then
            Dim 実 As Single = 日時行列範囲くん.実働日数(参親父)
            Dim 述 As Single = 日時行列範囲くん.絶対日数()
            Select Case 参親父.アプリ設定.帳票設定_実働日数表示形式
                Case 1 : Return 実.ToString
                Case 2 : Return "(" & 実 & ")"
                Case 3 : Return 述 & "/" & 実
                Case Else
                    Return 述 & "(" & 実 & ")"
            End Select
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Replaces the whole range with a new start-only range for the current 布種類, then rebuilds the
    ''' screen state, which also stores 引親父 in 参親父.
    ''' </summary>
    Public Sub 起点セット(ByVal 引座標 As PointF, ByRef 引親父 As 親父クラス)
        Dim 起点要素 As 日時クラス = 座標.取得日時_小数(引座標.X, 引親父)
        Dim 起点行 As Single = 座標.取得行小数_丸めてない(引座標.Y, 引親父)
        Dim 起点座標 As New 日時行列座標クラス(起点要素, 起点行)
        日時行列範囲くん = New 日時行列範囲クラス(起点座標, 引親父, 布種類)
        ノンシリ更新_画面(引親父)
    End Sub

    ' 引図形座標      読込中
    ' 保存から呼ばれる 型解釈 ノードコピー 図形レイヤー補正 全
    Public Sub New(ByVal 引図形座標 As 座標作図クラス, ByRef 引親父 As 親父クラス, ByVal 引ID As Integer)
        布袋ID = 引ID
        図形情報くん = New 図形情報クラス(引親父, 引図形座標.布種類)
        参親父 = 引親父 ' 保存から呼ばれる
        ' 図形 items keep fractional dates and rows; every other category is snapped to whole dates
        ' and rows in the Else branch. 所属行 is an integer row in both branches.
        Dim 大分類 As 宣言.布種_大分類 = Me.大分類
        If 大分類 = 宣言.布種_大分類.図形 Then
            Dim 起点要素 As 日時クラス = 座標.取得日時_小数(引図形座標.起点.X, 参親父) '小数
            Dim 終点要素 As 日時クラス = 座標.取得日時_小数(引図形座標.終点.X, 参親父) '小数
            Dim 起点行 As Single = 座標.取得行小数_丸めてない(引図形座標.起点.Y, 参親父) '小数
            Dim 終点行 As Single = 座標.取得行小数_丸めてない(引図形座標.終点.Y, 参親父) '小数
            Dim 所属行 As Integer = 座標.行取得_座標から_下パネル(引図形座標.所属y, 参親父)
            Dim 起点座標 As New 日時行列座標クラス(起点要素, 起点行)
            Dim 終点座標 As New 日時行列座標クラス(終点要素, 終点行)
            ' The belonging coordinate pairs the start date with 所属行, not the end date.
            Dim 所属座標 As New 日時行列座標クラス(起点要素, 所属行)
            日時行列範囲くん = New 日時行列範囲クラス(起点座標, 終点座標, 所属座標, 引親父, 引図形座標.布種類)
            ' Kind-specific defaults are set only on this construction path. A speech bubble gets
            ' lower-text offsets of -1 and is shown in front, 図6 gets option position 5, 図105 goes
            ' behind, and 図8 is shown in front.
            Select Case 布種類
                Case 宣言.布種.図91ふきだし
                    日時行列範囲くん.字下差日 = -1 : 日時行列範囲くん.字下差行 = -1
                    オプ要注意_前面に表示する = True
                Case 宣言.布種.図6矢印ブロ半円 : 図形情報くん.オプション位置 = 5
                Case 宣言.布種.図105塗潰マーカー
                    オプ要注意_背面に表示する = True
                Case 宣言.布種.図8画像
                    オプ要注意_前面に表示する = True
            End Select
        Else
            ' Dates are rounded and rows come from the lower-panel row lookup, so the start and
            ' end land on whole cells.
            Dim 起点要素 As 日時クラス = 座標.取得日時_丸め(引図形座標.起点.X, 参親父)
            Dim 終点要素 As 日時クラス = 座標.取得日時_丸め(引図形座標.終点.X, 参親父)
            Dim 起点行 As Integer = 座標.行取得_座標から_下パネル(引図形座標.起点.Y, 参親父)
            Dim 終点行 As Integer = 座標.行取得_座標から_下パネル(引図形座標.終点.Y, 参親父)
            Dim 所属行 As Integer = 座標.行取得_座標から_下パネル(引図形座標.所属y, 参親父)
            Dim 起点座標 As New 日時行列座標クラス(起点要素, 起点行)
            Dim 終点座標 As New 日時行列座標クラス(終点要素, 終点行)
            Dim 所属座標 As New 日時行列座標クラス(起点要素, 所属行)
            日時行列範囲くん = New 日時行列範囲クラス(起点座標, 終点座標, 所属座標, 引親父, 引図形座標.布種類)
        End If
        ノンシリ更新_画面(引親父)
    End Sub

    Public Function 採用ハッチ(引親父 As 親父クラス) As ハッチクラス
        Return 図形情報くん.採用ハッチ(引親父)
    End Function
    ''' <summary>
    ''' Produces text such as "【start～end】実 5 日/述 7 日" from the range's year-qualified start and end
    ''' text and its two day counts.
    ''' </summary>
    Public Function プロパティ文字(ByVal 引親父 As 親父クラス) As String
        Dim 起点文字 As String = 日時行列範囲くん.起算日.起点表現文字_年付
        Dim 終点文字 As String = 日時行列範囲くん.指定終点日.終点表現文字_年付
        Dim 日数文字 As String = "実 " & 日時行列範囲くん.実働日数(引親父) & " 日/述 " & 日時行列範囲くん.絶対日数 & " 日"
        Return "【" & 起点文字 & "～" & 終点文字 & "】" & 日数文字
    End Function

    ''' <summary>
    ''' Reads 画面座標くん, so ノンシリ更新_画面 must have run before this is called.
    ''' </summary>
    Public Function デバッグ文字(ByVal 引親父 As 親父クラス) As String
        Dim 数1 As String = "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & "ID　布種類　　■" & 布袋ID & 布種類.ToString
        Dim 数2 As String = "■日時行列範囲" & 日時行列範囲くん(引親父)
        Dim 数3 As String = "■画面座標くん" & 画面座標くん.デバッグ文字(引親父)
        Dim 数4 As String = "■メイン文字" & 文字列上プロパ
        Dim 数5 As String = "■布袋の画面終点" & 画面終点.ToString

        Return 数1 & vbCrLf & 数2 & vbCrLf & 数3 & vbCrLf & 数4 & vbCrLf & 数5
    End Function

    ''' <summary>
    ''' These properties only pass through to 図形情報くん. Changing 布種類 does not rebuild any coordinates
    ''' until ノンシリ更新_画面 or ノンシリ更新_印刷 runs again.
    ''' </summary>
    Public Property 布種類() As 宣言.布種
        Get
            Return 図形情報くん.布種類
        End Get
        Set(ByVal 値 As 宣言.布種)
            図形情報くん.布種類 = 値
        End Set
    End Property
    Public Property オプション位置() As Integer
        Get
            Return 図形情報くん.オプション位置
        End Get
        Set(ByVal 引数 As Integer)
            図形情報くん.オプション位置 = 引数
        End Set
    End Property
    Public Property オプション文字() As String
        Get
            Return 図形情報くん.オプション文字
        End Get
        Set(ByVal 引数 As String)
            図形情報くん.オプション文字 = 引数
        End Set
    End Property

    Public Function 基本文字上() As PointF
        Return 画面座標くん.基点文字上
    End Function
    Public Function 基本文字下() As PointF
        Return 画面座標くん.基点文字下
    End Function

    ''' <summary>
    ''' Stores the upper text offset in days and rows on the range. The rebuild methods apply it
    ''' through 文字位置調整; the _サブ variant below does the same for the lower text.
    ''' </summary>
    Public Sub 文字基点移動量セット(ByVal 日差 As Single, ByVal 行差 As Single)
        日時行列範囲くん.字上差日 = 日差
        日時行列範囲くん.字上差行 = 行差
    End Sub
    Public Sub 文字基点移動量セット_サブ(ByVal 日差 As Single, ByVal 行差 As Single)
        日時行列範囲くん.字下差日 = 日差
        日時行列範囲くん.字下差行 = 行差
    End Sub
    Friend Function 採用枠線色() As Color
        Return 図形情報くん.採用枠線色()
    End Function
    Public Property ネット線種() As 宣言.種線アプリ選択
        Get
            Return 図形情報くん.ネット線種
        End Get
        Set(ByVal 引数 As 宣言.種線アプリ選択)
            図形情報くん.ネット線種 = 引数
        End Set
    End Property
    Public Property 枠線種() As 宣言.種線アプリ選択
        Get
            Return 図形情報くん.枠線種
        End Get
        Set(ByVal 引数 As 宣言.種線アプリ選択)
            図形情報くん.枠線種 = 引数
        End Set
    End Property

    ''' <summary>
    ''' Mirrors ノンシリ更新_画面 but builds 印刷座標くん with the paper scale 用紙比率イチ. It sets no 影響 fields, so
    ''' hit testing always uses the screen state.
    ''' </summary>
    Public Sub ノンシリ更新_印刷(ByRef 引親父 As 親父クラス, ByVal 用紙比率イチ As Decimal)
        参親父 = 引親父
        Select Case 布種類
            ' 印刷座標くん must be assigned before 文字位置レクトP is called with True, because that call reads
            ' 印刷座標くん to find the text origin.
            Case 宣言.布種.図12自動縮小ヨコ,
                 宣言.布種.図13自動縮小タテ,
                 宣言.布種.図15記号
                印刷起点 = 座標.印刷座標取得_起点(日時行列範囲くん, 参親父, True)
                印刷座標くん = New 座標作図クラス(布種類, 印刷起点, 引親父, False, 用紙比率イチ, True)

                印刷座標くん.マイレクト = Me.文字位置レクトP(文字列上プロパ, 引親父, True, 用紙比率イチ)

            Case 宣言.布種.図14マイル
                印刷起点 = 座標.印刷座標取得_起点(日時行列範囲くん, 参親父, True)
                印刷座標くん = New 座標作図クラス(布種類, 印刷起点, 引親父, False, 用紙比率イチ, True)
                印刷座標くん.マイル文字位置ノンシリセット(Me)
                印刷座標くん.文字位置調整(日時行列範囲くん.字上差日, 日時行列範囲くん.字上差行)

            ' The lower-text origin is reset to the print start point before the lower offset is
            ' applied, so the bubble text is placed relative to the start.
            Case 宣言.布種.図91ふきだし
                印刷起点 = 座標.印刷座標取得_起点(日時行列範囲くん, 参親父, True)
                印刷終点 = 座標.印刷座標取得_終点(日時行列範囲くん, 参親父, True)
                印刷所属y = 座標.印刷座標取得_所属y(日時行列範囲くん, 参親父)

                印刷座標くん = New 座標作図クラス(布種類, 印刷起点, 印刷終点, 印刷所属y, 引親父, False, 用紙比率イチ, True, Nothing)
                印刷座標くん.画面丸め()
                印刷座標くん.基点文字下 = 印刷起点
                印刷座標くん.文字位置調整サブ(日時行列範囲くん.字下差日, 日時行列範囲くん.字下差行)

            ' These two-point figures pass Me into the coordinate object and apply no text offsets
            ' here.
            Case 宣言.布種.図11四角ヨコ,
                  宣言.布種.図2円, 宣言.布種.図3直線, 宣言.布種.図4矢印, 宣言.布種.図5矢印ブロ,
                  宣言.布種.図6矢印ブロ半円,
                  宣言.布種.図8画像,
                  宣言.布種.図92くも,
                宣言.布種.図93バーチャート, 宣言.布種.図94角矢, 宣言.布種.図95びっくり,
                  宣言.布種.図97影付き凡例枠, 宣言.布種.図98四角形文字無し,
                  宣言.布種.図101四角マーカー, 宣言.布種.図102円マーカー, 宣言.布種.図103矢印マーカー, 宣言.布種.図104直線マーカー, 宣言.布種.図105塗潰マーカー,
                  宣言.布種.図97影付き凡例枠

                印刷起点 = 座標.印刷座標取得_起点(日時行列範囲くん, 参親父, True)
                印刷終点 = 座標.印刷座標取得_終点(日時行列範囲くん, 参親父, True)
                印刷所属y = 座標.印刷座標取得_所属y(日時行列範囲くん, 参親父)
                Dim 採オプション位置 As Integer = オプション位置

                印刷座標くん = New 座標作図クラス(布種類, 印刷起点, 印刷終点, 印刷所属y, 引親父, False, 用紙比率イチ, True, Me)

            Case 宣言.布種.図96折線
                印刷起点 = 座標.印刷座標取得_起点(日時行列範囲くん, 参親父, True)
                印刷終点 = 座標.印刷座標取得_終点(日時行列範囲くん, 参親父, True)
                印刷所属y = 座標.印刷座標取得_所属y(日時行列範囲くん, 参親父)

                Dim 採オプション位置 As Integer = オプション位置

                印刷座標くん = New 座標作図クラス(布種類, 印刷起点, 印刷終点, 印刷所属y, 引親父, False, 用紙比率イチ, True, Me)

            ' This branch passes False to the start and end lookups where the branches above pass
            ' True. It applies both text offsets with the print-specific adjusters.
            Case Else
                印刷起点 = 座標.印刷座標取得_起点(日時行列範囲くん, 参親父, False)
                印刷終点 = 座標.印刷座標取得_終点(日時行列範囲くん, 参親父, False)
                印刷所属y = 座標.印刷座標取得_所属y(日時行列範囲くん, 参親父)
                印刷座標くん = New 座標作図クラス(布種類, 印刷起点, 印刷終点, 印刷所属y, 引親父, False, 用紙比率イチ, True, Nothing)
                印刷座標くん.文字位置調整_印刷(日時行列範囲くん.字上差日, 日時行列範囲くん.字上差行)
                印刷座標くん.文字位置調整サブ_印刷(日時行列範囲くん.字下差日, 日時行列範囲くん.字下差行)

        End Select
    End Sub

    ''' <summary>
    ''' The range is refreshed first, so the serials and positions read below are current for 引親父.
    ''' </summary>
    Public Sub ノンシリ更新_画面(ByRef 引親父 As 親父クラス)
        参親父 = 引親父
        日時行列範囲くん.ノンシリ更新(引親父, 布種類)
        Dim ズームイチ As Single = 共有メモリ.ズームイチ
        Select Case 布種類
            ' Single-point kinds get a one-day extent: the minimum and maximum serial are both the
            ' start serial. The text rectangle is added to 影響レクトリスト so that clicking the label
            ' selects the item.
            Case 宣言.布種.図12自動縮小ヨコ,
                 宣言.布種.図13自動縮小タテ,
                 宣言.布種.図15記号
                画面起点 = 座標.画面座標取得_起点(日時行列範囲くん, 参親父, True)
                画面座標くん = New 座標作図クラス(布種類, 画面起点, 引親父, True, ズームイチ, False)
                画面座標くん.マイレクト = Me.文字位置レクトP(文字列上プロパ, 引親父, False, ズームイチ)
                画面座標くん.画面丸め()

                画面座標くん.影響レクトリスト.Add(Me.文字位置レクトP(文字列上プロパ, 引親父, False, ズームイチ))
                影響外形レクト = 画面座標くん.外形レクト '2022,10,7
                影響最大シリアル = 日時行列範囲くん.シリアル起算日
                影響最小シリアル = 日時行列範囲くん.シリアル起算日
            ' 図14 maps option position 1 to 中下, 2 to 左中 and 3 to 中上; any other value gives 右中.
            ' This is set before the coordinate object is built from Me.
            Case 宣言.布種.図14マイル

                Select Case オプション位置
                    Case 1 : 図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.中下
                    Case 2 : 図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.左中
                    Case 3 : 図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.中上
                    Case Else : 図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.右中
                End Select
                画面起点 = 座標.画面座標取得_起点(日時行列範囲くん, 参親父, True)
                画面座標くん = New 座標作図クラス(布種類, 画面起点, 引親父, True, ズームイチ, False)
                画面座標くん.マイル文字位置ノンシリセット(Me)
                画面座標くん.文字位置調整(日時行列範囲くん.字上差日, 日時行列範囲くん.字上差行)
                画面座標くん.画面丸め()

                画面座標くん.影響レクトリスト.Add(Me.文字位置レクトP(文字列上プロパ, 引親父, False, ズームイチ))
                影響外形レクト = 画面座標くん.外形レクト
                影響最大シリアル = 日時行列範囲くん.シリアル起算日
                影響最小シリアル = 日時行列範囲くん.シリアル起算日

            ' For the bubble the hit outline is マイレクト, and no text rectangle is added to 影響レクトリスト.
            Case 宣言.布種.図91ふきだし
                画面起点 = 座標.画面座標取得_起点(日時行列範囲くん, 参親父, True)
                画面終点 = 座標.画面座標取得_終点(日時行列範囲くん, 参親父, True)
                画面所属y = 座標.画面座標取得_所属y(日時行列範囲くん, 参親父) 'Debug用 僅か外背面(選択判定)を消すため
                画面座標くん = New 座標作図クラス(布種類, 画面起点, 画面終点, 画面所属y, 引親父, True, ズームイチ, False, Nothing)
                画面座標くん.画面丸め()
                影響外形レクト = 画面座標くん.マイレクト
                画面座標くん.基点文字下 = 画面起点
                画面座標くん.文字位置調整サブ(日時行列範囲くん.字下差日, 日時行列範囲くん.字下差行)
                影響最大シリアル = 日時行列範囲くん.シリアル最大
                影響最小シリアル = 日時行列範囲くん.シリアル最小

            Case 宣言.布種.図11四角ヨコ,
                宣言.布種.図2円, 宣言.布種.図3直線, 宣言.布種.図4矢印, 宣言.布種.図5矢印ブロ,
                  宣言.布種.図6矢印ブロ半円,
                宣言.布種.図8画像,
                宣言.布種.図92くも,
                宣言.布種.図93バーチャート, 宣言.布種.図94角矢, 宣言.布種.図95びっくり,
                宣言.布種.図97影付き凡例枠, 宣言.布種.図98四角形文字無し,
                宣言.布種.図101四角マーカー, 宣言.布種.図102円マーカー, 宣言.布種.図103矢印マーカー, 宣言.布種.図104直線マーカー, 宣言.布種.図105塗潰マーカー,
                宣言.布種.図97影付き凡例枠

                画面起点 = 座標.画面座標取得_起点(日時行列範囲くん, 参親父, True)
                画面終点 = 座標.画面座標取得_終点(日時行列範囲くん, 参親父, True)
                画面所属y = 座標.画面座標取得_所属y(日時行列範囲くん, 参親父) 'Debug用 僅か外背面(選択判定)を消すため
                Dim 採オプション位置 As Integer = オプション位置

                画面座標くん = New 座標作図クラス(布種類, 画面起点, 画面終点, 画面所属y, 引親父, True, ズームイチ, False, Me)
                画面座標くん.画面丸め()
                ' Only 図6 uses the full 外形レクト as its hit outline; the other figures use マイレクト.
                If 布種類 = 宣言.布種.図6矢印ブロ半円 Then
                    影響外形レクト = 画面座標くん.外形レクト()
                Else
                    影響外形レクト = 画面座標くん.マイレクト
                End If

                影響最大シリアル = 日時行列範囲くん.シリアル最大
                影響最小シリアル = 日時行列範囲くん.シリアル最小

            ' This branch does not touch 影響外形レクト, so 判定_入ってます and 判定_レクトに内包する use whatever outline
            ' the field already held.
            Case 宣言.布種.図96折線
                画面起点 = 座標.画面座標取得_起点(日時行列範囲くん, 参親父, True)
                画面終点 = 座標.画面座標取得_終点(日時行列範囲くん, 参親父, True)
                画面所属y = 座標.画面座標取得_所属y(日時行列範囲くん, 参親父)

                画面座標くん = New 座標作図クラス(布種類, 画面起点, 画面終点, 画面所属y, 引親父, True, ズームイチ, False, Me)
                画面座標くん.画面丸め()

                影響最大シリアル = 日時行列範囲くん.シリアル最大
                影響最小シリアル = 日時行列範囲くん.シリアル最小

            ' Both text offsets are applied before rounding. Both text rectangles are added, so a
            ' click on the upper or the lower label hits the item.
            Case Else
                画面起点 = 座標.画面座標取得_起点(日時行列範囲くん, 参親父, False)
                画面終点 = 座標.画面座標取得_終点(日時行列範囲くん, 参親父, False)
                画面所属y = 座標.画面座標取得_所属y(日時行列範囲くん, 参親父) 'Debug用 僅か外背面(選択判定)を消すため
                画面座標くん = New 座標作図クラス(布種類, 画面起点, 画面終点, 画面所属y, 引親父, True, ズームイチ, False, Me)
                画面座標くん.文字位置調整(日時行列範囲くん.字上差日, 日時行列範囲くん.字上差行)
                画面座標くん.文字位置調整サブ(日時行列範囲くん.字下差日, 日時行列範囲くん.字下差行)
                画面座標くん.画面丸め()
                画面座標くん.影響レクトリスト.Add(Me.文字位置レクトP(文字列上プロパ, 引親父, False, ズームイチ))
                画面座標くん.影響レクトリスト.Add(Me.文字位置レクトサブP(文字列下プロパ, 引親父, False, ズームイチ))
                影響外形レクト = 画面座標くん.外形レクト
                影響最大シリアル = 日時行列範囲くん.シリアル最大
                影響最小シリアル = 日時行列範囲くん.シリアル最小
        End Select
    End Sub

    ''' <summary>
    ''' The integer point is widened to PointF and passed to the overload below.
    ''' </summary>
    Public Function 判定_入ってます(ByVal x As Integer, ByVal y As Integer) As Boolean
        Dim pp As New Point(x, y)
        Return 判定_入ってます(pp)
    End Function
    ''' <summary>
    ''' The outline rectangle is a fast reject. After it, a point hits if it lies near any influence
    ''' segment or inside any influence rectangle, and the first match returns True.
    ''' </summary>
    Public Function 判定_入ってます(ByVal p As PointF) As Boolean
        If 影響外形レクト.Contains(p) = False Then
            Return False
        End If

        For Each 分点 In Me.画面座標くん.影響線分点リスト
            If 座標.判定_直線に近い(p, 分点.起点, 分点.終点) = True Then
                Return True
            End If
        Next
        For Each レクト As RectangleF In Me.画面座標くん.影響レクトリスト
            If レクト.Contains(p) Then
                Return True
            End If
        Next

        Return False
    End Function
    Friend Function 判定_レクトに内包する(ByVal レクト As Rectangle) As Boolean
        If 座標.判定_レクトに内包する(レクト, 影響外形レクト) = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns True if any influence rectangle overlaps the selection. Otherwise it checks each
    ''' segment whose bounding box meets the selection against the selection's four edges. In that
    ''' second loop only crossings of an edge count.
    ''' </summary>
    Public Function 判定_レクト絡む(レクト As RectangleF) As Boolean
        For Each rc As RectangleF In Me.画面座標くん.影響レクトリスト
            If rc.IntersectsWith(レクト) Then
                Return True
            End If
        Next
        ' These are integer Points, so fractional rectangle edges are rounded to whole pixels
        ' before the crossing tests.
        Dim 左上 As New Point(レクト.Left, レクト.Top)
        Dim 右上 As New Point(レクト.Right, レクト.Top)
        Dim 左下 As New Point(レクト.Left, レクト.Bottom)
        Dim 右下 As New Point(レクト.Right, レクト.Bottom)

        For Each 分点 In Me.画面座標くん.影響線分点リスト
            Dim top As Single
            Dim bottom As Single
            Dim left As Single
            Dim right As Single

            If 分点.起点.X < 分点.終点.X Then
                left = 分点.起点.X
                right = 分点.終点.X
            Else
                right = 分点.起点.X
                left = 分点.終点.X
            End If
            If 分点.起点.Y < 分点.終点.Y Then
                top = 分点.起点.Y
                bottom = 分点.終点.Y
            Else
                bottom = 分点.起点.Y
                top = 分点.終点.Y
            End If
            ' w holds the vertical extent and h the horizontal one, and the RectangleF below takes
            ' them in that same swapped order, so the box is correct.
            Dim w As Single = bottom - top
            Dim h As Single = right - left

            ' A horizontal or vertical segment is given a box at least 1 unit thick instead of a
            ' flat one.
            If w = 0 Then w = 1
            If h = 0 Then h = 1

            Dim 短形 As New RectangleF(left, top, h, w)

            If 短形.IntersectsWith(レクト) Then
                If 座標.判定直線と線分交差しています(分点.起点, 分点.終点, 左上, 右上) = True Then Return True
                If 座標.判定直線と線分交差しています(分点.起点, 分点.終点, 右上, 右下) = True Then Return True
                If 座標.判定直線と線分交差しています(分点.起点, 分点.終点, 右下, 左下) = True Then Return True
                If 座標.判定直線と線分交差しています(分点.起点, 分点.終点, 左下, 左上) = True Then Return True
            End If
        Next
        Return False
    End Function


    ''' <summary>
    ''' Builds a rectangle from the top of row 影響最小行 to the bottom of row 影響最大行 and from column
    ''' 影響最小列 to column 影響最大列, padded by 4 on every side. For example, a top of 100 and a bottom of
    ''' 140 give a top of 96 and a height of 48. The stored indexes must be valid for both lists.
    ''' </summary>
    Public Function 影響セル範囲レクト() As Rectangle
        Dim 幅 As Integer = 4
        Dim 上 As Single = 参親父.工程要素くん.下行リスト(影響最小行).画面上P - 幅
        Dim 下 As Single = 参親父.工程要素くん.下行リスト(影響最大行).画面下P + 幅
        Dim 左 As Single = 参親父.工程要素くん.中列リスト(影響最小列).画面左P - 幅
        Dim 右 As Single = 参親父.工程要素くん.中列リスト(影響最大列).画面右P + 幅
        Dim レクト As New Rectangle(左, 上, 右 - 左, 下 - 上)
        Return レクト
    End Function
    ''' <summary>
    ''' 文字が収まるRectangle
    ''' </summary>
    ''' <param name="文字列">上段か下段の文字列</param>
    Public Function 文字位置レクトP(ByVal 文字列 As String, ByVal 引親父 As 親父クラス, ByVal 印刷です As Boolean, ByVal ズームイチ As Single) As Rectangle
        '研究 縮小の場合の文字位置座標はマイナス計算
        Dim マイ座標 As 座標作図クラス
        ' 印刷です chooses the print or screen coordinate object, so the matching ノンシリ更新 must already
        ' have run.
        If 印刷です = True Then
            マイ座標 = 印刷座標くん
        Else
            マイ座標 = 画面座標くん
        End If
        Select Case 布種類
            Case 宣言.布種.図13自動縮小タテ
                Return 図形情報くん.文字情報上.文字列レクトP(引親父, ズームイチ, マイ座標.起点, True)
            Case 宣言.布種.図12自動縮小ヨコ, 宣言.布種.図15記号
                Return 図形情報くん.文字情報上.文字列レクトP(引親父, ズームイチ, マイ座標.起点, False)
            Case 宣言.布種.図14マイル
                Return 図形情報くん.文字情報上.文字列レクトP(引親父, ズームイチ, マイ座標.基点文字上, False)
            ' The upper text is centred horizontally above its origin. With the origin at (200,
            ' 50) and a text size of 60×12, the rectangle is (170, 38, 60, 12).
            Case Else
                Dim サイズ As Size = 図形情報くん.文字情報上.文字列サイズP(引親父, ズームイチ, False)
                Dim 基点 As PointF = マイ座標.基点文字上
                Dim レクト As New Rectangle(基点.X - サイズ.Width / 2, 基点.Y - サイズ.Height, サイズ.Width, サイズ.Height)
                Return レクト
        End Select
    End Function

    ''' <summary>
    ''' Unlike the upper text, the lower text hangs below its origin: with the origin at (200, 50)
    ''' and a size of 60×12, the rectangle is (170, 50, 60, 12).
    ''' </summary>
    Public Function 文字位置レクトサブP(ByVal 文字列 As String, ByVal 引親父 As 親父クラス, ByVal 印刷です As Boolean, ByVal ズームイチ As Single) As Rectangle
        Dim マイ座標 As 座標作図クラス
        If 印刷です = True Then
            マイ座標 = 印刷座標くん
        Else
            マイ座標 = 画面座標くん
        End If

        Dim サイズ As Size = 図形情報くん.文字情報下.文字列サイズP(引親父, ズームイチ, False)
        Dim 基点 As PointF = マイ座標.基点文字下
        Dim レクト As New Rectangle(基点.X - サイズ.Width / 2, 基点.Y, サイズ.Width, サイズ.Height)
        Return レクト

    End Function

    Public Function 中分類() As 宣言.布種_中分類
        Return 宣言.取得中分類(布種類)
    End Function

    Public Function 大分類() As 宣言.布種_大分類
        Return 宣言.取得大分類(布種類)
    End Function

    Public Property 文字列上プロパ() As String
        Get
            Return 図形情報くん.文字情報上.文字列
        End Get
        Set(ByVal value As String)
            図形情報くん.文字情報上.文字列 = value
        End Set
    End Property
    Public Property 文字列下プロパ() As String
        Get
            Return 図形情報くん.文字情報下.文字列
        End Get
        Set(ByVal value As String)
            図形情報くん.文字情報下.文字列 = value
        End Set
    End Property
    Public Sub 仮描画ふきだし(ByRef g As Graphics, ByVal ペン As Pen)
        画面座標くん.仮描画ふきだし(g, ペン, Me)
    End Sub
    ''' <summary>
    ''' Screen drawing uses 画面座標くん with False; 印刷描画 below uses 印刷座標くん with True and so needs
    ''' ノンシリ更新_印刷 first.
    ''' </summary>
    Public Sub 画面描画(ByRef g As Graphics, ByRef 引親父 As 親父クラス, ByVal 文字ズーム As Single)
        画面座標くん.描画工程線(g, 引親父, 文字ズーム, Me, False)
    End Sub
    Public Sub 印刷禁止描画(ByRef g As Graphics, ByRef 引親父 As 親父クラス, ByVal 文字ズーム As Single)
        画面座標くん.描画印刷禁止(g, 引親父, 文字ズーム, Me, False)
    End Sub

    Public Sub 印刷描画(ByRef g As Graphics, ByRef 引親父 As 親父クラス, ByVal 文字ズーム As Single)
        印刷座標くん.描画工程線(g, 引親父, 文字ズーム, Me, True)
    End Sub

    Friend Sub 移動文字(ByVal 移動日 As Single, ByVal 移動行 As Single, ByVal 引親父 As 親父クラス)
        日時行列範囲くん.移動文字(移動日, 移動行, 引親父)
    End Sub
    Friend Sub 移動実働日(ByVal 移動実働日 As Single, ByVal 移動行 As Single, ByVal 引親父 As 親父クラス)
        日時行列範囲くん.移動指定実働日(移動実働日, 移動行, 引親父)
    End Sub

    ''' <summary>
    ''' Items in the 工程 category move with holidays taken into account; every other category moves
    ''' ignoring holidays.
    ''' </summary>
    Friend Sub 移動(ByVal 移動日 As Single, ByVal 移動行 As Single, ByVal 引親父 As 親父クラス)
        Dim 大分類 As 宣言.布種_大分類 = Me.大分類
        Select Case 大分類
            Case 宣言.布種_大分類.工程
                日時行列範囲くん.移動休日考慮(移動日, 移動行, 引親父)
            Case Else
                日時行列範囲くん.移動休日無視(移動日, 移動行, 引親父)
        End Select
    End Sub

    ''' <summary>
    ''' Clamps the belonging, end and start rows in that order. Only the range changes, so call
    ''' ノンシリ更新_画面 afterwards.
    ''' </summary>
    Friend Sub 行を範囲内に移動(ByVal 引親父 As 親父クラス)
        日時行列範囲くん.小数行所属 = 取得小数_小数行を範囲内に戻す(日時行列範囲くん.小数行所属, 引親父)
        日時行列範囲くん.小数行終点 = 取得小数_小数行を範囲内に戻す(日時行列範囲くん.小数行終点, 引親父)
        日時行列範囲くん.小数行起点 = 取得小数_小数行を範囲内に戻す(日時行列範囲くん.小数行起点, 引親父)
    End Sub
    ''' <summary>
    ''' 最終行 equals the row count. A value from 0 up to just below the count is returned unchanged;
    ''' other values are shifted by whole rows, keeping their fractional part.
    ''' </summary>
    Public Function 取得小数_小数行を範囲内に戻す(ByVal 引小数 As Single, ByVal 引親父 As 親父クラス) As Single
        Dim 最終行 As Integer = 引親父.工程要素くん.下行リスト.Count - 1 + 1
        If 引小数 < 0 Then
            ' Squaring and then taking the square root gives the magnitude of the negative row.
            ' Adding the rounded-up count kai moves the value back to 0 or above.
            Dim hito As Single = ((引小数 ^ 2) ^ 0.5)
            Dim kai As Integer = 標準.丸め_切り上げ(hito, 1)
            Return 引小数 + kai
        ElseIf 引小数 >= 最終行 Then
            ' If 丸め_切り捨て turns 2.4 into 2, then with 10 rows an input of 12.4 gives kai = 3 and a
            ' result of 9.4.
            Dim kai As Integer = 標準.丸め_切り捨て(引小数 - 最終行, 1) + 1
            Return 引小数 - kai
        Else
            Return 引小数
        End If
    End Function
End Class
