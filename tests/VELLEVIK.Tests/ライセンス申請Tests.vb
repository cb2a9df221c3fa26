Imports System.IO
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports ライセンスサーバー代役

''' <summary>
''' ライセンスキーのWEB申請フォーム（ユーザー情報フォーム）：段階３から８のチェックと、代役サーバーへの送信
''' </summary>
Public Class ライセンス申請Tests

    ''' <summary>
    ''' This is the button text expected once every check through stage 8 passes; at that point the
    ''' form waits for the important-items checkboxes.
    ''' </summary>
    Private Const 段階８の文 As String = "←重要事項にチェック" & vbCrLf & "してください"
    ''' <summary>
    ''' This is the button text before the checks have passed; a rejected input leaves the button
    ''' showing it.
    ''' </summary>
    Private Const チェック前の文 As String = "入力内容をチェックする"

    ''' <summary>
    ''' このアプリ（アプリ番号４）で、チェックを全部通る入力をしたフォーム。支払日は10日前
    ''' </summary>
    Private Shared Function 入力済みフォーム(決済番号 As Integer, 決済ID As String) As ユーザー情報フォーム
        Dim F As New ユーザー情報フォーム({"4", "1.2.3.4"})
        ' With 1 the send test expects php_PaymentMethod "銀行振込". The cases with 3 use a three-part
        ' ID of 3, 7 and 7 digits, while 1 uses two parts of 4 digits each.
        F.セットアプリ決済方法(決済番号)
        F.tx1使用ネーム.Text = "山田 太郎"
        F.tx2使用メール.Text = "taro@example.com"
        F.Tx3使用メール確認.Text = "taro@example.com"
        F.Tx4受信可能アドレス.Text = "taro@example.net"
        F.Tx5受信可能アドレス確認.Text = "taro@example.net"
        F.tx10ペイネーム.Text = "ヤマダハナコ"
        F.tx11ペイメール.Text = "hanako@example.com"
        F.Tx12ペイメール確認.Text = "hanako@example.com"
        F.tx13ペイ番号.Text = 決済ID
        ' The amount is given in full-width digits; the valid case expects it to be rewritten as
        ' "3500".
        F.tx6金額.Text = "３５００"
        ' Ten days back keeps the date real and well inside the two-year limit that one rejection
        ' case checks.
        Dim 支払日 As Date = Today.AddDays(-10)
        F.tx7年.Text = CStr(支払日.Year)
        F.tx8月.Text = CStr(支払日.Month)
        F.tx9日.Text = CStr(支払日.Day)
        Return F
    End Function

    ''' <summary>
    ''' Full-width digits, the long-sound mark and the full-width minus in the ID are rewritten as
    ''' ASCII, so "１２３４ー５６７８" becomes "1234-5678". The space in the user name is removed.
    ''' </summary>
    <Theory>
    <InlineData(1, "１２３４ー５６７８", "1234-5678")>
    <InlineData(3, "123ー1234567－1234567", "123-1234567-1234567")>
    Public Sub 正しい入力は一度のチェックで段階８まで進み欄が整えられる(決済番号 As Integer, 決済ID As String, 整えたID As String)
        Using F = 入力済みフォーム(決済番号, 決済ID)
            Dim 文 = メッセージに答えて実行(Sub() F.メインボタンクリック())
            ' An empty list means no message box was shown during the check.
            Assert.Empty(文)
            Assert.Equal(段階８の文, F.B送信ボタン.Text)
            Assert.Equal(整えたID, F.tx13ペイ番号.Text)
            Assert.Equal("山田太郎", F.tx1使用ネーム.Text)
            Assert.Equal("3500", F.tx6金額.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Each 変更 is a set of "field=value" pairs joined by "|" and applied over a valid form, and
    ''' 断りの頭 is the expected start of the first message. For example, "tx13ペイ番号=12345-678" keeps one
    ''' hyphen, but its parts have the wrong lengths.
    ''' </summary>
    <Theory>
    <InlineData(1, "tx1使用ネーム=", "使う人の名前が未記入です")>
    <InlineData(1, "Tx3使用メール確認=jiro@example.com", "使用者のメールアドレスと" & vbCrLf & "使用者『確認』のメールアドレスが異なります")>
    <InlineData(1, "tx2使用メール=taro.example.com|Tx3使用メール確認=taro.example.com", "使用者のメールアドレスの形式が不正です。")>
    <InlineData(1, "tx13ペイ番号=12345678", "振込決済IDにハイフン「-」がありません")>
    <InlineData(1, "tx13ペイ番号=1234-5678-1", "振込決済IDのハイフン「-」の数がおかしいです")>
    <InlineData(1, "tx13ペイ番号=12345-678", "振込決済IDの文字数が違います")>
    <InlineData(3, "tx13ペイ番号=123-12345671234567", "注文番号のハイフン「-」の数がおかしいです")>
    <InlineData(3, "tx13ペイ番号=123-1234567-123456", "注文番号の文字数が違います")>
    <InlineData(1, "tx6金額=3499", "記載の金額が不正です")>
    <InlineData(1, "tx7年=2001|tx8月=2|tx9日=29", "存在しない日付です。")>
    <InlineData(1, "tx7年=2000", "お支払日から２年以上経過しているようです。")>
    Public Sub 不正な入力は断られ段階８へ進まない(決済番号 As Integer, 変更 As String, 断りの頭 As String)
        ' The correct ID for each payment type is used, so only the fields named in 変更 differ from
        ' a passing form.
        Dim 正しいID As String = If(決済番号 = 1, "1234-5678", "123-1234567-1234567")
        Using F = 入力済みフォーム(決済番号, 正しいID)
            For Each 組 In 変更.Split("|"c)
                Dim 欄と値 = 組.Split("="c)
                ' Controls.Find searches child containers too. A value may be empty, which gives
                ' an empty field; a value that contains "=" would be cut at that sign.
                F.Controls.Find(欄と値(0), True)(0).Text = 欄と値(1)
            Next
            Dim 文 = メッセージに答えて実行(Sub() F.メインボタンクリック())
            ' Only the first message shown is compared.
            Assert.StartsWith(断りの頭, 文(0))
            Assert.Equal(チェック前の文, F.B送信ボタン.Text)
        End Using
    End Sub

    <Fact>
    Public Sub 送信は代役サーバーに断られ両方のログを書きフォームを戻す()
        ' 空いているポートで代役サーバーを立て、申請先の設定をそこへ向ける
        Dim 探し As New Sockets.TcpListener(IPAddress.Loopback, 0)
        探し.Start()
        ' Port 0 lets the system choose a free port; it is released again so that the stub server
        ' can bind it.
        Dim ポート As Integer = CType(探し.LocalEndpoint, IPEndPoint).Port
        探し.Stop()
        Dim 受付 As HttpListener = 代役サーバー.開始(ポート)
        ' The original target URL is kept and restored in Finally, so the changed setting lasts
        ' only for this test.
        Dim 設定 = Global.VELLEVIK.My.MySettings.Default
        Dim 元の申請先 As String = 設定.ライセンスキーWEB申請先URL
        設定.Item("ライセンスキーWEB申請先URL") = "http://127.0.0.1:" & ポート & "/"

        ' デスクトップは Windows では常にある
        Dim デスクトップ As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' CreateDirectory does nothing if the folder already exists.
        Directory.CreateDirectory(デスクトップ)
        ' Logs that were already on the desktop are recorded, so only the logs from this run are
        ' counted and deleted.
        Dim 前からのログ = Directory.GetFiles(デスクトップ, "【削除OK】*_WEB申請ログ_*.txt")
        Dim 元の文脈 = Threading.SynchronizationContext.Current
        ' A Windows Forms context is installed so that continuations of the asynchronous send come
        ' back to this thread and run while DoEvents pumps. The previous context is restored in
        ' Finally.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim 履歴ファイル As String = ""
        Dim 新しいログ As String() = {}
        Try
            Using F = 入力済みフォーム(1, "1234-5678")
                メッセージに答えて実行(Sub() F.メインボタンクリック())
                ' After the checks pass, ticking every checkbox moves the form to the stage where
                ' it can send.
                F.コマンド全部チェックをクリック()
                Assert.Equal("今の内容でWEB申請する", F.B送信ボタン.Text)

                ' The stub takes a single request on a pool thread and returns its body; it must
                ' already be waiting before the click sends.
                Dim 受信 = Threading.Tasks.Task.Run(Function() 代役サーバー.一件受けて断る(受付))
                Dim 文 = メッセージに答えて実行(
                    Sub()
                        F.メインボタンクリック()
                        ' Messages are pumped until the stub has answered and the form has
                        ' re-enabled the payment panel, for at most 15 seconds. The loop also ends
                        ' on timeout, so the asserts below show which part failed.
                        Dim 期限 As Date = Now.AddSeconds(15)
                        Do Until (受信.IsCompleted AndAlso F.PN支払情報.Enabled) OrElse Now > 期限
                            Application.DoEvents()
                            Threading.Thread.Sleep(20)
                        Loop
                    End Sub)

                新しいログ = Directory.GetFiles(デスクトップ, "【削除OK】*_WEB申請ログ_*.txt").Except(前からのログ).ToArray()
                Assert.True(受信.IsCompleted, "代役サーバーに申請が届かない")
                ' The request body is JSON. Its php_webid names the history file and also appears
                ' in the desktop log.
                Dim 受けた = JObject.Parse(受信.Result)
                履歴ファイル = Path.Combine(宣言.パス_フォルダ_申請ログ保存先(), CStr(受けた("php_webid")) & ".txt")
                Assert.Equal("4", CStr(受けた("php_softid")))
                Assert.Equal("1.2.3.4", CStr(受けた("php_ver")))
                Assert.Equal("銀行振込", CStr(受けた("php_PaymentMethod")))
                Assert.StartsWith("KEY = ", CStr(受けた("php_key")))
                ' The stub's refusal text must appear inside the communication-error message.
                Assert.Contains(文, Function(s) s.StartsWith("通信エラーが発生しました") AndAlso s.Contains(代役サーバー.断りの文))
                ' The payment panel must be enabled again after the failed send, so that the form
                ' can be edited once more.
                Assert.True(F.PN支払情報.Enabled)

                Assert.True(File.Exists(履歴ファイル), "申請履歴のファイルがない")
                Assert.Single(新しいログ)
                Assert.Contains(CStr(受けた("php_webid")), File.ReadAllText(新しいログ(0)))
            End Using
        Finally
            ' Cleanup always runs. 履歴ファイル stays "" if the test failed before the body was parsed,
            ' and in that case nothing is deleted.
            Threading.SynchronizationContext.SetSynchronizationContext(元の文脈)
            設定.Item("ライセンスキーWEB申請先URL") = 元の申請先
            受付.Close()
            If 履歴ファイル <> "" Then File.Delete(履歴ファイル)
            For Each ログ In 新しいログ
                File.Delete(ログ)
            Next
        End Try
    End Sub

End Class
