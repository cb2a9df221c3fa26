' Serves one region of a grid whose columns map to dates and whose rows are 下行 rows; the region is
' chosen by プラどれ. It renders that region's view into an image buffer from data held by 参親父, and it
' turns mouse input into cell selections, bag selections and new, moved or pasted bags. MouseDown,
' MouseMove and MouseUp dispatch on プラどれ and 編集モード, and most bag work runs only in the 中下 region.
' Drawing takes two clicks: the first stores a snapped start and sets パブ工程作図状態 to 起点後, mouse moves
' preview the result, and the second builds a 座標作図クラス and raises イベント新規布袋追加. Previews are drawn
' with CreateGraphics after Refresh, so the next repaint erases them.
Imports System.Drawing.Drawing2D
Imports VELLEVIK.オーナー描画
Imports VELLEVIK.宣言
Imports VELLEVIK.日時モジュール
Imports VELLEVIK.標準
Imports VELLEVIK.共有メモリ
Imports VELLEVIK.拡張
Imports VELLEVIK.座標
Imports VELLEVIK.行列セット

Partial Public Class オートシェイプPB

#Region "宣言"

    ''' <summary>
    ''' Snapped vertices collected by マウスダウン_多角形挿入モード. When the polygon is finished with a double
    ''' click, each consecutive pair becomes one straight-line bag. マウスムーブ_多角形 draws a handle at
    ''' each vertex.
    ''' </summary>
    Private プラ_多角形座標リスト As List(Of Point)
    ''' <summary>
    ''' Raw mouse event of the first click of a drawing or of a rubber-band drag. マウスムーブ_工程線
    ''' compares it with プラePos to decide whether a process line goes vertical or horizontal first.
    ''' </summary>
    Private プラsPos As MouseEventArgs
    ''' <summary>
    ''' Latest mouse event during a drag. Together with プラsPos it spans the rubber-band rectangle
    ''' and gives the movement used for the direction decision.
    ''' </summary>
    Private プラePos As MouseEventArgs

    ''' <summary>
    ''' Which of the six regions (左上, 左下, 中上, 中下, 右上, 右下) this control serves. It is set by セットDGV
    ''' and tested by almost every handler, and many handlers return at once unless it is 中下.
    ''' </summary>
    Private プラどれ As 種どのDGV
    ''' <summary>
    ''' IDs of the currently selected bags. Most methods replace it with a new list, while
    ''' マウスダウンシフト図形選択 edits it in place with RemoveAt and Add.
    ''' </summary>
    Public 選択布袋idリスト As List(Of Integer)

    ''' <summary>
    ''' Bags gathered for copy or paste. The list is filled from the selection or loaded from the
    ''' copy file, drawn as a preview by マウスムーブ_貼付モード, and used by マウスダウン_図形貼付モード.
    ''' </summary>
    Public クリップボード布袋リスト As 布袋たちクラス

    ''' <summary>
    ''' End cell of a cell drag. It is set while moving and on mouse up, and cleared to Nothing by
    ''' PB内のマウスダウン中ですを初期化_これはライト.
    ''' </summary>
    Private 終了行列 As 行列番号クラス
    ''' <summary>
    ''' Start cell of a cell drag, recorded only by a left mouse down on a valid cell. The drag code
    ''' passes it to セット_セル選択リスト and the mouse-up code reports it.
    ''' </summary>
    Private プラ開始行列 As 行列番号クラス
    ''' <summary>
    ''' True between a left mouse down on a valid cell and the next mouse up. While it is set, mouse
    ''' moves draw a cell-range selection instead of only updating the cursor.
    ''' </summary>
    Private クリック中ですセル選択 As Boolean
    ''' <summary>
    ''' True while a rubber-band drag for bag selection is running. It is set only in C範囲モード when a
    ''' mouse down leaves nothing selected.
    ''' </summary>
    Private クリック中です図形選択 As Boolean

    ''' <summary>
    ''' Most changes that affect other parts are raised as events rather than done here, so the
    ''' owner decides how to add bags, switch modes, update handles and log text.
    ''' </summary>
    Public Event イベント新規布袋追加(ByRef 引布袋 As 布袋クラス)
    Public Event イベントハンドルクリア呼出()
    Public Event イベント工程名備考ダイアログ呼出(ByVal 右です As Boolean)
    Public Event イベント選択図形更新(ByVal 選択布袋idリスト As List(Of Integer))
    Public Event イベント指定ハンドル追加(ByVal id As Integer)
    Public Event イベント指定ハンドル削除(ByVal id As Integer)
    Public Event イベントハンドル初期化()
    Public Event イベントボタン更新()
    Public Event イベントキャンセルボタン()
    Public Event イベント中下表示更新()
    Public Event イベント印刷範囲設定呼出()
    Public Event イベント書式ゲットして編集開始(ByVal 布袋ID As Integer)
    Public Event イベント書式ゲットしてコピー開始(ByVal 布袋ID As Integer)
    Public Event イベント書式ゲットしてプロパティコピー開始(ByVal 布袋ID As Integer)
    Public Event イベント編集モードセットこれはライト(ByVal モード As 種モード編集モード)
    Public Event イベント編集モード切替()
    Public Event イベントパレット呼出()
    Public Event イベント左下右下中上マウスダウン_セルモードにする()
    ''' <summary>
    ''' Cell-mode events carry the hit-tested row and column pairs together with the region they
    ''' came from, so one handler can serve every region's control.
    ''' </summary>
    Public Event セルモード_左マウスアップ(ByVal 開始行列 As 行列番号クラス, ByVal 終了行列 As 行列番号クラス, ByVal どれ As 種どのDGV)
    Public Event セルモードで右マウスダウン(ByVal クリック行列 As 行列番号クラス, ByVal どれ As 種どのDGV)
    Public Event セルモードで左マウスダウン(ByVal クリック行列 As 行列番号クラス, ByVal どれ As 種どのDGV)
    Public Event イベント布袋右クリック(ByVal 布袋ID As Integer, どれ As 種どのDGV)

    Public Event イベントホイールムーブ初期値セット()
    Public Event イベントホイールムーブ(ByVal 移動距離X As Integer, ByVal 移動距離Y As Integer, どれ As 種どのDGV)
    Public Event イベント安藤ログ追加(ByVal 文字列 As String)

    Public Event イベントコピーモード開始()
    Public Event イベント指定布袋を再描画する(引布袋 As 布袋クラス)
    ''' <summary>
    ''' Raised with snapped points while drawing or dragging, so the owner can draw matching guide
    ''' lines elsewhere. マウスムーブ中上仮描画 and its siblings near the end of the class draw such guides.
    ''' </summary>
    Public Event イベント左下中上仮描画(丸め座標_現在 As Point)
    Public Event イベント左下中上仮描画両方(丸め座標_現在 As Point, 丸め座標_もと As Point)

#Region "作図SUB関係"
    ''' <summary>
    ''' Holds the document data that this control reads: row and column lists, bags and settings. It
    ''' is assigned by セットDGV and read by nearly every method, so it must be set before any drawing
    ''' or mouse handling.
    ''' </summary>
    Private 参親父 As 親父クラス

    ''' <summary>
    ''' Snapped start point of the bag being drawn, or the fixed end while a handle is dragged. The
    ''' セット図形と座標 functions read it as their anchor.
    ''' </summary>
    Private プラ丸め座標_起点 As Point
    Private プラ丸め座標_中点 As Point
    ''' <summary>
    ''' Middle point, used only to draw a handle in the 中点後 state.
    ''' </summary>
    Private プラ丸め座標_終点 As Point
    ''' <summary>
    ''' Decides whether a process line goes vertical or horizontal first. It stays 無指定 until
    ''' マウスムーブ_工程線 decides it from the first movement, and during handle drags it is fixed from the
    ''' dragged bag's kind.
    ''' </summary>
    Private プラ先たてよこ As 種モード先たてよこ
    Private プラ図形種別 As 布種
    ''' <summary>
    ''' Drawing progress. 無指定 waits for a first click and 起点後 means a start is stored. Most paths
    ''' return to 無指定 through 工程作図状況初期化.
    ''' </summary>
    Public パブ工程作図状態 As 種モード工程作図状態
#End Region


#End Region

#Region "コンストラクター"


    ''' <summary>
    ''' Starts an empty vertex list for a new polygon.
    ''' </summary>
    Friend Sub 多角形リセット()
        プラ_多角形座標リスト = New List(Of Point)
    End Sub

    ''' <summary>
    ''' Resets the anchors, direction, state and stored mouse events, then repaints to erase
    ''' previews. Unlike 工程作図状況初期化 it raises no event.
    ''' </summary>
    Public Sub プラ座標他ニュー()
        プラ丸め座標_起点 = New Point
        プラ丸め座標_中点 = New Point
        プラ丸め座標_終点 = New Point
        プラ先たてよこ = 種モード先たてよこ.無指定
        パブ工程作図状態 = 種モード工程作図状態.無指定

        プラsPos = Nothing
        プラePos = Nothing

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Does the same reset as プラ座標他ニュー but without Refresh, and instead raises イベントハンドル初期化 so the
    ''' owner can reset its handles. Callers that need 起点後 afterwards, such as PB中下を布袋書式貼付中にする, set
    ''' the state after calling this.
    ''' </summary>
    Public Sub 工程作図状況初期化()
        プラ丸め座標_起点 = New Point
        プラ丸め座標_中点 = New Point
        プラ丸め座標_終点 = New Point
        プラ先たてよこ = 種モード先たてよこ.無指定
        パブ工程作図状態 = 種モード工程作図状態.無指定
        プラsPos = Nothing
        プラePos = Nothing
        RaiseEvent イベントハンドル初期化()
    End Sub




    ''' <summary>
    ''' Initialises selection and drawing state before InitializeComponent. 参親父 and プラどれ stay unset
    ''' until セットDGV.
    ''' </summary>
    Public Sub New()
        選択布袋idリスト = New List(Of Integer)
        クリック中ですセル選択 = False
        クリック中です図形選択 = False

        プラ丸め座標_起点 = New Point
        プラ丸め座標_中点 = New Point
        プラ丸め座標_終点 = New Point
        プラ先たてよこ = 種モード先たてよこ.無指定
        プラ図形種別 = 布種.無指定
        パブ工程作図状態 = 種モード工程作図状態.無指定
        InitializeComponent()
        ' Double buffering makes the frequent Refresh calls repaint through an off-screen buffer.
        Me.DoubleBuffered = True
    End Sub

#End Region

#Region "SUBセット"
    ''' <summary>
    ''' Must be called after construction. It binds this control to its region and to the owner
    ''' whose data every draw and hit test reads. 引親父 is passed ByRef but is only stored.
    ''' </summary>
    Public Sub セットDGV(ByVal 引DGV As 種どのDGV, ByRef 引親父 As 親父クラス)
        プラどれ = 引DGV
        参親父 = 引親父
    End Sub
#End Region

