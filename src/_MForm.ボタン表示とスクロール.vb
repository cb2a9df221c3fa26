Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

#Region "新画面更新"


    ''' <summary>
    ''' Enables the text and shape buttons of the context menus together, the same as calling
    ''' 文字ボタンオンCMS and then 図形ボタンオンCMS.
    ''' </summary>
    Public Sub ネットボタンオンCMS()
        字ボ11色.Enabled = True
        字ボ12フォント名.Enabled = True
        字ボ13サイズ.Enabled = True

        図ボ11工程線.Enabled = True
        図ボ12バー.Enabled = True
        図ボ13枠線.Enabled = True
        図ボ14線色.Enabled = True
        図ボ15背景色.Enabled = True

    End Sub
    ''' <summary>
    ''' The On/Off pairs below set Enabled on the same fixed group of buttons. The CMS variants
    ''' drive the 字ボ1x/図ボ1x buttons and the others drive the 字ボ1–5/図ボ1–6 buttons, so keep each
    ''' pair's button lists identical.
    ''' </summary>
    Public Sub 文字ボタンオンCMS()
        字ボ11色.Enabled = True
        字ボ12フォント名.Enabled = True
        字ボ13サイズ.Enabled = True
    End Sub

    Public Sub 文字ボタンオフCMS()
        字ボ11色.Enabled = False
        字ボ12フォント名.Enabled = False
        字ボ13サイズ.Enabled = False
    End Sub

    Public Sub 図形ボタンオンCMS()
        図ボ11工程線.Enabled = True
        図ボ12バー.Enabled = True
        図ボ13枠線.Enabled = True
        図ボ14線色.Enabled = True
        図ボ15背景色.Enabled = True
    End Sub

    Public Sub 図形ボタンオフCMS()
        図ボ11工程線.Enabled = False
        図ボ12バー.Enabled = False
        図ボ13枠線.Enabled = False
        図ボ14線色.Enabled = False
        図ボ15背景色.Enabled = False
    End Sub

    Public Sub 図形ボタンオン()
        図ボ1ハッチ種.Enabled = True
        図ボ2線色.Enabled = True
        図ボ3ネット線種.Enabled = True
        図ボ5バー種.Enabled = True
        図ボ6枠線種.Enabled = True
    End Sub

    Public Sub 図形ボタンオフ()
        図ボ1ハッチ種.Enabled = False
        図ボ2線色.Enabled = False
        図ボ3ネット線種.Enabled = False
        図ボ5バー種.Enabled = False
        図ボ6枠線種.Enabled = False
    End Sub

    Public Sub 文字ボタンオン()
        字ボ1フォント名.Enabled = True
        字ボ2サイズ.Enabled = True
        字ボ3色.Enabled = True
        字ボ4配置.Enabled = True
        字ボ5スタイル.Enabled = True
    End Sub

    Public Sub 文字ボタンオフ()
        字ボ1フォント名.Enabled = False
        字ボ2サイズ.Enabled = False
        字ボ3色.Enabled = False
        字ボ4配置.Enabled = False
        字ボ5スタイル.Enabled = False
    End Sub

#End Region

#Region "旧画面更新"

    ''' <summary>
    ''' Refreshes every toolbar button, check mark, icon, cursor and enable state from the current
    ''' settings and the shared memory. The font commands call it after each change, so it must not
    ''' change the document itself.
    ''' </summary>
    Public Sub 画面更新_ボタン更新()
        ' ck is always True and serves as the matching value in the Select Case True blocks below.
        Dim ck As Boolean = True

        If プラ親父.工程要素くん.進捗くん.進捗線表示する = True Then
            ボタン進捗.Visible = True
        Else
            ボタン進捗.Visible = False
        End If

        If Not IsNothing(プラ親父.工程要素くん.出来高くん) Then
            ボタン出来高編集.Visible = True
        Else
            ボタン出来高編集.Visible = False
        End If

        If プラ親父.ポプリ設定.連続入力する = True Then
            ボタン連続.Image = My.Resources.Resources._018連続連続
            ボタン連続.Text = "連続"
        Else
            ボタン連続.Image = My.Resources.Resources._018連続単発
            ボタン連続.Text = "単発"
        End If

        ' Any paper size outside these eight cases leaves the button with its previous image.
        Select Case プラ親父.アプリ設定.帳票設定_用紙サイズ
            Case 宣言.種用紙サイズ.A1タテ : 用紙ボタン.Image = My.Resources.Resources._013用紙A1タテ
            Case 宣言.種用紙サイズ.A1ヨコ : 用紙ボタン.Image = My.Resources.Resources._013用紙A1ヨコ
            Case 宣言.種用紙サイズ.A2タテ : 用紙ボタン.Image = My.Resources.Resources._013用紙A2タテ
            Case 宣言.種用紙サイズ.A2ヨコ : 用紙ボタン.Image = My.Resources.Resources._013用紙A2ヨコ
            Case 宣言.種用紙サイズ.A3タテ : 用紙ボタン.Image = My.Resources.Resources._013用紙A3タテ
            Case 宣言.種用紙サイズ.A3ヨコ : 用紙ボタン.Image = My.Resources.Resources._013用紙A3ヨコ
            Case 宣言.種用紙サイズ.A4タテ : 用紙ボタン.Image = My.Resources.Resources._013用紙A4タテ
            Case 宣言.種用紙サイズ.A4ヨコ : 用紙ボタン.Image = My.Resources.Resources._013用紙A4ヨコ
        End Select

        TBタイトル名.Text = プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列

        If プラ親父.ポプリ設定.スナップ図形分割する = True Then
            ボタンスナップ.Image = My.Resources.Resources._017図スナップオン
        Else
            ボタンスナップ.Image = My.Resources.Resources._017図スナップオフ
        End If

        ' Only a value of exactly 1 shows the one-day icon. Any other split count shows the
        ' half-day icon.
        If プラ親父.ポプリ設定.日分割数_工程 = 1 Then
            ボタン半日.Image = My.Resources.Resources._016スナップ半日オフ
            ボタン半日.Text = "一日"
        Else
            ボタン半日.Image = My.Resources.Resources._016スナップ半日オン
            ボタン半日.Text = "半日"
        End If

        ' Each backup setting drives a pair of menu items, so exactly one item of each pair is
        ' checked.
        If プラ親父.ポプリ設定.バックアップする_起動時 = True Then
            B起動時バックする.Checked = True
            B起動時バックしない.Checked = False
        Else
            B起動時バックする.Checked = False
            B起動時バックしない.Checked = True
        End If

        If プラ親父.ポプリ設定.バックアップする_出力時 = True Then
            B上書時バックする.Checked = True
            B上書時バックしない.Checked = False
        Else
            B上書時バックする.Checked = False
            B上書時バックしない.Checked = True
        End If

        ' All interval items are cleared first, so at most one ends up checked. With auto-save
        ' off, 'none' is checked and the GoTo skips the interval match. An interval other than 15,
        ' 30, 60 or 120 leaves all four interval items unchecked.
        B注意喚起しない.Checked = False
        B注意喚起15.Checked = False
        B注意喚起30.Checked = False
        B注意喚起60.Checked = False
        B注意喚起120.Checked = False
        If プラ親父.ポプリ設定.動作設定_自動保存する = True Then
        Else
            B注意喚起しない.Checked = True
            GoTo C3
        End If
        Select Case プラ親父.ポプリ設定.動作設定_自動保存間隔
            Case 15 : B注意喚起15.Checked = True
            Case 30 : B注意喚起30.Checked = True
            Case 60 : B注意喚起60.Checked = True
            Case 120 : B注意喚起120.Checked = True
        End Select


