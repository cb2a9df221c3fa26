Imports System.Reflection

''' <summary>
''' 作図と図形：ツールボタンでモードを選び、中下の画面をマウスで押して図形を作り、選び、写し、消し、書式を変える
''' </summary>
Public Class 作図Tests

    ''' <summary>中下の画面を押して離す（OnMouseDown/OnMouseUp で、画面のハンドラーへ届ける）</summary>
    Private Shared Sub 押す(画面 As _MForm, 点 As Point, Optional ボタン As MouseButtons = MouseButtons.Left, Optional 回数 As Integer = 1)
        ' The same arguments go to both calls, so each call is a click at one point, and two calls
        ' at two points make a two-point figure. The last argument is a wheel delta of 0.
        Dim 引数 As New MouseEventArgs(ボタン, 回数, 点.X, 点.Y, 0)
        ' OnMouseDown and OnMouseUp are Protected on Control, so they are reached by reflection;
        ' calling them raises the events to the handlers attached to PB中下.
        Dim 型 = GetType(Control)
        型.GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面.PB中下, {引数})
        型.GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面.PB中下, {引数})
    End Sub

    ''' <summary>文字ダイアログには 文字 を入れて決定、ほかのダイアログは閉じる</summary>
    Private Shared Function 文字で答える(文字 As String) As Action(Of Form)
        ' The returned handler is meant for ダイアログに答えて実行. Any dialog that is not the text dialog is
        ' closed without an answer.
        Return Sub(f)
                   Dim 文字ダイ = TryCast(f, 文字シンプルダイアログ)
                   If 文字ダイ Is Nothing Then
                       f.Close()
                   Else
                       文字ダイ.TBメイン.Text = 文字
                       文字ダイ.BTNOK.PerformClick()
                   End If
               End Sub
    End Function

    Private Shared Function 布袋達(画面 As _MForm) As List(Of 布袋クラス)
        ' This returns the live list, so counts and Last() reflect figures added or replaced by
        ' the screen.
        Return 画面.プラ親父.工程要素くん.布袋リスト
    End Function

    ''' <summary>図形の線の中ほど（線がなければ外形の中心）の画面座標</summary>
    Private Shared Function 中ほど(袋 As 布袋クラス) As Point
        Dim 線 = 袋.画面座標くん.影響線分点リスト
        ' This is the rounded midpoint of the first segment, so (100,100) to (300,100) gives
        ' (200,100). A click there falls on the line itself, which is what selection needs.
        If 線.Count > 0 Then Return Point.Round(New PointF((線(0).起点.X + 線(0).終点.X) / 2, (線(0).起点.Y + 線(0).終点.Y) / 2))
        Dim 外 = 袋.影響外形レクト
        ' With no segments, the center of the bounding rectangle is used.
        Return Point.Round(New PointF(外.X + 外.Width / 2, 外.Y + 外.Height / 2))
    End Function

    ''' <summary>選択モードで図形を押して選ぶ</summary>
    Private Shared Sub 選ぶ(画面 As _MForm, 袋 As 布袋クラス)
        画面.BtnモードC選択.PerformClick()
        押す(画面, 中ほど(袋))
    End Sub

    ''' <summary>
    ''' ボタンのあと二点を押すとその種類の線ができ文字ダイアログの文字を持つ。実働線はアプリ設定の太さと色。
    ''' 進捗線は決定のあと押した行に進捗日が付き、クリアで消える
    ''' </summary>
    <Fact>
    Public Sub 実線_点線_バー_実働線_進捗線を引く()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父
            ' 描く records the count, clicks the tool, presses two points on height y and answers
            ' the text dialog with "基礎工". It then checks that exactly one figure was added and
            ' returns it.
            Dim 描く = Function(ボタン As ToolStripItem, y As Integer) As 布袋クラス
                         Dim 前 = 布袋達(画面).Count
                         ダイアログに答えて実行(Sub()
                                       ボタン.PerformClick()
                                       押す(画面, New Point(100, y))
                                       押す(画面, New Point(300, y))
                                   End Sub, 文字で答える("基礎工"))
                         Assert.Equal(前 + 1, 布袋達(画面).Count)
                         Return 布袋達(画面).Last()
                     End Function
            Dim 実線 = 描く(画面.BtnモードD工程線, 100)
            Assert.Equal(布種.ネ5水水, 実線.布種類)
            Assert.Equal("基礎工", 実線.文字列上プロパ)
            ' Height 100 lands on row 3 here, and that same row is the one given a progress date
            ' below.
            Assert.Equal(3, 実線.日時行列範囲くん.整数起点行)
            Assert.Equal(布種_中分類.点線, 描く(画面.BtnモードE点線, 150).中分類)
            Assert.Equal(布種_中分類.バー, 描く(画面.BtnモードFバー, 200).中分類)
            Dim 実働 = 描く(画面.BtnモードG実施工程線, 250)
            Assert.Equal(布種.図3直線, 実働.布種類)
            ' For the actual-work line, the line type holds the thickness from the app settings.
            Assert.Equal(親父.アプリ設定.実働線太, 実働.図形情報くん.ネット線種)
            Assert.Equal(親父.アプリ設定.実働線色.ToArgb(), 実働.図形情報くん.枠線色.ToArgb())

            Dim 行 = 親父.工程要素くん.下行リスト(3)
            ' The old date is kept to prove that the click below sets a new progress date.
            Dim 前日 = 行.進捗日
            ダイアログに答えて実行(Sub() 画面.ToolStripMenuItem28.PerformClick(), Sub(f) CType(f, ダイアログ_進捗).ボタンOK.PerformClick())
            Assert.Equal(種モード編集モード.M進捗線, 共有メモリ.編集モード)
            押す(画面, New Point(200, 107))
            Assert.NotEqual(前日, 行.進捗日)
            Assert.True(親父.工程要素くん.進捗くん.進捗線表示する)
            メッセージに答えて実行(Sub() 画面.コマンド進捗線クリア(), MsgBoxResult.Yes)
            Assert.False(親父.工程要素くん.進捗くん.進捗線表示する)
        End Using
    End Sub

    ''' <summary>
    ''' 円はドラッグ、よこラベルとマイルは一押しで文字つき、折れ線は三点とダブルクリックで直線二本、
    ''' 蛍光マーカーは選んだ種で、スタンプは選んだ記号で置く。Esc は描きかけの折れ線を捨てる。半日・連続は切り替わる
    ''' </summary>
    <Fact>
    Public Sub 図形_ラベル_折れ線_マイル_マーカー_スタンプを挿入する()
        Using 画面 = メイン画面を作る()
            Dim 前 = 布袋達(画面).Count
            ダイアログに答えて実行(Sub()
                          画面.コマンド図形挿入モード開始(布種.図2円)
                          押す(画面, New Point(400, 100))
                          押す(画面, New Point(500, 200))
                          画面.ToolStripMenuItem32.PerformClick()
                          押す(画面, New Point(600, 100))
                          画面.ToolStripMenuItem45.PerformClick()
                          押す(画面, New Point(100, 300))
                          押す(画面, New Point(200, 350))
                          画面.コマンドキャンセル()
                          画面.ToolStripMenuItem45.PerformClick()
                          ' The polyline drawn before this was discarded by コマンドキャンセル. This one
                          ' takes three clicks, (100,300), (200,350) and (300,300), and a
                          ' double-click on the last point ends it as two straight segments, hence
                          ' the two 図3直線 entries.
                          For Each x In {100, 200, 300}
                              押す(画面, New Point(x, If(x = 200, 350, 300)))
                          Next
                          押す(画面, New Point(300, 300), 回数:=2)
                          画面.編集モード指定セット図形(種モード編集モード.I図形挿入中, 布種.図14マイル)
                          押す(画面, New Point(700, 100))
                          画面.蛍光マーカー風円ToolStripMenuItem.PerformClick()
                          押す(画面, New Point(400, 400))
                          押す(画面, New Point(500, 450))
                      End Sub,
                      Sub(f)
                          ' The marker dialog is answered with kind 12, which is checked through
                          ' ぼ種. Every other dialog gets the text "着工", which the label and the
                          ' milestone carry.
                          If TypeOf f Is ダイアログ_マーカー選択 Then CType(f, ダイアログ_マーカー選択).コマンドクリック(12) Else 文字で答える("着工")(f)
                      End Sub)
            Dim 新 = 布袋達(画面).Skip(前).ToList()
            ' The expected order is circle, label, two polyline segments, milestone and marker.
            Assert.Equal({布種.図2円, 布種.図12自動縮小ヨコ, 布種.図3直線, 布種.図3直線, 布種.図14マイル, 布種.図102円マーカー}, 新.Select(Function(b) b.布種類).ToArray())
            Assert.Equal("着工", 新(1).文字列上プロパ)
            Assert.Equal("着工", 新(4).文字列上プロパ)
            Assert.Equal(12, 新(5).図形情報くん.ぼ種)
            ' Placing the marker returns the editing mode to 範囲モード.
            Assert.Equal(種モード編集モード.C範囲モード, 共有メモリ.編集モード)

            Dim 記号 As String = Nothing
            ダイアログに答えて実行(Sub() 画面.ToolStripDropDownButton2.PerformClick(),
                      Sub(f)
                          Dim 星 = CType(f, ダイアログ_スタンプ).Ch黒星
                          記号 = 星.Text
                          ' The MouseDown handler is invoked with the black-star checkbox as
                          ' sender, and the placed stamp must carry that checkbox's text.
                          f.GetType().GetMethod("Ch黒四角_MouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {星, Nothing})
                      End Sub)
            Assert.Equal(種モード編集モード.I図形挿入中, 共有メモリ.編集モード)
            押す(画面, New Point(800, 100))
            Assert.Equal(布種.図15記号, 布袋達(画面).Last().布種類)
            Assert.Equal(記号, 布袋達(画面).Last().文字列上プロパ)

            ' 細いびっくりマークも描け、前面に出る図形（ふきだし）は画面更新のたびに並びを変えない
            Dim 親父 = 画面.プラ親父
            ' 作る builds a figure from two points through 座標作図クラス and gives it an ID. The two
            ' speech bubbles below are then added to the list explicitly.
            Dim 作る = Function(種 As 布種, 起点 As PointF, 終点 As PointF) 親父.工程要素くん.新布袋ID付与済(New 座標作図クラス(種, 起点, 終点, 起点.Y, 親父, True, 共有メモリ.ズームイチ, False), 親父)
            ' The 4-pixel-wide exclamation mark is drawn into a scratch bitmap; the test only
            ' requires that drawing does not throw.
            Using 絵 As New Bitmap(300, 300), g = Graphics.FromImage(絵)
                作る(布種.図95びっくり, New PointF(100, 100), New PointF(104, 160)).画面描画(g, 親父, 1)
            End Using
            ' Both speech bubbles sit on the same band at different X positions, so their order in
            ' the list is the only thing being tested.
            Dim 一 = 作る(布種.図91ふきだし, New PointF(100, 400), New PointF(200, 450)), 二 = 作る(布種.図91ふきだし, New PointF(300, 400), New PointF(400, 450))
            親父.工程要素くん.布袋追加(一)
            親父.工程要素くん.布袋追加(二)
            ' The screen is refreshed twice, and after each refresh the last two entries must
            ' still be 一 then 二.
            For i = 1 To 2
                画面.画面更新_全て()
                Assert.Equal({一, 二}, 布袋達(画面).Skip(布袋達(画面).Count - 2))
            Next

            Dim ポプリ = 画面.プラ親父.ポプリ設定
            Dim 日割 = ポプリ.日分割数_工程, 連続 = ポプリ.連続入力する
            ' The private MouseDown handler is invoked directly with a left click and a sender of
            ' Nothing.
            GetType(_MForm).GetMethod("日割ボタン_MouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面, {Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            画面.ボタン連続.PerformClick()
            ' Only a change is checked, not which value the setting switched to.
            Assert.NotEqual(日割, ポプリ.日分割数_工程)
            Assert.NotEqual(連続, ポプリ.連続入力する)
        End Using
    End Sub

    ''' <summary>写真の挿入はドラッグのあと写真ダイアログを開き、決めた画像が図形に付く。もう一度開いて削除すると図形が消える</summary>
    <Fact>
    Public Sub 写真を挿入し_写真ダイアログで削除する()
        Using 画面 = メイン画面を作る()
            ' Assert.Same below proves that the screen keeps this exact Bitmap object.
            Dim 画像 As New Bitmap(30, 20)
            ダイアログに答えて実行(Sub()
                          画面.To写真27.PerformClick()
                          押す(画面, New Point(400, 100))
                          押す(画面, New Point(500, 200))
                      End Sub,
                      Sub(f)
                          CType(f, ダイアログ写真).新規画像 = 画像
                          CType(f, ダイアログ写真).Button2.PerformClick()
                      End Sub)
            Dim 袋 = 布袋達(画面).Last()
            Assert.Equal(布種.図8画像, 袋.布種類)
            Assert.Same(画像, 画面.プラ親父.指定フル画像(袋.画像ID))

            ダイアログに答えて実行(Sub() GetType(_MForm).GetMethod("呼出コマンド写真ダイアログ", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(画面, {袋.布袋ID}),
                      Sub(f) CType(f, ダイアログ写真).B削除.PerformClick())
            Assert.DoesNotContain(袋, 布袋達(画面))
        End Using
    End Sub

    ''' <summary>
    ''' 図形メニュー：二つ選んで開くと端部円の項目は止まり、一つを右クリックして開き直すと使えて起点円が付く
    ''' </summary>
    <Fact>
    Public Sub 図形メニューの端部円は一つ選んだ時だけ使える()
        Using 画面 = メイン画面を作る()
            ' Two lines with empty text are drawn, at heights 100 and 200.
            For Each y In {100, 200}
                ダイアログに答えて実行(Sub()
                              画面.BtnモードD工程線.PerformClick()
                              押す(画面, New Point(100, y))
                              押す(画面, New Point(300, y))
                          End Sub, 文字で答える(""))
            Next
            Dim 袋 = 布袋達(画面).Last()
            画面.PB中下.選択布袋idリスト = 布袋達(画面).Select(Function(b) b.布袋ID).ToList()
            画面.呼出コマンドCMS布袋(袋.布袋ID)
            ' With two figures selected, the start-circle item is disabled.
            Assert.False(画面.T起点円.Enabled)
            画面.CMS布袋.Close()
            画面.BtnモードC選択.PerformClick()
            押す(画面, 中ほど(袋), MouseButtons.Right)
            Assert.True(画面.CMS布袋.Visible)
            Assert.True(画面.T起点円.Enabled)
            画面.T起点円.PerformClick()
            Assert.Equal(種作図円形.円, 袋.図形情報くん.左円形)
        End Using
    End Sub

    ''' <summary>
    ''' 押して選び、コピーして下の行へ貼る（同じ長さ）。共有メモリへ写してファイルから貼る。削除ボタンで消え、空所を押すと選択が外れる
    ''' </summary>
    <Fact>
    Public Sub 選んでコピー貼付_共有メモリ貼付_削除する()
        Using 画面 = メイン画面を作る()
            ダイアログに答えて実行(Sub()
                          画面.BtnモードD工程線.PerformClick()
                          押す(画面, New Point(100, 100))
                          押す(画面, New Point(300, 100))
                      End Sub, 文字で答える("型枠"))
            Dim 元 = 布袋達(画面).Last()
            ' The length is the serial maximum minus the serial minimum, so it compares duration
            ' rather than position.
            Dim 長さ = Function(b As 布袋クラス) b.日時行列範囲くん.シリアル最大 - b.日時行列範囲くん.シリアル最小
            選ぶ(画面, 元)
            Assert.Equal({元.布袋ID}, 画面.PB中下.選択布袋idリスト.ToArray())

            画面.TSBコピー.PerformClick()
            Assert.Equal(種モード編集モード.H工程図貼付中, 共有メモリ.編集モード)
            押す(画面, New Point(中ほど(元).X, 中ほど(元).Y + 150))
            Dim 写 = 布袋達(画面).Last()
            Assert.NotSame(元, 写)
            Assert.Equal("型枠", 写.文字列上プロパ)
            Assert.True(写.日時行列範囲くん.整数起点行 > 元.日時行列範囲くん.整数起点行)
            Assert.Equal(長さ(元), 長さ(写))
            Assert.Equal(種モード編集モード.C範囲モード, 共有メモリ.編集モード)

            選ぶ(画面, 元)
            Dim 文 = メッセージに答えて実行(Sub() 画面.ToolStripMenuItem44.PerformClick())
            Assert.Contains(文, Function(s) s.Contains("共有メモリにコピーしました"))
            ' Copying to shared memory writes a file, and pasting from it afterwards yields a new
            ' figure of the same kind.
            Assert.True(IO.File.Exists(宣言.パス_クリップボード布袋達コピーファイルフルパス()))
            画面.コマンドクリップ図形の貼付()
            Assert.Equal(種モード編集モード.H工程図貼付中, 共有メモリ.編集モード)
            押す(画面, New Point(中ほど(元).X, 中ほど(元).Y + 300))
            Dim 共 = 布袋達(画面).Last()
            Assert.NotSame(写, 共)
            Assert.Equal(元.布種類, 共.布種類)

            選ぶ(画面, 写)
            画面.TSB削除.PerformClick()
            Assert.DoesNotContain(写, 布袋達(画面))
            Assert.Contains(元, 布袋達(画面))
            押す(画面, New Point(20, 500))
            Assert.Empty(画面.PB中下.選択布袋idリスト)
        End Using
    End Sub

    ''' <summary>
    ''' 選んだ図形のバー種別・親線/枠線の線種（既定線ダイアログ）・起点円を変え、
    ''' ハンドルで行を移し文字を直す（どちらも複製に置き換わる）。線初期値では普通線の既定を既定線ダイアログで選ぶ
    ''' </summary>
    <Fact>
    Public Sub 選んだ図形の書式を変え_ハンドルで動かす()
        Using 画面 = メイン画面を作る()
            Dim 親父 = 画面.プラ親父
            ダイアログに答えて実行(Sub()
                          画面.BtnモードFバー.PerformClick()
                          押す(画面, New Point(100, 100))
                          押す(画面, New Point(300, 100))
                      End Sub, 文字で答える(""))
            Dim 袋 = 布袋達(画面).Last()
            選ぶ(画面, 袋)
            画面.コマンドバーチャートタイプ変更(布種.バ4片面)
            ' The bar type changes on the same object; handle moves and text edits, by contrast,
            ' replace the object.
            Assert.Equal(布種.バ4片面, 袋.布種類)
            画面.T起点円.PerformClick()
            Assert.Equal(種作図円形.円, 袋.図形情報くん.左円形)
            ダイアログに答えて実行(Sub() 画面.図ボ3ネット線種.PerformClick(), Sub(f) CType(f, ダイアログ選択_既定線).線J破線.PerformClick())
            Assert.Equal(種線アプリ選択.J破線, 袋.図形情報くん.ネット線種)
            ' The chosen line type is also stored as the current default for figures.
            Assert.Equal(種線アプリ選択.J破線, 親父.ポプリ設定.現在図形ネット線種)
            ダイアログに答えて実行(Sub() 画面.図ボ6枠線種.PerformClick(), Sub(f) CType(f, ダイアログ選択_既定線).線D中線.PerformClick())
            Assert.Equal(種線アプリ選択.D中線, 袋.図形情報くん.枠線種)

            Dim 行 = 袋.日時行列範囲くん.整数起点行
            選ぶ(画面, 袋)
            画面.PB中下.ハンドルドロップ移動(袋, 0, 2, 0)
            Dim 移 = 布袋達(画面).Last()
            Assert.DoesNotContain(袋, 布袋達(画面))
            Assert.Equal(行 + 2, 移.日時行列範囲くん.整数起点行)
            画面.PB中下.ハンドル文字列更新(移, "鉄筋", "", 移.布袋ID)
            Assert.Equal("鉄筋", 布袋達(画面).Last().文字列上プロパ)
            Assert.DoesNotContain(移, 布袋達(画面))

            ダイアログに答えて実行(Sub() 画面.ToolStripButton1.PerformClick(),
                      Sub(f)
                          If TypeOf f Is ダイアログ選択_既定線 Then
                              CType(f, ダイアログ選択_既定線).線J破線.PerformClick()
                          Else
                              ' 子の既定線ダイアログにもタイマーが答えられるよう、線選択はこの Tick の外で呼ぶ
                              f.BeginInvoke(Sub()
                                                f.GetType().GetMethod("線選択", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, {1})
                                                CType(f, ダイアログ_既定値工程線).Button2.PerformClick()
                                            End Sub)
                          End If
                      End Sub)
            Assert.Equal(種線アプリ選択.J破線, 親父.色線文字くん.基本線1普通)
        End Using
    End Sub

End Class