#Region "□□選択範囲描画"

    Public Sub 装飾クリア()
        ' Repainting from Image wipes every overlay drawn with CreateGraphics, such as selection
        ' frames, guides and previews.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Refreshes first, then fills a translucent brush over the whole client area directly on
    ''' screen. The grey-out lasts only until the next Refresh or repaint.
    ''' </summary>
    Public Sub 仮描画_画面ロックグレーアウト()
        Me.Refresh()
        Dim rect = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim ravi2 = Me.CreateGraphics
        ravi2.FillRectangle(マイブラシ_ロックグレーアウト半透明, rect)
        ravi2.Dispose()
    End Sub

    ''' <summary>
    ''' Renders every 中列 column across every 上行 row into the 中上画像 buffer with anti-aliasing, then
    ''' shows that buffer as the control's Image.
    ''' </summary>
    Public Sub 画面更新中上_全画面()
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim ravi As Graphics = Graphics.FromImage(中上画像)
        ravi.SmoothingMode = SmoothingMode.AntiAlias
        オーナー描画.画面更新中上(0, 参親父.工程要素くん.中列リスト.Count - 1,
                            0, 参親父.工程要素くん.上行リスト.Count - 1,
                             ravi, rect, 参親父)
        ravi.Dispose()
        Me.Image = 中上画像
    End Sub

    ''' <summary>
    ''' Full redraw of the 中下 buffer. Order matters because later drawing covers earlier drawing:
    ''' grid and cells first, then 出来高, then the たてマイル lines, then each bag with its no-print mark,
    ''' and the progress line last, on top.
    ''' </summary>
    Public Sub 画面更新中下_全画面()
        ' In master mode the holiday X ranges are refreshed before anything is drawn, so the grid
        ' uses the current holidays.
        If マスターモードです Then
            参親父.工程要素くん.マスター休日更新X範囲リスト(参親父, False)
        End If
        ノンシリ範囲内布袋リスト更新(参親父)

        ' ノンシリ範囲内布袋リスト has just been rebuilt, so the bag loop below works on the current list.
        Dim rect As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim ravi As Graphics = Graphics.FromImage(中下画像)
        ravi.SmoothingMode = SmoothingMode.AntiAlias

        ' With more than one page division, the row indices from 分割行頭idxリスト are passed to the cell
        ' drawing. With a single page, Nothing is passed.
        If 参親父.アプリ設定.帳票設定_ページ分割数 > 1 Then
            Dim ids As List(Of Integer) = 参親父.分割行頭idxリスト
            オーナー描画.画面更新中下(0, 参親父.工程要素くん.中列リスト.Count - 1,
                                0, 参親父.工程要素くん.下行リスト.Count - 1,
                                 ravi, rect, 参親父, ids)
        Else
            オーナー描画.画面更新中下(0, 参親父.工程要素くん.中列リスト.Count - 1,
                                0, 参親父.工程要素くん.下行リスト.Count - 1,
                                 ravi, rect, 参親父, Nothing)
        End If

        If Not IsNothing(参親父.工程要素くん.出来高くん) Then
            参親父.工程要素くん.出来高くん.画面描画(ravi, 参親父, ズームイチ)
        End If

        ' Both the Nothing check and the count check must pass before any たてマイル line is drawn.
        If Not IsNothing(参親父.工程要素くん.オプ注意_たてマイルリスト) Then
            If 参親父.工程要素くん.オプ注意_たてマイルリスト.Count > 0 Then
                For Each si As 進捗線クラス In 参親父.工程要素くん.オプ注意_たてマイルリスト
                    si.描画進捗線(ravi, 参親父, False)
                Next
            End If
        End If

        ' Bags are drawn in list order, so a later bag covers an earlier one where they overlap.
        ' Bags flagged オプ要注意_印刷しない get an extra mark drawn over them.
        For Each 袋 In ノンシリ範囲内布袋リスト
            袋.画面描画(ravi, 参親父, ズームイチ)
            If 袋.オプ要注意_印刷しない Then
                袋.印刷禁止描画(ravi, 参親父, ズームイチ)
            End If
        Next

        ' The progress line is drawn only when 進捗線表示する is set.
        If 参親父.工程要素くん.進捗くん.進捗線表示する Then
            参親父.工程要素くん.進捗くん.描画進捗線(ravi, 参親父, False)
        End If

        ravi.Dispose()
        Me.Image = 中下画像
    End Sub

    ''' <summary>
    ''' Draws only when the 右下 frame is shown. Otherwise the previous Image stays unchanged.
    ''' </summary>
    Public Sub 画面更新右上()
        If 参親父.アプリ設定.右下枠_表示する Then
            Dim rect = New Rectangle(0, 0, Me.Width, Me.Height)
            Dim ravi = Graphics.FromImage(右上画像)
            オーナー描画.画面更新右上(参親父, ravi, rect, ズームイチ, False)
            ravi.Dispose()
            Me.Image = 右上画像
        End If
    End Sub

    ''' <summary>
    ''' Renders the 左上 view into 左上画像 and shows it.
    ''' </summary>
    Public Sub 画面更新左上()
        Dim rect = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim ravi = Graphics.FromImage(左上画像)
        オーナー描画.画面更新左上(参親父, ravi, rect, ズームイチ, False)
        ravi.Dispose()
        Me.Image = 左上画像
    End Sub

    ''' <summary>
    ''' Draws every 左列 column across every 下行 row into 左下画像.
    ''' </summary>
    Public Sub 画面更新左下()
        Dim rect = New Rectangle(0, 0, Me.Width, Me.Height)
        Dim ravi = Graphics.FromImage(左下画像)
        オーナー描画.画面更新左下(0, 参親父.工程要素くん.左列リスト.Count - 1,
                              0, 参親父.工程要素くん.下行リスト.Count - 1,
                               ravi, rect, 参親父)
        ravi.Dispose()
        Me.Image = 左下画像
    End Sub

    ''' <summary>
    ''' Shares the 右下枠_表示する switch with 画面更新右上. When it is off, nothing is drawn.
    ''' </summary>
    Public Sub 画面更新右下()
        If 参親父.アプリ設定.右下枠_表示する Then
            Dim rect = New Rectangle(0, 0, Me.Width, Me.Height)
            Dim ravi = Graphics.FromImage(右下画像)
            オーナー描画.画面更新右下(0, 参親父.工程要素くん.右列リスト.Count - 1,
                                  0, 参親父.工程要素くん.下行リスト.Count - 1,
                                   ravi, rect, 参親父)
            ravi.Dispose()
            Me.Image = 右下画像
        End If
    End Sub


    ''' <summary>
    ''' Highlights whole columns from the smallest to the largest index in the list, over the full
    ''' control height. Example: the list {5, 2, 3} spans from column 2's 画面左P to column 5's 画面右P.
    ''' If either end falls outside the 中列 list, nothing is drawn.
    ''' </summary>
    Public Sub 選択列描画(ByVal リスト As List(Of Integer))
        Dim 終点列 = intリストto最大値(リスト)
        Dim 起点列 = intリストto最小値(リスト)
        If 終点列 > 参親父.工程要素くん.中列リスト.Count - 1 Then Exit Sub
        If 起点列 < 0 Then Exit Sub
        Dim 起点X = 参親父.工程要素くん.中列リスト(起点列).画面左P
        Dim 終点X = 参親父.工程要素くん.中列リスト(終点列).画面右P
        Dim 起点Y = 0
        Dim 終点Y = Me.Height
        Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
        Call 選択範囲描画_セル(セレレクト)
    End Sub


    ''' <summary>
    ''' Does the row counterpart of 選択列描画. It spans from the smallest row's 画面上P to the largest
    ''' row's 画面下P across the full width, and an out-of-range row skips the drawing.
    ''' </summary>
    Public Sub 選択行リストを描画(ByVal リスト As List(Of Integer))
        Dim 終点行 = intリストto最大値(リスト)
        Dim 起点行 = intリストto最小値(リスト)
        If 終点行 > 参親父.工程要素くん.下行リスト.Count - 1 Then Exit Sub
        If 起点行 < 0 Then Exit Sub
        Dim 起点X = 0
        Dim 終点X = Me.Width
        Dim 起点Y = 参親父.工程要素くん.下行リスト(起点行).画面上P
        Dim 終点Y = 参親父.工程要素くん.下行リスト(終点行).画面下P
        Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
        Call 選択範囲描画_セル(セレレクト)
    End Sub

    ''' <summary>
    ''' Draws the bounding rectangle of all listed cells in this region's own column list. Only the
    ''' minimum and maximum row and column are used, so a scattered list is framed as one block. The
    ''' regions 左上 and 右上 draw nothing.
    ''' </summary>
    Public Sub 選択セルリストを描画(ByVal リスト As List(Of 行列番号クラス),
                           Optional ByVal 行ヘッダーです As Boolean = False)
        Dim 終点行 = 行列リストto最大行(リスト)
        Dim 起点行 = 行列リストto最小行(リスト)
        Dim 終点列 = 行列リストto最大列(リスト)
        Dim 起点列 = 行列リストto最小列(リスト)
        If 終点行 > 参親父.工程要素くん.下行リスト.Count - 1 Then Exit Sub
        If 起点行 < 0 Then Exit Sub
        If 起点列 < 0 Then Exit Sub


        Select Case プラどれ
            Case 種どのDGV.左上

            Case 種どのDGV.左下
                ' When 行ヘッダーです is set, a header-style frame is drawn from X 0 to the width of the
                ' first 左列 column instead of the cell frame.
                If 行ヘッダーです = False Then
                    If 終点列 > 参親父.工程要素くん.左列リスト.Count - 1 Then Exit Sub
                    Dim 起点X = 参親父.工程要素くん.左列リスト(起点列).画面左P
                    Dim 終点X = 参親父.工程要素くん.左列リスト(終点列).画面右P
                    Dim 起点Y = 参親父.工程要素くん.下行リスト(起点行).画面上P
                    Dim 終点Y = 参親父.工程要素くん.下行リスト(終点行).画面下P
                    Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
                    Call 選択範囲描画_セル(セレレクト)
                Else
                    Dim 起点X = 0
                    Dim 終点X = 参親父.工程要素くん.左列リスト(0).画面幅P
                    Dim 起点Y = 参親父.工程要素くん.下行リスト(起点行).画面上P
                    Dim 終点Y = 参親父.工程要素くん.下行リスト(終点行).画面下P
                    Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
                    Call 選択範囲描画_ヘッダー(セレレクト)

                End If
            Case 種どのDGV.中下
                If 終点列 > 参親父.工程要素くん.中列リスト.Count - 1 Then Exit Sub

                ' For a single selected cell on a week, month or year text row, the whole period
                ' from 週月年範囲レクト取得 is shaded first, then the cell frame is drawn over it. Week rows
                ' are shaded only outside master mode.
                If リスト.Count = 1 Then
                    Dim 行要素 = 参親父.工程要素くん.下行リスト(起点行)
                    Select Case 行要素.パブ行属性
                        Case 行属性.K文字週間
                            If マスターモードです = False Then
                                Dim 起算日 As 日時クラス = 参親父.工程要素くん.中列リスト(起点列).起算日
                                Dim レクト = 行要素.週月年範囲レクト取得(起算日, 参親父.工程要素くん)
                                Call 選択範囲下地描画_セル(レクト)
                            End If
                        Case 行属性.L文字月間, 行属性.M文字年間
                            Dim 起算日 As 日時クラス = 参親父.工程要素くん.中列リスト(起点列).起算日
                            Dim レクト = 行要素.週月年範囲レクト取得(起算日, 参親父.工程要素くん)
                            Call 選択範囲下地描画_セル(レクト)
                        Case Else
                    End Select
                End If
                Dim 起点X = 参親父.工程要素くん.中列リスト(起点列).画面左P
                Dim 終点X = 参親父.工程要素くん.中列リスト(終点列).画面右P
                Dim 起点Y = 参親父.工程要素くん.下行リスト(起点行).画面上P
                Dim 終点Y = 参親父.工程要素くん.下行リスト(終点行).画面下P
                Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
                Call 選択範囲描画_セル(セレレクト)
            Case 種どのDGV.右下
                If 終点列 > 参親父.工程要素くん.右列リスト.Count - 1 Then Exit Sub
                Dim 起点X = 参親父.工程要素くん.右列リスト(起点列).画面左P
                Dim 終点X = 参親父.工程要素くん.右列リスト(終点列).画面右P
                Dim 起点Y = 参親父.工程要素くん.下行リスト(起点行).画面上P
                Dim 終点Y = 参親父.工程要素くん.下行リスト(終点行).画面下P
                Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
                Call 選択範囲描画_セル(セレレクト)
            Case 種どのDGV.中上
                If 終点列 > 参親父.工程要素くん.中列リスト.Count - 1 Then Exit Sub
                Dim 起点X = 参親父.工程要素くん.中列リスト(起点列).画面左P
                Dim 終点X = 参親父.工程要素くん.中列リスト(終点列).画面右P
                Dim 起点Y = 0
                Dim 終点Y = Me.Height
                Dim セレレクト As New Rectangle(起点X, 起点Y, 終点X - 起点X, 終点Y - 起点Y)
                Call 選択範囲描画_ヘッダー(セレレクト)
            Case 種どのDGV.右上

        End Select
    End Sub


    '◇図形選択
    Public Sub 選択範囲描画_図形(レクト As Rectangle)
        ' Refreshes first so only the current rubber band stays visible. It is the only one of the
        ' four 選択範囲 helpers that erases earlier overlays.
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        オーナー描画.選択範囲_図形(ravi, レクト)
        ravi.Dispose()
    End Sub

    '◇グラフ選択
    Public Sub 選択範囲下地描画_セル(レクト As Rectangle)
        ' Has no Refresh, so this background can sit under the cell frame that the caller draws
        ' right after it.
        Dim ravi = Me.CreateGraphics
        オーナー描画.選択範囲_セル下地描画(ravi, レクト)
        ravi.Dispose()
    End Sub

    '◇表選択
    Public Sub 選択範囲描画_セル(レクト As Rectangle)
        ' Also draws without Refresh. Callers such as マウスムーブ_セルモードドラッグ中 refresh once and then draw
        ' one or more frames.
        Dim ravi = Me.CreateGraphics
        オーナー描画.選択範囲_セル(ravi, レクト)
        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Header variant of the frame. Like the cell frame, it is drawn without Refresh.
    ''' </summary>
    Public Sub 選択範囲描画_ヘッダー(レクト As Rectangle)
        Dim ravi = Me.CreateGraphics
        オーナー描画.選択範囲_ヘッダー(ravi, レクト)
        ravi.Dispose()
    End Sub


#End Region

#Region "□□布袋選択"

    ''' <summary>
    ''' Clears the selection. In the 中下 region it also raises イベント中下表示更新 so the owner redraws that
    ''' view.
    ''' </summary>
    Public Sub 図形選択状態初期化()
        選択布袋idリスト = New List(Of Integer)
        If プラどれ = 種どのDGV.中下 Then
            RaiseEvent イベント中下表示更新()
        End If
    End Sub

    ''' <summary>
    ''' Clears the selection without raising any event.
    ''' </summary>
    Public Sub 選択布袋ニュー()
        選択布袋idリスト = New List(Of Integer)
    End Sub

    Public Function 指定画像ありました(指定ID As Integer) As Boolean
        Return 参親父.指定画像ありました(指定ID)
    End Function

    ''' <summary>
    ''' Makes id the only selected bag and reports the new list to the owner.
    ''' </summary>
    Public Sub 布袋選択(id As Integer)
        選択布袋idリスト = New List(Of Integer)
        選択布袋idリスト.Add(id)
        RaiseEvent イベント選択図形更新(選択布袋idリスト)
    End Sub

    ''' <summary>
    ''' Toggle used for Ctrl-clicks. If the id is already selected it is removed and its handle
    ''' dropped; otherwise it is appended and its handle added. The search runs from the end and
    ''' stops at the first match. A click on empty space (-1) changes nothing.
    ''' </summary>
    Private Sub マウスダウンシフト図形選択(ByVal 布袋id As Integer)
        If 布袋id = -1 Then Exit Sub
        時間測定("▼布袋追加前")

        If 選択布袋idリスト.Count <> 0 Then
            Dim 最後index As Integer = 選択布袋idリスト.Count - 1
            Dim idx As Integer

            For idx = 最後index To 0 Step -1
                Dim tpid = 選択布袋idリスト(idx)
                If tpid = 布袋id Then
                    選択布袋idリスト.RemoveAt(idx)
                    RaiseEvent イベント指定ハンドル削除(布袋id)
                    Exit Sub
                End If
            Next
        End If
        選択布袋idリスト.Add(布袋id)
        RaiseEvent イベント指定ハンドル追加(布袋id)
    End Sub
    ''' <summary>
    ''' Plain click. Empty space clears the selection and raises the handle-clear event, and a bag
    ''' id replaces the selection with that single id. Ids below -1 fall into Case Else and are
    ''' ignored.
    ''' </summary>
    Private Sub マウスダウン通常図形選択(ByVal 布袋id As Integer)
        Select Case 布袋id
            Case -1
                選択布袋ニュー()
                RaiseEvent イベントハンドルクリア呼出()
            Case Is >= 0
                選択布袋ニュー()
                Call 布袋選択(布袋id)
            Case Else
        End Select

    End Sub