C3:
        プラ親父.ポプリ設定.アイコンビットマップ更新(プラ親父)
        ' Each group of ten selects one highlighter colour icon. For example, 23 shows the blue
        ' icon, while both 0 and 1–4 show magenta. Unlisted values keep the previous image.
        Select Case プラ親父.ポプリ設定.現在図形ぼ種
            Case 0 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色01マゼンダ
            Case 1, 2, 3, 4 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色01マゼンダ
            Case 11, 12, 13, 14 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色02赤
            Case 21, 22, 23, 24 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色03青
            Case 31, 32, 33, 34 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色04みどり
            Case 41, 42, 43, 44 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色05むらさき
            Case 51, 52, 53, 54 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色06きいろ
            Case 61, 62, 63, 64 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色07オレンジ
            Case 71, 72, 73, 74 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色08灰濃
            Case 81, 82, 83, 84 : T右蛍光ボタン.Image = My.Resources.Resources._2209蛍光色09灰薄
        End Select

        Dim af As Boolean
        af = プラ親父.ポプリ設定.画面表示タイトル枠表示する

        ' Select Case True runs the first case whose expression is True. With the title frame
        ' shown, the main toolbars and the outer panel are disabled and every view is greyed out.
        ' Hiding the frame re-enables them.
        Select Case True
            Case af = False
                TS上小.Visible = True
                タイトルTS.Visible = False
                タイトルパネル外.Visible = False
                BTNタイトル開閉.Image = My.Resources.Resources._004開閉下
                ツールバー右.Enabled = True
                TS左大.Enabled = True
                パネル外.Enabled = True

            Case af = ck 'True
                TS上小.Visible = False
                タイトルパネル外.Visible = True
                タイトルTS.Visible = True
                画面更新_タイトル枠()
                BTNタイトル開閉.Image = My.Resources.Resources._004開閉上

                ツールバー右.Enabled = False
                TS左大.Enabled = False
                パネル外.Enabled = False
                画面更新_仮描画_画面ロックグレーアウト()

            Case Else

        End Select
        BtnモードBセル.Checked = False
        BtnモードC選択.Checked = False
        BtnモードD工程線.Checked = False
        BtnモードE点線.Checked = False
        BtnモードFバー.Checked = False


        ' Every edit button is unchecked first. The paste, insert, rectangle, format-copy and
        ' format-pick modes check the selection button, and G連結線モード leaves all five unchecked.
        Select Case 共有メモリ.編集モード
            Case 宣言.種モード編集モード.Bセルモード : BtnモードBセル.Checked = True
            Case 宣言.種モード編集モード.C範囲モード : BtnモードC選択.Checked = True
            Case 宣言.種モード編集モード.D工程線モード : BtnモードD工程線.Checked = True
            Case 宣言.種モード編集モード.E点線モード : BtnモードE点線.Checked = True
            Case 宣言.種モード編集モード.Fバーモード : BtnモードFバー.Checked = True
            Case 宣言.種モード編集モード.H工程図貼付中 : BtnモードC選択.Checked = True
            Case 宣言.種モード編集モード.I図形挿入中 : BtnモードC選択.Checked = True
            Case 宣言.種モード編集モード.Jレクト図形モード : BtnモードC選択.Checked = True
            Case 宣言.種モード編集モード.K書式コピー : BtnモードC選択.Checked = True
            Case 宣言.種モード編集モード.L書式ゲッツ : BtnモードC選択.Checked = True
            Case Else
        End Select

        図ボ1ハッチ種.Image = 共有メモリ.アイコン現在背景
        図ボ2線色.Image = 共有メモリ.アイコン現在線色
        ' Picks the cursor for the current mode and assigns it to PB中下 only. In the line and
        ' dotted-line modes, the line-type icon is also switched to match.
        Select Case 共有メモリ.編集モード
            Case 宣言.種モード編集モード.Bセルモード : 共有メモリ.現在のカーソル = 共有メモリ.カーソルセル
            Case 宣言.種モード編集モード.C範囲モード : 共有メモリ.現在のカーソル = 共有メモリ.カーソル図形選択
            Case 宣言.種モード編集モード.D工程線モード
                共有メモリ.現在のカーソル = 共有メモリ.カーソル工程線
                図ボ3ネット線種.Image = 共有メモリ.アイコン現在ネット線種
            Case 宣言.種モード編集モード.E点線モード
                共有メモリ.現在のカーソル = 共有メモリ.カーソル点線
                図ボ3ネット線種.Image = 共有メモリ.アイコン現在点線線種
            Case 宣言.種モード編集モード.Fバーモード
                ' Only the block bar kind (バ6ブロ) uses the block cursor, and every other bar kind
                ' uses the bar cursor.
                Select Case プラ親父.ポプリ設定.現在バー種
                    Case Is = 宣言.布種.バ6ブロ : 共有メモリ.現在のカーソル = 共有メモリ.カーソルブロ
                    Case Else : 共有メモリ.現在のカーソル = 共有メモリ.カーソルバー
                End Select
            Case 宣言.種モード編集モード.G連結線モード : 共有メモリ.現在のカーソル = 共有メモリ.カーソル連結
            Case 宣言.種モード編集モード.H工程図貼付中 : 共有メモリ.現在のカーソル = 共有メモリ.カーソルコピー
            Case 宣言.種モード編集モード.I図形挿入中 : 共有メモリ.現在のカーソル = Cursors.Default
            Case 宣言.種モード編集モード.Jレクト図形モード : 共有メモリ.現在のカーソル = Cursors.Default
            Case 宣言.種モード編集モード.K書式コピー : 共有メモリ.現在のカーソル = 共有メモリ.スポイト空オフ
            Case 宣言.種モード編集モード.L書式ゲッツ : 共有メモリ.現在のカーソル = 共有メモリ.カーソルペン選ぶオフ

            Case Else : 共有メモリ.現在のカーソル = Cursors.Default
        End Select
        PB中下.Cursor = 共有メモリ.現在のカーソル

        Select Case プラ親父.ポプリ設定.現在バー種
            Case 宣言.布種.バ1矢 : 図ボ5バー種.Image = My.Resources.Resources._017バー矢矢
            Case 宣言.布種.バ2角 : 図ボ5バー種.Image = My.Resources.Resources._017バー角角
            Case 宣言.布種.バ3面 : 図ボ5バー種.Image = My.Resources.Resources._017バー角斜
            Case 宣言.布種.バ4片面 : 図ボ5バー種.Image = My.Resources.Resources._017バー片面
            Case 宣言.布種.バ5角矢 : 図ボ5バー種.Image = My.Resources.Resources._017バー角矢
            Case 宣言.布種.バ6ブロ : 図ボ5バー種.Image = My.Resources.Resources._017バーブロ
            Case 宣言.布種.バ7矢無 : 図ボ5バー種.Image = My.Resources.Resources._017バ無矢矢
        End Select
        図ボ6枠線種.Image = 共有メモリ.アイコン現在枠線

        Select Case プラ親父.ポプリ設定.現在図形塗潰
            Case 宣言.種作図円塗.白 : TS端部塗潰.Image = My.Resources.Resources._009塗潰白
            Case 宣言.種作図円塗.黒 : TS端部塗潰.Image = My.Resources.Resources._009塗潰黒
            Case 宣言.種作図円塗.透 : TS端部塗潰.Image = My.Resources.Resources._009塗潰透
        End Select


        Select Case プラ親父.アプリ設定.右下枠_表示する
            Case False
                パネル右.Visible = False
                BTN備考開閉.Image = My.Resources.Resources._004開閉左
            Case ck
                パネル右.Visible = True
                BTN備考開閉.Image = My.Resources.Resources._004開閉右
            Case Else

        End Select
        ' When the document fails this check, the toolbars and every cell and shape context menu
        ' are disabled, the read-only label is shown and the strips turn dark orange. Otherwise
        ' all of them are restored to the system control colour.
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            TS左大.Enabled = False
            ツールバー右.Enabled = False
            CMSセル中上.Enabled = False
            CMS布袋.Enabled = False
            CMSセル左下右下.Enabled = False
            CMSセル行.Enabled = False
            CMSセル列.Enabled = False
            CMSセル中下.Enabled = False
            読取専用ラベル.Visible = True
            Dim ch As Color = System.Drawing.Color.DarkOrange
            StatusStrip1.BackColor = ch
            TS左大.BackColor = ch
            TS上小.BackColor = ch
            ツールバー右.BackColor = ch

        Else
            TS左大.Enabled = True
            ツールバー右.Enabled = True
            CMSセル中上.Enabled = True
            CMS布袋.Enabled = True
            CMSセル左下右下.Enabled = True
            CMSセル行.Enabled = True
            CMSセル列.Enabled = True
            CMSセル中下.Enabled = True
            読取専用ラベル.Visible = False
            Dim ch As Color = System.Drawing.SystemColors.Control
            StatusStrip1.BackColor = ch
            TS左大.BackColor = ch
            TS上小.BackColor = ch
            ツールバー右.BackColor = ch

        End If
        ' When the list is Nothing, the button keeps whatever visibility it had before.
        If Not IsNothing(プラ親父.工程要素くん.オプ注意_たてマイルリスト) Then
            If プラ親父.工程要素くん.オプ注意_たてマイルリスト.Count > 0 Then
                TSたてマイル.Visible = True
            Else
                TSたてマイル.Visible = False
            End If
        End If

        画面更新実行_最近使ったファイルドロップボタン更新()

    End Sub

    ''' <summary>
    ''' The drop-down is cleared and rebuilt from the recent-file list on every call, so entries
    ''' never accumulate between refreshes.
    ''' </summary>
    Public Sub 画面更新実行_最近使ったファイルドロップボタン更新()
        ボタン開く5履歴.DropDownItems.Clear()
        Dim cF As Integer = 30
        Dim cC As Integer = 0
        For Each データ As String In 共有メモリ.最近使ったファイルリスト
            cC += 1
            画面更新実行_カスタムボタン追加(データ, ボタン開く5履歴)
        Next
    End Sub

    ''' <summary>
    ''' Text and Tag both hold the full path, and every item shares one Click handler. The clicked
    ''' item therefore carries which file it refers to.
    ''' </summary>
    Private Sub 画面更新実行_カスタムボタン追加(ByVal 引ファイルパス As String, ByVal 引ドロップボタン As ToolStripMenuItem)
        ' カスタムメニュー項目を生成
        Dim 新メニュー項目 As New ToolStripMenuItem
        新メニュー項目.Text = 引ファイルパス
        新メニュー項目.Tag = 引ファイルパス

        ' カスタムメニュー項目のイベントハンドラを設定
        AddHandler 新メニュー項目.Click, AddressOf ファイルコマンド_読込_イベント_最近使ったファイル読込

        ' メニュー項目を親メニューに追加
        引ドロップボタン.DropDownItems.Add(新メニュー項目)
    End Sub

