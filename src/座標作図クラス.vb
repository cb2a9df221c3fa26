' Computes and draws the geometry of one chart item, chosen by 布種類: a line with an optional bend
' between two end circles, a bar, a straight connector, or a figure such as a box, circle,
' callout, cloud, burst or marker. The main constructor turns settings from 参親父.アプリ設定 into pixel
' sizes by multiplying them by 比率m2p and the zoom factor. It then calls the 座標セット_ routine for the
' kind, which fills the public point, angle and rectangle fields, and, when asked, the matching
' 影響レクトリストセット_ routine, which builds the hit-test shapes. 判定_入ってます and 外形レクト read those shapes,
' while 描画工程線 takes pens and brushes from the 布袋クラス item and calls the 工程_線描画_ routine for the
' kind; every one of these reads the same fields, so a setter must run first. 画面丸め and the 文字位置調整
' methods change the stored points afterwards, and holiday gaps come from X ranges held by the
' 親父クラス object, cut to the drawn edges.
Imports System.Runtime.Serialization
<Serializable>
Public Class 座標作図クラス
    ''' <summary>
    ''' OptionalField with VersionAdded 11 lets a stream written before these two fields existed
    ''' still deserialize. In that case the shadow rectangle is empty and the shadow width is zero
    ''' until 座標セット_図97影付き凡例枠 or the main constructor sets them again.
    ''' </summary>
    <OptionalField(VersionAdded:=11)> Public 影レクト As RectangleF
    <OptionalField(VersionAdded:=11)> Public 作図影幅P As Single
    ''' <summary>
    ''' NonSerialized, so after deserialization this reference is Nothing. In the code shown it is
    ''' read only inside the constructors, which are not rerun on load.
    ''' </summary>
    <NonSerialized> Public 参親父 As 親父クラス
    ''' <summary>
    ''' Set only by the main constructor to 4 × 比率m2p × zoom. Because it is not serialized it comes
    ''' back as zero, and 工程_線描画_波線描画 then builds its curve with no sideways offset.
    ''' </summary>
    <NonSerialized> Public プラ_波線基準幅P As Single

    ''' <summary>
    ''' Copied from the settings in every constructor. When True, 工程_線描画_端部矢印 returns at once, so no
    ''' arrow head is drawn for any kind.
    ''' </summary>
    Private 矢印描画しない工程 As Boolean = False
    ''' <summary>
    ''' Also copied from the settings. 工程_線描画_接0点線 checks it after drawing the line, so the dotted
    ''' connector and the 図4矢印 kinds that reuse that routine lose their heads when it is set.
    ''' </summary>
    Private 矢印描画しない点線 As Boolean = False

    ''' <summary>
    ''' Decides the branch taken in the constructors, in both drawing dispatchers and in 描画印刷禁止. The
    ''' one-argument constructor never sets it, so it keeps the enum default.
    ''' </summary>
    Public 布種類 As 宣言.布種
    ''' <summary>
    ''' 起点 and 終点 are the item's two defining points. Most setters assume 起点 is the left end, and
    ''' the box kinds normalise through 起点終点レクト instead.
    ''' </summary>
    Public 起点 As PointF
    Public 終点 As PointF
    ''' <summary>
    ''' The row Y the item belongs to. It is taken from the argument, or from the start point in the
    ''' single-point constructor. 起点終点正規化 resets it to the smaller Y and 画面丸め rounds it.
    ''' </summary>
    Public 所属y As Single
    ''' <summary>
    ''' Bounding rectangle used by the box, circle, callout, cloud, burst, marker and arrow-block
    ''' kinds. Most setters fill it through 起点終点レクト, which never makes a side shorter than 2. The
    ''' marker setter instead centres it on 起点.
    ''' </summary>
    Public マイレクト As RectangleF
    ''' <summary>
    ''' Hit shapes as integer rectangles. Each 影響レクトリストセット_ routine replaces the list. 判定_入ってます and
    ''' 外形レクト look only at this list, never at the segment list below.
    ''' </summary>
    Public 影響レクトリスト As New List(Of Rectangle)
    ''' <summary>
    ''' Line segments that the hit routines add alongside the rectangles. The outline-only kinds put
    ''' all their hit shapes here and leave the rectangle list empty.
    ''' </summary>
    Public 影響線分点リスト As New List(Of 線分点クラス)
    ''' <summary>
    ''' Nothing until a setter calls 休日線分リストをセット or 休日線分リストをバーにセット with a non-Nothing source list.
    ''' 工程_線描画_各線休日点線 returns early while it is Nothing.
    ''' </summary>
    Public 休日線分リスト As List(Of 線分点クラス)
    ''' <summary>
    ''' Anchors for the upper and lower text. The setters place them a small distance (作図文字離れ上P /
    ''' 作図文字離れ下P) above and below the main line.
    ''' </summary>
    Public 基点文字上 As PointF
    Public 基点文字下 As PointF
    ''' <summary>
    ''' Hold the anchor as it was before the last 文字位置調整 call, so that 文字はなれ旗揚げ can draw a leader
    ''' from the old position to the moved one. Neither is serialized.
    ''' </summary>
    <NonSerialized> Public 元の基点文字上 As New PointF(0, 0)
    <NonSerialized> Public 元の基点文字下 As New PointF(0, 0)

    ''' <summary>
    ''' Grab point for moving the item. The setters usually place it at a reference point shifted by
    ''' ズラシX and ズラシY.
    ''' </summary>
    Public 基点移動ハンドル As PointF
    Public 基点オプハンドル As PointF
    Public 基点目的地 As PointF
    Public 左たて起点 As PointF
    Public 左たて終点 As PointF
    Public 右たて終わり点 As PointF
    Public 右たて始まり点 As PointF
    Public よこ起点 As PointF
    Public よこ終点 As PointF
    Public 直線起点 As PointF
    Public 直線終点 As PointF
    ''' <summary>
    ''' Three-point arrow head: 端部矢印2 is the tip and 1 and 3 are the barb ends. The arrow setters
    ''' and the block-arrow routines fill them.
    ''' </summary>
    Public 端部矢印1 As PointF
    Public 端部矢印2 As PointF
    Public 端部矢印3 As PointF
    Public 起点上 As PointF
    Public 起点下 As PointF
    Public 終点上 As PointF
    Public 終点下 As PointF
    ''' <summary>
    ''' Base width of the callout tail, scaled from 図3ふ幅M. Set only by the main constructor and read
    ''' only by the callout drawing.
    ''' </summary>
    Private 作図引出幅 As Single
    ''' <summary>
    ''' Marker width and height. Only the single-point constructor sets them, and only for 図14マイル;
    ''' they must be set before 座標セット_図14マイル runs because that setter reads them.
    ''' </summary>
    Public 作図マ幅 As Single
    Public 作図マ高 As Single
    ''' <summary>
    ''' Bend centres and arc angles for the bent line kinds. The angles are GDI+ degrees: measured
    ''' clockwise from +X with Y pointing down, so 90 is the bottom of a circle and 270 the top.
    ''' </summary>
    Public 左曲げ芯 As PointF
    Public 右曲げ芯 As PointF
    Public 左曲げ開始度 As Single
    Public 左曲げ終了度 As Single
    Public 右曲げ開始度 As Single
    Public 右曲げ終了度 As Single
    ''' <summary>
    ''' The bent-line setters may shrink this field in place, and 画面丸め rounds it. The arc and hit
    ''' routines later read the reduced value, not the configured one.
    ''' </summary>
    Public 作図形状曲げ半径P As Single
    Public 作図形状端部円半径P As Single
    Public 作図形状傾斜幅P As Single
    ''' <summary>
    ''' Used as the barb length by the arrow setters. The 図4矢印 kinds overwrite it from 図2矢倍率 before
    ''' their setter runs.
    ''' </summary>
    Public 作図形状端部矢印倍率 As Single
    Public 作図文字離れ上P As Single
    Public 作図文字離れ下P As Single
    Public 作図文字余白P As Single
    Public 作図標準全高バーP As Single
    Public 作図標準全高ブロP As Single
    ''' <summary>
    ''' Chamfer and end-point protrusion sizes for the bar kinds. The setters reduce a local copy of
    ''' each when the bar is too short, so these fields keep the configured value.
    ''' </summary>
    Public 作図バー面取P As Single
    Public 作図バー突起P As Single
    ''' <summary>
    ''' Taken from the item's 図形情報くん.オプ01, and only when a 布袋クラス is passed to the constructor.
    ''' Without it the value stays 0, so 図93 and 図94 come out with square ends.
    ''' </summary>
    Public 作図バー突起P図形 As Single
    Public 作図標準ブロ矢印高P As Single
    ''' <summary>
    ''' Bump pitch and bump height for the cloud and burst kinds. The main constructor sets them
    ''' only for 図92くも and 図95びっくり, which is what the summaries on those drawing methods require.
    ''' </summary>
    Public 作図指定ピッチ As Single
    Public 作図指定山高 As Single

    ''' <summary>
    ''' Default offset of the move handle from its reference point: 20 px left and 20 px down. Some
    ''' setters use ズラシY alone as a sideways shift.
    ''' </summary>
    Public ズラシX As Integer = -20
    Public ズラシY As Integer = 20
    ''' <summary>
    ''' Threshold for drawing a leader to moved text. The main constructor scales it into 旗揚げ基準P
    ''' with the same 比率m2p × zoom rule as the other sizes.
    ''' </summary>
    Public 旗揚げ基準M As Single = 3
    Public 旗揚げ基準P As Single
    ''' <summary>
    ''' Outline coordinates shared by the bar setters and bar drawers. The outer X pair marks the
    ''' ends, the inner X pair marks where the protrusion or chamfer starts, and the four corner Ys
    ''' say where a pointed or chamfered end meets the side.
    ''' </summary>
    Public 左の左X As Single
    Public 左の右X As Single
    Public 右の左X As Single
    Public 右の右X As Single
    Public 上Y As Single
    Public 下Y As Single
    Public 左上の下Y As Single
    Public 左下の上Y As Single
    Public 右上の下Y As Single
    Public 右下の上Y As Single
    ''' <summary>
    ''' Pixel margin added around the 図12 and 図13 boxes when they are drawn.
    ''' </summary>
    Private 余白 As Integer = 2

    ''' <summary>
    ''' The Single coordinates convert implicitly to Integer with VB rounding, which rounds halves
    ''' to even: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public Function 起点P() As Point
        Dim ポイ = New Point(起点.X, 起点.Y)
        Return ポイ
    End Function
    Public Function 終点P() As Point
        Dim ポイ = New Point(終点.X, 終点.Y)
        Return ポイ
    End Function

    ''' <summary>
    ''' Returns the start and end points as text. The 親父クラス argument is not read.
    ''' </summary>
    Public Function デバッグ文字(引親父 As 親父クラス) As String
        Dim はじ = "座標作図クラス　起点" & 起点.ToString
        Dim おわ = "終点" & 終点.ToString
        Dim 戻 As String = はじ & おわ
        Return 戻
    End Function

#Region "新規生成"

    ''' <summary>
    ''' Minimal constructor that sets only the start point, the parent and the two arrow flags. No
    ''' kind, sizes or geometry are set, so no setter or drawer has anything valid to read until
    ''' other code fills them.
    ''' </summary>
    Public Sub New(引起点 As PointF, ByRef 引親父 As 親父クラス)
        起点 = 引起点
        参親父 = 引親父
        矢印描画しない工程 = 引親父.アプリ設定.矢印なし工程
        矢印描画しない点線 = 引親父.アプリ設定.矢印なし点線
    End Sub

    ''' <summary>
    ''' Constructor for the single-point kinds 図12 to 図15. Every size is a setting multiplied by
    ''' 比率m2p and by the zoom factor: a margin of 1 with 比率m2p 4 at zoom 0.5 gives 2 px. The 印刷です
    ''' argument is not read here.
    ''' </summary>
    Public Sub New(引布種 As 宣言.布種, 引起点 As PointF, 引親父 As 親父クラス, 影響セットする As Boolean, ズーム比率イチ As Single, 印刷です As Boolean)
        'マーカーは除外している、それも含むなら修正必須
        布種類 = 引布種
        起点 = 引起点
        所属y = 引起点.Y '初期情報は起点なんだけど。これくらいしか参考にする適当なのが、他には無いので、一応セットしておく
        参親父 = 引親父
        作図文字余白P = 参親父.アプリ設定.文字余白M * 比率m2p * ズーム比率イチ
        ' 図15記号 shares the 図13 setter, so its move handle sits 20 px below the start point. The
        ' other kinds only get a handle and, for the marker, a rectangle.
        Select Case 布種類
            Case 宣言.布種.図12自動縮小ヨコ
                座標セット_図12自動縮小ヨコ()
            Case 宣言.布種.図13自動縮小タテ
                座標セット_図13自動縮小タテ()
            ' Marker width and height are scaled before the setter because 座標セット_図14マイル builds
            ' マイレクト from them.
            Case 宣言.布種.図14マイル
                作図マ幅 = 参親父.アプリ設定.図9マ幅M * 比率m2p * ズーム比率イチ
                作図マ高 = 参親父.アプリ設定.図10マ高M * 比率m2p * ズーム比率イチ
                座標セット_図14マイル()
            Case 宣言.布種.図15記号
                座標セット_図13自動縮小タテ()
        End Select
        ' Only the marker gets hit shapes from this constructor. The other kinds keep the empty
        ' list created by the field initialiser, so 判定_入ってます is False for them and 外形レクト returns
        ' an empty rectangle.
        If 影響セットする Then
            Select Case 布種類
                Case 宣言.布種.図14マイル
                    影響レクトリストセット_図14マイル()
            End Select
        End If
        矢印描画しない工程 = 引親父.アプリ設定.矢印なし工程
        矢印描画しない点線 = 引親父.アプリ設定.矢印なし点線
    End Sub

    ''' <summary>
    ''' Main constructor for the two-point kinds. All sizes are scaled first because every 座標セット_
    ''' routine reads them. Then the kind picks one setter, and, when 影響セットする is set, one hit-list
    ''' builder.
    ''' </summary>
    Public Sub New(引布種 As 宣言.布種, 引起点 As PointF, 引終点 As PointF, 引所属y As Single, 引親父 As 親父クラス, 影響セットする As Boolean, ズーム比率イチ As Single, 印刷です As Boolean, Optional 引布袋 As 布袋クラス = Nothing)
        'マーカーは除外している、それも含むなら修正必須
        布種類 = 引布種
        起点 = 引起点
        終点 = 引終点
        所属y = 引所属y
        参親父 = 引親父
        作図形状曲げ半径P = 参親父.アプリ設定.作図曲げ半径M * 比率m2p * ズーム比率イチ
        作図形状端部円半径P = 参親父.アプリ設定.作図端部円半径M * 比率m2p * ズーム比率イチ
        作図引出幅 = 参親父.アプリ設定.図3ふ幅M * 比率m2p * ズーム比率イチ
        作図形状傾斜幅P = 参親父.アプリ設定.作図傾斜幅M * 比率m2p * ズーム比率イチ
        作図文字離れ上P = 参親父.アプリ設定.文字離れ上M * 比率m2p * ズーム比率イチ
        作図文字離れ下P = 参親父.アプリ設定.文字離れ下M * 比率m2p * ズーム比率イチ
        作図形状端部矢印倍率 = 参親父.アプリ設定.作図端部矢印倍率 * 比率m2p * ズーム比率イチ
        作図文字余白P = 参親父.アプリ設定.文字余白M * 比率m2p * ズーム比率イチ
        作図標準全高バーP = 参親父.アプリ設定.標準バー高M * 比率m2p * ズーム比率イチ
        作図標準全高ブロP = 参親父.アプリ設定.標準ブロ高M * 比率m2p * ズーム比率イチ
        ' A zero shadow width is written back as 2 into the shared settings object. Later items
        ' built from the same parent therefore see 2 as well.
        If 参親父.アプリ設定.オプ要注意_影幅M = 0 Then 参親父.アプリ設定.オプ要注意_影幅M = 2
        作図影幅P = 参親父.アプリ設定.オプ要注意_影幅M * 比率m2p * ズーム比率イチ

        作図バー面取P = 参親父.アプリ設定.作図バー面取M * 比率m2p * ズーム比率イチ
        作図バー面取P = 参親父.アプリ設定.作図バー面取M * 比率m2p * ズーム比率イチ
        作図バー突起P = 参親父.アプリ設定.作図バー突起M * 比率m2p * ズーム比率イチ
        ' Only filled when a 布袋クラス is supplied; otherwise it stays 0.
        If Not IsNothing(引布袋) Then 作図バー突起P図形 = 引布袋.図形情報くん.オプ01 * 比率m2p * ズーム比率イチ
        作図標準ブロ矢印高P = 参親父.アプリ設定.図1ブロ幅M * 比率m2p * ズーム比率イチ
        プラ_波線基準幅P = (4 * 比率m2p) * ズーム比率イチ
        矢印描画しない工程 = 引親父.アプリ設定.矢印なし工程
        矢印描画しない点線 = 引親父.アプリ設定.矢印なし点線
        旗揚げ基準P = 旗揚げ基準M * 比率m2p * ズーム比率イチ

        ' Kinds that have a Case with no body leave every geometry field at its default: the ネ3,
        ' ネ7 and ネ9 kinds and the single-point kinds 図12 to 図15.
        Select Case 布種類
            Case 宣言.布種.ネ2上水
                座標セット_ネット2上水(引親父, 印刷です)
            Case 宣言.布種.ネ3上下
            Case 宣言.布種.ネ4水上
                座標セット_ネット4水上(引親父, 印刷です)
            Case 宣言.布種.ネ5水水
                座標セット_ネット5水水(引親父, 印刷です)
            Case 宣言.布種.ネ6水下
                座標セット_ネット6水下(引親父, 印刷です)
            Case 宣言.布種.ネ7下上
            Case 宣言.布種.ネ8下水
                座標セット_ネット8下水(引親父, 印刷です)
            Case 宣言.布種.ネ9下下
            Case 宣言.布種.バ1矢
                座標セット_バ1矢(引親父, 印刷です)
            Case 宣言.布種.バ2角
                座標セット_バ2角(引親父, 印刷です)
            Case 宣言.布種.バ3面
                座標セット_バ3面(引親父, 印刷です)
            Case 宣言.布種.バ4片面
                座標セット_バ4片面(引親父, 印刷です)
            Case 宣言.布種.バ5角矢
                座標セット_バ5角矢(引親父, 印刷です)
            Case 宣言.布種.バ6ブロ
                座標セット_バ6ブロ(引親父, 印刷です)
            Case 宣言.布種.バ7矢無
                座標セット_バ7矢無(引親父, 印刷です)
            Case 宣言.布種.接0点線
                座標セット_接0点線()
            Case 宣言.布種.図11四角ヨコ, 宣言.布種.図105塗潰マーカー, 宣言.布種.図101四角マーカー
                座標セット_図11四角ヨコ()
            Case 宣言.布種.図12自動縮小ヨコ
            Case 宣言.布種.図13自動縮小タテ
            Case 宣言.布種.図14マイル
            Case 宣言.布種.図15記号
            ' The arrow kinds replace the barb size with 図2矢倍率 before the setter runs. 図3直線 uses
            ' the same setter but keeps the barb size set earlier from 作図端部矢印倍率.
            Case 宣言.布種.図4矢印, 宣言.布種.図103矢印マーカー
                作図形状端部矢印倍率 = 参親父.アプリ設定.図2矢倍率 * 比率m2p * ズーム比率イチ
                座標セット_図4矢印()
            Case 宣言.布種.図5矢印ブロ
                座標セット_図5矢印ブロ()
            Case 宣言.布種.図6矢印ブロ半円
                座標セット_図6矢印ブロ半円()
            Case 宣言.布種.図2円, 宣言.布種.図102円マーカー
                座標セット_図2円()
            Case 宣言.布種.図3直線, 宣言.布種.図104直線マーカー
                座標セット_図4矢印()
            ' Image, callout, cloud, burst and the text-free box all reuse the plain box setter.
            ' Their differences appear only in drawing and in the hit shapes.
            Case 宣言.布種.図8画像
                座標セット_図11四角ヨコ()
            Case 宣言.布種.図91ふきだし
                座標セット_図11四角ヨコ()
            Case 宣言.布種.図92くも
                作図指定ピッチ = 参親父.アプリ設定.図6雲幅M * 比率m2p * ズーム比率イチ
                作図指定山高 = 参親父.アプリ設定.図5雲高M * 比率m2p * ズーム比率イチ
                座標セット_図11四角ヨコ()
            Case 宣言.布種.図93バーチャート
                座標セット_図93バーチャート()
            Case 宣言.布種.図94角矢
                座標セット_図93バーチャート()
            Case 宣言.布種.図95びっくり
                作図指定ピッチ = 参親父.アプリ設定.図8び幅M * 比率m2p * ズーム比率イチ
                作図指定山高 = 参親父.アプリ設定.図7び高M * 比率m2p * ズーム比率イチ
                座標セット_図11四角ヨコ()
            Case 宣言.布種.図97影付き凡例枠
                座標セット_図97影付き凡例枠()
            Case 宣言.布種.図98四角形文字無し
                座標セット_図11四角ヨコ()
        End Select
        ' Each builder reads fields that the setter above has just filled, so this block must stay
        ' after the first Select.
        If 影響セットする Then
            Select Case 布種類
                Case 宣言.布種.ネ2上水
                    影響レクトリストセット_ネット2上水()
                Case 宣言.布種.ネ4水上
                    影響レクトリストセット_ネット4水上()
                Case 宣言.布種.ネ5水水
                    影響レクトリストセット_ネット5水水()
                Case 宣言.布種.ネ6水下
                    影響レクトリストセット_ネット6水下()
                Case 宣言.布種.ネ8下水
                    影響レクトリストセット_ネット8下水()
                Case 宣言.布種.バ1矢
                    影響レクトリストセット_バ1矢()
                Case 宣言.布種.バ2角
                    影響レクトリストセット_バ2角()
                Case 宣言.布種.バ3面
                    影響レクトリストセット_バ3面()
                Case 宣言.布種.バ4片面
                    影響レクトリストセット_バ4片面()
                Case 宣言.布種.バ5角矢
                    影響レクトリストセット_バ5角矢()
                Case 宣言.布種.バ6ブロ
                    影響レクトリストセット_バ6ブロ()
                Case 宣言.布種.バ7矢無
                    影響レクトリストセット_バ7矢無()
                Case 宣言.布種.接0点線
                    影響レクトリストセット_接0点線()
                Case 宣言.布種.図11四角ヨコ
                    影響レクトリストセット_図1四角()
                Case 宣言.布種.図101四角マーカー, 宣言.布種.図105塗潰マーカー
                    影響レクトリストセット_図1四角外周()
                Case 宣言.布種.図4矢印, 宣言.布種.図103矢印マーカー
                    影響レクトリストセット_直線()
                Case 宣言.布種.図5矢印ブロ
                    影響レクトリストセット_直線()
                ' This branch reads 引布袋.オプション位置, so building hit shapes for 図6矢印ブロ半円 needs a
                ' non-Nothing 布袋クラス.
                Case 宣言.布種.図6矢印ブロ半円
                    影響レクトリストセット_図6矢印ブロ半円(引布袋.オプション位置)
                Case 宣言.布種.図2円, 宣言.布種.図102円マーカー
                    影響レクトリストセット_図1四角外周()
                Case 宣言.布種.図3直線, 宣言.布種.図104直線マーカー
                    影響レクトリストセット_直線()
                Case 宣言.布種.図8画像
                    影響レクトリストセット_図1四角()
                Case 宣言.布種.図91ふきだし
                    影響レクトリストセット_図1四角()
                Case 宣言.布種.図92くも
                    影響レクトリストセット_図1四角外周()
                Case 宣言.布種.図93バーチャート
                    影響レクトリストセット_図1四角()
                Case 宣言.布種.図94角矢
                    影響レクトリストセット_図1四角()
                Case 宣言.布種.図95びっくり
                    影響レクトリストセット_図1四角外周()
                Case 宣言.布種.図97影付き凡例枠
                    影響レクトリストセット_図1四角()
                Case 宣言.布種.図98四角形文字無し
                    影響レクトリストセット_図1四角外周()
            End Select
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Sorts the two points coordinate by coordinate so that 起点 becomes the top-left corner and 終点
    ''' the bottom-right. For example 起点 (50,10) with 終点 (20,40) becomes 起点 (20,10) and 終点 (50,40),
    ''' and 所属y becomes 10.
    ''' </summary>
    Public Sub 起点終点正規化()
        Dim ひく, よつ As Single
        Dim よこひく, よこよつ As Single
        ひく = 起点.Y : よつ = 終点.Y
        よこひく = 起点.X : よこよつ = 終点.X
        ' Each axis is compared separately, so the X and Y of one new point can come from
        ' different original points.
        If ひく < よつ Then
            ひく = 起点.Y : よつ = 終点.Y
        Else
            よつ = 起点.Y : ひく = 終点.Y
        End If
        If よこひく < よこよつ Then
            よこひく = 起点.X : よこよつ = 終点.X
        Else
            よこよつ = 起点.X : よこひく = 終点.X
        End If
        起点 = New PointF(よこひく, ひく)
        終点 = New PointF(よこよつ, よつ)
        所属y = ひく
    End Sub

#Region "主要座標点の修正による文字位置の調整"

    ''' <summary>
    ''' Moves the upper text anchor by a whole number of day and row steps using the print step
    ''' sizes. For example, 2 days at a day width of 10 gives +20 in X. The old anchor is kept for
    ''' the leader line.
    ''' </summary>
    Public Sub 文字位置調整_印刷(字上差日 As Single, 字上差行 As Single)
        Dim x = 字上差日 * 基本日幅印刷用
        Dim y = 字上差行 * 基本行高印刷用
        Dim 点 = New PointF(基点文字上.X + x, 基点文字上.Y + y)
        元の基点文字上 = 基点文字上
        基点文字上 = 点
    End Sub

    ''' <summary>
    ''' Same as 文字位置調整_印刷 but for the lower anchor, using the print step sizes.
    ''' </summary>
    Public Sub 文字位置調整サブ_印刷(字上差日 As Single, 字上差行 As Single)
        Dim x = 字上差日 * 基本日幅印刷用
        Dim y = 字上差行 * 基本行高印刷用
        Dim 点 = New PointF(基点文字下.X + x, 基点文字下.Y + y)
        元の基点文字下 = 基点文字下
        基点文字下 = 点
    End Sub

    ''' <summary>
    ''' Screen version: the offsets are Integer locals and the result is a Point, so both are
    ''' rounded to whole pixels. A 0.25 day step at width 10 gives 2.5, which becomes 2. Calling
    ''' this twice overwrites 元の基点文字上 with the already moved point.
    ''' </summary>
    Public Sub 文字位置調整(字上差日 As Single, 字上差行 As Single)
        Dim x As Integer = 字上差日 * 基本日幅画面用
        Dim y As Integer = 字上差行 * 基本行高画面用
        Dim 点 = New Point(基点文字上.X + x, 基点文字上.Y + y)
        元の基点文字上 = 基点文字上
        基点文字上 = 点
    End Sub

    ''' <summary>
    ''' Screen version for the lower anchor, with the same Integer rounding as 文字位置調整.
    ''' </summary>
    Public Sub 文字位置調整サブ(字上差日 As Single, 字上差行 As Single)
        Dim x As Integer = 字上差日 * 基本日幅画面用
        Dim y As Integer = 字上差行 * 基本行高画面用
        Dim 点 = New Point(基点文字下.X + x, 基点文字下.Y + y)
        元の基点文字下 = 基点文字下
        基点文字下 = 点
    End Sub

#End Region

#Region "個別の画面座標丸め処理 パーツ別は明示的に記載"

    '拡大縮小時に座標の小数点を除く
    Public Sub 画面丸め()
        起点 = New Point(起点.X, 起点.Y)
        終点 = New Point(終点.X, 終点.Y)
        所属y = CInt(所属y)
        基点文字上 = New Point(基点文字上.X, 基点文字上.Y)
        基点文字下 = New Point(基点文字下.X, 基点文字下.Y)
        左たて起点 = New Point(左たて起点.X, 左たて起点.Y)
        左たて終点 = New Point(左たて終点.X, 左たて終点.Y)
        右たて終わり点 = New Point(右たて終わり点.X, 右たて終わり点.Y)
        右たて始まり点 = New Point(右たて始まり点.X, 右たて始まり点.Y)
        よこ起点 = New Point(よこ起点.X, よこ起点.Y)
        よこ終点 = New Point(よこ終点.X, よこ終点.Y)
        左曲げ芯 = New Point(左曲げ芯.X, 左曲げ芯.Y)
        右曲げ芯 = New Point(右曲げ芯.X, 右曲げ芯.Y)
        作図形状曲げ半径P = CInt(作図形状曲げ半径P)
        作図形状端部円半径P = CInt(作図形状端部円半径P)
        作図形状傾斜幅P = CInt(作図形状傾斜幅P)
        左の左X = CInt(左の左X)
        左の右X = CInt(左の右X)
        右の左X = CInt(右の左X)
        右の右X = CInt(右の右X)
        上Y = CInt(上Y)
        下Y = CInt(下Y)
        左上の下Y = CInt(左上の下Y)
        左下の上Y = CInt(左下の上Y)
        右上の下Y = CInt(右上の下Y)
        右下の上Y = CInt(右下の上Y)
        ' マイレクト is a RectangleF structure, so this test passes every time and each edge is rounded
        ' with CInt. A Left of 10.5 becomes 10 and a Width of 20.5 becomes 20, because halves
        ' round to even.
        If Not IsNothing(マイレクト) Then
            マイレクト = New RectangleF(CInt(マイレクト.Left), CInt(マイレクト.Top), CInt(マイレクト.Width), CInt(マイレクト.Height))
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns one of four holiday lists held by the parent, chosen by マスターモードです and 印刷です. Each
    ''' PointF holds an X range: X is where the range starts and Y is where it ends.
    ''' </summary>
    Public Function 取得休日リスト(引親父 As 親父クラス, マスターです As Boolean, 印刷です As Boolean) As List(Of PointF)
        If マスターモードです Then
            If 印刷です Then
                Return 引親父.休日X範囲リストM印刷
            Else
                Return 引親父.休日X範囲リストM
            End If
        Else
            If 印刷です Then
                Return 引親父.休日X範囲リスト印刷
            Else
                Return 引親父.休日X範囲リスト
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds a fresh holiday segment list for one horizontal line. If the source list is Nothing
    ''' the method leaves 休日線分リスト exactly as it was.
    ''' </summary>
    Public Sub 休日線分リストをセット(よこ起点 As PointF, よこ終点 As PointF, 引親父 As 親父クラス, 印刷です As Boolean)
        Dim 各線 = 取得休日リスト(引親父, マスターモードです, 印刷です)
        If IsNothing(各線) Then Exit Sub
        休日線分リスト = New List(Of 線分点クラス)
        休日線分リストをセット共通処理(よこ起点, よこ終点, 引親父, 印刷です, 各線)
    End Sub

    ''' <summary>
    ''' Bar version: the top edge and the bottom edge are cut in two passes into the same new list.
    ''' The pass for the bottom edge starts with no previous piece, so merging never joins pieces
    ''' across the two edges.
    ''' </summary>
    Public Sub 休日線分リストをバーにセット(うえ起点 As PointF, うえ終点 As PointF, した起点 As PointF, した終点 As PointF, 引親父 As 親父クラス, 印刷です As Boolean)
        Dim 各線 = 取得休日リスト(引親父, マスターモードです, 印刷です)
        If IsNothing(各線) Then Exit Sub
        休日線分リスト = New List(Of 線分点クラス)
        休日線分リストをセット共通処理(うえ起点, うえ終点, 引親父, 印刷です, 各線)
        休日線分リストをセット共通処理(した起点, した終点, 引親父, 印刷です, 各線)
    End Sub

    ''' <summary>
    ''' Clips every X range to the segment and keeps the pieces at the segment's Y, merging touching
    ''' pieces. Merging compares only with the previous kept piece, so ranges must come in ascending
    ''' X order to join. For a segment from 100 to 300, the ranges (80,120), (120,160) and (280,400)
    ''' give 100–160 and 280–300.
    ''' </summary>
    Public Sub 休日線分リストをセット共通処理(よこ起点 As PointF, よこ終点 As PointF, 引親父 As 親父クラス, 印刷です As Boolean, リスト As List(Of PointF))
        Dim 一つ前 As 線分点クラス = Nothing
        For Each 要素 In リスト
            ' A range that ends at or before the segment start, or starts at or after its end,
            ' adds nothing.
            If 要素.Y <= よこ起点.X Then Continue For
            If 要素.X >= よこ終点.X Then Continue For
            Dim ひく, ふた As PointF
            ' Four overlap cases: range inside the segment, range covering the left end, range
            ' covering the right end, or range covering the whole segment. In the last three cases
            ' the segment's own end points are used.
            If よこ起点.X <= 要素.X And 要素.Y <= よこ終点.X Then
                ひく = New PointF(要素.X, よこ起点.Y) : ふた = New PointF(要素.Y, よこ起点.Y)
            ElseIf 要素.X <= よこ起点.X And 要素.Y <= よこ終点.X Then
                ひく = よこ起点 : ふた = New PointF(要素.Y, よこ起点.Y)
            ElseIf よこ起点.X <= 要素.X And よこ終点.X <= 要素.Y Then
                ひく = New PointF(要素.X, よこ起点.Y) : ふた = よこ終点
            Else
                ひく = よこ起点 : ふた = よこ終点
            End If
            Dim kana = New 線分点クラス(ひく, ふた)
            If IsNothing(一つ前) Then
                一つ前 = kana
                Continue For
            End If
            ' Comparing rounded X values lets pieces that differ by a fraction of a pixel still
            ' merge.
            If CInt(kana.起点.X) = CInt(一つ前.終点.X) Then
                一つ前 = New 線分点クラス(一つ前.起点, ふた)
            Else
                休日線分リスト.Add(一つ前)
                一つ前 = kana
            End If
        Next
        ' The last open piece is only added after the loop, so a single overlapping range still
        ' yields one segment.
        If IsNothing(一つ前) = False Then 休日線分リスト.Add(一つ前)
    End Sub

#Region "形状座標セット"

    ''' <summary>
    ''' Start circle below the end: the line rises from the start circle, turns around 左曲げ芯 and runs
    ''' horizontally into the end circle at 終点.Y. The bend radius is first cut to the vertical room
    ''' left after the circle radius. For example, a rise of 50 with a circle radius of 5 allows a
    ''' bend radius of up to 45.
    ''' </summary>
    Public Sub 座標セット_ネット2上水(引親父 As 親父クラス, 印刷です As Boolean)
        Dim マシマシ = True
        Dim タテ差 As Single = 起点.Y - 終点.Y
        Dim カゲン曲げ = タテ差 - 作図形状端部円半径P
        If カゲン曲げ < 0 Then カゲン曲げ = 0
        If カゲン曲げ < 作図形状曲げ半径P Then 作図形状曲げ半径P = カゲン曲げ
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim ヨコ傾斜 As Single
        ' When 作図傾斜する is True the horizontal run-in is the slope width; when False it equals the
        ' bend radius.
        Select Case 引親父.アプリ設定.作図傾斜する
            Case Not マシマシ : ヨコ傾斜 = 作図形状曲げ半径P
            Case マシマシ : ヨコ傾斜 = 作図形状傾斜幅P
        End Select
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - ヨコ傾斜
        ' If the width cannot hold the circle and the run-in, the run-in absorbs the shortfall.
        ' For a width of 30, a radius of 5 and a run-in of 40 the run-in becomes 25. Once it drops
        ' below 0 both the run-in and the bend radius become 0.
        If あれもこれも幅 < 0 Then
            ヨコ傾斜 += あれもこれも幅 : あれもこれも幅 = 0
            If ヨコ傾斜 < 0 Then ヨコ傾斜 = 0 : 作図形状曲げ半径P = 0
        End If
        If ヨコ傾斜 > 0 Then
            If ヨコ傾斜 < 作図形状曲げ半径P Then 作図形状曲げ半径P = ヨコ傾斜
        End If
        左曲げ芯 = New PointF(起点.X + ヨコ傾斜, 終点.Y + 作図形状曲げ半径P)
        ' 次直交 is the tangent length √(d² − r²) from 起点 to the bend circle. Offsetting the
        ' direction to the centre by ザインカク gives the point where the rising line touches the
        ' circle.
        Dim コーチック角度 As Single = 角度取得_座標から角度_基点指定_度(起点, 左曲げ芯)
        Dim 半径 = 距離取得_二点間(起点, 左曲げ芯)
        Dim 次直交 As Single = Math.Pow(Math.Pow(半径, 2) - Math.Pow(作図形状曲げ半径P, 2), 0.5)
        Dim ザインカク As Single = 角度取得_サインから_度(半径, 作図形状曲げ半径P)
        Dim ホシカク As Single = コーチック角度 - ザインカク
        Dim ポイント = 座標取得_角度と距離から(ホシカク, 次直交)
        If IsNothing(ポイント) Then Exit Sub
        左たて終点 = 絶対座標F取得(ポイント, 起点)
        左たて起点 = 取得_直線と円の交点(起点, 左たて終点, 作図形状端部円半径P)
        左曲げ開始度 = 角度取得_座標から角度_基点指定_度_正(左曲げ芯, 左たて終点)
        左曲げ終了度 = 270
        よこ終点 = New PointF(終点.X - 作図形状端部円半径P, 終点.Y)
        よこ起点 = New PointF(起点.X + ヨコ傾斜, 終点.Y)
        休日線分リストをセット(よこ起点, よこ終点, 引親父, 印刷です)
        基点文字上 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y - 作図文字離れ上P)
        基点文字下 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(よこ起点.X / 2 + よこ終点.X / 2 + ズラシX, よこ起点.Y + ズラシY)
        座標セット_端部矢印よこ()
    End Sub

    ''' <summary>
    ''' Mirror of the 2 case: horizontal at 起点.Y from the start circle edge, then up around 右曲げ芯
    ''' into the end circle. The centre sits one radius above the horizontal line, and the same
    ''' clamps and tangent construction apply.
    ''' </summary>
    Public Sub 座標セット_ネット4水上(引親父 As 親父クラス, 印刷です As Boolean)
        Dim マシマシ = True
        Dim タテ差 As Single = 起点.Y - 終点.Y
        Dim カゲン曲げ = タテ差 - 作図形状端部円半径P
        If カゲン曲げ < 0 Then カゲン曲げ = 0
        If カゲン曲げ < 作図形状曲げ半径P Then 作図形状曲げ半径P = カゲン曲げ
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim ヨコ傾斜 As Single
        Select Case 引親父.アプリ設定.作図傾斜する
            Case Not マシマシ : ヨコ傾斜 = 作図形状曲げ半径P
            Case マシマシ : ヨコ傾斜 = 作図形状傾斜幅P
        End Select
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - ヨコ傾斜
        If あれもこれも幅 < 0 Then
            ヨコ傾斜 += あれもこれも幅 : あれもこれも幅 = 0
            If ヨコ傾斜 < 0 Then ヨコ傾斜 = 0 : 作図形状曲げ半径P = 0
        End If
        If ヨコ傾斜 > 0 Then
            If ヨコ傾斜 < 作図形状曲げ半径P Then 作図形状曲げ半径P = ヨコ傾斜
        End If
        右曲げ芯 = New PointF(終点.X - ヨコ傾斜, 起点.Y - 作図形状曲げ半径P)
        Dim コーチック角度 As Single = 角度取得_座標から角度_基点指定_度(終点, 右曲げ芯)
        Dim 半径 = 距離取得_二点間(終点, 右曲げ芯)
        Dim 次直交 As Single = Math.Pow(Math.Pow(半径, 2) - Math.Pow(作図形状曲げ半径P, 2), 0.5)
        Dim ザインカク As Single = 角度取得_サインから_度(半径, 作図形状曲げ半径P)
        Dim ホシカク As Single = コーチック角度 - ザインカク
        Dim ポイント = 座標取得_角度と距離から(ホシカク, 次直交)
        If IsNothing(ポイント) Then Exit Sub
        右たて始まり点 = 絶対座標F取得(ポイント, 終点)
        右たて終わり点 = 取得_直線と円の交点(終点, 右たて始まり点, 作図形状端部円半径P)
        右曲げ開始度 = 角度取得_座標から角度_基点指定_度_正(右曲げ芯, 右たて始まり点) '90で固定が正解だが修正しないよう
        右曲げ終了度 = 90
        よこ終点 = New PointF(終点.X - ヨコ傾斜, 起点.Y)
        よこ起点 = New PointF(起点.X + 作図形状端部円半径P, 起点.Y)
        休日線分リストをセット(よこ起点, よこ終点, 引親父, 印刷です)
        基点文字上 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y - 作図文字離れ上P)
        基点文字下 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(よこ起点.X / 2 + よこ終点.X / 2 + ズラシX, よこ起点.Y + ズラシY)
        座標セット_端部矢印上()
    End Sub

    ''' <summary>
    ''' Straight connector trimmed by one circle radius at each end. Text sits above and below the
    ''' midpoint, and the handle is offset from the trimmed start.
    ''' </summary>
    Public Sub 座標セット_接0点線()
        直線起点 = 取得_直線と円の交点(起点, 終点, 作図形状端部円半径P)
        直線終点 = 取得_直線と円の交点(終点, 起点, 作図形状端部円半径P)
        基点文字上 = New PointF(直線起点.X / 2 + 直線終点.X / 2, 直線起点.Y / 2 + 直線終点.Y / 2 - 作図文字離れ上P)
        基点文字下 = New PointF(直線起点.X / 2 + 直線終点.X / 2, 直線起点.Y / 2 + 直線終点.Y / 2 + 作図文字離れ下P)
        基点移動ハンドル = New PointF(直線起点.X + ズラシX, 直線起点.Y + ズラシY)
        座標セット_端部矢印直線()
        マイレクト = 起点終点レクト()
    End Sub

    ''' <summary>
    ''' Horizontal only, at 起点.Y between the two circle edges. 終点.Y is not used for the line.
    ''' </summary>
    Public Sub 座標セット_ネット5水水(引親父 As 親父クラス, 印刷です As Boolean)
        よこ起点 = New PointF(起点.X + 作図形状端部円半径P, 起点.Y)
        よこ終点 = New PointF(終点.X - 作図形状端部円半径P, 起点.Y)
        休日線分リストをセット(よこ起点, よこ終点, 引親父, 印刷です)
        基点文字上 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y - 作図文字離れ上P)
        基点文字下 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(よこ起点.X / 2 + よこ終点.X / 2 + ズラシX, よこ起点.Y + ズラシY)
        座標セット_端部矢印よこ()
    End Sub

    ''' <summary>
    ''' Start above the end: horizontal at 起点.Y, then down around 右曲げ芯 below the line. Adding ザインカク
    ''' rather than subtracting it picks the tangent on the other side of the circle. 右曲げ開始度 270 is
    ''' the top of the circle.
    ''' </summary>
    Public Sub 座標セット_ネット6水下(引親父 As 親父クラス, 印刷です As Boolean)
        Dim マシマシ = True
        Dim タテ差 As Single = 終点.Y - 起点.Y
        Dim カゲン曲げ = タテ差 - 作図形状端部円半径P
        If カゲン曲げ < 0 Then カゲン曲げ = 0
        If カゲン曲げ < 作図形状曲げ半径P Then 作図形状曲げ半径P = カゲン曲げ
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim ヨコ傾斜 As Single
        Select Case 引親父.アプリ設定.作図傾斜する
            Case Not マシマシ : ヨコ傾斜 = 作図形状曲げ半径P
            Case マシマシ : ヨコ傾斜 = 作図形状傾斜幅P
        End Select
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - ヨコ傾斜
        If あれもこれも幅 < 0 Then
            ヨコ傾斜 += あれもこれも幅 : あれもこれも幅 = 0
            If ヨコ傾斜 < 0 Then ヨコ傾斜 = 0 : 作図形状曲げ半径P = 0
        End If
        If ヨコ傾斜 > 0 Then
            If ヨコ傾斜 < 作図形状曲げ半径P Then 作図形状曲げ半径P = ヨコ傾斜
        End If
        右曲げ芯 = New PointF(終点.X - ヨコ傾斜, 起点.Y + 作図形状曲げ半径P)
        Dim コーチック角度 As Decimal = 角度取得_座標から角度_基点指定_度(終点, 右曲げ芯)
        Dim 半径 = 距離取得_二点間(終点, 右曲げ芯)
        Dim 次直交 As Single = Math.Pow(Math.Pow(半径, 2) - Math.Pow(作図形状曲げ半径P, 2), 0.5)
        Dim ザインカク As Single = 角度取得_サインから_度(半径, 作図形状曲げ半径P)
        Dim ホシカク As Single = コーチック角度 + ザインカク
        Dim ポイント = 座標取得_角度と距離から(ホシカク, 次直交)
        If IsNothing(ポイント) Then Exit Sub
        右たて始まり点 = 絶対座標F取得(ポイント, 終点)
        右たて終わり点 = 取得_直線と円の交点(終点, 右たて始まり点, 作図形状端部円半径P)
        右曲げ終了度 = 角度取得_座標から角度_基点指定_度_正(右曲げ芯, 右たて始まり点)
        右曲げ開始度 = 270
        よこ終点 = New PointF(終点.X - ヨコ傾斜, 起点.Y)
        よこ起点 = New PointF(起点.X + 作図形状端部円半径P, 起点.Y)
        休日線分リストをセット(よこ起点, よこ終点, 引親父, 印刷です)
        基点文字上 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y - 作図文字離れ上P)
        基点文字下 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(よこ起点.X / 2 + よこ終点.X / 2 + ズラシX, よこ起点.Y + ズラシY)
        座標セット_端部矢印下()
    End Sub


    ''' <summary>
    ''' Start above the end: the line drops from the start circle, bends around 左曲げ芯 one radius
    ''' above 終点.Y and runs horizontally into the end circle. The end angle 90 is the bottom of the
    ''' bend circle.
    ''' </summary>
    Public Sub 座標セット_ネット8下水(引親父 As 親父クラス, 印刷です As Boolean)
        Dim マシマシ = True
        Dim タテ差 As Single = 終点.Y - 起点.Y
        Dim カゲン曲げ = タテ差 - 作図形状端部円半径P
        If カゲン曲げ < 0 Then カゲン曲げ = 0
        If カゲン曲げ < 作図形状曲げ半径P Then 作図形状曲げ半径P = カゲン曲げ
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim ヨコ傾斜 As Single
        Select Case 引親父.アプリ設定.作図傾斜する
            Case Not マシマシ : ヨコ傾斜 = 作図形状曲げ半径P
            Case マシマシ : ヨコ傾斜 = 作図形状傾斜幅P
        End Select
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - ヨコ傾斜
        If あれもこれも幅 < 0 Then
            ヨコ傾斜 += あれもこれも幅 : あれもこれも幅 = 0
            If ヨコ傾斜 < 0 Then ヨコ傾斜 = 0 : 作図形状曲げ半径P = 0
        End If
        If ヨコ傾斜 > 0 Then
            If ヨコ傾斜 < 作図形状曲げ半径P Then 作図形状曲げ半径P = ヨコ傾斜
        End If
        左曲げ芯 = New PointF(起点.X + ヨコ傾斜, 終点.Y - 作図形状曲げ半径P)
        Dim コーチック角度 As Single = 角度取得_座標から角度_基点指定_度(起点, 左曲げ芯)
        Dim 半径 = 距離取得_二点間(起点, 左曲げ芯)
        Dim 次直交 As Single = Math.Pow(Math.Pow(半径, 2) - Math.Pow(作図形状曲げ半径P, 2), 0.5)
        Dim ザインカク As Single = 角度取得_サインから_度(半径, 作図形状曲げ半径P)
        Dim ホシカク As Single = コーチック角度 + ザインカク
        Dim ポイント = 座標取得_角度と距離から(ホシカク, 次直交)
        If IsNothing(ポイント) Then Exit Sub
        左たて終点 = 絶対座標F取得(ポイント, 起点)
        左たて起点 = 取得_直線と円の交点(起点, 左たて終点, 作図形状端部円半径P)
        左曲げ開始度 = 角度取得_座標から角度_基点指定_度_正(左曲げ芯, 左たて終点)
        左曲げ終了度 = 90
        よこ終点 = New PointF(終点.X - 作図形状端部円半径P, 終点.Y)
        よこ起点 = New PointF(起点.X + ヨコ傾斜, 終点.Y)
        休日線分リストをセット(よこ起点, よこ終点, 引親父, 印刷です)
        基点文字上 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y - 作図文字離れ上P)
        基点文字下 = New PointF(よこ起点.X / 2 + よこ終点.X / 2, よこ起点.Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(よこ起点.X / 2 + よこ終点.X / 2 + ズラシX, よこ起点.Y + ズラシY)
        座標セット_端部矢印よこ()
    End Sub

    ''' <summary>
    ''' Circle and half-circle block arrow: the handle is at the centre and the bounding box comes
    ''' from the two points.
    ''' </summary>
    Public Sub 座標セット_図2円()
        基点移動ハンドル = New PointF(起点.X / 2 + 終点.X / 2, 起点.Y / 2 + 終点.Y / 2)
        マイレクト = 起点終点レクト()
    End Sub

    Public Sub 座標セット_図6矢印ブロ半円()
        基点移動ハンドル = New PointF(起点.X / 2 + 終点.X / 2, 起点.Y / 2 + 終点.Y / 2)
        マイレクト = 起点終点レクト()
    End Sub

    ''' <summary>
    ''' Block arrow: the head base く点 lies 枝底 back from the tip along the line, with 枝底 capped at
    ''' half the length. For a length of 100 and 矢印高 10, the base is 20 back, the barbs sit 10 to
    ''' each side and the shaft is 5 to each side. For a length of 30 the base is 15 back.
    ''' </summary>
    Public Sub 座標セット_図5矢印ブロ()
        Dim ki = 距離取得_二点間(起点, 終点)
        Dim 枝高 As Single = 作図標準ブロ矢印高P
        Dim 枝底 As Single = 作図標準ブロ矢印高P * 2
        If 枝底 > ki / 2 Then 枝底 = ki / 2
        Dim kaku = 角度取得_座標から角度_基点指定_度_正(終点, 起点)
        Dim く点 = 座標取得_基点と角度と距離から(終点, kaku, 枝底)
        マイレクト = 起点終点レクト()
        端部矢印1 = 座標取得_基点と角度と距離から(く点, kaku + 90, 枝高)
        端部矢印2 = 終点
        端部矢印3 = 座標取得_基点と角度と距離から(く点, kaku - 90, 枝高)
        終点上 = 座標取得_基点と角度と距離から(く点, kaku + 90, 枝高 / 2)
        終点下 = 座標取得_基点と角度と距離から(く点, kaku - 90, 枝高 / 2)
        起点上 = 座標取得_基点と角度と距離から(起点, kaku + 90, 枝高 / 2)
        起点下 = 座標取得_基点と角度と距離から(起点, kaku - 90, 枝高 / 2)
        基点移動ハンドル = New PointF(起点.X + ズラシX, 起点.Y + ズラシY)
    End Sub

    ''' <summary>
    ''' Unlike the dotted connector, the line here is not trimmed at the ends.
    ''' </summary>
    Public Sub 座標セット_図4矢印()
        直線起点 = 起点
        直線終点 = 終点
        基点移動ハンドル = New PointF(直線起点.X + ズラシX, 直線起点.Y + ズラシY)
        マイレクト = 起点終点レクト()
        座標セット_端部矢印直線()
    End Sub

    ''' <summary>
    ''' The shadow is the box shifted right and down by 作図影幅P. A box at (10,20,100,50) with width 4
    ''' gives (14,24,100,50).
    ''' </summary>
    Public Sub 座標セット_図97影付き凡例枠()
        基点移動ハンドル = New PointF(起点.X / 2 + 終点.X / 2, 起点.Y / 2 + 終点.Y / 2)
        マイレクト = 起点終点レクト()
        Dim 上 = マイレクト.Top + 作図影幅P
        Dim 左 = マイレクト.Left + 作図影幅P
        Dim 高 = マイレクト.Height
        Dim 幅 = マイレクト.Width
        影レクト = New RectangleF(左, 上, 幅, 高)
    End Sub

    Public Sub 座標セット_図11四角ヨコ()
        基点移動ハンドル = New PointF(起点.X / 2 + 終点.X / 2, 起点.Y / 2 + 終点.Y / 2)
        マイレクト = 起点終点レクト()
    End Sub

    ''' <summary>
    ''' Box with pointed ends that meet at mid-height. The protrusion is reduced by half of any
    ''' shortfall: a width of 30 with a protrusion of 20 becomes 15, so the two points meet at the
    ''' middle. The top edge is taken from 起点.Y.
    ''' </summary>
    Public Sub 座標セット_図93バーチャート()
        マイレクト = 起点終点レクト()
        Dim タテ高 = マイレクト.Height
        Dim ヨコ幅 = マイレクト.Width
        Dim 突起幅 As Single = 作図バー突起P図形
        Dim あれもこれも幅 As Single = ヨコ幅 - 突起幅 - 突起幅
        If あれもこれも幅 < 0 Then
            突起幅 += あれもこれも幅 / 2
            あれもこれも幅 = 0
            If 突起幅 < 0 Then 突起幅 = 0
        End If

        左の左X = 起点.X
        左の右X = 左の左X + 突起幅
        右の右X = 終点.X
        右の左X = 右の右X - 突起幅
        上Y = 起点.Y
        下Y = 起点.Y + タテ高
        左上の下Y = 起点.Y + タテ高 / 2
        左下の上Y = 起点.Y + タテ高 / 2
        右上の下Y = 起点.Y + タテ高 / 2
        右下の上Y = 起点.Y + タテ高 / 2
        基点移動ハンドル = New PointF(起点.X / 2 + 終点.X / 2, 起点.Y / 2 + 終点.Y / 2)
    End Sub

    ''' <summary>
    ''' The horizontal box's handle sits ズラシY (20 px) right of the start point; the vertical box's
    ''' handle sits 20 px below it.
    ''' </summary>
    Public Sub 座標セット_図12自動縮小ヨコ()
        基点移動ハンドル = New PointF(起点.X + ズラシY, 起点.Y)
    End Sub

    Public Sub 座標セット_図13自動縮小タテ()
        基点移動ハンドル = New PointF(起点.X, 起点.Y + ズラシY)
    End Sub

    ''' <summary>
    ''' The handle is 30 px left of and 30 px below the centre. The rectangle is built as an Integer
    ''' Rectangle, so a left edge of 94.5 becomes 94.
    ''' </summary>
    Public Sub 座標セット_図14マイル()
        基点移動ハンドル = New PointF(起点.X - (ズラシY * 1.5), 起点.Y + (ズラシY * 1.5))
        マイレクト = New Rectangle(起点.X - (作図マ幅 / 2), 起点.Y - (作図マ高 / 2), 作図マ幅, 作図マ高)
    End Sub

    ''' <summary>
    ''' Bar without end circles that sits wholly above 起点.Y: the top is 起点.Y − height, the bottom is
    ''' 起点.Y and the points meet at mid-height. For a width of 10 and a protrusion of 8 the
    ''' shortfall is −6, so the protrusion becomes 5 and the two points touch.
    ''' </summary>
    Public Sub 座標セット_バ7矢無(引親父 As 親父クラス, 印刷です As Boolean)
        Dim タテ As Single = 作図標準全高バーP
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim kiho As Single = 作図バー突起P
        Dim あれもこれも幅 As Single = ヨコ幅 - kiho - kiho
        If あれもこれも幅 < 0 Then
            kiho += あれもこれも幅 / 2
            あれもこれも幅 = 0
            If kiho < 0 Then kiho = 0
        End If
        左の左X = 起点.X
        左の右X = 左の左X + kiho
        右の右X = 終点.X
        右の左X = 右の右X - kiho
        上Y = 起点.Y - タテ / 2 - タテ / 2
        下Y = 起点.Y + タテ / 2 - タテ / 2
        左上の下Y = 起点.Y - タテ / 2
        左下の上Y = 起点.Y - タテ / 2
        右上の下Y = 起点.Y - タテ / 2
        右下の上Y = 起点.Y - タテ / 2
        ' The holiday gaps are cut along the inner top and bottom edges, between the two
        ' protrusion starts.
        Dim 左上 = New PointF(左の右X, 上Y)
        Dim 右上 = New PointF(右の左X, 上Y)
        Dim 左下 = New PointF(左の右X, 下Y)
        Dim 右下 = New PointF(右の左X, 下Y)
        休日線分リストをバーにセット(左上, 右上, 左下, 右下, 引親父, 印刷です)
        基点文字上 = New PointF(起点.X / 2 + 終点.X / 2, 下Y - タテ / 2)
        基点文字下 = New PointF(起点.X / 2 + 終点.X / 2, 下Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(左の右X / 2 + 右の左X / 2 + ズラシX, 下Y + ズラシY)
    End Sub

    ''' <summary>
    ''' Bar centred on 起点.Y, inset by one circle radius at each end, with pointed ends at 起点.Y. For
    ''' a width of 40, a radius of 5 and a protrusion of 20 the shortfall is −10, so the protrusion
    ''' becomes 15 and both tips meet at the middle of the bar.
    ''' </summary>
    Public Sub 座標セット_バ1矢(引親父 As 親父クラス, 印刷です As Boolean)
        Dim タテ As Single = 作図標準全高バーP
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim kiho As Single = 作図バー突起P
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - 作図形状端部円半径P - kiho - kiho
        If あれもこれも幅 < 0 Then
            kiho += あれもこれも幅 / 2
            あれもこれも幅 = 0
            If kiho < 0 Then kiho = 0
        End If
        左の左X = 起点.X + 作図形状端部円半径P
        左の右X = 左の左X + kiho
        右の右X = 終点.X - 作図形状端部円半径P
        右の左X = 右の右X - kiho
        上Y = 起点.Y - タテ / 2
        下Y = 起点.Y + タテ / 2
        左上の下Y = 起点.Y
        左下の上Y = 起点.Y
        右上の下Y = 起点.Y
        右下の上Y = 起点.Y
        Dim 左上 = New PointF(左の右X, 上Y)
        Dim 右上 = New PointF(右の左X, 上Y)
        Dim 左下 = New PointF(左の右X, 下Y)
        Dim 右下 = New PointF(右の左X, 下Y)
        休日線分リストをバーにセット(左上, 右上, 左下, 右下, 引親父, 印刷です)
        基点文字上 = 座標取得_中間点(起点, 終点)
        基点文字下 = New PointF(起点.X / 2 + 終点.X / 2, 下Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(左の右X / 2 + 右の左X / 2 + ズラシX, 下Y + ズラシY)
    End Sub

    ''' <summary>
    ''' Plain rectangle between the circle edges, sitting above 起点.Y like the arrowless bar. Only
    ''' the outer X pair and the top and bottom are set, so the inner X fields keep whatever they
    ''' held before.
    ''' </summary>
    Public Sub 座標セット_バ2角(引親父 As 親父クラス, 印刷です As Boolean)
        Dim タテ As Single = 作図標準全高バーP
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - 作図形状端部円半径P
        If あれもこれも幅 < 0 Then
            あれもこれも幅 = 0
        End If
        左の左X = 起点.X + 作図形状端部円半径P
        右の右X = 終点.X - 作図形状端部円半径P
        上Y = 起点.Y - タテ / 2 - タテ / 2
        下Y = 起点.Y + タテ / 2 - タテ / 2
        Dim 左上 = New PointF(左の左X, 上Y)
        Dim 右上 = New PointF(右の右X, 上Y)
        Dim 左下 = New PointF(左の左X, 下Y)
        Dim 右下 = New PointF(右の右X, 下Y)
        休日線分リストをバーにセット(左上, 右上, 左下, 右下, 引親父, 印刷です)
        基点文字上 = New PointF(起点.X / 2 + 終点.X / 2, 下Y - タテ / 2)
        基点文字下 = New PointF(起点.X / 2 + 終点.X / 2, 下Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(左の左X / 2 + 右の右X / 2 + ズラシX, 下Y + ズラシY)
    End Sub

    ''' <summary>
    ''' The top edge stops at 右の左X while the bottom runs to 右の右X, which slants the right end. The
    ''' left inner X is not set.
    ''' </summary>
    Public Sub 座標セット_バ3面(引親父 As 親父クラス, 印刷です As Boolean)
        Dim タテ As Single = 作図標準全高バーP
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim kiho As Single = 作図バー突起P
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - 作図形状端部円半径P - kiho - kiho
        If あれもこれも幅 < 0 Then
            kiho += あれもこれも幅 / 2
            あれもこれも幅 = 0
            If kiho < 0 Then kiho = 0
        End If
        左の左X = 起点.X + 作図形状端部円半径P
        右の右X = 終点.X - 作図形状端部円半径P
        右の左X = 右の右X - kiho
        上Y = 起点.Y - タテ / 2 - タテ / 2
        下Y = 起点.Y + タテ / 2 - タテ / 2
        Dim 左上 = New PointF(左の左X, 上Y)
        Dim 右上 = New PointF(右の左X, 上Y)
        Dim 左下 = New PointF(左の左X, 下Y)
        Dim 右下 = New PointF(右の左X, 下Y)
        休日線分リストをバーにセット(左上, 右上, 左下, 右下, 引親父, 印刷です)
        基点文字上 = New PointF(起点.X / 2 + 終点.X / 2, 下Y - タテ / 2)
        基点文字下 = New PointF(起点.X / 2 + 終点.X / 2, 下Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(起点.X / 2 + 終点.X / 2 + ズラシX, 下Y + ズラシY)
    End Sub

    ''' <summary>
    ''' Bar centred on 起点.Y with its upper-right and lower-left corners cut. The cut width shrinks
    ''' with the bar's length, and the cut height is the smaller of the configured chamfer and half
    ''' the height. For a height of 20 and a chamfer of 15 the height becomes 10.
    ''' </summary>
    Public Sub 座標セット_バ4片面(引親父 As 親父クラス, 印刷です As Boolean)
        Dim タテ As Single = 作図標準全高バーP
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim menkezuri As Single = 作図バー面取P
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - 作図形状端部円半径P - menkezuri - menkezuri
        If あれもこれも幅 < 0 Then
            menkezuri += あれもこれも幅 / 2
            あれもこれも幅 = 0
            If menkezuri < 0 Then menkezuri = 0
        End If
        左の左X = 起点.X + 作図形状端部円半径P
        左の右X = 左の左X + menkezuri
        右の右X = 終点.X - 作図形状端部円半径P
        右の左X = 右の右X - menkezuri
        上Y = 起点.Y - タテ / 2
        下Y = 起点.Y + タテ / 2
        Dim ちいさい As Single
        If 作図バー面取P < タテ / 2 Then
            ちいさい = 作図バー面取P
        Else
            ちいさい = タテ / 2
        End If
        左上の下Y = 起点.Y - タテ / 2 + ちいさい
        左下の上Y = 起点.Y + タテ / 2 - ちいさい
        右上の下Y = 起点.Y - タテ / 2 + ちいさい
        右下の上Y = 起点.Y + タテ / 2 - ちいさい
        Dim 左上 = New PointF(左の左X, 上Y)
        Dim 右上 = New PointF(右の左X, 上Y)
        Dim 左下 = New PointF(左の左X, 下Y)
        Dim 右下 = New PointF(右の右X, 下Y)
        休日線分リストをバーにセット(左上, 右上, 左下, 右下, 引親父, 印刷です)
        基点文字上 = 座標取得_中間点(起点, 終点)
        基点文字下 = New PointF(起点.X / 2 + 終点.X / 2, 下Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(左の右X / 2 + 右の左X / 2 + ズラシX, 下Y + ズラシY)
    End Sub

    ''' <summary>
    ''' Shares the pointed-bar geometry. Only its drawing differs: a square left end and a pointed
    ''' right end.
    ''' </summary>
    Public Sub 座標セット_バ5角矢(引親父 As 親父クラス, 印刷です As Boolean)
        座標セット_バ1矢(引親父, 印刷です)
    End Sub

    ''' <summary>
    ''' Rectangle centred on 起点.Y with the block height. The upper text is placed above the bar, not
    ''' inside it.
    ''' </summary>
    Public Sub 座標セット_バ6ブロ(引親父 As 親父クラス, 印刷です As Boolean)
        Dim タテ As Single = 作図標準全高ブロP
        Dim ヨコ幅 As Single = 終点.X - 起点.X
        Dim あれもこれも幅 As Single = ヨコ幅 - 作図形状端部円半径P - 作図形状端部円半径P
        If あれもこれも幅 < 0 Then
            あれもこれも幅 = 0
        End If
        左の左X = 起点.X + 作図形状端部円半径P
        右の右X = 終点.X - 作図形状端部円半径P
        上Y = 起点.Y - タテ / 2
        下Y = 起点.Y + タテ / 2
        Dim 左上 = New PointF(左の左X, 上Y)
        Dim 右上 = New PointF(右の右X, 上Y)
        Dim 左下 = New PointF(左の左X, 下Y)
        Dim 右下 = New PointF(右の右X, 下Y)
        休日線分リストをバーにセット(左上, 右上, 左下, 右下, 引親父, 印刷です)
        基点文字上 = New PointF(起点.X / 2 + 終点.X / 2, 上Y - 作図文字離れ上P)
        基点文字下 = New PointF(起点.X / 2 + 終点.X / 2, 下Y + 作図文字離れ下P)
        基点移動ハンドル = New PointF(左の左X / 2 + 右の右X / 2 + ズラシX, 下Y + ズラシY)
    End Sub

    ''' <summary>
    ''' Bounding box of every hit rectangle. An empty list gives (0,0,0,0). The rectangles
    ''' (0,0,10,10) and (5,5,10,10) give (0,0,15,15).
    ''' </summary>
    Public Function 外形レクト() As Rectangle
        Dim ズレ As Integer = 5
        Dim 上, 下, 左, 右 As Single
        Dim 初回 As Boolean = True
        For Each 要素 In 影響レクトリスト
            Dim ッぽい As RectangleF = 要素
            If 初回 Then
                初回 = False
                上 = ッぽい.Top : 下 = ッぽい.Bottom
                左 = ッぽい.Left : 右 = ッぽい.Right
            Else
                If 上 > ッぽい.Top Then 上 = ッぽい.Top
                If 下 < ッぽい.Bottom Then 下 = ッぽい.Bottom
                If 左 > ッぽい.Left Then 左 = ッぽい.Left
                If 右 < ッぽい.Right Then 右 = ッぽい.Right
            End If
        Next
        Dim keke = New Rectangle(CInt(左), CInt(上), CInt(右 - 左), CInt(下 - 上))
        Return keke
    End Function

#End Region

#Region "影響アイレクトリスト作成"

    ''' <summary>
    ''' The marker's only hit shape is its rectangle, rounded to integers.
    ''' </summary>
    Public Sub 影響レクトリストセット_図14マイル()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        Dim ra = 丸めエフtoアイレクト(マイレクト)
        影響レクトリスト.Add(ra)
    End Sub

    ''' <summary>
    ''' Hit shapes for the rising-left bend: rectangles for both circles and the bend circle, plus
    ''' the rising and horizontal segments.
    ''' </summary>
    Public Sub 影響レクトリストセット_ネット2上水()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクト左曲げ())
        影響レクトリスト.Add(レクト終点円())
        影響線分点リスト.Add(線分左たて線())
        影響線分点リスト.Add(線分よこ線())
    End Sub

    Public Sub 影響レクトリストセット_ネット4水上()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクト右曲げ())
        影響レクトリスト.Add(レクト終点円())
        影響線分点リスト.Add(線分右たて線())
        影響線分点リスト.Add(線分よこ線())
    End Sub

    ''' <summary>
    ''' Connector: two circle rectangles and the trimmed straight segment.
    ''' </summary>
    Public Sub 影響レクトリストセット_接0点線()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクト終点円())
        影響線分点リスト.Add(線分たてよこ斜め線())
    End Sub

    Public Sub 影響レクトリストセット_ネット5水水()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクト終点円())
        影響線分点リスト.Add(線分よこ線())
    End Sub

    Public Sub 影響レクトリストセット_ネット6水下()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクト右曲げ())
        影響レクトリスト.Add(レクト終点円())
        影響線分点リスト.Add(線分右たて線())
        影響線分点リスト.Add(線分よこ線())
    End Sub

    Public Sub 影響レクトリストセット_ネット8下水()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクト左曲げ())
        影響レクトリスト.Add(レクト終点円())
        影響線分点リスト.Add(線分左たて線())
        影響線分点リスト.Add(線分よこ線())
    End Sub

    ''' <summary>
    ''' The plain line kinds add a single segment and no rectangle, so 判定_入ってます never reports a hit
    ''' for them.
    ''' </summary>
    Public Sub 影響レクトリストセット_直線()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響線分点リスト.Add(線分起点終点())
    End Sub

    Public Sub 影響レクトリストセット_図6矢印ブロ半円(オプション As Integer)
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        Dim 枝高 As Single = 作図標準ブロ矢印高P
        Dim ra = 座標.レクト取得F2P(マイレクト)
        影響レクトリスト.Add(ra)
    End Sub

    ''' <summary>
    ''' Uses the integer box without a minimum size. A zero-width or zero-height box then contains
    ''' no point, because Rectangle.Contains excludes the right and bottom edges.
    ''' </summary>
    Public Sub 影響レクトリストセット_図1四角()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(起点終点レクトP)
    End Sub

    ''' <summary>
    ''' Adds the four sides of マイレクト as segments and no rectangle, so these kinds are not found by
    ''' 判定_入ってます or included in 外形レクト.
    ''' </summary>
    Public Sub 影響レクトリストセット_図1四角外周()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        Dim 左上 = New Point(マイレクト.Left, マイレクト.Top)
        Dim 左下 = New Point(マイレクト.Left, マイレクト.Bottom)
        Dim 右上 = New Point(マイレクト.Right, マイレクト.Top)
        Dim 右下 = New Point(マイレクト.Right, マイレクト.Bottom)
        影響線分点リスト.Add(New 線分点クラス((左上), (右上)))
        影響線分点リスト.Add(New 線分点クラス((左下), (右下)))
        影響線分点リスト.Add(New 線分点クラス((左上), (左下)))
        影響線分点リスト.Add(New 線分点クラス((右上), (右下)))
    End Sub

    Public Sub 影響レクトリストセット_バ7矢無()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクトバー外周())
    End Sub

    ''' <summary>
    ''' Every bar kind except the arrowless one uses this set: both end circles plus the bar
    ''' outline.
    ''' </summary>
    Public Sub 影響レクトリストセット_バ1矢()
        影響レクトリスト = New List(Of Rectangle)
        影響線分点リスト = New List(Of 線分点クラス)
        影響レクトリスト.Add(レクト起点円())
        影響レクトリスト.Add(レクトバー外周())
        影響レクトリスト.Add(レクト終点円())
    End Sub

    Public Sub 影響レクトリストセット_バ2角()
        影響レクトリストセット_バ1矢()
    End Sub

    Public Sub 影響レクトリストセット_バ3面()
        影響レクトリストセット_バ1矢()
    End Sub


    Public Sub 影響レクトリストセット_バ4片面()
        影響レクトリストセット_バ1矢()
    End Sub

    Public Sub 影響レクトリストセット_バ5角矢()
        影響レクトリストセット_バ1矢()
    End Sub

    Public Sub 影響レクトリストセット_バ6ブロ()
        影響レクトリストセット_バ1矢()
    End Sub

