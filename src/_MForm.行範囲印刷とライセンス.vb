' Adds a command to the main form that prints only a chosen range of rows, plus handlers for the
' license purchase and key-entry steps and for display toggles on selected items. Range printing
' works on a deep copy of the document object. It refreshes the copy's derived layout, cuts rows
' outside the range (the tail first, then the head), refreshes again, prints and then fully
' resets. The license handlers chain confirmation boxes to web pages, a second launch of this
' executable, or the key-entry dialog. The display toggles act on the selection in PB中下 and redraw
' only that area.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Runtime.Serialization.Json
Imports System.Text.RegularExpressions.Regex


Partial Public Class _MForm
    Inherits System.Windows.Forms.Form


    '    ---- ●● 既存のsubの修正 
    Public Sub コマンド指定行範囲印刷(開始行 As Integer, 終了行 As Integer, PDFです As Boolean)

        ' Works on a deep copy so the row deletions below leave the live document in プラ親父 as it
        ' is.
        Dim P親父 = 拡張.深コピ(プラ親父)
        ' This refresh chain recomputes shared memory, zoom-dependent drawing, row and column
        ' sizes, holidays, coordinates and backgrounds, then the print columns and in-range lists.
        ' It is repeated in the same order after trimming.
        P親父.ノンシリ共有メモリ更新()
        P親父.色線文字くん.ノンシリ更新(共有メモリ.ズームイチ)
        P親父.アプリ設定.ノンシリにしたい行高基本M = P親父.計算後行高さM()
        P親父.アプリ設定.ノンシリにしたい列幅基本M = P親父.計算後列幅M()
        'タスクくんここまで
        'カレンダーくん６より
        P親父.アプリ設定.休日くん.ノンシリ更新(P親父, False)

        P親父.工程要素くん.ノンシリ更新_行列リスト座標更新(P親父)
        P親父.ノンシリ更新休日X範囲リスト(False)
        P親父.工程要素くん.ノンシリ更新_図形座標更新(P親父)
        P親父.工程要素くん.ノンシリ更新_列曜日背景(P親父)
        P親父.工程要素くん.ノンシリ更新_列背景更新(P親父)


        '印刷範囲変更
        P親父.ノンシリ印刷列更新()

        P親父.アプリ設定.印刷範囲変更後共通処理(P親父)

        'PB上にセリフを表示する表示対象の布袋を指定する 
        '印刷用
        共有メモリ.ノンシリ範囲内布袋リスト更新(P親父)

        P親父.工程要素くん.布袋リストの行ID更新()

        ' Rows after 終了行 are cut first, and 削除行数 works out to the row count minus 終了行 minus one.
        ' With 20 rows and 終了行 = 9, the cut starts at index 10 and removes 10 rows, leaving
        ' indices 0 to 9.
        Dim 切断位置idx = 終了行 + 1

        Dim 削除行数 = P親父.工程要素くん.下行リスト.Count - 1 - 切断位置idx + 1
        Console.WriteLine(P親父.工程要素くん.下行リスト.Count & "行あります")

        ' Skipped when 終了行 is the last row or beyond, which makes the count zero or negative.
        If 削除行数 > 0 Then
            Console.WriteLine("行削除１")
            P親父.工程要素くん.行削除(切断位置idx, 削除行数, True, P親父)
            ' Row indices on the item list are renumbered after each deletion so that later steps
            ' see positions matching the shortened list.
            P親父.工程要素くん.布袋リストの行インデックス更新()
        End If
        Console.WriteLine(P親父.工程要素くん.下行リスト.Count & "行あります")
        ' Head rows go second so that 終了行 above still indexed the unshifted list; cutting the head
        ' first would move the range. Continuing the example with 開始行 = 3, three rows from index 0
        ' are removed, leaving the seven original rows 3 to 9.
        Dim 切断位置idx_BASE確定前 = 0
        Dim 削除行数重複 = 開始行 - 切断位置idx_BASE確定前
        If 削除行数重複 > 0 Then
            Console.WriteLine("行削除２")

            P親父.工程要素くん.行削除(切断位置idx_BASE確定前, 削除行数重複, True, P親父)

            P親父.工程要素くん.布袋リストの行インデックス更新()
        End If
        Console.WriteLine(P親父.工程要素くん.下行リスト.Count & "行あります")
        ' Items left at identical coordinates after trimming are handled by the repair step.
        Dim 重複task数 As Integer = 0
        重複task数 = P親父.工程要素くん.修復処理_同一座標を除外(P親父)

        ' The refresh chain runs again because coordinates, print columns and in-range lists were
        ' computed for the untrimmed rows.
        P親父.ノンシリ共有メモリ更新()
        P親父.色線文字くん.ノンシリ更新(共有メモリ.ズームイチ)
        P親父.アプリ設定.ノンシリにしたい行高基本M = P親父.計算後行高さM()
        P親父.アプリ設定.ノンシリにしたい列幅基本M = P親父.計算後列幅M()
        'タスクくんここまで
        'カレンダーくん６より
        P親父.アプリ設定.休日くん.ノンシリ更新(P親父, False)

        P親父.工程要素くん.ノンシリ更新_行列リスト座標更新(P親父)
        P親父.ノンシリ更新休日X範囲リスト(False)
        P親父.工程要素くん.ノンシリ更新_図形座標更新(P親父)
        P親父.工程要素くん.ノンシリ更新_列曜日背景(P親父)
        P親父.工程要素くん.ノンシリ更新_列背景更新(P親父)


        '印刷範囲変更
        P親父.ノンシリ印刷列更新()

        P親父.アプリ設定.印刷範囲変更後共通処理(P親父)

        'PB上にセリフを表示する表示対象の布袋を指定する 
        '印刷用
        共有メモリ.ノンシリ範囲内布袋リスト更新(P親父)

        Console.WriteLine("印刷直前")
        Console.WriteLine(P親父.工程要素くん.下行リスト.Count & "行あります")

        ' Prints the trimmed copy, passing PDFです through, and then resets the form with
        ' コマンド_完全リセット.
        Dim 印刷 As New 印刷クラス
        印刷.ノーマル印刷(P親父, PDFです) 'こっちは一箇所だけ
        印刷 = Nothing
        コマンド_完全リセット()
    End Sub
    Private Sub TSBコピー_Click(sender As Object, e As EventArgs) Handles TSBコピー.Click
        コマンド図形コピー()
    End Sub

    Private Sub TSB削除_Click(sender As Object, e As EventArgs) Handles TSB削除.Click
        コマンド図形削除()
    End Sub

    Private Sub Step１ライセンスキーを生成するために必要な情報を取得ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Process.Start("https://www.vendor.example/buy2.htm")

    End Sub

    Private Sub Ｓｔｅｐ１購入方法ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ｓｔｅｐ１購入方法ToolStripMenuItem.Click
        If MsgBox("ご購入方法を記載したホームページを開きますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Process.Start("https://www.vendor.example/buy.htm")

        Else

        End If
    End Sub
    Private Sub Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ｓｔｅｐ２ライセンスキーの請求ToolStripMenuItem.Click
        コマンドステップ２()
    End Sub

    Private Sub うまくライセンスキーが申請できない場合はこちらToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Process.Start("https://www.vendor.example/buy4.htm")

    End Sub


    Private Sub Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ｓｔｅｐ３ライセンスキーの入力ToolStripMenuItem.Click
        コマンドステップ３()
    End Sub


    Private Sub ユーザー登録ボタン_Click(sender As Object, e As EventArgs) Handles ユーザー登録ボタン.Click
        呼び出しコマンドCMSライセンス()
    End Sub
    Private Sub 現在のライセンスキー情報ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        MsgBox(起動状態ラベル.Text)
    End Sub

    Sub コマンドステップ２()
        ' Continues only on Yes; No shows a notice and stops before the mail warning and the
        ' registration launch.
        If MsgBox("「工程さん」のお支払のお手続きが完了している場合は" & vbCrLf &
                  "このままお進みください。" & vbCrLf &
                  "（購入したのは「工程さん」で間違いありませんか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            MsgBox("ご購入後に申し込みをお願いします")
            Exit Sub
        End If
        MsgBox("ライセンスキーメールが到着しないトラブルが多発しています。" & vbCrLf &
                  "セキュリティが厳しいメールアドレスの場合は、" & vbCrLf &
                  "メールの到着しやすいメールアドレスを併記してください。")

        呼び出しコマンド_ユーザー登録()


    End Sub
    Sub コマンドステップ２の２()
        'まず必須なのはパソコン固有の情報を作成
        'ステップ２　パソコン固有の情報を作成します
        MsgBox("このパソコン固有の情報を作成します。")
        ' Two Yes/No confirmations follow, and a No to either one shows a cancel notice and exits.
        If MsgBox("ベクターのシェアレジサービスで「工程さん」の購入を希望していますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            MsgBox("キャンセルしました")
            Exit Sub
        End If

        If MsgBox("パソコン固有の情報の発行に進みますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else
            MsgBox("キャンセルしました")
            Exit Sub
        End If


        呼び出しコマンド_ユーザー登録２()
    End Sub
    Sub 呼び出しコマンド_ユーザー登録()
        ' このアプリの番号（４）と動いているバージョンを引数に、このアプリをユーザー情報フォームとして別に起動する
        Dim myProcName As String = Reflection.Assembly.GetExecutingAssembly.Location
        Dim バージョン As String = Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        System.Diagnostics.Process.Start(myProcName, "4 " & バージョン)
    End Sub

    Sub 呼び出しコマンド_ユーザー登録２()

    End Sub
    Sub 呼び出しコマンド_ユーザー登録３()
        呼び出しコマンド_ユーザー登録()
    End Sub


    Sub コマンドステップ３()
        MsgBox("ライセンスキーはこのような文字列です" & vbCrLf & vbCrLf &
        "－－－－－－－－－－－－－－" & vbCrLf &
        "ライセンスキーの例" & vbCrLf &
        "－－－－－－－－－－－－－－" & vbCrLf &
        "KEY = 12345678-123456789-123456789-1234567-123456789-12345678" & vbCrLf & vbCrLf)

        ' After showing the key layout, the entry dialog opens only if the user confirms the key
        ' arrived by mail. No points back to step 2 and stops.
        If MsgBox("ライセンスキーをメールで受け取りましたか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Else
            MsgBox("右上のヘルプ、ライセンスキー～　STEP２　より、 " & vbCrLf & "販売元に連絡してライセンスキーを受け取ってください")
            Exit Sub
        End If

        ライセンスキー登録フォーム開く()

    End Sub

    Private Sub ライセンスキー登録フォーム開く()
        ' Opens LcEnt modally with TsetDLL, so the main form waits until the dialog closes.
        Dim F As New LcEnt(TsetDLL)
        F.ShowDialog()
    End Sub


    Private Sub 発行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 発行ToolStripMenuItem.Click
        呼び出しコマンド_ユーザー登録３()
    End Sub

    Private Sub Step103ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ライセンスキー登録フォーム開く()
    End Sub


    Public Sub コマンド布袋日数表示する(表示する As Boolean)

        ' A Nothing or empty selection returns before the redraw, so the screen is refreshed only
        ' when the setting was applied.
        If IsNothing(PB中下.選択布袋idリスト) Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then Exit Sub
        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim 対象布袋idリスト = PB中下.選択布袋idリスト

            プラ親父.工程要素くん.日数表示するに設定(対象布袋idリスト, 表示する)
        End If
        画面更新_中下のみ安藤セット("実働日数、延べ日数の表示設定を変更")
    End Sub

    Public Sub コマンド布袋離れ文字の引出線表示しない(表示しない As Boolean)

        ' Uses the same guard; a True 表示しない hides the leader line of separated text on every
        ' selected item.
        If IsNothing(PB中下.選択布袋idリスト) Then Exit Sub
        If PB中下.選択布袋idリスト.Count = 0 Then Exit Sub
        If PB中下.選択布袋idリスト.Count > 0 Then
            Dim 対象布袋idリスト = PB中下.選択布袋idリスト

            プラ親父.工程要素くん.離れ文字の引出線表示しないに設定(対象布袋idリスト, 表示しない)
        End If
        画面更新_中下のみ安藤セット("離れ文字の引出線の表示設定を変更")
    End Sub


    ''' <summary>
    ''' The context-menu and main-menu items for working-day display all route to the same command
    ''' with True or False.
    ''' </summary>
    Private Sub 実働表示するCMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 実働表示するCMSToolStripMenuItem.Click
        コマンド布袋日数表示する(True)
    End Sub

    Private Sub 実働表示しないCMSToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 実働表示しないCMSToolStripMenuItem1.Click
        コマンド布袋日数表示する(False)

    End Sub

    Private Sub 実働日数を表示するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 実働日数を表示するToolStripMenuItem.Click
        コマンド布袋日数表示する(True)

    End Sub

    Private Sub 実働日数表示しないToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 実働日数表示しないToolStripMenuItem.Click
        コマンド布袋日数表示する(False)

    End Sub

    ''' <summary>
    ''' The flag is inverted here: showing the leader line passes False to the hide flag, and the
    ''' hide item below passes True.
    ''' </summary>
    Private Sub はなれ引出表示するToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles はなれ引出表示するToolStripMenuItem1.Click
        コマンド布袋離れ文字の引出線表示しない(False)


    End Sub

    Private Sub はなれ引出表示しないToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles はなれ引出表示しないToolStripMenuItem2.Click
        コマンド布袋離れ文字の引出線表示しない(True)

    End Sub

#Region "●● プログレスバー用"


#End Region


End Class
