''' <summary>
''' 設定ダイアログ・タイトル枠・起動状態とライセンスの道筋を、主画面 _MForm から通す
''' </summary>
Public Class 設定Tests

    ''' <summary>
    ''' ダイアログに答えて実行 を通し、開いたダイアログの型名を順に返す。操作 が閉じなかったダイアログは閉じる。
    ''' メッセージボックスには 答え で答え、その文を 文 に足す
    ''' </summary>
    Private Function 開いたダイアログ(動作 As Action, 操作 As Action(Of Form), Optional 答え As MsgBoxResult = MsgBoxResult.No, Optional 文 As List(Of String) = Nothing) As List(Of String)
        ' Each dialog's type name is added before 操作 runs, so the list follows the order in which
        ' the dialogs opened.
        Dim 型名リスト As New List(Of String)
        Dim 出た文 = ダイアログに答えて実行(動作,
            Sub(f)
                型名リスト.Add(f.GetType().Name)
                操作(f)
                ' Any dialog that 操作 left open is closed so the action can return.
                If f.Visible Then f.Close()
            End Sub, 答え)
        ' The message texts are passed back only when the caller supplies a list.
        If 文 IsNot Nothing Then 文.AddRange(出た文)
        Return 型名リスト
    End Function

    ''' <summary>
    ''' 各種設定：ハブのどのボタンも、呼出コマンド工程枠 がその番号の設定ダイアログを開く。8 はタイトル枠を出す
    ''' </summary>
    <Fact>
    Public Sub 各種設定_ハブの各ボタンが対応する設定ダイアログを開く()
        ' The keys are hub button numbers. Number 8 is absent because it shows the title frame
        ' instead of a dialog, and both 1 and 21 open the holiday dialog.
        Dim 期待 As New Dictionary(Of Integer, String) From {
            {1, "ダイアログ_休日設定"}, {2, "ダイアログ_期間設定"}, {3, "ダイアログ_用紙設定"}, {4, "ダイアログ_日区切り"},
            {5, "ダイアログ_左上枠設定"}, {6, "ダイアログ_右上枠設定"}, {7, "ダイアログ_日付欄設定"}, {9, "ダイアログ_曜日の背景色"},
            {10, "ダイアログ_規定値設定_罫線"}, {11, "ダイアログ_既定線の印刷太さ"}, {12, "ダイアログ_規定値設定_ハッチ"},
            {13, "ダイアログ_規定値設定_フォント"}, {14, "ダイアログ_作図設定"}, {15, "ダイアログ_既定値工程線"},
            {16, "ダイアログ_既定のセル文字スタイル"}, {21, "ダイアログ_休日設定"}, {22, "ダイアログ_好みの分かれる設定"},
            {23, "フォーム_帳票選択"}, {24, "ダイアログ_レイアウト"}}
        Using 画面 = メイン画面を作る()
            For Each 組 In 期待
                Dim 番号 As Integer = 組.Key
                Dim 開いた = 開いたダイアログ(
                    Sub() 画面.ToolStripButton6.PerformClick(),
                    Sub(f) If TypeOf f Is フォーム_工程枠 Then CType(f.Controls.Find("Button" & 番号, True)(0), Button).PerformClick())
                ' Only the first two names are compared: the hub, then the dialog its button
                ' opened.
                Assert.Equal({"フォーム_工程枠", 組.Value}, 開いた.Take(2).ToArray())
            Next
            ' 8 は設定ダイアログなしでタイトル枠を表示する
            画面.プラ親父.ポプリ設定.画面表示タイトル枠表示する = False
            開いたダイアログ(Sub() 画面.ToolStripButton6.PerformClick(), Sub(f) CType(f, フォーム_工程枠).Button8.PerformClick())
            ' Button 8 switched the title frame on without opening a settings dialog.
            Assert.True(画面.プラ親父.ポプリ設定.画面表示タイトル枠表示する)
        End Using
    End Sub

    ''' <summary>
    ''' 休日設定で月曜を休みにして OK すると、工程表の月曜の列が休日になる
    ''' </summary>
    <Fact>
    Public Sub 各種設定_休日設定で月曜を休みにすると月曜の列が休日になる()
        Using 画面 = メイン画面を作る()
            ' A function is used so the column list is read again after the dialog may have
            ' rebuilt it.
            Dim 月曜の列 = Function() 画面.プラ親父.工程要素くん.中列リスト.First(Function(列) 列.起算日.デートタイム.DayOfWeek = DayOfWeek.Monday)
            ' Before the change, Monday is an ordinary weekday.
            Assert.Equal(宣言.種列背景.平日, 月曜の列().曜日背景)
            開いたダイアログ(Sub() 画面.ToolStripButton6.PerformClick(),
                Sub(f)
                    ' On the hub form, Button1 opens the holiday dialog, and the handler returns
                    ' so that the next form it sees is that dialog.
                    If TypeOf f Is フォーム_工程枠 Then CType(f, フォーム_工程枠).Button1.PerformClick() : Exit Sub
                    Dim 休日 = CType(f, ダイアログ_休日設定)
                    押す(休日.Ch月)
                    ' Ch月 responds only to MouseDown, so 押す raises that event. This check confirms
                    ' the box toggled before OK is pressed.
                    Assert.True(休日.Ch月.Checked)
                    休日.Button1.PerformClick()
                End Sub)
            Assert.Equal(宣言.種列背景.指定休日, 月曜の列().曜日背景)
        End Using
    End Sub

    ''' <summary>
    ''' MouseDown だけに応える欄を押す
    ''' </summary>
    Private Sub 押す(欄 As Control)
        ' Left button, single click, at (1,1) inside the control.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(欄, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>
    ''' メニューの中の項目は、その Click の受け手を直に呼ぶ（隠れたメニューへの PerformClick は、Mono が後で
    ''' 持ち主のないドロップダウンを描いて投げることがあるため）
    ''' </summary>
    Private Sub メニューを押す(画面 As _MForm, 受け手 As String)
        ' The handler is called with a Nothing sender and empty args, the same arguments as a
        ' plain click without a sender.
        GetType(_MForm).GetMethod(受け手, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(画面, {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' 色と線と文字の設定：ハブを開き、どのボタンも 呼出コマンド色線文字設定 がその設定ダイアログを開く
    ''' </summary>
    <Fact>
    Public Sub 色線文字の設定_ハブの各ボタンが対応する設定ダイアログを開く()
        ' The list is indexed by the button number minus one.
        Dim 期待 = {"ダイアログ_既定値工程線", "ダイアログ_規定値設定_罫線", "ダイアログ_既定線の印刷太さ", "ダイアログ_規定値設定_ハッチ",
                    "ダイアログ_曜日の背景色", "ダイアログ_規定値設定_フォント", "ダイアログ_作図設定"}
        Using 画面 = メイン画面を作る()
            For 番号 As Integer = 1 To 7
                ' The value is copied so the lambda holds this iteration's number rather than the
                ' shared loop variable.
                Dim n = 番号
                Dim 開いた = 開いたダイアログ(
                    Sub() 画面.呼出コマンド色線文字設定(),
                    Sub(f) If TypeOf f Is フォーム_色線文字の設定 Then CType(f.Controls.Find("Button" & n, True)(0), Button).PerformClick())
                Assert.Equal({"フォーム_色線文字の設定", 期待(番号 - 1)}, 開いた.Take(2).ToArray())
            Next
        End Using
    End Sub

    ''' <summary>
    ''' 起動状態：保存されたライセンス記録から 起動状態セット が決める状態。
    ''' 閲覧では24日を超える工程表が読み取り専用になり、ツールバーが止まり設定も開けない。試験では使える
    ''' </summary>
    <Fact>
    Public Sub 起動状態_ライセンス記録で状態が決まり閲覧は長い工程表を読み取り専用にする()
        Using 画面 = メイン画面を作る()
            ' 記録は画面の持つ写しで、起動状態セット は書き戻さない。共有メモリの状態だけ元に戻す
            Dim 記録 = 画面.TsetDLL
            ' Both shared states are saved as a tuple so Finally can restore them.
            Dim 元 = (起動状態くん, 承認状態くん)
            Try
                ' Sets the record's code, puts the key date 鍵から日数 days ago as an OLE Automation
                ' date and the install date 導入から日数 days ago, then recomputes the states.
                Dim 状態 = Function(コード As Integer, 鍵から日数 As Integer, 導入から日数 As Integer)
                               記録.CODECPARTS = コード
                               記録.あの日 = Today.AddDays(-鍵から日数).ToOADate
                               記録.InstallUNIT = Today.AddDays(-導入から日数)
                               画面.起動状態セット()
                               Return (起動状態くん, 承認状態くん)
                           End Function
                Assert.Equal((起動状態フラグ.承認, 起動状態フラグ.閲覧), 状態(4, 0, 999))
                Assert.Equal((起動状態フラグ.承認, 起動状態フラグ.無料), 状態(5, 395, 999))
                Assert.Equal((起動状態フラグ.閲覧, 起動状態フラグ.試験), 状態(6, 396, 0))
                ' With code −1 and the key date today, 58 days since install still gives 試験, and
                ' 59 gives 閲覧. Both pair with 承認 as the second state.
                Assert.Equal((起動状態フラグ.試験, 起動状態フラグ.承認), 状態(-1, 0, 58))
                Assert.Equal((起動状態フラグ.閲覧, 起動状態フラグ.承認), 状態(-1, 0, 59))

                ' A 30-day period is longer than 24 days. The previous call left the state at 閲覧,
                ' so the chart becomes read-only.
                Dim 開始日 As New 日時クラス(Today)
                画面.プラ親父.アプリ設定.印刷範囲セット(開始日, 開始日.取得日時_小数日増減(30), 画面.プラ親父)
                画面.画面更新_ボタン更新()
                ' A read-only chart disables the toolbar and turns the status strip dark orange.
                Assert.False(画面.TS左大.Enabled)
                Assert.Equal(Color.DarkOrange, 画面.StatusStrip1.BackColor)
                Assert.Equal({"現在、読み取り専用です"}, メッセージに答えて実行(Sub() 画面.ToolStripButton6.PerformClick()))

                状態(-1, 0, 10)
                画面.画面更新_ボタン更新()
                ' 10 days since install returns the state to 試験, and the toolbar is enabled again.
                Assert.True(画面.TS左大.Enabled)
            Finally
                起動状態くん = 元.Item1 : 承認状態くん = 元.Item2
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' 初回起動：メイン画面が出るとチェックリストが開き、五つ全部に印を付けるまでボタンは押せない。閉じると初回でなくなる
    ''' </summary>
    <Fact>
    Public Sub 初回起動_五つ全部に印を付けるとボタンが押せ_次からは出ない()
        Using 画面 = メイン画面を作る()
            画面.プラ親父.ポプリ設定.初回起動です = True
            ' The button state is recorded before each box is checked and once more after all
            ' five.
            Dim 押せた As New List(Of Boolean)
            Dim 開いた = 開いたダイアログ(
                Sub()
                    画面.Show()
                    ' Show opens the checklist. DoEvents pumps messages until the flag clears or
                    ' 30 seconds pass, which lets the dialog timer run.
                    Dim 期限 = Now.AddSeconds(30)
                    While 画面.プラ親父.ポプリ設定.初回起動です AndAlso Now < 期限
                        Application.DoEvents()
                    End While
                End Sub,
                Sub(f)
                    Dim 初回 = TryCast(f, 初回起動時のチェックボックス)
                    If 初回 Is Nothing Then Exit Sub
                    For Each 箱 In {初回.Ch1, 初回.Ch2, 初回.Ch3, 初回.Ch4, 初回.Ch5}
                        押せた.Add(初回.Btn.Enabled)
                        箱.Checked = True
                    Next
                    押せた.Add(初回.Btn.Enabled)
                    初回.Btn.PerformClick()
                End Sub)
            ' Five False values and then True: the button is enabled only after the fifth box is
            ' checked.
            Assert.Equal({False, False, False, False, False, True}, 押せた)
            Assert.Equal("初回起動時のチェックボックス", 開いた(0))
            Assert.False(画面.プラ親父.ポプリ設定.初回起動です)
            画面.Close()
        End Using
    End Sub

    ''' <summary>
    ''' ライセンス Step2/Step4 は同じ exe を「4 バージョン」で起動する。その引数で Program.Main は
    ''' メイン画面ではなく、このアプリ（アプリ番号４）のライセンスキー申請フォームを開く
    ''' </summary>
    <Fact>
    Public Sub ライセンス申請_アプリ番号とバージョンの引数で申請フォームが開く()
        Dim 開いた As New List(Of String)
        ' This timer ticks on the message loop that Program.Main runs and records every open form
        ' on each tick.
        Dim タイマー As New Timer With {.Interval = 100}
        AddHandler タイマー.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    開いた.Add(f.GetType().Name)
                    ' The title text is recorded right after the form name, and the form is closed
                    ' so that Main can return.
                    If TypeOf f Is ユーザー情報フォーム Then 開いた.Add(CType(f, ユーザー情報フォーム).Lタイトルバー.Text) : f.Close()
                Next
            End Sub
        タイマー.Start()
        ' Main receives two arguments: "4" and this assembly's own version string.
        Dim バージョン As String = Reflection.Assembly.GetAssembly(GetType(_MForm)).GetName.Version.ToString
        Program.Main(("4 " & バージョン).Split(" "c))
        タイマー.Stop()
        ' The title is the entry that follows ユーザー情報フォーム in the list.
        Assert.EndsWith("のライセンスキー発行ＷＥＢ申請をしましょう", 開いた(開いた.IndexOf("ユーザー情報フォーム") + 1))
        Assert.DoesNotContain("_MForm", 開いた)
    End Sub

    ''' <summary>
    ''' ライセンスキー入力：Step3 から LcEnt が開く。形式違いは OK が押せず、形式だけ合う違うキーは断られて記録は変わらない
    ''' </summary>
    <Fact>
    Public Sub ライセンスキー入力_違うキーは断られ記録は変わらない()
        Using 画面 = メイン画面を作る()
            ' The original code is kept to show that a rejected key leaves the record unchanged.
            Dim 元コード = 画面.TsetDLL.CODECPARTS
            Dim 押せた As New List(Of Boolean)
            Dim 文 As New List(Of String)
            Dim 開いた = 開いたダイアログ(
                Sub() 画面.コマンドステップ３(),
                Sub(f)
                    ' A short key leaves Button1 disabled. A key with the long hyphenated layout
                    ' enables it, even though this key is wrong.
                    Dim 入力 = CType(f, LcEnt)
                    入力.Tx0.Text = "KEY = 1234-5678"
                    押せた.Add(入力.Button1.Enabled)
                    入力.Tx0.Text = "KEY = 12345678-123456789-123456789-1234567-123456789-12345678"
                    押せた.Add(入力.Button1.Enabled)
                    入力.Button1.PerformClick()
                End Sub, MsgBoxResult.Yes, 文)
            ' Only LcEnt opened; the rejection came as a message box answered Yes.
            Assert.Equal({"LcEnt"}, 開いた)
            Assert.Equal({False, True}, 押せた)
            Assert.Contains("入力されたライセンスキーが間違っています", 文)
            Assert.Equal(元コード, 画面.TsetDLL.CODECPARTS)
        End Using
    End Sub

    ''' <summary>
    ''' バージョン：ヘルプのバージョンは版・起動状態・承認状態と利用回数を一つの箱で見せる
    ''' </summary>
    <Fact>
    Public Sub バージョン表示_版と状態と利用回数を見せる()
        Using 画面 = メイン画面を作る()
            ' The handler is called directly by name instead of through the menu.
            Dim 文 = メッセージに答えて実行(Sub() メニューを押す(画面, "ToolStripMenuItem36_Click"))
            Assert.Single(文)
            ' The single message starts with the version, start-state and approval-state lines
            ' joined by vbNewLine, and ends with the usage count from T.
            Assert.StartsWith(文字列_バージョン() & vbNewLine & 文字列_起動状態() & vbNewLine & 文字列_承認状態(), 文(0))
            Assert.EndsWith("ご利用回数" & 画面.TsetDLL.T & "回", 文(0))
        End Using
    End Sub

    ''' <summary>
    ''' 例外の通知：ThreadException から ShowErrorMessage がエラーログに例外を書き、案内してフォルダを開くか聞く
    ''' </summary>
    <Fact>
    Public Sub 例外通知_エラーログに書いて案内する()
        ' The unique marker identifies this test's exception among the log files.
        Dim 目印 As String = "設定Tests例外" & Guid.NewGuid().ToString("N")
        ' 前のテストが閉じた画面の描画を先に流す（Mono ではその描画が投げることがあり、その通知もここで答える）
        メッセージに答えて実行(AddressOf Application.DoEvents, MsgBoxResult.No)
        ' The handler is called directly with a Nothing sender. Every message box is answered No,
        ' including the prompt that asks whether to open the folder.
        Dim 文 = メッセージに答えて実行(Sub() Program.Application_ThreadException(Nothing, New Threading.ThreadExceptionEventArgs(New Exception(目印))), MsgBoxResult.No)
        ' Four messages in total, and the last one asks about opening the folder.
        Assert.Equal(4, 文.Count)
        Assert.Equal("バックアップフォルダを開きますか?", 文(3))
        ' The log files are read as code page 932 (Shift_JIS) to find the marker.
        Assert.Contains(System.IO.Directory.GetFiles(パス_フォルダ_マイドキュ内エラー()), Function(p) System.IO.File.ReadAllText(p, System.Text.Encoding.GetEncoding(932)).Contains(目印))
    End Sub

    ''' <summary>
    ''' I-1 タイトル枠の開閉：開くときツールバーに打った題を表紙に書き戻し、ﾀｲﾄﾙ閉じる で閉じる
    ''' </summary>
    <Fact>
    Public Sub タイトル枠_開くと題を書き戻し_閉じるボタンで閉じる()
        Using 画面 = メイン画面を作る()
            画面.プラ親父.ポプリ設定.画面表示タイトル枠表示する = False
            画面.TBタイトル名.Text = "三号棟新築工事"
            押す(画面.BTNタイトル開閉)
            ' Pressing the toggle while the frame is closed opens it and copies the toolbar text
            ' to the centre of the cover.
            Assert.True(画面.プラ親父.ポプリ設定.画面表示タイトル枠表示する)
            Assert.Equal("三号棟新築工事", 画面.プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列)
            画面.ToolStripButton11.PerformClick()
            Assert.False(画面.プラ親父.ポプリ設定.画面表示タイトル枠表示する)
        End Using
    End Sub

    ''' <summary>
    ''' I-2 と I-5：書式５ で5列（最後の列は上下分割）、列は6まで増え1まで減る。高さは 1～150mm だけ受け付ける
    ''' </summary>
    <Fact>
    Public Sub タイトル枠_書式と列数と高さ()
        Using 画面 = メイン画面を作る()
            Dim 表紙 = 画面.プラ親父.表紙くん
            画面.コマンドタイトル書式セット(5)
            ' Format 5 gives five columns, and the last one is split.
            Assert.Equal(5, 表紙.列数)
            Assert.True(表紙.リスト(4).分割する)
            画面.ボタン列増.PerformClick()
            ' The first increase goes from 5 to 6. The second is refused, and the count stays at
            ' 6.
            Assert.Equal({"これ以上増やせません"}, メッセージに答えて実行(Sub() 画面.ボタン列増.PerformClick()))
            Assert.Equal(6, 表紙.列数)
            ' Five decreases go from 6 down to 1, and a sixth is refused.
            For i = 1 To 5 : 画面.ボタン列減.PerformClick() : Next
            Assert.Equal({"これ以上減らせません"}, メッセージに答えて実行(Sub() 画面.ボタン列減.PerformClick()))
            Assert.Equal(1, 表紙.列数)

            ' 高さは InputBox（Mono ではモーダルのフォーム）に打ち込む。全角数字も受ける
            Dim 高さを入れる = Function(値 As String)
                                 ' Fills the first TextBox of the input form and presses its
                                 ' AcceptButton, then returns any message texts.
                                 Return ダイアログに答えて実行(Sub() 画面.ボタン高さ.PerformClick(),
                                     Sub(f)
                                         f.Controls.OfType(Of TextBox).First().Text = 値
                                         f.AcceptButton.PerformClick()
                                     End Sub)
                             End Function
            ' The full-width ４５ is accepted and stored as 45.
            Assert.Empty(高さを入れる("４５"))
            Assert.Equal(45, 表紙.高M)
            ' 151 is above the 150 limit, so it is refused and the height stays 45.
            Assert.Equal({"数値が範囲を超えています"}, 高さを入れる("151"))
            Assert.Equal(45, 表紙.高M)
        End Using
    End Sub

    ''' <summary>
    ''' I-4 タイトル欄の枠を押すと編集ダイアログが開き、枠の種類を変えて OK すると表紙に残る
    ''' </summary>
    <Fact>
    Public Sub タイトル枠_枠を押して編集しOKで表紙に残る()
        Using 画面 = メイン画面を作る()
            画面.コマンドタイトル書式セット(5)
            Dim 開いた = 開いたダイアログ(Sub() 押す(画面.p2下),
                Sub(f)
                    Dim 編集 = CType(f, タイトル枠編集ダイアログ)
                    編集.T無地2.PerformClick()
                    編集.BOK.PerformClick()
                End Sub)
            Assert.Equal({"タイトル枠編集ダイアログ"}, 開いた)
            ' The second column's lower frame now has the 単枠 type.
            Assert.Equal(宣言.種タイトル枠種別.単枠, 画面.プラ親父.表紙くん.リスト(1).下タイトル枠.属性)
        End Using
    End Sub

    ''' <summary>
    ''' タイトル枠の文字書式：メイン枠のセルは、表紙に残るその書式から始まる
    ''' </summary>
    <Fact>
    Public Sub タイトル枠_メイン枠の文字書式は表紙の書式から始まる()
        Using 画面 = メイン画面を作る()
            画面.プラ親父.表紙くん.親メイン枠.中央.文字書式.文字色 = Color.Red
            Dim 始めの色 As Color = Color.Empty
            ダイアログに答えて実行(Sub() 押す(画面.p1下),
                Sub(f)
                    ' The same handler sees both the title dialog and the text-property dialog
                    ' that opens from inside it.
                    If TypeOf f Is タイトル枠編集ダイアログ Then
                        Dim 編集 = CType(f, タイトル枠編集ダイアログ)
                        ' The edits are queued with BeginInvoke so they run inside the title
                        ' dialog's own message loop, after it has been shown. T文字書式2 then opens
                        ' the nested dialog, which this handler answers in the Else branch.
                        f.BeginInvoke(Sub()
                                          編集.DGV下.ClearSelection()
                                          編集.DGV下(0, 1).Selected = True
                                          編集.T文字書式2.PerformClick()
                                          ' The title dialog is closed after the nested dialog has
                                          ' returned.
                                          f.Close()
                                      End Sub)
                    Else
                        始めの色 = CType(f, ダイアログプロパティ_テキスト情報).中間テキスト情報.文字色
                        f.Close()
                    End If
                End Sub)
            ' The nested dialog started from the red colour set on the cover.
            Assert.Equal(Color.Red, 始めの色)
        End Using
    End Sub

    ''' <summary>
    ''' J-1 元に戻す／やり直し：三度の行の追加を三度取り消すと起動直後の工程表に戻りボタンが止まり、三度やり直すとまた足す。
    ''' 取り消しの後の新しい一手は、次の取り消しで消える
    ''' </summary>
    <Fact>
    Public Sub 元に戻す_起動直後まで取り消し_やり直す_取り消し後の一手も取り消せる()
        Using 画面 = メイン画面を作る()
            Dim 行数 = Function() 画面.プラ親父.工程要素くん.下行リスト.Count
            Dim 元の行数 = 行数()
            ' Adding 3, 2 and then 1 rows gives totals of +3, +5 and +6.
            For Each 数 In {3, 2, 1}
                画面.コマンド指定行数追加(数)
            Next
            ' Each undo steps back one addition: +5, +3, then +0, the state right after startup.
            For Each 数 In {5, 3, 0}
                Assert.True(画面.元に戻すボタン2.Enabled)
                画面.元に戻すボタン2.PerformClick()
                Assert.Equal(元の行数 + 数, 行数())
            Next
            Assert.False(画面.元に戻すボタン2.Enabled)
            ' Redo replays the three additions in order: +3, +5, +6.
            For Each 数 In {3, 5, 6}
                画面.やり直しボタン2.PerformClick()
                Assert.Equal(元の行数 + 数, 行数())
            Next
            画面.元に戻すボタン2.PerformClick()
            画面.コマンド指定行数追加(4)
            画面.元に戻すボタン2.PerformClick()
            ' From +6, one undo gives +5, adding 4 gives +9, and undoing again removes only that
            ' addition, which leaves +5.
            Assert.Equal(元の行数 + 5, 行数())
        End Using
    End Sub

    ''' <summary>
    ''' 作図形状：色線文字のハブから作図設定を OK すると、アプリ設定が写しに入れ替わり、印刷範囲と休日はそのまま残る
    ''' </summary>
    <Fact>
    Public Sub 色線文字の設定_作図設定のOKで設定が変わり期間と休日は残る()
        Using 画面 = メイン画面を作る()
            Dim 元 = 画面.プラ親父.アプリ設定
            ' The first Sunday's date is used to compare its holiday type before and after.
            Dim 日曜 = 画面.プラ親父.工程要素くん.中列リスト.First(Function(列) 列.起算日.デートタイム.DayOfWeek = DayOfWeek.Sunday).起算日
            Dim 元の休日 = 元.取得_背景種別(日曜)
            開いたダイアログ(Sub() 画面.呼出コマンド色線文字設定(),
                Sub(f)
                    ' On the hub form, Button7 opens the drawing-settings dialog, and the handler
                    ' returns.
                    If TypeOf f Is フォーム_色線文字の設定 Then CType(f, フォーム_色線文字の設定).Button7.PerformClick() : Exit Sub
                    Dim 作図 = CType(f, ダイアログ_作図設定)
                    作図.Ch矢印なし工程.Checked = Not 元.矢印なし工程
                    作図.Button1.PerformClick()
                End Sub)
            Dim 新 = 画面.プラ親父.アプリ設定
            ' OK replaces the settings object with a new instance instead of changing the old one.
            Assert.NotSame(元, 新)
            Assert.Equal(Not 元.矢印なし工程, 新.矢印なし工程)
            Assert.Equal(元.印刷開始日.デートタイム, 新.印刷開始日.デートタイム)
            Assert.Equal(元の休日, 新.取得_背景種別(日曜))
        End Using
    End Sub

    ''' <summary>
    ''' I-3 タイトル画像：「オリジナル画像を登録」（書式0）で一枠にして画像ダイアログを開き、引き伸ばした新しい画像が
    ''' タイトル欄の大きさで登録される
    ''' </summary>
    <Fact>
    Public Sub タイトル画像_引き伸ばした画像がタイトルの大きさで登録される()
        Using 画面 = メイン画面を作る()
            Dim 開いた = 開いたダイアログ(Sub() 画面.コマンドタイトル書式セット(0),
                Sub(f)
                    ' A 40×10 bitmap is stretched, and Button2 registers it.
                    Dim 画像 = CType(f, タイトル画像登録ダイアログ)
                    画像.新規画像 = New Bitmap(40, 10)
                    画像.Tストレッチボタン.PerformClick()
                    画像.Button2.PerformClick()
                End Sub)
            Assert.Equal({"タイトル画像登録ダイアログ"}, 開いた)
            Assert.True(画面.プラ親父.表紙くん.判定指定タイトル画像を表示します())
            ' 引き伸ばした画像はタイトル欄と同じ縦横比になる
            Dim 欄 = 画面.プラ親父.取得タイトルサイズ()
            Dim 絵 = 画面.プラ親父.取得タイトル画像().Size
            ' Cross-multiplying checks that the aspect ratios are equal without floating-point
            ' division: width_area × height_image = height_area × width_image.
            Assert.Equal(欄.Width * 絵.Height, 欄.Height * 絵.Width)
        End Using
    End Sub

End Class