#End Region

#Region "影響アイレクトリストしようぶひん"

    ''' <summary>
    ''' Spans the outer X pair and the top and bottom. For the arrowless bar that is exactly 起点.X to
    ''' 終点.X.
    ''' </summary>
    Public Function レクトバー外周() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(左の左X)
        Dim y = CInt(上Y)
        Dim w = CInt(右の右X - 左の左X)
        Dim h = CInt(下Y - 上Y)
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    ''' <summary>
    ''' Square around a circle: for centre (100,50) and radius 5 it is (95,45,10,10).
    ''' </summary>
    Public Function レクト起点円() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(起点.X - 作図形状端部円半径P)
        Dim y = CInt(起点.Y - 作図形状端部円半径P)
        Dim w = CInt(作図形状端部円半径P * 2)
        Dim h = CInt(作図形状端部円半径P * 2)
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    Public Function レクト終点円() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(終点.X - 作図形状端部円半径P)
        Dim y = CInt(終点.Y - 作図形状端部円半径P)
        Dim w = CInt(作図形状端部円半径P * 2)
        Dim h = CInt(作図形状端部円半径P * 2)
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    Public Function 線分右たて線() As 線分点クラス
        Dim sen = New 線分点クラス(右たて終わり点, 右たて始まり点)
        Return sen
    End Function

    Public Function 線分左たて線() As 線分点クラス
        Dim sen = New 線分点クラス(左たて起点, 左たて終点)
        Return sen
    End Function

    Public Function 線分よこ線() As 線分点クラス
        Dim sen = New 線分点クラス(よこ起点, よこ終点)
        Return sen
    End Function

    Public Function 線分起点終点() As 線分点クラス
        Dim sen = New 線分点クラス(起点, 終点)
        Return sen
    End Function

    Public Function 線分たてよこ斜め線() As 線分点クラス
        Dim sen = New 線分点クラス(直線起点, 直線終点)
        Return sen
    End Function

    ''' <summary>
    ''' Square around the bend circle. It has zero size once the clamps have set the bend radius to
    ''' 0.
    ''' </summary>
    Public Function レクト左曲げ() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(左曲げ芯.X - 作図形状曲げ半径P)
        Dim y = CInt(左曲げ芯.Y - 作図形状曲げ半径P)
        Dim w = CInt(作図形状曲げ半径P * 2)
        Dim h = CInt(作図形状曲げ半径P * 2)
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    Public Function レクト右曲げ() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(右曲げ芯.X - 作図形状曲げ半径P)
        Dim y = CInt(右曲げ芯.Y - 作図形状曲げ半径P)
        Dim w = CInt(作図形状曲げ半径P * 2)
        Dim h = CInt(作図形状曲げ半径P * 2)
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    ''' <summary>
    ''' A band 6 px high, starting 3 px below the horizontal line at the lower text's X and as wide
    ''' as the horizontal line.
    ''' </summary>
    Public Function 文字レクト_サブ() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(基点文字下.X)
        Dim y = CInt(よこ起点.Y + 3)
        Dim w = CInt(よこ終点.X - よこ起点.X)
        Dim h = 6
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    Public Function 文字レクト() As Rectangle
        Dim ra As Rectangle
        Dim x = CInt(基点文字上.X)
        Dim y = CInt(よこ起点.Y - 3)
        Dim w = CInt(よこ終点.X - よこ起点.X)
        Dim h = 6
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

#End Region

#Region "描画・工程"

    ''' <summary>
    ''' Draws the two end circles. An end marked as 引出 gets a 150° wedge that opens in the direction
    ''' set by the kind; any other end gets a full circle, filled first when a brush is given. An 引出
    ''' end on a kind missing from the Select draws nothing.
    ''' </summary>
    Public Sub 工程両端円描画(ByRef g As Graphics, ペン As Pen, ブラシ As Brush, 引布袋 As 布袋クラス)
        Dim h = 作図形状端部円半径P * 2
        Dim s = 作図形状端部円半径P
        ' The Single sums convert to Integer with round-half-to-even, so the circles snap to whole
        ' pixels.
        Dim 左 = New Rectangle(起点.X - s, 起点.Y - s, h, h)
        Dim 右 = New Rectangle(終点.X - s, 終点.Y - s, h, h)
        Dim 左方向 As 宣言.種作図円形 = 引布袋.図形情報くん.左円形
        Dim 右方向 As 宣言.種作図円形 = 引布袋.図形情報くん.右円形
        If 左方向 = 宣言.種作図円形.引出 Then
            Select Case 布種類
                Case 宣言.布種.ネ2上水
                    工程半円描画上にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.ネ4水上
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.ネ5水水
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.ネ6水下
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.ネ8下水
                    工程半円描画下にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.バ1矢
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.バ2角
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.バ3面
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.バ4片面
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.バ5角矢
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
                Case 宣言.布種.バ6ブロ
                    工程半円描画右にR(g, ペン, ブラシ, 左) : GoTo 左済む
            End Select
        Else
            If IsNothing(ブラシ) = False Then g.FillEllipse(ブラシ, 左)
            g.DrawEllipse(ペン, 左)
        End If