#End Region
#Region "□□マウスダウン子サブ"

    ''' <summary>
    ''' A middle click on a bag starts one of three format actions chosen by modifier keys. Ctrl is
    ''' tested before Shift, so Ctrl+Shift acts as Ctrl. A middle click on empty space raises the
    ''' cancel event.
    ''' </summary>
    Private Sub マウスダウン_ホイールクリック(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)
        If 布袋id <> -1 Then
            If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
                RaiseEvent イベント書式ゲットしてコピー開始(布袋id)
            ElseIf (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                RaiseEvent イベント書式ゲットしてプロパティコピー開始(布袋id)
            Else
                RaiseEvent イベント書式ゲットして編集開始(布袋id)
            End If
        Else
            RaiseEvent イベントキャンセルボタン()
        End If
    End Sub

    ''' <summary>
    ''' Selection click in the 中下 region. With Ctrl held the clicked bag is toggled; otherwise the
    ''' selection is replaced.
    ''' </summary>
    Private Sub マウスダウン_図形範囲モード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        PB内のマウスダウン中ですを初期化_これはライト()

        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)

        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
            マウスダウンシフト図形選択(布袋id)
        Else
            マウスダウン通常図形選択(布袋id)
        End If

        ' A rubber band starts only when the click left nothing selected. In cell mode the click
        ' is passed on as a cell click; in range mode its event becomes the band's start.
        If 選択布袋idリスト.Count > 0 Then
            クリック中です図形選択 = False
        Else
            Select Case 編集モード
                Case 種モード編集モード.Bセルモード
                    Call マウスダウン_セルモード(sender, e)
                Case 種モード編集モード.C範囲モード
                    プラsPos = e
                    クリック中です図形選択 = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Right click. In progress-line mode it only clears drag flags and cancels.
    ''' </summary>
    Private Sub マウスダウン_右クリック(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        Select Case 編集モード
            Case 種モード編集モード.M進捗線
                PB内のマウスダウン中ですを初期化_これはライト()
                RaiseEvent イベントキャンセルボタン()
                RaiseEvent イベントキャンセルボタン()
                Exit Sub
            Case Else

        End Select

        ' Region-specific actions come first and then exit. 左上 and 右上 raise イベント工程名備考ダイアログ呼出, with
        ' True only for 右上. In 中下, a right click on a bag selects just that bag and reports it
        ' with the region.
        Select Case プラどれ
            Case 種どのDGV.左上
                PB内のマウスダウン中ですを初期化_これはライト()
                RaiseEvent イベント工程名備考ダイアログ呼出(False)
                Exit Sub
            Case 種どのDGV.左下
            Case 種どのDGV.中上
            Case 種どのDGV.中下
                Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)
                If 布袋id <> -1 Then
                    PB内のマウスダウン中ですを初期化_これはライト()
                    選択布袋ニュー()
                    Call 布袋選択(布袋id)
                    RaiseEvent イベント布袋右クリック(布袋id, プラどれ)
                    Exit Sub
                End If
            Case 種どのDGV.右上
                PB内のマウスダウン中ですを初期化_これはライト()
                RaiseEvent イベント工程名備考ダイアログ呼出(True)
                Exit Sub
            Case 種どのDGV.右下
        End Select

        ' Otherwise, in cell mode the clicked cell is reported. 左上 and 右上 never reach this point
        ' because they exit above. In any other mode the right click raises イベント編集モード切替.
        If 編集モード = 種モード編集モード.Bセルモード Then
            Dim ヒットテスト行列 As 行列番号クラス = Nothing
            Select Case プラどれ
                Case 種どのDGV.左上
                Case 種どのDGV.左下
                    ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
                Case 種どのDGV.中上
                    ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
                Case 種どのDGV.中下
                    ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
                Case 種どのDGV.右上
                Case 種どのDGV.右下
                    ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
                Case Else
                    ヒットテスト行列 = New 行列番号クラス(-1, -1)
            End Select

            ' A hit test whose result has ヌルです set, for example a click outside any cell, does
            ' nothing.
            If ヒットテスト行列.ヌルです = False Then
                PB内のマウスダウン中ですを初期化_これはライト()
                RaiseEvent セルモードで右マウスダウン(ヒットテスト行列, プラどれ)
                Exit Sub
            End If
        Else
            PB内のマウスダウン中ですを初期化_これはライト()
            RaiseEvent イベント編集モード切替()
        End If
    End Sub

    ''' <summary>
    ''' Cell-mode mouse down. In 中下, clicking a bag first requests C範囲モード and then handles the click
    ''' as a selection, skipping the cell logic.
    ''' </summary>
    Private Sub マウスダウン_セルモード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        PB内のマウスダウン中ですを初期化_これはライト()
        Select Case プラどれ
            Case 種どのDGV.中下
                Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)
                If 布袋id <> -1 Then
                    RaiseEvent イベント編集モードセットこれはライト(種モード編集モード.C範囲モード)
                    マウスダウン_図形範囲モード(sender, e)
                    Exit Sub
                End If
        End Select

        Dim ヒットテスト行列 As 行列番号クラス = Nothing
        Select Case プラどれ
            Case 種どのDGV.左上
                RaiseEvent イベント工程名備考ダイアログ呼出(False)
                Exit Sub
            Case 種どのDGV.左下
                ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
            Case 種どのDGV.中上
                ' A click close to either print-range edge in the 中上 region opens the print-range
                ' setting instead of selecting a cell. Example with 印刷範囲左 = 300: X between 295 and
                ' 302 counts as the left edge. The right edge window runs from 2 pixels before to
                ' 5 after 印刷範囲右.
                If 判定_数値は範囲内です(印刷範囲左 - 5, 印刷範囲左 + 2, e.X) Then
                    RaiseEvent イベント印刷範囲設定呼出()
                    Exit Sub
                ElseIf 判定_数値は範囲内です(印刷範囲右 - 2, 印刷範囲右 + 5, e.X) Then
                    RaiseEvent イベント印刷範囲設定呼出()
                    Exit Sub
                Else
                    ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
                End If
            Case 種どのDGV.中下
                ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
            Case 種どのDGV.右上
                RaiseEvent イベント工程名備考ダイアログ呼出(True)
                Exit Sub
            Case 種どのDGV.右下
                ヒットテスト行列 = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
            Case Else
                ヒットテスト行列 = New 行列番号クラス(-1, -1)
        End Select

        If ヒットテスト行列.ヌルです = False Then

            ' Only the left button starts a drag: it records the start cell and sets クリック中ですセル選択,
            ' which the move and up handlers read. The right button reports the cell and exits.
            ' The middle button and other buttons do nothing.
            Select Case e.Button

                Case MouseButtons.Left

                    RaiseEvent セルモードで左マウスダウン(ヒットテスト行列, プラどれ)
                Case MouseButtons.Middle
                    Exit Sub
                Case MouseButtons.Right

                    RaiseEvent セルモードで右マウスダウン(ヒットテスト行列, プラどれ)
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

            プラ開始行列 = ヒットテスト行列
            クリック中ですセル選択 = True
        Else
            PB内のマウスダウン中ですを初期化_これはライト()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Ends any drag by clearing both in-progress flags and the start and end cells. It runs at the
    ''' start of most mouse-down paths and after every mouse up.
    ''' </summary>
    Public Sub PB内のマウスダウン中ですを初期化_これはライト()
        クリック中です図形選択 = False
        クリック中ですセル選択 = False

        プラ開始行列 = Nothing
        終了行列 = Nothing

    End Sub

    ''' <summary>
    ''' Returns True when the hit test at the point returns -1, meaning no bag is there.
    ''' </summary>
    Public Function 判定_クリックなにもなし(ByVal e As MouseEventArgs) As Boolean
        Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)
        If 布袋id = -1 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "□□オートシェイプPB図形マウスダウン"

    ''' <summary>
    ''' Entry point for all mouse downs. Focus is taken first so that later key input goes to this
    ''' control.
    ''' </summary>
    Private Sub オートシェイプPB_MouseDown(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles Me.MouseDown

        Call Me.Focus()
        ' Outside 中下 every click is handled as a cell click below, so when another mode is active
        ' the click first asks the owner to switch to cell mode.
        If プラどれ <> 種どのDGV.中下 Then
            If 編集モード <> 種モード編集モード.Bセルモード Then
                RaiseEvent イベント左下右下中上マウスダウン_セルモードにする()
            End If
        End If

        Select Case e.Button
            Case MouseButtons.Right
                Call マウスダウン_右クリック(sender, e)
                Exit Sub
            Case MouseButtons.Middle
                Call マウスダウン_ホイールクリック(sender, e)
                Exit Sub
            Case Else '左クリックでマウスダウン

                ' Double click. In N多角形 mode inside 中下 it finishes the polygon. In other modes it
                ' drops any drag, requests Bセルモード and treats the click as a cell click.
                If e.Clicks = 2 Then
                    Select Case 編集モード
                        Case 種モード編集モード.N多角形
                            If プラどれ <> 種どのDGV.中下 Then
                                Call マウスダウン_セルモード(sender, e)
                            Else
                                Call マウスダウン_多角形挿入モード(sender, e)
                                Exit Sub
                            End If
                            GoTo NEXTMOHOU2
                        Case Else
                    End Select
                    PB内のマウスダウン中ですを初期化_これはライト()
                    RaiseEvent イベント編集モードセットこれはライト(種モード編集モード.Bセルモード)
                    Call マウスダウン_セルモード(sender, e)
                    Exit Sub
                End If

' Single clicks, and double clicks in polygon mode outside 中下, continue here. Outside 中下 they are
' cell clicks; inside 中下 the current 編集モード selects the handler.
NEXTMOHOU2:

                If プラどれ <> 種どのDGV.中下 Then
                    Call マウスダウン_セルモード(sender, e)
                    Exit Sub
                Else
                    Select Case 編集モード

                        Case 種モード編集モード.Bセルモード
                            Call マウスダウン_セルモード(sender, e)
                        Case 種モード編集モード.C範囲モード
                            Call マウスダウン_図形範囲モード(sender, e)
                        Case 種モード編集モード.D工程線モード, 種モード編集モード.E点線モード,
                             種モード編集モード.Fバーモード, 種モード編集モード.Jレクト図形モード,
                             種モード編集モード.M進捗線
                            Call マウスダウン_工程線(sender, e)
                        ' G連結線モード has no mouse-down action here.
                        Case 種モード編集モード.G連結線モード
                        Case 種モード編集モード.H工程図貼付中
                            Call マウスダウン_図形貼付モード(sender, e)
                        Case 種モード編集モード.I図形挿入中
                            Call マウスダウン_図形挿入モード(sender, e)
                        Case 種モード編集モード.K書式コピー
                            Call マウスダウン_書式コピーモード(sender, e)
                        Case 種モード編集モード.L書式ゲッツ
                            Call マウスダウン_書式コピーモード(sender, e)
                        Case 種モード編集モード.N多角形
                            Call マウスダウン_多角形挿入モード(sender, e)
                    End Select
                End If
        End Select
    End Sub

#End Region

#Region "□□マウスムーブ"

    ''' <summary>
    ''' Sets the cursor for format copy and format pick. Before a source is chosen, the cursor shows
    ''' whether a bag is under the pointer. After one is chosen (起点後), the スポイト満 cursors show the
    ''' same.
    ''' </summary>
    Public Sub マウスムーブ_書式コピー(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)

        Select Case パブ工程作図状態
            Case 種モード工程作図状態.無指定
                If 布袋id <> -1 Then
                    Select Case 編集モード
                        Case 種モード編集モード.K書式コピー
                            Me.Cursor = スポイト空オン
                        Case 種モード編集モード.L書式ゲッツ
                            Me.Cursor = カーソルペン選ぶオン
                    End Select
                Else
                    Select Case 編集モード
                        Case 種モード編集モード.K書式コピー
                            Me.Cursor = スポイト空オフ
                        Case 種モード編集モード.L書式ゲッツ
                            Me.Cursor = カーソルペン選ぶオフ
                    End Select
                End If
            Case 種モード工程作図状態.起点後
                If 布袋id <> -1 Then
                    Me.Cursor = スポイト満オン
                Else
                    Me.Cursor = スポイト満オフ
                End If
        End Select


    End Sub


    ''' <summary>
    ''' Without an active band, it only sets a cross cursor over bags. During a left-button drag it
    ''' orders プラsPos and プラePos into a rectangle whatever the drag direction and draws it. Example:
    ''' start (120,80) and current (40,100) give left 40, top 80, width 80 and height 20.
    ''' </summary>
    Public Sub マウスムーブ_範囲選択(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        If クリック中です図形選択 = False Then
            If プラどれ <> 種どのDGV.中下 Then Exit Sub
            Dim pid As Integer = ヒットテスト_取得id(e.X, e.Y, 参親父)
            If pid <> -1 Then
                Me.Cursor = Cursors.Cross
            Else
                Me.Cursor = 現在のカーソル
            End If
        Else
            If プラどれ <> 種どのDGV.中下 Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Left Then
                プラePos = e
                ' Moves that arrive before a band start has been stored draw nothing.
                If IsNothing(プラsPos) Then Exit Sub
                Dim 上, 下, 左, 右 As Integer
                If プラsPos.X < プラePos.X Then
                    左 = プラsPos.X : 右 = プラePos.X
                Else
                    右 = プラsPos.X : 左 = プラePos.X
                End If
                If プラsPos.Y < プラePos.Y Then
                    上 = プラsPos.Y : 下 = プラePos.Y
                Else
                    下 = プラsPos.Y : 上 = プラePos.Y
                End If
                Dim 幅 = 右 - 左
                Dim 高さ = 下 - 上
                Dim セレレクト As New Rectangle(左, 上, 幅, 高さ)
                Call 選択範囲描画_図形(セレレクト)

                RaiseEvent イベント左下中上仮描画(e.Location)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows a resize cursor over the same print-range edge windows that マウスダウン_セルモード reacts to.
    ''' </summary>
    Public Sub マウスムーブ_セルモード中上(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        If 判定_数値は範囲内です(印刷範囲左 - 5, 印刷範囲左 + 2, e.X) Then
            Me.Cursor = Cursors.SizeWE
        ElseIf 判定_数値は範囲内です(印刷範囲右 - 2, 印刷範囲右 + 5, e.X) Then
            Me.Cursor = Cursors.SizeWE
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Without a cell drag, it only sets cursors in 中上 and 中下. During a drag, it extends the
    ''' selection instead.
    ''' </summary>
    Public Sub マウスムーブ_セルモード(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        If Me.クリック中ですセル選択 = True Then
            マウスムーブ_セルモードドラッグ中(sender, e)
            Exit Sub
        End If
        Select Case プラどれ
            Case 種どのDGV.中上
                マウスムーブ_セルモード中上(sender, e)
            Case 種どのDGV.中下
                Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)
                If 布袋id <> -1 Then
                    Me.Cursor = Cursors.Cross
                Else
                    Me.Cursor = 現在のカーソル
                End If
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Draws the live cell-range selection. 左上 and 右上 have no selectable cells here and exit at
    ''' once.
    ''' </summary>
    Public Sub マウスムーブ_セルモードドラッグ中(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        Select Case プラどれ
            Case 種どのDGV.左上
                Exit Sub
            Case 種どのDGV.左下
            Case 種どのDGV.中上
            Case 種どのDGV.中下

            Case 種どのDGV.右上
                Exit Sub
            Case 種どのDGV.右下
        End Select


        Dim ヒットテスト行列 As 行列番号クラス = ヒットテスト(e.X, e.Y, プラどれ, 参親父)

        If ヒットテスト行列.ヌルです = False Then
            終了行列 = ヒットテスト行列
            '//セルモードの場合は選択範囲を作成し選択範囲の描画をする

            Dim 選択列リスト As New List(Of Integer)
            Dim 選択行リスト As New List(Of Integer)
            Dim 選択左下セル行列リスト As New List(Of 行列番号クラス)
            Dim 選択中下セルリスト行列 As New List(Of 行列番号クラス)
            Dim 選択右下右スクローバーセル行列リスト As New List(Of 行列番号クラス)

            ' セット_セル選択リスト fills the lists from the start and end cells. The Refresh erases the
            ' previous frame before this region's own lists are drawn.
            If セット_セル選択リスト(プラ開始行列, 終了行列, プラどれ, 選択列リスト, 選択行リスト,
                               選択左下セル行列リスト, 選択中下セルリスト行列,
                               選択右下右スクローバーセル行列リスト) = True Then
                Me.Refresh()
                Select Case プラどれ
                    Case 種どのDGV.左上
                        Exit Sub
                    Case 種どのDGV.左下
                        ' 左下 can draw both a cell frame and full-row frames, depending on which
                        ' lists were filled.
                        If 選択左下セル行列リスト.Count > 0 Then
                            Call 選択セルリストを描画(選択左下セル行列リスト, False)
                        End If
                        If 選択行リスト.Count > 0 Then
                            Call 選択行リストを描画(選択行リスト)
                        End If
                    Case 種どのDGV.中上
                        If 選択列リスト.Count > 0 Then
                            Call 選択列描画(選択列リスト)
                        End If
                    Case 種どのDGV.中下
                        If 選択中下セルリスト行列.Count > 0 Then
                            Call 選択セルリストを描画(選択中下セルリスト行列, False)
                        End If
                    Case 種どのDGV.右上
                        Exit Sub
                    Case 種どのDGV.右下
                        If 選択右下右スクローバーセル行列リスト.Count > 0 Then
                            Call 選択セルリストを描画(選択右下右スクローバーセル行列リスト, False)
                        End If
                End Select
            End If
        Else
            終了行列 = Nothing
        End If

    End Sub

#End Region

#Region "□貼付・挿入関連"

    ''' <summary>
    ''' Prepares format pasting from a given bag. Its format becomes current, and 起点後 is set after
    ''' the reset so the next 書式コピー click pastes at once.
    ''' </summary>
    Public Sub PB中下を布袋書式貼付中にする(仮布袋 As 布袋クラス)
        参親父.現在ペン書式ポプリにセット(仮布袋)
        Call 工程作図状況初期化()
        パブ工程作図状態 = 種モード工程作図状態.起点後
        現在のカーソル = カーソルプロパ
    End Sub

    ''' <summary>
    ''' Format copy. In K書式コピー the first click on a bag takes its format and enters 起点後. Every later
    ''' click on a bag pastes that format and stays in 起点後, so one format can be pasted many times.
    ''' In L書式ゲッツ a click resets and asks the owner to redraw the clicked bag. Clicks on empty
    ''' space, or on ids with no bag, do nothing.
    ''' </summary>
    Public Sub マウスダウン_書式コピーモード(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 布袋id = ヒットテスト_取得id(e.X, e.Y, 参親父)
        If 布袋id = -1 Then Exit Sub
        Dim ヒットハンドル布袋 = 参親父.工程要素くん.指定布袋(布袋id)
        If IsNothing(ヒットハンドル布袋) Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Select Case パブ工程作図状態

                Case 種モード工程作図状態.無指定
                    Select Case 編集モード
                        Case 種モード編集モード.K書式コピー
                            参親父.現在ペン書式ポプリにセット(ヒットハンドル布袋)
                            Call 工程作図状況初期化()
                            RaiseEvent イベントボタン更新()
                            パブ工程作図状態 = 種モード工程作図状態.起点後
                        Case 種モード編集モード.L書式ゲッツ
                            Call 工程作図状況初期化()
                            RaiseEvent イベント指定布袋を再描画する(ヒットハンドル布袋)
                            Exit Sub
                    End Select
                Case 種モード工程作図状態.起点後
                    参親父.現在ペン書式布袋にペースト(ヒットハンドル布袋)
                    RaiseEvent イベント安藤ログ追加("書式コピー貼付")
                    RaiseEvent イベント中下表示更新()
            End Select
        End If


    End Sub

    ''' <summary>
    ''' Polygon insertion, active only in 中下 and only for the left button.
    ''' </summary>
    Private Sub マウスダウン_多角形挿入モード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim 座標丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
            Select Case パブ工程作図状態

                ' The first click starts a new vertex list with the snapped point and enters 起点後.
                Case 種モード工程作図状態.無指定
                    Call 工程作図状況初期化()
                    プラsPos = e
                    パブ工程作図状態 = 種モード工程作図状態.起点後
                    プラ_多角形座標リスト = New List(Of Point)
                    プラ_多角形座標リスト.Add(座標丸め)

                Case 種モード工程作図状態.起点後
                    ' Windows sends a double click as a Clicks = 1 event followed by a Clicks = 2
                    ' event. The final point is therefore added just before the polygon is
                    ' finished.
                    If e.Clicks = 1 Then
                        プラ_多角形座標リスト.Add(座標丸め)

                    ElseIf e.Clicks = 2 Then


                        Dim pbun As 布種 = 布種.図3直線
                        ' Each consecutive pair of vertices becomes one 図3直線 bag; for example,
                        ' vertices P0, P1 and P2 give P0–P1 and P1–P2. With two or fewer vertices
                        ' nothing is created. If a pair has identical points, the remaining pairs
                        ' are dropped and the state is reset, while segments already created stay.
                        If プラ_多角形座標リスト.Count > 2 Then
                            For i As Integer = 0 To プラ_多角形座標リスト.Count - 2
                                Dim 始点座標 As Point = プラ_多角形座標リスト(i)
                                Dim 終点座標 As Point = プラ_多角形座標リスト(i + 1)
                                Dim 座標作図 As 座標作図クラス = Nothing
                                プラ丸め座標_起点 = 始点座標
                                ' The segment start has just been stored in プラ丸め座標_起点, which
                                ' セット図形と座標_レクト reads as its start point.
                                If Not セット図形と座標_レクト(終点座標, pbun, 座標作図) Then
                                    Call 工程作図状況初期化()
                                    プラ_多角形座標リスト = New List(Of Point)
                                    Exit Sub
                                Else
                                    ' New bags take layer, frame, fill and hatch values from
                                    ' ポプリ設定. 新背景です decides whether hatch number, hatch colour and
                                    ' background colour are copied, or the 0-9 hatch type instead.
                                    Dim 袋2 = 参親父.工程要素くん.新布袋ID付与済(座標作図, 参親父)
                                    袋2.図形レイヤー = 参親父.ポプリ設定.現在レイヤー
                                    袋2.図形情報くん.端部塗潰 = 参親父.ポプリ設定.現在図形塗潰
                                    袋2.図形情報くん.枠線種 = 参親父.ポプリ設定.現在図形枠線種
                                    袋2.図形情報くん.枠線色 = 参親父.ポプリ設定.現在図形枠線色
                                    袋2.図形情報くん.ぼ種 = 参親父.ポプリ設定.現在図形ぼ種
                                    袋2.図形情報くん.枠線あり = 参親父.ポプリ設定.現在図形枠線あり
                                    袋2.図形情報くん.ネット線種 = 参親父.ポプリ設定.現在図形ネット線種
                                    If 新背景です Then
                                        袋2.図形情報くん.ハッチ番号 = 参親父.ポプリ設定.現在図形ハッチ番号
                                        袋2.図形情報くん.ハッチ色 = 参親父.ポプリ設定.現在図形ハッチ色
                                        袋2.図形情報くん.背景色 = 参親父.ポプリ設定.現在図形背景色
                                    Else
                                        袋2.図形情報くん.ハッチ種0から9 = 参親父.ポプリ設定.現在図形ハッチ種0から9
                                    End If
                                    袋2.図形情報くん.背景あり = 参親父.ポプリ設定.現在図形背景あり

                                    袋2.文字列上プロパ = ""
                                    袋2.文字列下プロパ = ""

                                    袋2.ノンシリ更新_画面(参親父)
                                    RaiseEvent イベント新規布袋追加(袋2)
                                    RaiseEvent イベント安藤ログ追加("「図形を新規作成」" + 袋2.文字列上プロパ)

                                End If
                            Next
                        End If
                        ' After finishing, the state and vertices are cleared and the cancel event
                        ' is raised.
                        Call 工程作図状況初期化()
                        プラ_多角形座標リスト = New List(Of Point)
                        RaiseEvent イベントキャンセルボタン()
                    Else
                        ' Any other click count raises the cancel event without finishing the
                        ' polygon.
                        RaiseEvent イベントキャンセルボタン()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Bag insertion. 図12, 図13, 図14 and 図15 are placed at once at the snapped click. Any other kind
    ''' stores the point as a start and enters 起点後. A click in 起点後 or 中点後 only resets the drawing
    ''' state.
    ''' </summary>
    Public Sub マウスダウン_図形挿入モード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim 座標丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
            Dim pPen As 布種 = 現在挿入中図形
            Select Case パブ工程作図状態

                Case 種モード工程作図状態.無指定
                    Select Case pPen
                        Case 布種.図12自動縮小ヨコ, 布種.図13自動縮小タテ, 布種.図14マイル, 布種.図15記号
                            Dim 袋2 As 布袋クラス = 参親父.工程要素くん.新布袋ID付与済_座標指定(pPen, 座標丸め, 参親父)
                            袋2.図形レイヤー = 参親父.ポプリ設定.現在レイヤー
                            袋2.図形情報くん.枠線色 = 参親父.ポプリ設定.現在図形枠線色
                            If 新背景です Then
                                袋2.図形情報くん.ハッチ番号 = 参親父.ポプリ設定.現在図形ハッチ番号
                                袋2.図形情報くん.ハッチ色 = 参親父.ポプリ設定.現在図形ハッチ色
                                袋2.図形情報くん.背景色 = 参親父.ポプリ設定.現在図形背景色
                            Else
                                袋2.図形情報くん.ハッチ種0から9 = 参親父.ポプリ設定.現在図形ハッチ種0から9
                            End If

                            袋2.図形情報くん.枠線あり = 参親父.ポプリ設定.現在図形枠線あり
                            袋2.図形情報くん.背景あり = 参親父.ポプリ設定.現在図形背景あり

                            ' Milestones ask for the mark text and position first. For the four
                            ' listed black-mark names, the hatch is set to -1 and the hatch colour
                            ' to black, and the background takes the current frame colour.
                            Select Case pPen
                                Case 布種.図14マイル
                                    Dim idia As New ダイアログ_マイルストーン()
                                    idia.ShowDialog()
                                    袋2.オプション文字 = idia.決定文字列
                                    袋2.オプション位置 = idia.決定位置
                                    Select Case 袋2.オプション文字
                                        Case "黒三角", "黒菱形", "黒四角", "黒円"
                                            袋2.図形情報くん.ハッチ番号 = -1
                                            袋2.図形情報くん.ハッチ色 = Color.Black
                                            袋2.図形情報くん.背景色 = 参親父.ポプリ設定.現在図形枠線色
                                    End Select
                            End Select

                            ' Text kinds ask for their text right after placement. The milestone
                            ' dialog shows only the main box, while the others turn line breaks
                            ' off. If the dialog is not confirmed, the text stays empty. 図15 takes
                            ' the stamp text and frame-shape strings and hides frame and
                            ' background.
                            Select Case pPen
                                Case 布種.図14マイル, 布種.図12自動縮小ヨコ, 布種.図13自動縮小タテ
                                    袋2.図形情報くん.文字情報上.引情報を私にセット_ラベル文字(参親父.ポプリ設定.現在文字上)
                                    袋2.文字列上プロパ = ""
                                    Dim idia2 As New 文字シンプルダイアログ("", "", True, True, 参親父)
                                    If pPen = 布種.図14マイル Then
                                        idia2.セット図形モード読込_TBメインだけにする()
                                    Else
                                        idia2.セット図形モード読込_改行オフ()
                                    End If
                                    idia2.ShowDialog()
                                    If idia2.変更決定した Then
                                        袋2.文字列上プロパ = idia2.新規文字列メイン
                                    End If

                                Case 布種.図15記号
                                    袋2.文字列上プロパ = 記号スタンプ文字列
                                    袋2.文字列下プロパ = 記号スタンプ枠形状
                                    袋2.図形情報くん.枠線あり = False
                                    袋2.図形情報くん.背景あり = False

                                Case Else

                            End Select

                            ' Text layout depends on the kind: 図12 is horizontal from the
                            ' top-left, 図13 vertical from the top-centre, 図14 horizontal, and 図15
                            ' horizontal and centred.
                            Select Case pPen
                                Case 布種.図12自動縮小ヨコ
                                    袋2.図形情報くん.文字情報上.文字位置 = 種文字位置.左上
                                    袋2.図形情報くん.文字情報上.タテ書き = False
                                Case 布種.図13自動縮小タテ
                                    袋2.図形情報くん.文字情報上.文字位置 = 種文字位置.中上
                                    袋2.図形情報くん.文字情報上.タテ書き = True
                                Case 布種.図14マイル
                                    袋2.図形情報くん.文字情報上.タテ書き = False
                                Case 布種.図15記号
                                    袋2.図形情報くん.文字情報上.文字位置 = 種文字位置.中中
                                    袋2.図形情報くん.文字情報上.タテ書き = False
                                Case Else
                            End Select

                            袋2.ノンシリ更新_画面(参親父)
                            RaiseEvent イベント新規布袋追加(袋2)
                            RaiseEvent イベント安藤ログ追加("「図形を新規作成」" + 袋2.文字列上プロパ)
                            ' 図15 stays in insert mode when 連続入力する is on. Every other kind placed
                            ' here raises the cancel event after one placement.
                            Select Case pPen
                                Case 布種.図15記号, 布種.図3直線
                                    If 参親父.ポプリ設定.連続入力する = False Then
                                        RaiseEvent イベントキャンセルボタン()
                                    End If
                                Case Else
                                    RaiseEvent イベントキャンセルボタン()
                            End Select
                        Case Else
                            Call 工程作図状況初期化()
                            プラsPos = e
                            プラ丸め座標_起点 = 座標丸め
                            パブ工程作図状態 = 種モード工程作図状態.起点後
                    End Select
                Case 種モード工程作図状態.起点後
                    Call 工程作図状況初期化()
                Case 種モード工程作図状態.中点後
                    Call 工程作図状況初期化()
            End Select
        End If
    End Sub

#End Region

#Region "□■工程線関連"

    ''' <summary>
    ''' Two-click drawing for process lines, dotted lines, bars, rectangle shapes and the progress
    ''' line. Rectangle shapes snap to the shape grid; the other modes snap to the process grid.
    ''' </summary>
    Public Sub マウスダウン_工程線(ByVal sender As System.Object, ByVal e As MouseEventArgs)

        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim 座標丸め As Point
            Select Case 編集モード
                Case 種モード編集モード.Jレクト図形モード
                    座標丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
                ' Progress-line mode draws no bag. One click sets the 進捗日 of the row under the
                ' point to the date at its X, then redraws the whole 中下 view.
                Case 種モード編集モード.M進捗線

                    座標丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)

                    Dim 今回取得日時 As 日時クラス = 座標.取得日時_小数(座標丸め.X, 参親父)
                    Dim 行idx = 座標.行取得_座標から_下パネル(座標丸め.Y, 参親父)

                    参親父.工程要素くん.下行リスト(行idx).進捗日 = 今回取得日時.デートタイム

                    Call 画面更新中下_全画面()
                    Exit Sub

                Case Else
                    座標丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)
            End Select

            Dim pPEN As 布種
            Select Case パブ工程作図状態

                ' The first click stores the snapped start and the raw event. The first direction
                ' is decided later by マウスムーブ_工程線.
                Case 種モード工程作図状態.無指定
                    Call 工程作図状況初期化()
                    プラsPos = e
                    プラ丸め座標_起点 = 座標丸め
                    パブ工程作図状態 = 種モード工程作図状態.起点後

                ' The second click builds the geometry for the current mode. If a helper returns
                ' False, for a zero-length line, the state is reset and nothing is created.
                Case 種モード工程作図状態.起点後
                    Dim 座標作図 As 座標作図クラス = Nothing
                    Dim 袋 As 布袋クラス = Nothing
                    Select Case 編集モード
                        Case 種モード編集モード.D工程線モード
                            Console.WriteLine("☆☆☆☆☆☆☆☆☆☆D工程線モード■")
                            If Not セット図形と座標(座標丸め, pPEN, 座標作図) Then
                                Call 工程作図状況初期化()
                                Exit Sub
                            End If
                        Case 種モード編集モード.E点線モード
                            Console.WriteLine("☆☆☆☆☆☆☆☆☆☆D点線モード■")
                            pPEN = 布種.接0点線
                            If Not セット図形と座標_点線(座標丸め, pPEN, 座標作図) Then
                                Call 工程作図状況初期化()
                                Exit Sub
                            End If
                        Case 種モード編集モード.Fバーモード
                            Console.WriteLine("☆☆☆☆☆☆☆☆☆☆Dバーモード■")
                            pPEN = 参親父.ポプリ設定.現在バー種
                            If Not セット図形と座標_バー(座標丸め, pPEN, 座標作図) Then
                                Call 工程作図状況初期化()
                                Exit Sub
                            End If
                        Case 種モード編集モード.Jレクト図形モード
                            Console.WriteLine("☆☆☆☆☆☆☆☆☆☆Dレクト図形モード■")
                            pPEN = 現在挿入中図形
                            If Not セット図形と座標_レクト(座標丸め, pPEN, 座標作図) Then
                                Call 工程作図状況初期化()
                                Exit Sub
                            End If
                            ' Bar charts have their start and end normalised before the bag is
                            ' created.
                            Select Case pPEN
                                Case 布種.図93バーチャート
                                    座標作図.起点終点正規化()
                                Case Else
                            End Select

                    End Select

                    袋 = 参親父.工程要素くん.新布袋ID付与済(座標作図, 参親父)
                    袋.図形レイヤー = 参親父.ポプリ設定.現在レイヤー
                    袋.図形情報くん.端部塗潰 = 参親父.ポプリ設定.現在図形塗潰
                    袋.図形情報くん.枠線種 = 参親父.ポプリ設定.現在図形枠線種
                    袋.図形情報くん.枠線色 = 参親父.ポプリ設定.現在図形枠線色
                    袋.図形情報くん.ぼ種 = 参親父.ポプリ設定.現在図形ぼ種

                    袋.図形情報くん.枠線あり = 参親父.ポプリ設定.現在図形枠線あり
                    ' Mode-specific properties are copied from the current settings after the
                    ' common layer and frame values.
                    Select Case 編集モード
                        Case 種モード編集モード.D工程線モード
                            袋.図形情報くん.ネット線種 = 参親父.ポプリ設定.現在図形ネット線種
                            袋.図形情報くん.斜です = 参親父.アプリ設定.作図傾斜する
                            袋.図形情報くん.文字情報上.引情報を私にセット_マウスダウン新工程(参親父.ポプリ設定.現在文字上)
                            袋.図形情報くん.文字情報下.引情報を私にセット_マウスダウン新工程(参親父.ポプリ設定.現在文字下)

                            ' For ネ2 and ネ8, an existing line at the start gives a left 引出 circle.
                            ' For ネ4 and ネ6, a line at the end gives a right one.
                            Select Case 袋.布種類
                                Case 布種.ネ2上水, 布種.ネ8下水
                                    If 参親父.線ありました起点(袋) Then
                                        袋.図形情報くん.左円形 = 種作図円形.引出
                                    End If
                                Case 布種.ネ4水上, 布種.ネ6水下
                                    If 参親父.線ありました終点(袋) Then
                                        袋.図形情報くん.右円形 = 種作図円形.引出
                                    End If
                            End Select

                        Case 種モード編集モード.E点線モード
                            袋.図形情報くん.ネット線種 = 参親父.ポプリ設定.現在図形点線線種
                            袋.図形情報くん.斜です = 参親父.アプリ設定.作図傾斜する

                            袋.図形情報くん.文字情報上.引情報を私にセット_マウスダウン新工程(参親父.ポプリ設定.現在文字上)
                            袋.図形情報くん.文字情報下.引情報を私にセット_マウスダウン新工程(参親父.ポプリ設定.現在文字下)

                            ' A nonzero wave option picks オプション位置 by direction. When the start row
                            ' is above the end row, options 1, 2 and 3 map to 1, 3 and 5;
                            ' otherwise they map to 2, 4 and 6. Any other nonzero value gives 0.
                            ' Example: option 2 with start row 4 and end row 7 gives 3.
                            If 参親父.ポプリ設定.オプ要注意_点線波線にする <> 0 Then
                                If 袋.日時行列範囲くん.整数起点行 < 袋.日時行列範囲くん.整数終点行 Then
                                    Select Case 参親父.ポプリ設定.オプ要注意_点線波線にする
                                        Case 1
                                            袋.図形情報くん.オプション位置 = 1
                                        Case 2
                                            袋.図形情報くん.オプション位置 = 3
                                        Case 3
                                            袋.図形情報くん.オプション位置 = 5
                                        Case Else
                                            袋.図形情報くん.オプション位置 = 0
                                    End Select
                                Else
                                    Select Case 参親父.ポプリ設定.オプ要注意_点線波線にする
                                        Case 1
                                            袋.図形情報くん.オプション位置 = 2
                                        Case 2
                                            袋.図形情報くん.オプション位置 = 4
                                        Case 3
                                            袋.図形情報くん.オプション位置 = 6
                                        Case Else
                                            袋.図形情報くん.オプション位置 = 0
                                    End Select
                                End If
                            End If


                        Case 種モード編集モード.Fバーモード
                            If 新背景です Then
                                袋.図形情報くん.ハッチ番号 = 参親父.ポプリ設定.現在図形ハッチ番号
                                袋.図形情報くん.ハッチ色 = 参親父.ポプリ設定.現在図形ハッチ色
                                袋.図形情報くん.背景色 = 参親父.ポプリ設定.現在図形背景色
                            Else
                                袋.図形情報くん.ハッチ種0から9 = 参親父.ポプリ設定.現在図形ハッチ種0から9
                            End If

                            袋.図形情報くん.背景あり = 参親父.ポプリ設定.現在図形背景あり
                            袋.図形情報くん.倍バー = 参親父.ポプリ設定.現在図形倍バー

                            袋.図形情報くん.文字情報上.引情報を私にセット_マウスダウン新工程(参親父.ポプリ設定.現在文字上)
                            袋.図形情報くん.文字情報下.引情報を私にセット_マウスダウン新工程(参親父.ポプリ設定.現在文字下)

                        Case 種モード編集モード.Jレクト図形モード
                            袋.図形情報くん.ネット線種 = 参親父.ポプリ設定.現在図形ネット線種
                            If 新背景です Then
                                袋.図形情報くん.ハッチ番号 = 参親父.ポプリ設定.現在図形ハッチ番号
                                袋.図形情報くん.ハッチ色 = 参親父.ポプリ設定.現在図形ハッチ色
                                袋.図形情報くん.背景色 = 参親父.ポプリ設定.現在図形背景色
                            Else
                                袋.図形情報くん.ハッチ種0から9 = 参親父.ポプリ設定.現在図形ハッチ種0から9
                            End If
                            袋.図形情報くん.背景あり = 参親父.ポプリ設定.現在図形背景あり
                            袋.図形情報くん.文字情報上.引情報を私にセット_ウスダウン新図形(参親父.ポプリ設定.現在文字上)
                            袋.図形情報くん.文字情報下.引情報を私にセット_ウスダウン新図形(参親父.ポプリ設定.現在文字下)
                            Select Case 袋.布種類
                                Case 布種.図93バーチャート
                                    袋.図形情報くん.オプ01 = 参親父.アプリ設定.図4バ突起M

                            End Select

                    End Select

                    袋.文字列上プロパ = ""
                    袋.文字列下プロパ = ""
                    ' Default text placement depends on the middle class. Network and dotted lines
                    ' put the upper text 中下 and the lower text 中上. Bars centre the upper text,
                    ' except バ6ブロ, which puts it 中下.
                    Select Case 袋.中分類
                        Case 布種_中分類.ネット, 布種_中分類.点線
                            袋.図形情報くん.文字情報上.文字位置 = 種文字位置.中下
                            袋.図形情報くん.文字情報下.文字位置 = 種文字位置.中上
                        Case 布種_中分類.バー
                            Select Case 袋.布種類
                                Case 布種.バ6ブロ
                                    袋.図形情報くん.文字情報上.文字位置 = 種文字位置.中下
                                Case Else
                                    袋.図形情報くん.文字情報上.文字位置 = 種文字位置.中中
                            End Select
                        Case 布種_中分類.図形
                            Select Case 袋.布種類
                                Case 布種.図93バーチャート
                                    袋.図形情報くん.文字情報上.文字位置 = 種文字位置.中中
                            End Select
                        Case Else
                    End Select

                    ' The listed kinds never get the text dialog. Other kinds open it when
                    ' 直後に文字入力する is set, showing only the main box in rectangle mode or for the 図形
                    ' class.
                    Select Case 袋.布種類
                        Case 布種.接0点線, 布種.図2円, 布種.図3直線, 布種.図4矢印, 布種.図5矢印ブロ,
                         布種.図6矢印ブロ半円,
                         布種.図8画像, 布種.図98四角形文字無し,
                         布種.図101四角マーカー, 布種.図102円マーカー, 布種.図103矢印マーカー, 布種.図104直線マーカー, 布種.図105塗潰マーカー

                        Case Else
                            If 参親父.ポプリ設定.直後に文字入力する Then
                                Dim idia As New 文字シンプルダイアログ("", "", True, True, 参親父)
                                If 編集モード = 種モード編集モード.Jレクト図形モード Then
                                    idia.セット図形モード読込_TBメインだけにする()
                                End If
                                Select Case 袋.中分類
                                    Case 布種_中分類.図形
                                        idia.セット図形モード読込_TBメインだけにする()
                                    Case Else
                                End Select
                                idia.ShowDialog()
                                If idia.変更決定した = True Then
                                    袋.文字列上プロパ = idia.新規文字列メイン
                                    袋.文字列下プロパ = idia.新規文字列サブ
                                End If
                            End If
                    End Select

                    ' 図92くも and 図95びっくり end with 背景あり False, whatever value was copied from the
                    ' settings earlier.
                    Select Case 袋.布種類
                        Case 布種.図92くも, 布種.図95びっくり
                            袋.図形情報くん.背景あり = False
                    End Select

                    袋.ノンシリ更新_画面(参親父)
                    ' The finished bag goes to the owner through イベント新規布袋追加, and only then is the
                    ' drawing state reset.
                    RaiseEvent イベント新規布袋追加(袋)
                    RaiseEvent イベント安藤ログ追加("「図形を新規作成」" + 袋.文字列上プロパ)
                    Call 工程作図状況初期化()

                    ' What happens next depends on the class. 図形 bags leave the mode after one
                    ' bag, except 図15記号 and 図3直線 when 連続入力する is on. Other classes stay in the mode
                    ' only when 連続入力する is on.
                    Select Case 袋.大分類
                        Case 布種_大分類.図形
                            Select Case 袋.布種類
                                Case 布種.図15記号, 布種.図3直線
                                    If 参親父.ポプリ設定.連続入力する = False Then
                                        RaiseEvent イベントキャンセルボタン()
                                    End If
                                Case Else
                                    RaiseEvent イベントキャンセルボタン()
                            End Select
                        Case Else
                            If 参親父.ポプリ設定.連続入力する = False Then
                                RaiseEvent イベントキャンセルボタン()
                            End If
                    End Select
                ' A click in 中点後 only resets the state.
                Case 種モード工程作図状態.中点後
                    Call 工程作図状況初期化()
            End Select
        End If
    End Sub

#End Region

#Region "□□クリップ関連"

    ''' <summary>
    ''' Pastes the clipboard bags at the click. The offset from the start bag's screen start to the
    ''' snapped click is turned into days and rows. A shapes-only set moves by fractional cells; a
    ''' mixed set snaps to half days and whole rows. Example with 基本日幅画面用 20 and 基本行高画面用 25: an
    ''' offset of (27, -50) gives 54/20 = 2.7, rounded to 3 and halved to 1.5 days, and -2 rows.
    ''' </summary>
    Public Sub マウスダウン_図形貼付モード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If IsNothing(クリップボード布袋リスト) Then Exit Sub
        If クリップボード布袋リスト.布袋数 = 0 Then Exit Sub
        クリップボード布袋リスト.パブ起点布袋.ノンシリ更新_画面(参親父)
        ' The start bag's screen data was recomputed just before this, so the offset is measured
        ' from its current screen start.
        Dim 起点座標アイ = クリップボード布袋リスト.パブ起点布袋.画面座標くん.起点P
        Dim 貼付座標_丸め As Point
        If クリップボード布袋リスト.パブ図形のみです Then
            貼付座標_丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
        Else
            貼付座標_丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)
        End If

        Dim 差分X_アイ As Integer = 貼付座標_丸め.X - 起点座標アイ.X
        Dim 差分Y_アイ As Integer = 貼付座標_丸め.Y - 起点座標アイ.Y
        Dim 移動X_エフ As Single
        Dim 移動Y_エフ As Single
        If クリップボード布袋リスト.パブ図形のみです Then
            移動X_エフ = CSng(差分X_アイ / 基本日幅画面用)
            移動Y_エフ = CSng(差分Y_アイ / 基本行高画面用)
        Else
            移動X_エフ = CInt((差分X_アイ * 2) / 基本日幅画面用) / 2
            移動Y_エフ = CInt(差分Y_アイ / 基本行高画面用)
        End If

        ' The working-day distance is computed once from the start bag. Every process bag then
        ' moves by the same number of working days, while text kinds and other shapes move by raw
        ' days.
        Dim 実働キャパ As Single = 取得移動日数_絶対から実働(クリップボード布袋リスト.パブ起点布袋, 移動X_エフ, 参親父)
        For Each クリップ布袋 In クリップボード布袋リスト.パブ布袋リスト
            ' Each bag goes through 布袋クローンコピーID付与, is moved, kept within the row range,
            ' recomputed, and added with ID付与してコピー布袋追加.
            Dim 布袋 = 参親父.工程要素くん.布袋クローンコピーID付与(クリップ布袋)
            Select Case 布袋.布種類
                Case 布種.図12自動縮小ヨコ, 布種.図13自動縮小タテ, 布種.図14マイル, 布種.図15記号
                    布袋.移動文字(移動X_エフ, 移動Y_エフ, 参親父)
                Case Else
                    If 布袋.大分類 = 布種_大分類.工程 Then
                        布袋.移動実働日(実働キャパ, 移動Y_エフ, 参親父)
                    Else
                        布袋.移動(移動X_エフ, 移動Y_エフ, 参親父)
                    End If
            End Select
            布袋.行を範囲内に移動(参親父)
            布袋.ノンシリ更新_画面(参親父)
            参親父.工程要素くん.ID付与してコピー布袋追加(布袋)
        Next
        ' After all bags are added: full redraw, a reset that raises no event, and a request for
        ' C範囲モード.
        Call 画面更新中下_全画面()
        Call プラ座標他ニュー()
        RaiseEvent イベント編集モードセットこれはライト(種モード編集モード.C範囲モード)
        RaiseEvent イベント安藤ログ追加("図形を貼付しました」")
    End Sub

    Public Sub クリップ貼付実処理(実働移動日数 As Object, 移動行 As Object)

    End Sub