#End Region

#Region "旧コマンド入れ物"

    ''' <summary>
    ''' Undo is enabled only when 安藤リスト holds at least two entries, so with a single entry it stays
    ''' off. Redo is enabled as soon as 里道リスト holds any entry. The unsaved-change warning runs only
    ''' when auto-save is on, 無保存警告時間 is not earlier than today, and the current time has already
    ''' passed it.
    ''' </summary>
    Public Sub 画面更新_安藤さん()

        画面更新_コマンド文字更新(安藤さん.今文字)
        If 安藤さん.安藤リスト.Count > 1 Then
            元に戻すボタン2.Enabled = True
        Else
            元に戻すボタン2.Enabled = False
        End If

        If 安藤さん.里道リスト.Count > 0 Then
            やり直しボタン2.Enabled = True
        Else
            やり直しボタン2.Enabled = False
        End If
        If 共有メモリ.無保存警告時間 < Today Then
        Else
            If プラ親父.ポプリ設定.動作設定_自動保存する = True Then
                If Date.Now > 共有メモリ.無保存警告時間 Then
                    コマンド無保存時警告実行()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Line breaks are stripped so that the status label and the log entry each stay on a single
    ''' line.
    ''' </summary>
    Public Sub 画面更新_コマンド文字更新(ByVal 文字列 As String)
        文字列 = 文字列.Replace(vbCrLf, "")
        文字列 = 文字列.Replace(vbCr, "")
        文字列 = 文字列.Replace(vbLf, "")
        LBコマンド.Text = 文字列
        共有メモリ.ログ記録(文字列)
    End Sub

