Imports System.Reflection

''' <summary>
''' セル編集：三つの表（左下 工程名欄、中下 日付セル、右下 備考欄）のセル・行・列の編集
''' </summary>
Public Class セル編集Tests
    ''' <summary>
    ''' The aliases name the three grids and the middle top grid. 列見出し selects whole columns, and is
    ''' always called with row 0 below.
    ''' </summary>
    Private Const 左 = 宣言.種どのDGV.左下, 中 = 宣言.種どのDGV.中下, 右 = 宣言.種どのDGV.右下, 列見出し = 宣言.種どのDGV.中上

    ''' <summary>開始から終了までドラッグして離したときと同じく、画面のマウスアップ処理で選ぶ（列 0 の左下は行、中上は列を選ぶ）</summary>
    Private Shared Sub 選ぶ(画面 As _MForm, どれ As 宣言.種どのDGV, 列 As Integer, 行 As Integer, Optional 終列 As Integer = -1, Optional 終行 As Integer = -1)
        ' Calls the form's private mouse-up handler by reflection, passing the start cell, the end
        ' cell and the grid. A negative 終列 or 終行 (the default -1) makes the end equal the start,
        ' so a call without them selects one cell.
        GetType(_MForm).GetMethod("PB右下_PBマウスアップ", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面,
            {New 行列番号クラス(列, 行), New 行列番号クラス(If(終列 < 0, 列, 終列), If(終行 < 0, 行, 終行)), どれ})
    End Sub

    ''' <summary>
    ''' Calls the private key handler by reflection, with the form itself as sender. Modifiers are
    ''' combined into the Keys value, as in Keys.C Or Keys.Control.
    ''' </summary>
    Private Shared Sub キー(画面 As _MForm, 押す As Keys)
        GetType(_MForm).GetMethod("Form1_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面, {画面, New KeyEventArgs(押す)})
    End Sub

    ''' <summary>
    ''' Reads the stored text through the process element, so assertions see the data rather than
    ''' the screen. A cleared cell reads as "", as the Delete test expects.
    ''' </summary>
    Private Shared Function 文字(画面 As _MForm, どれ As 宣言.種どのDGV, 列 As Integer, 行 As Integer) As String
        Return 画面.プラ親父.工程要素くん.セル文字列取得(画面.プラ親父, New 行列番号クラス(列, 行), どれ)
    End Function

    ''' <summary>
    ''' Writes text straight into the data with no selection or dialog, to prepare a test.
    ''' </summary>
    Private Shared Sub 置く(画面 As _MForm, どれ As 宣言.種どのDGV, 列 As Integer, 行 As Integer, 文 As String)
        画面.プラ親父.工程要素くん.セル文字セット(どれ, New 行列番号クラス(列, 行), 文, 画面.プラ親父)
    End Sub

    ''' <summary>ColorDialog の箱で色を選んで OK</summary>
    Private Shared Function 色で(色 As Color) As Action(Of Form)
        Return Sub(f)
                   ' Reaches the ColorDialog through the private field "owner" of the shown form,
                   ' sets its colour, then clicks the button captioned "OK". It depends on that
                   ' field name and that caption.
                   CType(f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ColorDialog).Color = 色
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>InputBox に値を入れて OK</summary>
    Private Shared Function 入力で(値 As String) As Action(Of Form)
        ' Fills the first TextBox on the form, then clicks the first button whose DialogResult is
        ' OK.
        Return Sub(f)
                   f.Controls.OfType(Of TextBox).First().Text = 値
                   f.Controls.OfType(Of Button).First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
               End Sub
    End Function

    ''' <summary>ダイアログ T の欄を埋めてボタンを押す</summary>
    Private Shared Function で押す(Of T As Form)(埋める As Action(Of T), ボタン As Func(Of T, Button)) As Action(Of Form)
        ' CType throws InvalidCastException if the shown form is not a T, so this handler suits
        ' only a flow that shows exactly that dialog type.
        Return Sub(f)
                   埋める(CType(f, T))
                   ボタン(CType(f, T)).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Selecting (1,2) twice opens one in-place editor and sets the shared editing flag; 確定処理
    ''' stores the text, removes the editor and clears the flag. The middle grid comes last in the
    ''' loop, so its commit leaves the selection on middle (1,3), where the arrow and F2 steps below
    ''' start.
    ''' </summary>
    <Fact>
    Public Sub 選んだセルをもう一度押すと文字を編集でき確定で下へ移る()
        Using 画面 = メイン画面を作る()
            For Each どれ In {左, 右, 中}
                選ぶ(画面, どれ, 1, 2)
                選ぶ(画面, どれ, 1, 2)
                ' Single() also fails if a second editor control is present.
                Dim 枠 = 画面.Controls.OfType(Of セルテキストボックスクラス).Single()
                Assert.True(共有メモリ.セル編集中です)
                枠.TB1.Text = "打" & どれ.ToString()
                枠.確定処理()
                Assert.Equal("打" & どれ.ToString(), 文字(画面, どれ, 1, 2))
                Assert.Empty(画面.Controls.OfType(Of セルテキストボックスクラス))
                Assert.False(共有メモリ.セル編集中です)
            Next
            ' 確定で (1,3) へ下り、矢印の右で (2,3)、F2 でそこを編集する
            画面.矢印コマンド_右ボタン()
            キー(画面, Keys.F2)
            Dim 次 = 画面.Controls.OfType(Of セルテキストボックスクラス).Single()
            次.TB1.Text = "F2"
            次.確定処理()
            Assert.Equal("F2", 文字(画面, 中, 2, 3))
        End Using
    End Sub

    ''' <summary>
    ''' Selecting left column 0 selects all of row 12, so the attribute is set on the whole row. F2
    ''' on a middle cell then opens the list dialog, and its edit button opens the memo pad. The
    ''' memo pad sets the list to 甲 and 乙; the list dialog then picks node 1, and the cell receives
    ''' 乙.
    ''' </summary>
    <Fact>
    Public Sub 文字リスト行は一覧から選び数値行は数字メニューで入る()
        Using 画面 = メイン画面を作る()
            Dim 行12 = 画面.プラ親父.工程要素くん.下行リスト(12)
            選ぶ(画面, 左, 0, 12)
            画面.コマンドセット行属性(宣言.行属性.P文字リスト)
            選ぶ(画面, 中, 4, 12)
            ダイアログに答えて実行(Sub() キー(画面, Keys.F2),
                Sub(f)
                    ' One handler receives both the list dialog and the memo pad opened from it,
                    ' so it branches on the form type.
                    If TypeOf f Is ダイアログ_リスト用メモ帳 Then
                        Dim メモ = CType(f, ダイアログ_リスト用メモ帳)
                        メモ.Tx1.Text = "甲" & vbCrLf & "乙"
                        メモ.BOK.PerformClick()
                    Else
                        ' 一覧の「編集」で開くメモ帳にもタイマーが答えられるよう、タイマーの外で押す
                        Dim 一覧 = CType(f, ダイアログ_文字リスト)
                        一覧.BeginInvoke(Sub()
                                           一覧.Button1.PerformClick()
                                           ' The private node-click handler is invoked with node 1
                                           ' of TreeView4 and a left click. That is why the second
                                           ' list entry, 乙, ends up in the cell.
                                           GetType(ダイアログ_文字リスト).GetMethod("TreeView1_NodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(一覧,
                                               {一覧.TreeView4, New TreeNodeMouseClickEventArgs(一覧.TreeView4.Nodes(1), MouseButtons.Left, 1, 0, 0)})
                                       End Sub)
                    End If
                End Sub)
            Assert.Equal({"甲", "乙"}, 行12.文字リスト)
            Assert.Equal("乙", 文字(画面, 中, 4, 12))

            選ぶ(画面, 左, 0, 13)
            画面.コマンドセット行属性(宣言.行属性.R数値行)
            選ぶ(画面, 中, 4, 13)
            キー(画面, Keys.D7)
            ' On a numeric row, a digit key opens the number menu instead of typing. The test
            ' clicks its 3 button, so the cell holds "3", not the 7 that was pressed.
            Assert.True(画面.CMS数字.Visible)
            画面.ボタンCMS数3.PerformClick()
            画面.CMS数字.Close()
            Assert.Equal("3", 文字(画面, 中, 4, 13))
        End Using
    End Sub

    ''' <summary>
    ''' The single copy in the middle grid pastes into both a middle cell and a left cell. Left
    ''' cells copied by menu paste as whole cells into the left grid, but pasting them into the
    ''' middle leaves it "". A two-cell target, or a two-cell copy pasted into the middle, each
    ''' gives exactly one message.
    ''' </summary>
    <Fact>
    Public Sub コピーと貼り付けは一つの貼り先へ表ごとの規則で入る()
        Using 画面 = メイン画面を作る()
            置く(画面, 中, 3, 4, "写")
            選ぶ(画面, 中, 3, 4)
            キー(画面, Keys.C Or Keys.Control)
            選ぶ(画面, 中, 6, 7)
            キー(画面, Keys.V Or Keys.Control)
            Assert.Equal("写", 文字(画面, 中, 6, 7))
            ' 中の文字は左右の表へは文字列だけ入る
            選ぶ(画面, 左, 2, 5)
            キー(画面, Keys.V Or Keys.Control)
            Assert.Equal("写", 文字(画面, 左, 2, 5))
            ' 左のセルはセルごと写り、中へは貼れない
            置く(画面, 左, 1, 4, "甲")
            置く(画面, 左, 2, 4, "乙")
            選ぶ(画面, 左, 1, 4, 2, 4)
            画面.CMS左右_コピー.PerformClick()
            選ぶ(画面, 左, 1, 9)
            画面.CMS左右_貼付.PerformClick()
            Assert.Equal({"甲", "乙"}, {文字(画面, 左, 1, 9), 文字(画面, 左, 2, 9)})
            選ぶ(画面, 中, 8, 8)
            キー(画面, Keys.V Or Keys.Control)
            Assert.Equal("", 文字(画面, 中, 8, 8))
            ' 複数の貼り先、複数行の文字を中へ、はことわる
            選ぶ(画面, 中, 6, 7, 6, 8)
            ' (6,7) to (6,8) spans two rows, so this is a multi-cell target and the paste is
            ' refused.
            Assert.Equal({"複数セルを貼付できません"}, メッセージに答えて実行(Sub() キー(画面, Keys.V Or Keys.Control)))
            選ぶ(画面, 中, 3, 4, 3, 5)
            キー(画面, Keys.C Or Keys.Control)
            選ぶ(画面, 中, 9, 9)
            ' The copy of (3,4) to (3,5) holds two texts, so pasting it into one middle cell is
            ' refused.
            Assert.Equal({"複数文字列を貼付できません"}, メッセージに答えて実行(Sub() キー(画面, Keys.V Or Keys.Control)))
        End Using
    End Sub

    ''' <summary>
    ''' A column header clears that column's middle texts on every row, so column 6 keeps "c". A
    ''' right cell clears only itself. Left column 0 clears the whole row, both left and middle.
    ''' </summary>
    <Fact>
    Public Sub Deleteで選んだ列行セルの文字を消す()
        Using 画面 = メイン画面を作る()
            置く(画面, 中, 5, 6, "a") : 置く(画面, 中, 5, 8, "b") : 置く(画面, 中, 6, 8, "c")
            選ぶ(画面, 列見出し, 5, 0)
            キー(画面, Keys.Delete)
            Assert.Equal({"", "", "c"}, {文字(画面, 中, 5, 6), 文字(画面, 中, 5, 8), 文字(画面, 中, 6, 8)})
            置く(画面, 左, 1, 7, "d") : 置く(画面, 右, 0, 7, "e") : 置く(画面, 中, 2, 7, "f")
            選ぶ(画面, 右, 0, 7)
            キー(画面, Keys.Delete)
            Assert.Equal({"d", "", "f"}, {文字(画面, 左, 1, 7), 文字(画面, 右, 0, 7), 文字(画面, 中, 2, 7)})
            選ぶ(画面, 左, 0, 7)
            キー(画面, Keys.Delete)
            Assert.Equal({"", ""}, {文字(画面, 左, 1, 7), 文字(画面, 中, 2, 7)})
        End Using
    End Sub

    ''' <summary>
    ''' Cell colours go to the row's 中セル背景リスト, column colours to the column, and row colours to the
    ''' row. Selecting (5,1) to (6,2) puts two red entries on row 2, one per column.
    ''' </summary>
    <Fact>
    Public Sub 背景色はセル列行に付き書式クリアで消える()
        Using 画面 = メイン画面を作る()
            Dim 工程 = 画面.プラ親父.工程要素くん
            選ぶ(画面, 中, 5, 1, 6, 2)
            ダイアログに答えて実行(Sub() 画面.呼出コマンドセル背景色(), 色で(Color.Red))
            Assert.Equal(2, 工程.下行リスト(2).中セル背景リスト.Where(Function(b) b.背景 = Color.Red).Count())
            ' 同じ行のほかのセルを塗っても赤は残り、塗り直したセルの背景は一つだけ
            選ぶ(画面, 中, 8, 2)
            ダイアログに答えて実行(Sub() 画面.呼出コマンドセル背景色(), 色で(Color.Blue))
            選ぶ(画面, 中, 5, 2)
            ダイアログに答えて実行(Sub() 画面.呼出コマンドセル背景色(), 色で(Color.Green))
            ' Before this, row 2 held Red(5), Red(6), Blue(8). Repainting column 5 green gives
            ' Red, Blue, Green. So the old column 5 entry is dropped and a new one appended at the
            ' end, and the row keeps one entry per cell.
            Assert.Equal({Color.Red, Color.Blue, Color.Green}, 工程.下行リスト(2).中セル背景リスト.Select(Function(b) b.背景).ToArray())
            選ぶ(画面, 列見出し, 4, 0)
            ダイアログに答えて実行(Sub() 画面.呼出コマンドセル背景色(), 色で(Color.Green))
            Assert.Equal(Color.Green, 工程.中列リスト(4).ノンシリ背景)
            選ぶ(画面, 左, 0, 6)
            ダイアログに答えて実行(Sub() 画面.呼出コマンドセル背景色(), 色で(Color.Yellow))
            Assert.Equal(Color.Yellow, 工程.下行リスト(6).背景)
            画面.ToolStripMenuItem42.PerformClick()
            ' Menu item 42 resets the selected row's colour to Color.Empty. Further down, item 33
            ' does the same for the column, and item 48 removes the selection's cell entries.
            Assert.Equal(Color.Empty, 工程.下行リスト(6).背景)
            選ぶ(画面, 列見出し, 4, 0)
            画面.ToolStripMenuItem33.PerformClick()
            Assert.Equal(Color.Empty, 工程.中列リスト(4).ノンシリ背景)
            選ぶ(画面, 中, 5, 1, 6, 2)
            画面.ToolStripMenuItem48.PerformClick()
            Assert.Empty(工程.下行リスト(2).中セル背景リスト.Where(Function(b) b.背景 = Color.Red))
        End Using
    End Sub

    ''' <summary>
    ''' Each toolbar button opens its own dialog, and all five choices land on the format of middle
    ''' cell (7,3). Both shrinking and stretching are then drawn into a rectangle only 1 wide.
    ''' </summary>
    <Fact>
    Public Sub 文字の書式はツールボタンのダイアログで選んだセルに付く()
        Using 画面 = メイン画面を作る()
            Dim 親 = 画面.プラ親父
            置く(画面, 中, 7, 3, "字")
            選ぶ(画面, 中, 7, 3)
            ダイアログに答えて実行(Sub() 画面.字ボ1フォント名.PerformClick(), で押す(Of ダイアログフォント名)(Sub(d) d.C指定フォントファミリー.Text = "Serif", Function(d) d.BOKボタン))
            ダイアログに答えて実行(Sub() 画面.字ボ2サイズ.PerformClick(), で押す(Of ダイアログフォントサイズ)(Sub(d) d.Nフォント倍率.Value = 150, Function(d) d.BOKボタン))
            ダイアログに答えて実行(Sub() 画面.字ボ4配置.PerformClick(), で押す(Of ダイアログフォント文字位置)(Sub(d) d.R右下.Checked = True, Function(d) d.BOKボタン))
            ダイアログに答えて実行(Sub() 画面.字ボ5スタイル.PerformClick(), で押す(Of ダイアログフォントスタイル)(Sub(d) d.RスタイルB縮小.Checked = True, Function(d) d.BOKボタン))
            ダイアログに答えて実行(Sub() 画面.字ボ3色.PerformClick(), 色で(Color.Blue))
            Dim 書式 = 親.指定セル中(7, 3).文字書式
            Assert.Equal({"Serif", "150", "右下", "B自動縮小", "Blue"}, {書式.指定フォント名, 書式.倍率.ToString(), 書式.文字位置.ToString(), 書式.スタイル.ToString(), 書式.文字色.Name})
            ' 縮小もストレッチも、幅が 2 に満たない枠で描き終わる
            Using 絵 As New Bitmap(40, 40), g = Graphics.FromImage(絵)
                For Each 型 In {宣言.種文字スタイル.B自動縮小, 宣言.種文字スタイル.Eストレッチ}
                    書式.スタイル = 型
                    ' Wait(10000) returns False if the draw has not ended within 10 seconds, so a
                    ' layout loop that never finishes fails this assertion instead of hanging the
                    ' test run.
                    Assert.True(Task.Run(Sub() 書式.文字描画_レクト指定(g, New RectangleF(0, 0, 1, 20), 親, 1, False)).Wait(10000))
                Next
            End Using
            選ぶ(画面, 左, 2, 3)
            ダイアログに答えて実行(Sub() 画面.字ボ3色.PerformClick(), 色で(Color.Blue))
            ' The same colour button also works on a left cell, here column 2 of row 3, which
            ' stays selected for the next step.
            Assert.Equal(Color.Blue, 親.指定セル左(2, 3).文字書式.文字色)
            ' 文字書式のダイアログと行の文字設定
            ダイアログに答えて実行(Sub() 画面.ToolStripMenuItem47.PerformClick(), で押す(Of ダイアログプロパティ_テキスト情報)(Sub(d) d.Nフォント倍率.Value = 200, Function(d) d.BOKボタン))
            Assert.Equal(200, 親.指定セル左(2, 3).文字書式.倍率)
            選ぶ(画面, 左, 0, 6)
            ダイアログに答えて実行(Sub() 画面.ボタン行の文字設定.PerformClick(), で押す(Of ダイアログプロパティ_テキスト情報)(Sub(d) d.Nフォント倍率.Value = 180, Function(d) d.BOKボタン))
            ' Row text settings go to the row's 文字情報くん, not to a cell format.
            Assert.Equal(180, 親.工程要素くん.下行リスト(6).文字情報くん.倍率)
        End Using
    End Sub

    ''' <summary>
    ''' Lines are stored only as top and left edges. The bottom edge of (1,7) to (2,8) is therefore
    ''' row 9's top line, and its right edge is column 3's left line; 全体なし clears both.
    ''' </summary>
    <Fact>
    Public Sub 罫線の型と結合は左右のセルだけに付く()
        Using 画面 = メイン画面を作る()
            Dim 行 = 画面.プラ親父.工程要素くん.下行リスト
            ' 罫線ダイアログの「全体なし」は選んだセルの罫線を消す
            選ぶ(画面, 左, 1, 7, 2, 8)
            画面.コマンドセル罫線指定形状(種罫線ボタン.B格子)
            ダイアログに答えて実行(Sub() 画面.呼出コマンドセル罫線(), で押す(Of ダイアログプロパティ_罫線)(Sub(d)
                                                                                  d.切替線種(宣言.種線アプリ選択.C細線)
                                                                                  d.B全体なし.PerformClick()
                                                                              End Sub, Function(d) d.Button1))
            Assert.All({行(7).左セル要素リスト(1).上罫線, 行(8).左セル要素リスト(2).左罫線, 行(9).左セル要素リスト(1).上罫線, 行(7).左セル要素リスト(3).左罫線},
                       Sub(線) Assert.Equal(宣言.種線アプリ選択.Aなし, 線))
            選ぶ(画面, 左, 1, 3, 2, 4)
            画面.コマンドセル罫線指定形状(種罫線ボタン.B格子)
            ' B格子 on (1,3) to (2,4) sets D中線 on the inner edges and on the outer edges, which
            ' include row 5's top line and column 3's left line.
            Assert.All({行(3).左セル要素リスト(1).上罫線, 行(3).左セル要素リスト(2).左罫線, 行(3).左セル要素リスト(3).左罫線, 行(4).左セル要素リスト(2).上罫線, 行(5).左セル要素リスト(1).上罫線},
                       Sub(線) Assert.Equal(宣言.種線アプリ選択.D中線, 線))
            ' ToolStripButton4 shows exactly one message. Afterwards the inner lines (column 2
            ' left, row 4 top) are Aなし, while the outer right and bottom lines stay D中線.
            Assert.Single(メッセージに答えて実行(Sub() 画面.ToolStripButton4.PerformClick()))
            Assert.Equal({宣言.種線アプリ選択.Aなし, 宣言.種線アプリ選択.Aなし, 宣言.種線アプリ選択.D中線, 宣言.種線アプリ選択.D中線},
                         {行(3).左セル要素リスト(2).左罫線, 行(4).左セル要素リスト(1).上罫線, 行(3).左セル要素リスト(3).左罫線, 行(5).左セル要素リスト(1).上罫線})
            選ぶ(画面, 中, 1, 3)
            Assert.Equal({"工程表内のセルは罫線を設定できません"}, メッセージに答えて実行(Sub() 画面.コマンドセル罫線指定形状(種罫線ボタン.B格子)))
        End Using
    End Sub

    ''' <summary>
    ''' Holidays on columns 10 to 13 are cleared first, so that only column 11 is a holiday.
    ''' Answered No, 5 fills all four columns as 5 to 8. Answered Yes, 1 fills columns 10, 12 and 13
    ''' as 1, 2, 3 and skips 11.
    ''' </summary>
    <Fact>
    Public Sub 連続数値は暦日なら全列に実働日なら休日を飛ばして振る()
        Using 画面 = メイン画面を作る()
            Dim 列 = Enumerable.Range(10, 4)
            選ぶ(画面, 中, 10, 10, 13, 10)
            ダイアログに答えて実行(Sub() 画面.連続文字入力ToolStripMenuItem.PerformClick(), 入力で("5"), MsgBoxResult.No)
            Assert.Equal({"5", "6", "7", "8"}, 列.Select(Function(c) 文字(画面, 中, c, 10)))
            Assert.Equal(4, 画面.プラ親父.工程要素くん.下行リスト(10).中セル文字リスト.Count)
            選ぶ(画面, 列見出し, 10, 0, 13, 0)
            画面.休日をやめるToolStripMenuItem.PerformClick()
            選ぶ(画面, 列見出し, 11, 0)
            画面.休日にするToolStripMenuItem.PerformClick()
            選ぶ(画面, 中, 10, 10, 13, 10)
            ダイアログに答えて実行(Sub() 画面.連続文字入力ToolStripMenuItem.PerformClick(), 入力で("1"), MsgBoxResult.Yes)
            Assert.Equal({"1", "", "2", "3"}, 列.Select(Function(c) 文字(画面, 中, c, 10)))
            ' The count is 3, not 4 or 7, because the earlier "6" on column 11 is gone and the
            ' other columns now hold the new run.
            Assert.Equal(3, 画面.プラ親父.工程要素くん.下行リスト(10).中セル文字リスト.Count)
            ' 1001 gives exactly one out-of-range message.
            Assert.Equal({"数値が範囲を超えています"}, ダイアログに答えて実行(Sub() 画面.コマンド連続数値挿入(), 入力で("1001")))
        End Using
    End Sub

    ''' <summary>
    ''' Two left clicks on the middle picture box, at x 100 and x 300 with y 100, draw one process
    ''' line. The row under the line is then read from the line itself, not assumed.
    ''' </summary>
    <Fact>
    Public Sub 行の挿入と削除は文字と図形の行を保つ()
        Using 画面 = メイン画面を作る()
            Dim 工程 = 画面.プラ親父.工程要素くん
            Dim 行数 = 工程.下行リスト.Count
            ' 中下で工程線を引く（3 行目）
            画面.BtnモードD工程線.PerformClick()
            画面.プラ親父.ポプリ設定.直後に文字入力する = False
            For Each x In {100, 300}
                Dim 引数 As New MouseEventArgs(MouseButtons.Left, 1, x, 100, 0)
                ' OnMouseDown and OnMouseUp are protected on Control, so they are called by
                ' reflection on PB中下 with the same arguments, once for each x.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面.PB中下, {引数})
                GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面.PB中下, {引数})
            Next
            画面.BtnモードBセル.PerformClick()
            Dim 線 = 工程.布袋リスト.Single()
            Dim 線の行 = 線.日時行列範囲くん.整数起点行
            置く(画面, 左, 1, 線の行, "線の行")
            選ぶ(画面, 左, 0, 線の行 - 1, 0, 線の行)
            画面.ToolStripMenuItem15.PerformClick()
            ' Column 0 from 線の行 - 1 to 線の行 selects two rows, so item 15 adds two rows. The left
            ' text and the line's start row both move down by 2. After item 18, the count, the
            ' text and the start row return to their earlier values.
            Assert.Equal(行数 + 2, 工程.下行リスト.Count)
            Assert.Equal("線の行", 文字(画面, 左, 1, 線の行 + 2))
            Assert.Equal(線の行 + 2, 工程.布袋リスト.Single().日時行列範囲くん.整数起点行)
            画面.ToolStripMenuItem18.PerformClick()
            Assert.Equal(行数, 工程.下行リスト.Count)
            Assert.Equal("線の行", 文字(画面, 左, 1, 線の行))
            Assert.Equal(線の行, 工程.布袋リスト.Single().日時行列範囲くん.整数起点行)
            ' 列メニューの後ろ倒し：線の始まる日の列を選ぶと、線は選んだ実働日数だけ後ろへ移る
            Dim 始日 = 工程.布袋リスト.Single().日時行列範囲くん.起算日.デートタイム
            ' FindIndex gives -1 if no column starts on that date, and selecting column -1 would
            ' fail, so the start date must lie in the column range.
            Dim 始列 = 工程.中列リスト.FindIndex(Function(c) c.起算日.判定同一日(始日))
            選ぶ(画面, 列見出し, 始列, 0)
            画面.休日をやめるToolStripMenuItem.PerformClick()
            ' No message appears, and only a later start date is checked, not the number of days
            ' moved.
            Assert.Empty(メッセージに答えて実行(Sub() 画面.選択日数後ろ倒しToolStripMenuItem.PerformClick()))
            Assert.True(工程.布袋リスト.Single().日時行列範囲くん.起算日.デートタイム > 始日)
            選ぶ(画面, 左, 0, 線の行)
            画面.行を削除オブジェクト削除ToolStripMenuItem.PerformClick()
            ' Deleting the line's row through this menu also removes the line.
            Assert.Empty(工程.布袋リスト)
        End Using
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem23 shows the row menu for a middle selection. The height 2.5 then applies
    ''' to selected rows 8 and 9 only, and row 10 stays 1.0. An input of 25 gives one message and
    ''' leaves 2.5. Vertical text with input 3 and Yes sets both the attribute and the height
    ''' factor.
    ''' </summary>
    <Fact>
    Public Sub セルから行メニューで行高さと特殊行を設定する()
        Using 画面 = メイン画面を作る()
            Dim 行 = 画面.プラ親父.工程要素くん.下行リスト
            選ぶ(画面, 中, 3, 8, 4, 9)
            画面.ToolStripMenuItem23.PerformClick()
            Assert.True(画面.CMSセル行.Visible)
            画面.CMSセル行.Close()
            ダイアログに答えて実行(Sub() 画面.行の高さToolStripMenuItem.PerformClick(), 入力で("2.5"))
            Assert.Equal({2.5F, 2.5F, 1.0F}, {行(8).行高倍率, 行(9).行高倍率, 行(10).行高倍率})
            Assert.Equal({"数値が範囲を超えています"}, ダイアログに答えて実行(Sub() 画面.コマンド行高さ設定(), 入力で("25")))
            Assert.Equal(2.5F, 行(8).行高倍率)
            選ぶ(画面, 左, 0, 15)
            ダイアログに答えて実行(Sub() 画面.行属性Jたて文字行.PerformClick(), 入力で("3"), MsgBoxResult.Yes)
            Assert.Equal(宣言.行属性.J文字タテ, 行(15).パブ行属性)
            Assert.Equal(3.0F, 行(15).行高倍率)
        End Using
    End Sub

    ''' <summary>
    ''' A 20 by 20 bitmap inserted on right column 0, rows 8 to 9, gets an ID above 0 and spans 2
    ''' rows. Extending the selection to row 10 and running command 4 makes it span 3 rows.
    ''' </summary>
    <Fact>
    Public Sub 項目欄の画像を挿入し大きさを変え移してクリアする()
        Using 画面 = メイン画面を作る()
            Dim 行 = 画面.プラ親父.工程要素くん.下行リスト
            選ぶ(画面, 右, 0, 8, 0, 9)
            ダイアログに答えて実行(Sub() 画面.ToolStripMenuItem62.PerformClick(),
                Sub(f)
                    CType(f, ダイアログ写真).新規画像 = New Bitmap(20, 20)
                    CType(f, ダイアログ写真).Button2.PerformClick()
                End Sub)
            Dim 画像ID = 行(8).右セル要素リスト(0).画像ID
            Assert.True(画像ID > 0)
            Assert.Equal(2, 行(8).右セル要素リスト(0).画像行数)
            Assert.NotNull(画面.プラ親父.指定フル画像(画像ID))
            選ぶ(画面, 右, 0, 8, 0, 10)
            画面.コマンド左右セル画像編集(4)
            Assert.Equal(3, 行(8).右セル要素リスト(0).画像行数)
            画面.行下に移動ToolStripMenuItem.PerformClick()
            ' The image ID and its 3-row span now sit on row 10, and row 8 reads -1, the value
            ' these checks use for no image.
            Assert.Equal({-1, 画像ID, 3}, {行(8).右セル要素リスト(0).画像ID, 行(10).右セル要素リスト(0).画像ID, 行(10).右セル要素リスト(0).画像行数})
            選ぶ(画面, 右, 0, 11)
            ダイアログに答えて実行(Sub() 画面.コマンド左右セル画像編集(2), Sub(f) CType(f, ダイアログ写真).B削除.PerformClick())
            ' Row 11 lies inside the image spanning rows 10 to 12, so deleting from it clears the
            ' image stored on row 10.
            Assert.Equal(-1, 行(10).右セル要素リスト(0).画像ID)
        End Using
    End Sub

    ''' <summary>
    ''' Button2 discards the typed title and Button1 stores it, for both the right and the left top
    ''' dialogs. The private MouseDown handler of BTN備考開閉 flips 右下枠_表示する.
    ''' </summary>
    <Fact>
    Public Sub 工程名欄と備考欄の設定はOKでだけ入れ替わる()
        Using 画面 = メイン画面を作る()
            Dim 親 = 画面.プラ親父
            Dim 元 = 親.アプリ設定.右上枠文字列
            ダイアログに答えて実行(Sub() 画面.呼出コマンド右上ダイアログ(), で押す(Of ダイアログ_右上枠設定)(Sub(d) d.T備考枠_タイトル.Text = "取消", Function(d) d.Button2))
            Assert.Equal(元, 親.アプリ設定.右上枠文字列)
            ダイアログに答えて実行(Sub() 画面.呼出コマンド右上ダイアログ(), で押す(Of ダイアログ_右上枠設定)(Sub(d) d.T備考枠_タイトル.Text = "メモ欄", Function(d) d.Button1))
            ダイアログに答えて実行(Sub() 画面.呼出コマンド左上ダイアログ(), で押す(Of ダイアログ_左上枠設定)(Sub(d) d.T工程名枠_タイトル2.Text = "作業", Function(d) d.Button1))
            Assert.Equal({"メモ欄", "作業"}, {親.アプリ設定.右上枠文字列, 親.アプリ設定.左上枠文字列2})
            Dim 表示 = 親.アプリ設定.右下枠_表示する
            GetType(_MForm).GetMethod("BTN備考開閉_MouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面, {画面.BTN備考開閉, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            Assert.NotEqual(表示, 親.アプリ設定.右下枠_表示する)
        End Using
    End Sub

    ''' <summary>
    ''' セルの文字の表示設定：小ダイアログを閉じるだけなら既定のスタイルも基点も変えず何も言わない。選べばその値になり知らせる
    ''' </summary>
    <Fact>
    Public Sub 既定のセル文字スタイルは小ダイアログのキャンセルで変わらない()
        Using 画面 = メイン画面を作る()
            Dim 設定 = 画面.プラ親父.アプリ設定
            Dim 元 = {設定.既定セル文字スタイル右.ToString(), 設定.既定セル文字基点右.ToString()}
            ' Clicks the given button on the defaults dialog through BeginInvoke, so the click
            ' runs after this handler has returned, then closes it. Any other form goes to 小. It
            ' returns the result that the assertions compare with the expected messages.
            Dim 開いて押す = Function(ボタン As Func(Of ダイアログ_既定のセル文字スタイル, Button), 小 As Action(Of Form))
                            Return ダイアログに答えて実行(Sub() 画面.呼出コマンドセル文字配置の規定値(),
                                Sub(f)
                                    If TypeOf f Is ダイアログ_既定のセル文字スタイル Then
                                        f.BeginInvoke(Sub()
                                                          ボタン(CType(f, ダイアログ_既定のセル文字スタイル)).PerformClick()
                                                          f.Close()
                                                      End Sub)
                                    Else
                                        小(f)
                                    End If
                                End Sub)
                        End Function
            Assert.Empty(開いて押す(Function(d) d.Button8, Sub(f) f.Close()))
            Assert.Empty(開いて押す(Function(d) d.Button7, Sub(f) f.Close()))
            ' Closing either small dialog without choosing leaves both defaults unchanged.
            Assert.Equal(元, {設定.既定セル文字スタイル右.ToString(), 設定.既定セル文字基点右.ToString()})
            ' Choosing D枠内 and OK gives exactly one message and sets the right-side default style.
            Assert.Equal({"備考欄の文字の配置を変更しました"}, 開いて押す(Function(d) d.Button8,
                         で押す(Of ダイアログフォントスタイル)(Sub(d) d.RスタイルD枠内.Checked = True, Function(d) d.BOKボタン)))
            Assert.Equal(宣言.種文字スタイル.D枠内に表示, 設定.既定セル文字スタイル右)
        End Using
    End Sub

    ''' <summary>
    ''' A Sunday column that is a holiday by weekday, when cleared, becomes a designated working day
    ''' instead of simply losing a holiday entry. In master mode the menu opens only ダイアログ_休日設定, and
    ''' closing it leaves column 5 unchanged.
    ''' </summary>
    <Fact>
    Public Sub 列メニューで休日を付け外しマスターモードでは休日設定を開く()
        Using 画面 = メイン画面を作る()
            Dim 親 = 画面.プラ親父
            Dim 日 = 親.工程要素くん.中列リスト(5).起算日.デートタイム
            選ぶ(画面, 列見出し, 5, 0)
            画面.休日にするToolStripMenuItem.PerformClick()
            Assert.True(親.アプリ設定.休日くん.判定ノンシリ休日です(日))
            画面.休日をやめるToolStripMenuItem.PerformClick()
            Assert.False(親.アプリ設定.休日くん.判定ノンシリ休日です(日))
            ' 曜日で休みの日曜も、平日にすると指定作業日になる
            Dim 日曜列 = 親.工程要素くん.中列リスト.FindIndex(Function(c) c.起算日.デートタイム.DayOfWeek = DayOfWeek.Sunday)
            Dim 日曜 = 親.工程要素くん.中列リスト(日曜列).起算日.デートタイム
            Assert.True(親.アプリ設定.休日くん.判定ノンシリ休日です(日曜))
            選ぶ(画面, 列見出し, 日曜列, 0)
            画面.休日をやめるToolStripMenuItem.PerformClick()
            Assert.False(親.アプリ設定.休日くん.判定ノンシリ休日です(日曜))
            Assert.True(親.アプリ設定.休日くん.判定指定作業日です(日曜))
            Dim 開いた As New List(Of String)
            共有メモリ.マスターモードです = True
            ' The mode is reset in Finally, so a failure inside does not leave master mode on for
            ' the rest of the run.
            Try
                ダイアログに答えて実行(Sub() 画面.休日にするToolStripMenuItem.PerformClick(), Sub(f)
                                                                                                      開いた.Add(f.GetType().Name)
                                                                                                      f.Close()
                                                                                                  End Sub)
            Finally
                共有メモリ.マスターモードです = False
            End Try
            Assert.Equal({"ダイアログ_休日設定"}, 開いた)
            Assert.False(親.アプリ設定.休日くん.判定ノンシリ休日です(日))
        End Using
    End Sub

End Class