#End Region

#Region "セット関連"
    ''' <summary>
    ''' Builds process-line geometry from the stored start and the current point. Points are ordered
    ''' left to right; when swapped, the first-direction choice is swapped too, so the path stays
    ''' the same. The Y passed on is the end's when vertical-first, else the start's. Example: start
    ''' (200,50) with タテ先 and current (120,80) give start (120,80), end (200,50), ヨコ先 and Y 80.
    ''' Equal X returns False.
    ''' </summary>
    Public Function セット図形と座標(ByVal 丸め座標_現在 As Point, 引ヌル布種 As 布種,
                              ByRef 参照図形座標 As 座標作図クラス) As Boolean

        If プラ丸め座標_起点.X = 丸め座標_現在.X Then Return False
        Dim 起点座標 As Point
        Dim 終点座標 As Point
        Dim 先たて As 種モード先たてよこ
        Dim 今回先たてよこ As Point

        If プラ丸め座標_起点.X < 丸め座標_現在.X Then
            先たて = プラ先たてよこ
            起点座標 = プラ丸め座標_起点
            終点座標 = 丸め座標_現在
        Else
            起点座標 = 丸め座標_現在
            終点座標 = プラ丸め座標_起点
            Select Case プラ先たてよこ
                Case 種モード先たてよこ.タテ先
                    先たて = 種モード先たてよこ.ヨコ先
                Case 種モード先たてよこ.ヨコ先
                    先たて = 種モード先たてよこ.タテ先
            End Select

        End If


        If 先たて = 種モード先たてよこ.タテ先 Then
            今回先たてよこ = 終点座標
        Else
            今回先たてよこ = 起点座標
        End If

        引ヌル布種 = 宣言.工程線種類取得(先たて, 起点座標, 終点座標)

        参照図形座標 = New 座標作図クラス(引ヌル布種, 起点座標, 終点座標, 今回先たてよこ.Y, 参親父, False, ズームイチ, False, Nothing)
        Return True

    End Function

    ''' <summary>
    ''' Returns False only when both coordinates match. The points keep their order, and the start's
    ''' Y is passed on.
    ''' </summary>
    Public Function セット図形と座標_多角形(ByVal 丸め座標_現在 As Point,
                                     今回布種 As 布種,
                                     ByRef 参照図形座標 As 座標作図クラス) As Boolean

        If プラ丸め座標_起点.X = 丸め座標_現在.X Then If プラ丸め座標_起点.Y = 丸め座標_現在.Y Then Return False


        Dim 起点座標 As Point = プラ丸め座標_起点
        Dim 終点座標 As Point = 丸め座標_現在
        Dim 今回先たてよこ As Point = 起点座標

        参照図形座標 = New 座標作図クラス(今回布種, 起点座標, 終点座標, 今回先たてよこ.Y, 参親父, False, ズームイチ, False, Nothing)
        Return True

    End Function

    ''' <summary>
    ''' Same rule as the polygon variant: False only for identical points, no reordering. Rectangle
    ''' shapes and polygon segments use it.
    ''' </summary>
    Public Function セット図形と座標_レクト(ByVal 丸め座標_現在 As Point,
                                     今回布種 As 布種,
                                     ByRef 参照図形座標 As 座標作図クラス) As Boolean

        If プラ丸め座標_起点.X = 丸め座標_現在.X Then If プラ丸め座標_起点.Y = 丸め座標_現在.Y Then Return False


        Dim 起点座標 As Point = プラ丸め座標_起点
        Dim 終点座標 As Point = 丸め座標_現在
        Dim 今回先たてよこ As Point = 起点座標

        参照図形座標 = New 座標作図クラス(今回布種, 起点座標, 終点座標, 今回先たてよこ.Y, 参親父, False, ズームイチ, False, Nothing)
        Return True

    End Function

    ''' <summary>
    ''' Same rule for dotted lines, so a vertical dotted line with equal X is still accepted.
    ''' </summary>
    Public Function セット図形と座標_点線(ByVal 丸め座標_現在 As Point,
                                     今回布種 As 布種,
                                     ByRef 参照図形座標 As 座標作図クラス) As Boolean

        If プラ丸め座標_起点.X = 丸め座標_現在.X Then If プラ丸め座標_起点.Y = 丸め座標_現在.Y Then Return False


        Dim 起点座標 As Point = プラ丸め座標_起点
        Dim 終点座標 As Point = 丸め座標_現在
        Dim 今回先たてよこ As Point = 起点座標

        参照図形座標 = New 座標作図クラス(今回布種, 起点座標, 終点座標, 今回先たてよこ.Y, 参親父, False, ズームイチ, False, Nothing)
        Return True

    End Function

    ''' <summary>
    ''' Bars stay on the start row: the current Y is replaced by the start Y, the points are ordered
    ''' by X, and equal X returns False. Example: start (300,40) and current (180,95) give start
    ''' (180,40) and end (300,40).
    ''' </summary>
    Public Function セット図形と座標_バー(ByVal 丸め座標_現在 As Point, 引布種 As 布種,
                                     ByRef 参照座標作図 As 座標作図クラス) As Boolean

        If プラ丸め座標_起点.X = 丸め座標_現在.X Then Return False

        丸め座標_現在 = New Point(丸め座標_現在.X, プラ丸め座標_起点.Y)

        Dim 起点座標 As Point
        Dim 終点座標 As Point

        If プラ丸め座標_起点.X < 丸め座標_現在.X Then
            起点座標 = プラ丸め座標_起点
            終点座標 = 丸め座標_現在
        Else
            起点座標 = 丸め座標_現在
            終点座標 = プラ丸め座標_起点
        End If

        Dim 今回先たてよこ As Point = プラ丸め座標_起点

        参照座標作図 = New 座標作図クラス(引布種, 起点座標, 終点座標, 今回先たてよこ.Y, 参親父, False, ズームイチ, False, Nothing)
        Return True

    End Function
#End Region

#Region "布袋ドラッグ起点"
    ''' <summary>
    ''' Preview while a bag's end handle is dragged. The bag's screen start is the fixed anchor, and
    ''' the snapped mouse point is the new end.
    ''' </summary>
    Public Sub ハンドルドラッグ終点(引布袋 As 布袋クラス, マウス点 As Point)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        プラ丸め座標_起点 = 引布袋.画面起点
        Dim 座標マウス丸め As Point
        Select Case 引布袋.大分類
            Case 布種_大分類.図形
                座標マウス丸め = 座標.取得セル座標_図形丸め(マウス点, 参親父)
            Case Else
                座標マウス丸め = 座標.取得セル座標_工程丸め(マウス点, 参親父)
        End Select
        Me.Refresh()
        Dim 作図 As 座標作図クラス = Nothing
        Dim pBun As 布種
        ' Network lines keep their bend direction, measured from the start: ネ2 and ネ8 are
        ' vertical-first, while ネ4, ネ5 and ネ6 are horizontal-first.
        Select Case 取得中分類(引布袋.布種類)
            Case 布種_中分類.ネット
                Select Case 引布袋.布種類
                    Case 布種.ネ2上水, 布種.ネ8下水
                        プラ先たてよこ = 種モード先たてよこ.タテ先
                    Case 布種.ネ4水上, 布種.ネ5水水, 布種.ネ6水下
                        プラ先たてよこ = 種モード先たてよこ.ヨコ先

                End Select

                If Not セット図形と座標(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
            Case 布種_中分類.点線
                pBun = 布種.接0点線
                If Not セット図形と座標_点線(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
            Case 布種_中分類.バー
                pBun = 引布袋.布種類
                If Not セット図形と座標_バー(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
            Case 布種_中分類.図形
                pBun = 引布袋.布種類
                If Not セット図形と座標_レクト(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
        End Select
        ' Draws the preview line and both handles, sends both points to the owner for guides, and
        ' for non-図形 bags adds the start and end date labels.
        Dim ravi = Me.CreateGraphics
        作図.工程_線仮描画(ravi, マイペン_仮工程線)

        Call 点ハンドル描画(ravi, プラ丸め座標_起点)
        Call 点ハンドル描画(ravi, 座標マウス丸め)
        RaiseEvent イベント左下中上仮描画両方(プラ丸め座標_起点, 座標マウス丸め)

        Select Case 引布袋.大分類
            Case 布種_大分類.図形
            Case Else

                Dim 日時_表現_起点 = 取得日時_丸め(プラ丸め座標_起点.X, 参親父)
                Dim 起点表現 As String = 日時_表現_起点.起点表現文字()
                Call 起点日時ハンドル描画(ravi, プラ丸め座標_起点, 起点表現)
                Dim 日時_表現_点 = 取得日時_丸め(座標マウス丸め.X, 参親父)
                Dim 終点表現文字 As String = 日時_表現_点.終点表現文字
                Call 終点日時ハンドル描画(ravi, 座標マウス丸め, 終点表現文字)
        End Select

        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the selection into クリップボード布袋リスト and starts copy mode. With no selection it does
    ''' nothing.
    ''' </summary>
    Public Sub コマンド図形コピー()
        If クリップボード布袋リストをセットする_戻り値あり() = False Then Exit Sub
        RaiseEvent イベントコピーモード開始()
    End Sub

    ''' <summary>
    ''' Saves a deep copy of the selected bags to the file at パス_クリップボード布袋達コピーファイルフルパス, then clears
    ''' クリップボード布袋リスト. A failed save shows a message and keeps the list.
    ''' </summary>
    Public Sub コマンド_図形クリップコピー()

        If クリップボード布袋リストをセットする_戻り値あり() = False Then Exit Sub

        Dim fso2 As New FSOクラス
        Dim ファイルフルパス As String = パス_クリップボード布袋達コピーファイルフルパス()
        Dim コピー布袋たちクラス As 布袋たちクラス

        コピー布袋たちクラス = 拡張.深コピ(Of 布袋たちクラス)(クリップボード布袋リスト)

        Dim ok = fso2.ファイル保存_クリップボード布袋達リスト(ファイルフルパス, コピー布袋たちクラス)
        If Not ok Then MsgBox("ファイルの保存に失敗しました。") : Exit Sub
        MsgBox("選択図形を工程さんの共有メモリにコピーしました" & vbCrLf _
                & "★左ツールバーの「挿入」で図形を貼付できます。" & vbCrLf & vbCrLf _
                & "★繰り返し実行する場合はショートカットキー" & _
                 "「Ctrl＋M」が便利です。")
        クリップボード布袋リスト = Nothing
    End Sub


    ''' <summary>
    ''' Loads the clipboard file into クリップボード布袋リスト and reports whether it holds at least one bag. A
    ''' missing file, a Nothing result or an empty list each show a message and return False. The
    ''' current list is set to Nothing before loading, so a failed check also discards it.
    ''' </summary>
    Public Function 判定_クリップ図形あります() As Boolean
        Dim ファイルフルパス As String = パス_クリップボード布袋達コピーファイルフルパス()
        If IO.File.Exists(ファイルフルパス) = False Then
            MsgBox("共有メモリに図形がありません")
            Return False
        End If
        クリップボード布袋リスト = Nothing

        Dim fso2 As New FSOクラス
        Dim ok2 = fso2.既存ファイル開く_クリップボード布袋達リスト(ファイルフルパス, クリップボード布袋リスト)
        If IsNothing(クリップボード布袋リスト) Then
            MsgBox("共有メモリに図形がありません")
            Return False
        ElseIf IsNothing(クリップボード布袋リスト.パブ布袋リスト) Then
            MsgBox("共有メモリに図形がありません")
            Return False
        ElseIf クリップボード布袋リスト.パブ布袋リスト.Count = 0 Then
            MsgBox("共有メモリに図形がありません")

            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs the same load and checks as 判定_クリップ図形あります, then recomputes working days and screen data
    ''' against this document before copy mode starts.
    ''' </summary>
    Public Sub コマンド_クリップ図形貼付()
        Dim ファイルフルパス As String = パス_クリップボード布袋達コピーファイルフルパス()
        If IO.File.Exists(ファイルフルパス) = False Then
            MsgBox("共有メモリに図形がありません")
            Exit Sub
        End If

        クリップボード布袋リスト = Nothing

        Dim fso2 As New FSOクラス
        Dim ok2 = fso2.既存ファイル開く_クリップボード布袋達リスト(ファイルフルパス, クリップボード布袋リスト)
        If IsNothing(クリップボード布袋リスト) Then
            MsgBox("共有メモリに図形がありません")
            Exit Sub
        ElseIf IsNothing(クリップボード布袋リスト.パブ布袋リスト) Then
            MsgBox("共有メモリに図形がありません")
            Exit Sub
        ElseIf クリップボード布袋リスト.パブ布袋リスト.Count = 0 Then
            MsgBox("共有メモリに図形がありません")

            Exit Sub
        End If

        クリップボード布袋リスト.実働日休日更新(参親父)
        クリップボード布袋リスト.ノンシリ更新_クリップ読込(参親父)
        RaiseEvent イベントコピーモード開始()

    End Sub

    ''' <summary>
    ''' Previews the lines of all selected bags by comparing every bag with every selected ID.
    ''' </summary>
    Public Sub 選択リスト仮描画()
        Me.Refresh()
        Dim ravi2 = Me.CreateGraphics
        For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
            Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
            For Each t In 選択布袋idリスト
                If 袋.布袋ID = t Then
                    袋.画面座標くん.工程_線仮描画(ravi2, マイペン_仮工程線3)
                End If
            Next
        Next
        ravi2.Dispose()
    End Sub

    ''' <summary>
    ''' Builds クリップボード布袋リスト from the bags that the selected IDs resolve to. When none resolve, it
    ''' returns False and leaves the list unchanged.
    ''' </summary>
    Public Function クリップボード布袋リストをセットする_戻り値あり() As Boolean
        Dim 選択袋たちリスト = 選択布袋リスト()
        If 選択袋たちリスト.Count = 0 Then
            Return False
        End If
        クリップボード布袋リスト = New 布袋たちクラス(選択袋たちリスト, 参親父)
        Return True
    End Function
    ''' <summary>
    ''' Deletes every selected bag. Walking backwards keeps RemoveAt from shifting bags not yet
    ''' visited, and Exit For stops after one match per index. Afterwards the selection is cleared,
    ''' the view redrawn and the state reset.
    ''' </summary>
    Friend Sub 図形削除()
        For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
            Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
            For Each t In 選択布袋idリスト
                If 袋.布袋ID = t Then
                    参親父.工程要素くん.布袋リスト.RemoveAt(i)
                    Exit For
                End If
            Next
        Next
        選択布袋idリスト = New List(Of Integer)
        Call 画面更新中下_全画面()
        Call 工程作図状況初期化()
        RaiseEvent イベント安藤ログ追加("「図形を削除」")
    End Sub

    ''' <summary>
    ''' Sets オプ01 on the bag with 指定id and recomputes its screen data before raising the redraw
    ''' event.
    ''' </summary>
    Public Sub ハンドルバーの突起変更(新数値 As Single, 指定id As Integer)
        参親父.工程要素くん.指定布袋(指定id).図形情報くん.オプ01 = 新数値
        参親父.工程要素くん.指定布袋(指定id).ノンシリ更新_画面(参親父)
        RaiseEvent イベント中下表示更新()
        RaiseEvent イベント安藤ログ追加("「亀型バーの突起形状を変更」")
        Call 工程作図状況初期化()
    End Sub

    ''' <summary>
    ''' Sets 背景あり on the bag with 指定id, then asks the owner to redraw and logs the change.
    ''' </summary>
    Public Sub ハンドル背景有無変更(引背景あり As Boolean, 指定id As Integer)
        参親父.工程要素くん.指定布袋(指定id).図形情報くん.背景あり = 引背景あり
        RaiseEvent イベント中下表示更新()
        RaiseEvent イベント安藤ログ追加("「図形プロパティを変更」")
        Call 工程作図状況初期化()
    End Sub

    ''' <summary>
    ''' A text edit is applied to a clone with a new ID. The old bag at 削除idx is removed and the
    ''' clone handed to the owner, so the edit becomes a replacement.
    ''' </summary>
    Public Sub ハンドル文字列更新(引布袋 As 布袋クラス, 文字列メイン As String, 文字列サブ As String, 削除idx As Integer)
        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 新布袋 = 参親父.工程要素くん.布袋クローンコピーID付与(引布袋)
        新布袋.文字列上プロパ = 文字列メイン
        新布袋.文字列下プロパ = 文字列サブ
        新布袋.ノンシリ更新_画面(参親父)
        参親父.工程要素くん.布袋削除(削除idx)
        RaiseEvent イベント新規布袋追加(新布袋)
        RaiseEvent イベント安藤ログ追加("「文字を更新」")
        Call 工程作図状況初期化()
    End Sub

    ''' <summary>
    ''' Drop of a text-type bag at a point. Without Ctrl it is a move, and the original is removed
    ''' only if its ID is in the selection; with Ctrl it is a copy.
    ''' </summary>
    Public Sub ハンドルドロップ移動ピンポイント(引布袋 As 布袋クラス, ラベル基点 As Point)
        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub

        Dim 削除 As Boolean = False


        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
            削除 = False
        Else
            削除 = True
        End If

        If IsNothing(引布袋) Then Exit Sub
        ' The label point is shifted 10 pixels up and left before snapping, the same offset the
        ' drag preview uses.
        Dim アイ座標セル = New Point(ラベル基点.X - 10, ラベル基点.Y - 10)
        Dim 座標丸め As Point = 座標.取得セル座標_図形丸め(アイ座標セル, 参親父)

        Dim 新布袋 As 布袋クラス = 参親父.工程要素くん.布袋クローンコピーID付与(引布袋)
        新布袋.起点セット(座標丸め, 参親父)

        新布袋.ノンシリ更新_画面(参親父)
        参親父.工程要素くん.布袋追加(新布袋)

        If 削除 Then
            For Each t In 選択布袋idリスト
                If t = 引布袋.布袋ID Then
                    参親父.工程要素くん.布袋削除(t)
                End If
            Next
        End If
        選択布袋idリスト = New List(Of Integer)
        Call 画面更新中下_全画面()
        Call 工程作図状況初期化()
        If 削除 Then
            RaiseEvent イベント安藤ログ追加("「図形を移動」")
        Else
            RaiseEvent イベント安藤ログ追加("「図形をコピー」")
        End If
    End Sub

    ''' <summary>
    ''' Drops the whole selection at a day and row offset. Each selected bag is cloned and moved:
    ''' text kinds by days, process bags by 実働移動日数 working days, and others by days; then each is
    ''' kept within the rows. Without Ctrl the original is deleted, so it moves; with Ctrl it stays,
    ''' so it is copied.
    ''' </summary>
    Public Sub ハンドルドロップ移動(ハンドル布袋 As 布袋クラス, 移動日 As Single, 移動行 As Single, 実働移動日数 As Single)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 削除 As Boolean = False
        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
            削除 = True
        Else
            削除 = False
        End If

        If 選択布袋idリスト.Count > 0 Then
            For Each t In 選択布袋idリスト
                Dim 布袋 = 参親父.工程要素くん.指定布袋(t)
                Dim 新布袋 = 参親父.工程要素くん.布袋クローンコピーID付与(布袋)

                Select Case 新布袋.布種類
                    Case 布種.図12自動縮小ヨコ, 布種.図13自動縮小タテ, 布種.図14マイル, 布種.図15記号
                        新布袋.移動文字(移動日, 移動行, 参親父)
                    Case Else
                        If 新布袋.大分類 = 布種_大分類.工程 Then
                            新布袋.移動実働日(実働移動日数, 移動行, 参親父)
                        Else
                            新布袋.移動(移動日, 移動行, 参親父)
                        End If
                End Select
                新布袋.行を範囲内に移動(参親父)
                新布袋.ノンシリ更新_画面(参親父)
                If 削除 = False Then
                    参親父.工程要素くん.布袋削除(t)
                End If

                参親父.工程要素くん.布袋追加(新布袋)


            Next
        End If
        選択布袋idリスト = New List(Of Integer)
        Call 画面更新中下_全画面()
        Call 工程作図状況初期化()
        RaiseEvent イベント安藤ログ追加("「図形を移動又はコピー」")

    End Sub
#End Region

#Region "布袋ドラッグ起点（貼付方式）"

#Region "ＳＮカーステ"
    ''' <summary>
    ''' Horizontal snap division count taken from ポプリ設定.
    ''' </summary>
    Public Function 図形スナップヨコ分割() As Integer
        Return 参親父.ポプリ設定.スナップ分割数ヨコ割
    End Function

    Public Function 図形スナップタテ分割() As Integer
        Return 参親父.ポプリ設定.スナップ分割数タテ割
    End Function
