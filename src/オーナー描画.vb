''' <summary>
''' Holds the shared GDI+ pens, brushes, fonts and StringFormats used to paint the chart grid and
''' its preview controls, plus the routines that paint each pane of that grid on screen or on a
''' printed page. The shared objects live in module fields. The blur pens and brushes exist only
''' after ノンシリ更新ぼ線 runs, and the 画ペン pens only after 初期画面線セット; before that the lookups return
''' Nothing. The SF fields keep their default alignment until 初期SFセット runs. Each 画面更新 routine clamps
''' or checks its column and row range, then stacks layers in a fixed order: white base, row,
''' column, cell and weekday backgrounds, print-range shading, rules, then text, so later layers
''' cover earlier ones. Many layer routines take an optional 印刷です flag that swaps every 画面…P
''' coordinate for the matching 印刷…P one and swaps screen pens and fonts for ones scaled by 用紙拡大率.
''' </summary>
Module オーナー描画

    '----------線----------
    Friend ペンぼや画00なし, ペンぼや画01マ細, ペンぼや画02マ中, ペンぼや画03マ太, ペンぼや画04マ蛍, ペンぼや画11赤細, ペンぼや画12赤中, ペンぼや画13赤太, ペンぼや画14赤蛍, ペンぼや画21青細, ペンぼや画22青中, ペンぼや画23青太, ペンぼや画24青蛍, ペンぼや画31み細, ペンぼや画32み中, ペンぼや画33み太, ペンぼや画34み蛍, ペンぼや画41む細, ペンぼや画42む中, ペンぼや画43む太, ペンぼや画44む蛍, ペンぼや画51き細, ペンぼや画52き中, ペンぼや画53き太, ペンぼや画54き蛍, ペンぼや画61オ細, ペンぼや画62オ中, ペンぼや画63オ太, ペンぼや画64オ蛍, ペンぼや画71濃細, ペンぼや画72濃中, ペンぼや画73濃太, ペンぼや画74濃蛍, ペンぼや画81薄細, ペンぼや画82薄中, ペンぼや画83薄太, ペンぼや画84薄蛍 As Pen
    ''' <summary>
    ''' Two-band compound pens that ペン取得ぼやり returns for codes 101 to 112; the number in each name is
    ''' its lookup code.
    ''' </summary>
    Friend ペン多重画101黒, ペン多重画102マ, ペン多重画103赤, ペン多重画104青, ペン多重画105水,
        ペン多重画106緑, ペン多重画107君, ペン多重画108む, ペン多重画109き, ペン多重画110オ, ペン多重画111濃, ペン多重画112薄 As Pen
    ''' <summary>
    ''' Three-band compound pens for codes 201 to 212, built from 三重線ぼや画素 in ノンシリ更新ぼ線 and, like the
    ''' 1xx set, opaque rather than blurred.
    ''' </summary>
    Friend ペン多重画201黒, ペン多重画202マ, ペン多重画203赤, ペン多重画204青, ペン多重画205水,
        ペン多重画206緑, ペン多重画207君, ペン多重画208む, ペン多重画209き, ペン多重画210オ, ペン多重画211濃, ペン多重画212薄 As Pen

    '------------ブラシ--------------
    Friend ぼやりブラシ00なし, ぼやりブラシ01黒, ぼやりブラシ02マ, ぼやりブラシ03赤,
        ぼやりブラシ04青, ぼやりブラシ05水, ぼやりブラシ06緑, ぼやりブラシ07君, ぼやりブラシ08む, ぼやりブラシ09き, ぼやりブラシ10オ, ぼやりブラシ11濃, ぼやりブラシ12薄 As Brush

    '----------------------------

    '----------------------
    'フラットスタイル
    'エフ
    '-----------------
    Public ペン_印A無指定, ペン_印B極細, ペン_印C細線, ペン_印D中線, ペン_印E太線, ペン_印F極太,
        ペン_印G点線1, ペン_印H点線2, ペン_印I点線3, ペン_印J破線1, ペン_印K破線2, ペン_印L破線3, ペン_印M二重線, ペン_印Nタテ, ペン_印Pヨコ As Pen

    ''' <summary>
    ''' Declared without New, so each font stays Nothing until assigned. The screen paths of 画面更新右上,
    ''' 画面更新左上, 文字カレンダー_各セル and 文字ヘッダー draw with フォント_Bタイトル欄, フォント_C日付 and フォント_Yヘッダー.
    ''' </summary>
    Public フォント_Aタイトル, フォント_Bタイトル欄, フォント_C日付, フォント_Dセル左, フォント_Eセル右, フォント_F工程線, フォント_G左上右上,
        フォント_H図形, フォント_Iセル中, フォント_J工程線下, フォント_Kスタンプ, フォント_L出来高,
        フォント_Yヘッダー, フォント_Z全体 As Font

    Public マイブラシ_印刷日曜日休日, マイブラシ_印刷日曜作業日, マイブラシ_印刷指定休日, マイブラシ_印刷指定作業日 As TextureBrush
    Public マイペン_工程線 As Pen

    ''' <summary>
    ''' Monochrome screen pens, one for most 種線アプリ選択 members plus W and Z. 初期画面線セット creates and
    ''' styles them, and 取得画面ペンモノクロ hands them out as shared instances, so restyling one changes
    ''' every line drawn with it.
    ''' </summary>
    Public 画ペン_Aなし, 画ペン_B極細, 画ペン_C細線, 画ペン_D中線, 画ペン_E太線, 画ペン_F極太, 画ペン_G薄い点線, 画ペン_H細い点線, 画ペン_I太い点線,
        画ペン_J破線, 画ペン_K長い破線, 画ペン_L一点鎖線, 画ペン_M二点鎖線, 画ペン_N二重線, 画ペン_W罫線混在, 画ペン_Xタテヨコ罫線, 画ペン_Yタテ罫線強調, 画ペン_Z規定値 As Pen


    '線種による色変更はn個なら計算必要
    ' 色指定で目的の色、目的の種類の線取得
    ' 標準の色、上罫線色、右罫線色、結局罫線色直近指定に基づく指定線種で線をひく

    Public 文字位置_Aタイトル As 種文字位置 = 種文字位置.中中
    ''' <summary>
    ''' Default 種文字位置 for each text category; all are 中中 except Dセル左 and Eセル右 (左中) and H図形 (左上).
    ''' </summary>
    Public 文字位置_Bタイトル欄 As 種文字位置 = 種文字位置.中中
    Public 文字位置_C日付 As 種文字位置 = 種文字位置.中中
    Public 文字位置_Dセル左 As 種文字位置 = 種文字位置.左中
    Public 文字位置_Eセル右 As 種文字位置 = 種文字位置.左中
    Public 文字位置_F工程線 As 種文字位置 = 種文字位置.中中
    Public 文字位置_Gバーチャート As 種文字位置 = 種文字位置.中中
    Public 文字位置_H図形 As 種文字位置 = 種文字位置.左上
    Public 文字位置_Iセル中 As 種文字位置 = 種文字位置.中中
    Public 文字位置_J工程表下 As 種文字位置 = 種文字位置.中中
    Public 文字位置_Yヘッダー As 種文字位置 = 種文字位置.中中
    Public 文字位置_Z全体 As 種文字位置 = 種文字位置.中中

    '----------------ブラシ----------------
    Public マイブラシ_選択中平日 As New SolidBrush(Color.PowderBlue)
    ''' <summary>
    ''' An alpha of 128 out of 255 draws PowderBlue at roughly half opacity, so content beneath a
    ''' selection stays visible. The variants below use 180 (about 71%) for text ranges and 60
    ''' (about 24%) for the out-of-print-range shading.
    ''' </summary>
    Public マイブラシ_選択半透明 As New SolidBrush(Color.FromArgb(128, Color.PowderBlue))
    Public マイブラシ_選択文字範囲半透明 As New SolidBrush(Color.FromArgb(180, Color.PowderBlue))
    Public マイブラシ_選択半透明図形 As New SolidBrush(Color.FromArgb(128, Color.Green))
    Public マイブラシ_選択半透明ヘッダー As New SolidBrush(Color.FromArgb(128, Color.Gray))
    Public マイブラシ_ロックグレーアウト半透明 As New SolidBrush(Color.FromArgb(128, Color.Gray))
    Public マイブラシ_印刷範囲外 As New SolidBrush(Color.FromArgb(60, Color.Gray))


    ''' <summary>
    ''' 白背景 and 白, and ヘッダー背景 and 灰色, hold the same colors but are separate instances, so recoloring
    ''' one leaves the other unchanged.
    ''' </summary>
    Public マイブラシ_白背景 As New SolidBrush(Color.White)
    Public マイブラシ_ヘッダー背景 As New SolidBrush(Color.LightGray)

    Public マイブラシ_灰色 As New SolidBrush(Color.LightGray)
    Public マイブラシ_白 As New SolidBrush(Color.White)
    Public マイブラシ_黒 As New SolidBrush(Color.Black)
    Public マイブラシ_水 As New SolidBrush(Color.Cyan)
    Public マイブラシ_赤 As New SolidBrush(Color.Red)
    Public マイブラシ_黄 As New SolidBrush(Color.Yellow)
    Public マイブラシ_青 As New SolidBrush(Color.Blue)
    Public マイブラシ_桃 As New SolidBrush(Color.Magenta)
    Public マイブラシ_橙 As New SolidBrush(Color.Orange)

    '-------------------------------
    '----------------------ペン----------------
    Public マイペン_ヨコ罫線ヘッダー As New Pen(Color.Gray, 1)
    ''' <summary>
    ''' 区切り線 draws every pane frame through 外周枠. 印刷範囲 becomes dashed the first time 罫線タテ_中 runs on
    ''' screen, and from then on the split lines of 罫線ヨコ_中下分割線 are dashed as well.
    ''' </summary>
    Public マイペン_区切り線 As New Pen(Color.Black, 1)
    Public マイペン_外枠線 As New Pen(Color.Black, 2)

    Public マイペン_仮工程線 As New Pen(Color.Blue, 1)
    Public マイペン_仮工程線3 As New Pen(Color.Orange, 3)

    Public マイペン_灰1 As New Pen(Color.Gray, 1)
    Public マイペン_灰2 As New Pen(Color.Gray, 2)
    Public マイペン_灰3 As New Pen(Color.Gray, 3)
    Public マイペン_黒1 As New Pen(Color.Black, 1)
    Public マイペン_黒2 As New Pen(Color.Black, 2)
    Public マイペン_黒3 As New Pen(Color.Black, 3)
    Public マイペン_橙2 As New Pen(Color.Orange, 2)
    Public マイペン_セル選択 As New Pen(Color.Black, 3)
    ''' <summary>
    ''' Solid until 初期画面線セット sets it to dotted.
    ''' </summary>
    Public マイペン_図形選択 As New Pen(Color.ForestGreen, 2)
    Public マイペン_印刷範囲 As New Pen(Color.Blue, 2)

    ''' <summary>
    ''' With As New after a list of names, VB creates a separate Font for each name, so these are
    ''' distinct objects that share family and size.
    ''' </summary>
    Public マイフォント_ゴシック, マイフォント_工程ノード As New Font("MS UI Gothic", 9)
    Public マイフォント_ヘッダー As New Font("MS UI Gothic", 9)
    ''' <summary>
    ''' Four more separate Font instances, one per name; マイフォント日付 labels the start and end time
    ''' handles.
    ''' </summary>
    Public マイフォント日付, マイフォント工程名枠, マイフォント備考枠, マイフォント通常セル As New Font("MS UI Gothic", 9)
    ''' <summary>
    ''' Each name gets its own StringFormat, left at default near/near alignment until 初期SFセット. In
    ''' each name the first character is the horizontal position (右 far, 左 near, 中 center) and the
    ''' second the vertical one (下 far, 上 near, 中 center).
    ''' </summary>
    Public SF右下, SF右上, SF右中, SF左下, SF左上, SF左中, SF中下, SF中上, SF中中 As New StringFormat
    ''' <summary>
    ''' Vertical-text variants. 初期SFセット gives them DirectionVertical with right-to-left line
    ''' progression and maps their names onto the rotated axes.
    ''' </summary>
    Public SF右下タテ, SF右上タテ, SF右中タテ, SF左下タテ, SF左上タテ, SF左中タテ, SF中下タテ, SF中上タテ, SF中中タテ As New StringFormat

    ''' <summary>
    ''' Rebuilds the graded blur pens (code 0 and codes 1 to 84), the compound pens (101–112 and
    ''' 201–212) and the blur brushes from the report settings, replacing the objects in the module
    ''' fields. Graded pens take their alpha from 帳票設定_ぼやり線の透過度 and their width from ぼ幅1 to ぼ幅4,
    ''' chosen by the last digit of the code. Compound pens are opaque and sized from ぼ幅100 or
    ''' ぼ幅200. The pens capture these values when created, so a settings change shows only after
    ''' this runs again; until the first run, both lookup functions return Nothing.
    ''' </summary>
    Public Sub ノンシリ更新ぼ線(ByVal 引アプリ As アプリ帳票設定クラス)
        ' Used as the alpha in Color.FromArgb(alpha, color), which throws ArgumentException
        ' outside 0 to 255. At 0 the graded pens and the brushes are invisible; at 255 they are
        ' opaque.
        Dim ぼ As Integer = 引アプリ.帳票設定_ぼやり線の透過度
        Dim ぼや宣言1, ぼや宣言2, ぼや宣言3, ぼや宣言4 As Single
        Dim ぼや予備宣言1, ぼや予備宣言2, ぼや予備宣言3, ぼや予備宣言4 As Single
        ' Only ぼや200宣言2 (ぼ幅100) sizes the two-band pens and only ぼや200宣言4 (ぼ幅200) the three-band
        ' ones; the graded pens read the ぼや予備宣言 widths.
        Dim ぼや200宣言1, ぼや200宣言2, ぼや200宣言3, ぼや200宣言4 As Single
        ぼや宣言1 = 引アプリ.ぼ幅1
        ぼや宣言2 = 引アプリ.ぼ幅2
        ぼや宣言3 = 引アプリ.ぼ幅3
        ぼや宣言4 = 引アプリ.ぼ幅4
        ぼや予備宣言1 = 引アプリ.ぼ幅1
        ぼや予備宣言2 = 引アプリ.ぼ幅2
        ぼや予備宣言3 = 引アプリ.ぼ幅3
        ぼや予備宣言4 = 引アプリ.ぼ幅4
        ぼや200宣言1 = 引アプリ.ぼ幅100
        ぼや200宣言2 = 引アプリ.ぼ幅100
        ぼや200宣言3 = 引アプリ.ぼ幅200
        ぼや200宣言4 = 引アプリ.ぼ幅200
        '----------- 多重線幅など 二重三重など線幅規定値（比率)
        Dim 二重線ぼや画素 As Single() = {0.0F, 0.33F, 0.67F, 1.0F}
        '　二重線の影付き　三重線の破線　4つか6つ
        Dim 三重線ぼや画素 As Single() = New Single() {0.0F, 0.15F, 0.35F, 0.65F, 0.85F, 1.0F}
        '10色分 
        Dim c001, c002, c003, c004, c005, c006, c007, c008, c009, c010, c011, c012 As Color
        ' c010–c012 and c101–c109 color the compound pens and the brushes in code order: 101, 201
        ' and brush 01 use c010, and 112, 212 and brush 12 use c109. c001–c009 color the graded
        ' pens, where tens digit n uses c00(n+1).
        Dim c101, c102, c103, c104, c105, c106, c107, c108, c109, c110, c111, c112 As Color
        ' c011 and c012 repeat the RGB of c001 and c002, so pens and brushes 102 and 103 share
        ' their RGB with graded groups 0x and 1x. The alpha is applied later, per pen or brush,
        ' not here.
        c001 = Color.FromArgb(255, 163, 255)
        c002 = Color.FromArgb(255, 151, 151)
        c003 = Color.FromArgb(77, 196, 255)
        c004 = Color.FromArgb(119, 217, 168)
        c005 = Color.FromArgb(201, 172, 230)
        c006 = Color.Yellow
        c007 = Color.FromArgb(246, 170, 0)
        c008 = Color.FromArgb(50, 50, 50)
        c009 = Color.FromArgb(120, 120, 120)
        c010 = Color.Black
        c011 = Color.FromArgb(255, 163, 255)
        c012 = Color.FromArgb(255, 151, 151)
        ' c102, c104, c107, c108 and c109 repeat the RGB of c003, c004, c007, c008 and c009;
        ' changing one of a pair changes only the pens and brushes that read it.
        c101 = Color.FromArgb(0, 90, 225)
        c102 = Color.FromArgb(77, 196, 255)
        c103 = Color.FromArgb(3, 175, 122)
        c104 = Color.FromArgb(119, 217, 168)
        c105 = Color.FromArgb(153, 0, 153)
        c106 = Color.FromArgb(255, 241, 0)
        c107 = Color.FromArgb(246, 170, 0)
        c108 = Color.FromArgb(50, 50, 50)
        ' Graded pens get alpha ぼ, while code 00 is a plain opaque 1px black pen. CompoundArray
        ' splits a pen's width into bands by fractions from 0 to 1. {0, .33, .67, 1} fills 0–.33
        ' and .67–1, so a 9-wide pen draws two strips about 3 wide with a 3-wide gap. {0, .15,
        ' .35, .65, .85, 1} draws three strips, 1.35, 2.7 and 1.35 wide at width 9. Brush 00 has
        ' alpha 0 and so paints nothing.
        c109 = Color.FromArgb(120, 120, 120)
        '----------------------------------------------------------------          
        'グローバル変更　且つ　外部変数出力
        ペンぼや画00なし = New Pen(Color.Black, 1)
        ペンぼや画01マ細 = New Pen(Color.FromArgb(ぼ, c001), ぼや予備宣言1)
        ペンぼや画02マ中 = New Pen(Color.FromArgb(ぼ, c001), ぼや予備宣言2)
        ペンぼや画03マ太 = New Pen(Color.FromArgb(ぼ, c001), ぼや予備宣言3)
        ペンぼや画04マ蛍 = New Pen(Color.FromArgb(ぼ, c001), ぼや予備宣言4)
        ペンぼや画11赤細 = New Pen(Color.FromArgb(ぼ, c002), ぼや予備宣言1)
        ペンぼや画12赤中 = New Pen(Color.FromArgb(ぼ, c002), ぼや予備宣言2)
        ペンぼや画13赤太 = New Pen(Color.FromArgb(ぼ, c002), ぼや予備宣言3)
        ペンぼや画14赤蛍 = New Pen(Color.FromArgb(ぼ, c002), ぼや予備宣言4)
        ペンぼや画21青細 = New Pen(Color.FromArgb(ぼ, c003), ぼや予備宣言1)
        ペンぼや画22青中 = New Pen(Color.FromArgb(ぼ, c003), ぼや予備宣言2)
        ペンぼや画23青太 = New Pen(Color.FromArgb(ぼ, c003), ぼや予備宣言3)
        ペンぼや画24青蛍 = New Pen(Color.FromArgb(ぼ, c003), ぼや予備宣言4)
        ペンぼや画31み細 = New Pen(Color.FromArgb(ぼ, c004), ぼや予備宣言1)
        ペンぼや画32み中 = New Pen(Color.FromArgb(ぼ, c004), ぼや予備宣言2)
        ペンぼや画33み太 = New Pen(Color.FromArgb(ぼ, c004), ぼや予備宣言3)
        ペンぼや画34み蛍 = New Pen(Color.FromArgb(ぼ, c004), ぼや予備宣言4)
        ペンぼや画41む細 = New Pen(Color.FromArgb(ぼ, c005), ぼや予備宣言1)
        ペンぼや画42む中 = New Pen(Color.FromArgb(ぼ, c005), ぼや予備宣言2)
        ペンぼや画43む太 = New Pen(Color.FromArgb(ぼ, c005), ぼや予備宣言3)
        ペンぼや画44む蛍 = New Pen(Color.FromArgb(ぼ, c005), ぼや予備宣言4)
        ペンぼや画51き細 = New Pen(Color.FromArgb(ぼ, c006), ぼや予備宣言1)
        ペンぼや画52き中 = New Pen(Color.FromArgb(ぼ, c006), ぼや予備宣言2)
        ペンぼや画53き太 = New Pen(Color.FromArgb(ぼ, c006), ぼや予備宣言3)
        ペンぼや画54き蛍 = New Pen(Color.FromArgb(ぼ, c006), ぼや予備宣言4)
        ペンぼや画61オ細 = New Pen(Color.FromArgb(ぼ, c007), ぼや予備宣言1)
        ペンぼや画62オ中 = New Pen(Color.FromArgb(ぼ, c007), ぼや予備宣言2)
        ペンぼや画63オ太 = New Pen(Color.FromArgb(ぼ, c007), ぼや予備宣言3)
        ペンぼや画64オ蛍 = New Pen(Color.FromArgb(ぼ, c007), ぼや予備宣言4)
        ペンぼや画71濃細 = New Pen(Color.FromArgb(ぼ, c008), ぼや予備宣言1)
        ペンぼや画72濃中 = New Pen(Color.FromArgb(ぼ, c008), ぼや予備宣言2)
        ペンぼや画73濃太 = New Pen(Color.FromArgb(ぼ, c008), ぼや予備宣言3)
        ペンぼや画74濃蛍 = New Pen(Color.FromArgb(ぼ, c008), ぼや予備宣言4)
        ペンぼや画81薄細 = New Pen(Color.FromArgb(ぼ, c009), ぼや予備宣言1)
        ペンぼや画82薄中 = New Pen(Color.FromArgb(ぼ, c009), ぼや予備宣言2)
        ペンぼや画83薄太 = New Pen(Color.FromArgb(ぼ, c009), ぼや予備宣言3)
        ペンぼや画84薄蛍 = New Pen(Color.FromArgb(ぼ, c009), ぼや予備宣言4)

        '多重番号前100番台は二重で200台は三重線なので配列が違う
        '------- 二重線ボヤ--------
        ペン多重画101黒 = New Pen(c010, ぼや200宣言2)
        ペン多重画101黒.CompoundArray = 二重線ぼや画素
        ペン多重画102マ = New Pen(c011, ぼや200宣言2)
        ペン多重画102マ.CompoundArray = 二重線ぼや画素
        ペン多重画103赤 = New Pen(c012, ぼや200宣言2)
        ペン多重画103赤.CompoundArray = 二重線ぼや画素
        ペン多重画104青 = New Pen(c101, ぼや200宣言2)
        ペン多重画104青.CompoundArray = 二重線ぼや画素
        ペン多重画105水 = New Pen(c102, ぼや200宣言2)
        ペン多重画105水.CompoundArray = 二重線ぼや画素
        ペン多重画106緑 = New Pen(c103, ぼや200宣言2)
        ペン多重画106緑.CompoundArray = 二重線ぼや画素
        ペン多重画107君 = New Pen(c104, ぼや200宣言2)
        ペン多重画107君.CompoundArray = 二重線ぼや画素
        ペン多重画108む = New Pen(c105, ぼや200宣言2)
        ペン多重画108む.CompoundArray = 二重線ぼや画素
        ペン多重画109き = New Pen(c106, ぼや200宣言2)
        ペン多重画109き.CompoundArray = 二重線ぼや画素
        ペン多重画110オ = New Pen(c107, ぼや200宣言2)
        ペン多重画110オ.CompoundArray = 二重線ぼや画素
        ペン多重画111濃 = New Pen(c108, ぼや200宣言2)
        ペン多重画111濃.CompoundArray = 二重線ぼや画素
        ペン多重画112薄 = New Pen(c109, ぼや200宣言2)
        ペン多重画112薄.CompoundArray = 二重線ぼや画素
        '------------------------

        '------- 三重線ボヤ--------
        ペン多重画201黒 = New Pen(c010, ぼや200宣言4)
        ペン多重画201黒.CompoundArray = 三重線ぼや画素
        ペン多重画202マ = New Pen(c011, ぼや200宣言4)
        ペン多重画202マ.CompoundArray = 三重線ぼや画素
        ペン多重画203赤 = New Pen(c012, ぼや200宣言4)
        ペン多重画203赤.CompoundArray = 三重線ぼや画素
        ペン多重画204青 = New Pen(c101, ぼや200宣言4)
        ペン多重画204青.CompoundArray = 三重線ぼや画素
        ペン多重画205水 = New Pen(c102, ぼや200宣言4)
        ペン多重画205水.CompoundArray = 三重線ぼや画素
        ペン多重画206緑 = New Pen(c103, ぼや200宣言4)
        ペン多重画206緑.CompoundArray = 三重線ぼや画素
        ペン多重画207君 = New Pen(c104, ぼや200宣言4)
        ペン多重画207君.CompoundArray = 三重線ぼや画素
        ペン多重画208む = New Pen(c105, ぼや200宣言4)
        ペン多重画208む.CompoundArray = 三重線ぼや画素
        ペン多重画209き = New Pen(c106, ぼや200宣言4)
        ペン多重画209き.CompoundArray = 三重線ぼや画素
        ペン多重画210オ = New Pen(c107, ぼや200宣言4)
        ペン多重画210オ.CompoundArray = 三重線ぼや画素
        ペン多重画211濃 = New Pen(c108, ぼや200宣言4)
        ペン多重画211濃.CompoundArray = 三重線ぼや画素
        ペン多重画212薄 = New Pen(c109, ぼや200宣言4)
        ペン多重画212薄.CompoundArray = 三重線ぼや画素
        '------------------------

        ぼやりブラシ00なし = New SolidBrush(Color.FromArgb(0, Color.White))
        ぼやりブラシ01黒 = New SolidBrush(Color.FromArgb(ぼ, c010))
        ぼやりブラシ02マ = New SolidBrush(Color.FromArgb(ぼ, c011))
        ぼやりブラシ03赤 = New SolidBrush(Color.FromArgb(ぼ, c012))

        ぼやりブラシ04青 = New SolidBrush(Color.FromArgb(ぼ, c101))
        ぼやりブラシ05水 = New SolidBrush(Color.FromArgb(ぼ, c102))

        ぼやりブラシ06緑 = New SolidBrush(Color.FromArgb(ぼ, c103))
        ぼやりブラシ07君 = New SolidBrush(Color.FromArgb(ぼ, c104))
        ぼやりブラシ08む = New SolidBrush(Color.FromArgb(ぼ, c105))
        ぼやりブラシ09き = New SolidBrush(Color.FromArgb(ぼ, c106))
        ぼやりブラシ10オ = New SolidBrush(Color.FromArgb(ぼ, c107))
        ぼやりブラシ11濃 = New SolidBrush(Color.FromArgb(ぼ, c108))
        ぼやりブラシ12薄 = New SolidBrush(Color.FromArgb(ぼ, c109))

    End Sub

    ''' <summary>
    ''' Maps a blur code to its shared brush. All four width codes of a graded group share one
    ''' brush, and codes 101–112 and 201–212 map to brushes 01–12 in order. Codes -1 and 0, and any
    ''' code not listed, get the fully transparent brush 00.
    ''' </summary>
    Friend Function ブラシ取得ぼやり(ByVal 引ぼ種 As Integer) As Brush
        ' The brush returned is a shared instance; disposing or recoloring it affects every caller
        ' until ノンシリ更新ぼ線 builds a new one.
        Select Case 引ぼ種
            Case -1
                Return ぼやりブラシ00なし
            Case 0
                Return ぼやりブラシ00なし
            ' By tens digit the graded groups map to brushes 0→02, 1→03, 2→04, 3→06, 4→08, 5→09,
            ' 6→10, 7→11 and 8→12. Brushes 01, 05 and 07 are reached only through the three-digit
            ' codes.
            Case 1
                Return ぼやりブラシ02マ
            Case 2
                Return ぼやりブラシ02マ
            Case 3
                Return ぼやりブラシ02マ
            Case 4
                Return ぼやりブラシ02マ
            Case 11
                Return ぼやりブラシ03赤
            Case 12
                Return ぼやりブラシ03赤
            Case 13
                Return ぼやりブラシ03赤
            Case 14
                Return ぼやりブラシ03赤
            Case 21
                Return ぼやりブラシ04青
            Case 22
                Return ぼやりブラシ04青
            Case 23
                Return ぼやりブラシ04青
            Case 24
                Return ぼやりブラシ04青

            Case 31
                Return ぼやりブラシ06緑
            Case 32
                Return ぼやりブラシ06緑
            Case 33
                Return ぼやりブラシ06緑
            Case 34
                Return ぼやりブラシ06緑
            Case 41
                Return ぼやりブラシ08む
            Case 42
                Return ぼやりブラシ08む
            Case 43
                Return ぼやりブラシ08む
            Case 44
                Return ぼやりブラシ08む
            Case 51
                Return ぼやりブラシ09き
            Case 52
                Return ぼやりブラシ09き
            Case 53
                Return ぼやりブラシ09き
            Case 54
                Return ぼやりブラシ09き
            Case 61
                Return ぼやりブラシ10オ
            Case 62
                Return ぼやりブラシ10オ
            Case 63
                Return ぼやりブラシ10オ
            Case 64
                Return ぼやりブラシ10オ
            Case 71
                Return ぼやりブラシ11濃
            Case 72
                Return ぼやりブラシ11濃
            Case 73
                Return ぼやりブラシ11濃
            Case 74
                Return ぼやりブラシ11濃
            Case 81
                Return ぼやりブラシ12薄
            Case 82
                Return ぼやりブラシ12薄
            Case 83
                Return ぼやりブラシ12薄
            Case 84
                Return ぼやりブラシ12薄


            '-----------------------
            Case 101
                ' For three-digit codes the last two digits are the brush number, so 105 and 205
                ' both give brush 05.
                Return ぼやりブラシ01黒
            Case 102
                Return ぼやりブラシ02マ
            Case 103
                Return ぼやりブラシ03赤
            Case 104
                Return ぼやりブラシ04青
            Case 105
                Return ぼやりブラシ05水
            Case 106
                Return ぼやりブラシ06緑
            Case 107
                Return ぼやりブラシ07君
            Case 108
                Return ぼやりブラシ08む
            Case 109
                Return ぼやりブラシ09き
            Case 110
                Return ぼやりブラシ10オ
            Case 111
                Return ぼやりブラシ11濃
            Case 112
                Return ぼやりブラシ12薄

            Case 201
                Return ぼやりブラシ01黒
            Case 202
                Return ぼやりブラシ02マ
            Case 203
                Return ぼやりブラシ03赤
            Case 204
                Return ぼやりブラシ04青
            Case 205
                Return ぼやりブラシ05水
            Case 206
                Return ぼやりブラシ06緑
            Case 207
                Return ぼやりブラシ07君
            Case 208
                Return ぼやりブラシ08む
            Case 209
                Return ぼやりブラシ09き
            Case 210
                Return ぼやりブラシ10オ
            Case 211
                Return ぼやりブラシ11濃
            Case 212
                Return ぼやりブラシ12薄
            ' An unknown code falls back to the transparent brush, so a bad code hides the fill
            ' instead of throwing.
            Case Else
                Return ぼやりブラシ00なし

        End Select

    End Function
    ''' <summary>
    ''' Maps a blur code to its shared pen. In a two-digit code the tens digit picks the color and
    ''' the units digit 1 to 4 the width, so 23 is color group 2 at ぼ幅3. Codes 101–112 give the
    ''' two-band pens and 201–212 the three-band pens. Code 0, -1 and anything unlisted return the
    ''' opaque 1px black pen 00, where ブラシ取得ぼやり would return a transparent brush.
    ''' </summary>
    Friend Function ペン取得ぼやり(ByVal 引ぼ種 As Integer) As Pen
        Select Case 引ぼ種

            Case 0
                Return ペンぼや画00なし
            Case 1
                Return ペンぼや画01マ細
            Case 2
                Return ペンぼや画02マ中
            Case 3
                Return ペンぼや画03マ太
            Case 4
                Return ペンぼや画04マ蛍
            Case 11
                Return ペンぼや画11赤細
            Case 12
                Return ペンぼや画12赤中
            Case 13
                Return ペンぼや画13赤太
            Case 14
                Return ペンぼや画14赤蛍
            Case 21
                Return ペンぼや画21青細
            Case 22
                Return ペンぼや画22青中
            Case 23
                Return ペンぼや画23青太
            Case 24
                Return ペンぼや画24青蛍
            Case 31
                Return ペンぼや画31み細
            Case 32
                Return ペンぼや画32み中
            Case 33
                Return ペンぼや画33み太
            Case 34
                Return ペンぼや画34み蛍
            Case 41
                Return ペンぼや画41む細
            Case 42
                Return ペンぼや画42む中
            Case 43
                Return ペンぼや画43む太
            Case 44
                Return ペンぼや画44む蛍
            Case 51
                Return ペンぼや画51き細
            Case 52
                Return ペンぼや画52き中
            Case 53
                Return ペンぼや画53き太
            Case 54
                Return ペンぼや画54き蛍
            Case 61
                Return ペンぼや画61オ細
            Case 62
                Return ペンぼや画62オ中
            Case 63
                Return ペンぼや画63オ太
            Case 64
                Return ペンぼや画64オ蛍
            Case 71
                Return ペンぼや画71濃細
            Case 72
                Return ペンぼや画72濃中
            Case 73
                Return ペンぼや画73濃太
            Case 74
                Return ペンぼや画74濃蛍
            Case 81
                Return ペンぼや画81薄細
            Case 82
                Return ペンぼや画82薄中
            Case 83
                Return ペンぼや画83薄太
            Case 84
                Return ペンぼや画84薄蛍

            ' Compound pens ignore the blur alpha ぼ, so 1xx and 2xx lines stay solid however
            ' transparent the graded pens are set.
            Case 101
                Return ペン多重画101黒
            Case 102
                Return ペン多重画102マ
            Case 103
                Return ペン多重画103赤
            Case 104
                Return ペン多重画104青
            Case 105
                Return ペン多重画105水
            Case 106
                Return ペン多重画106緑
            Case 107
                Return ペン多重画107君
            Case 108
                Return ペン多重画108む
            Case 109
                Return ペン多重画109き
            Case 110
                Return ペン多重画110オ
            Case 111
                Return ペン多重画111濃
            Case 112
                Return ペン多重画112薄

            Case 201
                Return ペン多重画201黒
            Case 202
                Return ペン多重画202マ
            Case 203
                Return ペン多重画203赤
            Case 204
                Return ペン多重画204青
            Case 205
                Return ペン多重画205水
            Case 206
                Return ペン多重画206緑
            Case 207
                Return ペン多重画207君
            Case 208
                Return ペン多重画208む
            Case 209
                Return ペン多重画209き
            Case 210
                Return ペン多重画210オ
            Case 211
                Return ペン多重画211濃
            Case 212
                Return ペン多重画212薄
            ' A units digit of 0 or 5–9 in a graded group (10 or 15, for example) also lands here
            ' and draws opaque black.
            Case Else
                Return ペンぼや画00なし

        End Select

    End Function
    ''' <summary>
    ''' Renders a preview of a monochrome line style on a new bitmap sized to the label and installs
    ''' it as the label's image. The line runs across the middle from one eighth to seven eighths of
    ''' the width. The `/` result is Double, and its implicit conversion to Integer rounds half to
    ''' even: a 100×25 label draws from x 12 to x 88 at y 12. The pen is Nothing until 初期画面線セット
    ''' runs.
    ''' </summary>
    Public Sub 画面線描画ラベル(ByRef ラベル As Label, ByVal 線種 As 種線アプリ選択)
        Dim ペン As Pen = 取得画面ペンモノクロ(線種)
        Dim ビットマップ As New Bitmap(ラベル.Width, ラベル.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, ラベル.Width, ラベル.Height)
        Dim 中央y As Integer = ラベル.Height / 2
        Dim 線左X As Integer = ラベル.Width / 8
        Dim 線右X As Integer = ラベル.Width * 7 / 8
        g.DrawLine(ペン, 線左X, 中央y, 線右X, 中央y)
        g.Dispose()
        ラベル.Image = ビットマップ
    End Sub
    ''' <summary>
    ''' Renders the sample text 文字 with the font, brush and StringFormat that the テキスト情報クラス resolves
    ''' to at call time. It draws anti-aliased on a bitmap the size of the check box, which then
    ''' replaces the check box image.
    ''' </summary>
    Public Sub 文字情報プロパティ描画_チェックボックス(ByRef ラベル As CheckBox, ByRef 引文字情報 As テキスト情報クラス, ByVal 引親父 As 親父クラス)
        Dim 文字 As String = "文字"
        Dim ビットマップ As New Bitmap(ラベル.Width, ラベル.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, ラベル.Width, ラベル.Height)
        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim 仮sf As StringFormat = 引文字情報.採用SF()
        Dim 仮文字ブラシ As Brush = 引文字情報.採用ブラシ()
        Dim 文字列 As String = "文字"
        Dim 仮文字フォント As Font = 引文字情報.採用フォント(引親父, 1)
        g.DrawString(文字列, 仮文字フォント, 仮文字ブラシ, レクト, 仮sf)

        g.Dispose()
        ラベル.Image = ビットマップ
    End Sub

    ''' <summary>
    ''' Fills the whole check box with the hatch's current ノンシリブラシ without rebuilding it, so the
    ''' brush must already reflect any change to the hatch. 色ハッチセットラベル_ハッチ指定, by contrast, rebuilds
    ''' the brush first.
    ''' </summary>
    Public Sub 色ハッチセットチェックボックス_ハッチ指定(ByRef コントロール As CheckBox, ByVal 引ハッチ As ハッチクラス)
        Dim ビットマップ As New Bitmap(コントロール.Width, コントロール.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, コントロール.Width, コントロール.Height)
        g.FillRectangle(引ハッチ.ノンシリブラシ, レクト)
        g.Dispose()
        コントロール.Image = ビットマップ
    End Sub
    ''' <summary>
    ''' Keeps the hatch number in Tag, rebuilds the brush in weekday mode, then fills the label. The
    ''' rebuild runs on the caller's object, so its ノンシリブラシ changes as a side effect.
    ''' </summary>
    Public Sub 色ハッチセットラベル_ハッチ指定(ByRef コントロール As Label, ByVal 引ハッチ As ハッチクラス)
        Dim 種番号 As Integer = 引ハッチ.ハッチ番号
        コントロール.Tag = 種番号
        引ハッチ.ノンシリ更新曜日用()
        Dim ビットマップ As New Bitmap(コントロール.Width, コントロール.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, コントロール.Width, コントロール.Height)
        g.FillRectangle(引ハッチ.ノンシリブラシ, レクト)
        g.Dispose()
        コントロール.Image = ビットマップ
    End Sub
    ''' <summary>
    ''' Previews any hatch number without setting it on 引ハッチ. The number goes onto the object
    ''' returned by 拡張.深コピ, whose brush is rebuilt in weekday or shape mode according to 曜日用です
    ''' before the fill. Tag receives the requested number, not 引ハッチ's own.
    ''' </summary>
    Public Sub 色ハッチセットチェックボックス_番号指定(ByRef コントロール As CheckBox, ByVal ハッチ番号 As Integer, ByVal 引ハッチ As ハッチクラス, ByVal 曜日用です As Boolean)
        コントロール.Tag = ハッチ番号

        Dim ビットマップ As New Bitmap(コントロール.Width, コントロール.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, コントロール.Width, コントロール.Height)
        Dim 仮ハッチ As ハッチクラス = 拡張.深コピ(Of ハッチクラス)(引ハッチ)
        Dim 背景色 As Color = 仮ハッチ.背景色
        Dim ハッチ色 As Color = 仮ハッチ.ハッチ色
        仮ハッチ.ハッチ番号 = ハッチ番号
        If 曜日用です Then
            仮ハッチ.ノンシリ更新曜日用()
        Else
            仮ハッチ.ノンシリ更新図形用()
        End If

        g.FillRectangle(仮ハッチ.ノンシリブラシ, レクト)
        g.Dispose()
        コントロール.Image = ビットマップ
    End Sub
    ''' <summary>
    ''' Paints the whole existing bitmap with the hatch in shape mode. ノンシリ更新図形用 rebuilds the passed
    ''' object's brush in place before the fill.
    ''' </summary>
    Public Sub 色ハッチセットBITMAPハッチ指定(ByRef canvas As Bitmap, ByVal 引ハッチ As ハッチクラス)
        Dim g As Graphics = Graphics.FromImage(canvas)
        Dim レクト As New Rectangle(0, 0, canvas.Width, canvas.Height)
        Dim i As Integer = 引ハッチ.ハッチ番号
        引ハッチ.ノンシリ更新図形用()
        g.FillRectangle(引ハッチ.ノンシリブラシ, レクト)
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Floods the whole bitmap with one solid color, creating a new SolidBrush on each call.
    ''' </summary>
    Public Sub 画面描画ビットマップを塗り潰し(ByRef canvas As Bitmap, 色 As Color)
        Dim g As Graphics = Graphics.FromImage(canvas)
        Dim レクト As New Rectangle(0, 0, canvas.Width, canvas.Height)

        g.FillRectangle(New SolidBrush(色), レクト)

        g.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the bar scale, rounded to one decimal by 宣言.丸め_偶数丸め, in black centered on the bitmap;
    ''' nothing is drawn when that text is empty. Centering depends on 初期SFセット having set SF中中.
    ''' </summary>
    Friend Sub 画面バー描画ビットマップ(canvas As Bitmap, ByVal 引倍バー As Single)
        Dim g As Graphics = Graphics.FromImage(canvas)
        Dim レクト As New Rectangle(0, 0, canvas.Width, canvas.Height)
        Dim sf As StringFormat = SF中中

        Dim 仮フォント As Font = マイフォント_ゴシック
        Dim 文字列 As String = 宣言.丸め_偶数丸め(CDec(引倍バー), 1)
        If 文字列 <> "" Then
            g.DrawString(文字列, 仮フォント, マイブラシ_黒, レクト, sf)
        End If
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Draws a line-style sample on an existing bitmap, with the same geometry as 画面線描画ラベル.
    ''' Color.Empty selects the shared monochrome pen. Any other color builds a new pen through
    ''' 取得画面ペンカラー, including a fully transparent ARGB value, because such a value is not equal to
    ''' Color.Empty.
    ''' </summary>
    Public Sub 画面線描画ビットマップ線種(ByRef ビットマップ As Bitmap, ByVal 線種 As 種線アプリ選択, ByVal 色 As Color)
        Dim ペン As Pen
        If 色 = Color.Empty Then
            ペン = 取得画面ペンモノクロ(線種)
        Else
            ペン = 取得画面ペンカラー(線種, 色)
        End If
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, ビットマップ.Width, ビットマップ.Height)
        Dim 中央y As Integer = ビットマップ.Height / 2
        Dim 線左X As Integer = ビットマップ.Width / 8
        Dim 線右X As Integer = ビットマップ.Width * 7 / 8
        g.DrawLine(ペン, 線左X, 中央y, 線右X, 中央y)
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Same sample as 画面線描画ビットマップ線種, but drawn on a new bitmap sized to the check box, which
    ''' replaces its image.
    ''' </summary>
    Public Sub 画面線描画チェックボックス(ByRef ラベル As CheckBox, ByVal 線種 As 種線アプリ選択, ByVal 色 As Color)
        Dim ペン As Pen
        If 色 = Color.Empty Then
            ペン = 取得画面ペンモノクロ(線種)
        Else
            ペン = 取得画面ペンカラー(線種, 色)
        End If
        Dim ビットマップ As New Bitmap(ラベル.Width, ラベル.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        Dim レクト As New Rectangle(0, 0, ラベル.Width, ラベル.Height)
        Dim 中央y As Integer = ラベル.Height / 2
        Dim 線左X As Integer = ラベル.Width / 8
        Dim 線右X As Integer = ラベル.Width * 7 / 8
        g.DrawLine(ペン, 線左X, 中央y, 線右X, 中央y)
        g.Dispose()
        ラベル.Image = ビットマップ
    End Sub
    ''' <summary>
    ''' Draws one 1px black diagonal from the top-left corner to (Width, Height). The bitmap is
    ''' otherwise transparent, so the label shows only the diagonal over its own background.
    ''' </summary>
    Friend Sub 画面描画ラベルに斜め線(ByVal ラベル As Label)
        Dim ペン As Pen = マイペン_黒1
        Dim ビットマップ As New Bitmap(ラベル.Width, ラベル.Height)
        Dim g As Graphics = Graphics.FromImage(ビットマップ)
        g.DrawLine(ペン, 0, 0, ラベル.Width, ラベル.Height)
        g.Dispose()
        ラベル.Image = ビットマップ

    End Sub
    ''' <summary>
    ''' Returns the shared monochrome pen for a line kind. W罫線混在 and any unlisted value fall through
    ''' to 画ペン_Z規定値, a 1px solid black pen. Aなし returns a real 10-wide pen, so the rule routines
    ''' here test for Aなし before asking. All results are Nothing until 初期画面線セット runs; they are
    ''' shared and must not be disposed or restyled by callers.
    ''' </summary>
    Public Function 取得画面ペンモノクロ(ByVal 線種 As 種線アプリ選択) As Pen
        Select Case 線種
            Case 種線アプリ選択.Aなし
                Return 画ペン_Aなし
            Case 種線アプリ選択.B極細
                Return 画ペン_B極細
            Case 種線アプリ選択.C細線
                Return 画ペン_C細線
            Case 種線アプリ選択.D中線
                Return 画ペン_D中線
            Case 種線アプリ選択.E太線
                Return 画ペン_E太線
            Case 種線アプリ選択.F極太
                Return 画ペン_F極太
            Case 種線アプリ選択.G薄い点線
                Return 画ペン_G薄い点線
            Case 種線アプリ選択.H細い点線
                Return 画ペン_H細い点線
            Case 種線アプリ選択.I太い点線
                Return 画ペン_I太い点線
            Case 種線アプリ選択.J破線
                Return 画ペン_J破線
            Case 種線アプリ選択.K長い破線
                Return 画ペン_K長い破線
            Case 種線アプリ選択.L一点鎖線
                Return 画ペン_L一点鎖線
            Case 種線アプリ選択.M二点鎖線
                Return 画ペン_M二点鎖線
            Case 種線アプリ選択.N二重線
                Return 画ペン_N二重線
            Case 種線アプリ選択.Xタテヨコ罫線
                Return 画ペン_Xタテヨコ罫線
            Case 種線アプリ選択.Yタテ罫線強調
                Return 画ペン_Yタテ罫線強調

        End Select
        Return 画ペン_Z規定値

    End Function
    ''' <summary>
    ''' Builds a new pen in the given color on every call, mirroring the monochrome widths. GDI+
    ''' scales dash lengths by the pen width, so J破線's {3, 3} at width 2 draws 6px dashes with 6px
    ''' gaps, and G薄い点線's {1, 5} puts a 2px dot every 12px. G, J and K use fixed patterns instead of
    ''' the 色線文字くん settings, and Xタテヨコ罫線 ignores 引色.
    ''' </summary>
    Public Function 取得画面ペンカラー(ByVal 線種 As 種線アプリ選択, ByVal 引色 As Color) As Pen
        Select Case 線種
            Case 種線アプリ選択.B極細
                Dim 仮Pen As New Pen(引色, 1)
                仮Pen.DashStyle = Drawing2D.DashStyle.Dot
                Return 仮Pen
            Case 種線アプリ選択.C細線
                Dim 仮Pen As New Pen(引色, 1)
                Return 仮Pen
            Case 種線アプリ選択.D中線
                Dim 仮Pen As New Pen(引色, 2)
                Return 仮Pen
            Case 種線アプリ選択.E太線
                Dim 仮Pen As New Pen(引色, 3)
                Return 仮Pen
            Case 種線アプリ選択.F極太
                Dim 仮Pen As New Pen(引色, 5)
                Return 仮Pen
            Case 種線アプリ選択.G薄い点線
                Dim 仮Pen As New Pen(引色, 2)
                仮Pen.DashPattern = {1, 5}
                Return 仮Pen
            Case 種線アプリ選択.H細い点線
                Dim 仮Pen As New Pen(引色, 2)
                仮Pen.DashStyle = Drawing2D.DashStyle.Dot
                Return 仮Pen
            Case 種線アプリ選択.I太い点線
                Dim 仮Pen As New Pen(引色, 3)
                仮Pen.DashStyle = Drawing2D.DashStyle.Dot
                Return 仮Pen
            Case 種線アプリ選択.J破線
                Dim 仮Pen As New Pen(引色, 2)
                仮Pen.DashPattern = {3, 3}
                Return 仮Pen
            Case 種線アプリ選択.K長い破線
                Dim 仮Pen As New Pen(引色, 2)
                仮Pen.DashPattern = {8, 8}
                Return 仮Pen
            Case 種線アプリ選択.L一点鎖線
                Dim 仮Pen As New Pen(引色, 2)
                仮Pen.DashStyle = Drawing2D.DashStyle.DashDot
                Return 仮Pen
            Case 種線アプリ選択.M二点鎖線
                Dim 仮Pen As New Pen(引色, 2)
                仮Pen.DashStyle = Drawing2D.DashStyle.DashDotDot
                Return 仮Pen
            Case 種線アプリ選択.N二重線
                Dim 仮Pen As New Pen(引色, 1)
                Return 仮Pen
            Case 種線アプリ選択.Xタテヨコ罫線
                Dim 仮Pen As New Pen(Color.Gainsboro, 1)
                Return 仮Pen
            Case 種線アプリ選択.Yタテ罫線強調
                Dim 仮Pen As New Pen(引色, 1)
                Return 仮Pen
        End Select
        ' Aなし, W罫線混在 and any unlisted kind get a 1px solid pen in 引色. The caller owns every pen
        ' returned by this function.
        Dim 仮破線 As New Pen(引色, 1)
        Return 仮破線
    End Function

    ''' <summary>
    ''' Creates the monochrome screen pens and styles them. Widths are fixed, but the dash patterns
    ''' of G, J and K come from the 点線設定 values of 引親父.色線文字くん. Those values are read only here, so a
    ''' later settings change needs another call. Also makes マイペン_図形選択 dotted. Round start and end
    ''' caps go on pens A to N and W, but not on X, Y or Z.
    ''' </summary>
    Public Sub 初期画面線セット(ByVal 引親父 As 親父クラス)

        画ペン_Aなし = New Pen(Color.PeachPuff, 10)
        画ペン_B極細 = New Pen(Color.Black, 1)
        画ペン_C細線 = New Pen(Color.Black, 1)
        画ペン_D中線 = New Pen(Color.Black, 2)
        画ペン_E太線 = New Pen(Color.Black, 3)
        画ペン_F極太 = New Pen(Color.Black, 5)
        画ペン_G薄い点線 = New Pen(Color.Black, 2)
        画ペン_H細い点線 = New Pen(Color.Black, 2)
        画ペン_I太い点線 = New Pen(Color.Black, 3)

        画ペン_J破線 = New Pen(Color.Black, 2)
        画ペン_K長い破線 = New Pen(Color.Black, 2)
        画ペン_L一点鎖線 = New Pen(Color.Black, 2)
        画ペン_M二点鎖線 = New Pen(Color.Black, 2)
        画ペン_N二重線 = New Pen(Color.Black, 1)
        画ペン_W罫線混在 = New Pen(Color.Gainsboro, 5)
        画ペン_Xタテヨコ罫線 = New Pen(Color.Silver, 1)
        画ペン_Yタテ罫線強調 = New Pen(Color.Black, 1)
        画ペン_Z規定値 = New Pen(Color.Black, 1)
        画ペン_B極細.DashStyle = Drawing2D.DashStyle.Dot
        画ペン_Xタテヨコ罫線.DashStyle = Drawing2D.DashStyle.Dash

        'A薄い点線
        '太さ　薄い点線黒　薄い点線白
        Dim 黒, 白 As Single
        黒 = 引親父.色線文字くん.点線設定A薄い点線黒
        白 = 引親父.色線文字くん.点線設定A薄い点線白
        画ペン_G薄い点線.DashPattern = {黒, 白}
        'B細い点線
        '太さ　破線黒　破線白
        画ペン_H細い点線.DashStyle = Drawing2D.DashStyle.Dot
        画ペン_I太い点線.DashStyle = Drawing2D.DashStyle.Dot
        黒 = 引親父.色線文字くん.点線設定B破線黒
        白 = 引親父.色線文字くん.点線設定B破線白
        画ペン_J破線.DashPattern = {黒, 白}

        '太さ　長い破線黒　長い破線白
        黒 = 引親父.色線文字くん.点線設定C長い破線黒
        白 = 引親父.色線文字くん.点線設定C長い破線白
        画ペン_K長い破線.DashPattern = {黒, 白}
        'D一点鎖線
        画ペン_L一点鎖線.DashStyle = Drawing2D.DashStyle.DashDot
        'E二点鎖線
        画ペン_M二点鎖線.DashStyle = Drawing2D.DashStyle.DashDotDot
        '====================================================
        '選択セルのチェック方法は複数選択なのか仮想候補なのか正式選択なのか分かる方法をもちいる
        'その状態の表示として点線にする
        マイペン_図形選択.DashStyle = Drawing2D.DashStyle.Dot

        画ペン_Aなし.StartCap = Drawing2D.LineCap.Round
        画ペン_B極細.StartCap = Drawing2D.LineCap.Round
        画ペン_C細線.StartCap = Drawing2D.LineCap.Round
        画ペン_D中線.StartCap = Drawing2D.LineCap.Round
        画ペン_E太線.StartCap = Drawing2D.LineCap.Round
        画ペン_F極太.StartCap = Drawing2D.LineCap.Round
        画ペン_G薄い点線.StartCap = Drawing2D.LineCap.Round
        画ペン_H細い点線.StartCap = Drawing2D.LineCap.Round
        画ペン_I太い点線.StartCap = Drawing2D.LineCap.Round

        画ペン_J破線.StartCap = Drawing2D.LineCap.Round
        画ペン_K長い破線.StartCap = Drawing2D.LineCap.Round
        画ペン_L一点鎖線.StartCap = Drawing2D.LineCap.Round
        画ペン_M二点鎖線.StartCap = Drawing2D.LineCap.Round
        画ペン_N二重線.StartCap = Drawing2D.LineCap.Round
        画ペン_W罫線混在.StartCap = Drawing2D.LineCap.Round

        画ペン_Aなし.EndCap = Drawing2D.LineCap.Round
        画ペン_B極細.EndCap = Drawing2D.LineCap.Round
        画ペン_C細線.EndCap = Drawing2D.LineCap.Round
        画ペン_D中線.EndCap = Drawing2D.LineCap.Round
        画ペン_E太線.EndCap = Drawing2D.LineCap.Round
        画ペン_F極太.EndCap = Drawing2D.LineCap.Round
        画ペン_G薄い点線.EndCap = Drawing2D.LineCap.Round
        画ペン_H細い点線.EndCap = Drawing2D.LineCap.Round
        画ペン_I太い点線.EndCap = Drawing2D.LineCap.Round

        画ペン_J破線.EndCap = Drawing2D.LineCap.Round
        画ペン_K長い破線.EndCap = Drawing2D.LineCap.Round
        画ペン_L一点鎖線.EndCap = Drawing2D.LineCap.Round
        画ペン_M二点鎖線.EndCap = Drawing2D.LineCap.Round
        画ペン_N二重線.EndCap = Drawing2D.LineCap.Round
        画ペン_W罫線混在.EndCap = Drawing2D.LineCap.Round
    End Sub

    ''' <summary>
    ''' For the nine horizontal formats, Alignment sets the horizontal position and LineAlignment
    ''' the vertical one. Near is left or top, Far is right or bottom, and Center is the middle.
    ''' </summary>
    Public Sub 初期SFセット()
        SF右下.Alignment = StringAlignment.Far
        SF右下.LineAlignment = StringAlignment.Far
        SF右上.Alignment = StringAlignment.Far
        SF右上.LineAlignment = StringAlignment.Near
        SF右中.Alignment = StringAlignment.Far
        SF右中.LineAlignment = StringAlignment.Center
        SF左下.Alignment = StringAlignment.Near
        SF左下.LineAlignment = StringAlignment.Far
        SF左上.Alignment = StringAlignment.Near
        SF左上.LineAlignment = StringAlignment.Near
        SF左中.Alignment = StringAlignment.Near
        SF左中.LineAlignment = StringAlignment.Center
        SF中下.Alignment = StringAlignment.Center
        SF中下.LineAlignment = StringAlignment.Far
        SF中上.Alignment = StringAlignment.Center
        SF中上.LineAlignment = StringAlignment.Near
        SF中中.Alignment = StringAlignment.Center
        SF中中.LineAlignment = StringAlignment.Center
        ' The タテ formats lay text out in columns whose lines advance right to left. In that layout
        ' Alignment places text along a column (Near top, Far bottom), and LineAlignment across
        ' the columns counting from the right (Near right, Far left). So SF右上タテ is Near/Near,
        ' SF左下タテ is Far/Far, and SF中下タテ is Far/Center.
        SF右下タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF右上タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF右中タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF左下タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF左上タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF左中タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF中下タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF中上タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical
        SF中中タテ.FormatFlags = StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.DirectionVertical

        SF右下タテ.Alignment = StringAlignment.Far
        SF右下タテ.LineAlignment = StringAlignment.Near
        SF右上タテ.Alignment = StringAlignment.Near
        SF右上タテ.LineAlignment = StringAlignment.Near
        SF右中タテ.Alignment = StringAlignment.Center
        SF右中タテ.LineAlignment = StringAlignment.Near
        SF左下タテ.Alignment = StringAlignment.Far
        SF左下タテ.LineAlignment = StringAlignment.Far
        SF左上タテ.Alignment = StringAlignment.Near
        SF左上タテ.LineAlignment = StringAlignment.Far
        SF左中タテ.Alignment = StringAlignment.Center
        SF左中タテ.LineAlignment = StringAlignment.Far
        SF中下タテ.Alignment = StringAlignment.Far
        SF中下タテ.LineAlignment = StringAlignment.Center
        SF中上タテ.Alignment = StringAlignment.Near
        SF中上タテ.LineAlignment = StringAlignment.Center
        SF中中タテ.Alignment = StringAlignment.Center
        SF中中タテ.LineAlignment = StringAlignment.Center
    End Sub

    ''' <summary>
    ''' Paints the top-right title box, drawing nothing when the right frame is hidden or has zero
    ''' columns. On screen the box is cleared white, the text is drawn in フォント_Bタイトル欄, and the box
    ''' is framed. In print the background and frame are skipped. The text always sits
    ''' bottom-centered via SF中下.
    ''' </summary>
    Friend Sub 画面更新右上(ByRef 引親父 As 親父クラス, ByRef g As Graphics, ByVal レクト As RectangleF, ByVal ズーム As Single, ByVal 印刷です As Boolean)
        If 引親父.アプリ設定.右下枠_表示する = False Then Exit Sub
        If 引親父.アプリ設定.右下枠リスト表示列数 = 0 Then Exit Sub

        If 印刷です = False Then
            g.FillRectangle(マイブラシ_白背景, レクト)
        End If

        Dim sf As StringFormat = SF中下
        Dim 仮ブラシ As SolidBrush = マイブラシ_黒
        Dim 仮フォント As Font = フォント_Bタイトル欄

        Dim 文字列 As String = 引親父.アプリ設定.右上枠文字列
        ' In print the title font is recomputed for the G左上右上 font class at ズーム and replaces the
        ' screen font.
        If 印刷です Then
            仮フォント = 引親父.色線文字くん.引用フォント(種フォント分類用.G左上右上, 100, "", ズーム)
        End If
        g.DrawString(文字列, 仮フォント, 仮ブラシ, レクト, sf)
        If 印刷です = False Then
            外周枠(g, レクト)
        End If
    End Sub

    ''' <summary>
    ''' Paints the top-left corner box. It splits at the width of left column 0, converted as 幅M ×
    ''' 比率m2p × ズーム: with width 200, 幅M 10, 比率m2p 3 and ズーム 1, the name part is 30 wide and the date
    ''' part 170. On screen the name part is header-gray with a separator line; in print the date
    ''' part becomes the whole box.
    ''' </summary>
    Friend Sub 画面更新左上(ByRef 引親父 As 親父クラス, ByRef g As Graphics, ByVal レクト As RectangleF, ByVal ズーム As Single, ByVal 印刷です As Boolean)

        Dim 仮Left, 仮Top, 仮Right, 仮Bottom, 仮幅, 仮高 As Single
        If 印刷です = False Then
            g.FillRectangle(マイブラシ_白背景, レクト)
        End If

        仮Left = レクト.Left
        仮Top = レクト.Top
        仮Right = レクト.Right
        仮Bottom = レクト.Bottom
        仮幅 = レクト.Width
        仮高 = レクト.Height
        Dim 左枠幅 As Single = 引親父.工程要素くん.左列リスト(0).幅M * 比率m2p * ズーム
        Dim 残り幅 As Single = 仮幅 - 左枠幅
        Dim レクト名 As New RectangleF(仮Left, 仮Top, 左枠幅, 仮高)
        Dim レクト日付 As New RectangleF(仮Left + 左枠幅, 仮Top, 残り幅, 仮高)
        If 印刷です = False Then
            g.FillRectangle(マイブラシ_ヘッダー背景, レクト名)
            g.DrawLine(マイペン_ヨコ罫線ヘッダー, レクト日付.Left, 仮Top, レクト日付.Left, 仮Bottom)
        Else
            レクト日付 = レクト
        End If
        Dim 仮ブラシ As SolidBrush = マイブラシ_黒
        Dim 仮フォント As Font = フォント_Bタイトル欄
        Dim 文字列 As String = 引親父.アプリ設定.左上枠文字列1
        Dim sf As StringFormat = SF右上

        Dim 文字列2 As String = 引親父.アプリ設定.左上枠文字列2
        If 印刷です Then
            仮フォント = 引親父.色線文字くん.引用フォント(種フォント分類用.G左上右上, 100, "", ズーム)
        End If
        ' With the diagonal option, a line runs from the date part's top-left to its bottom-right
        ' corner. 左上枠文字列1 goes bottom-left and 左上枠文字列2 top-right, one on each side of the line.
        ' Without it, only 文字列1 is drawn, bottom-centered. The Single corners convert to Integer
        ' with half-to-even rounding.
        If 引親父.アプリ設定.左上枠斜め線有り Then
            Dim x1 As Integer = レクト日付.Left
            Dim y1 As Integer = レクト日付.Top
            Dim x2 As Integer = レクト日付.Right
            Dim y2 As Integer = レクト日付.Bottom
            If 印刷です Then
                Dim 罫線ペン As Pen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.D枠内線, ズーム)
                g.DrawLine(罫線ペン, x1, y1, x2, y2)
            Else
                g.DrawLine(マイペン_黒1, x1, y1, x2, y2)
            End If
            Dim sf2 As StringFormat = SF左下
            g.DrawString(文字列, 仮フォント, 仮ブラシ, レクト日付, sf2)
            g.DrawString(文字列2, 仮フォント, 仮ブラシ, レクト日付, sf)
        Else
            Dim sf2 As StringFormat = SF中下
            g.DrawString(文字列, 仮フォント, 仮ブラシ, レクト日付, sf2)
        End If

        If 印刷です = False Then
            外周枠(g, レクト)
        End If
    End Sub
    ''' <summary>
    ''' Frames a pane with the 1px black separator pen, after 座標.丸めエフtoアイレクト rounds the float
    ''' rectangle to integers. The pane routines call this last, so the frame stays above every
    ''' layer.
    ''' </summary>
    Public Sub 外周枠(ByRef g As Graphics, ByVal レクト As RectangleF)
        Dim 整数レクト As Rectangle = 座標.丸めエフtoアイレクト(レクト)
        g.DrawRectangle(マイペン_区切り線, 整数レクト)
    End Sub

    ''' <summary>
    ''' Paints the upper middle pane from 上行リスト for a range of columns and rows. Layers are drawn
    ''' over the union of the range's cells: base, column backgrounds, print-range shading,
    ''' horizontal then vertical rules, and calendar text on top. No print flag is passed to the
    ''' layers, so they all use screen coordinates.
    ''' </summary>
    Public Sub 画面更新中上(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal レクト As RectangleF, ByRef 引親父 As 親父クラス)
        ' Clamping keeps a scroll range that extends past the list ends drawable; for example,
        ' columns -2 to 500 with 300 columns become 0 to 299.
        If 開始列 < 0 Then 開始列 = 0
        If 終了列 > 引親父.工程要素くん.中列リスト.Count - 1 Then 終了列 = 引親父.工程要素くん.中列リスト.Count - 1

        If 開始行 < 0 Then 開始行 = 0
        If 終了行 > 引親父.工程要素くん.上行リスト.Count - 1 Then 終了行 = 引親父.工程要素くん.上行リスト.Count - 1

        Dim l As Integer = 引親父.工程要素くん.中列リスト(開始列).画面左P
        Dim w As Integer = 引親父.工程要素くん.中列リスト(終了列).画面右P - l
        Dim t As Integer = 引親父.工程要素くん.上行リスト(開始行).画面上P
        Dim h As Integer = 引親父.工程要素くん.上行リスト(終了行).画面下P - t
        Dim 描画用レクト As New Rectangle(l, t, w, h)
        背景_ベース(g, 描画用レクト)
        背景_中上_各列(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        背景_印刷範囲外(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父, True)
        罫線ヨコ_中上(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        罫線タテ_中(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父, True)
        文字カレンダー_中上下(開始列, 終了列, 開始行, 終了行, g, 引親父, True)
        外周枠(g, レクト)
    End Sub

    ''' <summary>
    ''' Paints the lower middle pane, the main grid, in a fixed order where each later layer draws
    ''' over the earlier ones. Backgrounds come first: base, optional alternating rows, column, row
    ''' and cell colors, weekday or master holiday bands, a white re-fill of text-type rows, then
    ''' print-range shading. Then come horizontal rules, vertical rules, the blue split lines for
    ''' the row indices in リスト, calendar text, cell text and the frame. Reordering changes which
    ''' fill wins; the weekday bands, for example, paint over cell colors.
    ''' </summary>
    Public Sub 画面更新中下(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal レクト As RectangleF, ByRef 引親父 As 親父クラス, ByVal リスト As List(Of Integer))
        If 開始列 < 0 Then 開始列 = 0
        If 終了列 > 引親父.工程要素くん.中列リスト.Count - 1 Then 終了列 = 引親父.工程要素くん.中列リスト.Count - 1

        If 開始行 < 0 Then 開始行 = 0
        If 終了行 > 引親父.工程要素くん.下行リスト.Count - 1 Then 終了行 = 引親父.工程要素くん.下行リスト.Count - 1

        Dim l As Integer = 引親父.工程要素くん.中列リスト(開始列).画面左P
        Dim w As Integer = 引親父.工程要素くん.中列リスト(終了列).画面右P - l
        Dim t As Integer = 引親父.工程要素くん.下行リスト(開始行).画面上P
        Dim h As Integer = 引親父.工程要素くん.下行リスト(終了行).画面下P - t
        Dim 描画用レクト As New Rectangle(l, t, w, h)
        背景_ベース(g, 描画用レクト)

        ' Alternating rows go first, so the explicit column, row and cell colors that follow
        ' override the stripe.
        If 引親父.アプリ設定.帳票設定_背景を白灰交互にする Then
            背景_中上下_各行白黒交互(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        End If
        背景_中_各列(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        背景_中上下_各行(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        背景_中_各セル(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        ' Master mode paints holiday bands from the x ranges held in 休日X範囲リストM instead of
        ' per-column weekday colors.
        If マスターモードです = False Then
            背景_中_曜日列(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        Else
            背景_中_曜日列マスター用(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        End If
        背景_文字行塗りつぶし(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        背景_印刷範囲外(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父, False)
        罫線ヨコ_中下(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        罫線タテ_中(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父, False)
        罫線ヨコ_中下分割線_画面描画のみコード(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父, リスト)
        文字カレンダー_中上下(開始列, 終了列, 開始行, 終了行, g, 引親父, False)
        文字描画各セル_中下(開始列, 終了列, 開始行, 終了行, g, 引親父)
        外周枠(g, レクト)
    End Sub


    ''' <summary>
    ''' Paints the lower left pane: backgrounds, rules, row headers, cell text and cell images, all
    ''' at screen coordinates.
    ''' </summary>
    Public Sub 画面更新左下(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal レクト As RectangleF, ByRef 引親父 As 親父クラス)
        Dim l, t, w, h As Integer
        ' A start below 0 or an end past the lists makes this pane draw nothing, where the middle
        ' panes clamp instead. The end column is then capped at 左下列リスト表示列数, an inclusive index.
        If 開始列 < 0 Then Exit Sub
        If 終了列 > 引親父.工程要素くん.左列リスト.Count - 1 Then Exit Sub

        If 開始行 < 0 Then Exit Sub
        If 終了行 > 引親父.工程要素くん.下行リスト.Count - 1 Then Exit Sub

        Dim 表示できる最後列 As Integer = 引親父.アプリ設定.左下列リスト表示列数
        If 終了列 > 表示できる最後列 Then 終了列 = 表示できる最後列

        l = 引親父.工程要素くん.左列リスト(開始列).画面左P
        w = 引親父.工程要素くん.左列リスト(終了列).画面右P - l
        t = 引親父.工程要素くん.下行リスト(開始行).画面上P
        h = 引親父.工程要素くん.下行リスト(終了行).画面下P - t
        Dim 描画用レクト As New Rectangle(l, t, w, h)
        背景_ベース(g, 描画用レクト)
        If 引親父.アプリ設定.帳票設定_背景を白灰交互にする Then
            背景_中上下_各行白黒交互(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        End If


        背景_左右_各セル(g, 描画用レクト, 種どのDGV.左下, 引親父)
        罫線タテヨコ_左右(g, 描画用レクト, 引親父, True)

        文字ヘッダー(開始列, 終了列, 開始行, 終了行, g, 引親父)
        ' The screen zoom ズームイチ serves as the text scale for both text and images; the print paths
        ' inside those routines replace it with 用紙拡大率 × セル文字強制調整比率.
        Dim wariai As Decimal = ズームイチ
        文字描画各セル左右(開始行, 終了行, g, 引親父, 種どのDGV.左下, wariai)
        画像描画各セル左右(開始行, 終了行, g, 引親父, 種どのDGV.左下, wariai)
        外周枠(g, レクト)
    End Sub
    ''' <summary>
    ''' Draws the text of the middle cells for the row and column range. Each text object finds its
    ''' own column through 所属列, and only those between 開始列 and 終了列 are drawn, in that column's cell
    ''' rectangle. Rows whose 中セル文字リスト is Nothing are skipped; row visibility is not checked here.
    ''' </summary>
    Public Sub 文字描画各セル_中下(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            Dim 中セル文字リスト As List(Of セル文字クラス) = 行要素.中セル文字リスト
            If IsNothing(中セル文字リスト) Then Continue For
            For Each 文字クラス As セル文字クラス In 中セル文字リスト
                Dim idx As Integer = 文字クラス.所属列(引親父)
                If 開始列 <= idx And idx <= 終了列 Then
                    Dim 列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(idx)
                    Dim 仮幅 As Single = 列要素.画面幅P
                    Dim 仮上 As Single = 行要素.画面上P
                    Dim 仮高 As Single = 行要素.画面高P
                    Dim 仮左 As Single = 列要素.画面左P
                    Dim 仮中X As Single = 仮左 + 仮幅 / 2
                    Dim 仮中y As Single = 仮上 + 仮高 / 2
                    ' In print every coordinate switches to the 印刷 values and the text zoom
                    ' becomes 用紙拡大率 × セル文字強制調整比率 (0.5 × 2 = 1, for example); on screen the zoom is
                    ' ズームイチ.
                    If 印刷です Then
                        仮上 = 行要素.印刷上P
                        仮左 = 列要素.印刷左P
                        仮高 = 行要素.印刷高P
                        仮幅 = 列要素.印刷幅P
                        仮中X = 仮左 + 仮幅 / 2
                        仮中y = 仮上 + 仮高 / 2
                    End If
                    Dim 文字描画用レクト As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                    ' J文字タテ rows use the forced vertical layout, and every kind other than J, K, L
                    ' and M uses normal cell text.
                    Select Case 行要素.パブ行属性
                        Case 行属性.J文字タテ
                            If 印刷です Then
                                Dim 文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * セル文字強制調整比率
                                文字クラス.行属性により強制文字描画たて(g, 文字描画用レクト, 文字ズーム, 引親父, 印刷です, 行要素.文字情報くん)
                            Else
                                Dim 文字ズーム As Single = ズームイチ
                                文字クラス.行属性により強制文字描画たて(g, 文字描画用レクト, 文字ズーム, 引親父, 印刷です, 行要素.文字情報くん)
                            End If
                        ' Nothing is drawn here for K, L and M rows; 文字カレンダー_中上下 draws their text
                        ' across whole spans through 文字描画範囲セル.
                        Case 行属性.K文字週間, 行属性.L文字月間, 行属性.M文字年間
                        Case Else
                            If 印刷です Then
                                Dim 文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * セル文字強制調整比率
                                文字クラス.文字描画(g, 文字描画用レクト, 文字ズーム, 引親父, 印刷です, 行要素.文字情報くん)
                            Else
                                Dim 文字ズーム As Single = ズームイチ
                                文字クラス.文字描画(g, 文字描画用レクト, 文字ズーム, 引親父, 印刷です, 行要素.文字情報くん)
                            End If


                    End Select
                End If
            Next
        Next

    End Sub
    '休日範囲リストM

    Public Sub 文字描画各セル左右(ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByRef 引親父 As 親父クラス, ByVal 左右 As 種どのDGV, ByVal 文字ズーム As Single, Optional ByVal 印刷です As Boolean = False)
        ' Draws the text of each visible left or right cell, row by row. For the right pane
        ' nothing is drawn when that pane is hidden.
        If 引親父.アプリ設定.右下枠_表示する = False And 左右 = 種どのDGV.右下 Then Exit Sub

        Dim 表示開始列 As Integer = 0
        Dim 表示終了列 As Integer
        Select Case 左右
            Case 種どのDGV.左下
                ' In a one-line If the Else belongs to the inner If. On screen the start therefore
                ' stays 0; only in print does 帳票設定_左番号表示する choose 0 (number column shown) or 1
                ' (number column skipped).
                If 印刷です Then If 引親父.アプリ設定.帳票設定_左番号表示する Then 表示開始列 = 0 Else 表示開始列 = 1

                表示終了列 = 引親父.アプリ設定.左下列リスト表示列数
            ' The left end equals the count itself and the right end is count − 1. With both
            ' counts at 3, the left pane draws columns 0–3, including header column 0, and the
            ' right pane draws 0–2.
            Case 種どのDGV.右下
                表示終了列 = 引親父.アプリ設定.右下枠リスト表示列数 - 1
        End Select
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim セル左右リスト As List(Of セル要素クラス左右)
                If 左右 = 種どのDGV.左下 Then
                    セル左右リスト = 行要素.左セル要素リスト
                Else
                    セル左右リスト = 行要素.右セル要素リスト
                End If
                For 列 As Integer = 表示開始列 To 表示終了列
                    Dim 列要素 As 列要素左右クラス
                    If 左右 = 種どのDGV.左下 Then
                        列要素 = 引親父.工程要素くん.左列リスト(列)
                    Else
                        列要素 = 引親父.工程要素くん.右列リスト(列)
                    End If
                    Dim 仮左 As Integer = 列要素.画面左P
                    Dim 仮上 As Integer = 行要素.画面上P
                    Dim 仮右 As Integer = 列要素.画面右P
                    Dim 仮下 As Integer = 行要素.画面下P
                    If 印刷です Then
                        仮左 = 列要素.印刷左P
                        仮上 = 行要素.印刷上P
                        仮右 = 列要素.印刷右P
                        仮下 = 行要素.印刷下P
                    End If
                    Dim 文字描画用レクト As New RectangleF(仮左, 仮上, 仮右 - 仮左, 仮下 - 仮上)
                    ' セル左右リスト is indexed by column, so every visible row needs at least 表示終了列 + 1
                    ' cells or the indexer throws ArgumentOutOfRangeException.
                    Dim 仮セル左右 As セル要素クラス左右 = セル左右リスト(列)
                    If 印刷です Then
                        Dim 印刷文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * セル文字強制調整比率
                        仮セル左右.文字描画(g, 文字描画用レクト, 印刷文字ズーム, 引親父, 印刷です)
                    Else
                        仮セル左右.文字描画(g, 文字描画用レクト, 文字ズーム, 引親父, 印刷です)
                    End If

                Next
            End If

        Next
    End Sub
    ''' <summary>
    ''' Draws the images anchored in the first data column of the left or right cells. Each image
    ''' box spans from that column to the last shown column, and down 画像行数 rows from the anchor row,
    ''' cut off at 終了行. An anchor at row 5 with 3 rows covers rows 5–7, or 5–6 when 終了行 is 6.
    ''' </summary>
    Public Sub 画像描画各セル左右(ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByRef 引親父 As 親父クラス, ByVal 引左右 As 種どのDGV, ByVal 文字ズーム As Single, Optional ByVal 印刷です As Boolean = False)

        If 引親父.アプリ設定.右下枠_表示する = False And 引左右 = 種どのDGV.右下 Then Exit Sub

        Dim 表示開始列 As Integer = 0
        Dim 表示終了列 As Integer
        Select Case 引左右
            Case 種どのDGV.左下
                If 印刷です Then If 引親父.アプリ設定.帳票設定_左番号表示する Then 表示開始列 = 0 Else 表示開始列 = 1
                表示終了列 = 引親父.アプリ設定.左下列リスト表示列数
            Case 種どのDGV.右下
                表示終了列 = 引親父.アプリ設定.右下枠リスト表示列数 - 1
        End Select
        Dim 始列番号 As Integer
        ' The anchor column is 1 on the left, skipping header column 0, and 0 on the right. The
        ' box spans from it to 表示終了列 whatever 表示開始列 is.
        If 引左右 = 種どのDGV.左下 Then 始列番号 = 1 Else 始列番号 = 0
        Dim 始列要素, 最終列要素 As 列要素左右クラス
        If 引左右 = 種どのDGV.左下 Then
            始列要素 = 引親父.工程要素くん.左列リスト(始列番号)
            最終列要素 = 引親父.工程要素くん.左列リスト(表示終了列)
        Else
            始列要素 = 引親父.工程要素くん.右列リスト(始列番号)
            最終列要素 = 引親父.工程要素くん.右列リスト(表示終了列)
        End If
        Dim 仮左 As Integer = 始列要素.画面左P
        Dim 仮右 As Integer = 最終列要素.画面右P

        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim セル左右リスト As List(Of セル要素クラス左右)
                If 引左右 = 種どのDGV.左下 Then
                    セル左右リスト = 行要素.左セル要素リスト
                Else
                    セル左右リスト = 行要素.右セル要素リスト
                End If
                Dim 仮セル左右 As セル要素クラス左右 = セル左右リスト(始列番号)

                ' A 画像ID of zero or below means the row holds no image anchor.
                If 仮セル左右.画像ID <= 0 Then Continue For

                Dim 終行番号 As Integer = 行 + 仮セル左右.画像行数 - 1

                If 終行番号 > 終了行 Then 終行番号 = 終了行
                Dim 終了行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(終行番号)
                Dim 仮上 As Integer = 行要素.画面上P
                Dim 仮下 As Integer = 終了行要素.画面下P
                If 印刷です Then
                    仮上 = 行要素.印刷上P
                    仮下 = 終了行要素.印刷下P
                    仮左 = 始列要素.印刷左P
                    仮右 = 最終列要素.印刷右P
                End If
                ' The box is cleared white before the image is drawn and outlined after it, so the
                ' frame stays visible over the picture. In print the frame uses the inner-rule pen
                ' scaled by 調整線図イチ × 用紙拡大率.
                Dim 描画用レクト As New RectangleF(仮左, 仮上, 仮右 - 仮左, 仮下 - 仮上)
                Dim 整数レクト As Rectangle = 座標.丸めエフtoアイレクト(描画用レクト)
                Dim ペン As Pen = マイペン_黒1
                Dim ブラシ As New SolidBrush(Color.White)
                g.FillRectangle(ブラシ, 整数レクト)

                If 印刷です Then
                    ペン = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.D枠内線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                    Dim 印刷文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * セル文字強制調整比率
                    仮セル左右.画像描画(g, 描画用レクト, 印刷文字ズーム, 引親父, 印刷です)
                Else
                    仮セル左右.画像描画(g, 描画用レクト, 文字ズーム, 引親父, 印刷です)

                End If
                g.DrawRectangle(ペン, 整数レクト)

            End If

        Next
    End Sub

    ''' <summary>
    ''' Writes the row header into left column 0 of each visible row in range.
    ''' </summary>
    Public Sub 文字ヘッダー(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)

        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する = False Then Continue For
            Dim 列要素 As 列要素左右クラス = 引親父.工程要素くん.左列リスト(0)

            Dim 仮上 As Decimal = 行要素.画面上P
            Dim 仮高 As Decimal = 行要素.画面高P
            Dim 仮左 As Decimal = 列要素.画面左P
            Dim 仮幅 As Decimal = 列要素.画面幅P
            If 印刷です Then
                仮左 = 列要素.印刷左P
                仮上 = 行要素.印刷上P
                仮幅 = 列要素.印刷幅P
                仮高 = 行要素.印刷高P
            End If
            Dim 描画用レクト As New RectangleF(仮左, 仮上, 仮幅, 仮高)
            Dim sf As New StringFormat
            sf.LineAlignment = StringAlignment.Center
            sf.Alignment = StringAlignment.Center
            Dim ブラシ As SolidBrush = マイブラシ_黒
            ' The header text is the 1-based row number (row index 4 shows 5) in black. On screen,
            ' any row kind other than A通常行 shows its 行属性文字列 in blue instead. Print always shows
            ' the number, in a font from 引用フォント at 用紙拡大率 × セル文字強制調整比率.
            Dim 行ヘッダー文字列 As String = (行 + 1).ToString
            If 印刷です = False Then
                Select Case 行要素.パブ行属性
                    Case 行属性.A通常行
                    Case Else
                        行ヘッダー文字列 = 行要素.行属性文字列
                        ブラシ = マイブラシ_青
                End Select
            End If

            Dim 仮フォント As Font = フォント_Yヘッダー
            If 印刷です Then
                Dim 文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * セル文字強制調整比率
                仮フォント = 引親父.色線文字くん.引用フォント(種フォント分類用.Dセル左, 90, "", 文字ズーム)
            End If
            ' In print the rectangle grows by 100 on every side while keeping its center, so
            ' scaled text is not wrapped or clipped by the narrow cell. A cell at (10, 20) sized
            ' 30×15 becomes (−90, −80) sized 230×215, and both are centered on (25, 27.5).
            If 印刷です Then 描画用レクト = New RectangleF(仮左 - 100, 仮上 - 100, 仮幅 + 200, 仮高 + 200)
            g.DrawString(行ヘッダー文字列, 仮フォント, ブラシ, 描画用レクト, sf)
        Next
    End Sub

    ''' <summary>
    ''' Paints the lower right pane with the same layering as the lower left one, minus the row
    ''' headers. It draws nothing when the right frame is hidden or has zero columns, or when the
    ''' range reaches past the list ends.
    ''' </summary>
    Public Sub 画面更新右下(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal レクト As RectangleF, ByRef 引親父 As 親父クラス)
        If 引親父.アプリ設定.右下枠_表示する = False Then Exit Sub
        If 引親父.アプリ設定.右下枠リスト表示列数 = 0 Then Exit Sub

        If 開始列 < 0 Then Exit Sub
        If 終了列 > 引親父.工程要素くん.右列リスト.Count - 1 Then Exit Sub

        If 開始行 < 0 Then Exit Sub
        If 終了行 > 引親父.工程要素くん.下行リスト.Count - 1 Then Exit Sub

        ' The end column is capped at the last shown right column; with 4 shown columns, 終了列 6
        ' becomes 3.
        If 終了列 > 引親父.アプリ設定.右下枠リスト表示列数 - 1 Then 終了列 = 引親父.アプリ設定.右下枠リスト表示列数 - 1

        Dim l As Integer = 引親父.工程要素くん.右列リスト(開始列).画面左P
        Dim w As Integer = 引親父.工程要素くん.右列リスト(終了列).画面右P - l
        Dim t As Integer = 引親父.工程要素くん.下行リスト(開始行).画面上P
        Dim h As Integer = 引親父.工程要素くん.下行リスト(終了行).画面下P - t
        Dim 描画用レクト As New Rectangle(l, t, w, h)
        背景_ベース(g, 描画用レクト)

        If 引親父.アプリ設定.帳票設定_背景を白灰交互にする Then
            背景_中上下_各行白黒交互(開始列, 終了列, 開始行, 終了行, g, 描画用レクト, 引親父)
        End If
        背景_左右_各セル(g, 描画用レクト, 種どのDGV.右下, 引親父)
        罫線タテヨコ_左右(g, 描画用レクト, 引親父, False)
        Dim wariai As Decimal = ズームイチ
        文字描画各セル左右(開始行, 終了行, g, 引親父, 種どのDGV.右下, wariai)
        画像描画各セル左右(開始行, 終了行, g, 引親父, 種どのDGV.右下, wariai)
        外周枠(g, レクト)
    End Sub
    Public Sub 背景_ベース(ByRef g As Graphics, ByVal レクト As RectangleF)
        g.FillRectangle(マイブラシ_白背景, レクト)
    End Sub

    Public Sub 背景_中上_各列(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
    End Sub
    ''' <summary>
    ''' Fills each column in range with its ノンシリ背景 over the full height of the range rectangle.
    ''' Color.Empty means no column color and leaves the lower layers showing. A new SolidBrush is
    ''' created for each filled column.
    ''' </summary>
    Public Sub 背景_中_各列(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)

        For 列 As Integer = 開始列 To 終了列
            Dim 列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(列)
            Dim 仮左 As Single = 列要素.画面左P
            Dim 仮上 As Single = 描画範囲レクト.Top
            Dim 仮幅 As Single = 列要素.画面幅P
            Dim 仮高 As Single = 描画範囲レクト.Height
            If 印刷です Then
                仮左 = 列要素.印刷左P
                仮上 = 描画範囲レクト.Top
                仮幅 = 列要素.印刷幅P
                仮高 = 描画範囲レクト.Height
            End If

            Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
            If 列要素.ノンシリ背景 <> Color.Empty Then
                Dim ブラシ As New SolidBrush(列要素.ノンシリ背景)
                g.FillRectangle(ブラシ, 描画範囲)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Repaints white, across the range width, every visible row of kinds B, C, H, K, L, M, N and
    ''' O; all other kinds go to the next row. 画面更新中下 calls this after the weekday bands, so these
    ''' rows end up plain white whatever color lies beneath.
    ''' </summary>
    Public Sub 背景_文字行塗りつぶし(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)

        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            Select Case 行要素.パブ行属性
                Case 行属性.B暦年
                Case 行属性.C暦月
                Case 行属性.H月間安全衛生目標リスト
                Case 行属性.K文字週間
                Case 行属性.L文字月間
                Case 行属性.M文字年間
                Case 行属性.Nタテ線なし
                Case 行属性.O背景なし
                Case Else
                    Continue For
            End Select
            If 行要素.表示する Then
                Dim 仮上 As Single = 行要素.画面上P
                Dim 仮左 As Single = 描画範囲レクト.Left
                Dim 仮高 As Single = 行要素.画面高P
                Dim 仮幅 As Single = 描画範囲レクト.Width
                If 印刷です Then
                    仮上 = 行要素.印刷上P
                    仮左 = 描画範囲レクト.Left
                    仮高 = 行要素.印刷高P
                    仮幅 = 描画範囲レクト.Width
                End If
                Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                Dim ブラシ As Brush = マイブラシ_白
                g.FillRectangle(ブラシ, 描画範囲)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Master-mode holiday bands. Each PointF in the list is an x span, with X the left edge and Y
    ''' the right edge, not a point: (120, 180) paints a band 60 wide over the full height of the
    ''' range. An empty list draws nothing.
    ''' </summary>
    Public Sub 背景_中_曜日列マスター用(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        Dim リストM As New List(Of PointF)
        If 印刷です Then
            リストM = 引親父.休日X範囲リストM印刷
        Else
            リストM = 引親父.休日X範囲リストM
        End If
        If リストM.Count = 0 Then Exit Sub

        Dim 仮上 As Single = 描画範囲レクト.Top
        Dim 仮高 As Single = 描画範囲レクト.Height
        For Each 休日範囲 As PointF In リストM
            Dim 仮始点 As Single = 休日範囲.X
            Dim 仮終点 As Single = 休日範囲.Y
            Dim 仮幅 As Single = 仮終点 - 仮始点
            Dim 描画範囲 As New RectangleF(仮始点, 仮上, 仮幅, 仮高)
            ' Only in print with 詳細曜日ハッチ使う do hatch numbers 2 to 4 go through 曜日詳細ハッチ描画; any other
            ' number, and every screen draw, use the plain 日曜休日 brush.
            If 印刷です And 引親父.印刷設定くん.詳細曜日ハッチ使う Then
                Dim ハッチ番号 As Integer = 引親父.色線文字くん.取得ハッチ番号(種列背景.日曜休日)
                Select Case ハッチ番号
                    Case 2, 3, 4
                        引親父.色線文字くん.曜日詳細ハッチ描画(g, 描画範囲, 種列背景.日曜休日)
                    Case Else
                        Dim ブラシ As Brush = 引親父.色線文字くん.取得曜日ブラシ(種列背景.日曜休日)
                        g.FillRectangle(ブラシ, 描画範囲)
                End Select
            Else
                Dim ブラシ As Brush = 引親父.色線文字くん.取得曜日ブラシ(種列背景.日曜休日)
                g.FillRectangle(ブラシ, 描画範囲)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Per-column weekday coloring. 平日 columns are skipped; every other 曜日背景 is filled over the
    ''' full range height with its brush, or through 曜日詳細ハッチ描画 in print when detailed hatching is on
    ''' and the hatch number is 2 to 4.
    ''' </summary>
    Public Sub 背景_中_曜日列(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        For 列 As Integer = 開始列 To 終了列
            Dim 列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(列)

            Dim 仮左 As Single = 列要素.画面左P
            Dim 仮上 As Single = 描画範囲レクト.Top
            Dim 仮幅 As Single = 列要素.画面幅P
            Dim 仮高 As Single = 描画範囲レクト.Height
            If 印刷です Then
                仮左 = 列要素.印刷左P
                仮上 = 描画範囲レクト.Top
                仮幅 = 列要素.印刷幅P
                仮高 = 描画範囲レクト.Height
            End If
            Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
            Select Case 列要素.曜日背景
                Case 種列背景.平日
                    Continue For
            End Select
            If 印刷です And 引親父.印刷設定くん.詳細曜日ハッチ使う Then
                Dim ハッチ番号 As Integer = 引親父.色線文字くん.取得ハッチ番号(列要素.曜日背景)
                Select Case ハッチ番号
                    Case 2, 3, 4
                        引親父.色線文字くん.曜日詳細ハッチ描画(g, 描画範囲, 列要素.曜日背景)
                    Case Else
                        Dim ブラシ As Brush = 引親父.色線文字くん.取得曜日ブラシ(列要素.曜日背景)
                        g.FillRectangle(ブラシ, 描画範囲)
                End Select
            Else
                Dim ブラシ As Brush = 引親父.色線文字くん.取得曜日ブラシ(列要素.曜日背景)
                g.FillRectangle(ブラシ, 描画範囲)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Draws the start-time label as an orange box 60 wide and 12 high. Its left edge is 30 left of
    ''' the point, and it normally sits 80 above. If that top would be under 10, the box moves 80
    ''' below instead: a point at (200, 50) gives 50 − 80 = −30, so the box goes to (170, 130).
    ''' Empty text draws nothing.
    ''' </summary>
    Friend Sub 起点日時ハンドル描画(ByVal g As Graphics, ByVal 丸め座標 As Point, ByVal 文字列 As String)
        Dim 半分上 As Decimal = 丸め座標.Y - 80
        If 半分上 < 10 Then 半分上 = 丸め座標.Y + 80
        Dim left As Decimal = 丸め座標.X - 30
        Dim 幅 As Decimal = 12
        Dim 高 As Decimal = 60
        Dim レクト As New RectangleF(left, 半分上, 高, 幅)
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        If 文字列 <> "" Then
            Dim ブラシ As SolidBrush = マイブラシ_黒
            g.FillRectangle(マイブラシ_橙, レクト)
            g.DrawString(文字列, マイフォント日付, ブラシ, レクト, sf)
        End If


    End Sub
    ''' <summary>
    ''' End-time label: same vertical rule as the start label, but the box starts 10 right of the
    ''' point and is 24 high.
    ''' </summary>
    Friend Sub 終点日時ハンドル描画(ByVal g As Graphics, ByVal 丸め座標 As Point, ByVal 文字列 As String)
        Dim 半分上 As Decimal = 丸め座標.Y - 80
        If 半分上 < 10 Then 半分上 = 丸め座標.Y + 80
        Dim left As Decimal = 丸め座標.X + 10
        Dim 幅 As Decimal = 24
        Dim 高 As Decimal = 60
        Dim レクト As New RectangleF(left, 半分上, 高, 幅)
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center
        If 文字列 <> "" Then
            g.FillRectangle(マイブラシ_橙, レクト)
            Dim ブラシ As SolidBrush = マイブラシ_黒
            g.DrawString(文字列, マイフォント日付, ブラシ, レクト, sf)
        End If

    End Sub
    ''' <summary>
    ''' Outlines an 8×8 square centered on the point; 半分 is 4, so the point (50, 50) gives a square
    ''' from (46, 46) to (54, 54).
    ''' </summary>
    Public Sub 点ハンドル描画(ByRef g As Graphics, ByVal 丸め座標 As Point)
        Dim 大きさ As Integer = 8
        Dim 半分 As Integer = 大きさ / 2
        Dim レクト As New Rectangle(丸め座標.X - 半分, 丸め座標.Y - 半分, 大きさ, 大きさ)
        g.DrawRectangle(マイペン_橙2, レクト)
    End Sub
    ''' <summary>
    ''' Shape selection: a translucent green fill, then a 2px forest-green border that is dotted
    ''' once 初期画面線セット has run.
    ''' </summary>
    Public Sub 選択範囲_図形(ByRef g As Graphics, ByVal レクト As Rectangle)
        g.FillRectangle(マイブラシ_選択半透明図形, レクト)
        g.DrawRectangle(マイペン_図形選択, レクト)
    End Sub
    Public Sub 選択範囲_セル下地描画(ByRef g As Graphics, ByVal レクト As Rectangle)

        Dim 矩形幅 As Integer = レクト.Width
        Dim 矩形高 As Integer = レクト.Height
        g.FillRectangle(マイブラシ_選択文字範囲半透明, レクト)
    End Sub

    ''' <summary>
    ''' Cell selection: a half-transparent fill, a 3px black border, then a handle at the
    ''' bottom-right corner. The white 7×7 square spans x Right−3 to Right+4 and y Bottom−5 to
    ''' Bottom+2. The black 5×5 square starts 2px further right and down and ends at the same
    ''' corner, leaving a 2px white margin on its top and left.
    ''' </summary>
    Public Sub 選択範囲_セル(ByRef g As Graphics, ByVal レクト As Rectangle)

        Dim 矩形移動 As New Rectangle(レクト.Right - 3, レクト.Bottom - 5, 7, 7)
        Dim 矩形拡大 As New Rectangle(レクト.Right - 1, レクト.Bottom - 3, 5, 5)
        Dim 矩形幅 As Integer = レクト.Width
        Dim 矩形高 As Integer = レクト.Height
        g.FillRectangle(マイブラシ_選択半透明, レクト)
        g.DrawRectangle(マイペン_セル選択, レクト)

        g.FillRectangle(マイブラシ_白, 矩形移動)
        g.FillRectangle(マイブラシ_黒, 矩形拡大)

    End Sub
    Public Sub 選択範囲_ヘッダー(ByRef g As Graphics, ByVal レクト As Rectangle)
        g.DrawRectangle(マイペン_黒3, レクト)
    End Sub
    ''' <summary>
    ''' Stripes visible A通常行 rows: the first normal row in range is left as is, and every second one
    ''' gets 帳票設定_背景を白灰交互の色. Other kinds get no stripe and do not advance the count. Rows 0 normal,
    ''' 1 B暦年, 2 normal, 3 normal leave 0 unstriped, skip 1, stripe 2 and leave 3. The count
    ''' restarts at 開始行, so the striped rows depend on where the range begins.
    ''' </summary>
    Public Sub 背景_中上下_各行白黒交互(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)

        Dim ブラシ As New SolidBrush(引親父.アプリ設定.帳票設定_背景を白灰交互の色)
        Dim 交互 As Boolean = False
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim 仮上 As Single = 行要素.画面上P
                Dim 仮左 As Single = 描画範囲レクト.Left
                Dim 仮高 As Single = 行要素.画面高P
                Dim 仮幅 As Single = 描画範囲レクト.Width
                If 印刷です Then
                    仮上 = 行要素.印刷上P
                    仮左 = 描画範囲レクト.Left
                    仮高 = 行要素.印刷高P
                    仮幅 = 描画範囲レクト.Width
                End If
                Select Case 行要素.パブ行属性
                    Case 行属性.A通常行
                        If 交互 Then
                            Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                            g.FillRectangle(ブラシ, 描画範囲)
                        End If
                        交互 = Not 交互
                    Case Else

                End Select

            End If

        Next
    End Sub
    ''' <summary>
    ''' Fills each visible row with its own 背景 color when set. Otherwise kinds B, C, H and L get
    ''' white, and the rest are left as they are.
    ''' </summary>
    Public Sub 背景_中上下_各行(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim 仮上 As Single = 行要素.画面上P
                Dim 仮左 As Single = 描画範囲レクト.Left
                Dim 仮高 As Single = 行要素.画面高P
                Dim 仮幅 As Single = 描画範囲レクト.Width
                If 印刷です Then
                    仮上 = 行要素.印刷上P
                    仮左 = 描画範囲レクト.Left
                    仮高 = 行要素.印刷高P
                    仮幅 = 描画範囲レクト.Width
                End If
                Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                If 行要素.背景 <> Color.Empty Then
                    Dim ブラシ As New SolidBrush(行要素.背景)
                    g.FillRectangle(ブラシ, 描画範囲)
                Else
                    Select Case 行要素.パブ行属性
                        Case 行属性.B暦年, 行属性.C暦月, 行属性.H月間安全衛生目標リスト, 行属性.L文字月間
                            Dim ブラシ As Brush = マイブラシ_白
                            g.FillRectangle(ブラシ, 描画範囲)
                    End Select
                End If


            End If
        Next
    End Sub
    ''' <summary>
    ''' Paints per-cell background colors in the middle pane. Only visible rows whose 中セル文字リスト
    ''' exists and has entries are visited. Each entry of 中セル背景リスト whose color is not Color.Empty is
    ''' mapped to a column by 所属列 and filled when that column is in range.
    ''' </summary>
    Public Sub 背景_中_各セル(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                If Not IsNothing(行要素.中セル文字リスト) Then
                    If 行要素.中セル文字リスト.Count > 0 Then
                        For Each セル背景 As セル背景クラス In 行要素.中セル背景リスト
                            If セル背景.背景 <> Color.Empty Then
                                Dim idx As Integer = セル背景.所属列(引親父)
                                If idx >= 開始列 And idx <= 終了列 Then
                                    Dim 列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(idx)
                                    Dim 仮左 As Single = 列要素.画面左P
                                    Dim 仮上 As Single = 行要素.画面上P
                                    Dim 仮幅 As Single = 列要素.画面幅P
                                    Dim 仮高 As Single = 行要素.画面高P
                                    If 印刷です Then
                                        仮左 = 列要素.印刷左P
                                        仮上 = 行要素.印刷上P
                                        仮幅 = 列要素.印刷幅P
                                        仮高 = 行要素.印刷高P

                                    End If
                                    Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                                    Dim ブラシ As New SolidBrush(セル背景.背景)
                                    g.FillRectangle(ブラシ, 描画範囲)
                                End If
                            End If

                        Next
                    End If
                End If
            End If

        Next
    End Sub


    ''' <summary>
    ''' Shades the grid outside the print columns 印刷設定くん.開始列 to 終了列, over rows 開始行 to 終了行 of the
    ''' chosen row list. One band runs from the first column's left edge to the print start, the
    ''' other from the print end to the last column's right edge. With columns spanning x 0 to 500
    ''' and print columns 100 to 400, the bands are x 0–100 and 400–500. The four edges are also
    ''' stored in 画面範囲左, 画面範囲右, 印刷範囲左 and 印刷範囲右.
    ''' </summary>
    Public Sub 背景_印刷範囲外(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, ByVal 中上枠です As Boolean)
        Dim 行単位リスト As List(Of 行要素クラス)
        If 中上枠です Then
            行単位リスト = 引親父.工程要素くん.上行リスト
        Else
            行単位リスト = 引親父.工程要素くん.下行リスト
        End If
        Dim 上行 As 行要素クラス = 行単位リスト(開始行)
        Dim 下行 As 行要素クラス = 行単位リスト(終了行)
        Dim 始列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(引親父.印刷設定くん.開始列)
        Dim 終列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(引親父.印刷設定くん.終了列)
        Dim 始列0 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(0)
        Dim 終列0 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(引親父.工程要素くん.中列リスト.Count - 1)
        Dim 上 As Single
        Dim 下 As Single
        Dim 上下範囲 As Single
        Dim 左 As Single
        Dim 始 As Single
        Dim 終 As Single
        Dim 右 As Single
        Dim 上左範囲 As Single
        Dim 終右範囲 As Single
        Dim 描画範囲R As RectangleF
        Dim 描画範囲L As RectangleF


        上 = 上行.画面上P
        下 = 下行.画面下P
        上下範囲 = 下 - 上
        左 = 始列0.画面左P
        始 = 始列.画面左P
        終 = 終列.画面右P
        右 = 終列0.画面右P
        上左範囲 = 始 - 左
        終右範囲 = 右 - 終



        画面範囲左 = 左
        画面範囲右 = 右
        印刷範囲左 = 始
        印刷範囲右 = 終

        描画範囲L = New RectangleF(左, 上, 上左範囲, 上下範囲)
        描画範囲R = New RectangleF(終, 上, 終右範囲, 上下範囲)
        Dim ブラシ As Brush = マイブラシ_印刷範囲外
        g.FillRectangle(ブラシ, 描画範囲L)
        g.FillRectangle(ブラシ, 描画範囲R)
    End Sub
    ''' <summary>
    ''' Paints left or right cell backgrounds for every visible row in the list, not just the redraw
    ''' range. Each cell takes its own 背景, falling back to the row's 背景.
    ''' </summary>
    Public Sub 背景_左右_各セル(ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByVal 左右 As 種どのDGV, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        If 引親父.アプリ設定.右下枠_表示する = False And 左右 = 種どのDGV.右下 Then Exit Sub
        Dim 表示開始列 As Integer = 0
        Dim 表示終了列 As Integer
        Select Case 左右
            Case 種どのDGV.左下
                If 印刷です Then If 引親父.アプリ設定.帳票設定_左番号表示する Then 表示開始列 = 0 Else 表示開始列 = 1

                表示終了列 = 引親父.アプリ設定.左下列リスト表示列数
            Case 種どのDGV.右下
                表示終了列 = 引親父.アプリ設定.右下枠リスト表示列数 - 1
        End Select
        For 行 As Integer = 0 To 引親父.工程要素くん.下行リスト.Count - 1
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim セル左右リスト As List(Of セル要素クラス左右)
                If 左右 = 種どのDGV.左下 Then
                    セル左右リスト = 行要素.左セル要素リスト
                Else
                    セル左右リスト = 行要素.右セル要素リスト
                End If
                For 列 As Integer = 表示開始列 To 表示終了列

                    Dim 仮セル左右 As セル要素クラス左右 = セル左右リスト(列)
                    ' Left column 0 is the header column: it takes the header-gray fill on screen
                    ' and no fill in print, ignoring any cell or row color.
                    If 左右 = 種どのDGV.左下 And 列 = 0 Then
                        Dim 左右列要素 As 列要素左右クラス = 引親父.工程要素くん.左列リスト(列)
                        Dim 仮左 As Integer = 左右列要素.画面左P
                        Dim 仮上 As Integer = 行要素.画面上P
                        Dim 仮幅 As Integer = 左右列要素.画面幅P
                        Dim 仮高 As Integer = 行要素.画面高P
                        If 印刷です Then
                            仮左 = 左右列要素.印刷左P
                            仮上 = 行要素.印刷上P
                            仮幅 = 左右列要素.印刷幅P
                            仮高 = 行要素.印刷高P
                        End If
                        If 印刷です = False Then
                            Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                            Dim ブラシ As Brush = マイブラシ_ヘッダー背景
                            g.FillRectangle(ブラシ, 描画範囲)
                        End If
                    Else
                        Dim 左右列要素 As 列要素左右クラス = 引親父.工程要素くん.左列リスト(列)
                        If 左右 = 種どのDGV.左下 Then
                            左右列要素 = 引親父.工程要素くん.左列リスト(列)
                        Else
                            左右列要素 = 引親父.工程要素くん.右列リスト(列)
                        End If
                        Dim 仮左 As Integer = 左右列要素.画面左P
                        Dim 仮上 As Integer = 行要素.画面上P
                        Dim 仮幅 As Integer = 左右列要素.画面幅P
                        Dim 仮高 As Integer = 行要素.画面高P
                        If 印刷です Then
                            仮左 = 左右列要素.印刷左P
                            仮上 = 行要素.印刷上P
                            仮幅 = 左右列要素.印刷幅P
                            仮高 = 行要素.印刷高P
                        End If
                        Dim 描画範囲 As New RectangleF(仮左, 仮上, 仮幅, 仮高)
                        If 仮セル左右.背景 <> Color.Empty Then
                            Dim ブラシ As New SolidBrush(仮セル左右.背景)
                            g.FillRectangle(ブラシ, 描画範囲)
                        Else
                            ' The row color fills only cells without a color of their own;
                            ' Color.Empty on both leaves the earlier layers showing.
                            If 行要素.背景 <> Color.Empty Then
                                Dim ブラシ As New SolidBrush(行要素.背景)
                                g.FillRectangle(ブラシ, 描画範囲)
                            End If
                        End If
                    End If
                Next
            End If
        Next

    End Sub


    ''' <summary>
    ''' Draws each column's vertical rule at its left edge for the rows and columns in range; column
    ''' 0 gets no rule. The row kind decides which columns get a line. B and M rows draw only at
    ''' year starts, C and L rows only at month starts, K rows only at week starts and only outside
    ''' master mode, and N rows never. Other rows use the emphasized pen at month starts and the
    ''' dashed day pen elsewhere.
    ''' </summary>
    Public Sub 罫線タテ_中(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, ByVal 中上枠です As Boolean, Optional ByVal 印刷です As Boolean = False)
        Dim 行単位リスト As List(Of 行要素クラス)
        If 中上枠です Then
            行単位リスト = 引親父.工程要素くん.上行リスト
        Else
            行単位リスト = 引親父.工程要素くん.下行リスト
        End If
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 行単位リスト(行)
            If 行要素.表示する = False Then Continue For
            For 列 As Integer = 開始列 To 終了列
                If 列 = 0 Then Continue For
                Dim 列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(列)
                Select Case 行要素.パブ行属性
                    Case 行属性.K文字週間
                        If 列要素.判定週頭です = False Then Continue For
                    Case 行属性.L文字月間
                        If 列要素.判定月頭です = False Then Continue For
                    Case 行属性.M文字年間
                        If 列要素.判定年頭です = False Then Continue For
                    Case 行属性.Nタテ線なし
                        Continue For
                End Select


                Dim 仮Left As Single = 列要素.画面左P
                Dim 仮top As Single = 行要素.画面上P
                Dim 仮右 As Single = 列要素.画面右P
                Dim 仮bottom As Single = 行要素.画面下P
                If 印刷です Then
                    仮Left = 列要素.印刷左P
                    仮top = 行要素.印刷上P
                    仮右 = 列要素.印刷右P
                    仮bottom = 行要素.印刷下P
                End If


                ' In print the emphasized lines come from 印刷罫線ペン(Gタテ線月) scaled by 調整線他イチ × 用紙拡大率.
                ' Week and day lines use 調整線図イチ × 用紙拡大率 instead.
                Select Case 行要素.パブ行属性
                    Case 行属性.B暦年, 行属性.M文字年間
                        If 引親父.工程要素くん.中列リスト(列).判定年頭です Then
                            Dim 仮tate As Pen = 画ペン_Yタテ罫線強調
                            If 印刷です Then 仮tate = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Gタテ線月, 引親父.印刷設定くん.調整線他イチ * 引親父.印刷設定くん.用紙拡大率)
                            g.DrawLine(仮tate, 仮Left, 仮top, 仮Left, 仮bottom)
                        End If
                    Case 行属性.C暦月, 行属性.L文字月間
                        If 引親父.工程要素くん.中列リスト(列).判定月頭です Then
                            Dim 仮tate As Pen = 画ペン_Yタテ罫線強調
                            If 印刷です Then 仮tate = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Gタテ線月, 引親父.印刷設定くん.調整線他イチ * 引親父.印刷設定くん.用紙拡大率)
                            g.DrawLine(仮tate, 仮Left, 仮top, 仮Left, 仮bottom)
                        End If


                    Case 行属性.K文字週間

                        If マスターモードです = False Then
                            If 引親父.工程要素くん.中列リスト(列).判定週頭です Or 引親父.工程要素くん.中列リスト(列).判定週末です Then
                                If 印刷です Then
                                    Dim 仮tate As Pen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.D枠内線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                                    g.DrawLine(仮tate, 仮Left, 仮top, 仮Left, 仮bottom)
                                Else
                                    g.DrawLine(マイペン_黒1, 仮Left, 仮top, 仮Left, 仮bottom)

                                End If

                            End If
                        End If

                    Case Else
                        If 引親父.工程要素くん.中列リスト(列).判定月頭です Then
                            Dim 仮tate As Pen = 画ペン_Yタテ罫線強調
                            If 印刷です Then 仮tate = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Gタテ線月, 引親父.印刷設定くん.調整線他イチ * 引親父.印刷設定くん.用紙拡大率)
                            g.DrawLine(仮tate, 仮Left, 仮top, 仮Left, 仮bottom)
                        Else
                            If 印刷です Then
                                Dim 仮tate As Pen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Fタテ線日, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                                g.DrawLine(仮tate, 仮Left, 仮top, 仮Left, 仮bottom)
                            Else
                                g.DrawLine(画ペン_Xタテヨコ罫線, 仮Left, 仮top, 仮Left, 仮bottom)
                            End If
                        End If
                End Select


            Next
        Next
        ' On screen only, dashed blue lines mark the left and right edges of the print columns
        ' over the rows in range. Setting DashStyle here restyles the shared マイペン_印刷範囲 itself.
        If 印刷です = False Then
            Dim 上行 As 行要素クラス = 行単位リスト(開始行)
            Dim 下行 As 行要素クラス = 行単位リスト(終了行)
            Dim 始列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(引親父.印刷設定くん.開始列)
            Dim 終列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(引親父.印刷設定くん.終了列)
            Dim 上 As Single = 上行.画面上P
            Dim 下 As Single = 下行.画面下P
            Dim 左 As Single = 始列.画面左P
            Dim 右 As Single = 終列.画面右P
            Dim 黒 As Pen = マイペン_印刷範囲
            黒.DashStyle = Drawing2D.DashStyle.Dash
            g.DrawLine(黒, 左, 上, 左, 下)
            g.DrawLine(黒, 右, 上, 右, 下)
        End If

    End Sub
    ''' <summary>
    ''' Draws each visible row's 上罫線 along its top edge across the column range. Row 0 is skipped,
    ''' and Aなし means no line.
    ''' </summary>
    Public Sub 罫線ヨコ_中下(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        For 行 As Integer = 開始行 To 終了行
            If 行 = 0 Then Continue For
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim 始列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(開始列)
                Dim 終列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(終了列)
                Dim 仮Left As Single = 始列.画面左P
                Dim 仮top As Single = 行要素.画面上P
                Dim 仮右 As Single = 終列.画面右P
                Dim 仮Bottom As Single = 行要素.画面下P

                If 印刷です Then
                    仮Left = 始列.印刷左P
                    仮top = 行要素.印刷上P
                    仮右 = 終列.印刷右P
                    仮Bottom = 行要素.印刷下P
                End If

                Dim 描画用レクト As New RectangleF(仮Left, 仮top, 仮右 - 仮Left, 仮Bottom - 仮top)
                Dim 上罫線 As 種線アプリ選択 = 引親父.工程要素くん.下行リスト(行).上罫線
                If 上罫線 <> 種線アプリ選択.Aなし Then
                    Dim 仮ペン As Pen = 取得画面ペンモノクロ(上罫線)
                    If 印刷です Then
                        ' In print, Xタテヨコ罫線 maps to the report's horizontal-rule pen; other kinds
                        ' keep their own style, drawn in black. Both are scaled by 調整線図イチ × 用紙拡大率.
                        If 上罫線 = 種線アプリ選択.Xタテヨコ罫線 Then
                            仮ペン = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Eヨコ線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                        Else
                            仮ペン = 引親父.色線文字くん.印刷線ペン(Color.Black, 上罫線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                        End If
                    End If
                    g.DrawLine(仮ペン, 仮Left, 仮top, 仮右, 仮top)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Screen-only split lines: a 2px line in the print-range pen across the top of each row listed
    ''' in リスト, spanning the column range. A Nothing list draws nothing. Row 0 is skipped and
    ''' visibility is not checked, so every index must lie inside 下行リスト.
    ''' </summary>
    Public Sub 罫線ヨコ_中下分割線_画面描画のみコード(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, ByVal リスト As List(Of Integer))

        If IsNothing(リスト) Then Exit Sub
        For 番号 As Integer = 0 To リスト.Count - 1
            Dim 行 As Integer = リスト(番号)
            If 行 = 0 Then Continue For
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)

            Dim 始列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(開始列)
            Dim 終列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(終了列)
            Dim 仮Left As Single = 始列.画面左P
            Dim 仮top As Single = 行要素.画面上P
            Dim 仮右 As Single = 終列.画面右P
            Dim 仮Bottom As Single = 行要素.画面下P

            Dim 描画用レクト As New RectangleF(仮Left, 仮top, 仮右 - 仮Left, 仮Bottom - 仮top)

            Dim 太ペン As Pen = マイペン_印刷範囲
            g.DrawLine(太ペン, 仮Left, 仮top, 仮右, 仮top)

        Next
    End Sub
    ''' <summary>
    ''' Draws a thin top rule on every visible upper row in range, row 0 included. It uses the C細線
    ''' pen, or the scaled inner-rule pen in print. The coordinates are Integer here, so print
    ''' values are rounded half to even.
    ''' </summary>
    Public Sub 罫線ヨコ_中上(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, Optional ByVal 印刷です As Boolean = False)
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.上行リスト(行)
            If 行要素.表示する Then
                Dim 始列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(開始列)
                Dim 終列 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(終了列)
                Dim l As Integer = 始列.画面左P
                Dim t As Integer = 行要素.画面上P
                Dim r As Integer = 終列.画面右P
                Dim b As Integer = 行要素.画面下P
                If 印刷です Then
                    l = 始列.印刷左P
                    t = 行要素.印刷上P
                    r = 終列.印刷右P
                    b = 行要素.印刷下P
                End If
                Dim 描画用レクト As New RectangleF(l, t, r - l, b - t)
                Dim ぺ As Pen = 取得画面ペンモノクロ(種線アプリ選択.C細線)
                If 印刷です Then
                    ぺ = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.D枠内線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                End If
                g.DrawLine(ぺ, l, t, r, t)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Draws the rules of the left or right cells for every visible row. Left column 0 gets gray
    ''' top and left lines on screen; in print it gets a horizontal rule on top and an inner rule on
    ''' its right edge. Other cells draw their 上罫線 on top and their 左罫線 on the left, except left
    ''' column 1 and right column 0, which never draw a left rule.
    ''' </summary>
    Public Sub 罫線タテヨコ_左右(ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス, ByVal 左です As Boolean, Optional ByVal 印刷です As Boolean = False)
        Dim 表示開始列 As Integer = 0
        Dim 表示終了列 As Integer
        If 引親父.アプリ設定.右下枠_表示する = False And 左です = False Then Exit Sub

        Select Case 左です
            Case False
                表示終了列 = 引親父.アプリ設定.右下枠リスト表示列数 - 1
            Case True
                If 印刷です Then If 引親父.アプリ設定.帳票設定_左番号表示する Then 表示開始列 = 0 Else 表示開始列 = 1

                表示終了列 = 引親父.アプリ設定.左下列リスト表示列数
        End Select

        For 行 As Integer = 0 To 引親父.工程要素くん.下行リスト.Count - 1
            Dim 行要素 As 行要素クラス = 引親父.工程要素くん.下行リスト(行)
            If 行要素.表示する Then
                Dim セル左右リスト As List(Of セル要素クラス左右)
                If 左です Then
                    セル左右リスト = 行要素.左セル要素リスト
                Else
                    セル左右リスト = 行要素.右セル要素リスト
                End If
                For 列 As Integer = 表示開始列 To 表示終了列
                    Dim 左右列要素 As 列要素左右クラス
                    If 左です Then
                        左右列要素 = 引親父.工程要素くん.左列リスト(列)
                    Else
                        左右列要素 = 引親父.工程要素くん.右列リスト(列)
                    End If
                    Dim 仮上 As Integer = 行要素.画面上P
                    Dim 仮下 As Integer = 行要素.画面下P
                    Dim 仮left As Integer = 左右列要素.画面左P
                    Dim 仮右 As Integer = 左右列要素.画面右P

                    If 印刷です Then
                        仮上 = 行要素.印刷上P
                        仮下 = 行要素.印刷下P
                        仮left = 左右列要素.印刷左P
                        仮右 = 左右列要素.印刷右P
                    End If
                    Dim 描画用レクト As New RectangleF(仮left, 仮上, 仮右 - 仮left, 仮下 - 仮上)
                    If 左です And 列 = 0 Then
                        If 印刷です Then
                            Dim taisho As Single = 引親父.印刷設定くん.用紙拡大率
                            Dim 罫線ペン1 As Pen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Eヨコ線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                            Dim 罫線ペン2 As Pen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.D枠内線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                            g.DrawLine(罫線ペン1, 仮left, 仮上, 仮右, 仮上)
                            g.DrawLine(罫線ペン2, 仮右, 仮上, 仮右, 仮下)

                        Else
                            g.DrawLine(マイペン_ヨコ罫線ヘッダー, 仮left, 仮上, 仮右, 仮上)
                            g.DrawLine(マイペン_ヨコ罫線ヘッダー, 仮left, 仮上, 仮left, 仮下)
                        End If
                    Else
                        Dim 仮セル左右 As セル要素クラス左右 = セル左右リスト(列)
                        Dim 上罫線 As 種線アプリ選択 = 仮セル左右.上罫線
                        Dim 左罫線 As 種線アプリ選択 = 仮セル左右.左罫線
                        If 上罫線 <> 種線アプリ選択.Aなし Then
                            Dim myPen As Pen = 取得画面ペンモノクロ(上罫線)
                            If 印刷です Then
                                If 上罫線 = 種線アプリ選択.Xタテヨコ罫線 Then
                                    myPen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Eヨコ線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                                Else
                                    myPen = 引親父.色線文字くん.印刷線ペン(Color.Black, 上罫線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                                End If

                            End If
                            g.DrawLine(myPen, 仮left, 仮上, 仮右, 仮上)
                        End If

                        If 左です And 列 = 1 Then
                        Else
                            If 左です = False And 列 = 0 Then
                            Else
                                If 左罫線 <> 種線アプリ選択.Aなし Then
                                    Dim myPen As Pen = 取得画面ペンモノクロ(左罫線)
                                    If 印刷です Then
                                        If 左罫線 = 種線アプリ選択.Xタテヨコ罫線 Then
                                            myPen = 引親父.色線文字くん.印刷罫線ペン(種線罫線対象.Fタテ線日, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                                        Else
                                            myPen = 引親父.色線文字くん.印刷線ペン(Color.Black, 左罫線, 引親父.印刷設定くん.調整線図イチ * 引親父.印刷設定くん.用紙拡大率)
                                        End If
                                    End If
                                    g.DrawLine(myPen, 仮left, 仮上, 仮left, 仮下)
                                End If
                            End If
                        End If
                    End If
                Next
            End If

        Next
    End Sub

    ''' <summary>
    ''' Draws calendar and span text in the middle panes. B and C rows draw a date label, and K, L
    ''' and M rows their registered text, once per span. D, E, F and G rows draw one label per
    ''' column; in master mode only columns whose 所有日数 exceeds 4 get one.
    ''' </summary>
    Public Sub 文字カレンダー_中上下(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 開始行 As Integer, ByVal 終了行 As Integer, ByRef g As Graphics, ByRef 引親父 As 親父クラス, ByVal 中上枠です As Boolean, Optional ByVal 印刷です As Boolean = False)
        Dim 行単位リスト As List(Of 行要素クラス)
        If 中上枠です Then
            行単位リスト = 引親父.工程要素くん.上行リスト
        Else
            行単位リスト = 引親父.工程要素くん.下行リスト
        End If
        For 行 As Integer = 開始行 To 終了行
            Dim 行要素 As 行要素クラス = 行単位リスト(行)
            If 行要素.表示する Then
                Select Case 行要素.パブ行属性
                    Case 行属性.B暦年, 行属性.M文字年間
                        ' Each Point names one span by column index, X the first column and Y the
                        ' last; both index 中列リスト.
                        Dim 処理リスト As List(Of Point) = 行要素.処理idxセットリスト取得(開始列, 終了列, 引親父.工程要素くん.中列リスト)
                        For Each idx As Point In 処理リスト
                            Dim 処理列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(idx.X)
                            Dim 右左列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(idx.Y)
                            Select Case 行要素.パブ行属性
                                Case 行属性.B暦年
                                    文字カレンダー_各セル(g, 行要素, 処理列要素, 引親父, 印刷です, 右左列要素)
                                Case 行属性.M文字年間
                                    文字描画範囲セル(g, 行要素, 処理列要素, 引親父, 印刷です, 右左列要素)

                            End Select
                        Next
                    Case 行属性.K文字週間
                        Dim 処理リスト As List(Of Point) = 行要素.処理idxセットリスト取得(開始列, 終了列, 引親父.工程要素くん.中列リスト)
                        For Each p As Point In 処理リスト
                            Dim _col0 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(p.X)
                            Dim 右左列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(p.Y)
                            文字描画範囲セル(g, 行要素, _col0, 引親父, 印刷です, 右左列要素)
                        Next
                    Case 行属性.C暦月, 行属性.L文字月間
                        Dim 処理リスト As List(Of Point) = 行要素.処理idxセットリスト取得(開始列, 終了列, 引親父.工程要素くん.中列リスト)
                        For Each idx As Point In 処理リスト
                            Dim 処理列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(idx.X)
                            Dim 右左列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(idx.Y)
                            Select Case 行要素.パブ行属性
                                Case 行属性.C暦月
                                    文字カレンダー_各セル(g, 行要素, 処理列要素, 引親父, 印刷です, 右左列要素)
                                Case 行属性.L文字月間
                                    文字描画範囲セル(g, 行要素, 処理列要素, 引親父, 印刷です, 右左列要素)

                            End Select
                        Next
                    Case 行属性.D暦日, 行属性.E曜日, 行属性.F述べ日数, 行属性.G実働日数

                        For 列 As Integer = 開始列 To 終了列
                            Dim 列要素 As 列要素工程クラス = 引親父.工程要素くん.中列リスト(列)
                            If マスターモードです Then
                                If 列要素.所有日数 > 4 Then
                                    文字カレンダー_各セル(g, 行要素, 列要素, 引親父, 印刷です, Nothing)
                                End If
                            Else
                                文字カレンダー_各セル(g, 行要素, 列要素, 引親父, 印刷です, Nothing)
                            End If
                        Next

                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Draws the text registered for a week, month or year span. The text is looked up by the start
    ''' column's 起算日 in the row's 文字週間, 文字月間 or 文字年間 store and drawn in a rectangle from the start
    ''' column's left edge to the end column's right edge. Nothing is drawn for other row kinds, or
    ''' when no text is registered for that date.
    ''' </summary>
    Public Sub 文字描画範囲セル(ByRef g As Graphics, ByVal 仮行要素 As 行要素クラス, ByVal 仮列要素 As 列要素工程クラス, ByRef 引親父 As 親父クラス, ByVal 印刷です As Boolean, ByVal 右列要素 As 列要素工程クラス)

        Dim 仮上 As Single = 仮行要素.画面上P
        Dim 仮高 As Single = 仮行要素.画面高P
        Dim 仮左 As Single = 仮列要素.画面左P
        Dim 仮右 As Single = 右列要素.画面右P
        If 印刷です Then
            仮上 = 仮行要素.印刷上P
            仮高 = 仮行要素.印刷高P
            仮左 = 仮列要素.印刷左P
            仮右 = 右列要素.印刷右P
        End If
        Dim 文字幅 As Single = 仮右 - 仮左
        Dim 描画用レクト As New RectangleF(仮左, 仮上, 文字幅, 仮高)
        Dim cell_moji_ippan As セル文字クラス = Nothing
        Select Case 仮行要素.パブ行属性
            Case 行属性.K文字週間
                cell_moji_ippan = 仮行要素.文字週間登録セル文字(仮列要素.起算日)
            Case 行属性.L文字月間
                cell_moji_ippan = 仮行要素.文字月間登録セル文字(仮列要素.起算日)
            Case 行属性.M文字年間
                cell_moji_ippan = 仮行要素.文字年間登録セル文字(仮列要素.起算日)
        End Select
        If IsNothing(cell_moji_ippan) Then Exit Sub
        If 印刷です Then
            Dim 文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * セル文字強制調整比率
            cell_moji_ippan.範囲文字描画(g, 描画用レクト, 文字ズーム, 引親父, 印刷です, 仮行要素.文字情報くん)
        Else
            Dim 文字ズーム As Single = ズームイチ
            cell_moji_ippan.範囲文字描画(g, 描画用レクト, 文字ズーム, 引親父, 印刷です, 仮行要素.文字情報くん)
        End If
    End Sub

    ''' <summary>
    ''' Builds the year label: the western year followed by 文字列年. With 和暦 on, it is the era string,
    ''' then the year minus 帳票設定_和暦の西暦から引く年数, then 文字列年; year 2020 with 2000 subtracted gives the
    ''' era string, 20, then 文字列年.
    ''' </summary>
    Public Function 表示文字列年(ByRef 引親父 As 親父クラス, ByVal 仮列要素 As 列要素工程クラス) As String
        Dim 一般文字列 As String = 引親父.アプリ設定.文字列年
        If 引親父.アプリ設定.帳票設定_和暦にする = False Then
            Return 仮列要素.起算日.年 & 一般文字列
        Else
            Return 引親父.アプリ設定.帳票設定_和暦元号 & _
       CStr(仮列要素.起算日.年 - 引親父.アプリ設定.帳票設定_和暦の西暦から引く年数) & _
           一般文字列
        End If
    End Function
    ''' <summary>
    ''' Draws one calendar label in a column. The text color follows the column's 曜日背景. 日曜休日, 指定休日,
    ''' 日曜作業日 and 指定作業日 columns are red unless the matching 黒くする flag is set, and the rest are
    ''' black. B, C, F and G rows are forced black afterwards.
    ''' </summary>
    Public Sub 文字カレンダー_各セル(ByRef g As Graphics, ByVal 仮行要素 As 行要素クラス, ByVal 仮列要素 As 列要素工程クラス, ByRef 引親父 As 親父クラス, ByVal 印刷です As Boolean, ByVal 右列要素 As 列要素工程クラス)
        Dim 仮上 As Single = 仮行要素.画面上P
        Dim 仮高 As Single = 仮行要素.画面高P
        Dim 仮左 As Single = 仮列要素.画面左P
        Dim 仮幅 As Single = 仮列要素.画面幅P
        If 印刷です Then
            仮上 = 仮行要素.印刷上P
            仮高 = 仮行要素.印刷高P
            仮左 = 仮列要素.印刷左P
            仮幅 = 仮列要素.印刷幅P
        End If
        ' Without a span the label gets a 200×200 box centered on the cell, so its text is
        ' centered on the cell without wrapping. Master mode switches the alignment to SF右中.
        Dim border As Integer = 100
        Dim 中心X As Single = 仮左 + 仮幅 / 2
        Dim 中心y As Single = 仮上 + 仮高 / 2
        Dim 描画範囲 As New RectangleF(中心X - border, 中心y - border, border * 2, border * 2)
        Dim ブラシ As SolidBrush
        Select Case 仮列要素.曜日背景
            Case 種列背景.ヘッダー
                ブラシ = マイブラシ_黒
            Case 種列背景.平日
                ブラシ = マイブラシ_黒
            Case 種列背景.日曜休日
                If 引親父.色線文字くん.日曜文字黒くする Then
                    ブラシ = マイブラシ_黒
                Else
                    ブラシ = マイブラシ_赤
                End If
            Case 種列背景.指定休日
                If 引親父.色線文字くん.指定休日文字黒くする Then
                    ブラシ = マイブラシ_黒
                Else
                    ブラシ = マイブラシ_赤
                End If
            Case 種列背景.日曜作業日
                If 引親父.色線文字くん.日曜稼働日文字黒くする Then
                    ブラシ = マイブラシ_黒
                Else
                    ブラシ = マイブラシ_赤
                End If
            Case 種列背景.指定作業日
                If 引親父.色線文字くん.指定稼働日文字黒くする Then
                    ブラシ = マイブラシ_黒
                Else
                    ブラシ = マイブラシ_赤
                End If
            Case Else '例外ですね
                ブラシ = マイブラシ_黒
        End Select


        Dim sf As StringFormat = SF中中
        If マスターモードです = True Then
            sf = SF右中
        End If
        ' When an end column is given, the box runs from this column's left edge to that column's
        ' right edge and the text is centered in it, overriding the master-mode alignment.
        If IsNothing(右列要素) = False Then
            '右側文字から次の列要素右端まで

            Dim 右端 As Single
            If 印刷です Then
                右端 = 右列要素.印刷右P
            Else
                右端 = 右列要素.画面右P
            End If
            仮幅 = 右端 - 仮左
            描画範囲 = New RectangleF(仮左, 仮上, 仮幅, 仮高)
            sf = SF中中

        End If


        Dim 文字列 As String = ""
        Select Case 仮行要素.パブ行属性
            Case 行属性.B暦年
                ブラシ = マイブラシ_黒
                文字列 = 表示文字列年(引親父, 仮列要素)
            Case 行属性.C暦月
                ブラシ = マイブラシ_黒
                Dim 一般文字列 As String = 引親父.アプリ設定.文字列月
                If 引親父.アプリ設定.帳票設定_月に年も表示する Then
                    Dim 和暦表示年 As String = 表示文字列年(引親父, 仮列要素)
                    文字列 = 和暦表示年 & " " & 仮列要素.起算日.月 & 一般文字列
                Else
                    文字列 = 仮列要素.起算日.月 & 一般文字列
                End If
            ' Master mode shows the day of 終了日; other modes show the day of 起算日.
            Case 行属性.D暦日
                If マスターモードです Then
                    文字列 = 仮列要素.終了日.日
                Else
                    文字列 = 仮列要素.起算日.日
                End If
            Case 行属性.E曜日
                文字列 = 文字列取得_曜日(仮列要素.起算日.曜日)
            Case 行属性.F述べ日数
                ブラシ = マイブラシ_黒
                文字列 = 仮列要素.表示述べ日数
            Case 行属性.G実働日数
                ブラシ = マイブラシ_黒
                文字列 = 仮列要素.表示される実働日
        End Select

        ' An empty label draws nothing, which also skips the font lookup below.
        If 文字列 = "" Then Exit Sub

        Dim 仮フォント As Font = フォント_C日付
        If 印刷です Then
            ' Print calendar fonts scale by 用紙拡大率 × カレンダー文字強制調整比率, a different factor from the one
            ' used for cell text.
            Dim 文字ズーム As Single = 引親父.印刷設定くん.用紙拡大率 * カレンダー文字強制調整比率
            仮フォント = 引親父.色線文字くん.引用フォント(種フォント分類用.C日付, 100, "", 文字ズーム)
        End If


        Select Case 仮行要素.パブ行属性
            ' Outside master mode, D, E, F and G rows widen the box to 1.5 cell widths centered on
            ' the cell: left 100 and width 20 give x 95 and width 30. In master mode the box is
            ' the cell itself. In print the text is shrunk to fit rather than drawn at full size.
            Case 行属性.D暦日, 行属性.E曜日, 行属性.F述べ日数, 行属性.G実働日数
                Dim 日付描画範囲 As RectangleF
                If マスターモードです Then
                    日付描画範囲 = New RectangleF(仮左, 仮上, 仮幅, 仮高)
                Else
                    日付描画範囲 = New RectangleF(仮左 - 仮幅 * 0.25, 仮上, 仮幅 * 1.5, 仮高)
                End If
                If 印刷です Then
                    文字描画_レクト内縮小(g, 日付描画範囲, 文字列, 仮フォント, ブラシ, sf)
                Else
                    g.DrawString(文字列, 仮フォント, ブラシ, 日付描画範囲, sf)
                End If

                Exit Sub
        End Select

        If 印刷です Then
            文字描画_レクト内縮小(g, 描画範囲, 文字列, 仮フォント, ブラシ, sf)
        Else
            g.DrawString(文字列, 仮フォント, ブラシ, 描画範囲, sf)
        End If


    End Sub
    ''' <summary>
    ''' Draws text in a rectangle, shrinking the font until it fits. Each pass measures the text,
    ''' truncates the size to whole pixels and adds 2 in each direction. If either side exceeds the
    ''' rectangle, the size drops to 95%, so a 10pt font becomes 9.5, 9.025, then 8.57 after three
    ''' passes. Shrunk fonts are built from the family name and size alone, so they are Regular
    ''' style in points. Empty text draws nothing.
    ''' </summary>
    Public Sub 文字描画_レクト内縮小(ByRef g As Graphics, ByVal レクト As RectangleF, ByVal 文字列 As String, ByVal 引フォント As Font, ByVal 引ブラシ As Brush, ByVal 引sf As StringFormat)
        If 文字列 = "" Then Exit Sub
        Dim 仮ブラシ As Brush = 引ブラシ
        Dim 仮フォント As Font = 引フォント
        Dim sf As StringFormat = 引sf
        Dim 文字最大大きさ As Single = 仮フォント.Size
        If 文字最大大きさ < 0 Then
            MsgBox("まいなすになりました")
            MsgBox(文字最大大きさ)
        End If
        Dim フォント名 As String = 仮フォント.FontFamily.Name
        Dim 入った As Boolean = False

        Dim 推定サイズ As SizeF = レクト.Size

        ' MeasureString at point (0, 0) measures without a width limit, so each pass compares the
        ' text's unwrapped size against the rectangle.
        Do Until 入った

            推定サイズ = (g.MeasureString(文字列, 仮フォント, New Point(0, 0), sf).ToSize + New Size(2, 2))

            If 推定サイズ.Width > レクト.Width OrElse 推定サイズ.Height > レクト.Height Then
                入った = False
                文字最大大きさ = 文字最大大きさ * 0.95
                仮フォント = New Font(フォント名, 文字最大大きさ)
            Else
                入った = True
            End If
        Loop
        g.DrawString(文字列, 仮フォント, 仮ブラシ, レクト, sf)

    End Sub
End Module
