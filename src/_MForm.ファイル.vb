' Runs the form's file commands: opening a schedule file from a dialog, from the recent-files menu
' or from a path; saving in place or under a new name; making timestamped backup copies; reading
' and writing the auto-saved behaviour settings; and confirming before close. Opening and saving
' go through FSOクラス, and the form-wide プラ親父 holds the loaded document and its 編集されました flag. When
' that flag is set, opening another file starts a second copy of this executable with the path
' instead of replacing the current document. A repair path reloads a damaged file and drops shapes
' that share coordinates. Undo, redo, print-range and several other commands are gated by the same
' check, 判定_現状確認_作成日数問題なし.
Imports System.IO
Imports System.Reflection


Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks first, refuses while the current document has unsaved edits, then repairs the chosen
    ''' file. The repair routine ends the application unless opening fails, so True comes back only
    ''' after a failed open; False means the user declined or picked no file.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開く_親父修復して閉じる() As Boolean
        If MsgBox("エラーファイルを修復できる場合があります" & vbCrLf & "エラーファイルを読み込んで試してみますか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
            If プラ親父.編集されました Then
                MsgBox("一旦、現在編集中のファイルを閉じて" & vbCrLf & "工程さんを再起動してからやり直してください")
                Return False
            End If
            Dim ファイルクラス As New FSOクラス
            Dim ファイルフルパス As String
            ファイルフルパス = ファイルクラス.ファイル開くダイアログからファイル名取得_親か子(プラ親父, False)
            If ファイルフルパス = "" Then
                MsgBox("ファイルが指定されませんでした")
                Return False
            End If
            ファイルコマンド_指定ファイルパスを修復処理(ファイルフルパス)

            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' A file that could not be read stops here after the open's own message. Otherwise this always
    ''' ends the application with End, whatever the user answers and even if the save fails.
    ''' End terminates at once without raising FormClosing, so neither the unsaved-changes prompt
    ''' nor the auto-save of settings runs.
    ''' </summary>
    Public Sub ファイルコマンド_指定ファイルパスを修復処理(ByVal ファイルパス As String)
        画面更新_コマンド文字更新("指定パスでファイルを開く")
        ' Opening replaces the contents of プラ親父. If it fails, the open step reports it and the
        ' routine stops before any rebuild.
        Dim ファイルクラス As New FSOクラス
        Dim f As Boolean
        f = ファイルクラス.既存ファイル開く_親父ファイル(ファイルパス, プラ親父)
        If f = False Then Exit Sub

        ' The backup is copied from the file on disk before any repair step, so the startup backup
        ' holds the unrepaired content.
        If プラ親父.ポプリ設定.バックアップする_起動時 Then
            ファイルコマンド実行_バックアップコピー_起動時(ファイルパス)
        End If

        ファイルコマンド_読込_前回終了時ポプリ設定_親父宛()

        画面更新_コマンド文字更新("読み込んだファイルの修復処理")
        安藤さん = New 安藤里道クラス(プラ親父)
        ' A fresh 安藤里道クラス is created for the loaded document. Each of the six panels is then bound
        ' to its grid and to プラ親父 before the handle set and the pen format are set up.
        PB左上.セットDGV(種どのDGV.左上, プラ親父)
        PB左下.セットDGV(種どのDGV.左下, プラ親父)
        PB中上.セットDGV(種どのDGV.中上, プラ親父)
        PB中下.セットDGV(種どのDGV.中下, プラ親父)
        PB右上.セットDGV(種どのDGV.右上, プラ親父)
        PB右下.セットDGV(種どのDGV.右下, プラ親父)
        プラ親父.セット参照(安藤さん)
        ハンドルセット.親父セット(プラ親父)
        プラ親父.現在ペン書式ポプリ初期化()


        プラ親父.ノンシリ共有メモリ更新()
        オーナー描画.初期画面線セット(プラ親父)
        プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
        プラ親父.アプリ設定.ノンシリにしたい行高基本M = プラ親父.計算後行高さM()
        プラ親父.アプリ設定.ノンシリにしたい列幅基本M = プラ親父.計算後列幅M()
        プラ親父.アプリ設定.休日くん.ノンシリ更新(プラ親父, False)
        プラ親父.工程要素くん.ノンシリ更新_行列リスト座標更新(プラ親父)
        プラ親父.ノンシリ更新休日X範囲リスト(False)

        ' The non-serialised data (shared memory, lines, row heights, column widths, holidays, row
        ' and column coordinate lists) is rebuilt above before duplicates are removed. su receives
        ' how many shapes were excluded, and shape coordinates and backgrounds are recomputed
        ' after the removal.
        Dim su As Integer = 0
        su = プラ親父.工程要素くん.修復処理_同一座標を除外(プラ親父)

        プラ親父.工程要素くん.ノンシリ更新_図形座標更新(プラ親父)
        プラ親父.工程要素くん.ノンシリ更新_列曜日背景(プラ親父)
        プラ親父.工程要素くん.ノンシリ更新_列背景更新(プラ親父)
        プラ親父.ノンシリ印刷列更新()
        ' The title here includes the extension, while Save As sets it without one.
        Me.Text = プラ親父.ファイル名拡張子付
        プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
        画面更新_表示期間変更_本当の全部()

        ノンシリ範囲内布袋リスト更新(プラ親父)
        プラ親父.現在ペン書式ポプリ初期化()

        画面更新_全て()

        印刷範囲の左を画面に合わす()

        ' With su of 3, the user is told 3 shapes were removed and may choose to save. With su of
        ' 0, no save is offered at all.
        If su > 0 Then
            MsgBox(CStr(su) & "個の「同一座標によるエラー」の工程図形を除外しました。")
            If MsgBox("修復前ファイルはバックアップしていますので" & vbCrLf & "上書き保存して終了してもよろしいですか？", MsgBoxStyle.YesNo, "確認") = MsgBoxResult.Yes Then
                ' This goes straight to the file-writing step, so it skips both the creation-days
                ' check and the overwrite backup used by an ordinary save.
                Dim su2 As Boolean = ファイルコマンド_ファイル保存実行_親父たち()
                If su2 Then
                    MsgBox("修復処理を完了しました" & vbCrLf & "一旦、アプリを終了します")
                End If
            Else
                MsgBox("保存処理せずに終了します")
            End If
        Else
            MsgBox("ファイルに修復できる箇所はありませんでした" & vbCrLf & "一旦、アプリを終了します")
        End If
        End
    End Sub

    ''' <summary>
    ''' An empty dialog result returns False. With unsaved edits, the same executable is started
    ''' again with the quoted path as its argument, so the edited document stays open in this
    ''' instance. Otherwise the file replaces the current document here. Both of those cases return
    ''' True.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開く_親父または子明細(Optional 自分と同じフォルダです As Boolean = False) As Boolean
        Dim ファイルクラス As New FSOクラス
        Dim ファイルフルパス As String
        ファイルフルパス = ファイルクラス.ファイル開くダイアログからファイル名取得_親か子(プラ親父, 自分と同じフォルダです)
        If ファイルフルパス = "" Then
        Else
            If プラ親父.編集されました Then
                Dim myProcName As String = Reflection.Assembly.GetExecutingAssembly.Location
                System.Diagnostics.Process.Start(myProcName, """" & ファイルフルパス & """")
                Return True
            Else
                ファイルコマンド_指定ファイルパスを拡張子別に処理(ファイルフルパス)
                Return True
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' This method checks 編集されました itself as well, so a caller that skips its own check still does
    ''' not discard unsaved edits. The path is wrapped in quotes so that spaces survive as one
    ''' argument to the new process.
    ''' </summary>
    Public Sub ファイルコマンド_指定ファイルパスを拡張子別に処理(ByVal ファイルパス As String)
        If プラ親父.編集されました Then
            Dim myProcName As String = Reflection.Assembly.GetExecutingAssembly.Location
            System.Diagnostics.Process.Start(myProcName, """" & ファイルパス & """")
        Else '編集後でない
            画面更新_コマンド文字更新("指定パスでファイルを開く")
            ファイルコマンド_保存_自動保存ポプリ設定()
            ' The current behaviour settings were written to the auto-save file just before this
            ' open and are read back after it. As a result, they carry over from the previous
            ' document to the newly opened one.
            Dim ファイルクラス As New FSOクラス
            Dim f As Boolean
            f = ファイルクラス.既存ファイル開く_親父ファイル(ファイルパス, プラ親父)
            If f = False Then Exit Sub
            ' The backup option is read after the open, from whatever settings プラ親父 holds at that
            ' moment.
            If プラ親父.ポプリ設定.バックアップする_起動時 Then
                ファイルコマンド実行_バックアップコピー_起動時(ファイルパス)
            End If
            Call 最近使ったファイルパス追加(ファイルパス)
            ファイルコマンド_読込_前回終了時ポプリ設定_親父宛()
            ファイルコマンド_今からの親父の初期処理_親父セットから画面更新()

            ' Only the size of the difference matters: 0, or any value from -50 to 50, gives no
            ' warning, while 51 or -51 shows the notice. The file's version is then set to the
            ' app's, and the edited flag is cleared so that loading does not count as an edit.
            Dim su As Integer = プラ親父.判定読込ファイルバージョン古いは正新しいは負()
            If su = 0 Then
            ElseIf su > 50 Or su < -50 Then '0.10の差をあてにしない
                MsgBox("ファイルとアプリで" & vbCrLf & "バージョンが異なりますのでご注意ください。" & vbCrLf & vbCrLf &
                        "●アプリバージョン「" & 取得_アプリのバージョン文字列() & "」" & vbCrLf &
                        "●ファイルのバージョン「" & プラ親父.バージョン文字列 & "」" & vbCrLf &
                        vbCrLf & "※上書き保存すると元のバージョンには戻せません")
            End If

            プラ親父.セットバージョン(取得_アプリのバージョン数値)
            プラ親父.編集されました = False
            画面更新_コマンド文字更新("ファイルを開きました")
        End If
    End Sub

    ''' <summary>
    ''' Two menu items share this handler, and the save result is discarded.
    ''' </summary>
    Private Sub 上書保存ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 上書保存ToolStripMenuItem1.Click, 保存ToolStripMenuItem.Click
        ファイルコマンド_上書き保存()
    End Sub
    ''' <summary>
    ''' Does the creation-days check, restores the toolbar title and then delegates. The delegate
    ''' repeats the same check, so a failing document gets a message and False.
    ''' </summary>
    Public Function ファイルコマンド_上書き保存() As Boolean
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("保存できませんでした")
            Return False
        End If
        ツールバーのタイトル名書き戻し()
        画面更新_コマンド文字更新("上書き保存")
        Return ファイルコマンド_保存実行コード_上書き保存_一般モード()
    End Function
    ''' <summary>
    ''' Resets the no-save warning, then falls back to Save As when no folder is known. Otherwise it
    ''' writes in place. When both the output-backup option and プラ今回上書バックアップする are set, it then
    ''' copies the file just written into the backup folder, whether or not the write succeeded.
    ''' </summary>
    Public Function ファイルコマンド_保存実行コード_上書き保存_一般モード() As Boolean
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("保存できませんでした")
            Return False
        End If
        無保存警告初期化()
        If プラ親父.現在フォルダフルパス = "" Then
            Dim su As Boolean = ファイルコマンド_保存_名前を付けて保存_親父()
            If su Then プラ親父.編集されました = False
            Return su
        End If
        Dim r As Boolean = ファイルコマンド_ファイル保存実行_親父たち()
        If プラ親父.ポプリ設定.バックアップする_出力時 And
            プラ今回上書バックアップする Then
            Dim コピー前ファイルパス As String = プラ親父.現在ファイルフルパス
            ファイルコマンド実行_バックアップコピー_上書時(コピー前ファイルパス)
        End If
        If r Then 画面更新_コマンド文字更新("工程表を保存しました")

        Return r
    End Function
    ''' <summary>
    ''' Runs the document's pre-save step and writes only the parent file. On success it clears the
    ''' edited flag; on failure it shows a message and returns False with the flag untouched.
    ''' </summary>
    Public Function ファイルコマンド_ファイル保存実行_親父たち() As Boolean
        プラ親父.保存前処理()
        Dim ファイルクラス As New FSOクラス
        Dim su As Boolean
        su = ファイルクラス.現在ファイル保存_親父だけ(プラ親父)
        If su Then
            プラ親父.編集されました = False
            画面更新_コマンド文字更新("工程表を保存しました")
        Else
            MsgBox("保存できませんでした")
        End If
        Return su
    End Function
    ''' <summary>
    ''' A cancelled dialog returns False. The folder and file name of プラ親父 are set before writing,
    ''' so they stay pointed at the new path even if the write fails. The title and the recent list
    ''' are updated in either case.
    ''' </summary>
    Public Function ファイルコマンド_保存_名前を付けて保存_親父() As Boolean
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("保存できませんでした")
            Return False
        End If
        無保存警告初期化()
        Dim ファイルクラス As New FSOクラス
        Dim ファイルフルパス As String
        ファイルフルパス = ファイルクラス.ファイル保存ダイアログからファイル名取得_親父(プラ親父)
        If ファイルフルパス = "" Then
        Else
            プラ親父.現在フォルダフルパス = 文字列フォルダパス取得_ファイルパスから_円有り(ファイルフルパス)
            プラ親父.現在ファイル名 = 文字列_拡張子有りファイル名(ファイルフルパス)
            Dim su As Boolean = ファイルコマンド_ファイル保存実行_親父たち()
            Me.Text = 文字列_拡張子抜きファイル名(プラ親父.現在ファイルフルパス)
            最近使ったファイルパス追加(ファイルフルパス)
            画面更新_ボタン更新()
            画面更新_コマンド文字更新("名前を付けてファイルを保存")
            Return su
        End If
        Return False
    End Function


    ''' <summary>
    ''' Attached to recent-file menu items at run time, where each item's Tag holds the full path. A
    ''' missing file is reported and nothing else happens.
    ''' </summary>
    Private Sub ファイルコマンド_読込_イベント_最近使ったファイル読込(sender As Object, e As System.EventArgs)
        Dim ToolStripItemPheno1 As System.Windows.Forms.ToolStripMenuItem = sender
        Dim ファイルのパス As String
        ファイルのパス = ToolStripItemPheno1.Tag.ToString
        If 判定_ファイルは存在します(ファイルのパス) Then
        Else
            MsgBox("指定されたファイルがみつかりません")
            Exit Sub
        End If
        If プラ親父.編集されました Then
            Dim myProcName As String = Reflection.Assembly.GetExecutingAssembly.Location
            System.Diagnostics.Process.Start(myProcName, """" & ファイルのパス & """")
        Else
            ファイルコマンド_指定ファイルパスを拡張子別に処理(ファイルのパス)
        End If
    End Sub

    ''' <summary>
    ''' Creates the backup folder if it is absent, then copies the source to a name built from the
    ''' document and the tag 起動時. Errors appear only as the system copy dialog and a cancel is
    ''' ignored, so True is returned whenever the copy call returns.
    ''' </summary>
    Public Function ファイルコマンド実行_バックアップコピー_起動時(コピー元ファイルフルパス As String) As Boolean
        Dim バックアップフォルダパス As String = パス_フォルダ_マイドキュ内バックアップ()
        System.IO.Directory.CreateDirectory(バックアップフォルダパス)
        Dim バックアップファイルパス As String = パス_ファイル_タイムリーバックアップファイル(コピー元ファイルフルパス, プラ親父, "起動時")
        My.Computer.FileSystem.CopyFile(コピー元ファイルフルパス, バックアップファイルパス,
                                        Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                                        Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        Return True
    End Function
    ''' <summary>
    ''' Works the same way as the startup copy, but uses the tag 上書時 in the backup name.
    ''' </summary>
    Public Function ファイルコマンド実行_バックアップコピー_上書時(コピー元ファイルフルパス As String) As Boolean
        Dim バックアップフォルダパス As String = パス_フォルダ_マイドキュ内バックアップ()
        System.IO.Directory.CreateDirectory(バックアップフォルダパス)
        Dim バックアップファイルパス As String = パス_ファイル_タイムリーバックアップファイル(コピー元ファイルフルパス, プラ親父, "上書時")
        My.Computer.FileSystem.CopyFile(コピー元ファイルフルパス, バックアップファイルパス,
                                        Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                                        Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
        Return True
    End Function
    ''' <summary>
    ''' Writes a deep copy of the current behaviour settings to the auto-save file; the result of
    ''' the write is not used.
    ''' </summary>
    Public Sub ファイルコマンド_保存_自動保存ポプリ設定()
        Dim ファイルクラス As New FSOクラス
        Dim 保存先ファイルパス As String = パス_ファイル_自動保存ファイルパス_ポプリ設定()
        Dim 保存するポプリ As ポプリ動作設定クラス
        保存するポプリ = 深コピ(Of ポプリ動作設定クラス)(プラ親父.ポプリ設定)
        Dim su As Boolean
        su = ファイルクラス.ファイル保存_動作設定(保存先ファイルパス, 保存するポプリ)
    End Sub

    ''' <summary>
    ''' The cover settings are read into a scratch object first, so a failed read leaves the
    ''' document's cover as it was. On success, a deep copy replaces the cover and 安藤初期化 runs.
    ''' </summary>
    Public Function ファイルコマンド_読込_ファイル開く_表紙() As Boolean
        画面更新_コマンド文字更新("表紙ファイルを開く")
        Dim ファイルクラス As New FSOクラス
        Dim ファイルフルパス As String
        ファイルフルパス = ファイルクラス.ファイル開くダイアログからファイル名取得_表紙用(プラ親父)
        If ファイルフルパス = "" Then
            Return False
        End If

        Dim た As New 表紙クラス
        Dim su As Boolean = ファイルクラス.既存ファイル開く_表紙設定ファイル(ファイルフルパス, た)
        If su Then
            プラ親父.表紙くん = 深コピ(Of 表紙クラス)(た)
            プラ親父.安藤初期化()
            画面更新_コマンド文字更新("表紙設定ファイルを読み込みました")
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' There are three outcomes. If the file exists and reads correctly, it replaces the settings.
    ''' If it exists but cannot be read, the current settings stay as they are. If it is absent, a
    ''' freshly constructed default is installed.
    ''' </summary>
    Public Sub ファイルコマンド_読込_前回終了時ポプリ設定_親父宛()
        画面更新_コマンド文字更新("前回終了時の環境設定を開く")
        Dim 読み込み元ファイルパス As String = パス_ファイル_自動保存ファイルパス_ポプリ設定()
        Dim ポプリ As New ポプリ動作設定クラス
        If 判定_ファイルは存在します(読み込み元ファイルパス) Then
            Dim ファイルクラス As New FSOクラス
            Dim f As Boolean
            f = ファイルクラス.既存ファイル開く_ポプリ動作設定ファイル(読み込み元ファイルパス, ポプリ)
            If f Then
                プラ親父.ポプリ設定 = ポプリ
            End If
            Exit Sub
        End If
        プラ親父.ポプリ設定 = ポプリ
    End Sub

    Private Sub 名前をつけて保存ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 名前をつけて保存ToolStripMenuItem1.Click
        ファイルコマンド_保存_名前を付けて保存_親父()
    End Sub

    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' While 強制終了中です is set, this handler does nothing. Otherwise, a declined confirmation cancels
    ''' the close, but the settings auto-save and the backup-folder check still run.
    ''' </summary>
    Private Sub _MForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If 強制終了中です Then

        Else
            Dim 閉じます As Boolean = ファイルコマンド_実行コード_ファイル閉じる前確認()
            If 閉じます = False Then
                e.Cancel = True
            End If
            ファイルコマンド_保存_自動保存ポプリ設定()

            'バックアップフォルダのチェック
            Dim バックアップフォルダパス As String = パス_フォルダ_マイドキュ内バックアップ()
            ' Files in subfolders are counted too. The prompt appears only above 200 files and
            ' only on an exact multiple of 100: 300 prompts, while 200 or 301 does not.
            Dim files As String() = Directory.GetFiles(バックアップフォルダパス, "*", SearchOption.AllDirectories)
            Dim su As Integer = files.Length
            If su > 200 Then
                If su Mod 100 = 0 Then
                    If MsgBox("バックアップフォルダ内のファイルの数が「" & "　" & CStr(su) & "個" & "　」になりました" & vbCrLf & "バックアップフォルダを開いて不要なファイルを削除しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        System.Diagnostics.Process.Start(バックアップフォルダパス)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Yes returns the save result, so a failed save keeps the form open. No returns True, and
    ''' Cancel or closing the box returns False.
    ''' </summary>
    Public Function ファイルコマンド_実行コード_ファイル閉じる前確認() As Boolean
        If プラ親父.編集されました Then
            Select Case MsgBox("データの変更を保存しますか?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    Dim su As Boolean = ファイルコマンド_上書き保存()
                    Return su
                Case MsgBoxResult.No

                    Return True
                Case Else
                    Return False
            End Select
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' After two confirmations, the settings files are deleted and the process ends at once.
    ''' </summary>
    Private Sub 設定初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設定初期化ToolStripMenuItem.Click
        If MsgBox("設定を初期化しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox("アプリは強制終了しますが準備はよいですか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                設定初期化ファイル削除()
                強制終了中です = True
                MsgBox("設定を初期化しました" & vbCrLf & "終了します。")
                End
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each delete sits in its own Try, so one failing file does not stop the others; File.Delete
    ''' also does nothing when the file is absent.
    ''' </summary>
    Public Sub 設定初期化ファイル削除()
        Try
            Dim パス As String = パス_ファイルパス_デフォルトアプリ設定()
            System.IO.File.Delete(パス)
        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(パス_ファイル_自動保存ファイルパス_ポプリ設定())

        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(パス_ファイル_最近使ったファイル())
        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(パス_クリップボード布袋達コピーファイルフルパス())
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 元に戻すボタン2_Click(sender As Object, e As EventArgs) Handles 元に戻すボタン2.Click
        コマンド_安藤里道_元に戻る()
    End Sub
    Private Sub やり直しボタン2_Click(sender As Object, e As EventArgs) Handles やり直しボタン2.Click
        コマンド_安藤里道_やり直し()
    End Sub
    ''' <summary>
    ''' Undo and redo are refused under the read-only check. Otherwise 安藤さん steps once and the whole
    ''' screen is redrawn with its current message.
    ''' </summary>
    Private Sub コマンド_安藤里道_元に戻る()
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、読み取り専用です")
            Exit Sub
        End If
        安藤さん.安藤実行()
        画面更新_全て()
        画面更新_コマンド文字更新(安藤さん.今文字)
    End Sub
    Private Sub コマンド_安藤里道_やり直し()
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、読み取り専用です")
            Exit Sub
        End If
        安藤さん.里道実行()
        画面更新_全て()
        画面更新_コマンド文字更新(安藤さん.今文字)
    End Sub
    ''' <summary>
    ''' One handler serves all six panels and the handle set. Each reported edit is logged against
    ''' the current shapes, the in-range list is refreshed and the document is marked edited.
    ''' </summary>
    Private Sub 安藤ログ追加(ByVal 文字列 As String) Handles PB中下.イベント安藤ログ追加, PB中上.イベント安藤ログ追加, PB左下.イベント安藤ログ追加, PB左上.イベント安藤ログ追加, PB右下.イベント安藤ログ追加, PB右上.イベント安藤ログ追加, ハンドルセット.イベント安藤ログ追加
        安藤さん.ログ追加(プラ親父.工程要素くん, 文字列)
        ノンシリ範囲内布袋リスト更新(プラ親父)
        プラ親父.編集されました = True
        画面更新_コマンド文字更新(文字列)
        画面更新_安藤さん()
    End Sub

    Private Sub ToolStripDropDownButton7_Click(sender As Object, e As EventArgs)
        呼出コマンド色線文字設定()
    End Sub

    Private Sub ToolStripButton8_ButtonClick(sender As Object, e As EventArgs) Handles TSB保存.ButtonClick
        ファイルコマンド_上書き保存()
    End Sub

    Private Sub ToolStripMenuItem44_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem44.Click
        コマンドクリップに図形コピー()
    End Sub

    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        コマンド図形コピー()
    End Sub
    ''' <summary>
    ''' Clears the current command while keeping the mode and pen, then switches to the shape-paste
    ''' mode.
    ''' </summary>
    Private Sub PB中下_イベントコピーモード開始() Handles PB中下.イベントコピーモード開始
        コマンドキャンセル_モードまま_ペンまま()
        編集モード指定セット_これはライト(種モード編集モード.H工程図貼付中)
    End Sub
    ''' <summary>
    ''' Skipped under the read-only check. After the message, the warning state is reset by
    ''' 無保存警告初期化.
    ''' </summary>
    Public Sub コマンド無保存時警告実行()
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then Exit Sub
        MsgBox("しばらくファイルを保存していません" & vbCrLf &
                "フリーズに備えてファイルは定期的に上書き保存しましょう" & vbCrLf & vbCrLf &
                "※この注意喚起は「メニュー」「オプション」より非表示に設定できます")
        無保存警告初期化()
    End Sub
    Private Sub ToolStripButton9_ButtonClick(sender As Object, e As EventArgs) Handles ToolStripButton9.ButtonClick
        ファイルコマンド_読込_ファイル開く_親父または子明細()
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object,
                             ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' 表示するイメージファイルを読み込む
        Dim img As System.Drawing.Image = System.Drawing.Image.FromFile("test.jpg")
        ' 画像を印刷する
        e.Graphics.DrawImage(img, 0, 0, img.Width, img.Height)
        ' 印刷するページがまだ存在するか
        e.HasMorePages = False
        ' リソースを解放する
        img.Dispose()
    End Sub


    Private Sub PB右下_イベントキャンセルボタン() Handles PB中下.イベントキャンセルボタン, PB中上.イベントキャンセルボタン, PB左下.イベントキャンセルボタン, PB左上.イベントキャンセルボタン, PB右下.イベントキャンセルボタン
        コマンドキャンセル()
    End Sub
    ''' <summary>
    ''' In polygon mode the polygon is reset first. Every cancel then returns to range mode and
    ''' clears handles, cell and shape selections, and the pen.
    ''' </summary>
    Public Sub コマンドキャンセル()
        If 共有メモリ.編集モード = 種モード編集モード.N多角形 Then
            PB中下.多角形リセット()
        End If
        共有メモリ.編集モード = 種モード編集モード.C範囲モード
        ハンドルセット.クリア全部()
        全選択セルニュー()
        PB中下.選択布袋ニュー()
        PB中下.プラ座標他ニュー()
        コマンドペン初期化()
        全PBリフレッシュ()
        画面更新_ボタン更新()
    End Sub

    Private Sub ToolStripButton21_Click(sender As Object, e As EventArgs) Handles ボタン日期間.Click
        呼出コマンド印刷範囲設定()
    End Sub
    Public Sub 呼出コマンド印刷範囲設定()
        If プラ親父.判定_現状確認_作成日数問題なし() = False Then
            MsgBox("現在、読み取り専用です")
            Exit Sub
        End If
        ' With more than 6 columns selected, the first and last entries give the range, provided
        ' first < last and last is a valid column index. Example: columns 10 to 24 spanning 15
        ' days set the range directly and return. A span of 6 days or less falls through to the
        ' dialog, and a failed change check exits with no dialog.
        If 選択列リスト.Count > 6 Then
            Dim 表紙列 As Integer = 選択列リスト(0)
            Dim リスト後ろ列 As Integer = 選択列リスト(選択列リスト.Count - 1)
            If 表紙列 >= 0 And 表紙列 < リスト後ろ列 And リスト後ろ列 <= プラ親父.工程要素くん.中列リスト.Count - 1 Then
                Dim 起月日 As 日時クラス = プラ親父.工程要素くん.中列リスト(表紙列).起算日
                Dim 終了日 As 日時クラス = プラ親父.工程要素くん.中列リスト(リスト後ろ列).終了日
                Dim 期間 As Integer = 取得_絶対日数_整数(起月日.デートタイム, 終了日.デートタイム)
                If 判定_変更前確認_作成日数問題なしメッセージ付き(起月日, 終了日) = False Then Exit Sub
                If 期間 > 6 Then
                    プラ親父.アプリ設定.印刷範囲セット(起月日, 終了日, プラ親父)
                    プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
                    画面更新_表示期間変更_本当の全部()
                    Exit Sub
                End If
            End If
        End If
        ' Only when the dialog reports a change are the range, the print columns, the display and
        ' an undo entry updated.
        Dim su As New ダイアログ_期間設定(プラ親父)
        画面更新_選択セルを描画()
        su.ShowDialog()
        If su.変更しました Then
            With プラ親父.アプリ設定
                .印刷範囲セット(su.パブ開始日, su.パブ終了日, プラ親父)
                .印刷範囲変更後共通処理(プラ親父)
                プラ親父.ノンシリ印刷列更新()
                画面更新_表示期間変更_本当の全部()
                安藤ログ追加("「作成範囲変更」")
            End With

        End If
    End Sub
    Private Sub 行の属性変更ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行の属性変更ToolStripMenuItem.Click
        呼出コマンドCMS行属性()
    End Sub
    ''' <summary>
    ''' In master mode, all three holiday commands open the holiday dialog instead of changing the
    ''' selected columns.
    ''' </summary>
    Private Sub 作業のある休日にするToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 作業のある休日にするToolStripMenuItem.Click
        If 共有メモリ.マスターモードです Then
            呼出コマンド休日設定()
        Else
            コマンド選択列を指定作業日にする()
        End If
    End Sub
    Private Sub 休日にするToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 休日にするToolStripMenuItem.Click
        If 共有メモリ.マスターモードです Then
            呼出コマンド休日設定()
        Else
            コマンド選択列を休工日にする()
        End If
    End Sub
    Private Sub 休日をやめるToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 休日をやめるToolStripMenuItem.Click
        If 共有メモリ.マスターモードです Then
            呼出コマンド休日設定()
            Exit Sub
        End If
        コマンド選択列を平日にする()
    End Sub
    Private Sub 休日設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 休日設定ToolStripMenuItem.Click
        呼出コマンド休日設定()
    End Sub
    ''' <summary>
    ''' Column width is not set directly, so this handler explains that and then offers the period
    ''' dialog and the paper-size dialog in turn.
    ''' </summary>
    Private Sub 列の幅ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 列の幅ToolStripMenuItem.Click
        MsgBox("列の幅は用紙サイズと工程表の作成期間（列数）に応じて" & vbCrLf & "自動的に調整されます")
        If MsgBox("作成期間を変更しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            呼出コマンド印刷範囲設定()
        End If
        If MsgBox("用紙サイズを変更しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            呼出コマンド用紙設定()
        End If
    End Sub
    Private Sub ToolStripMenuItem48_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem48.Click
        コマンドセル書式全部クリア()
    End Sub
    Private Sub ToolStripMenuItem45_Click(sender As Object, e As EventArgs)
        コマンドセル書式全部クリア()
    End Sub
    Private Sub ToolStripMenuItem42_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem42.Click
        コマンドセル書式全部クリア()
    End Sub
    Private Sub ToolStripMenuItem33_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem33.Click
        コマンドセル書式全部クリア()
    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click
        呼出コマンドCMS罫線()
    End Sub
    Private Sub ToolStripMenuItem25_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem25.Click
        呼出コマンドCMS罫線()
    End Sub
    Private Sub ToolStripMenuItem46_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem46.Click
        呼出コマンドセル背景色()
    End Sub
    Private Sub ToolStripMenuItem37_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem37.Click
        呼出コマンドセル背景色()
    End Sub
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        呼出コマンドセル背景色()
    End Sub

    Private Sub ToolStripMenuItem47_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem47.Click
        呼出コマンド文字情報()
    End Sub

    Private Sub ToolStripMenuItem44_Click(sender As Object, e As EventArgs)
        呼出コマンド文字情報()
    End Sub

    Public Sub コマンド連続切替()
        プラ親父.ポプリ設定.連続入力する = Not プラ親父.ポプリ設定.連続入力する
        画面更新_ボタン更新()
    End Sub
    Public Sub コマンド日割切替_図形()
        If プラ親父.ポプリ設定.スナップ図形分割する Then
            プラ親父.ポプリ設定.スナップ図形分割する = False
        Else
            プラ親父.ポプリ設定.スナップ図形分割する = True
        End If
        画面更新_ボタン更新()
    End Sub
    ''' <summary>
    ''' Toggles the day split between 1 and 2; any other stored value becomes 1.
    ''' </summary>
    Public Sub コマンド日割切替()

        If プラ親父.ポプリ設定.日分割数_工程 = 1 Then
            プラ親父.ポプリ設定.日分割数_工程 = 2
        Else
            プラ親父.ポプリ設定.日分割数_工程 = 1
        End If
        画面更新_ボタン更新()

    End Sub


    ''' <summary>
    ''' Runs on MouseDown rather than Click, so the toggle happens as soon as the button is pressed.
    ''' </summary>
    Private Sub 日割ボタン_MouseDown(sender As Object, e As MouseEventArgs) Handles ボタン半日.MouseDown
        コマンド日割切替()
    End Sub

    Private Sub ToolStripButton21_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton21.Click
        コマンドタイトル画面閉じる()
    End Sub

    Private Sub 列の幅ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 列の幅ToolStripMenuItem1.Click
        MsgBox("列の幅は用紙サイズと工程表の作成期間（列数）に応じて" & vbCrLf & "自動的に調整されます")
        If MsgBox("作成期間を変更しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            呼出コマンド印刷範囲設定()
        End If
        If MsgBox("用紙サイズを変更しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            呼出コマンド用紙設定()
        End If
    End Sub

    ''' <summary>
    ''' Selected shapes take priority. Without them, column and row selections are refused, and
    ''' cells are copied from the first non-empty side in the order left, middle, right.
    ''' </summary>
    Public Sub コマンドコピー_セルと布袋両方()
        If PB中下.選択布袋idリスト.Count > 0 Then
            コマンド図形コピー()
        Else
            If 選択列リスト.Count > 0 Then
                MsgBox("列はコピーできません")
            ElseIf 選択行リスト.Count > 0 Then
                MsgBox("行はコピーできません")
            ElseIf 選択セルリスト左.Count > 0 Then
                コマンドセルコピー左下()
            ElseIf 選択セルリスト中.Count > 0 Then
                コマンドセルコピー中下()
            ElseIf 選択セルリスト右.Count > 0 Then
                コマンドセルコピー右下()
            End If
        End If
    End Sub

End Class