#End Region

    ''' <summary>
    ''' Preview for dragging a text-type bag; it outlines where the bag's rectangle would land. The
    ''' anchor depends on the kind. Example with width 40 and height 20 at snapped (100,60): 図12
    ''' puts the top-left at (100,60), 図13 at (80,60), 図14 at (80,50), and 図15 at (90,50), using
    ''' half the height on both axes. Other kinds keep their current rectangle.
    ''' </summary>
    Friend Sub ハンドルドラッグ移動ピンポイント(引布袋 As 布袋クラス, ラベル基点 As Point)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub

        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
            Me.Cursor = カーソルコピー
        Else
            Me.Cursor = 現在のカーソル
        End If

        Dim アイ座標セル = New Point(ラベル基点.X - 10, ラベル基点.Y - 10)
        Dim 座標丸め As Point = 座標.取得セル座標_図形丸め(アイ座標セル, 参親父)
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        点ハンドル描画(ravi, 座標丸め)
        Dim 図形レクト_図形 As Rectangle
        Dim 元上 As Single = 引布袋.画面座標くん.マイレクト.Top
        Dim 元左 As Single = 引布袋.画面座標くん.マイレクト.Left
        Dim 半幅 As Single = 引布袋.画面座標くん.マイレクト.Width / 2.0F
        Dim 半高 As Single = 引布袋.画面座標くん.マイレクト.Height / 2.0F
        Dim 幅 As Single = 引布袋.画面座標くん.マイレクト.Width
        Dim 高さ As Single = 引布袋.画面座標くん.マイレクト.Height
        Select Case 引布袋.布種類
            Case 布種.図12自動縮小ヨコ
                図形レクト_図形 = New Rectangle(座標丸め.X, 座標丸め.Y, CInt(幅), CInt(高さ))
            Case 布種.図13自動縮小タテ
                図形レクト_図形 = New Rectangle(CInt(座標丸め.X - 半幅), 座標丸め.Y, CInt(幅), CInt(高さ))
            Case 布種.図14マイル
                図形レクト_図形 = New Rectangle(CInt(座標丸め.X - 半幅), CInt(座標丸め.Y - 半高), CInt(幅), CInt(高さ))
            Case 布種.図15記号
                図形レクト_図形 = New Rectangle(CInt(座標丸め.X - 半高), CInt(座標丸め.Y - 半高), CInt(幅), CInt(高さ))
            Case Else
                図形レクト_図形 = 座標.レクト取得F2P(引布袋.画面座標くん.マイレクト)
        End Select
        Dim 上 As Single = 図形レクト_図形.Top
        Dim 下 As Single = 図形レクト_図形.Bottom
        Dim 左 As Single = 図形レクト_図形.Left
        Dim 右 As Single = 図形レクト_図形.Right

        ' Five points close the outline by repeating the first corner.
        Dim poiain() As PointF
        ReDim poiain(4)
        poiain(0).X = 左 : poiain(0).Y = 上
        poiain(1).X = 右 : poiain(1).Y = 上
        poiain(2).X = 右 : poiain(2).Y = 下
        poiain(3).X = 左 : poiain(3).Y = 下
        poiain(4).X = 左 : poiain(4).Y = 上
        ravi.DrawLines(マイペン_仮工程線, poiain)

        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Preview while bags are dragged by an offset. A deep copy is moved, so the real bag stays in
    ''' place until the drop.
    ''' </summary>
    Friend Sub ハンドルドラッグ移動(引布袋 As 布袋クラス, 移動日 As Single, 移動行 As Single, 大量用ですねん As Boolean)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub

        If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
            Me.Cursor = カーソルコピー
        Else
            Me.Cursor = 現在のカーソル
        End If


        Dim 布 = 拡張.深コピ(Of 布袋クラス)(引布袋)

        Select Case 布.布種類
            Case 布種.図12自動縮小ヨコ, 布種.図13自動縮小タテ, 布種.図14マイル, 布種.図15記号
                Call 布.移動文字(移動日, 移動行, 参親父)
            Case Else
                Call 布.移動(移動日, 移動行, 参親父)
        End Select


        Call 布.ノンシリ更新_画面(参親父)
        Dim 中棚 As 布種 = 布.布種類
        Dim 工c As 座標作図クラス = 布.画面座標くん
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Select Case 中棚
            Case 布種.図12自動縮小ヨコ, 布種.図13自動縮小タテ, 布種.図14マイル, 布種.図15記号
                ' Text kinds snap their moved start to the shape grid before the outline is drawn.
                Dim 座標マウスアイ As Point = 座標.丸めエフtoアイ(工c.起点)
                プラ丸め座標_起点 = 座標.取得セル座標_図形丸め(座標マウスアイ, 参親父)
                工c.起点 = プラ丸め座標_起点
                Call 工c.マイレクト仮描画(ravi, マイペン_仮工程線)
                点ハンドル描画(ravi, プラ丸め座標_起点)
            Case Else
                プラ丸め座標_起点 = 座標.丸めエフtoアイ(工c.起点)
                Dim 座標マウス終点アイ As Point = 座標.丸めエフtoアイ(工c.終点)
                工c.工程_線仮描画(ravi, マイペン_仮工程線)
                点ハンドル描画(ravi, プラ丸め座標_起点)
                点ハンドル描画(ravi, 座標マウス終点アイ)
                RaiseEvent イベント左下中上仮描画両方(プラ丸め座標_起点, 座標マウス終点アイ)
        End Select

        ' For multi-bag drags, the whole clipboard set is also drawn at the new start, so
        ' クリップボード布袋リスト must be filled.
        If 大量用ですねん Then
            クリップボード布袋リスト.図形描画(プラ丸め座標_起点, ravi, マイペン_仮工程線)
        End If

        Select Case 引布袋.大分類
            Case 布種_大分類.図形
            Case Else
                Dim 日時_表現_起点 = 取得日時_丸め(プラ丸め座標_起点.X, 参親父)
                Dim 起点表現 As String = 日時_表現_起点.起点表現文字()
                Call 起点日時ハンドル描画(ravi, プラ丸め座標_起点, 起点表現)
        End Select
        ravi.Dispose()
    End Sub
