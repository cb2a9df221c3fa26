Imports System.IO

''' <summary>
''' ファイル：名前を付けて保存・上書き保存・開く・最近使ったファイル・閉じる前の確認・作業環境の記憶・新規ウィザード・設定初期化。
''' 各テストの後で、ホームの設定ファイル（既定帳票設定・作業環境 NONE015・最近使ったファイル・図形コピー）と警告間隔を元に戻す。
''' </summary>
Public Class ファイルTests
    Implements IDisposable

    ''' <summary>
    ''' These four home files are the ones the tests can overwrite; each test instance snapshots
    ''' them so Dispose can put them back.
    ''' </summary>
    Private Shared ReadOnly 設定ファイル達 As String() = {宣言.パス_ファイルパス_デフォルトアプリ設定(), 宣言.パス_ファイル_自動保存ファイルパス_ポプリ設定(),
                                                  宣言.パス_ファイル_最近使ったファイル(), 宣言.パス_クリップボード布袋達コピーファイルフルパス()}
    ''' <summary>
    ''' xUnit builds a new instance for each test, so these snapshots are taken fresh every time;
    ''' Nothing marks a file that did not exist.
    ''' </summary>
    Private ReadOnly 元の中身 As List(Of Byte()) = 設定ファイル達.Select(Function(p) If(File.Exists(p), File.ReadAllBytes(p), Nothing)).ToList()
    Private ReadOnly 元のリスト As New List(Of String)(共有メモリ.最近使ったファイルリスト)
    Private ReadOnly 元の間隔 As Integer = 共有メモリ.自動保存間隔
    ''' <summary>
    ''' A folder with a GUID in its name keeps each test's files apart, and Dispose deletes it
    ''' recursively.
    ''' </summary>
    Private ReadOnly フォルダ As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "FILETESTS" & Guid.NewGuid().ToString("N").ToUpper())).FullName

    Public Sub Dispose() Implements IDisposable.Dispose
        For i = 0 To 設定ファイル達.Length - 1
            ' The same index links each snapshot to its path; a file that was absent is deleted
            ' instead of being written back.
            If 元の中身(i) Is Nothing Then File.Delete(設定ファイル達(i)) Else File.WriteAllBytes(設定ファイル達(i), 元の中身(i))
        Next
        共有メモリ.最近使ったファイルリスト = 元のリスト
        共有メモリ.自動保存間隔 = 元の間隔
        共有メモリ.無保存警告初期化()
        Directory.Delete(フォルダ, True)
    End Sub

    ''' <summary>
    ''' ファイルダイアログ（Mono の DialogForm）のファイル名欄へパスを入れて Save／Open を押す
    ''' </summary>
    Private Shared Function ファイル名で答える(パス As String) As Action(Of Form)
        Return Sub(f)
                   ' The file-name box is taken to be the first ComboBox that is not a drop-down
                   ' list.
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = パス
                   ' Matching either caption lets one answer serve both the save dialog and the
                   ' open dialog.
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' 起動時バックアップ「しない」の工程表を書き、そのパスを返す（現在画像ID を目印にする）
    ''' </summary>
    Private Function 工程表を置く(名前 As String, 目印 As Integer) As String
        Dim 親父 As New 親父クラス()
        親父.ポプリ設定.バックアップする_起動時 = False
        親父.現在画像ID = 目印
        Dim パス As String = Path.Combine(フォルダ, 名前)
        ' The object is written directly, without the main screen, so a test can open a known file
        ' whose image ID serves as the marker.
        FSOクラス.SaveToBinaryFile(親父, パス)
        Return パス
    End Function

    ''' <summary>
    ''' 名前を付けて保存：最近使ったファイルの先頭と ﾌｧｲﾙ の履歴メニューに載る → 上書き保存：編集済みが消え、履歴バックアップ
    ''' 「する」なら控えが残る → 履歴メニューから開く：保存した中身が戻り、起動時の控えが残る。無いファイルの履歴は断る
    ''' </summary>
    <Fact>
    Public Sub 名前を付けて保存_上書き保存_履歴から開く()
        Dim パス As String = Path.Combine(フォルダ, "保存テスト.HTE")
        ' Counts the copies in the backup folder whose names end in _<kind>_保存テスト.HTE; counting
        ' before and after separates new copies from old ones.
        Dim 控え As Func(Of String, Integer) = Function(時) Directory.GetFiles(宣言.パス_フォルダ_マイドキュ内バックアップ(), "*_" & 時 & "_保存テスト.HTE").Length
        Dim 前の控え = {控え("上書時"), 控え("起動時")}
        Using 画面 = メイン画面を作る()
            ' Switching both backups on shows two message boxes, and the count checks that.
            Assert.Equal(2, メッセージに答えて実行(Sub()
                                             画面.B起動時バックする.PerformClick()
                                             画面.B上書時バックする.PerformClick()
                                         End Sub).Count)
            画面.プラ今回上書バックアップする = True
            画面.プラ親父.現在画像ID = 4321
            ダイアログに答えて実行(Sub() 画面.名前をつけて保存ToolStripMenuItem1.PerformClick(), ファイル名で答える(パス), MsgBoxResult.No)
            ' The save dialog was answered with the path and the message boxes with No; saving
            ' puts the path first in both the recent list and the history drop-down.
            Assert.True(File.Exists(パス))
            Assert.Equal(パス, 共有メモリ.最近使ったファイルリスト(0))
            Assert.Equal(パス, 画面.ボタン開く5履歴.DropDownItems(0).Tag)
            Assert.False(画面.プラ親父.編集されました)

            画面.プラ親父.現在画像ID = 4322
            画面.プラ親父.編集されました = True
            メッセージに答えて実行(Sub() 画面.TSB保存.PerformButtonClick())
            Assert.False(画面.プラ親父.編集されました)
            ' The overwrite save adds exactly one overwrite backup copy.
            Assert.Equal(前の控え(0) + 1, 控え("上書時"))
            ' セルを一つ選んでの Ctrl+S も上書き保存だけをし、そのセルの編集を始めない
            GetType(_MForm).GetMethod("PB右下_PBマウスアップ", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(画面, {New 行列番号クラス(3, 4), New 行列番号クラス(3, 4), 宣言.種どのDGV.中下})
            画面.プラ親父.編集されました = True
            メッセージに答えて実行(Sub() GetType(_MForm).GetMethod("Form1_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(画面, {画面, New KeyEventArgs(Keys.S Or Keys.Control)}))
            ' PB右下_PBマウスアップ is invoked to select cell (3,4) first; Ctrl+S sent through
            ' Form1_KeyDown must then save without starting an edit of that cell.
            Assert.False(画面.プラ親父.編集されました)
            Assert.False(共有メモリ.セル編集中です)

            画面.プラ親父.現在画像ID = 1
            メッセージに答えて実行(Sub() 画面.ボタン開く5履歴.DropDownItems(0).PerformClick())
            ' Opening from history brings back 4322, the ID written by the last save, not the 1
            ' set just before it.
            Assert.Equal(4322, 画面.プラ親父.現在画像ID)
            Assert.Equal(前の控え(1) + 1, 控え("起動時"))
            ' The stored full path is compared after turning backslashes into slashes, against the
            ' test path in upper case.
            Assert.Equal(パス.ToUpper(), 画面.プラ親父.現在ファイルフルパス.Replace("\", "/"))
            Assert.Equal("保存テスト.HTE", 画面.Text)

            共有メモリ.最近使ったファイルパス追加(Path.Combine(フォルダ, "無い.HTE"))
            画面.画面更新実行_最近使ったファイルドロップボタン更新()
            ' A missing file added to the front of the history gives only this one message and
            ' leaves the loaded data unchanged.
            Assert.Equal({"指定されたファイルがみつかりません"}, メッセージに答えて実行(Sub() 画面.ボタン開く5履歴.DropDownItems(0).PerformClick()))
            Assert.Equal(4322, 画面.プラ親父.現在画像ID)
        End Using
    End Sub

    ''' <summary>
    ''' ﾌｧｲﾙ ボタン：開くダイアログで選んだ工程表を読み込み、最近使ったファイルの先頭に載せる。
    ''' エラーファイルの修復は、編集中なら断ってファイルを選ばせない
    ''' </summary>
    <Fact>
    Public Sub 開く_ダイアログで選んだ工程表_修復は編集中なら断る()
        Dim パス As String = 工程表を置く("開くテスト.HTE", 555)
        Using 画面 = メイン画面を作る()
            ダイアログに答えて実行(Sub() 画面.ToolStripButton9.PerformButtonClick(), ファイル名で答える(パス), MsgBoxResult.No)
            Assert.Equal(555, 画面.プラ親父.現在画像ID)
            Assert.Equal(パス, 画面.ボタン開く5履歴.DropDownItems(0).Tag)
            Assert.False(画面.プラ親父.編集されました)

            画面.プラ親父.編集されました = True
            ' Message boxes get Yes and any file dialog is cancelled, so the refusal text must be
            ' the last one shown and the method must return False.
            Dim 文 = ダイアログに答えて実行(Sub() Assert.False(画面.ファイルコマンド_読込_ファイル開く_親父修復して閉じる()),
                               Sub(f) f.DialogResult = DialogResult.Cancel, MsgBoxResult.Yes)
            Assert.StartsWith("一旦、現在編集中のファイルを閉じて", 文.Last())
        End Using
    End Sub

    ''' <summary>
    ''' 起動の引数と同じ道筋で無いパスを開く：「ファイルが見つかりません。」だけを出し、今の工程表はそのままで履歴にも載らない
    ''' </summary>
    <Fact>
    Public Sub 無いパスを開くと知らせるだけで今の工程表が残る()
        Dim パス As String = Path.Combine(フォルダ, "無い.HTE")
        Using 画面 = メイン画面を作る()
            画面.プラ親父.現在画像ID = 4321
            ' Exactly one message is shown, and the current ID stays as it was.
            Assert.Equal({"ファイルが見つかりません。"}, メッセージに答えて実行(Sub() 画面.ファイルコマンド_指定ファイルパスを拡張子別に処理(パス)))
            Assert.Equal(4321, 画面.プラ親父.現在画像ID)
            Assert.DoesNotContain(パス, 共有メモリ.最近使ったファイルリスト)
        End Using
    End Sub

    ''' <summary>
    ''' 工程表や設定のファイルは、このプログラムの型と、そのファイルが持つ型（色・画像など）だけで読む。ほかの型があれば読まずに止める
    ''' </summary>
    <Fact>
    Public Sub ファイルの読込はほかの型を作らない()
        Dim パス As String = Path.Combine(フォルダ, "ほかの型.HTE")
        ' A StringCollection is not one of the accepted types, so loading it throws
        ' SerializationException.
        FSOクラス.SaveToBinaryFile(New Specialized.StringCollection From {"工程表"}, パス)
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Function() FSOクラス.LoadFromBinaryFile(パス))
        Dim 親父 As New 親父クラス()
        親父.画像追加してIDを返す(New Bitmap(4, 4))
        FSOクラス.SaveToBinaryFile(親父, パス)
        ' A Bitmap inside the saved object is one of the allowed types and comes back as a Bitmap.
        Assert.IsType(Of Bitmap)(CType(FSOクラス.LoadFromBinaryFile(パス), 親父クラス).画像リスト(0).画像フル)
    End Sub

    ''' <summary>
    ''' 起動時の「スタートします」ダイアログ：最近使ったファイルの一覧をダブルクリックするとそのファイルを開く
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub スタートダイアログ_最近使ったファイルを開く(ほかにもある As Boolean)
        Dim パス As String = 工程表を置く("スタート.HTE", 777)
        共有メモリ.最近使ったファイルリスト = New List(Of String)
        ' The most recent add goes to the front, so the target file is the first list item in both
        ' cases.
        If ほかにもある Then 共有メモリ.最近使ったファイルパス追加(Path.Combine(フォルダ, "ほか.HTE"))
        共有メモリ.最近使ったファイルパス追加(パス)
        Using 画面 = メイン画面を作る()
            Dim 開いた As New List(Of String)
            ダイアログに答えて実行(
                Sub()
                    画面.Show()
                    ' Show brings up the start dialog; DoEvents keeps messages flowing until ID
                    ' 777 is loaded or 10 seconds pass.
                    Dim 待ち = Now.AddSeconds(10)
                    While 画面.プラ親父.現在画像ID <> 777 AndAlso Now < 待ち
                        Application.DoEvents()
                    End While
                End Sub,
                Sub(f)
                    開いた.Add(f.GetType().Name)
                    Dim 一覧 = f.Controls.Find("Lファイルリスト", True).OfType(Of ListView).FirstOrDefault()
                    ' Any modal dialog without the file list is cancelled.
                    If 一覧 Is Nothing Then f.DialogResult = DialogResult.Cancel : Return
                    一覧.Items(0).Selected = True
                    ' OnMouseDoubleClick is protected, so it is called through reflection to
                    ' double-click the selected first item.
                    GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(一覧, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
                End Sub, MsgBoxResult.No)
            Assert.Contains("なにするダイアログ", 開いた)
            Assert.Equal(777, 画面.プラ親父.現在画像ID)
            Assert.Equal("スタート.HTE", 画面.Text)
        End Using
    End Sub

    ''' <summary>
    ''' 編集後に 終了：はい→上書き保存して閉じる（保存できなければ閉じない）、いいえ→保存せず閉じる、キャンセル→閉じない。
    ''' どの答えでも作業環境は書き出す
    ''' </summary>
    <Theory>
    <InlineData(MsgBoxResult.Yes, True, True)>
    <InlineData(MsgBoxResult.Yes, False, False, True)>
    <InlineData(MsgBoxResult.No, False, True)>
    <InlineData(MsgBoxResult.Cancel, False, False)>
    Public Sub 終了_変更の保存確認(答え As MsgBoxResult, 保存される As Boolean, 閉じる As Boolean, Optional フォルダが塞ぐ As Boolean = False)
        Using 画面 = メイン画面を作る()
            ' Reading Handle makes sure the window exists before 終了 is clicked.
            Dim 手 = 画面.Handle
            画面.プラ親父.現在フォルダフルパス = フォルダ & "\"
            画面.プラ親父.現在ファイル名 = "閉じる.HTE"
            画面.プラ親父.ポプリ設定.バックアップする_出力時 = False
            画面.プラ親父.編集されました = True
            ' A directory at the target file's path makes the save fail, which covers the case of
            ' answering Yes when saving is impossible.
            If フォルダが塞ぐ Then Directory.CreateDirectory(Path.Combine(フォルダ, "閉じる.HTE"))
            Dim 環境 As String = 宣言.パス_ファイル_自動保存ファイルパス_ポプリ設定()
            ' The workspace file is deleted first, so the last assertion shows it was rewritten
            ' for this answer.
            File.Delete(環境)
            ' Only the save-confirmation box gets the theory's answer; every other box gets Ok.
            Dim 文 = メッセージに答えて実行(Sub() 画面.終了ToolStripMenuItem.PerformClick(), Function(s) If(s.Contains("変更を保存"), 答え, MsgBoxResult.Ok))
            Assert.Contains("データの変更を保存しますか?", 文)
            Assert.Equal(フォルダが塞ぐ, 文.Contains("保存できませんでした"))
            Assert.Equal(保存される, File.Exists(Path.Combine(フォルダ, "閉じる.HTE")))
            Assert.Equal(閉じる, 画面.IsDisposed)
            Assert.Equal(Not 保存される, 画面.プラ親父.編集されました)
            Assert.True(File.Exists(環境))
        End Using
    End Sub

    ''' <summary>
    ''' オプションの履歴バックアップ「しない」と無保存警告の間隔は、終了時に作業環境へ書かれ次の起動で戻る。
    ''' 間隔を過ぎると編集時に警告し、次の警告時刻を間隔分先へ送る。「注意喚起しない」では警告しない
    ''' </summary>
    <Fact>
    Public Sub 作業環境_終了で覚えて次の起動で戻る_無保存警告()
        Using 画面 = メイン画面を作る()
            Dim 手 = 画面.Handle
            メッセージに答えて実行(Sub()
                             画面.B起動時バックしない.PerformClick()
                             画面.B上書時バックしない.PerformClick()
                             画面.B注意喚起15.PerformClick()
                             画面.終了ToolStripMenuItem.PerformClick()
                         End Sub)
            Assert.True(画面.IsDisposed)
        End Using
        共有メモリ.自動保存間隔 = 60
        Using 画面 = メイン画面を作る()
            With 画面.プラ親父.ポプリ設定
                Assert.False(.バックアップする_起動時)
                Assert.False(.バックアップする_出力時)
                Assert.Equal(15, .動作設定_自動保存間隔)
            End With
            Assert.False(画面.プラ今回上書バックアップする)
            Assert.Equal(15, 共有メモリ.自動保存間隔)

            共有メモリ.無保存警告時間 = Today
            Dim 文 = メッセージに答えて実行(Sub() 画面.画面更新_安藤さん())
            Assert.Single(文, Function(s) s.StartsWith("しばらくファイルを保存していません"))
            ' With a 15-minute interval, the next warning falls between 14 and 15 minutes from
            ' now.
            Assert.InRange(共有メモリ.無保存警告時間, Now.AddMinutes(14), Now.AddMinutes(15))

            メッセージに答えて実行(Sub() 画面.B注意喚起しない.PerformClick())
            共有メモリ.無保存警告時間 = Today
            Assert.Empty(メッセージに答えて実行(Sub() 画面.画面更新_安藤さん()))
        End Using
    End Sub

    ''' <summary>
    ''' 新しい工程表ウィザード：帳票選択で選んだ用紙と期間が工程表に入り、続く13の設定ダイアログを順に開いて最後まで進む
    ''' </summary>
    <Fact>
    Public Sub 新しい工程表ウィザード_帳票選択から最後まで()
        Using 画面 = メイン画面を作る()
            Dim 開いた As New List(Of String)
            Dim 文 = ダイアログに答えて実行(
                Sub() 画面.コマンド初期設定ウィザード(),
                Sub(f)
                    開いた.Add(f.GetType().Name)
                    Dim 選択 = TryCast(f, フォーム_帳票選択)
                    ' Only the paper selection is filled in; every later dialog is cancelled, and
                    ' Yes answers the message boxes.
                    If 選択 Is Nothing Then f.DialogResult = DialogResult.Cancel : Return
                    選択.RA4ヨコ.Checked = True
                    選択.D開始日.Value = New Date(2026, 4, 1)
                    選択.N日数.Value = 20
                    選択.Button1.PerformClick()
                End Sub, MsgBoxResult.Yes)
            Assert.Equal("フォーム_帳票選択", 開いた(0))
            ' One paper-selection dialog plus the 13 settings dialogs gives 14.
            Assert.Equal(14, 開いた.Count)
            Assert.Equal(種用紙サイズ.A4ヨコ, 画面.プラ親父.アプリ設定.帳票設定_用紙サイズ)
            ' The start plus 20 days becomes the end date, the same rule the dialog test checks.
            Assert.Equal(New Date(2026, 4, 1), 画面.プラ親父.アプリ設定.印刷開始日.デートタイム)
            Assert.Equal(New Date(2026, 4, 21), 画面.プラ親父.アプリ設定.印刷終了日.デートタイム)
            Assert.StartsWith("「タイトル編集」で初期設定ウィザードは完了です。", 文.Last())
        End Using
    End Sub

    ''' <summary>
    ''' 設定初期化：既定帳票設定・作業環境・最近使ったファイル・図形コピーの4ファイルを消す（この後の End は試さない）
    ''' </summary>
    <Fact>
    Public Sub 設定初期化_設定ファイルを消す()
        ' Any missing file is created with dummy content, so deletion is tested on all four.
        For Each パス In 設定ファイル達
            Directory.CreateDirectory(Path.GetDirectoryName(パス))
            If Not File.Exists(パス) Then File.WriteAllText(パス, "x")
        Next
        Using 画面 = メイン画面を作る()
            画面.設定初期化ファイル削除()
        End Using
        ' The path is passed as the failure message, so a failure names the file that was not
        ' deleted.
        Assert.All(設定ファイル達, Sub(パス) Assert.False(File.Exists(パス), パス))
    End Sub

End Class