#End Region

#Region "印刷まわり"

    ''' <summary>
    ''' Each folder goes through the same helper in turn.
    ''' </summary>
    Public Sub 初回フォルダとファイル作成()
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内エラー)
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内バックアップ)
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内他ファイル)
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内_見積書保存先)
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内_帳票設定保存先)
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内_動作設定保存先)
        FSOフォルダ作成_例外処理後(パス_フォルダ_マイドキュ内TEMP)
    End Sub

    ''' <summary>
    ''' If the file at the path returned by SHELLDeleteFPS is missing, a new TestClass is created,
    ''' RockpertsDELL is called, and the method returns. If reading the file throws, a message is
    ''' shown and a new TestClass replaces it, without the RockpertsDELL call.
    ''' </summary>
    Public Sub ShellDELETE()

        Dim atu As String = SHELLDeleteFPS()

        If System.IO.File.Exists(atu) Then
        Else
            TsetDLL = New TestClass
            TsetDLL.RockpertsDELL()
            Exit Sub
        End If

        Try
            TsetDLL = LoadFromBinaryFile(atu)
        Catch ex As Exception
            MsgBox("設定読込時にｴﾗｰとなりました、設定を初期化します")
            TsetDLL = New TestClass
        End Try

    End Sub

    ''' <summary>
    ''' Opens the file read-only, deserializes one object with BinaryFormatter and returns it
    ''' untyped, so the caller casts it. A missing or corrupt file throws to the caller.
    ''' </summary>
    Shared Function LoadFromBinaryFile(ByVal path As String) As Object

        Dim fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        Dim obj = bf.Deserialize(fs)

        fs.Close()
        fs.Dispose()

        Return obj

    End Function

    ''' <summary>
    ''' The current process is in the list itself, so UBound is 0 for a single instance (False) and
    ''' 1 or more once a second one runs (True).
    ''' </summary>
    Public Function 判定_多重起動しています() As Boolean
        Dim アトカレントプロセス名 As String = Process.GetCurrentProcess.ProcessName
        Dim 同名プロセスリスト() As Process = System.Diagnostics.Process.GetProcessesByName(アトカレントプロセス名)
        If UBound(同名プロセスリスト) > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Runs once, after the form is first shown. It redraws, closes the splash, shows the first-run
    ''' dialog only once, cycles the edit mode three times and cancels, and reports the licence
    ''' state. It then either opens a file given on the command line or asks the user what to do.
    ''' </summary>
    Private Sub フォーム_メイン窓_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.ImeMode = ImeMode.[On]

        画面更新_全て()
        印刷範囲の左を画面に合わす()

        スプラッシュ.終了せよ()
        If プラ親父.ポプリ設定.初回起動です = True Then
            Dim アトファイル As New 初回起動時のチェックボックス
            アトファイル.ShowDialog()
            プラ親父.ポプリ設定.初回起動です = False
        End If

        コマンドキャンセル()

        コマンド編集モード順番切替()
        コマンド編集モード順番切替()
        コマンド編集モード順番切替()
        コマンドキャンセル()
        Select Case 共有メモリ.承認状態くん
            Case 共有メモリ.起動状態フラグ.試験
                MsgBox("1年ライセンスキーの認証期間が終了しました。" & vbCrLf &
                        "22日以上の工程表は読み取り専用で動作します ")
            Case Else
        End Select
        Select Case 共有メモリ.起動状態くん
            Case 共有メモリ.起動状態フラグ.閲覧
                MsgBox("お試し期間が終了しました。" & vbCrLf & "22日以上の工程表は読み取り専用で動作します ")
            Case 共有メモリ.起動状態フラグ.無料
                MsgBox("フリーソフト版で起動します" & vbCrLf & "22日以上の工程表は読み取り専用で動作します ")
            Case Else
        End Select

        Dim args() As String = System.Environment.GetCommandLineArgs()
        ' args(0) is the program path, so exactly one argument opens that file and skips the start
        ' dialog. Two or more arguments fall through to the dialog.
        If args.Length > 1 Then
            If args.Length = 2 Then
                Dim アトパス As String = args(1)
                ファイルコマンド_指定ファイルパスを拡張子別に処理(アトパス)
                プラ親父.編集されました = False
                コマンドキャンセル()
                Exit Sub
            End If
        End If

        プラ親父.編集されました = False
        Dim アトダイア As New なにするダイアログ
        If 共有メモリ.最近使ったファイルリスト.Count > 0 Then
            アトダイア.最近使ったファイルセット(共有メモリ.最近使ったファイルリスト)
        End If
        アトダイア.ShowDialog()

        ' The dialog's three outcomes are tested in this order, and if none is set the form simply
        ' stays empty.
        If アトダイア.作成する = True Then
            コマンド初期設定ウィザード()
        ElseIf アトダイア.ファイル選びます = True Then
            ファイルコマンド_読込_ファイル開く_親父または子明細(False)
        ElseIf アトダイア.ファイル開きます = True Then
            Dim atu As String = アトダイア.決定ファイルパス
            If 判定_ファイルは存在します(atu) = True Then
                ファイルコマンド_指定ファイルパスを拡張子別に処理(atu)
                プラ親父.編集されました = False
                コマンドキャンセル()
            Else
                MsgBox("ファイルが見つかりませんでした")
            End If
        End If
    End Sub
#End Region

#Region "スクロール関連"


    ''' <summary>
    ''' AutoScrollPosition reads back negative offsets but is set with positive ones, which is why
    ''' Abs is applied here. Together with the next handler, this keeps the scroll position from
    ''' jumping when the handle panel takes focus.
    ''' </summary>
    Private Sub パネルハンドル用Enter(sender As Object, e As EventArgs) Handles パネルハンドル用.Enter
        preScrollPos = New System.Drawing.Point(Math.Abs(AutoScrollPosition.X), Math.Abs(AutoScrollPosition.Y))
    End Sub

    ''' <summary>
    ''' The saved position is restored once and then cleared. 連動中です stops the resulting
    ''' LocationChanged events of PB左下 and PB右下 from moving the handle back in a loop. The handle's
    ''' Top drives both lower side views, and its Left drives PB中上.
    ''' </summary>
    Private Sub パネルハンドルLocationChanged(sender As Object, e As EventArgs) Handles パネルハンドル用.LocationChanged
        If preScrollPos IsNot Nothing Then
            AutoScrollPosition = CType(preScrollPos, System.Drawing.Point)
            preScrollPos = Nothing
        End If


        If 連動中です = True Then
            Exit Sub
        End If
        連動中です = True
        Dim ナカジマT As Integer = パネルハンドル用.Top
        Dim ナカジマL As Integer = パネルハンドル用.Left
        PB左下.Top = ナカジマT
        PB右下.Top = ナカジマT
        PB中上.Left = ナカジマL
        連動中です = False
    End Sub

    ''' <summary>
    ''' Vertical movement of the left lower view is copied to the handle and to the right lower
    ''' view, under the same re-entry guard.
    ''' </summary>
    Private Sub PB左下_LocationChanged(sender As Object, e As EventArgs) Handles PB左下.LocationChanged
        If 連動中です = True Then
            Exit Sub
        End If
        連動中です = True
        Dim atu As Integer = PB左下.Top
        パネルハンドル用.Top = atu
        PB右下.Top = atu
        連動中です = False
    End Sub


    ''' <summary>
    ''' Mirror of the left handler: the right lower view's Top is copied to the left view and to the
    ''' handle.
    ''' </summary>
    Private Sub PB右下_LocationChanged(sender As Object, e As EventArgs) Handles PB右下.LocationChanged
        If 連動中です = True Then
            Exit Sub
        End If
        連動中です = True
        Dim atu As Integer = PB右下.Top
        PB左下.Top = atu
        パネルハンドル用.Top = atu
        連動中です = False
    End Sub

#End Region

#Region "PB"


    ''' <summary>
    ''' Greys out all six views together while the title frame locks the screen.
    ''' </summary>
    Public Sub 画面更新_仮描画_画面ロックグレーアウト()

        PB左上.仮描画_画面ロックグレーアウト()
        PB中上.仮描画_画面ロックグレーアウト()
        PB右上.仮描画_画面ロックグレーアウト()
        PB左下.仮描画_画面ロックグレーアウト()
        PB中下.仮描画_画面ロックグレーアウト()
        PB右下.仮描画_画面ロックグレーアウト()
    End Sub

    Public Sub 全PBリフレッシュ()
        PB左上.装飾クリア()
        PB中上.装飾クリア()
        PB右上.装飾クリア()
        PB左下.装飾クリア()
        PB中下.装飾クリア()
        PB右下.装飾クリア()
    End Sub

    ''' <summary>
    ''' Clears the decoration of every view and replaces all five selection lists with new empty
    ''' ones. Code holding the old list objects no longer sees the current selection.
    ''' </summary>
    Public Sub 全選択セルニュー()
        全PBリフレッシュ()
        選択列リスト = New List(Of Integer)
        選択行リスト = New List(Of Integer)
        選択セルリスト左 = New List(Of 行列番号クラス)
        選択セルリスト中 = New List(Of 行列番号クラス)
        選択セルリスト右 = New List(Of 行列番号クラス)

    End Sub