#End Region

#Region "布袋ドラッグ起点"


    ''' <summary>
    ''' Preview while a bag's start handle is dragged; the fixed anchor is the bag's screen end.
    ''' Because the line is measured from the other end, ネ2, ネ4, ネ6 and ネ8 take the opposite first
    ''' direction from ハンドルドラッグ終点. For 図形, the mouse becomes the start and the screen end is passed
    ''' as the current point.
    ''' </summary>
    Public Sub ハンドルドラッグ起点(引布袋 As 布袋クラス, マウス点 As Point)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        プラ丸め座標_起点 = 引布袋.画面終点
        Dim 座標マウス丸め As Point
        Select Case 引布袋.大分類
            Case 布種_大分類.図形
                座標マウス丸め = 座標.取得セル座標_図形丸め(マウス点, 参親父)
            Case Else
                座標マウス丸め = 座標.取得セル座標_工程丸め(マウス点, 参親父)
        End Select
        Me.Refresh()
        Dim 作図 As 座標作図クラス = Nothing
        Dim pBun As 布種
        Select Case 取得中分類(引布袋.布種類)
            Case 布種_中分類.ネット
                Select Case 引布袋.布種類
                    Case 布種.ネ2上水, 布種.ネ5水水, 布種.ネ8下水
                        プラ先たてよこ = 種モード先たてよこ.ヨコ先
                    Case 布種.ネ4水上, 布種.ネ6水下
                        プラ先たてよこ = 種モード先たてよこ.タテ先
                End Select
                If Not セット図形と座標(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
            Case 布種_中分類.点線
                pBun = 布種.接0点線
                If Not セット図形と座標_点線(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
            Case 布種_中分類.バー
                pBun = 引布袋.布種類
                If Not セット図形と座標_バー(座標マウス丸め, pBun, 作図) Then
                    Exit Sub
                End If
            Case 布種_中分類.図形
                プラ丸め座標_起点 = 座標マウス丸め
                pBun = 引布袋.布種類
                If Not セット図形と座標_レクト(引布袋.画面終点, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If
        End Select
        Dim ravi = Me.CreateGraphics
        作図.工程_線仮描画(ravi, マイペン_仮工程線)
        Call 点ハンドル描画(ravi, プラ丸め座標_起点)
        Call 点ハンドル描画(ravi, 座標マウス丸め)
        RaiseEvent イベント左下中上仮描画両方(プラ丸め座標_起点, 座標マウス丸め)
        Select Case 引布袋.大分類
            Case 布種_大分類.図形
            Case Else
                Dim 日時_表現_起点 = 取得日時_丸め(プラ丸め座標_起点.X, 参親父)
                Dim 起点表現 As String = 日時_表現_起点.起点表現文字()
                Call 起点日時ハンドル描画(ravi, プラ丸め座標_起点, 起点表現)

                Dim 日時_表現_点 = 取得日時_丸め(座標マウス丸め.X, 参親父)
                Dim 終点表現 As String = 日時_表現_点.起点表現文字()
                Call 終点日時ハンドル描画(ravi, 座標マウス丸め, 終点表現)
        End Select

        ravi.Dispose()
    End Sub
#End Region

#Region "ふきだし"
    ''' <summary>
    ''' Preview for moving a bag's sub text by day and row offsets. It works on a deep copy.
    ''' </summary>
    Public Sub ハンドルドラッグふきだし(引布袋 As 布袋クラス, 日差 As Single, 行差 As Single, 削除idx As Integer)
        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub

        Dim 新布袋 As 布袋クラス = 拡張.深コピ(Of 布袋クラス)(引布袋)
        新布袋.文字基点移動量セット_サブ(日差, 行差)
        新布袋.ノンシリ更新_画面(参親父)

        Me.Refresh()
        Dim ravi2 = Me.CreateGraphics
        新布袋.仮描画ふきだし(ravi2, マイペン_仮工程線)
        ravi2.Dispose()
    End Sub

    ''' <summary>
    ''' Reads whether shape snapping to divisions is enabled in ポプリ設定.
    ''' </summary>
    Public Function スナップする図形() As Boolean
        Return 参親父.ポプリ設定.スナップ図形分割する
    End Function

#Region "ふきだし以外"
    ''' <summary>
    ''' Commits an end-handle drop. It rebuilds the geometry as ハンドルドラッグ終点 does, creates a new bag,
    ''' deep-copies 図形情報, copies image and display flags, and replaces the old bag at 削除idx. When a
    ''' helper returns False, the state is reset with no change.
    ''' </summary>
    Public Sub ハンドルドロップ終点(引布袋 As 布袋クラス, マウス点 As Point, 削除idx As Integer)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        プラ丸め座標_起点 = 引布袋.画面起点
        Dim 座標マウス丸め As Point
        Select Case 引布袋.大分類
            Case 布種_大分類.図形
                座標マウス丸め = 座標.取得セル座標_図形丸め(マウス点, 参親父)
            Case Else
                座標マウス丸め = 座標.取得セル座標_工程丸め(マウス点, 参親父)
        End Select

        Dim 作図 As 座標作図クラス = Nothing
        Dim pBun As 布種
        Select Case 取得中分類(引布袋.布種類)
            Case 布種_中分類.ネット
                Select Case 引布袋.布種類
                    Case 布種.ネ2上水, 布種.ネ8下水
                        プラ先たてよこ = 種モード先たてよこ.タテ先
                    Case 布種.ネ4水上, 布種.ネ5水水, 布種.ネ6水下
                        プラ先たてよこ = 種モード先たてよこ.ヨコ先

                End Select
                If Not セット図形と座標(座標マウス丸め, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If
            Case 布種_中分類.点線
                pBun = 布種.接0点線
                If Not セット図形と座標_点線(座標マウス丸め, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If
            Case 布種_中分類.バー
                pBun = 引布袋.布種類
                If Not セット図形と座標_バー(座標マウス丸め, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If
            Case 布種_中分類.図形
                pBun = 引布袋.布種類
                If Not セット図形と座標_レクト(座標マウス丸め, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If
        End Select

        Select Case 引布袋.布種類
            Case 布種.図93バーチャート
                作図.起点終点正規化()
            Case Else

        End Select


        Dim 袋 As 布袋クラス = 参親父.工程要素くん.新布袋ID付与済(作図, 参親父)
        ' The new kind is saved before the copy because the copied 図形情報 carries the old bag's 布種類.
        ' For network lines the new geometry can choose a different kind through 工程線種類取得.
        Dim 布種_ As 布種 = 袋.布種類
        袋.図形情報くん = 拡張.深コピ(Of 図形情報クラス)(引布袋.図形情報くん)
        袋.図形情報くん.布種類 = 布種_

        袋.画像ID = 引布袋.画像ID

        袋.オプ要注意_印刷しない = 引布袋.オプ要注意_印刷しない
        袋.オプ要注意_前面に表示する = 引布袋.オプ要注意_前面に表示する
        袋.オプ要注意_背面に表示する = 引布袋.オプ要注意_背面に表示する

        袋.ノンシリ更新_画面(参親父)

        ' A ふきだし keeps its sub-text offset, and its screen data is recomputed after the offset is
        ' set.
        Select Case 引布袋.布種類
            Case 布種.図91ふきだし
                袋.日時行列範囲くん.字下差日 = 引布袋.日時行列範囲くん.字下差日
                袋.日時行列範囲くん.字下差行 = 引布袋.日時行列範囲くん.字下差行
                袋.ノンシリ更新_画面(参親父)
        End Select

        参親父.工程要素くん.布袋削除(削除idx)
        RaiseEvent イベント新規布袋追加(袋)
        RaiseEvent イベント安藤ログ追加("「図形を移動」" + 袋.文字列上プロパ)
        Call 工程作図状況初期化()
    End Sub

#End Region

    ''' <summary>
    ''' Draws horizontal guide lines at the top and bottom of each selected bag, only when fewer
    ''' than two bags are selected.
    ''' </summary>
    Friend Sub 選択行仮描画()
        Me.Refresh()

        If Me.選択布袋idリスト.Count < 2 Then
            Dim ravi2 = Me.CreateGraphics
            For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
                Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
                For Each t In 選択布袋idリスト
                    If 袋.布袋ID = t Then
                        Dim テレ = 袋.画面座標くん.起点終点レクト.Y
                        Dim aiko = 袋.画面座標くん.起点終点レクト.Y + 袋.画面座標くん.起点終点レクト.Height
                        Dim ipo1 As New Point(0, CInt(テレ))
                        Dim ipo2 As New Point(Me.Width, CInt(テレ))

                        Dim ipo3 As New Point(0, CInt(aiko))
                        Dim ipo4 As New Point(Me.Width, CInt(aiko))
                        ravi2.DrawLine(マイペン_橙2, ipo1, ipo2)
                        ravi2.DrawLine(マイペン_橙2, ipo3, ipo4)

                    End If
                Next
            Next
            ravi2.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Draws vertical guide lines at the left and right of each selected bag, when at most five are
    ''' selected.
    ''' </summary>
    Friend Sub 選択日程仮描画()
        Me.Refresh()

        If Me.選択布袋idリスト.Count <= 5 Then
            Dim ravi2 = Me.CreateGraphics
            For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
                Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
                For Each t In 選択布袋idリスト
                    If 袋.布袋ID = t Then
                        Dim テレ = 袋.画面座標くん.起点終点レクト.X
                        Dim aiko = 袋.画面座標くん.起点終点レクト.X + 袋.画面座標くん.起点終点レクト.Width
                        Dim ipo1 As New Point(CInt(テレ), 0)
                        Dim ipo2 As New Point(CInt(テレ), Me.Height)

                        Dim ipo3 As New Point(CInt(aiko), 0)
                        Dim ipo4 As New Point(CInt(aiko), Me.Height)
                        ravi2.DrawLine(マイペン_橙2, ipo1, ipo2)
                        ravi2.DrawLine(マイペン_橙2, ipo3, ipo4)

                    End If
                Next
            Next
            ravi2.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Commits a start-handle drop. Network lines and bars keep the screen end as anchor, with the
    ''' mouse as the current point. Dotted lines and 図形 store the mouse as the anchor and pass the
    ''' screen end as the current point. The copy and replace steps then match ハンドルドロップ終点.
    ''' </summary>
    Public Sub ハンドルドロップ起点(引布袋 As 布袋クラス, マウス点 As Point, 削除idx As Integer)

        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 座標マウス丸め As Point
        Select Case 引布袋.大分類
            Case 布種_大分類.図形
                座標マウス丸め = 座標.取得セル座標_図形丸め(マウス点, 参親父)
            Case Else
                座標マウス丸め = 座標.取得セル座標_工程丸め(マウス点, 参親父)
        End Select
        Me.Refresh()

        Dim 作図 As 座標作図クラス = Nothing
        Dim pBun As 布種
        Select Case 取得中分類(引布袋.布種類)
            Case 布種_中分類.ネット
                プラ丸め座標_起点 = 引布袋.画面終点
                Select Case 引布袋.布種類
                    Case 布種.ネ2上水, 布種.ネ5水水, 布種.ネ8下水
                        プラ先たてよこ = 種モード先たてよこ.ヨコ先
                    Case 布種.ネ4水上, 布種.ネ6水下
                        プラ先たてよこ = 種モード先たてよこ.タテ先
                End Select
                If Not セット図形と座標(座標マウス丸め, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If

            Case 布種_中分類.点線
                プラ丸め座標_起点 = 座標マウス丸め
                pBun = 布種.接0点線
                If Not セット図形と座標_点線(引布袋.画面終点, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If

            Case 布種_中分類.バー
                プラ丸め座標_起点 = 引布袋.画面終点
                pBun = 引布袋.布種類
                If Not セット図形と座標_バー(座標マウス丸め, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If

            Case 布種_中分類.図形
                プラ丸め座標_起点 = 座標マウス丸め

                pBun = 引布袋.布種類
                If Not セット図形と座標_レクト(引布袋.画面終点, pBun, 作図) Then
                    Call 工程作図状況初期化()
                    Exit Sub
                End If
        End Select

        Select Case 引布袋.布種類
            Case 布種.図93バーチャート
                作図.起点終点正規化()
            Case Else

        End Select

        Dim 袋 As 布袋クラス = 参親父.工程要素くん.新布袋ID付与済(作図, 参親父)
        Dim 布種_ As 布種 = 袋.布種類
        袋.図形情報くん = 拡張.深コピ(Of 図形情報クラス)(引布袋.図形情報くん)
        袋.図形情報くん.布種類 = 布種_

        袋.画像ID = 引布袋.画像ID

        袋.オプ要注意_印刷しない = 引布袋.オプ要注意_印刷しない
        袋.オプ要注意_前面に表示する = 引布袋.オプ要注意_前面に表示する
        袋.オプ要注意_背面に表示する = 引布袋.オプ要注意_背面に表示する

        袋.ノンシリ更新_画面(参親父)

        Select Case 引布袋.布種類
            Case 布種.図91ふきだし
                袋.日時行列範囲くん.字下差日 = 引布袋.日時行列範囲くん.字下差日
                袋.日時行列範囲くん.字下差行 = 引布袋.日時行列範囲くん.字下差行
                袋.ノンシリ更新_画面(参親父)
        End Select

        参親父.工程要素くん.布袋削除(削除idx)
        RaiseEvent イベント新規布袋追加(袋)
        RaiseEvent イベント安藤ログ追加("「図形を移動」" + 袋.文字列上プロパ)
        Call 工程作図状況初期化()
    End Sub

    '赤枠の袋たち選択リストを帰します
    Public Function 選択布袋リスト() As List(Of 布袋クラス)
        Dim ファイルに使う選択布袋リスト As New List(Of 布袋クラス)
        If IsNothing(選択布袋idリスト) Then Return ファイルに使う選択布袋リスト
        If 選択布袋idリスト.Count = 0 Then Return ファイルに使う選択布袋リスト
        For Each t In 選択布袋idリスト
            Dim 袋 = 参親父.工程要素くん.指定布袋(t)
            If Not IsNothing(袋) Then
                ファイルに使う選択布袋リスト.Add(袋)
            End If
        Next
        Return ファイルに使う選択布袋リスト
    End Function
#End Region

#Region "□（ポプリ裏関連）文字"
    ''' <summary>
    ''' Moves the upper text by the offsets on a clone, which replaces the bag at 削除idx.
    ''' </summary>
    Public Sub ハンドルドロップ字上(引布袋 As 布袋クラス, 日差 As Single, 行差 As Single, 削除idx As Integer)
        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 新布袋 = 参親父.工程要素くん.布袋クローンコピーID付与(引布袋)
        新布袋.文字基点移動量セット(日差, 行差)
        新布袋.ノンシリ更新_画面(参親父)
        参親父.工程要素くん.布袋削除(削除idx)
        RaiseEvent イベント新規布袋追加(新布袋)
        RaiseEvent イベント安藤ログ追加("「文字を移動」")
        Call 工程作図状況初期化()
    End Sub

    ''' <summary>
    ''' Moves the lower text in the same way, through 文字基点移動量セット_サブ.
    ''' </summary>
    Public Sub ハンドルドロップ字下(引布袋 As 布袋クラス, 日差 As Single, 行差 As Single, 削除idx As Integer)
        If Me.プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 新布袋 As 布袋クラス = 参親父.工程要素くん.布袋クローンコピーID付与(引布袋)
        新布袋.文字基点移動量セット_サブ(日差, 行差)
        新布袋.ノンシリ更新_画面(参親父)
        参親父.工程要素くん.布袋削除(削除idx)
        RaiseEvent イベント新規布袋追加(新布袋)
        RaiseEvent イベント安藤ログ追加("「文字を移動」")
        Call 工程作図状況初期化()
    End Sub


#End Region

#Region "□□□□マウスムーブ貼付モード"
    ''' <summary>
    ''' Paste preview. It snaps the pointer the same way the paste does, then draws the clipboard
    ''' set there with a handle and the start date. クリップボード布袋リスト must be set before moves in paste
    ''' mode reach here.
    ''' </summary>
    Public Sub マウスムーブ_貼付モード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 座標マウス丸め As Point
        If クリップボード布袋リスト.パブ図形のみです Then

            座標マウス丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
        Else
            座標マウス丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)
        End If

        Me.Refresh()
        Dim ravi = Me.CreateGraphics

        クリップボード布袋リスト.図形描画(座標マウス丸め, ravi, マイペン_仮工程線)

        Dim 日時_表現_起点 = 取得日時_丸め(座標マウス丸め.X, 参親父)
        Dim 起点表現文字 As String = 日時_表現_起点.起点表現文字()

        Call 点ハンドル描画(ravi, 座標マウス丸め)
        Call 起点日時ハンドル描画(ravi, 座標マウス丸め, 起点表現文字)

        ravi.Dispose()
    End Sub
#End Region

#Region "□□□多角形挿入"
    ''' <summary>
    ''' Polygon preview: a handle at each stored vertex plus one at the snapped pointer. A Nothing
    ''' vertex list is replaced with an empty one first.
    ''' </summary>
    Private Sub マウスムーブ_多角形(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 座標マウス丸め As Point
        座標マウス丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)


        Me.Refresh()
        Dim ravi = Me.CreateGraphics

        If IsNothing(プラ_多角形座標リスト) Then
            プラ_多角形座標リスト = New List(Of Point)
        End If

        If プラ_多角形座標リスト.Count > 0 Then
            For Each ta As Point In プラ_多角形座標リスト
                Call 点ハンドル描画(ravi, ta)
            Next
        End If

        Call 点ハンドル描画(ravi, 座標マウス丸め)

        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Insert-mode preview. Before the first click it shows a snapped handle; in 起点後 it only erases
    ''' earlier overlays.
    ''' </summary>
    Public Sub マウスムーブ_ラベル挿入モード(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Dim 座標マウス丸め As Point
        座標マウス丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)

        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Select Case パブ工程作図状態
            Case 種モード工程作図状態.無指定
                点ハンドル描画(ravi, 座標マウス丸め)
            Case 種モード工程作図状態.起点後
        End Select

        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a vertical guide at the given X over the full height, after erasing older overlays.
    ''' </summary>
    Friend Sub マウスムーブ中上仮描画(ByVal 丸め座標_現在 As Point)
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Dim 中上別座標 As New Point(丸め座標_現在.X, 0)
        Dim 中下別座標 As New Point(丸め座標_現在.X, Me.Height)
        ravi.DrawLine(マイペン_灰3, 中上別座標, 中下別座標)
        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a horizontal guide at the given Y over the full width.
    ''' </summary>
    Friend Sub マウスムーブ左下仮描画(ByVal 丸め座標_現在 As Point)
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Dim 中上別座標 As New Point(0, 丸め座標_現在.Y)
        Dim 中下別座標 As New Point(Me.Width, 丸め座標_現在.Y)
        ravi.DrawLine(マイペン_灰3, 中上別座標, 中下別座標)
        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Draws two vertical guides, one for each X, as used during handle drags.
    ''' </summary>
    Friend Sub マウスムーブ中上仮描画両方(ByVal 丸め座標_現在 As Point, ByVal 丸め座標_もと As Point)
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Dim 現在_仮上 As New Point(丸め座標_現在.X, 0)
        Dim 現在_仮下 As New Point(丸め座標_現在.X, Me.Height)
        Dim もと_仮上 As New Point(丸め座標_もと.X, 0)
        Dim もと_仮下 As New Point(丸め座標_もと.X, Me.Height)
        ravi.DrawLine(マイペン_橙2, 現在_仮上, 現在_仮下)
        ravi.DrawLine(マイペン_橙2, もと_仮上, もと_仮下)
        ravi.Dispose()
    End Sub

    ''' <summary>
    ''' Draws two horizontal guides, one for each Y.
    ''' </summary>
    Friend Sub マウスムーブ左下仮描画両方(ByVal 丸め座標_現在 As Point, ByVal 丸め座標_もと As Point)
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Dim 現在_仮左 As New Point(0, 丸め座標_現在.Y)
        Dim 現在_仮右 As New Point(Me.Width, 丸め座標_現在.Y)
        Dim もと_仮左 As New Point(0, 丸め座標_もと.Y)
        Dim もと_仮右 As New Point(Me.Width, 丸め座標_もと.Y)
        ravi.DrawLine(マイペン_橙2, 現在_仮左, 現在_仮右)
        ravi.DrawLine(マイペン_橙2, もと_仮左, もと_仮右)
        ravi.Dispose()
    End Sub

#End Region

#Region "■■■   マウスムーブ（工程線シャドー表示）"
    ''' <summary>
    ''' Live preview of process-line drawing. Before the first click it shows a snapped handle and
    ''' its date. After it, it builds the same geometry the second click would build and draws it
    ''' with dates and day counts. The Graphics object is disposed in Finally, so the early Exit Sub
    ''' paths also release it.
    ''' </summary>
    Public Sub マウスムーブ_工程線(ByVal sender As System.Object, ByVal e As MouseEventArgs)
        Dim 座標マウス丸め As Point
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        Me.Refresh()
        Dim ravi = Me.CreateGraphics
        Try


            Select Case パブ工程作図状態
                Case 種モード工程作図状態.無指定
                    Select Case 編集モード
                        Case 種モード編集モード.Jレクト図形モード
                            座標マウス丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
                        Case Else
                            座標マウス丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)
                    End Select

                    点ハンドル描画(ravi, 座標マウス丸め)

                    RaiseEvent イベント左下中上仮描画(座標マウス丸め)

                    Select Case 編集モード
                        Case 種モード編集モード.Jレクト図形モード
                        Case Else
                            Dim 日時_表現_起点 = 取得日時_丸め(座標マウス丸め.X, 参親父)
                            Dim 起点表現 As String = 日時_表現_起点.起点表現文字()
                            Call 起点日時ハンドル描画(ravi, 座標マウス丸め, 起点表現)
                    End Select

                    ' Progress-line mode also sets its cursor and draws its progress preview, then
                    ' stops.
                    Select Case 編集モード
                        Case 種モード編集モード.M進捗線
                            Me.Cursor = カーソル進捗線
                            参親父.工程要素くん.進捗くん.仮描画(ravi, 参親父)
                            Exit Sub
                    End Select

                Case 種モード工程作図状態.起点後

                    Select Case 編集モード
                        Case 種モード編集モード.Jレクト図形モード
                            座標マウス丸め = 座標.取得セル座標_図形丸め(e.Location, 参親父)
                        ' Bars stay on the start row while the mouse moves.
                        Case 種モード編集モード.Fバーモード
                            座標マウス丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)
                            座標マウス丸め.Y = プラ丸め座標_起点.Y
                        Case Else
                            座標マウス丸め = 座標.取得セル座標_工程丸め(e.Location, 参親父)
                    End Select

                    Select Case 編集モード
                        Case 種モード編集モード.Jレクト図形モード
                        Case Else
                            ' The first direction is chosen once per line, after the combined
                            ' movement passes 20 pixels. Example: start (100,100) and now
                            ' (105,118) give 5 + 18 = 23 > 20, and 18 > 5, so vertical first.
                            ' Smaller movements exit without a preview.
                            If プラ先たてよこ = 種モード先たてよこ.無指定 Then

                                プラePos = e

                                Dim 幅X As Integer
                                Dim 幅Y As Integer
                                Dim 図形起点X As Integer
                                Dim 図形起点Y As Integer
                                Dim 図形終点X As Integer
                                Dim 図形終点Y As Integer

                                図形起点X = プラsPos.X
                                図形起点Y = プラsPos.Y
                                図形終点X = プラePos.X
                                図形終点Y = プラePos.Y

                                幅X = Math.Abs(図形終点X - 図形起点X)
                                幅Y = Math.Abs(図形終点Y - 図形起点Y)
                                Dim 幅合計 = 幅X + 幅Y

                                If 幅合計 > 20 Then
                                    If 幅Y > 幅X Then
                                        プラ先たてよこ = 種モード先たてよこ.タテ先
                                    Else
                                        プラ先たてよこ = 種モード先たてよこ.ヨコ先
                                    End If
                                Else
                                    Exit Sub
                                End If

                            End If
                    End Select



                    Dim 座標作図 As 座標作図クラス = Nothing
                    Dim pBun As 布種
                    Select Case 編集モード
                        Case 種モード編集モード.D工程線モード
                            If Not セット図形と座標(座標マウス丸め, pBun, 座標作図) Then
                                Exit Sub
                            End If
                        Case 種モード編集モード.E点線モード
                            pBun = 布種.接0点線
                            If Not セット図形と座標_点線(座標マウス丸め, pBun, 座標作図) Then
                                Exit Sub
                            End If
                        Case 種モード編集モード.Fバーモード
                            pBun = 参親父.ポプリ設定.現在バー種
                            If Not セット図形と座標_バー(座標マウス丸め, pBun, 座標作図) Then
                                Exit Sub
                            End If
                        Case 種モード編集モード.Jレクト図形モード
                            pBun = 現在挿入中図形
                            If Not セット図形と座標_レクト(座標マウス丸め, pBun, 座標作図) Then
                                Exit Sub
                            End If
                            ' For 図93バーチャート, 右の左X is placed back from the end X by 図4バ突起M scaled
                            ' by 比率m2p and ズームイチ.
                            Select Case pBun
                                Case 布種.図93バーチャート
                                    座標作図.右の左X = 座標作図.終点.X - 参親父.アプリ設定.図4バ突起M * CSng(比率m2p) * ズームイチ
                            End Select
                    End Select

                    座標作図.工程_線仮描画(ravi, マイペン_仮工程線)
                    Select Case 編集モード
                        Case 種モード編集モード.Jレクト図形モード

                        Case Else
                            Dim 日時_表現_起点 = 取得日時_丸め(プラ丸め座標_起点.X, 参親父)
                            Dim 起点表現 As String = 日時_表現_起点.起点表現文字()
                            Call 起点日時ハンドル描画(ravi, プラ丸め座標_起点, 起点表現)

                            ' The end label shows the end date, then the working-day count that
                            ' takes the holiday list into account, and the calendar-day count in
                            ' brackets.
                            Dim 日時_表現_点 = 取得日時_丸め(座標マウス丸め.X, 参親父)

                            Dim 日時リスト As List(Of DateTime) = 参親父.アプリ設定.休日くん.ノンシリ後の休日リスト
                            Dim 実働日数_実働日数 As Single =
                                取得_実働日数_マウスムーブ用_左右大事正を返す(
                                                  日時リスト,
                                                  日時_表現_起点,
                                                  日時_表現_点)

                            Dim 実働日数_絶対 As Single =
                                取得_絶対日数_マウスムーブ用(
                                                  日時_表現_起点,
                                                  日時_表現_点)


                            Dim 実働絶対表現 As String =
                                実働日数_実働日数 & "　(" & 実働日数_絶対 & ")"

                            Dim 終点表現文字 As String = 日時_表現_点.終点表現文字 & vbCrLf & 実働絶対表現
                            Call 終点日時ハンドル描画(ravi, 座標マウス丸め, 終点表現文字)
                    End Select

                    Call 点ハンドル描画(ravi, プラ丸め座標_起点)
                    Call 点ハンドル描画(ravi, 座標マウス丸め)
                    RaiseEvent イベント左下中上仮描画(座標マウス丸め)

                ' In 中点後, handles are drawn at the start, the middle and the pointer.
                Case 種モード工程作図状態.中点後
                    Call 点ハンドル描画(ravi, プラ丸め座標_起点)
                    Call 点ハンドル描画(ravi, プラ丸め座標_中点)
                    Call 点ハンドル描画(ravi, 座標マウス丸め)

            End Select
        Finally
            ravi.Dispose()
        End Try
    End Sub
#End Region

#Region "マウスムーブ選択"
    ''' <summary>
    ''' Dispatches mouse moves. Outside 中下 there is only cell handling; inside, 編集モード decides. Modes
    ''' without a case, such as G連結線モード, do nothing.
    ''' </summary>
    Private Sub オートシェイプPB_MouseMove(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles Me.MouseMove

        If プラどれ <> 種どのDGV.中下 Then
            Call マウスムーブ_セルモード(sender, e)
        Else
            Select Case 編集モード
                Case 種モード編集モード.Bセルモード
                    Call マウスムーブ_セルモード(sender, e)
                Case 種モード編集モード.C範囲モード
                    Call マウスムーブ_範囲選択(sender, e)
                Case 種モード編集モード.D工程線モード, 種モード編集モード.E点線モード,
                   種モード編集モード.Fバーモード, 種モード編集モード.Jレクト図形モード
                    Call マウスムーブ_工程線(sender, e)
                Case 種モード編集モード.H工程図貼付中
                    Call マウスムーブ_貼付モード(sender, e)
                Case 種モード編集モード.I図形挿入中
                    Call マウスムーブ_ラベル挿入モード(sender, e)
                Case 種モード編集モード.K書式コピー
                    Call マウスムーブ_書式コピー(sender, e)
                Case 種モード編集モード.L書式ゲッツ
                    Call マウスムーブ_書式コピー(sender, e)
                Case 種モード編集モード.M進捗線
                    Call マウスムーブ_工程線(sender, e)
                Case 種モード編集モード.N多角形
                    Call マウスムーブ_多角形(sender, e)
            End Select
        End If

    End Sub


#End Region

#Region "■■マウスアップ"
    ''' <summary>
    ''' Ends a cell drag. A release over a valid cell reports the start cell, end cell and region;
    ''' the flags are cleared either way.
    ''' </summary>
    Private Sub マウスアップ_左ボタンセルモード(ByVal e As MouseEventArgs)
        If クリック中ですセル選択 = True Then
            Dim ヒットテスト行列 As 行列番号クラス = ヒットテスト(e.X, e.Y, プラどれ, 参親父)
            If ヒットテスト行列.ヌルです = False Then
                終了行列 = ヒットテスト行列
                RaiseEvent セルモード_左マウスアップ(プラ開始行列, 終了行列, プラどれ)
            End If
        End If
        Call PB内のマウスダウン中ですを初期化_これはライト()
    End Sub

    ''' <summary>
    ''' Only left-button releases act. In 中下 the mode decides between finishing a cell drag and
    ''' finishing a rubber band; other regions finish a cell drag. All paths end with the drag flags
    ''' cleared.
    ''' </summary>
    Private Sub オートシェイプPB_MouseUp(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        Select Case e.Button
            Case MouseButtons.Left
                If プラどれ = 種どのDGV.中下 Then
                    Select Case 編集モード
                        Case 種モード編集モード.Bセルモード
                            If クリック中ですセル選択 = True Then
                                マウスアップ_左ボタンセルモード(e)
                            End If
                        Case 種モード編集モード.C範囲モード
                            マウスアップ_左ボタン図形選択モード(e)
                    End Select
                Else
                    マウスアップ_左ボタンセルモード(e)
                End If
        End Select
        Call PB内のマウスダウン中ですを初期化_これはライト()
    End Sub

    ''' <summary>
    ''' The drag direction chooses the rule. Left to right selects bags inside the rectangle; right
    ''' to left selects bags touching it. Example: from (50,40) to (200,90) selects contained bags,
    ''' while from (200,90) to (50,40) gives the same rectangle but selects touching ones.
    ''' </summary>
    Private Sub マウスアップ_左ボタン図形選択モード(ByVal e As MouseEventArgs)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        If クリック中です図形選択 = False Then Exit Sub
        Me.Refresh()
        If e.Button = Windows.Forms.MouseButtons.Left Then
            プラePos = e
            Dim 上, 下, 左, 右 As Integer
            If プラsPos.X < プラePos.X Then
                左 = プラsPos.X : 右 = プラePos.X
            Else
                右 = プラsPos.X : 左 = プラePos.X
            End If
            If プラsPos.Y < プラePos.Y Then
                上 = プラsPos.Y : 下 = プラePos.Y
            Else
                下 = プラsPos.Y : 上 = プラePos.Y
            End If
            Dim 幅 = 右 - 左
            Dim 高さ = 下 - 上
            Dim セレレクト As New Rectangle(左, 上, 幅, 高さ)
            If プラsPos.X < プラePos.X Then
                範囲に内包する図形の選択(セレレクト)
            Else
                範囲にかする図形の選択(セレレクト)
            End If
        End If
        Call PB内のマウスダウン中ですを初期化_これはライト()

    End Sub

    ''' <summary>
    ''' Replaces the selection with the bags touching the rectangle. The list is scanned from the
    ''' end, so the IDs come out in reverse list order.
    ''' </summary>
    Private Sub 範囲にかする図形の選択(レクト As Rectangle)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        選択布袋idリスト = New List(Of Integer)
        If 参親父.工程要素くん.布袋リスト.Count > 0 Then
            For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
                Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
                If 袋.判定_レクト絡む(レクト) Then
                    選択布袋idリスト.Add(袋.布袋ID)
                End If
            Next
        End If
        RaiseEvent イベント選択図形更新(選択布袋idリスト)
    End Sub

    ''' <summary>
    ''' Selects bags whose half-day-aware start serial is on or after the given serial. Zero or
    ''' negative serials do nothing.
    ''' </summary>
    Public Sub 布袋選択_指定日以降(指定日シリアル As Double)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub
        If IsNothing(指定日シリアル) Then Exit Sub
        If 指定日シリアル <= 0 Then Exit Sub
        選択布袋idリスト = New List(Of Integer)
        If 参親父.工程要素くん.布袋リスト.Count > 0 Then
            For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
                Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
                If 袋.日時行列範囲くん.シリアル起算日_半日考慮 >= 指定日シリアル Then
                    選択布袋idリスト.Add(袋.布袋ID)
                End If
            Next
        End If
        RaiseEvent イベント選択図形更新(選択布袋idリスト)
    End Sub

    ''' <summary>
    ''' Replaces the selection with the bags lying wholly inside the rectangle, scanning from the
    ''' end of the list.
    ''' </summary>
    Private Sub 範囲に内包する図形の選択(レクト As Rectangle)
        If プラどれ <> 種どのDGV.中下 Then Exit Sub

        選択布袋idリスト = New List(Of Integer)
        If 参親父.工程要素くん.布袋リスト.Count > 0 Then
            For i As Integer = 参親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
                Dim 袋 = 参親父.工程要素くん.布袋リスト(i)
                If 袋.判定_レクトに内包する(レクト) Then
                    選択布袋idリスト.Add(袋.布袋ID)
                End If
            Next
        End If
        RaiseEvent イベント選択図形更新(選択布袋idリスト)
    End Sub
#End Region

#Region "マウスエンター"
    ''' <summary>
    ''' Sets the cursor on entry: the current drawing cursor in 中下, a hand over 左上 and 右上, and the
    ''' default elsewhere.
    ''' </summary>
    Private Sub オートシェイプPB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Select Case プラどれ
            Case 種どのDGV.中下
                Me.Cursor = 現在のカーソル
            Case 種どのDGV.左上, 種どのDGV.右上
                Me.Cursor = Cursors.Hand
            Case Else
                Me.Cursor = Cursors.Default
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Restores the default cursor on leave, so a drawing cursor does not carry over to other
    ''' controls.
    ''' </summary>
    Private Sub オートシェイプPB_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

End Class
