''' <summary>
''' Edits one title set of the cover object in a modal dialog, showing the lower title frame and,
''' when the set is split, the upper frame, each in its own DataGridView. The constructor takes set
''' 列idx from 参表紙.リスト and keeps references to its two frames. 画面更新 rebuilds the toolbar state, the
''' grid shapes sized by frame kind, and the cell text, fonts and image tags from those objects, so
''' every command changes the model first and then calls it. Typing goes through a floating text box
''' placed over the cell, whose events write the text into the frame and move down a row. OK copies
''' the grid values back once more and hands the cover to the parent; 描画中です is raised during
''' rebuilds so the paint, edit and key handlers stand aside.
''' </summary>
Public Class タイトル枠編集ダイアログ
    ''' <summary>
    ''' Parent object passed to the constructor; it supplies the cover, fonts and image drawing, and
    ''' on OK it receives 参表紙 back.
    ''' </summary>
    Private 参親父 As 親父クラス
    Public 参表紙 As 表紙クラス

    ''' <summary>
    ''' Index of the edited set in 参表紙.リスト; set 0 gets a locked total width of 1.
    ''' </summary>
    Private プラ列idx As Integer
    Private プラ下です As Boolean
    ''' <summary>
    ''' The set and its two frames as taken from the cover list; every command and grid event works
    ''' on these objects.
    ''' </summary>
    Private プラ仮セット As タイトルセットクラス
    Private プラ仮上タイトル As タイトル枠クラス
    Private プラ仮下タイトル As タイトル枠クラス

    ''' <summary>
    ''' Body width and heights in pixels, reloaded from the set's ノンシリ values at the end of
    ''' 画面更新_ボタン更新 and read by the grid layout.
    ''' </summary>
    Private プラ本文幅 As Integer
    Private プラ本文高上 As Integer
    Private プラ本文高下 As Integer
    ''' <summary>
    ''' Fixed pixel size used for both the column header height and the row header width.
    ''' </summary>
    Private プラヘッダーサイズ As Integer = 20

    ''' <summary>
    ''' Becomes True only in the Shown handler, so the ValueChanged handlers ignore the values that
    ''' the constructor's 画面更新 writes into the controls.
    ''' </summary>
    Private プライニシアライズ完了 As Boolean = False

    ''' <summary>
    ''' Set to True only by 設定を反映して終了, so the caller can tell OK apart from any other close.
    ''' </summary>
    Public 変更されました As Boolean = False
    ''' <summary>
    ''' True while 画面更新 rebuilds the grids; CellPainting, CellBeginEdit and KeyDown return at once
    ''' while it is set.
    ''' </summary>
    Private 描画中です As Boolean = False

    ''' <summary>
    ''' Raised when the text property dialog asks for a whole-document font change; the dialog then
    ''' closes at once without running 設定を反映して終了.
    ''' </summary>
    Public 全体フォント変更する As Boolean = False
    ''' <summary>
    ''' Shown runs after the constructor's 画面更新, so from here on the numeric controls' changes reach
    ''' the model.
    ''' </summary>
    Private Sub タイトル枠デザイナ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        プライニシアライズ完了 = True
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before any control is touched, and 画面更新 comes last because it
    ''' reads the set and frames assigned just above. KeyPreview lets the form's KeyDown see keys
    ''' before the grids do.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 列idx As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.KeyPreview = True

        参親父 = 引親父
        参表紙 = 参親父.表紙くん

        プラ列idx = 列idx

        プラ仮セット = 参表紙.リスト(列idx)
        プラ仮上タイトル = プラ仮セット.上タイトル枠
        プラ仮下タイトル = プラ仮セット.下タイトル枠

        画面更新()

    End Sub
    ''' <summary>
    ''' The button update runs first because it recomputes the body sizes the layout reads, and
    ''' layout runs before the text update because layout clears and recreates the cells that the
    ''' text is written into. The forced ratio is 比率m2p times 比率タイトル強制調整; the lower grid is always
    ''' rebuilt, the upper one only when the set is split.
    ''' </summary>
    Public Sub 画面更新()
        Dim 強制比率 As Decimal = 比率m2p * 比率タイトル強制調整 * 1
        描画中です = True
        画面更新_ボタン更新(強制比率)

        '共通
        画面更新_表初期レイアウト(DGV下, プラ仮下タイトル, プラ本文高下, 強制比率)
        画面更新_テキスト更新(DGV下, プラ仮下タイトル, 参表紙.親メイン枠)
        '上下に分割する…
        If プラ仮セット.分割する Then
            画面更新_表初期レイアウト(DGV上, プラ仮上タイトル, プラ本文高上, 強制比率)
            画面更新_テキスト更新(DGV上, プラ仮上タイトル, 参表紙.親メイン枠)
        End If
        描画中です = False
        ' Repaints after the flag is cleared, so CellPainting now draws the images and the merged
        ' center text.
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' ノンシリ更新 is called with the forced ratio before anything else, so the ノンシリ sizes read at the
    ''' end of this method are current. Every check mark and size button is then reset and only
    ''' those fitting each frame's kind are turned back on.
    ''' </summary>
    Public Sub 画面更新_ボタン更新(ByVal 比率 As Decimal)
        参表紙.ノンシリ更新(参親父, 比率)
        ' Clearing all ten marks first leaves exactly one kind checked per panel after the Select
        ' below.
        T無地2.Checked = False
        Tメイン2.Checked = False
        Tハンコ2.Checked = False
        T上項目2.Checked = False
        T左項目2.Checked = False
        T無地1.Checked = False
        Tメイン1.Checked = False
        Tハンコ1.Checked = False
        T上項目1.Checked = False
        T左項目1.Checked = False

        ' Width, height, row, column and image buttons start hidden; only the text format button
        ' is shown for both panels in every case.
        T幅1.Visible = False
        T高1.Visible = False
        T列増1.Visible = False
        T列減1.Visible = False
        T行増1.Visible = False
        T行減1.Visible = False


        T文字書式1.Visible = False
        T画像1.Visible = False


        T幅2.Visible = False
        T高2.Visible = False
        T列増2.Visible = False
        T列減2.Visible = False
        T行増2.Visible = False
        T行減2.Visible = False

        T文字書式2.Visible = False
        T画像2.Visible = False


        T文字書式1.Visible = True
        T文字書式2.Visible = True

        ' Lower panel by kind: ハンコ枠 gets height, column add and remove, and image; 上項目枠 gets
        ' height and columns; 単枠 gets image only; 左項目枠 gets width and rows; any other kind only
        ' gets its check mark.
        Select Case プラ仮下タイトル.属性
            Case 種タイトル枠種別.ハンコ枠
                Tハンコ2.Checked = True
                T高2.Visible = True
                T列増2.Visible = True
                T列減2.Visible = True
                T画像2.Visible = True

            Case 種タイトル枠種別.上項目枠
                T上項目2.Checked = True
                T高2.Visible = True
                T列増2.Visible = True
                T列減2.Visible = True
            Case 種タイトル枠種別.単枠
                T無地2.Checked = True
                T画像2.Visible = True
            Case 種タイトル枠種別.左項目枠
                T左項目2.Checked = True
                T幅2.Visible = True
                T行増2.Visible = True
                T行減2.Visible = True
            Case Else
                Tメイン2.Checked = True
        End Select

        ' When split, the upper panel and its group are shown and its buttons follow the same
        ' rules by kind; when not split, they are hidden and the upper buttons stay hidden from
        ' the reset above.
        If プラ仮セット.分割する Then
            Ch分割する.Checked = True
            G分割.Visible = True
            P上.Visible = True
            Select Case プラ仮上タイトル.属性
                Case 種タイトル枠種別.ハンコ枠
                    Tハンコ1.Checked = True
                    T高1.Visible = True
                    T列増1.Visible = True
                    T列減1.Visible = True
                    T画像1.Visible = True
                Case 種タイトル枠種別.上項目枠
                    T上項目1.Checked = True
                    T高1.Visible = True
                    T列増1.Visible = True
                    T列減1.Visible = True
                Case 種タイトル枠種別.単枠
                    T無地1.Checked = True
                    T画像1.Visible = True
                Case 種タイトル枠種別.左項目枠
                    T左項目1.Checked = True
                    T幅1.Visible = True
                    T行増1.Visible = True
                    T行減1.Visible = True
                Case Else
                    Tメイン1.Checked = True
            End Select
        Else
            Ch分割する.Checked = False
            G分割.Visible = False
            P上.Visible = False

        End If
        ' Writing these values can raise ValueChanged; the handlers ignore it until Shown has set
        ' プライニシアライズ完了.
        N上段高比100.Value = プラ仮セット.上枠比100
        ' Set 0 always shows width 1 and cannot be edited; every other set shows its own 幅M.
        If プラ列idx = 0 Then
            TB全体幅.Enabled = False
            TB全体幅.Value = New Decimal(1)
        Else
            TB全体幅.Enabled = True
            TB全体幅.Value = New Decimal(プラ仮セット.幅M)
        End If
        '想定文字高
        Dim 本文高 As Single = 参親父.表紙くん.高M
        Dim 上高 As Single = 丸め_偶数丸め((本文高 * プラ仮セット.上枠比100 / 100), 1)
        Dim 下高 As Single = 丸め_偶数丸め((本文高 * (100 - プラ仮セット.上枠比100) / 100), 1)

        L想定ミリ.Text = "上段：" & 上高.ToString & "ﾐﾘ" & vbCrLf & "下段：" & 下高.ToString & "ﾐﾘ"

        'プラの幅高は使いやすいものにした
        プラ本文幅 = プラ仮セット.ノンシリ幅
        プラ本文高下 = プラ仮セット.ノンシリ下高
        プラ本文高上 = プラ仮セット.ノンシリ上高
    End Sub
    ''' <summary>
    ''' Rebuilds one grid from nothing: clears it, sets the column count by frame kind, applies a
    ''' shared style, then sizes rows and columns from the frame and the given body height and
    ''' ratio. A kind missing from the first Select leaves the grid with no columns.
    ''' </summary>
    Public Sub 画面更新_表初期レイアウト(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス, ByVal 本文高 As Integer, ByVal 採用強制比率 As Decimal)
        'オーナー描画は乱発されないようにする
        DGV.Rows.Clear()
        DGV.Columns.Clear()
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                ' A ハンコ枠 has one column per entry in its list; the other kinds use a fixed count
                ' of one or two.
                DGV.ColumnCount = タイトル枠.ハンコ枠.リスト.Count
            Case 種タイトル枠種別.上項目枠
                DGV.ColumnCount = 1
            Case 種タイトル枠種別.単枠
                DGV.ColumnCount = 1
            Case 種タイトル枠種別.左項目枠
                DGV.ColumnCount = 2
            Case 種タイトル枠種別.メイン枠
                DGV.ColumnCount = 2
        End Select

        ' Base font for every cell; テキスト更新 later sets each cell's own font over it.
        Dim 台Font As Font = オーナー描画.フォント_Bタイトル欄

        ' The default style sets wrapping and a pale blue selection, and each cell's own style
        ' overrides its alignment, font and color.
        Dim cellStyle As New DataGridViewCellStyle
        cellStyle.Font = 台Font
        cellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        cellStyle.WrapMode = DataGridViewTriState.True
        cellStyle.SelectionBackColor = Color.PowderBlue
        cellStyle.SelectionForeColor = Color.Black
        DGV.DefaultCellStyle = cellStyle


        DGV.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DGV.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single

        ' The user cannot add, delete, reorder or resize anything, so the grid's shape always
        ' follows the model.
        DGV.AllowUserToOrderColumns = False
        DGV.AllowUserToAddRows = False
        DGV.AllowUserToDeleteRows = False
        DGV.AllowUserToResizeRows = False
        DGV.AllowUserToResizeColumns = False

        DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DGV.ColumnHeadersHeight = プラヘッダーサイズ
        DGV.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DGV.RowHeadersWidth = プラヘッダーサイズ

        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DGV.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        DGV.RowHeadersVisible = True

        DGV.ColumnHeadersVisible = True

        DGV.ScrollBars = ScrollBars.Both

        DGV.GridColor = Color.Black
        ' Second pass by kind sets row heights and column widths in pixels.
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                Dim 高 As Integer

                For i As Integer = 0 To タイトル枠.ハンコ枠.リスト.Count - 1
                    ' Each column width comes from the frame's 各列幅, using the ratio, the body
                    ' width and the column index.
                    Dim 幅 As Single = タイトル枠.ハンコ枠.各列幅(採用強制比率, プラ本文幅, i)
                    DGV.Columns(i).Width = 幅
                Next
                ' Two rows: the top row height is 上高M times the ratio and the bottom row takes
                ' what is left of the body height. For example, 上高M 10, ratio 2.5 and body 80 give
                ' rows of 25 and 55.
                For i As Integer = 0 To 1
                    DGV.Rows.Add()
                Next
                '上高決１　比率で上高を求める　260206
                高 = タイトル枠.ハンコ枠.上高M * 採用強制比率
                DGV.Rows(0).Height = 高
                DGV.Rows(1).Height = 本文高 - 高
                Console.WriteLine("タイトル枠.属性■" & タイトル枠.属性.ToString)
                Console.WriteLine("プラ本文幅■" & プラ本文幅)
                Console.WriteLine("DGV.Columns(0).Width■" & DGV.Columns(0).Width)
            Case 種タイトル枠種別.上項目枠
                DGV.Rows.Add()
                DGV.Rows.Add()
                ' Top row is capped at the body height and the bottom row is kept at least 1
                ' pixel. For example, タイトル高M 40, ratio 2 and body 60 give 80, capped to 60, so the
                ' bottom becomes 0 and is raised to 1.
                Dim 上高 As Integer
                Dim 下高 As Integer
                上高 = タイトル枠.上下枠.タイトル高M * 採用強制比率
                If 上高 > 本文高 Then 上高 = 本文高
                DGV.Rows(0).Height = 上高
                下高 = 本文高 - 上高
                If 下高 < 1 Then 下高 = 1
                DGV.Rows(1).Height = 下高

                DGV.Columns(0).Width = プラ本文幅

                Console.WriteLine("タイトル枠.属性■" & タイトル枠.属性.ToString)
                Console.WriteLine("プラ本文幅■" & プラ本文幅)
                Console.WriteLine("DGV.Columns(0).Width■" & DGV.Columns(0).Width)
            Case 種タイトル枠種別.単枠
                DGV.Rows.Add()
                DGV.Rows(0).Height = 本文高
                DGV.Columns(0).Width = プラ本文幅
                Console.WriteLine("タイトル枠.属性■" & タイトル枠.属性.ToString)
                Console.WriteLine("プラ本文幅■" & プラ本文幅)
                Console.WriteLine("DGV.Columns(0).Width■" & DGV.Columns(0).Width)
            Case 種タイトル枠種別.左項目枠
                ' One row per entry in 表枠.リスト, each with its own height from 各行高; the two columns
                ' get widths from 各列幅.
                For i As Integer = 0 To タイトル枠.表枠.リスト.Count - 1
                    DGV.Rows.Add()
                Next

                '上高決５　比率で上高を求める
                For i As Integer = 0 To タイトル枠.表枠.リスト.Count - 1
                    DGV.Rows(i).Height = タイトル枠.表枠.各行高(採用強制比率, 本文高, i)
                Next

                Dim 列1幅 As Single = タイトル枠.表枠.各列幅(採用強制比率, プラ本文幅, 0)
                Dim 列2幅 As Single = タイトル枠.表枠.各列幅(採用強制比率, プラ本文幅, 1)
                DGV.Columns(0).Width = 列1幅
                DGV.Columns(1).Width = 列2幅
                ' A column whose computed width is 0 is hidden, so a 左項目枠 can show a single
                ' column.
                If 列1幅 = 0 Then DGV.Columns(0).Visible = False
                If 列2幅 = 0 Then DGV.Columns(1).Visible = False
                Console.WriteLine("タイトル枠.属性■" & タイトル枠.属性.ToString)
                Console.WriteLine("プラ本文幅■" & プラ本文幅)
                Console.WriteLine("DGV.Columns(0).Width■" & DGV.Columns(0).Width)
                Console.WriteLine("DGV.Columns(１).Width■" & DGV.Columns(1).Width)
            ' White grid lines hide the cell borders. Three rows of two-thirds of the body height,
            ' and two columns splitting the grid width less 40. For example, a grid 440 wide with
            ' a body of 60 gives columns of 200 and rows of 40.
            Case 種タイトル枠種別.メイン枠
                DGV.GridColor = Color.White
                For i As Integer = 0 To 2
                    DGV.Rows.Add()
                Next
                DGV.Columns(0).Width = (DGV.Width - 40) / 2
                DGV.Columns(1).Width = (DGV.Width - 40) / 2
                DGV.Rows(0).Height = 本文高 * 2 / 3
                DGV.Rows(1).Height = 本文高 * 2 / 3
                DGV.Rows(2).Height = 本文高 * 2 / 3
                Console.WriteLine("タイトル枠.属性■" & タイトル枠.属性.ToString)
                Console.WriteLine("プラ本文幅■" & プラ本文幅)
                Console.WriteLine("DGV.Columns(0).Width■" & DGV.Columns(0).Width)
                Console.WriteLine("DGV.Columns(１).Width■" & DGV.Columns(1).Width)
        End Select
        ' Columns are marked editable, but CellBeginEdit cancels the built-in editor and opens the
        ' floating text box instead.
        For Each c As DataGridViewColumn In DGV.Columns
            c.SortMode = DataGridViewColumnSortMode.NotSortable
            c.ReadOnly = False
        Next
    End Sub

    ''' <summary>
    ''' Copies the cell values back into the frame by kind; the indexers take column first, then
    ''' row. For メイン枠 the text goes into the shared parent main frame, not into the frame, and cell
    ''' (1,1) is not read because the center text lives in (0,1).
    ''' </summary>
    Public Sub 設定仮更新(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス, ByRef 親メイン As タイトル枠クラス_メイン枠)

        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                For c As Integer = 0 To タイトル枠.ハンコ枠.リスト.Count - 1
                    タイトル枠.ハンコ枠(c, 0) = DGV(c, 0).Value
                    タイトル枠.ハンコ枠(c, 1) = DGV(c, 1).Value
                Next
            Case 種タイトル枠種別.上項目枠
                タイトル枠.上下枠.文字列上 = DGV(0, 0).Value
                タイトル枠.上下枠.文字列下 = DGV(0, 1).Value
            Case 種タイトル枠種別.単枠
                タイトル枠.単枠.プラセル要素.文字書式.文字列 = DGV(0, 0).Value
            Case 種タイトル枠種別.左項目枠
                For i As Integer = 0 To タイトル枠.表枠.リスト.Count - 1
                    タイトル枠.表枠(0, i) = DGV(0, i).Value
                    タイトル枠.表枠(1, i) = DGV(1, i).Value
                Next
            Case 種タイトル枠種別.メイン枠
                親メイン.左上.文字書式.文字列 = DGV(0, 0).Value
                親メイン.右上.文字書式.文字列 = DGV(1, 0).Value

                親メイン.中央.文字書式.文字列 = DGV(0, 1).Value

                親メイン.左下.文字書式.文字列 = DGV(0, 2).Value
                親メイン.右下.文字書式.文字列 = DGV(1, 2).Value


        End Select
    End Sub
    ''' <summary>
    ''' Writes the model into the grid by kind, with the value, alignment, font at scale 1 and color
    ''' for each cell. Each Tag is set to the cell's 画像ID, which CellPainting reads to decide
    ''' whether to draw an image. The grid must already have the rows and columns made by
    ''' 画面更新_表初期レイアウト.
    ''' </summary>
    Public Sub 画面更新_テキスト更新(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス, ByRef 親メイン As タイトル枠クラス_メイン枠)

        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                ' Column c row 0 and row 1 are the two halves of each ハンコ枠 column.
                For 段 As Integer = 0 To 1
                    For c As Integer = 0 To タイトル枠.ハンコ枠.リスト.Count - 1
                        DGV(c, 0).Value = タイトル枠.ハンコ枠(c, 0)
                        DGV(c, 1).Value = タイトル枠.ハンコ枠(c, 1)
                        DGV(c, 0).Style.Alignment = タイトル枠.ハンコ枠.取得文字情報(c, 0).DGVヨリ
                        DGV(c, 1).Style.Alignment = タイトル枠.ハンコ枠.取得文字情報(c, 1).DGVヨリ
                        DGV(c, 0).Style.Font = タイトル枠.ハンコ枠.取得文字情報(c, 0).採用フォント(参親父, 1)
                        DGV(c, 1).Style.Font = タイトル枠.ハンコ枠.取得文字情報(c, 1).採用フォント(参親父, 1)
                        DGV(c, 0).Style.ForeColor = タイトル枠.ハンコ枠.取得文字情報(c, 0).文字色
                        DGV(c, 1).Style.ForeColor = タイトル枠.ハンコ枠.取得文字情報(c, 1).文字色
                        DGV(c, 0).Tag = タイトル枠.取得単枠(c, 0).画像ID
                        DGV(c, 1).Tag = タイトル枠.取得単枠(c, 1).画像ID

                    Next
                Next
            ' The two rows come from the upper and lower sub-frames of 上下枠, each with its own text
            ' info.
            Case 種タイトル枠種別.上項目枠
                DGV(0, 0).Value = タイトル枠.上下枠.上タイトル枠くん.文字列
                DGV(0, 1).Value = タイトル枠.上下枠.下タイトル枠くん.文字列

                DGV(0, 0).Style.Alignment = タイトル枠.上下枠.上タイトル枠くん.取得文字情報(0, 0).DGVヨリ
                DGV(0, 1).Style.Alignment = タイトル枠.上下枠.下タイトル枠くん.取得文字情報(0, 1).DGVヨリ

                DGV(0, 0).Style.Font = タイトル枠.上下枠.上タイトル枠くん.取得文字情報(0, 0).採用フォント(参親父, 1)
                DGV(0, 1).Style.Font = タイトル枠.上下枠.下タイトル枠くん.取得文字情報(0, 1).採用フォント(参親父, 1)
                DGV(0, 0).Style.ForeColor = タイトル枠.上下枠.上タイトル枠くん.取得文字情報(0, 0).文字色
                DGV(0, 1).Style.ForeColor = タイトル枠.上下枠.下タイトル枠くん.取得文字情報(0, 1).文字色

                DGV(0, 0).Tag = タイトル枠.取得単枠(0, 0).画像ID
                DGV(0, 1).Tag = タイトル枠.取得単枠(0, 1).画像ID

            Case 種タイトル枠種別.単枠
                DGV(0, 0).Value = タイトル枠.単枠.プラセル要素.文字書式.文字列
                DGV(0, 0).Style.Alignment = タイトル枠.単枠.取得文字情報(0, 0).DGVヨリ
                DGV(0, 0).Style.Font = タイトル枠.単枠.取得文字情報(0, 0).採用フォント(参親父, 1)
                DGV(0, 0).Style.ForeColor = タイトル枠.単枠.取得文字情報(0, 0).文字色

                DGV(0, 0).Tag = タイトル枠.取得単枠(0, 0).画像ID
            Case 種タイトル枠種別.左項目枠
                For i As Integer = 0 To タイトル枠.表枠.リスト.Count - 1
                    DGV(0, i).Value = タイトル枠.表枠(0, i)
                    DGV(1, i).Value = タイトル枠.表枠(1, i)

                    DGV(0, i).Style.Alignment = タイトル枠.表枠.取得文字情報(0, i).DGVヨリ
                    DGV(1, i).Style.Alignment = タイトル枠.表枠.取得文字情報(1, i).DGVヨリ

                    DGV(0, i).Style.Font = タイトル枠.表枠.取得文字情報(0, i).採用フォント(参親父, 1)
                    DGV(1, i).Style.Font = タイトル枠.表枠.取得文字情報(1, i).採用フォント(参親父, 1)
                    DGV(0, i).Style.ForeColor = タイトル枠.表枠.取得文字情報(0, i).文字色
                    DGV(1, i).Style.ForeColor = タイトル枠.表枠.取得文字情報(1, i).文字色

                    DGV(0, i).Tag = タイトル枠.取得単枠(0, i).画像ID
                    DGV(1, i).Tag = タイトル枠.取得単枠(1, i).画像ID

                Next
            ' Text comes from the parent main frame and alignment is fixed by position (corners
            ' and center). No Tag is set, because the メイン枠 branch of CellPainting does not draw
            ' images.
            Case 種タイトル枠種別.メイン枠
                DGV(0, 0).Value = 親メイン.左上.文字書式.文字列
                DGV(1, 0).Value = 親メイン.右上.文字書式.文字列

                DGV(0, 1).Value = 親メイン.中央.文字書式.文字列

                DGV(0, 2).Value = 親メイン.左下.文字書式.文字列
                DGV(1, 2).Value = 親メイン.右下.文字書式.文字列

                DGV(0, 0).Style.Alignment = DataGridViewContentAlignment.TopLeft
                DGV(1, 0).Style.Alignment = DataGridViewContentAlignment.TopRight

                DGV(0, 1).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                DGV(0, 2).Style.Alignment = DataGridViewContentAlignment.BottomLeft
                DGV(1, 2).Style.Alignment = DataGridViewContentAlignment.BottomRight

                DGV(0, 0).Style.Font = 親メイン.左上.文字書式.採用フォント(参親父, 1)
                DGV(1, 0).Style.Font = 親メイン.右上.文字書式.採用フォント(参親父, 1)
                DGV(0, 1).Style.Font = 親メイン.中央.文字書式.採用フォント(参親父, 1)
                DGV(0, 2).Style.Font = 親メイン.左下.文字書式.採用フォント(参親父, 1)
                DGV(1, 2).Style.Font = 親メイン.右下.文字書式.採用フォント(参親父, 1)

                DGV(0, 0).Style.ForeColor = 親メイン.左上.文字書式.文字色
                DGV(1, 0).Style.ForeColor = 親メイン.右上.文字書式.文字色
                DGV(0, 1).Style.ForeColor = 親メイン.中央.文字書式.文字色
                DGV(0, 2).Style.ForeColor = 親メイン.左下.文字書式.文字色
                DGV(1, 2).Style.ForeColor = 親メイン.右下.文字書式.文字色


        End Select

    End Sub
    ''' <summary>
    ''' With exactly one selected cell, the text dialog opens with that cell's info and applies the
    ''' result to it. With zero or several selected, the dialog starts from cell (0,0)'s info and
    ''' the result goes to every selected cell. If a whole-font change is asked for, the flag is set
    ''' and the form closes without saving the grid text.
    ''' </summary>
    Private Sub コマンド文字書式(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス, ByRef 引親父 As 親父クラス)

        If DGV.SelectedCells.Count = 1 Then


            For Each セル As DataGridViewCell In DGV.SelectedCells
                Dim 行 As Integer = セル.RowIndex
                Dim 列 As Integer = セル.ColumnIndex
                '汎用性のある変数の格納はいるが、タイトル枠の方で文字情報を変更するので、ここの変数は必要ない
                Dim 中間_タイトル枠_文字情報 As テキスト情報クラス = タイトル枠.取得文字情報(列, 行, 引親父)
                Dim ダイアログ As New ダイアログプロパティ_テキスト情報(参親父, 中間_タイトル枠_文字情報)
                ダイアログ.ShowDialog()
                If ダイアログ.変更しました Then
                    タイトル枠.セット文字情報(列, 行, ダイアログ.中間テキスト情報, 引親父)
                    画面更新()
                End If
                If ダイアログ.全体フォント変更する Then
                    全体フォント変更する = True
                    Me.Close()
                End If

            Next
        Else
            Dim 中間_タイトル枠_文字情報 As テキスト情報クラス = タイトル枠.取得文字情報(0, 0, 引親父)
            Dim ダイアログ As New ダイアログプロパティ_テキスト情報(参親父, 中間_タイトル枠_文字情報)
            ダイアログ.ShowDialog()
            If ダイアログ.変更しました Then
                For Each セル As DataGridViewCell In DGV.SelectedCells
                    Dim 行 As Integer = セル.RowIndex
                    Dim 列 As Integer = セル.ColumnIndex


                    タイトル枠.セット文字情報(列, 行, ダイアログ.中間テキスト情報, 引親父)


                Next
                画面更新()
            End If
            If ダイアログ.全体フォント変更する Then
                全体フォント変更する = True
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only a ハンコ枠 can gain a column; for the other kinds this does nothing, and their column
    ''' buttons are hidden anyway.
    ''' </summary>
    Private Sub コマンド列増やす(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス)
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                タイトル枠.ハンコ枠.列増やす()
                画面更新()
            Case 種タイトル枠種別.上項目枠

            Case 種タイトル枠種別.単枠

            Case 種タイトル枠種別.左項目枠

        End Select
    End Sub
    ''' <summary>
    ''' Refuses to go below one column and tells the user so.
    ''' </summary>
    Private Sub コマンド列減らす(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス)
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                If タイトル枠.ハンコ枠.リスト.Count = 1 Then
                    MsgBox("これ以上減らせません")
                    Exit Sub
                End If
                タイトル枠.ハンコ枠.列減らす()
                画面更新()
            Case 種タイトル枠種別.上項目枠

            Case 種タイトル枠種別.単枠

            Case 種タイトル枠種別.左項目枠

        End Select
    End Sub
    ''' <summary>
    ''' Works only on a single selected cell. A changed image sets its 画像ID and returns; a delete
    ''' request clears the selected cells through コマンド画像クリア, which redraws on its own.
    ''' </summary>
    Public Sub コマンド画像挿入(ByRef DGV As DataGridView, タイトル枠 As タイトル枠クラス)
        If DGV.SelectedCells.Count = 1 Then


            For Each セル As DataGridViewCell In DGV.SelectedCells
                Dim 行 As Integer = セル.RowIndex
                Dim 列 As Integer = セル.ColumnIndex

                Dim 中間_タイトル枠_単枠 As タイトル枠クラス_単枠 = タイトル枠.取得単枠(列, 行)
                Dim ダイアログ As New ダイアログ写真(参親父, 中間_タイトル枠_単枠)
                ダイアログ.ShowDialog()
                If ダイアログ.変更しました Then
                    中間_タイトル枠_単枠.画像ID = ダイアログ.決定画像ID
                    画面更新()
                    Exit Sub
                ElseIf ダイアログ.削除します Then
                    コマンド画像クリア(DGV, タイトル枠)

                End If
                画面更新()

            Next
        Else
            MsgBox("複数のセルが選択されています" & vbCrLf & "一つだけ選んでください")
        End If
    End Sub
    ''' <summary>
    ''' Sets 画像ID to -1 on every selected cell; CellPainting leaves cells with a tag below 1 to the
    ''' grid's normal drawing.
    ''' </summary>
    Public Sub コマンド画像クリア(ByRef DGV As DataGridView, タイトル枠 As タイトル枠クラス)
        For Each セル As DataGridViewCell In DGV.SelectedCells
            Dim 行 As Integer = セル.RowIndex
            Dim 列 As Integer = セル.ColumnIndex

            Dim 中間_タイトル枠_単枠 As タイトル枠クラス_単枠 = タイトル枠.取得単枠(列, 行)
            中間_タイトル枠_単枠.画像ID = -1
        Next
        画面更新()


    End Sub
    ''' <summary>
    ''' Only a 左項目枠 can gain rows; the other kinds do nothing.
    ''' </summary>
    Private Sub コマンド行増やす(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス)
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠

            Case 種タイトル枠種別.上項目枠

            Case 種タイトル枠種別.単枠

            Case 種タイトル枠種別.左項目枠
                タイトル枠.表枠.行増やす()
                画面更新()
        End Select
    End Sub
    ''' <summary>
    ''' Refuses to go below one row.
    ''' </summary>
    Private Sub コマンド行減らす(ByRef DGV As DataGridView, ByRef タイトル枠 As タイトル枠クラス)
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠

            Case 種タイトル枠種別.上項目枠

            Case 種タイトル枠種別.単枠

            Case 種タイトル枠種別.左項目枠
                If タイトル枠.表枠.リスト.Count = 1 Then
                    MsgBox("これ以上減らせません")
                    Exit Sub
                End If
                タイトル枠.表枠.行減らす()
                画面更新()
        End Select
    End Sub
    ''' <summary>
    ''' Only a 左項目枠 has a column width to set; the prompt starts at its current 左幅M. StrConv with
    ''' vbNarrow turns full-width digits into half-width, so "２０" is accepted. The value must lie
    ''' between 1 and 100, and CInt rounds halves to even, so 12.5 is stored as 12 and 13.5 as 14.
    ''' </summary>
    Private Sub コマンド列幅(ByRef タイトル枠 As タイトル枠クラス)
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.左項目枠
                Dim 列1幅 As Integer = タイトル枠.表枠.左幅M
                Dim 入り As String
                Dim プラ最小 As String = 1
                Dim プラ最大 As String = 100
                入り = InputBox("左列の幅(mm)を入力してください" & vbCrLf & "最小値　" & プラ最小 & vbCrLf & "最大値" & プラ最大,
                    "列幅の変更", 列1幅)
                入り = StrConv(入り, vbNarrow)
                Dim 数 = 判定数値かどうか(入り)
                If 判定数値かどうか(入り) Then
                    Dim 数f As Single = 入り
                    If 判定_数値は範囲内です(プラ最小, プラ最大, 数f, False) Then
                        タイトル枠.表枠.左幅M = CInt(数f)
                        画面更新()
                    Else
                        MsgBox("数値が範囲を超えています")
                    End If
                Else
                    MsgBox("数値が入力されませんでした")
                End If
            Case 種タイトル枠種別.メイン枠
                Exit Sub
            Case 種タイトル枠種別.単枠
                Exit Sub
            Case 種タイトル枠種別.上項目枠
                Exit Sub
            Case 種タイトル枠種別.ハンコ枠
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Edits 上高M for a ハンコ枠 or タイトル高M for a 上項目枠, and exits for any other kind. Input is made
    ''' narrow, checked as numeric and between 1 and 100, then stored with CInt of the string.
    ''' </summary>
    Private Sub コマンド行高(ByRef タイトル枠 As タイトル枠クラス)
        Dim 行高 As Integer
        Select Case タイトル枠.属性
            Case 種タイトル枠種別.ハンコ枠
                行高 = タイトル枠.ハンコ枠.上高M
            Case 種タイトル枠種別.上項目枠
                行高 = タイトル枠.上下枠.タイトル高M
            Case Else
                Exit Sub
        End Select
        Dim 入り As String
        Dim 最小 As String = 1
        Dim 最大 As String = 100
        入り = InputBox("左列の幅(mm)を入力してください" & vbCrLf & "最小値　" & 最小 & vbCrLf & "最大値" & 最大,
                    "行高さの変更", 行高)
        入り = StrConv(入り, vbNarrow)
        Dim 数 = 判定数値かどうか(入り)
        If 判定数値かどうか(入り) Then
            Dim 数f As Single = 入り
            If 判定_数値は範囲内です(最小, 最大, 数f, False) Then
                Select Case タイトル枠.属性
                    Case 種タイトル枠種別.ハンコ枠
                        タイトル枠.ハンコ枠.上高M = CInt(入り)
                    Case 種タイトル枠種別.上項目枠
                        タイトル枠.上下枠.タイトル高M = CInt(入り)
                End Select
                画面更新()
            Else
                MsgBox("数値が範囲を超えています")
            End If
        Else
            MsgBox("数値が入力されませんでした")
        End If
    End Sub
    ''' <summary>
    ''' Called only from BOK. It marks the dialog as changed, copies the lower grid back and, if
    ''' split, the upper grid too, puts the cover back on the parent and closes.
    ''' </summary>
    Public Sub 設定を反映して終了()
        変更されました = True
        設定仮更新(DGV下, プラ仮下タイトル, 参表紙.親メイン枠)
        If プラ仮セット.分割する Then
            設定仮更新(DGV上, プラ仮上タイトル, 参表紙.親メイン枠)
        End If
        参親父.表紙くん = 参表紙
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any top-level child control of the cell text box type means a cell edit is still open; the
    ''' types are compared by full name, and OK is blocked until that edit is confirmed.
    ''' </summary>
    Private Sub BOK_Click(sender As Object, e As EventArgs) Handles BOK.Click
        'OKボタンを押されたら、クラスの内容を確定する
        Dim 仮TB As New セルテキストボックスクラス
        For Each 子コントロール As Object In Me.Controls
            Dim name As String = 子コントロール.GetType.FullName
            If 子コントロール.GetType.FullName = 仮TB.GetType.FullName Then
                MsgBox("編集中のセルがあります。" & vbCrLf & "OKボタンで確定してください")
                Exit Sub
            End If

        Next

        設定を反映して終了()

    End Sub

    ''' <summary>
    ''' Closes without setting 変更されました, so the caller sees no change.
    ''' </summary>
    Private Sub Bキャンセル_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ignored until Shown. It stores the new total width, recomputes the cover at scale 1, takes
    ''' the new body width, and rebuilds the screen.
    ''' </summary>
    Private Sub TB全体幅_ValueChanged(sender As Object, e As EventArgs) Handles TB全体幅.ValueChanged
        If プライニシアライズ完了 = False Then Exit Sub

        '2024 07 26
        プラ仮セット.幅M = TB全体幅.Value

        参表紙.ノンシリ更新(参親父, 1)
        プラ本文幅 = プラ仮セット.ノンシリ幅

        画面更新()
    End Sub
    ''' <summary>
    ''' The kind switches are shared by both panels; the frame passed in decides which grid changes,
    ''' and the redraw rebuilds both.
    ''' </summary>
    Public Sub コマンドボタンメイン枠(タイトル枠 As タイトル枠クラス)
        タイトル枠.セット属性(種タイトル枠種別.メイン枠)
        画面更新()
    End Sub
    Public Sub コマンドボタン単枠(タイトル枠 As タイトル枠クラス)
        タイトル枠.セット属性(種タイトル枠種別.単枠)
        画面更新()
    End Sub
    Public Sub コマンドボタンハンコ枠(タイトル枠 As タイトル枠クラス)
        タイトル枠.セット属性(種タイトル枠種別.ハンコ枠)
        画面更新()
    End Sub
    Public Sub コマンドボタン上項目枠(タイトル枠 As タイトル枠クラス)
        タイトル枠.セット属性(種タイトル枠種別.上項目枠)
        画面更新()
    End Sub
    Public Sub コマンドボタン左項目枠(タイトル枠 As タイトル枠クラス)
        タイトル枠.セット属性(種タイトル枠種別.左項目枠)
        画面更新()
    End Sub

    ''' <summary>
    ''' Always cancels the grid's own editor and opens a floating text box over the cell instead.
    ''' The cell's display rectangle in grid coordinates is moved into form coordinates by adding
    ''' the grid's location and the location of its panel, P上 or P下.
    ''' </summary>
    Private Sub DGV上_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DGV上.CellBeginEdit, DGV下.CellBeginEdit
        If 描画中です Then Exit Sub

        Dim DGV As DataGridView = CType(sender, DataGridView)

        Dim 枠 As タイトル枠クラス
        Select Case DGV.Name
            Case "DGV上"
                枠 = プラ仮上タイトル

            Case "DGV下"
                枠 = プラ仮下タイトル
            Case Else
                Exit Sub
        End Select
        e.Cancel = True

        Dim 行 As Integer = DGV.CurrentCell.RowIndex
        Dim 列 As Integer = DGV.CurrentCell.ColumnIndex
        Dim 主セル As DataGridViewCell = DGV(列, 行)
        Dim セル As New 行列番号クラス(列, 行)

        '2025 02 10
        Dim プラ表示座標左上 As Point
        Dim DGVの表示枠 As Point = DGV.Location
        '2024 07 05
        Dim プラ絶対枠 As Rectangle = DGV.GetCellDisplayRectangle(列, 行, False)
        Select Case DGV.Name
            Case "DGV上"
                プラ表示座標左上 = P上.Location
            Case "DGV下"
                プラ表示座標左上 = P下.Location

        End Select

        Dim プラテキストボックスのサイズ As New Size(プラ絶対枠.Width, プラ絶対枠.Height)

        Dim プラ相対座標 As New Point(プラ絶対枠.Left + プラ表示座標左上.X + DGVの表示枠.X, プラ絶対枠.Top + プラ表示座標左上.Y + DGVの表示枠.Y)
        Dim プラテキストボックス座標 As Point = Me.PointToClient(プラ相対座標)

        Dim プラテキストボックスの枠 As New Rectangle(プラ相対座標, プラテキストボックスのサイズ)

        '2025 02 17
        Dim 文字列 As String = ""

        ''パリエーションを考えた方がいい。
        If 枠.属性 = 種タイトル枠種別.メイン枠 And 行 = 1 Then
            '2025 02 17
            Dim 左 As Rectangle = DGV.GetCellDisplayRectangle(0, 1, False)
            Dim 右 As Rectangle = DGV.GetCellDisplayRectangle(1, 1, False)
            Dim プラ比率 As Single = 0.7
            プラテキストボックスのサイズ = New Size(CInt((左.Width + 右.Width) * プラ比率), 左.Height)

            プラ相対座標 = New Point(左.Left + プラ表示座標左上.X + DGVの表示枠.X, 左.Top + プラ表示座標左上.Y + DGVの表示枠.Y)
            プラテキストボックス座標 = Me.PointToClient(プラ相対座標)

            プラテキストボックスの枠 = New Rectangle(プラ相対座標, プラテキストボックスのサイズ)
            '2025 02 17
            文字列 = DGV(0, 1).Value
            セル = New 行列番号クラス(0, 1)

        Else
            プラテキストボックスのサイズ = New Size(プラ絶対枠.Width, プラ絶対枠.Height)

            プラ相対座標 = New Point(プラ絶対枠.Left + プラ表示座標左上.X + DGVの表示枠.X, プラ絶対枠.Top + プラ表示座標左上.Y + DGVの表示枠.Y)
            プラテキストボックス座標 = Me.PointToClient(プラ相対座標)
            プラテキストボックスの枠 = New Rectangle(プラ相対座標, プラテキストボックスのサイズ)
            '2025 02 17
            文字列 = 主セル.Value
        End If


        ' A new text box is made for each edit. Its commit event goes to the handler for the upper
        ' or lower grid, and its discard event removes and disposes it.
        Dim プラ仮セルテキストボックス As New セルテキストボックスクラス
        プラ仮セルテキストボックス.カラフルにする()
        Select Case DGV.Name
            Case "DGV上"
                AddHandler プラ仮セルテキストボックス.イベント文字列編集した, AddressOf セルTB_イベント文字列編集した上
            Case "DGV下"
                AddHandler プラ仮セルテキストボックス.イベント文字列編集した, AddressOf セルTB_イベント文字列編集した下
        End Select

        AddHandler プラ仮セルテキストボックス.イベントセルテキスト破棄してよ, AddressOf セルtb_破棄
        AddHandler プラ仮セルテキストボックス.イベント画面内に戻す, AddressOf セルテキストボックス画面内に戻す
        ''コントロールに追加

        Me.Controls.Add(プラ仮セルテキストボックス)
        ''一番上に持ってくる
        プラ仮セルテキストボックス.BringToFront()

        ''呼び出し
        プラ仮セルテキストボックス.呼び出しタイトル(プラテキストボックスの枠, 文字列, セル)
        ' Keeps the box's right edge inside the form. For example, Left 500 and Width 200 on a
        ' form 600 wide move it to Left 400.
        If プラ仮セルテキストボックス.Left + プラ仮セルテキストボックス.Width > Me.Width Then
            プラ仮セルテキストボックス.Left = Me.Width - プラ仮セルテキストボックス.Width
        End If
    End Sub
    ''' <summary>
    ''' Same clamp as the end of CellBeginEdit, run when the text box raises its event.
    ''' </summary>
    Public Sub セルテキストボックス画面内に戻す(ByRef 枠 As セルテキストボックスクラス)
        If 枠.Left + 枠.Width > Me.Width Then
            枠.Left = Me.Width - 枠.Width
        End If

    End Sub

    ''' <summary>
    ''' Removes the box from the form first, so BOK no longer finds it as an open edit, then
    ''' disposes it.
    ''' </summary>
    Public Sub セルtb_破棄(ByRef 私 As セルテキストボックスクラス)
        '2025 02 10
        Me.Controls.Remove(私)
        私.Dispose()
    End Sub

    ''' <summary>
    ''' Commit for the upper grid: clears the shared editing flag, writes the text into the frame
    ''' (for メイン枠 into the parent main frame), moves to the next row and refreshes only the text,
    ''' leaving the layout as it is.
    ''' </summary>
    Private Sub セルTB_イベント文字列編集した上(どれ As 種どのDGV, セル As 行列番号クラス, 文字列 As String)
        共有コマンド＿セル編集中ですをリセット()

        Dim 行 As Integer = セル.行
        Dim 列 As Integer = セル.列
        プラ仮上タイトル.セット文字(列, 行, 文字列, 参表紙.親メイン枠)
        次のセルに移動する上(列, 行)
        画面更新_テキスト更新(DGV上, プラ仮上タイトル, 参表紙.親メイン枠)
        DGV上.Focus()
    End Sub
    ''' <summary>
    ''' Same commit for the lower grid.
    ''' </summary>
    Private Sub セルTB_イベント文字列編集した下(どれ As 種どのDGV, セル As 行列番号クラス, 文字列 As String)
        共有コマンド＿セル編集中ですをリセット()

        Dim 行 As Integer = セル.行
        Dim 列 As Integer = セル.列
        プラ仮下タイトル.セット文字(列, 行, 文字列, 参表紙.親メイン枠)
        次のセルに移動する下(列, 行)
        画面更新_テキスト更新(DGV下, プラ仮下タイトル, 参表紙.親メイン枠)

        DGV下.Focus()
    End Sub

    ''' <summary>
    ''' Moves to the same column one row down. On the last row it stays on the current cell and
    ''' selects it again. For example, with 3 rows an edit in row 2 stays in row 2.
    ''' </summary>
    Public Sub 次のセルに移動する上(今列 As Integer, 今行 As Integer)
        Dim プラ列 As Integer = 今列
        Dim プラ行 As Integer = 今行
        DGV上.ClearSelection()

        プラ行 += 1
        If Not (DGV上.RowCount - 1 < プラ行) Then
            DGV上.CurrentCell = DGV上(プラ列, プラ行)
        Else
            DGV上.CurrentCell = DGV上(今列, 今行)
            DGV上(今列, 今行).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Lower grid version of the move to the next row.
    ''' </summary>
    Public Sub 次のセルに移動する下(今列 As Integer, 今行 As Integer)
        Dim プラ列 As Integer = 今列
        Dim プラ行 As Integer = 今行
        DGV下.ClearSelection()

        プラ行 += 1
        If Not (DGV下.RowCount - 1 < プラ行) Then
            DGV下.CurrentCell = DGV下(プラ列, プラ行)
        Else
            DGV下.CurrentCell = DGV下(今列, 今行)
            DGV下(今列, 今行).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the pressed key in the shared 送付キー, except while the grids are being rebuilt;
    ''' KeyPreview routes keys here first.
    ''' </summary>
    Private Sub タイトル枠編集ダイアログ_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If 描画中です Then Exit Sub
        送付キー = e.KeyCode
    End Sub


    ''' <summary>
    ''' Toolbar 1 handlers act on the upper frame and grid.
    ''' </summary>
    Private Sub T無地1_Click(sender As Object, e As EventArgs) Handles T無地1.Click
        コマンドボタン単枠(プラ仮上タイトル)
    End Sub

    Private Sub T上項目1_Click(sender As Object, e As EventArgs) Handles T上項目1.Click
        コマンドボタン上項目枠(プラ仮上タイトル)
    End Sub

    Private Sub T左項目1_Click(sender As Object, e As EventArgs) Handles T左項目1.Click
        コマンドボタン左項目枠(プラ仮上タイトル)

    End Sub

    Private Sub Tハンコ1_Click(sender As Object, e As EventArgs) Handles Tハンコ1.Click
        コマンドボタンハンコ枠(プラ仮上タイトル)
    End Sub

    Private Sub Tメイン1_Click(sender As Object, e As EventArgs) Handles Tメイン1.Click
        コマンドボタンメイン枠(プラ仮上タイトル)

    End Sub

    Private Sub T文字書式1_Click(sender As Object, e As EventArgs) Handles T文字書式1.Click
        コマンド文字書式(DGV上, プラ仮上タイトル, 参親父)
    End Sub

    Private Sub T高1_Click(sender As Object, e As EventArgs) Handles T高1.Click
        コマンド行高(プラ仮上タイトル)
    End Sub

    Private Sub T行増1_Click(sender As Object, e As EventArgs) Handles T行増1.Click
        コマンド行増やす(DGV上, プラ仮上タイトル)
    End Sub

    Private Sub T行減1_Click(sender As Object, e As EventArgs) Handles T行減1.Click
        コマンド行減らす(DGV上, プラ仮上タイトル)

    End Sub

    Private Sub T幅1_Click(sender As Object, e As EventArgs) Handles T幅1.Click
        コマンド列幅(プラ仮上タイトル)
    End Sub

    Private Sub T列増1_Click(sender As Object, e As EventArgs) Handles T列増1.Click
        コマンド列増やす(DGV上, プラ仮上タイトル)
    End Sub

    Private Sub T列減1_Click(sender As Object, e As EventArgs) Handles T列減1.Click
        コマンド列減らす(DGV上, プラ仮上タイトル)
    End Sub

    ''' <summary>
    ''' Toolbar 2 handlers act on the lower frame and grid.
    ''' </summary>
    Private Sub T無地2_Click(sender As Object, e As EventArgs) Handles T無地2.Click
        コマンドボタン単枠(プラ仮下タイトル)
    End Sub

    Private Sub T上項目2_Click(sender As Object, e As EventArgs) Handles T上項目2.Click
        コマンドボタン上項目枠(プラ仮下タイトル)

    End Sub

    Private Sub T左項目2_Click(sender As Object, e As EventArgs) Handles T左項目2.Click
        コマンドボタン左項目枠(プラ仮下タイトル)
    End Sub

    Private Sub Tハンコ2_Click(sender As Object, e As EventArgs) Handles Tハンコ2.Click
        コマンドボタンハンコ枠(プラ仮下タイトル)
    End Sub

    Private Sub Tメイン2_Click(sender As Object, e As EventArgs) Handles Tメイン2.Click
        コマンドボタンメイン枠(プラ仮下タイトル)

    End Sub

    Private Sub T文字書式2_Click(sender As Object, e As EventArgs) Handles T文字書式2.Click
        コマンド文字書式(DGV下, プラ仮下タイトル, 参親父)
    End Sub

    Private Sub T高2_Click(sender As Object, e As EventArgs) Handles T高2.Click
        コマンド行高(プラ仮下タイトル)
    End Sub

    Private Sub T行増2_Click(sender As Object, e As EventArgs) Handles T行増2.Click
        コマンド行増やす(DGV下, プラ仮下タイトル)
    End Sub

    Private Sub T行減2_Click(sender As Object, e As EventArgs) Handles T行減2.Click
        コマンド行減らす(DGV下, プラ仮下タイトル)
    End Sub

    Private Sub T幅2_Click(sender As Object, e As EventArgs) Handles T幅2.Click
        コマンド列幅(プラ仮下タイトル)
    End Sub

    Private Sub T列増2_Click(sender As Object, e As EventArgs) Handles T列増2.Click
        コマンド列増やす(DGV下, プラ仮下タイトル)
    End Sub

    Private Sub T列減2_Click(sender As Object, e As EventArgs) Handles T列減2.Click
        コマンド列減らす(DGV下, プラ仮下タイトル)
    End Sub


    ''' <summary>
    ''' Custom painting is skipped during rebuilds and for header cells. Outside メイン枠, a cell whose
    ''' Tag is 1 or more gets its image drawn between the background and the rest. In メイン枠, only the
    ''' two center-row cells are drawn, as one merged center text.
    ''' </summary>
    Private Sub DGV上_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DGV上.CellPainting, DGV下.CellPainting
        If 描画中です Then Exit Sub


        If e.ColumnIndex < 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub

        Dim DGV As DataGridView = CType(sender, DataGridView)

        Dim 枠 As タイトル枠クラス
        Select Case DGV.Name
            Case "DGV上"
                枠 = プラ仮上タイトル

            Case "DGV下"
                枠 = プラ仮下タイトル
            Case Else
                Exit Sub
        End Select

        Select Case 枠.属性
            Case Is <> 種タイトル枠種別.メイン枠
                '画像を描画する
                If e.ColumnIndex < 0 Then Exit Sub
                If e.RowIndex < 0 Then Exit Sub

                Dim セル要素 As DataGridViewCell = DGV(e.ColumnIndex, e.RowIndex)
                ' A tag below 1 means no image, so the grid paints the cell normally.
                If セル要素.Tag < 1 Then
                    Exit Sub
                End If
                If e.ColumnIndex >= 0 AndAlso e.RowIndex >= 0 AndAlso
                     (e.PaintParts And DataGridViewPaintParts.Background) =
                     DataGridViewPaintParts.Background Then
                    '背景を描画する
                    Dim otherParts As DataGridViewPaintParts =
                        e.PaintParts And
                         (DataGridViewPaintParts.Background Or
                              DataGridViewPaintParts.SelectionBackground)
                    ' Background and selection are painted first, the image over them, then the
                    ' remaining parts such as text and border, so the text stays on top of the
                    ' image.
                    e.Paint(e.ClipBounds, otherParts)
                    Dim プラy As Decimal = CType(e.CellBounds.Y, Decimal)
                    Dim プラx As Decimal = e.CellBounds.X
                    Dim プラxw As Decimal = プラx + e.CellBounds.Width
                    Dim プラyh As Decimal = プラy + e.CellBounds.Height

                    Dim プラ絶対枠 As Rectangle = New Rectangle(CInt(プラx), CInt(プラy), CInt(プラxw - プラx), CInt(プラyh - プラy))

                    '画像を描画する
                    Dim restParts As DataGridViewPaintParts
                    参親父.画像描画(e.Graphics, プラ絶対枠, CInt(セル要素.Tag), False)

                    restParts = e.PaintParts And Not otherParts
                    '背景以外の部分を描画する
                    e.Paint(e.ClipBounds, restParts)

                    'DataGridViewの描画が完了したことを知らせる
                    e.Handled = True
                End If
            ' Only cells (0,1) and (1,1) go on; the other メイン枠 cells are painted by the grid.
            Case Else
                If e.ColumnIndex = 0 And e.RowIndex = 1 Then
                ElseIf e.ColumnIndex = 1 And e.RowIndex = 1 Then
                Else
                    Exit Sub
                End If


                If e.ColumnIndex >= 0 AndAlso e.RowIndex >= 0 AndAlso
                     (e.PaintParts And DataGridViewPaintParts.Background) =
                     DataGridViewPaintParts.Background Then
                    '背景を描画する
                    Dim otherParts As DataGridViewPaintParts =
                        e.PaintParts And
                         (DataGridViewPaintParts.Background Or
                              DataGridViewPaintParts.SelectionBackground)
                    e.Paint(e.ClipBounds, otherParts)
                    Dim プラy As Decimal = CType(e.CellBounds.Y, Decimal)
                    Dim プラx As Decimal = e.CellBounds.X
                    Dim プラxw As Decimal = プラx + e.CellBounds.Width
                    Dim プラyh As Decimal = プラy + e.CellBounds.Height


                    '2025 02 04
                    Dim カラムwL As Single = DGV.Columns(0).Width
                    Dim カラムwR As Single = DGV.Columns(1).Width
                    Dim カラムh As Single = e.CellBounds.Height

                    ' Each half draws a rectangle spanning both columns, and cell (1,1) shifts
                    ' left by column 0's width, so the text lands centered over the whole row. For
                    ' example, widths 200 and 200 with cell (1,1) at X 220 give a rectangle at X
                    ' 20 that is 400 wide.
                    Dim プラ絶対枠 As RectangleF
                    If e.ColumnIndex = 0 And e.RowIndex = 1 Then
                        プラ絶対枠 = New Rectangle(CInt(プラx), CInt(プラy), CInt(カラムwL + カラムwR), CInt(カラムh))
                    ElseIf e.ColumnIndex = 1 And e.RowIndex = 1 Then
                        プラ絶対枠 = New Rectangle(CInt(CSng(プラx) - カラムwL), CInt(プラy), CInt(カラムwL + カラムwR), CInt(カラムh))
                    End If

                    Dim 色 As Color = Color.Black
                    ' The text comes from the cover's parent main frame and the font from this
                    ' frame's own メイン枠 center; it is drawn in black, centered and without
                    ' wrapping.
                    Dim st As String = 参表紙.親メイン枠.中央.文字書式.文字列
                    Dim fc As Brush = New SolidBrush(色)
                    Dim sf As StringFormat = New StringFormat
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center
                    sf.FormatFlags = StringFormatFlags.NoWrap

                    '2025 02 17
                    Dim ft As Font = 枠.メイン枠.中央.文字書式.採用フォント(参親父, 1.0)
                    ' The whole span is highlighted when either half is selected;
                    ' CurrentCellChanged refreshes both grids so the highlight follows the
                    ' selection.
                    If ((DGV(0, 1).Selected) Or (DGV(1, 1).Selected)) Then
                        e.Graphics.FillRectangle(マイブラシ_選択中平日, プラ絶対枠)

                    Else

                        e.Graphics.FillRectangle(マイブラシ_白, プラ絶対枠)
                    End If
                    e.Graphics.DrawString(st, ft, fc, プラ絶対枠, sf)
                    fc.Dispose()
                    sf.Dispose()


                    ' The grid's own text and border are left out, so the center text is not drawn
                    ' twice and no border splits the merged row.
                    Dim inotherParts As DataGridViewPaintParts = e.PaintParts And Not otherParts And Not DataGridViewPaintParts.ContentForeground And Not DataGridViewPaintParts.Border
                    'その他の部分を描画する

                    e.Paint(e.ClipBounds, inotherParts)

                    'DataGridViewの描画が完了したことを知らせる
                    If e.ColumnIndex = 0 And e.RowIndex = 1 Then
                        e.Handled = True
                    ElseIf e.ColumnIndex = 1 And e.RowIndex = 1 Then
                        e.Handled = True
                    Else
                    End If

                End If

        End Select

    End Sub
    ''' <summary>
    ''' Flips the split flag; the case value プラフラグ is True. 画面更新 then shows or hides the upper panel
    ''' and rebuilds its grid.
    ''' </summary>
    Public Sub コマンド分割切替()
        'プラ分割はハンドル済い
        Dim プラフラグ As Boolean = True
        Select Case プラ仮セット.分割する
            Case False
                プラ仮セット.分割する = True
            Case プラフラグ
                プラ仮セット.分割する = False
        End Select
        画面更新()

    End Sub
    ''' <summary>
    ''' Toggles on MouseDown; 画面更新 then sets Ch分割する.Checked from the model, so the box always
    ''' matches the set.
    ''' </summary>
    Private Sub Ch分割する_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch分割する.MouseDown
        コマンド分割切替()
    End Sub

    ''' <summary>
    ''' Ignored until Shown. It stores the upper ratio, recomputes the cover at scale 1 and redraws,
    ''' which also updates the estimated millimetre label.
    ''' </summary>
    Private Sub N上段高比100_ValueChanged(sender As Object, e As EventArgs) Handles N上段高比100.ValueChanged
        If プライニシアライズ完了 = False Then Exit Sub
        '2024 07 26
        プラ仮セット.上枠比100 = N上段高比100.Value
        参表紙.ノンシリ更新(参親父, 1)
        プラ本文幅 = プラ仮セット.ノンシリ幅
        画面更新()
    End Sub

    ''' <summary>
    ''' Both grids are repainted so the merged center highlight and image cells follow the current
    ''' cell.
    ''' </summary>
    Private Sub DGV上_CurrentCellChanged(sender As Object, e As EventArgs) Handles DGV上.CurrentCellChanged, DGV下.CurrentCellChanged
        DGV上.Refresh()
        DGV下.Refresh()

    End Sub

    ''' <summary>
    ''' Context menu items: the upper pair act on DGV上, and ToolStripMenuItem1 and 2 act on DGV下.
    ''' </summary>
    Private Sub 登録変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 登録変更ToolStripMenuItem.Click
        コマンド画像挿入(DGV上, プラ仮上タイトル)
    End Sub

    Private Sub クリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles クリアToolStripMenuItem.Click
        コマンド画像クリア(DGV上, プラ仮上タイトル)

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        コマンド画像挿入(DGV下, プラ仮下タイトル)

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        コマンド画像クリア(DGV下, プラ仮下タイトル)

    End Sub
End Class
