' Menu and toolbar handlers for the main form, most of which hand off to form-level commands, plus
' the full reset and print routines they share. Printing always restores the toolbar title and
' redraws everything before it builds a 印刷クラス. Split printing then walks the page start rows from
' プラ親父.分割行頭idxリスト, temporarily appending a page marker to the cover title, and ends with
' コマンド_完全リセット. Settings handlers write into プラ親父.ポプリ設定 and 共有メモリ, while selection-based commands
' read PB中下.選択布袋idリスト.
Imports System.Drawing.Drawing2D

Imports Microsoft.VisualBasic.FileIO

Imports Newtonsoft.Json
Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Promotional sequence of three message boxes; either answer to the first question leads to
    ''' the same second message, and the web page is opened with the default handler only on Yes to
    ''' the third.
    ''' </summary>
    Private Sub ToolStripButton20_Click(sender As Object, e As EventArgs)
        Dim btn As MsgBoxResult
        btn = MsgBox("【質問です】" & vbCrLf & vbCrLf & "あなたは、" & vbCrLf & "「使いやすい工事写真ソフト」" & vbCrLf & "を使っていますか？" & vbCrLf & vbCrLf &
                "大手ゼネコンでも使われてる有名ソフトだから" & vbCrLf & "こんなもんだろう" & vbCrLf & vbCrLf & "と思ってないですか？", MsgBoxStyle.YesNo)
        If btn = MsgBoxResult.Yes Then

        Else

        End If
        MsgBox("少しでも不満のある人には朗報です！" & vbCrLf & vbCrLf & "●今までにない" & vbCrLf & vbCrLf &
            "　　「完全に新しいタイプ」の工事写真ソフトができました！" & vbCrLf & vbCrLf & "●「工程さん」の使いやすさを「工事写真」でも実現！")
        btn = MsgBox("●ほとんど全ての機能を「無料」で使える" & vbCrLf & vbCrLf & "●インストール不要でお試しカンタン！" & vbCrLf & vbCrLf & "どんなソフトかひとめでわかるホームページを開いてもよろしいですか?", MsgBoxStyle.YesNo)
        If btn = MsgBoxResult.Yes Then
            System.Diagnostics.Process.Start("https://vendor.example/indexPXP.htm")
        Else

        End If
    End Sub

    ''' <summary>
    ''' Help from the menu only redirects the user to the toolbar help button.
    ''' </summary>
    Private Sub ヘルプToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ヘルプToolStripMenuItem.Click
        MsgBox("ツールバーの画面右上にはてなマークのヘルプボタンがあります" & vbCrLf & "そちらのヘルプボタンから実行してください")
    End Sub

    Private Sub ToolStripButton22_Click(sender As Object, e As EventArgs) Handles ToolStripButton22.Click
        ' Both manuals are opened through Process.Start on web addresses, so the system's default
        ' handler opens them, and only after a Yes.
        If MsgBox("説明書のPDFを開いてもよろしいですか？" & vbCrLf & vbCrLf & "●はじめてガイド　VELLEVIK.pdf" & vbCrLf & "●説明書　VELLEVIK2.pdf", MsgBoxStyle.YesNo) = vbYes Then
            System.Diagnostics.Process.Start("https://vendor.example/DLDATA000/VELLEVIK.pdf")
            System.Diagnostics.Process.Start("https://vendor.example/DLDATA000/VELLEVIK2.pdf")
        Else

        End If
    End Sub

    ''' <summary>
    ''' Ctrl plus wheel over the panel opens the zoom drop-down instead of scrolling content;
    ''' without Ctrl this handler does nothing.
    ''' </summary>
    Private Sub パネルハンドル用_MouseWheel(sender As Object, e As MouseEventArgs) Handles パネルハンドル用.MouseWheel
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            ズームボタン.ShowDropDown()
        End If
    End Sub

    Private Sub ToolStripButton23_Click(sender As Object, e As EventArgs) Handles ToolStripButton23.Click
        コマンド_完全リセット()
    End Sub

    ''' <summary>
    ''' Returns the editor to a neutral state: range edit mode, no handles, no selected cells or
    ''' items, default pen. The views are then rebuilt from that state, so the shape selection and
    ''' coordinates are replaced before the repaint calls run. It also reapplies the print range,
    ''' the display period and the window title, then clears the cell-editing flag. The split print
    ''' calls this at its end.
    ''' </summary>
    Public Sub コマンド_完全リセット()
        共有メモリ.編集モード = 種モード編集モード.C範囲モード
        ハンドルセット.クリア全部()
        全選択セルニュー()
        PB中下.選択布袋ニュー()
        PB中下.プラ座標他ニュー()
        コマンドペン初期化()
        全PBリフレッシュ()
        画面更新_ボタン更新()
        画面更新_ノンシリ設定更新()
        プラ親父.ノンシリ印刷列更新()
        ' The window title is taken from the file name including its extension.
        Text = プラ親父.ファイル名拡張子付
        プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
        画面更新_表示期間変更_本当の全部()
        画面更新_全て()
        画面更新_毎回()
        共有メモリ.共有コマンド＿セル編集中ですをリセット()
    End Sub

    Private Sub 動作リセットToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 動作リセットToolStripMenuItem.Click
        コマンド_完全リセット()
    End Sub

    ''' <summary>
    ''' The four backup handlers only change the saved flag for startup or overwrite backups, and
    ''' the messages state the change applies after a restart.
    ''' </summary>
    Private Sub B起動時バックする_Click(sender As Object, e As EventArgs) Handles B起動時バックする.Click
        プラ親父.ポプリ設定.バックアップする_起動時 = True
        MsgBox("起動時の変更履歴を「バックアップする」に設定しました" & vbCrLf & "再起動後有効になります")
    End Sub

    Private Sub しないToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles B起動時バックしない.Click
        プラ親父.ポプリ設定.バックアップする_起動時 = False
        MsgBox("起動時の保存時の変更履歴を「バックアップしない」に設定しました" & vbCrLf & "再起動後有効になります")
    End Sub

    Private Sub するToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles B上書時バックする.Click
        プラ親父.ポプリ設定.バックアップする_出力時 = True
        MsgBox("上書き保存時の変更履歴を「バックアップする」に設定しました" & vbCrLf & "再起動後有効になります")
    End Sub

    Private Sub しないToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles B上書時バックしない.Click
        プラ親父.ポプリ設定.バックアップする_出力時 = False
        MsgBox("上書き保存時の変更履歴を「バックアップしない」に設定しました" & vbCrLf & "再起動後有効になります")
    End Sub

    ''' <summary>
    ''' Turns off the unsaved-time warning and reinitialises its timer state in 共有メモリ.
    ''' </summary>
    Private Sub しないToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles B注意喚起しない.Click
        MsgBox("自動保存機能はありませんが" & vbCrLf & "一定時間、無保存状態が続くと注意喚起する仕様になっています" & vbCrLf & vbCrLf &
         "「注意喚起しない」に設定しました " & vbCrLf & "再起動後有効になります")
        プラ親父.ポプリ設定.動作設定_自動保存する = False
        共有メモリ.無保存警告初期化()
    End Sub

    ''' <summary>
    ''' 時間 is in minutes, as the message shows; e.g. the 30 menu item enables the warning, stores 30
    ''' as the interval and copies it into 共有メモリ.自動保存間隔 before resetting the warning state.
    ''' </summary>
    Sub コマンド自動保存警告設定(ByVal 時間 As Integer)
        MsgBox("自動保存機能はありませんが" & vbCrLf & "一定時間、無保存状態が続くと注意喚起する仕様になっています" & vbCrLf & vbCrLf &
        "「" & 時間 & "分」に設定しました" & vbCrLf & "再起動後有効になります ")
        プラ親父.ポプリ設定.動作設定_自動保存する = True
        プラ親父.ポプリ設定.動作設定_自動保存間隔 = 時間
        共有メモリ.自動保存間隔 = プラ親父.ポプリ設定.動作設定_自動保存間隔
        共有メモリ.無保存警告初期化()
    End Sub
    Private Sub 分ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles B注意喚起30.Click
        コマンド自動保存警告設定(30)
    End Sub

    Private Sub 分ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles B注意喚起15.Click
        コマンド自動保存警告設定(15)
    End Sub

    Private Sub B注意喚起60_Click(sender As Object, e As EventArgs) Handles B注意喚起60.Click
        コマンド自動保存警告設定(60)
    End Sub
    Private Sub B注意喚起120_Click(sender As Object, e As EventArgs) Handles B注意喚起120.Click
        コマンド自動保存警告設定(120)
    End Sub

    ''' <summary>
    ''' Both license messages say schedules of 24 days or more need a license key; this variant
    ''' mentions the 60-day free period of the paid version.
    ''' </summary>
    Public Sub ライセンスメッセージ＿フリー版日数超過()
        MsgBox("24日以上の工程表の作成は製品版をご利用いただき、" & vbCrLf & "ライセンスキーのご購入が必要です。" & vbCrLf & vbCrLf &
                "●製品版には60日間の無料期間がございます。" & vbCrLf & vbCrLf & vbCrLf &
                "●24日以上の工程表は「印刷、保存、共有メモリの利用」ができません。" & vbCrLf & vbCrLf & "ライセンスキーは画面右上のヘルプからお求めいただけます。" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Same notice, worded for a user currently inside the 60-day free period.
    ''' </summary>
    Public Sub ライセンスメッセージ＿フリー版日数未満()
        MsgBox("24日以上の工程表の作成は製品版をご利用いただき、" & vbCrLf & "ライセンスキーのご購入が必要です。" & vbCrLf & vbCrLf &
            "現在、60日間の無料期間として" & vbCrLf & vbCrLf & vbCrLf &
            "●24日以上の工程表は「印刷、保存、共有メモリの利用」ができません。" & vbCrLf & vbCrLf & "ライセンスキーは画面右上のヘルプからお求めいただけます。" & vbCrLf)
    End Sub

    Private Sub ToolStripMenuItem45_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem45.Click
        コマンド多角形挿入モード開始(布種.図96折線)
    End Sub

    Private Sub 曜日の背景色ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 曜日の背景色ToolStripMenuItem.Click
        呼出コマンド曜日の背景設定()
    End Sub


    Private Sub 休日の一括設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 休日の一括設定ToolStripMenuItem.Click
        呼出コマンド休日設定()
    End Sub

    Private Sub 休日の背景色の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 休日の背景色の設定ToolStripMenuItem.Click
        呼出コマンド曜日の背景設定()
    End Sub

    ''' <summary>
    ''' Each folder handler gets its folder path from a path helper and passes it to
    ''' FSOフォルダ開く_なければ作って開く.
    ''' </summary>
    Private Sub マイドキュメントの工程さんフォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles マイドキュメントの工程さんフォルダを開くToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内アプリ()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub バックアップフォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バックアップフォルダを開くToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内バックアップ()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub ライセンスキーを保存したフォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ライセンスキーを保存したフォルダを開くToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内他ファイル()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub エラーログToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エラーログToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内エラー()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub 休日設定の保存フォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 休日設定の保存フォルダを開くToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内_カレンダー保存先()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub 工程線の外部ファイル保存フォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 工程線の外部ファイル保存フォルダを開くToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内_子明細保存先()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub 標準保存先のフォルダを開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 標準保存先のフォルダを開くToolStripMenuItem.Click
        Dim 選択パス As String
        選択パス = パス_フォルダ_マイドキュ内_見積書保存先()
        FSOフォルダ開く_なければ作って開く(選択パス)
    End Sub

    Private Sub ToolStripMenuItem51_Click(sender As Object, e As EventArgs) Handles ズーム110.Click
        コマンドズーム(110)
    End Sub

    Private Sub ToolStripMenuItem50_Click(sender As Object, e As EventArgs) Handles ズーム90.Click
        コマンドズーム(90)
    End Sub

    ''' <summary>
    ''' Clears every zoom check, then checks the item matching the current zoom factor.
    ''' </summary>
    Private Sub ズームボタン_DropDownOpening(sender As Object, e As EventArgs) Handles ズームボタン.DropDownOpening
        ズーム200.Checked = False
        ズーム400.Checked = False
        ズーム150.Checked = False
        ズーム125.Checked = False
        ズーム110.Checked = False
        ズーム100.Checked = False
        ズーム90.Checked = False
        ズーム80.Checked = False
        ズーム65.Checked = False
        ズーム50.Checked = False
        ズーム35.Checked = False
        Dim nn As Single
        ' ズームイチ is a factor, so 1.25 becomes 125 and checks ズーム125; a factor with no matching
        ' item, such as 1.3, leaves all items unchecked.
        nn = 共有メモリ.ズームイチ * 100
        If nn = 400 Then
            ズーム400.Checked = True
        ElseIf nn = 200 Then
            ズーム200.Checked = True
        ElseIf nn = 150 Then
            ズーム150.Checked = True
        ElseIf nn = 125 Then
            ズーム125.Checked = True
        ElseIf nn = 110 Then
            ズーム110.Checked = True
        ElseIf nn = 100 Then
            ズーム100.Checked = True
        ElseIf nn = 90 Then
            ズーム90.Checked = True
        ElseIf nn = 80 Then
            ズーム80.Checked = True
        ElseIf nn = 65 Then
            ズーム65.Checked = True
        ElseIf nn = 50 Then
            ズーム50.Checked = True
        ElseIf nn = 35 Then
            ズーム35.Checked = True
        End If
    End Sub


    Private Sub 選択日数分の工程前倒しToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 選択日数分の工程前倒しToolStripMenuItem.Click
        列コマンド選択してから前倒し()
    End Sub

    Private Sub TSM印刷する_Click(sender As Object, e As EventArgs) Handles TSM印刷する.Click
        コマンド布袋印刷するに設定()
    End Sub

    Private Sub TSM印刷しない_Click(sender As Object, e As EventArgs) Handles TSM印刷しない.Click
        コマンド布袋印刷しないに設定()
    End Sub

    ''' <summary>
    ''' Marks every selected item as printable; with no list or an empty list it returns before any
    ''' change or redraw.
    ''' </summary>
    Public Sub コマンド布袋印刷するに設定()
        If IsNothing(PB中下.選択布袋idリスト) = True Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then Exit Sub
        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim List As List(Of Integer) = PB中下.選択布袋idリスト
            プラ親父.工程要素くん.印刷するに設定(List)
        End If
        ' Only the lower-middle area is redrawn, with the label passed to 画面更新_中下のみ安藤セット.
        Call 画面更新_中下のみ安藤セット("印刷するに設定")
    End Sub


    ''' <summary>
    ''' Mirror of the printable command, marking the selected items as not printed under the same
    ''' empty-selection rule.
    ''' </summary>
    Public Sub コマンド布袋印刷しないに設定()
        If IsNothing(PB中下.選択布袋idリスト) = True Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then Exit Sub
        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim List As List(Of Integer) = PB中下.選択布袋idリスト
            プラ親父.工程要素くん.印刷しないに設定(List)
        End If
        Call 画面更新_中下のみ安藤セット("印刷しないに設定")
    End Sub

    ''' <summary>
    ''' Both checks are cleared first so a stale state never shows; only a single selection reflects
    ''' that item's 印刷しない flag, and with several items selected neither entry is checked.
    ''' </summary>
    Private Sub CMS布袋_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CMS布袋.Opening
        TSM印刷しない.Checked = False
        TSM印刷する.Checked = False
        If IsNothing(PB中下.選択布袋idリスト) = True Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 1 Then
            Dim k As 布袋クラス = プラ親父.工程要素くん.指定布袋(PB中下.選択布袋idリスト(0))
            If k.オプ要注意_印刷しない = True Then
                TSM印刷しない.Checked = True
            Else
                TSM印刷する.Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Debug menu item: sets TsetDLL.InstallUNIT to 58 days before today and then calls
    ''' RockpertsDELL.
    ''' </summary>
    Private Sub 初起動日を昨日にするToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 初起動日を昨日にするToolStripMenuItem.Click
        MsgBox("一日前にセット明日が楽しみ")
        Me.TsetDLL.InstallUNIT = Today.AddDays(-58)
        Me.TsetDLL.RockpertsDELL()
    End Sub
    ''' <summary>
    ''' Same as above but 59 days before today.
    ''' </summary>
    Private Sub 今日で切れましたの日にするToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 今日で切れましたの日にするToolStripMenuItem.Click
        MsgBox("今日で切れましたの日")
        Me.TsetDLL.InstallUNIT = Today.AddDays(-59)
        Me.TsetDLL.RockpertsDELL()
    End Sub

    Private Sub 四角形ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 四角形ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図98四角形文字無し)
    End Sub

    Private Sub 影付き枠ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 影付き枠ToolStripMenuItem.Click
        コマンド図形挿入モード開始(布種.図97影付き凡例枠)
    End Sub


    ''' <summary>
    ''' Shows the draw-order context menu at the mouse position in screen coordinates.
    ''' </summary>
    Public Sub 呼出コマンドCMS表示順序()
        Dim x, y As Integer
        With Cursor.Position
            x = .X
            y = .Y
        End With
        CMS表示順序.Show(New System.Drawing.Point(x, y))

    End Sub
    Private Sub ToolStripMenuItem57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem57.Click
        コマンド最前面に移動()
    End Sub

    Private Sub ToolStripMenuItem58_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem58.Click
        コマンド常に前面に表示()
    End Sub

    Private Sub ToolStripMenuItem59_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem59.Click
        コマンド最背面に移動()
    End Sub

    Private Sub ToolStripMenuItem60_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem60.Click
        コマンド常に背面に表示()
    End Sub

    Private Sub 表示順序ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 表示順序ToolStripMenuItem.Click
        呼出コマンドCMS表示順序()
    End Sub

    ''' <summary>
    ''' Opens the emphasis vertical line dialog starting from the print start date; the screen is
    ''' refreshed only if the dialog reports a change.
    ''' </summary>
    Public Sub 呼出コマンド_強調たて線()
        Dim day As DateTime
        day = プラ親父.アプリ設定.印刷開始日.デートタイム
        Dim ダイアログ As New ダイアログ_たてマイルvb(プラ親父, day)
        ダイアログ.ShowDialog()

        If ダイアログ.変更しました = True Then
            Call 画面更新_中下のみ安藤セット("強調たて線を編集")
            画面更新_全て()
        End If

    End Sub
    Private Sub たて線太線ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles たて線太線ToolStripMenuItem.Click
        呼出コマンド_強調たて線()
    End Sub

    Private Sub 強調たて線の編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 強調たて線の編集ToolStripMenuItem.Click
        呼出コマンド_強調たて線()
    End Sub

    Private Sub 強調たて線の編集ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 強調たて線の編集ToolStripMenuItem1.Click
        呼出コマンド_強調たて線()
    End Sub

    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles TSたてマイル.Click
        呼出コマンド_強調たて線()
    End Sub

    Private Sub 印刷禁止も印刷するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 印刷禁止も印刷するToolStripMenuItem.Click
        コマンド印刷禁止も印刷()
    End Sub

    ''' <summary>
    ''' Prints with the forbidden-item flag set on the printer object, as a normal non-PDF print
    ''' with no page split.
    ''' </summary>
    Public Sub コマンド印刷禁止も印刷()
        ツールバーのタイトル名書き戻し()
        画面更新_全て()
        Dim p印 As New 印刷クラス()
        p印.禁止も印刷セット()
        p印.ノーマル印刷(プラ親父, False)
    End Sub

    ''' <summary>
    ''' A page split count above 1 sends the job to the split routine; otherwise one normal print
    ''' runs, and PDFです is passed through either way.
    ''' </summary>
    Public Sub コマンド印刷(Optional ByVal PDFです As Boolean = False)
        ツールバーのタイトル名書き戻し()
        画面更新_全て()
        If プラ親父.アプリ設定.帳票設定_ページ分割数 > 1 Then
            Call コマンド印刷分割(PDFです)
        Else
            Dim p印 As New 印刷クラス()
            p印.ノーマル印刷(プラ親父, PDFです)
        End If

    End Sub

    ''' <summary>
    ''' The cover title text is saved first because each page appends its own page marker to it, and
    ''' it is restored after the loop.
    ''' </summary>
    Public Sub コマンド印刷分割(Optional ByVal PDFです As Boolean = False)
        Dim 文字列 As String
        文字列 = プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列
        ' Holds the first row index of each page; e.g. {0, 20, 45} with 60 rows in 下行リスト prints
        ' rows 0–19, 20–44 and 45–59.
        Dim WWList As List(Of Integer) = プラ親父.分割行頭idxリスト()

        Dim まとめ印刷laid As Integer '今回印刷する開始位置
        Dim まとめ印刷laie As Integer '今回印刷する終了位置
        Dim ページ番号 As Integer
        For ページ番号 = 0 To WWList.Count - 1
            まとめ印刷laid = WWList(ページ番号)
            ' The last page ends at the last row of 下行リスト; every other page ends one row before
            ' the next page's start.
            If ページ番号 = WWList.Count - 1 Then
                まとめ印刷laie = プラ親父.工程要素くん.下行リスト.Count - 1
            Else
                まとめ印刷laie = WWList(ページ番号 + 1) - 1
            End If
            Dim 付帯文字 As String = ""
            Select Case プラ親父.アプリ設定.帳票設定_ページ数表示方法
                Case 0 : 付帯文字 = ""
                Case 1 : 付帯文字 = "　　(" & ページ番号 + 1 & "/" & WWList.Count & ")"
                Case 2 : 付帯文字 = "　　（" & ページ番号 + 1 & "/" & WWList.Count & "ページ）"
                Case 3 : 付帯文字 = "　　P" & ページ番号 + 1 & "/" & WWList.Count
                Case 4 : 付帯文字 = "　　" & ページ番号 + 1 & "ページ"
            End Select

            プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列 = 文字列 & 付帯文字
            コマンド指定行範囲印刷(まとめ印刷laid, まとめ印刷laie, PDFです)
            まとめ印刷laid = WWList(ページ番号)
        Next
        プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列 = 文字列
        コマンド_完全リセット()
    End Sub


    Private Sub 行のコピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行のコピーToolStripMenuItem.Click
        コマンド説明_行のコピー貼り付け()
    End Sub

    Public Sub コマンド説明_図形のコピー貼り付け()
        MsgBox("●「図形のコピー貼り付け」は次の方法です" & vbCrLf &
                    "　　　→図形を選択" & vbCrLf &
                    "　  　→右クリック「共有メモリに図形コピー」" & vbCrLf &
                    "　  　→左ツールバー「挿入」「共有メモリの図を挿入」「貼り付け」" & vbCrLf &
                    "　  " & vbCrLf &
                    "●「コピー元」と「コピー先」が同一画面内の場合、" & vbCrLf &
                    "　　　→図形を選択" & vbCrLf &
                    "　  　→ドラッグドロップで移動（又はコピー）" & vbCrLf &
                    "　  " & vbCrLf &
                    "【ヒント】" & vbCrLf &
                    "　  　ドラッグドロップで移動またはコピー中に「SHIFT」ボタンを押すと" & vbCrLf &
                    "　  　行の移動モードになり、日付の移動は行われません" & vbCrLf &
                    "　  ")
    End Sub
    Public Sub コマンド説明_セルのコピー貼り付け()
        MsgBox("「セルのコピー貼り付け」は次の方法です" & vbCrLf &
                    "　  " & vbCrLf &
                    "●セルを右クリック「セルのコピー」" & vbCrLf &
                    "　セルを右クリック「セルの貼り付け」" & vbCrLf &
                    "　  " & vbCrLf &
                    "●繰り返し操作はショートカットキーが便利です" & vbCrLf &
                    "　　　→ショートカットキー　Ctrl＋C　でコピー" & vbCrLf &
                    "　　　→ショートカットキー　Ctrl＋V　で貼り付け" & vbCrLf &
                    "　  " & vbCrLf &
                    "【ヒント】" & vbCrLf &
                    "　・工程表左右の工程名欄、備考欄では「複数セル」のコピー貼り付けできます" & vbCrLf &
                    "　・工程表内のセルは「１つのセルの文字列」をコピー貼り付けできます")
    End Sub
    ''' <summary>
    ''' Explains the manual row copy procedure, then shows the cell and shape copy help in that
    ''' order.
    ''' </summary>
    Public Sub コマンド説明_行のコピー貼り付け()
        MsgBox("「行コピー・切り取り・貼り付け機能」はありません" & vbCrLf & vbCrLf &
                    "【下記の手順で行います】" & vbCrLf &
                    "１．コピー先の行を準備" & vbCrLf &
                    "２．「セル」単位でコピー貼り付け" & vbCrLf &
                    "３．「図形」単位でコピー貼り付け" & vbCrLf & vbCrLf &
                    "　  ")
        コマンド説明_セルのコピー貼り付け()
        コマンド説明_図形のコピー貼り付け()
    End Sub

    Private Sub 行の切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行の切り取りToolStripMenuItem.Click
        コマンド説明_行のコピー貼り付け()
    End Sub

    ''' <summary>
    ''' Both repair menu items run the same open, repair and close file command.
    ''' </summary>
    Private Sub エラーファイルの修復ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles エラーファイルの修復ToolStripMenuItem.Click
        ファイルコマンド_読込_ファイル開く_親父修復して閉じる()
    End Sub

    Private Sub エラーファイルの修復ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles エラーファイルの修復ToolStripMenuItem1.Click
        ファイルコマンド_読込_ファイル開く_親父修復して閉じる()
    End Sub

    Private Sub ToolStripMenuItem34_Click_1(sender As Object, e As EventArgs) Handles 字ボ6文字の配置.Click
        コマンドフォント配置設定()
    End Sub

    Private Sub ToolStripMenuItem35_Click_2(sender As Object, e As EventArgs) Handles 字ボ7はみだし縮小.Click
        コマンドフォントスタイル設定()
    End Sub

    Private Sub ToolStripButton3_Click_3(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        コマンドタイトル画面閉じる()
    End Sub


End Class