#End Region

#Region "セルを4近傍に移動"
    ''' <summary>
    ''' The move helper updates the selection lists and the current cell and returns True only if
    ''' the cell actually moved. Only then are the views cleared, scrolled and redrawn. The right
    ''' and down moves also receive プラ親父.
    ''' </summary>
    Public Sub 矢印コマンド_右ボタン()
        Dim atu As Boolean
        atu = 窓判定_セル右に移動_選択リスト更新(選択セルリスト左, 選択セルリスト中, 選択セルリスト右, カレントセル, プラ親父)
        If atu = True Then
            全PBリフレッシュ()
            カレントセルまでスクロール右()
            画面更新_選択セルを描画()
        End If
    End Sub

    Public Sub 矢印コマンド_左ボタン()
        Dim atu As Boolean
        atu = 窓判定_セル左に移動_選択リスト更新(選択セルリスト左, 選択セルリスト中, 選択セルリスト右, カレントセル)
        If atu = True Then
            全PBリフレッシュ()
            カレントセルまでスクロール左()
            画面更新_選択セルを描画()
        End If
    End Sub

    Public Sub 矢印コマンド_上ボタン()
        Dim atu As Boolean
        atu = 窓判定_セル上に移動_選択リスト更新(選択セルリスト左, 選択セルリスト中, 選択セルリスト右, カレントセル)
        If atu = True Then
            全PBリフレッシュ()
            カレントセルまでスクロール上()
            画面更新_選択セルを描画()
        End If
    End Sub

    Public Sub 矢印コマンド_下ボタン()
        Dim atu As Boolean
        atu = 窓判定_セル下に移動_選択リスト更新(選択セルリスト左, 選択セルリスト中, 選択セルリスト右, カレントセル, プラ親父)
        If atu = True Then
            全PBリフレッシュ()
            カレントセルまでスクロール下()
            画面更新_選択セルを描画()
        End If
    End Sub

#End Region

#Region "スクロールおよび画面表示範囲"

    ''' <summary>
    ''' Negating the current AutoScrollPosition gives the positive offset, and x and y are added to
    ''' it as deltas. For example, a reading of (-100,-40) with x=30, y=0 sets (130,40).
    ''' </summary>
    Public Sub スクロールバー移動(ByVal x As Integer, ByVal y As Integer)
        パネル中下.AutoScrollPosition = New Point(-パネル中下.AutoScrollPosition.X + x, -パネル中下.AutoScrollPosition.Y + y)
    End Sub

    ''' <summary>
    ''' The column's screen left plus the handle's Left gives its position inside the visible area.
    ''' A negative result means the column starts off the left edge, and the view scrolls by that
    ''' amount. For example, 200 + (-350) = -150 scrolls 150 to the left.
    ''' </summary>
    Public Sub カレントセルまでスクロール左()
        '似た関数gotoスクロールがある要注意
        Dim atu As Integer = プラ親父.工程要素くん.中列リスト(カレントセル.列).画面左P '印刷範囲ふくむ
        Dim AtuHandle As Integer = atu + パネルハンドル用.Left
        If AtuHandle < 0 Then
            スクロールバー移動(AtuHandle, 0)
        End If
    End Sub

    ''' <summary>
    ''' If the column's right edge lies past the visible width, the view scrolls right by the
    ''' excess. For example, 900 + (-100) = 800 against a width of 600 scrolls by 200.
    ''' </summary>
    Public Sub カレントセルまでスクロール右()
        Dim atu As Integer = プラ親父.工程要素くん.中列リスト(カレントセル.列).画面右P '印刷範囲ふくむ
        Dim AtuHandle As Integer = atu + パネルハンドル用.Left
        Dim アトPBhalf As Integer = パネル中下.ClientSize.Width
        If AtuHandle > アトPBhalf Then
            Dim AtSa As Integer = AtuHandle - アトPBhalf
            スクロールバー移動(AtSa, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same as the left case, applied vertically to the row's top edge.
    ''' </summary>
    Public Sub カレントセルまでスクロール上()
        Dim atu As Integer = プラ親父.工程要素くん.下行リスト(カレントセル.行).画面上P '印刷範囲ふくむ
        Dim AtuHandle As Integer = atu + パネルハンドル用.Top
        If AtuHandle < 0 Then
            スクロールバー移動(0, AtuHandle)
        End If
    End Sub

    ''' <summary>
    ''' Same as the right case, applied vertically to the row's bottom edge against the client
    ''' height.
    ''' </summary>
    Public Sub カレントセルまでスクロール下()
        Dim atu As Integer = プラ親父.工程要素くん.下行リスト(カレントセル.行).画面下P '印刷範囲ふくむ
        Dim AtuHandle As Integer = atu + パネルハンドル用.Top
        Dim アトPBhalf As Integer = パネル中下.ClientSize.Height

        If AtuHandle > アトPBhalf Then
            Dim AtSa As Integer = AtuHandle - アトPBhalf
            スクロールバー移動(0, AtSa)
        End If

    End Sub
#End Region

#Region "矢印コントロールS"
    ''' <summary>
    ''' Shows only a message box and changes no selection or scroll position.
    ''' </summary>
    Public Sub 矢印コマンド_コントロール上ボタン()
        MsgBox("スクロール実装中")
    End Sub



#End Region

End Class