左済む:
        If 右方向 = 宣言.種作図円形.引出 Then
            Select Case 布種類
                Case 宣言.布種.ネ2上水 : 工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.ネ4水上 : 工程半円描画下にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.ネ5水水 : 工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.ネ6水下 : 工程半円描画上にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.ネ8下水 : 工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.バ1矢
                    工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.バ2角
                    工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.バ3面
                    工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.バ4片面
                    工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.バ5角矢
                    工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
                Case 宣言.布種.バ6ブロ
                    工程半円描画左にR(g, ペン, ブラシ, 右) : GoTo 右済む
            End Select
        Else
            If IsNothing(ブラシ) = False Then g.FillEllipse(ブラシ, 右)
            g.DrawEllipse(ペン, 右)
        End If
右済む:
    End Sub

    ''' <summary>
    ''' The four wedges are 150° pies centred on 90 (down), 270 (up), 0 (right) and 180 (left) in
    ''' GDI+ angles. The brush argument is not used.
    ''' </summary>
    Public Sub 工程半円描画下にR(ByRef g As Graphics, ペン As Pen, ブラシ As Brush, レクト As Rectangle)
        g.DrawPie(ペン, レクト, 15, 150)
    End Sub

    Public Sub 工程半円描画上にR(ByRef g As Graphics, ペン As Pen, ブラシ As Brush, レクト As Rectangle)
        g.DrawPie(ペン, レクト, 0 + 195, 150)
    End Sub

    Public Sub 工程半円描画右にR(ByRef g As Graphics, ペン As Pen, ブラシ As Brush, レクト As Rectangle)
        g.DrawPie(ペン, レクト, 180 + 105, 150)
    End Sub

    Public Sub 工程半円描画左にR(ByRef g As Graphics, ペン As Pen, ブラシ As Brush, レクト As Rectangle)
        g.DrawPie(ペン, レクト, 180 - 75, 150)
    End Sub

    ''' <summary>
    ''' Outline of マイレクト drawn as five points, so the last side closes the shape.
    ''' </summary>
    Public Sub マイレクト仮描画(ByRef g As Graphics, ペン As Pen)
        Dim 上 = マイレクト.Top
        Dim 下 = マイレクト.Bottom
        Dim 左 = マイレクト.Left
        Dim 右 = マイレクト.Right
        Dim 四角points() As PointF = {New PointF(左, 上), New PointF(右, 上), New PointF(右, 下), New PointF(左, 下), New PointF(左, 上)}
        g.DrawLines(ペン, 四角points)
    End Sub

    ''' <summary>
    ''' Preview dispatcher: draws outlines only, with no brush. The single-point kinds show just
    ''' their rectangle, and the arrowless bar reuses the pointed bar's outline.
    ''' </summary>
    Public Sub 工程_線仮描画(ByRef g As Graphics, ペン As Pen)
        Select Case 布種類
            Case 宣言.布種.ネ2上水 : 工程_線描画_ネット2上水(g, ペン, False)
            Case 宣言.布種.ネ4水上 : 工程_線描画_ネット4水上(g, ペン, False)
            Case 宣言.布種.ネ5水水 : 工程_線描画_ネット5水水(g, ペン, False)
            Case 宣言.布種.ネ6水下 : 工程_線描画_ネット6水下(g, ペン, False)
            Case 宣言.布種.ネ8下水 : 工程_線描画_ネット8下水(g, ペン, False)
            Case 宣言.布種.バ1矢 : 工程_線描画_バ1矢(g, ペン)
            Case 宣言.布種.バ2角 : 工程_線描画_バ2角(g, ペン)
            Case 宣言.布種.バ3面 : 工程_線描画_バ3面(g, ペン)
            Case 宣言.布種.バ4片面 : 工程_線描画_バ4片面(g, ペン)
            Case 宣言.布種.バ5角矢 : 工程_線描画_バ5角矢(g, ペン)
            Case 宣言.布種.バ6ブロ : 工程_線描画_バ6ブロ(g, ペン)
            Case 宣言.布種.バ7矢無 : 工程_線描画_バ1矢(g, ペン)
            Case 宣言.布種.接0点線 : 工程_線描画_接0点線(g, ペン)
            Case 宣言.布種.図11四角ヨコ : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図12自動縮小ヨコ : マイレクト仮描画(g, ペン)
            Case 宣言.布種.図13自動縮小タテ : マイレクト仮描画(g, ペン)
            Case 宣言.布種.図14マイル : マイレクト仮描画(g, ペン)
            Case 宣言.布種.図15記号 : マイレクト仮描画(g, ペン)
            Case 宣言.布種.図101四角マーカー : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図105塗潰マーカー : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図2円 : 工程_線描画_図2円(g, ペン)
            Case 宣言.布種.図102円マーカー : 工程_線描画_図2円(g, ペン)
            Case 宣言.布種.図3直線 : 工程_線描画_接0点線(g, ペン)
            Case 宣言.布種.図104直線マーカー : 工程_線描画_接0点線(g, ペン)
            Case 宣言.布種.図4矢印 : 工程_線描画_接0点線(g, ペン)
            Case 宣言.布種.図103矢印マーカー : 工程_線描画_接0点線(g, ペン)
            Case 宣言.布種.図5矢印ブロ : 工程_線描画_図5矢印ブロ(g, ペン)
            Case 宣言.布種.図6矢印ブロ半円 : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図8画像 : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図91ふきだし : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図92くも : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図93バーチャート : 工程_線描画_図93バーチャート(g, ペン)
            Case 宣言.布種.図94角矢 : 工程_線描画_図94角矢(g, ペン)
            Case 宣言.布種.図95びっくり : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図97影付き凡例枠 : 工程_線描画_図1四角(g, ペン)
            Case 宣言.布種.図98四角形文字無し : 工程_線描画_図1四角(g, ペン)
        End Select
    End Sub

    ''' <summary>
    ''' With a pen wider than 3 the head is a filled triangle whose barb points are moved to hokan
    ''' along each barb. hokan grows with the pen, for example 12 for a size of 6 and a width of 6.
    ''' Thinner pens draw the open head as a polyline.
    ''' </summary>
    Public Sub 工程_線描画_端部矢印(ByRef g As Graphics, ペン As Pen)
        If 矢印描画しない工程 Then Exit Sub
        If ペン.Width > 3 Then
            Dim brus = New SolidBrush(ペン.Color)
            Dim hokan = 作図形状端部矢印倍率 * ペン.Width / 3
            Dim ひだり = 取得_直線と円の交点(端部矢印2, 端部矢印1, hokan)
            Dim みぎ = 取得_直線と円の交点(端部矢印2, 端部矢印3, hokan)
            Dim points = {ひだり, 端部矢印2, みぎ}
            g.FillPolygon(brus, points)
            brus.Dispose()
        Else
            Dim points() As PointF = {端部矢印1, 端部矢印2, 端部矢印3}
            ペン.DashStyle = Drawing2D.DashStyle.Solid
            g.DrawLines(ペン, points)
        End If
    End Sub

    ''' <summary>
    ''' Returns the point 答半径 from 起点 in the direction of 終点. The point is not limited to the
    ''' segment. From (0,0) toward (30,40) with radius 5: length 50, ratio 0.1, result (3,4). Zero
    ''' length returns 起点. The parameters hide the fields of the same names.
    ''' </summary>
    Public Function 取得_直線と円の交点(起点 As PointF, 終点 As PointF, 答半径 As Single) As PointF
        Dim ヨコ長 = 終点.X - 起点.X
        Dim タテ長 = 終点.Y - 起点.Y
        Dim 全長 As Single = Math.Pow(Math.Pow(ヨコ長, 2) + Math.Pow(タテ長, 2), 0.5)
        If 全長 = 0 Then Return 起点
        Dim 比率DD As Decimal = 答半径 / 全長
        Dim ヨコ分 = ヨコ長 * CSng(比率DD)
        Dim タテ分 = タテ長 * CSng(比率DD)
        Dim こたポイント = New PointF(起点.X + ヨコ分, 起点.Y + タテ分)
        Return こたポイント
    End Function

    ''' <summary>
    ''' The bent kinds draw straight part, arc and horizontal part first and the head last, so the
    ''' head lies over the line.
    ''' </summary>
    Public Sub 工程_線描画_ネット2上水(ByRef g As Graphics, ペン As Pen, 印刷です As Boolean)
        工程_線描画_各線_左たて線(g, ペン)
        工程_線描画_各線_左曲げ線(g, ペン)
        工程_線描画_各線_よこ線(g, ペン)
        工程_線描画_端部矢印(g, ペン)
    End Sub

    Public Sub 工程_線描画_ネット4水上(ByRef g As Graphics, ペン As Pen, 印刷です As Boolean)
        工程_線描画_各線_よこ線(g, ペン)
        工程_線描画_各線_右曲げ線(g, ペン)
        工程_線描画_各線_右たて線(g, ペン)
        工程_線描画_端部矢印(g, ペン)
    End Sub

    ''' <summary>
    ''' The head is skipped when either the dotted-line flag or the 工程 flag is set.
    ''' </summary>
    Public Sub 工程_線描画_接0点線(ByRef g As Graphics, ペン As Pen)
        工程_線描画_直線描画(g, ペン)
        If 矢印描画しない点線 Then Exit Sub
        工程_線描画_端部矢印(g, ペン)
    End Sub

    Public Sub 工程_線描画_ネット5水水(ByRef g As Graphics, ペン As Pen, 印刷です As Boolean)
        工程_線描画_各線_よこ線(g, ペン)
        工程_線描画_端部矢印(g, ペン)
    End Sub

    Public Sub 工程_線描画_ネット6水下(ByRef g As Graphics, ペン As Pen, 印刷です As Boolean)
        工程_線描画_各線_よこ線(g, ペン)
        工程_線描画_各線_右下曲げ線(g, ペン)
        工程_線描画_各線_右たて線(g, ペン)
        工程_線描画_端部矢印(g, ペン)
    End Sub

    Public Sub 工程_線描画_ネット8下水(ByRef g As Graphics, ペン As Pen, 印刷です As Boolean)
        工程_線描画_各線_左たて線(g, ペン)
        工程_線描画_各線_左曲げ線(g, ペン)
        工程_線描画_各線_よこ線(g, ペン)
        工程_線描画_端部矢印(g, ペン)
    End Sub

    ''' <summary>
    ''' Half-ring arrow: マイレクト is doubled on one side so that one half of an ellipse fills it.
    ''' Positions 0/1 and 4/5 double it upward or downward, 2/3 and 6/7 to the right or left. A
    ''' position outside 0–7 leaves the rectangle empty, so every point collapses.
    ''' </summary>
    Public Sub 工程_線描画_図6矢印ブロ半円(引布袋 As 布袋クラス, ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim 上 = マイレクト.Top
        Dim 下 = マイレクト.Bottom
        Dim 左 = マイレクト.Left
        Dim 右 = マイレクト.Right
        Dim タテ = 下 - 上
        Dim ヨコ = 右 - 左
        Dim なみだんねL As RectangleF
        Select Case 引布袋.オプション位置
            Case 0, 1 : なみだんねL = New RectangleF(左, 上 - タテ, ヨコ, タテ * 2)
            Case 4, 5 : なみだんねL = New RectangleF(左, 上, ヨコ, タテ * 2)
            Case 2, 3 : なみだんねL = New RectangleF(左, 上, ヨコ * 2, タテ)
            Case 6, 7 : なみだんねL = New RectangleF(左 - ヨコ, 上, ヨコ * 2, タテ)
        End Select
        Dim uetaテン = なみだんねL.Top
        Dim hidaりテン = なみだんねL.Left
        Dim takaい = なみだんねL.Height
        Dim haバ = なみだんねL.Width
        Dim 中shinXタテ = uetaテン + (takaい / 2)
        Dim 中shinXヨコ = hidaりテン + (haバ / 2)
        Dim 枝高 As Single = 作図標準ブロ矢印高P
        ' The band width is capped at a quarter of the doubled box's height and width. For an
        ' 80×40 box at position 0 the doubled box is 80×80, the band is 20 wide and the inner and
        ' outer ellipses are inset and outset by 10.
        If 枝高 > takaい / 4 Then 枝高 = takaい / 4
        If 枝高 > haバ / 4 Then 枝高 = haバ / 4
        Dim 枝長 As Single = 枝高
        Dim 枝半 As Single = 枝長 / 2
        Dim uema = New RectangleF(なみだんねL.X + 枝半, なみだんねL.Y + 枝半, Math.Abs(なみだんねL.Width - 枝長), Math.Abs(なみだんねL.Height - 枝長))
        Dim shitama = New RectangleF(なみだんねL.X - 枝半, なみだんねL.Y - 枝半, Math.Abs(なみだんねL.Width + 枝長), Math.Abs(なみだんねL.Height + 枝長))

        ' Even and odd positions swap which end of the band is the start; the head is placed at
        ' the 端部矢印 end.
        Select Case 引布袋.オプション位置
            Case 0, 4 : 起点上 = New PointF(右 - 枝半, 中shinXタテ) : 起点下 = New PointF(右 + 枝半, 中shinXタテ) : 終点上 = New PointF(左 - 枝半, 中shinXタテ) : 終点下 = New PointF(左 + 枝半, 中shinXタテ)
            Case 1, 5 : 起点上 = New PointF(左 - 枝半, 中shinXタテ) : 起点下 = New PointF(左 + 枝半, 中shinXタテ) : 終点上 = New PointF(右 - 枝半, 中shinXタテ) : 終点下 = New PointF(右 + 枝半, 中shinXタテ)
            Case 2, 6 : 起点上 = New PointF(中shinXヨコ, 下 - 枝半) : 起点下 = New PointF(中shinXヨコ, 下 + 枝半) : 終点上 = New PointF(中shinXヨコ, 上 - 枝半) : 終点下 = New PointF(中shinXヨコ, 上 + 枝半)
            Case 3, 7 : 起点上 = New PointF(中shinXヨコ, 上 - 枝半) : 起点下 = New PointF(中shinXヨコ, 上 + 枝半) : 終点上 = New PointF(中shinXヨコ, 下 - 枝半) : 終点下 = New PointF(中shinXヨコ, 下 + 枝半)
        End Select
        Select Case 引布袋.オプション位置
            Case 0 : 端部矢印1 = New PointF(左 - 枝長, 中shinXタテ) : 端部矢印2 = New PointF(左, 中shinXタテ - 枝長) : 端部矢印3 = New PointF(左 + 枝長, 中shinXタテ)
            Case 1 : 端部矢印3 = New PointF(右 - 枝長, 中shinXタテ) : 端部矢印2 = New PointF(右, 中shinXタテ - 枝長) : 端部矢印1 = New PointF(右 + 枝長, 中shinXタテ)
            Case 2 : 端部矢印1 = New PointF(中shinXヨコ, 上 - 枝長) : 端部矢印2 = New PointF(中shinXヨコ + 枝長, 上) : 端部矢印3 = New PointF(中shinXヨコ, 上 + 枝長)
            Case 3 : 端部矢印3 = New PointF(中shinXヨコ, 下 - 枝長) : 端部矢印2 = New PointF(中shinXヨコ + 枝長, 下) : 端部矢印1 = New PointF(中shinXヨコ, 下 + 枝長)
            Case 4 : 端部矢印1 = New PointF(左 - 枝長, 中shinXタテ) : 端部矢印2 = New PointF(左, 中shinXタテ + 枝長) : 端部矢印3 = New PointF(左 + 枝長, 中shinXタテ)
            Case 5 : 端部矢印3 = New PointF(右 - 枝長, 中shinXタテ) : 端部矢印2 = New PointF(右, 中shinXタテ + 枝長) : 端部矢印1 = New PointF(右 + 枝長, 中shinXタテ)
            Case 6 : 端部矢印1 = New PointF(中shinXヨコ, 上 - 枝長) : 端部矢印2 = New PointF(中shinXヨコ - 枝長, 上) : 端部矢印3 = New PointF(中shinXヨコ, 上 + 枝長)
            Case 7 : 端部矢印3 = New PointF(中shinXヨコ, 下 - 枝長) : 端部矢印2 = New PointF(中shinXヨコ - 枝長, 下) : 端部矢印1 = New PointF(中shinXヨコ, 下 + 枝長)
        End Select
        Dim カイシ度, オワリド As Single
        ' A negative sweep runs counter-clockwise. Position 0 goes from 180 through 90 to 0, which
        ' is the lower half, matching the upward doubling.
        Select Case 引布袋.オプション位置
            Case 0 : カイシ度 = 180 : オワリド = -180
            Case 1 : カイシ度 = 0 : オワリド = 180
            Case 2 : カイシ度 = 270 : オワリド = -180
            Case 3 : カイシ度 = 90 : オワリド = 180
            Case 4 : カイシ度 = 180 : オワリド = 180
            Case 5 : カイシ度 = 360 : オワリド = -180
            Case 6 : カイシ度 = 270 : オワリド = 180
            Case 7 : カイシ度 = 450 : オワリド = -180
        End Select
        If IsNothing(ブラシ) = False Then
            ' The fill path adds both arcs and the head triangle to one Region.
            Dim pa As New Drawing2D.GraphicsPath
            pa.AddArc(shitama, カイシ度, オワリド)
            pa.AddArc(uema, カイシ度, オワリド)
            Dim kyokun225 As PointF() = {端部矢印1, 端部矢印2, 端部矢印3, 端部矢印1}
            pa.AddPolygon(kyokun225)
            Dim rr = New Region(pa)
            g.FillRegion(ブラシ, rr)
            rr.Dispose()
            pa.Dispose()
        End If
        ' The outline goes along the outer arc, back along the inner arc by reversing start and
        ' sweep, then through the head, and closes.
        Dim pach As New Drawing2D.GraphicsPath
        pach.AddArc(shitama, カイシ度, オワリド)
        pach.AddArc(uema, カイシ度 + オワリド, -オワリド)
        Dim rirLINE() As PointF = {端部矢印3, 端部矢印2, 端部矢印1}
        pach.AddLines(rirLINE)
        pach.CloseFigure()
        g.DrawPath(ペン, pach)
        pach.Dispose()

    End Sub

    ''' <summary>
    ''' Shaft top, head, shaft bottom and back to the start, so the polyline closes the block arrow.
    ''' </summary>
    Public Sub 工程_線描画_図5矢印ブロ(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points = {起点上, 終点上, 端部矢印1, 端部矢印2, 端部矢印3, 終点下, 起点下, 起点上}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
        g.DrawLines(ペン, points)
    End Sub

    Public Sub 工程_線描画_図93バーチャート(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        工程_線描画_バ1矢(g, ペン, ブラシ)
    End Sub

    Public Sub 工程_線描画_図94角矢(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        工程_線描画_バ5角矢(g, ペン, ブラシ)
    End Sub

    ''' <summary>
    ''' The first and last points are both on the left tip, so the open polyline still closes for
    ''' the pointed bar, the arrowless bar and 図93.
    ''' </summary>
    Public Sub 工程_線描画_バ1矢(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points() As PointF = {New PointF(左の左X, 左上の下Y), New PointF(左の右X, 上Y), New PointF(右の左X, 上Y), New PointF(右の右X, 右上の下Y), New PointF(右の左X, 下Y), New PointF(左の右X, 下Y), New PointF(左の左X, 左下の上Y)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
        g.DrawLines(ペン, points)
    End Sub

    ''' <summary>
    ''' Box around マイレクト with the 余白 margin. The vertical variant adds twice the margin at the
    ''' bottom. Either pen or brush may be Nothing.
    ''' </summary>
    Public Sub 工程_線描画_図12自動縮小ヨコ(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim 上 = マイレクト.Top - 余白
        Dim 下 = マイレクト.Bottom + 余白
        Dim 左 = マイレクト.Left - 余白
        Dim 右 = マイレクト.Right + 余白
        Dim 四角points() As PointF = {New PointF(左, 上), New PointF(右, 上), New PointF(右, 下), New PointF(左, 下), New PointF(左, 上)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, 四角points)
        If IsNothing(ペン) = False Then g.DrawLines(ペン, 四角points)
    End Sub

    Public Sub 工程_線描画_図13自動縮小タテ(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim 上 = マイレクト.Top - 余白
        Dim 下 = マイレクト.Bottom + 余白 * 2
        Dim 左 = マイレクト.Left - 余白
        Dim 右 = マイレクト.Right + 余白
        Dim 四角points() As PointF = {New PointF(左, 上), New PointF(右, 上), New PointF(右, 下), New PointF(左, 下), New PointF(左, 上)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, 四角points)
        If IsNothing(ペン) = False Then g.DrawLines(ペン, 四角points)
    End Sub

    ''' <summary>
    ''' The image is drawn into マイレクト converted to an integer rectangle.
    ''' </summary>
    Public Sub 工程_線描画_図8画像(ByRef g As Graphics, 引布袋 As 布袋クラス, 引親父 As 親父クラス, 印刷です As Boolean)
        Dim re = 座標.レクト取得F2P(マイレクト)
        引親父.画像描画(g, re, 引布袋.画像ID, 印刷です)

    End Sub

    Public Sub 工程_線描画_四角形(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim 上 = マイレクト.Top
        Dim 下 = マイレクト.Bottom
        Dim 左 = マイレクト.Left
        Dim 右 = マイレクト.Right
        Dim 四角points() As PointF = {New PointF(左, 上), New PointF(右, 上), New PointF(右, 下), New PointF(左, 下), New PointF(左, 上)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, 四角points)
        If IsNothing(ペン) = False Then g.DrawLines(ペン, 四角points)
    End Sub

    ''' <summary>
    ''' Callout: a rectangle plus a tail triangle from 基点 to the lower text anchor to 引出点. The
    ''' twelve positions run clockwise from the top-left corner: 0–2 top, 3–5 right, 6–8 bottom,
    ''' 9–11 left. The position is first corrected to face the anchor, and a value outside 0–11
    ''' leaves both base points at (0,0).
    ''' </summary>
    Public Sub 工程_線描画_図91ふきだし(オプション番号 As Integer, ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim ひだり = マイレクト.Left
        Dim うえ = マイレクト.Top
        Dim みぎ = マイレクト.Right
        Dim した = マイレクト.Bottom
        Dim 中心ヨコ = ひだり + (マイレクト.Width / 2)
        Dim 中心タテ = うえ + (マイレクト.Height / 2)
        Dim yoちょ半 = 作図引出幅 / 2
        Dim ヨコ全幅 = マイレクト.Width
        Dim タテ全高 = マイレクト.Height
        Dim 基点, 引出点 As PointF
        Dim ばか As Integer = ふきだしオプション位置取得(オプション番号)
        Select Case ばか
            ' Corner positions put the tail base at the corner itself, running one tail width
            ' along the edge; centre positions centre it on the edge.
            Case 0 : 基点 = New PointF(ひだり, うえ) : 引出点 = New PointF(ひだり + 作図引出幅, うえ)
            Case 1 : 基点 = New PointF(中心ヨコ - yoちょ半, うえ) : 引出点 = New PointF(中心ヨコ + yoちょ半, うえ)
            Case 2 : 基点 = New PointF(みぎ - 作図引出幅, うえ) : 引出点 = New PointF(みぎ, うえ)
            Case 3 : 基点 = New PointF(みぎ, うえ) : 引出点 = New PointF(みぎ, うえ + 作図引出幅)
            Case 4 : 基点 = New PointF(みぎ, 中心タテ - yoちょ半) : 引出点 = New PointF(みぎ, 中心タテ + yoちょ半)
            Case 5 : 基点 = New PointF(みぎ, した - 作図引出幅) : 引出点 = New PointF(みぎ, した)
            Case 6 : 基点 = New PointF(みぎ, した) : 引出点 = New PointF(みぎ - 作図引出幅, した)
            Case 7 : 基点 = New PointF(中心ヨコ + yoちょ半, した) : 引出点 = New PointF(中心ヨコ - yoちょ半, した)
            Case 8 : 基点 = New PointF(ひだり + 作図引出幅, した) : 引出点 = New PointF(ひだり, した)
            Case 9 : 基点 = New PointF(ひだり, した) : 引出点 = New PointF(ひだり, した - 作図引出幅)
            Case 10 : 基点 = New PointF(ひだり, 中心タテ + yoちょ半) : 引出点 = New PointF(ひだり, 中心タテ - yoちょ半)
            Case 11 : 基点 = New PointF(ひだり, うえ + 作図引出幅) : 引出点 = New PointF(ひだり, うえ)
        End Select
        If IsNothing(ブラシ) = False Then
            Dim ut() As PointF = {基点, 基点文字下, 引出点, 基点}
            g.FillPolygon(ブラシ, ut)
            g.FillRectangle(ブラシ, マイレクト)
        End If
        Dim ぽい() As PointF = {基点, 基点文字下, 引出点, 基点}
        Dim ブラシ_左上 = New Point(ひだり, うえ)
        Dim ブラシ_右上 = New Point(みぎ, うえ)
        Dim ブラシ_左下 = New Point(ひだり, した)
        Dim ブラシ_右下 = New Point(みぎ, した)
        ' The outline follows the tail and then the rectangle corners, leaving out the corner that
        ' the tail replaces. For position 1 the order is base, tip, far base, top-right,
        ' bottom-right, bottom-left, top-left, back to base.
        Select Case ばか
            Case 0 : ぽい = {基点, 基点文字下, 引出点, ブラシ_右上, ブラシ_右下, ブラシ_左下, ブラシ_左上}
            Case 1 : ぽい = {基点, 基点文字下, 引出点, ブラシ_右上, ブラシ_右下, ブラシ_左下, ブラシ_左上, 基点}
            Case 2 : ぽい = {基点, 基点文字下, 引出点, ブラシ_右下, ブラシ_左下, ブラシ_左上, 基点}
            Case 3 : ぽい = {基点, 基点文字下, 引出点, ブラシ_右下, ブラシ_左下, ブラシ_左上, ブラシ_右上}
            Case 4 : ぽい = {基点, 基点文字下, 引出点, ブラシ_右下, ブラシ_左下, ブラシ_左上, ブラシ_右上, 基点}
            Case 5 : ぽい = {基点, 基点文字下, 引出点, ブラシ_左下, ブラシ_左上, ブラシ_右上, 基点}
            Case 6 : ぽい = {基点, 基点文字下, 引出点, ブラシ_左下, ブラシ_左上, ブラシ_右上, ブラシ_右下}
            Case 7 : ぽい = {基点, 基点文字下, 引出点, ブラシ_左下, ブラシ_左上, ブラシ_右上, ブラシ_右下, 基点}
            Case 8 : ぽい = {基点, 基点文字下, 引出点, ブラシ_左上, ブラシ_右上, ブラシ_右下, 基点}
            Case 9 : ぽい = {基点, 基点文字下, 引出点, ブラシ_左上, ブラシ_右上, ブラシ_右下, ブラシ_左下}
            Case 10 : ぽい = {基点, 基点文字下, 引出点, ブラシ_左上, ブラシ_右上, ブラシ_右下, ブラシ_左下, 基点}
            Case 11 : ぽい = {基点, 基点文字下, 引出点, ブラシ_右上, ブラシ_右下, ブラシ_左下, 基点}
        End Select
        g.DrawPolygon(ペン, ぽい)
    End Sub

    ''' <summary>
    ''' Sorts the tail tip into left, inside or right (1/2/3) and above, inside or below (4/5/6),
    ''' then combines them as 横×10+縦. A number on a side facing the tip is kept; any other becomes a
    ''' default. For example, tip left and above with position 5 gives 0, while 10 stays 10.
    ''' </summary>
    Public Function ふきだしオプション位置取得(現在番号 As Integer) As Integer
        Dim 横 As Integer = 0 : Dim 縦 As Integer = 0
        Dim ひだり = マイレクト.Left
        Dim うえ = マイレクト.Top
        Dim みぎ = マイレクト.Right
        Dim した = マイレクト.Bottom
        Dim 中心ヨコ = ひだり + (マイレクト.Width / 2)
        Dim 中心タテ = うえ + (マイレクト.Height / 2)
        Dim yoちょ半 = 作図引出幅 / 2
        Dim ヨコ全幅 = マイレクト.Width
        Dim タテ全高 = マイレクト.Height

        ' A point exactly on an edge counts as inside because of the <= comparisons.
        Select Case True
            Case 基点文字下.X < ひだり : 横 = 1
            Case ひだり <= 基点文字下.X And 基点文字下.X <= みぎ : 横 = 2
            Case みぎ < 基点文字下.X : 横 = 3
        End Select
        Select Case True
            Case 基点文字下.Y < うえ : 縦 = 4
            Case うえ <= 基点文字下.Y And 基点文字下.Y <= した : 縦 = 5
            Case した < 基点文字下.Y : 縦 = 6
        End Select
        Select Case 横 * 10 + 縦
            Case 14 '左上
                Select Case 現在番号
                    Case 0, 1, 2, 9, 10, 11 : Return 現在番号
                    Case Else : Return 0
                End Select
            Case 15 '左中
                Select Case 現在番号
                    Case 9, 10, 11 : Return 現在番号
                    Case Else : Return 10
                End Select
            Case 16 '左下
                Select Case 現在番号
                    Case 6, 7, 8, 9, 10, 11 : Return 現在番号
                    Case Else : Return 8
                End Select
            Case 24
                Select Case 現在番号
                    Case 0, 1, 2 : Return 現在番号
                    Case Else : Return 1
                End Select
            Case 25
                ' A tip inside the box keeps any position, including numbers outside 0–11.
                Return 現在番号
            Case 26
                Select Case 現在番号
                    Case 6, 7, 8 : Return 現在番号
                    Case Else : Return 7
                End Select
            Case 34
                Select Case 現在番号
                    Case 0, 1, 2, 3, 4, 5 : Return 現在番号
                    Case Else : Return 3
                End Select
            Case 35
                Select Case 現在番号
                    Case 3, 4, 5 : Return 現在番号
                    Case Else : Return 4
                End Select
            Case 36
                Select Case 現在番号
                    Case 3, 4, 5, 6, 7, 8 : Return 現在番号
                    Case Else : Return 6
                End Select
        End Select
        Return 現在番号
    End Function

    ''' <summary>
    ''' Steps to the next position that faces the tip, cycling through that region's list.
    ''' Right-middle cycles 3→4→5→3, left-above cycles 9→10→11→0→1→2→9, and a number not in the list
    ''' jumps to the first.
    ''' </summary>
    Public Function ふきだしオプションスイッチ(現在番号 As Integer) As Integer
        Dim 横 As Integer = 0 : Dim 縦 As Integer = 0
        Dim ひだり = マイレクト.Left
        Dim うえ = マイレクト.Top
        Dim みぎ = マイレクト.Right
        Dim した = マイレクト.Bottom

        Select Case True
            Case 基点文字下.X < ひだり : 横 = 1
            Case ひだり <= 基点文字下.X And 基点文字下.X <= みぎ : 横 = 2
            Case みぎ < 基点文字下.X : 横 = 3
        End Select
        Select Case True
            Case 基点文字下.Y < うえ : 縦 = 4
            Case うえ <= 基点文字下.Y And 基点文字下.Y <= した : 縦 = 5
            Case した < 基点文字下.Y : 縦 = 6
        End Select
        Select Case 横 * 10 + 縦
            Case 14 '左上
                Select Case 現在番号
                    Case 9 : Return 10
                    Case 10 : Return 11
                    Case 11 : Return 0
                    Case 0 : Return 1
                    Case 1 : Return 2
                    Case 2 : Return 9
                    Case Else : Return 9
                End Select
            Case 15 '左中
                Select Case 現在番号
                    Case 9 : Return 10
                    Case 10 : Return 11
                    Case 11 : Return 9
                    Case Else : Return 9
                End Select
            Case 16 '左下
                Select Case 現在番号
                    Case 6 : Return 7
                    Case 7 : Return 8
                    Case 8 : Return 9
                    Case 9 : Return 10
                    Case 10 : Return 11
                    Case 11 : Return 6
                    Case Else : Return 6
                End Select
            Case 24 '上
                Select Case 現在番号
                    Case 0 : Return 1
                    Case 1 : Return 2
                    Case 2 : Return 0
                    Case Else : Return 0
                End Select
            Case 25
                Return 現在番号
            Case 26 '下
                Select Case 現在番号
                    Case 6 : Return 7
                    Case 7 : Return 8
                    Case 8 : Return 6
                    Case Else : Return 6
                End Select
            Case 34 '右上
                Select Case 現在番号
                    Case 0 : Return 1
                    Case 1 : Return 2
                    Case 2 : Return 3
                    Case 3 : Return 4
                    Case 4 : Return 5
                    Case 5 : Return 0
                    Case Else : Return 0
                End Select
            Case 35 '右中
                Select Case 現在番号
                    Case 3 : Return 4
                    Case 4 : Return 5
                    Case 5 : Return 3
                    Case Else : Return 3
                End Select
            Case 36 '右下
                Select Case 現在番号
                    Case 3 : Return 4
                    Case 4 : Return 5
                    Case 5 : Return 6
                    Case 6 : Return 7
                    Case 7 : Return 8
                    Case 8 : Return 3
                    Case Else : Return 3
                End Select
        End Select
        Return 現在番号
    End Function

    ''' <summary> くも びっくり フィールドに値を仮セットしておくことが必要</summary>
    Public Sub 工程_線描画_図95びっくり(オプション番号 As Integer, ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)

        ' The number of bumps per side comes from 宣言.丸め_偶数丸め of the length over 作図指定ピッチ. Each bump
        ' is length / count wide: 100 with a count of 4 gives 25. A count below 1 is raised to 1.
        Dim ひだり = マイレクト.Left
        Dim うえ = マイレクト.Top
        Dim みぎ = マイレクト.Right
        Dim した = マイレクト.Bottom
        Dim ヨコ長 = マイレクト.Width
        Dim タテ長 = マイレクト.Height

        ' 頭割合 is not read in this method; bump positions use the full bump width as the step.
        Dim 頭割合 As Single = 0.9 '別座標作図クラスのワニみたいなのも連動してずれる、1だとぴったし隙間なしで書いてくれる

        Dim ヨコ偶数 As Integer = 宣言.丸め_偶数丸め(ヨコ長 / 作図指定ピッチ, 0)
        Dim タテ偶数 As Integer = 宣言.丸め_偶数丸め(タテ長 / 作図指定ピッチ, 0)
        If ヨコ偶数 < 1 Then ヨコ偶数 = 1
        If タテ偶数 < 1 Then タテ偶数 = 1
        Dim ヨコ数 = ヨコ偶数 - 1
        Dim タテ数 = タテ偶数 - 1
        ' Top and bottom each get count+1 pieces, starting half a bump before the left edge, so
        ' bump joins fall on the division points. A width of 100 with a count of 4 puts pieces at
        ' −12.5, 12.5, 37.5, 62.5 and 87.5, and the first and last draw only a quarter arc.
        Dim 実ヨコ数 As Single = ヨコ数 + 1
        Dim 実タテ数 As Single = タテ数 + 1
        Dim yoチェ = ヨコ長 / 実ヨコ数
        Dim taチェ = タテ長 / 実タテ数
        Dim 横単位 = yoチェ
        Dim 縦単位 = taチェ
        Dim ToY, FuY As Single
        Dim Pata As System.Drawing.Drawing2D.GraphicsPath
        Dim Kopya As Region

        If IsNothing(ブラシ) = False Then
            g.FillRectangle(ブラシ, マイレクト)
            'うえ方向
            ToY = ひだり - yoチェ / 2
            FuY = うえ
            For i = 0 To ヨコ偶数
                Dim uwan As Rectangle
                ' The ellipse sits wholly above the top edge, and its lower half is drawn.
                ' Neighbouring arcs meet in points 作図指定山高 above the edge, which gives the burst's
                ' spikes.
                uwan = New Rectangle(ToY, FuY - 作図指定山高 * 2, yoチェ, 作図指定山高 * 2)
                Pata = New Drawing2D.GraphicsPath
                Select Case i
                    Case 0
                        Dim an = New RectangleF(ToY + yoチェ / 2, FuY - 作図指定山高, yoチェ / 2, 作図指定山高)
                        ' The path's default alternate fill mode makes the half-disc cancel its
                        ' overlap with the strip rectangle. Only the pointed pieces between
                        ' neighbouring arcs are painted.
                        Pata.AddRectangle(an)
                        Pata.AddPie(uwan, 0, 90)
                    Case ヨコ偶数
                        Dim an = New RectangleF(ToY, FuY - 作図指定山高, yoチェ / 2, 作図指定山高)
                        Pata.AddRectangle(an)
                        Pata.AddPie(uwan, 90, 90)
                    Case Else
                        Dim an = New RectangleF(ToY, FuY - 作図指定山高, yoチェ, 作図指定山高)
                        Pata.AddRectangle(an)
                        Pata.AddPie(uwan, 0, 180)
                End Select
                Kopya = New Region(Pata)
                g.FillRegion(ブラシ, Kopya)
                Kopya.Dispose()
                Pata.Dispose()
                ' Each path and region is disposed inside the loop, so nothing accumulates across
                ' iterations.
                ToY += 横単位
            Next
            'した方向
            ToY = ひだり - yoチェ / 2
            FuY = した
            For i = 0 To ヨコ偶数
                Dim shita As Rectangle
                shita = New Rectangle(ToY, FuY, yoチェ, 作図指定山高 * 2)
                Pata = New Drawing2D.GraphicsPath
                Select Case i
                    Case 0
                        Dim an = New RectangleF(ToY + yoチェ / 2, FuY, yoチェ / 2, 作図指定山高)
                        Pata.AddRectangle(an)
                        Pata.AddPie(shita, 270, 90)
                    Case ヨコ偶数
                        Dim an = New RectangleF(ToY, FuY, yoチェ / 2, 作図指定山高)
                        Pata.AddRectangle(an)
                        Pata.AddPie(shita, 180, 90)
                    Case Else
                        Dim an = New RectangleF(ToY, FuY, yoチェ, 作図指定山高)
                        Pata.AddRectangle(an)
                        Pata.AddPie(shita, 180, 180)
                End Select
                Kopya = New Region(Pata)
                g.FillRegion(ブラシ, Kopya)
                Kopya.Dispose()
                Pata.Dispose()
                ToY += 横単位
            Next
            'ひだり方向
            ToY = ひだり
            FuY = うえ - taチェ / 2
            ' The left and right sides repeat the same pattern vertically, with arcs on the half
            ' of each ellipse that faces the box.
            For i = 0 To タテ偶数
                Dim Hidar As Rectangle
                Hidar = New Rectangle(ToY - 作図指定山高 * 2, FuY, 作図指定山高 * 2, taチェ)
                Pata = New Drawing2D.GraphicsPath
                Select Case i
                    Case 0
                        Dim an = New RectangleF(ToY - 作図指定山高, FuY + taチェ / 2, 作図指定山高, taチェ / 2)
                        Pata.AddRectangle(an)
                        Pata.AddPie(Hidar, 0, 90)
                    Case タテ偶数
                        Dim an = New RectangleF(ToY - 作図指定山高, FuY, 作図指定山高, taチェ / 2)
                        Pata.AddRectangle(an)
                        Pata.AddPie(Hidar, 270, 90)
                    Case Else
                        Dim an = New RectangleF(ToY - 作図指定山高, FuY, 作図指定山高, taチェ)
                        Pata.AddRectangle(an)
                        Pata.AddPie(Hidar, 270, 180)
                End Select
                Kopya = New Region(Pata)
                g.FillRegion(ブラシ, Kopya)
                Kopya.Dispose()
                Pata.Dispose()
                FuY += 縦単位
            Next
            'みぎ方向
            ToY = みぎ
            FuY = うえ - taチェ / 2
            For i = 0 To タテ偶数
                Dim Migi As Rectangle
                Migi = New Rectangle(ToY, FuY, 作図指定山高 * 2, taチェ)
                Pata = New Drawing2D.GraphicsPath
                Select Case i
                    Case 0
                        Dim an = New RectangleF(ToY, FuY + taチェ / 2, 作図指定山高, taチェ / 2)
                        Pata.AddRectangle(an)
                        Pata.AddPie(Migi, 90, 90)
                    Case タテ偶数
                        Dim an = New RectangleF(ToY, FuY, 作図指定山高, taチェ / 2)
                        Pata.AddRectangle(an)
                        Pata.AddPie(Migi, 180, 90)
                    Case Else
                        Dim an = New RectangleF(ToY, FuY, 作図指定山高, taチェ)
                        Pata.AddRectangle(an)
                        Pata.AddPie(Migi, 90, 180)
                End Select
                Kopya = New Region(Pata)
                g.FillRegion(ブラシ, Kopya)
                Kopya.Dispose()
                Pata.Dispose()
                FuY += 縦単位
            Next
        End If
        ' The outline loops draw only the arcs, with the same quarter arcs at both ends as the
        ' fill.
        ToY = ひだり - yoチェ / 2
        FuY = うえ
        For i = 0 To ヨコ偶数
            Dim uwan As Rectangle
            uwan = New Rectangle(ToY, FuY - 作図指定山高 * 2, yoチェ, 作図指定山高 * 2)
            If i = 0 Then
                g.DrawArc(ペン, uwan, 0, 90)
            ElseIf i = ヨコ偶数 Then
                g.DrawArc(ペン, uwan, 90, 90)
            Else
                g.DrawArc(ペン, uwan, 0, 180)
            End If
            ToY += 横単位
        Next
        ToY = ひだり - yoチェ / 2
        FuY = した
        For i = 0 To ヨコ偶数
            Dim shita As Rectangle
            shita = New Rectangle(ToY, FuY, yoチェ, 作図指定山高 * 2)
            If i = 0 Then
                g.DrawArc(ペン, shita, 270, 90)
            ElseIf i = ヨコ偶数 Then
                g.DrawArc(ペン, shita, 180, 90)
            Else
                g.DrawArc(ペン, shita, 180, 180)
            End If
            ToY += 横単位
        Next
        ToY = ひだり
        FuY = うえ - taチェ / 2
        For i = 0 To タテ偶数
            Dim Hidar As Rectangle
            Hidar = New Rectangle(ToY - 作図指定山高 * 2, FuY, 作図指定山高 * 2, taチェ)
            If i = 0 Then
                g.DrawArc(ペン, Hidar, 0, 90)
            ElseIf i = タテ偶数 Then
                g.DrawArc(ペン, Hidar, 270, 90)
            Else
                g.DrawArc(ペン, Hidar, 270, 180)
            End If
            FuY += 縦単位
        Next
        ToY = みぎ
        FuY = うえ - taチェ / 2
        For i = 0 To タテ偶数
            Dim Migi As Rectangle
            Migi = New Rectangle(ToY, FuY, 作図指定山高 * 2, taチェ)
            If i = 0 Then
                g.DrawArc(ペン, Migi, 90, 90)
            ElseIf i = タテ偶数 Then
                g.DrawArc(ペン, Migi, 180, 90)
            Else
                g.DrawArc(ペン, Migi, 90, 180)
            End If
            FuY += 縦単位
        Next
    End Sub

    ''' <summary> くも びっくり フィールドに値を仮セットしておくことが必要</summary>
    Public Sub 工程_線描画_図92くも(オプション番号 As Integer, ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim ひだり = マイレクト.Left
        Dim うえ = マイレクト.Top
        Dim みぎ = マイレクト.Right
        Dim した = マイレクト.Bottom
        Dim ヨコ長 = マイレクト.Width
        Dim タテ長 = マイレクト.Height
        Dim 上すたーと As Single = 206 '図面の上からのすたーと度
        Dim 下すたーと As Single = 154
        Dim 左すたーと As Single = 244
        Dim 右すたーと As Single = 296
        Dim 頭割合 As Single = 0.9 '別座標作図クラスのワニみたいなのも連動してずれる、1だとぴったし隙間なしで書いてくれる

        ' There is no raise to 1 here: a count of 0 makes the loops run no times, so that side
        ' gets no bumps.
        Dim ヨコ偶数 As Integer = 宣言.丸め_偶数丸め(ヨコ長 / 作図指定ピッチ, 0)
        Dim タテ偶数 As Integer = 宣言.丸め_偶数丸め(タテ長 / 作図指定ピッチ, 0)
        Dim ヨコ数 = ヨコ偶数 - 1
        Dim タテ数 = タテ偶数 - 1
        ' Each bump overlaps the next by 10%, and n bumps still fill the side exactly. For a width
        ' of 100 and n 4, the divisor is 3.7, the bump is about 27.03 wide and the step about
        ' 24.32, so the last bump ends at 100.
        Dim 実ヨコ数 = ヨコ数 * 頭割合 + 1
        Dim 実タテ数 = タテ数 * 頭割合 + 1
        Dim yoチェ = ヨコ長 / 実ヨコ数
        Dim taチェ = タテ長 / 実タテ数
        Dim 横単位 = yoチェ * 頭割合
        Dim 縦単位 = taチェ * 頭割合
        Dim yoso As Rectangle
        Dim ToY, FuY As Single
        ' The fill paints the box and then every bump as a full half-ellipse pie on the outer
        ' side.
        If IsNothing(ブラシ) = False Then
            g.FillRectangle(ブラシ, マイレクト)
            ToY = ひだり
            FuY = うえ
            For i = 0 To ヨコ偶数 - 1
                yoso = New Rectangle(ToY, FuY - 作図指定山高, yoチェ, 作図指定山高 * 2)
                g.FillPie(ブラシ, yoso, 180, 180)
                ToY += 横単位
            Next
            ToY = ひだり
            FuY = した
            For i = 0 To ヨコ偶数 - 1
                yoso = New Rectangle(ToY, FuY - 作図指定山高, yoチェ, 作図指定山高 * 2)
                g.FillPie(ブラシ, yoso, 0, 180)
                ToY += 横単位
            Next
            ToY = ひだり
            FuY = うえ
            For i = 0 To タテ偶数 - 1
                yoso = New Rectangle(ToY - 作図指定山高, FuY, 作図指定山高 * 2, taチェ)
                g.FillPie(ブラシ, yoso, 90, 180)
                FuY += 縦単位
            Next
            ToY = みぎ
            FuY = うえ
            For i = 0 To タテ偶数 - 1
                yoso = New Rectangle(ToY - 作図指定山高, FuY, 作図指定山高 * 2, taチェ)
                g.FillPie(ブラシ, yoso, 270, 180)
                FuY += 縦単位
            Next
        End If
        ToY = ひだり
        FuY = うえ

        For i = 0 To ヨコ偶数 - 1

            yoso = New Rectangle(ToY, FuY - 作図指定山高, yoチェ, 作図指定山高 * 2)
            If i = 0 Then
                g.DrawArc(ペン, yoso, 180, 180)
            Else
                ' After the first bump, each top arc starts 26° later and sweeps 154°, so it ends
                ' at 360 and skips the part hidden under the previous bump.
                g.DrawArc(ペン, yoso, 上すたーと, 154)
            End If
            ToY += 横単位
        Next
        ToY = ひだり
        FuY = した

        For i = 0 To ヨコ偶数 - 1

            yoso = New Rectangle(ToY, FuY - 作図指定山高, yoチェ, 作図指定山高 * 2)
            If i = 0 Then
                g.DrawArc(ペン, yoso, 0, 180)
            Else
                ' Bottom and left arcs start at the usual angle but stop 26° early.
                g.DrawArc(ペン, yoso, 0, 154)
            End If
            ToY += 横単位
        Next
        ToY = ひだり
        FuY = うえ

        For i = 0 To タテ偶数 - 1

            yoso = New Rectangle(ToY - 作図指定山高, FuY, 作図指定山高 * 2, taチェ)
            If i = 0 Then
                g.DrawArc(ペン, yoso, 90, 180)
            Else
                g.DrawArc(ペン, yoso, 90, 154)
            End If

            FuY += 縦単位
        Next
        ToY = みぎ
        FuY = うえ

        For i = 0 To タテ偶数 - 1

            yoso = New Rectangle(ToY - 作図指定山高, FuY, 作図指定山高 * 2, taチェ)
            If i = 0 Then
                g.DrawArc(ペン, yoso, 270, 180)
            Else
                g.DrawArc(ペン, yoso, 右すたーと, 154)
            End If
            FuY += 縦単位
        Next
    End Sub

    ''' <summary>
    ''' Places the upper text next to the marker. Position 1 puts it above, 2 right, 3 below and 4
    ''' left, with a gap of 作図文字余白P. For 起点 (100,100), a marker height of 10 and a gap of 3,
    ''' position 1 gives (100,92). Other positions leave the anchor unchanged.
    ''' </summary>
    Public Sub マイル文字位置ノンシリセット(ByRef 引布袋 As 布袋クラス)
        Select Case 引布袋.オプション位置
            Case 1 : 基点文字上 = New PointF(起点.X, 起点.Y - 作図マ高 / 2 - 作図文字余白P)
            Case 2 : 基点文字上 = New PointF(起点.X + 作図マ幅 / 2 + 作図文字余白P, 起点.Y)
            Case 3 : 基点文字上 = New PointF(起点.X, 起点.Y + 作図マ高 / 2 + 作図文字余白P)
            Case 4 : 基点文字上 = New PointF(起点.X - 作図マ幅 / 2 - 作図文字余白P, 起点.Y)
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Symbol kind: text drawn centred in the rectangle from 採用でかレクト. If the lower text is one of
    ''' four shape characters, the shape is drawn full size and the upper text is laid on it at 60%
    ''' size. Otherwise the upper text is drawn alone, at 90% size for circled numbers.
    ''' </summary>
    Public Sub 工程_線描画_図15記号(ByRef 引布袋 As 布袋クラス, ByRef g As Graphics, ペン As Pen, ブラシ As Brush, 引親父 As 親父クラス, 文字ズーム As Single, 印刷です As Boolean)

        Dim 文字ブラシ = 引布袋.図形情報くん.文字情報上.採用ブラシ
        Dim 本フォント = 引布袋.図形情報くん.文字情報上.採用フォント(引親父, 文字ズーム)
        Dim sio_フォント = New Font(本フォント.FontFamily, CSng(本フォント.Size * 0.6))
        Dim 本フォントSIZE = 本フォント.Size
        Dim 本フォント_再小 = New Font(本フォント.FontFamily, 本フォントSIZE)
        Dim せんたー = オーナー描画.SF中中
        Dim sai = 引布袋.図形情報くん.文字情報上.採用でかレクト(起点)
        Dim 文_上 = 引布袋.文字列上プロパ
        Dim 文_下 = 引布袋.文字列下プロパ
        Try
            Select Case 文_下
                Case "■", "□", "●", "○"
                    g.DrawString(文_下, 本フォント_再小, 文字ブラシ, sai, せんたー)
                    Dim ぶ As Brush
                    ' The filled shapes get white text so it stays readable on them; outlined
                    ' shapes use the text brush.
                    Select Case 引布袋.文字列下プロパ
                        Case "■", "●" : ぶ = オーナー描画.マイブラシ_白
                        Case Else : ぶ = 文字ブラシ
                    End Select
                    g.DrawString(文_上, sio_フォント, ぶ, sai, せんたー)
                Case Else
                    Select Case 文_上
                        Case "①", "②", "③", "④", "⑤", "⑥", "⑦", "⑧", "⑨", "⑩", "⑪", "⑫", "⑬", "⑭", "⑮", "⑯", "⑰", "⑱", "⑲", "⑳"
                            '丸数字のことで 特殊ケース 描画部で下に黒四角が重なって白に見えるので
                            Dim 丸数字_フォント = New Font(本フォント.FontFamily, CSng(本フォント.Size * 0.9))
                            g.DrawString(文_上, 丸数字_フォント, 文字ブラシ, sai, せんたー)
                            丸数字_フォント.Dispose()
                            ' Exit Sub still runs the Finally block, so both fonts made here are
                            ' disposed on every path.
                            Exit Sub
                        Case Else
                            g.DrawString(文_上, 本フォント_再小, 文字ブラシ, sai, せんたー)
                            Exit Sub
                    End Select
            End Select
        Finally
            sio_フォント.Dispose()
            本フォント_再小.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Marker shapes are chosen by the item's option text. The triangle points down, from the two
    ''' top corners to the bottom centre. White and black variants share the same code, and their
    ''' colour comes from the brush passed in. Unknown text draws nothing.
    ''' </summary>
    Public Sub 工程_線描画_図14マイル(ByRef 引布袋 As 布袋クラス, ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points() As PointF = Nothing
        Dim 形状 As String = 引布袋.オプション文字
        Dim 位置 As Integer = 引布袋.オプション位置
        Dim relt = New PointF(起点.X - 作図マ幅 / 2, 起点.Y - 作図マ高 / 2)
        Dim reRT = New PointF(起点.X + 作図マ幅 / 2, 起点.Y - 作図マ高 / 2)
        Dim reCT = New PointF(起点.X, 起点.Y - 作図マ高 / 2)
        Dim 左中 = New PointF(起点.X - 作図マ幅 / 2, 起点.Y)
        Dim 右中 = New PointF(起点.X + 作図マ幅 / 2, 起点.Y)
        Dim reCC = New PointF(起点.X, 起点.Y)
        Dim reLB = New PointF(起点.X - 作図マ幅 / 2, 起点.Y + 作図マ高 / 2)
        Dim ReRB = New PointF(起点.X + 作図マ幅 / 2, 起点.Y + 作図マ高 / 2)
        Dim reCB = New PointF(起点.X, 起点.Y + 作図マ高 / 2)
        Select Case 形状
            Case "白三角", "黒三角"
                points = {relt, reRT, reCB, relt}
            Case "白菱形", "黒菱形"
                points = {reCT, 右中, reCB, 左中, reCT}
            Case "白四角", "黒四角"
                points = {relt, reRT, ReRB, reLB, relt}
            Case "白円", "黒円"
            Case Else
                Exit Sub
        End Select
        Select Case 形状
            Case "黒三角", "黒菱形", "黒四角", "白菱形", "白四角", "白三角"
                If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
                g.DrawLines(ペン, points)
            Case "白円", "黒円"
                If IsNothing(ブラシ) = False Then g.FillEllipse(ブラシ, マイレクト)
                g.DrawEllipse(ペン, マイレクト)
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' The black shadow is painted first so the box covers all of it except the strip shifted right
    ''' and down.
    ''' </summary>
    Public Sub 工程_線描画_図97影付き凡例枠(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        g.FillRectangle(オーナー描画.マイブラシ_黒, 影レクト)
        If IsNothing(ブラシ) = False Then g.FillRectangle(ブラシ, マイレクト)
        Dim 四角points(0) As RectangleF : 四角points(0) = マイレクト
        If IsNothing(ペン) = False Then g.DrawRectangles(ペン, 四角points)
    End Sub

    Public Sub 工程_線描画_図1四角(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        If IsNothing(ブラシ) = False Then g.FillRectangle(ブラシ, マイレクト)
        Dim 四角points(0) As RectangleF : 四角points(0) = マイレクト
        If IsNothing(ペン) = False Then g.DrawRectangles(ペン, 四角points)
    End Sub

    ''' <summary>
    ''' The fill uses the float rectangle but the outline uses the integer one, so the two can
    ''' differ by a fraction of a pixel.
    ''' </summary>
    Public Sub 工程_線描画_図2円(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        If IsNothing(ブラシ) = False Then g.FillEllipse(ブラシ, マイレクト)
        Dim re = 座標.レクト取得F2P(マイレクト)
        If IsNothing(ペン) = False Then g.DrawEllipse(ペン, re)
    End Sub

    Public Sub 工程_線描画_バ2角(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points() As PointF = {
            New PointF(左の左X, 上Y), New PointF(右の右X, 上Y),
            New PointF(右の右X, 下Y), New PointF(左の左X, 下Y),
            New PointF(左の左X, 上Y)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
        g.DrawLines(ペン, points)
    End Sub

    ''' <summary>
    ''' The top right corner stops at 右の左X while the bottom runs to 右の右X, which gives a slanted
    ''' right end.
    ''' </summary>
    Public Sub 工程_線描画_バ3面(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points() As PointF = {
            New PointF(左の左X, 上Y), New PointF(右の左X, 上Y),
            New PointF(右の右X, 下Y), New PointF(左の左X, 下Y),
            New PointF(左の左X, 上Y)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
        g.DrawLines(ペン, points)
    End Sub

    ''' <summary>
    ''' Six-sided outline that cuts the upper-right and lower-left corners.
    ''' </summary>
    Public Sub 工程_線描画_バ4片面(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points() As PointF = {New PointF(左の左X, 上Y), New PointF(右の左X, 上Y),
            New PointF(右の右X, 右上の下Y),
            New PointF(右の右X, 下Y),
            New PointF(左の右X, 下Y),
            New PointF(左の左X, 左下の上Y),
            New PointF(左の左X, 上Y)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
        g.DrawLines(ペン, points)
    End Sub

    ''' <summary>
    ''' The left end is square and the right end points at 右上の下Y.
    ''' </summary>
    Public Sub 工程_線描画_バ5角矢(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        Dim points() As PointF = {New PointF(左の左X, 上Y), New PointF(右の左X, 上Y),
            New PointF(右の右X, 右上の下Y),
            New PointF(右の左X, 下Y),
            New PointF(左の左X, 下Y),
            New PointF(左の左X, 上Y)}
        If IsNothing(ブラシ) = False Then g.FillPolygon(ブラシ, points)
        g.DrawLines(ペン, points)
    End Sub

    Public Sub 工程_線描画_バ6ブロ(ByRef g As Graphics, ペン As Pen, Optional ブラシ As Brush = Nothing)
        工程_線描画_バ2角(g, ペン, ブラシ)
    End Sub

#Region "工程用各線個別描画"

#Region "工程_各線個別"

    ''' <summary>
    ''' The sweep is the end angle minus the start angle, clockwise: a start of 200 and an end of
    ''' 270 sweep 70. A radius reduced to 0 draws nothing.
    ''' </summary>
    Public Sub 工程_線描画_各線_左曲げ線(ByRef g As Graphics, ペン As Pen)
        If 作図形状曲げ半径P <= 0 Then Exit Sub
        g.DrawArc(ペン, 左曲げ芯.X - 作図形状曲げ半径P, 左曲げ芯.Y - 作図形状曲げ半径P, 作図形状曲げ半径P * 2, 作図形状曲げ半径P * 2, 左曲げ開始度, 左曲げ終了度 - 左曲げ開始度)
    End Sub

    ''' <summary>
    ''' Starts at 270 (the top). The end is capped at 360 after adding 360, so with the setter's
    ''' start of 270 any end of 0 or more gives a sweep of 90, and an end of −30 gives 60.
    ''' </summary>
    Public Sub 工程_線描画_各線_右下曲げ線(ByRef g As Graphics, ペン As Pen)
        If 作図形状曲げ半径P <= 0 Then Exit Sub
        Dim ひだり As Single = 右曲げ芯.X - 作図形状曲げ半径P
        Dim うえ As Single = 右曲げ芯.Y - 作図形状曲げ半径P
        Dim yoコ As Single = 作図形状曲げ半径P * 2
        Dim taテ As Single = 作図形状曲げ半径P * 2
        Dim カイシ As Single = 270
        Dim きり = 右曲げ終了度 + 360
        If きり > 360 Then きり = 360
        Dim さん = きり - 右曲げ開始度
        g.DrawArc(ペン, ひだり, うえ, yoコ, taテ, 270, さん)
    End Sub

    ''' <summary>
    ''' A start above 90 is moved down by 360 and then raised to no less than 0. A start of 350
    ''' becomes 0 with a sweep of 90; a start of 60 stays and sweeps 30.
    ''' </summary>
    Public Sub 工程_線描画_各線_右曲げ線(ByRef g As Graphics, ペン As Pen)
        If 作図形状曲げ半径P <= 0 Then Exit Sub
        Dim ひだり As Single = 右曲げ芯.X - 作図形状曲げ半径P
        Dim うえ As Single = 右曲げ芯.Y - 作図形状曲げ半径P
        Dim yoコ As Single = 作図形状曲げ半径P * 2
        Dim taテ As Single = 作図形状曲げ半径P * 2
        Dim カイシ = 右曲げ開始度
        If カイシ > 90 Then カイシ -= 360
        If カイシ < 0 Then カイシ = 0
        Dim オワリ = 右曲げ終了度 - カイシ
        g.DrawArc(ペン, ひだり, うえ, yoコ, taテ, カイシ, オワリ)
    End Sub

    Public Sub 工程_線描画_各線_左たて線(ByRef g As Graphics, ペン As Pen)
        g.DrawLine(ペン, 左たて起点, 左たて終点)
    End Sub

    Public Sub 工程_線描画_各線_右たて線(ByRef g As Graphics, ペン As Pen)
        g.DrawLine(ペン, 右たて終わり点, 右たて始まり点)
    End Sub

    Public Sub 工程_線描画_各線_よこ線(ByRef g As Graphics, ペン As Pen)
        g.DrawLine(ペン, よこ起点, よこ終点)
    End Sub

#End Region

    ''' <summary>
    ''' Each holiday segment is first covered with a white pen 2 wider than the line, then redrawn
    ''' dashed in the line colour. The gaps therefore show white breaks, and the line width picks
    ''' the dash style.
    ''' </summary>
    Public Sub 工程_線描画_各線休日点線(ByRef g As Graphics, ペン As Pen, 印刷です As Boolean)
        If IsNothing(休日線分リスト) Then Exit Sub
        Dim bai = ペン.Width

        Dim まる型しろペン = New Pen(Color.White, bai + 2) '白枠型の白部の拡大用ペンが違うような気がしてきたので修正します
        Dim ふといペン = New Pen(ペン.Color, bai)
        If 印刷です Then
            ' For print a width of exactly 2 matches none of the first three tests and gets the
            ' 16-8 pattern. DashPattern values are multiples of the pen width, so 8-4 at width 0.5
            ' gives dashes 4 long with gaps 2 long.
            If bai > 2 Then
                ふといペン.DashStyle = Drawing2D.DashStyle.Dot
            ElseIf 2 > bai And bai >= 0.75 Then
                ふといペン.DashStyle = Drawing2D.DashStyle.Dash
            ElseIf 0.75 > bai And bai >= 0.4 Then
                ふといペン.DashPattern = New Single() {8, 4}  '←１目盛で１ドット大きい最後の数が開始点
            Else
                ふといペン.DashPattern = New Single() {16, 8}

            End If
        Else
            If bai <= 1 Then
                ふといペン.DashPattern = New Single() {2, 2}
            Else
                ふといペン.DashStyle = Drawing2D.DashStyle.Dot
            End If
        End If
        For Each 要素 As 線分点クラス In 休日線分リスト
            g.DrawLine(まる型しろペン, 要素.起点, 要素.終点)
            g.DrawLine(ふといペン, 要素.起点, 要素.終点)
        Next
        まる型しろペン.Dispose()
        ふといペン.Dispose()
    End Sub

    ''' <summary>
    ''' Draws an S-shaped curve through the two end points and two control points pushed out beyond
    ''' them and offset to opposite sides. Odd options offset the first control point to one side,
    ''' even options to the other, and −1 or 0 draws nothing. Options above 10 compute points but
    ''' draw nothing.
    ''' </summary>
    Public Sub 工程_線描画_波線描画(g As Graphics, ペン As Pen, オプション番号 As Integer)
        '新インターフェイスではオプション番号にて0が無い、1を始まりにする。これは旧型をひっくり返す惧れから、旧型は0から
        Dim ほしいワニkazu As Single
        Select Case オプション番号
            Case -1, 0
            Case Else
                Dim hohabaZEN = 距離取得_二点間(起点, 終点)
                Dim 比率 = プラ_波線基準幅P
                ' Offset is twice the base size, capped at a fifth of the length, then scaled by
                ' the option. For a length of 120 and a base of 4 it is 8, and options 3 and 4
                ' halve it to 4 while moving the control points 20 outward.
                Dim hohabaS = プラ_波線基準幅P * 2 : If hohabaS > hohabaZEN / 5 Then hohabaS = hohabaZEN / 5
                Select Case オプション番号
                    Case 1, 2 : ほしいワニkazu = hohabaZEN / 6 : hohabaS = hohabaS * 0.3
                    Case 3, 4 : hohabaS = hohabaS * 0.5 : ほしいワニkazu = hohabaZEN / 6
                    Case 5, 6 : hohabaS = hohabaS * 1 : ほしいワニkazu = hohabaZEN / 6
                    Case 7, 8 : hohabaS = hohabaS * 2 : ほしいワニkazu = hohabaZEN / 3
                    Case 9, 10 : hohabaS = hohabaS * 2 : ほしいワニkazu = hohabaZEN / 8

                End Select
                Dim kakudoSTO = 角度取得_座標から角度_基点指定_度_正(終点, 起点)
                Dim 始点伸ばし = 座標取得_基点と角度と距離から(起点, kakudoSTO + 180, ほしいワニkazu)
                Dim 終点伸ばし = 座標取得_基点と角度と距離から(終点, kakudoSTO, ほしいワニkazu)
                起点上 = 座標取得_基点と角度と距離から(始点伸ばし, kakudoSTO + 90, hohabaS)
                起点下 = 座標取得_基点と角度と距離から(始点伸ばし, kakudoSTO - 90, hohabaS)
                終点上 = 座標取得_基点と角度と距離から(終点伸ばし, kakudoSTO + 90, hohabaS)
                終点下 = 座標取得_基点と角度と距離から(終点伸ばし, kakudoSTO - 90, hohabaS)
        End Select
        Select Case オプション番号
            Case 1, 3, 5, 7, 9
                Dim satabx() As PointF = {起点, 起点上, 終点下, 終点}
                ' Tension 0.5 rounds the curve between the four points.
                g.DrawCurve(ペン, satabx, 0.5)
            Case 2, 4, 6, 8, 10
                Dim sitabx() As PointF = {起点, 起点下, 終点上, 終点}
                g.DrawCurve(ペン, sitabx, 0.5)
            Case Else
                'これらは仮描画用オプション番号として、該当ケース分ではないがSELECT CASEが作動しないようここに記載しておく
        End Select

    End Sub

    Public Sub 工程_線描画_直線描画(ByRef g As Graphics, ペン As Pen)
        g.DrawLine(ペン, 直線起点, 直線終点)
    End Sub

#Region "描画"

    ''' <summary>
    ''' Barbs run from the tip at ±45° to the line, each 作図形状端部矢印倍率 × 1.414 long. A size of 5 puts
    ''' each barb end 5 back along the line and 5 to the side.
    ''' </summary>
    Public Sub 座標セット_端部矢印直線()
        Dim パイ As Single = 作図形状端部矢印倍率 * 1.414
        Dim 中shiN = 取得_直線と円の交点(直線終点, 直線起点, パイ)
        Dim kakudo = 角度取得_座標から角度_基点指定_度_正(直線終点, 直線起点)
        端部矢印1 = 座標取得_基点と角度と距離から(直線終点, kakudo + 45, パイ)
        端部矢印2 = 直線終点
        端部矢印3 = 座標取得_基点と角度と距離から(直線終点, kakudo - 45, パイ)
    End Sub

    ''' <summary>
    ''' Horizontal head: the barbs sit 作図形状端部矢印倍率 back from the tip and the same distance above and
    ''' below it.
    ''' </summary>
    Public Sub 座標セット_端部矢印よこ()
        Dim 枝長 As Single = 作図形状端部矢印倍率
        Dim maxSTO = New PointF(よこ終点.X - 枝長, よこ終点.Y)
        端部矢印1 = New PointF(maxSTO.X, maxSTO.Y - 枝長)
        端部矢印2 = よこ終点
        端部矢印3 = New PointF(maxSTO.X, maxSTO.Y + 枝長)
    End Sub

    ''' <summary>
    ''' Head at the top end of the right vertical line. The unit direction along the line is scaled
    ''' by the barb size, 中shiN is that far back from the tip, and the barbs stand perpendicular at
    ''' the same distance. A straight line from (100,200) to (100,150) with size L gives barbs at
    ''' (100−L,150+L) and (100+L,150+L). A zero-length line divides by zero and gives NaN
    ''' coordinates.
    ''' </summary>
    Public Sub 座標セット_端部矢印上()
        Dim 枝長 As Single = 作図形状端部矢印倍率
        Dim maxSTO = 右たて終わり点
        Dim 起点 = 右たて始まり点
        Dim タテ高 = 起点.Y - maxSTO.Y
        Dim ヨコ高 = maxSTO.X - 起点.X
        Dim キリ As Single = Math.Pow(Math.Pow(タテ高, 2) + Math.Pow(ヨコ高, 2), 0.5)
        Dim tate = 枝長 * タテ高 / キリ
        Dim yoko = 枝長 * ヨコ高 / キリ
        Dim 中shiN = New PointF(maxSTO.X - yoko, maxSTO.Y + tate)
        端部矢印1 = New PointF(中shiN.X - tate, 中shiN.Y - yoko)
        端部矢印2 = maxSTO
        端部矢印3 = New PointF(中shiN.X + tate, 中shiN.Y + yoko)
    End Sub

    ''' <summary>
    ''' Mirror for a line going down: from (100,150) to (100,200) the barbs are (100+L,200−L) and
    ''' (100−L,200−L).
    ''' </summary>
    Public Sub 座標セット_端部矢印下()
        Dim 枝長 As Single = 作図形状端部矢印倍率
        Dim maxSTO = 右たて終わり点
        Dim 起点 = 右たて始まり点
        Dim タテ高 = maxSTO.Y - 起点.Y
        Dim ヨコ高 = maxSTO.X - 起点.X
        Dim キリ As Single = Math.Pow(Math.Pow(タテ高, 2) + Math.Pow(ヨコ高, 2), 0.5)
        Dim tate = 枝長 * タテ高 / キリ
        Dim yoko = 枝長 * ヨコ高 / キリ
        Dim 中shiN = New PointF(maxSTO.X - yoko, maxSTO.Y - tate)
        端部矢印1 = New PointF(中shiN.X + tate, 中shiN.Y - yoko)
        端部矢印2 = maxSTO
        端部矢印3 = New PointF(中shiN.X - tate, 中shiN.Y + yoko)
    End Sub

#End Region

    ''' <summary>
    ''' True when any hit rectangle contains the point. Right and bottom edges are outside, and the
    ''' segment list is not consulted.
    ''' </summary>
    Public Function 判定_入ってます(調査点 As Point) As Boolean
        For Each 要素 As Rectangle In 影響レクトリスト
            If 要素.Contains(調査点) Then Return True
        Next
        Return False
    End Function

    Public Function 判定_入ってます(x As Integer, y As Integer) As Boolean
        Dim ちょけラ = New Point(x, y)
        Return 判定_入ってます(ちょけラ)
    End Function

    ''' <summary>
    ''' Preview of the callout outline using the item's stored position, with no fill.
    ''' </summary>
    Public Sub 仮描画ふきだし(ByRef g As Graphics, ペン As Pen, 引布袋 As 布袋クラス)
        工程_線描画_図91ふきだし(引布袋.オプション位置, g, ペン)
    End Sub

#Region "描画印刷禁止"

    ''' <summary>
    ''' A 16×16 icon. For line and bar kinds it sits 2 px right of the start circle, centred on
    ''' 起点.Y, so 起点 (100,50) with radius 5 gives (107,42). Every other kind gets it centred on the
    ''' midpoint.
    ''' </summary>
    Public Sub 描画印刷禁止(ByRef g As Graphics, ByRef 引親父 As 親父クラス, 文字ズーム As Single, 引布袋 As 布袋クラス, 印刷です As Boolean)
        Dim 描画禁止レクト As Rectangle
        Select Case 布種類
            Case 宣言.布種.ネ2上水, 宣言.布種.ネ3上下, 宣言.布種.ネ4水上, 宣言.布種.ネ5水水, 宣言.布種.ネ6水下, 宣言.布種.ネ7下上, 宣言.布種.ネ8下水, 宣言.布種.ネ9下下, 宣言.布種.バ1矢, 宣言.布種.バ2角, 宣言.布種.バ3面, 宣言.布種.バ4片面, 宣言.布種.バ5角矢, 宣言.布種.バ6ブロ, 宣言.布種.図12自動縮小ヨコ, 宣言.布種.図13自動縮小タテ, 宣言.布種.図14マイル, 宣言.布種.図15記号, 宣言.布種.バ7矢無
                Dim 円半径 As Single
                円半径 = 作図形状端部円半径P
                描画禁止レクト = New Rectangle(起点.X + 円半径 + 2, 起点.Y - 8, 16, 16)
            Case Else
                描画禁止レクト = New Rectangle((起点.X + 終点.X) / 2 - 8, (起点.Y + 終点.Y) / 2 - 8, 16, 16)
        End Select
        Dim fu = My.Resources._2010印刷禁止
        g.DrawImage(fu, 描画禁止レクト)
    End Sub

#End Region

#End Region

#End Region

#Region "完全フィックス描画"

    ''' <summary>
    ''' Final drawing. Pens come from the print pen factory, scaled by 調整線図イチ × 用紙拡大率, or from
    ''' shared screen pens. An empty colour means black in print and monochrome pens on screen. The
    ''' fill brush is dropped when 背景あり is False.
    ''' </summary>
    Public Sub 描画工程線(ByRef g As Graphics, ByRef 引親父 As 親父クラス, 文字ズーム As Single, 引布袋 As 布袋クラス, 印刷です As Boolean)
        With 引布袋.図形情報くん
            Dim 上文字 As テキスト情報クラス = .文字情報上
            Dim 下文字 As テキスト情報クラス = .文字情報下
            Dim ネット線 As 宣言.種線アプリ選択 = .ネット線種
            Dim 端部線 As 宣言.種線アプリ選択 = 引親父.アプリ設定.標準端部円線種
            Dim 枠屋線 As 宣言.種線アプリ選択 = .枠線種
            Dim col = .採用枠線色
            Dim pen_primN As Pen, pen_primI As Pen, pen_primW As Pen, pen_prBb As Pen
            Dim 休日文字 = 引布袋.取得実働日数文字
            Dim burasu As Brush = .採用ハッチ(引親父).ノンシリブラシ
            If 共有メモリ.新背景です Then
                burasu = .指定ハッチ(引親父)
            Else
                burasu = .採用ハッチ(引親父).ノンシリブラシ
            End If

            If .背景あり = False Then burasu = Nothing
            Dim enB As Brush
            If 印刷です Then
                If col = Color.Empty Then col = Color.Black
                pen_primN = 引親父.色線文字くん.印刷線ペン(col, ネット線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                pen_primI = 引親父.色線文字くん.印刷線ペン(col, 端部線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                pen_primW = 引親父.色線文字くん.印刷線ペン(col, 枠屋線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                ' ぼ種 above 0 adds a halo pen. Each kind later draws the halo stroke first when ぼ種
                ' > 0 and the main stroke only when ぼ種 < 100, so values of 100 and up show the
                ' halo alone.
                If .ぼ種 > 0 Then
                    Dim pen_ありBB = オーナー描画.ペン取得ぼやり(.ぼ種)
                    pen_prBb = 引親父.色線文字くん.印刷ぼやりペン(pen_ありBB, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                Else : pen_prBb = オーナー描画.ペンぼや画00なし
                End If
            Else
                If .ぼ種 > 0 Then
                    pen_prBb = オーナー描画.ペン取得ぼやり(.ぼ種)
                Else
                    pen_prBb = オーナー描画.ペンぼや画00なし
                End If
                If col = Color.Empty Then
                    pen_primN = オーナー描画.取得画面ペンモノクロ(ネット線)
                    pen_primI = オーナー描画.取得画面ペンモノクロ(端部線)
                    pen_primW = オーナー描画.取得画面ペンモノクロ(枠屋線)
                Else
                    pen_primN = オーナー描画.取得画面ペンカラー(ネット線, col)
                    pen_primI = オーナー描画.取得画面ペンカラー(端部線, col)
                    pen_primW = オーナー描画.取得画面ペンカラー(枠屋線, col)
                End If
            End If
            ' Black end fill creates a new brush, disposed at the end of the method. Transparent
            ' leaves circles unfilled, and any other value uses the shared white brush.
            Select Case .端部塗潰
                Case 宣言.種作図円塗.黒
                    enB = New SolidBrush(col)
                Case 宣言.種作図円塗.透
                    enB = Nothing
                Case Else
                    enB = オーナー描画.マイブラシ_白
            End Select

            ' The ネ1, ネ3, ネ7 and ネ9 kinds draw nothing.
            Select Case 布種類
                Case 宣言.布種.ネ1上上
                Case 宣言.布種.ネ2上水
                    If .ぼ種 > 0 Then 工程_線描画_ネット2上水(g, pen_prBb, 印刷です)
                    If .ぼ種 < 100 Then 工程_線描画_ネット2上水(g, pen_primN, 印刷です)
                    Select Case 引布袋.ネット線種
                        ' Holiday dots are laid only over the solid line kinds 細線 to 極太. They come
                        ' after the line and before the end circles, so the circles cover the dots
                        ' at the ends.
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primN, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    ' The lower text is passed 休日文字, the working-day text from the item; the upper
                    ' text gets an empty extra string.
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)
                Case 宣言.布種.ネ3上下
                Case 宣言.布種.ネ4水上
                    If .ぼ種 > 0 Then 工程_線描画_ネット4水上(g, pen_prBb, 印刷です)
                    If .ぼ種 < 100 Then 工程_線描画_ネット4水上(g, pen_primN, 印刷です)
                    Select Case 引布袋.ネット線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primN, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)
                Case 宣言.布種.ネ5水水
                    If .ぼ種 > 0 Then 工程_線描画_ネット5水水(g, pen_prBb, 印刷です)
                    If .ぼ種 < 100 Then 工程_線描画_ネット5水水(g, pen_primN, 印刷です)
                    Select Case 引布袋.ネット線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primN, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)
                Case 宣言.布種.ネ6水下
                    If .ぼ種 > 0 Then 工程_線描画_ネット6水下(g, pen_prBb, 印刷です)
                    If .ぼ種 < 100 Then 工程_線描画_ネット6水下(g, pen_primN, 印刷です)
                    Select Case 引布袋.ネット線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primN, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)
                Case 宣言.布種.ネ7下上

                Case 宣言.布種.ネ8下水
                    If .ぼ種 > 0 Then 工程_線描画_ネット8下水(g, pen_prBb, 印刷です)
                    If .ぼ種 < 100 Then 工程_線描画_ネット8下水(g, pen_primN, 印刷です)
                    Select Case 引布袋.ネット線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primN, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                Case 宣言.布種.ネ9下下

                ' Bar kinds use the frame pen, the fill brush and the frame line kind for the
                ' holiday gaps, then draw the circles and text in the same order as the bent
                ' lines.
                Case 宣言.布種.バ1矢
                    If .ぼ種 > 0 Then 工程_線描画_バ1矢(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ1矢(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                Case 宣言.布種.バ2角
                    If .ぼ種 > 0 Then 工程_線描画_バ2角(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ2角(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                Case 宣言.布種.バ3面
                    If .ぼ種 > 0 Then 工程_線描画_バ3面(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ3面(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                Case 宣言.布種.バ4片面
                    If .ぼ種 > 0 Then 工程_線描画_バ4片面(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ4片面(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                Case 宣言.布種.バ5角矢
                    If .ぼ種 > 0 Then 工程_線描画_バ5角矢(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ5角矢(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                Case 宣言.布種.バ6ブロ
                    If .ぼ種 > 0 Then 工程_線描画_バ6ブロ(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ6ブロ(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    工程両端円描画(g, pen_primI, enB, 引布袋)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                ' The arrowless bar draws no end circles.
                Case 宣言.布種.バ7矢無
                    If .ぼ種 > 0 Then 工程_線描画_バ1矢(g, pen_prBb, burasu)
                    If .ぼ種 < 100 Then 工程_線描画_バ1矢(g, pen_primW, burasu)
                    Select Case 引布袋.枠線種
                        Case 宣言.種線アプリ選択.C細線, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.E太線, 宣言.種線アプリ選択.F極太 : 工程_線描画_各線休日点線(g, pen_primW, 印刷です)
                        Case 宣言.種線アプリ選択.B極細, 宣言.種線アプリ選択.H細い点線, 宣言.種線アプリ選択.I太い点線
                    End Select
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)
                    文字はなれ旗揚げ(g, 引親父, 文字ズーム, 印刷です, 引布袋)

                ' Position −1 or 0 draws the straight dotted connector with its head. Any other
                ' position draws the wave.
                Case 宣言.布種.接0点線
                    If .ぼ種 > 0 Then
                        Select Case 引布袋.オプション位置
                            Case -1, 0 : 工程_線描画_接0点線(g, pen_prBb)
                            Case Else : 工程_線描画_波線描画(g, pen_prBb, 引布袋.オプション位置)
                        End Select
                    End If
                    If .ぼ種 < 100 Then
                        Select Case 引布袋.オプション位置
                            Case -1, 0 : 工程_線描画_接0点線(g, pen_primN)
                            Case Else : 工程_線描画_波線描画(g, pen_primN, 引布袋.オプション位置)
                        End Select
                    End If
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                    .文字情報下.文字描画_基点指定はみ出し(g, 基点文字下, 引親父, 文字ズーム, 印刷です, False, 休日文字)

                ' The two auto-shrink boxes drop the frame pen when 枠線あり is False and anchor their
                ' text at 起点, not at the text anchor fields.
                Case 宣言.布種.図12自動縮小ヨコ
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図12自動縮小ヨコ(g, pen_primW, burasu)
                    .文字情報上.文字描画_基点指定はみ出し(g, 起点, 引親父, 文字ズーム, 印刷です, False, "")
                Case 宣言.布種.図13自動縮小タテ
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図13自動縮小タテ(g, pen_primW, burasu)
                    .文字情報上.文字描画_基点指定はみ出し(g, 起点, 引親父, 文字ズーム, 印刷です, False, "")
                Case 宣言.布種.図14マイル
                    工程_線描画_図14マイル(引布袋, g, pen_primW, burasu)
                    .文字情報上.文字描画_基点指定はみ出し(g, 基点文字上, 引親父, 文字ズーム, 印刷です, False, "")
                Case 宣言.布種.図15記号
                    工程_線描画_図15記号(引布袋, g, pen_primW, burasu, 引親父, 文字ズーム, 印刷です)
                Case 宣言.布種.図3直線
                    工程_線描画_直線描画(g, pen_primN)
                ' The marker kinds draw only with the halo pen, whatever ぼ種 holds. The filled
                ' marker uses a halo brush with no outline.
                Case 宣言.布種.図104直線マーカー
                    工程_線描画_直線描画(g, pen_prBb)
                Case 宣言.布種.図11四角ヨコ
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図1四角(g, pen_primW, burasu)
                    ' Box texts are laid out in 起点終点レクト, so even a flat box gives at least 2 px of
                    ' height.
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図101四角マーカー
                    工程_線描画_図1四角(g, pen_prBb)
                Case 宣言.布種.図105塗潰マーカー
                    burasu = オーナー描画.ブラシ取得ぼやり(.ぼ種)
                    工程_線描画_図1四角(g, Nothing, burasu)

                Case 宣言.布種.図97影付き凡例枠
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図97影付き凡例枠(g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)

                Case 宣言.布種.図98四角形文字無し
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図1四角(g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図2円
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図2円(g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)

                Case 宣言.布種.図102円マーカー
                    工程_線描画_図2円(g, pen_prBb)
                Case 宣言.布種.図4矢印
                    工程_線描画_接0点線(g, pen_primN)
                Case 宣言.布種.図103矢印マーカー
                    工程_線描画_接0点線(g, pen_prBb)
                Case 宣言.布種.図5矢印ブロ
                    工程_線描画_図5矢印ブロ(g, pen_primW, burasu)
                Case 宣言.布種.図6矢印ブロ半円
                    工程_線描画_図6矢印ブロ半円(引布袋, g, pen_primW, burasu)
                Case 宣言.布種.図8画像
                    If .枠線あり = False Then pen_primW = Nothing
                    工程_線描画_図1四角(g, pen_primW, burasu)
                    工程_線描画_図8画像(g, 引布袋, 引親父, 印刷です)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図91ふきだし
                    工程_線描画_図91ふきだし(引布袋.オプション位置, g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図92くも
                    工程_線描画_図92くも(引布袋.オプション位置, g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図93バーチャート
                    工程_線描画_図93バーチャート(g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図94角矢
                    工程_線描画_図94角矢(g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
                Case 宣言.布種.図95びっくり
                    工程_線描画_図95びっくり(引布袋.オプション位置, g, pen_primW, burasu)
                    .文字情報上.文字描画_レクト指定(g, 起点終点レクト, 引親父, 文字ズーム, 印刷です, False)
            End Select
            ' Only the brush created in this method is disposed; the shared white brush is left
            ' alone.
            If .端部塗潰 = 宣言.種作図円塗.黒 Then enB.Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Draws a thin leader from the original anchor to the moved one when the vertical move is
    ''' larger than 旗揚げ基準P. With a threshold of 6, a move of 4 draws nothing and a move of 10 draws
    ''' a leader. A purely horizontal move never draws one.
    ''' </summary>
    Private Sub 文字はなれ旗揚げ(g As Graphics, 引親父 As 親父クラス, 文字ズーム As Single, 印刷です As Boolean, 引布袋 As 布袋クラス)
        If 引布袋.オプ要注意_離れ文字の引出線表示しない Then Exit Sub
        Dim ki_pen = オーナー描画.画ペン_B極細
        If 元の基点文字上.Y <> 基点文字上.Y Then
            If Math.Abs(元の基点文字上.Y - 基点文字上.Y) > 旗揚げ基準P Then
                Dim 上 = {元の基点文字上, 基点文字上}
                g.DrawLines(ki_pen, 上)
            End If
        End If
        If 元の基点文字下.Y <> 基点文字下.Y Then
            If Math.Abs(元の基点文字下.Y - 基点文字下.Y) > 旗揚げ基準P Then
                Dim 下 = {元の基点文字下, 基点文字下}
                g.DrawLines(ki_pen, 下)
            End If
        End If
    End Sub

#End Region

#Region "矩形指定処理"

    ''' <summary>
    ''' Integer box from the two points with no minimum size. 起点 (50,40) and 終点 (10,10) give
    ''' (10,10,40,30).
    ''' </summary>
    Public Function 起点終点レクトP() As Rectangle
        Dim ra As Rectangle
        Dim h As Integer = Math.Abs(終点.Y - 起点.Y)
        Dim w As Integer = Math.Abs(終点.X - 起点.X)
        Dim y As Integer
        Dim x As Integer
        If 起点.Y < 終点.Y Then
            y = 起点.Y
        Else
            y = 終点.Y
        End If
        If 起点.X < 終点.X Then
            x = 起点.X
        Else
            x = 終点.X
        End If
        ra = New Rectangle(x, y, w, h)
        Return ra
    End Function

    ''' <summary>
    ''' Float box from the two points, with each side at least 2. A flat drag from (10,20) to
    ''' (110,20) gives (10,20,100,2).
    ''' </summary>
    Public Function 起点終点レクト() As RectangleF
        Dim ra As RectangleF
        Dim h As Single = Math.Abs(終点.Y - 起点.Y)
        Dim w As Single = Math.Abs(終点.X - 起点.X)
        If h < 2 Then h = 2
        If w < 2 Then w = 2
        Dim y As Single
        Dim x As Single
        If 起点.Y < 終点.Y Then
            y = 起点.Y
        Else
            y = 終点.Y
        End If
        If 起点.X < 終点.X Then
            x = 起点.X
        Else
            x = 終点.X
        End If
        ra = New RectangleF(x, y, w, h)
        Return ra
    End Function

#End Region

#Region "基点指定"

    ''' <summary>
    ''' The anchor helpers return corners and edge midpoints of マイレクト, each rounded to an integer
    ''' Point.
    ''' </summary>
    Public Function 基点左上() As Point
        Return New Point(マイレクト.Left, マイレクト.Top)
    End Function

    Public Function 基点右上() As Point
        Return New Point(マイレクト.Right, マイレクト.Top)
    End Function

    Public Function 基点右下() As Point
        Return New Point(マイレクト.Right, マイレクト.Bottom)
    End Function

    Public Function 基点左下() As Point
        Return New Point(マイレクト.Left, マイレクト.Bottom)
    End Function

    Public Function 基点中上() As Point
        Return New Point(マイレクト.Left + マイレクト.Width / 2, マイレクト.Top)
    End Function

    Public Function 基点中下() As Point
        Return New Point(マイレクト.Left + マイレクト.Width / 2, マイレクト.Bottom)
    End Function

    Public Function 基点左中() As Point
        Return New Point(マイレクト.Left, マイレクト.Top + マイレクト.Height / 2)
    End Function

    Public Function 基点右中() As Point
        Return New Point(マイレクト.Right, マイレクト.Top + マイレクト.Height / 2)
    End Function

    Public Function 基点中中() As Point
        Return New Point(マイレクト.Left + マイレクト.Width / 2, マイレクト.Top + マイレクト.Height / 2)
    End Function

    ''' <summary>
    ''' The centre moved left by サイズ and 20 px down.
    ''' </summary>
    Public Function 基点中中右(サイズ As Single) As Point
        Return New Point(マイレクト.Left + マイレクト.Width / 2 - サイズ, マイレクト.Top + マイレクト.Height / 2 + 20)
    End Function

    ''' <summary>
    ''' The centre moved right by サイズ; the ずらし variant also lifts it by 20 px.
    ''' </summary>
    Public Function 基点中中左(サイズ As Single) As Point
        Return New Point(マイレクト.Left + マイレクト.Width / 2 + サイズ, マイレクト.Top + マイレクト.Height / 2)
    End Function

    Public Function 基点中中左ずらし(サイズ As Single) As Point
        Return New Point(マイレクト.Left + マイレクト.Width / 2 + サイズ, マイレクト.Top + マイレクト.Height / 2 - 20)
    End Function

#End Region

#Region "照会系特定処理"

    ''' <summary>
    ''' The bar's right inner X at the start Y. It is built as an Integer Point first, so both
    ''' values are rounded before becoming a PointF.
    ''' </summary>
    Friend Function バー突起点() As PointF
        Return New Point(右の左X, 起点.Y)
    End Function

#End Region

End Class
