' Runs a staged form for applying online for a license key. The app is chosen from the command
' line or a radio button, then a payment method. The user and payer details pass a chain of
' checks, every notice checkbox must be ticked, and the data is then posted as JSON. The integer
' プラ処理段階 is the shared state: 1 choose an app, 2 app chosen, 3 payment method chosen, 4 to 7
' checking part way, 8 checks passed and boxes still to tick, 9 ready to send. Each setter changes
' the stage and then calls 画面更新, which sets what is visible from it. メインボタンクリック routes the single
' main button by the same value.
Imports System.Net.Http
Imports System.Text
Imports Newtonsoft.Json
Imports VELLEVIK.DsoModel
Imports System.IO

Public Class ユーザー情報フォーム

    Public Class ApiResponse
        Public Property result As String
        Public Property message As String
    End Class

    ''' <summary>
    ''' Payment method code: 1 bank, 2 PayPal, 3 Amazon, 7 other, 8 PC-specific. It stays -1 until a
    ''' method is chosen.
    ''' </summary>
    Private プラ決済番号 As Integer = -1
    Private プラ決済方法文字列 As String = ""
    ''' <summary>
    ''' Set only by セットアプリ番号: 2, 3 or 4 for the known apps and -1 otherwise. It is sent as
    ''' php_softid and passed to setLc.
    ''' </summary>
    Private プラアプリ番号 As Integer = -1
    Private プラアプリ名文字列 As String = ""
    ''' <summary>
    ''' Prefix of the inquiry ID built in the send step, which also names the log file.
    ''' </summary>
    Private プラあたまの記号 As String = ""
    ''' <summary>
    ''' Lowest payment amount the stage 6 check accepts for the chosen app. It is 0 for unknown
    ''' apps, so any amount passes.
    ''' </summary>
    Private プラチェック金額 As Integer = -1
    ''' <summary>
    ''' Filled from the second command-line argument; it stays empty when that argument is missing,
    ''' and is sent as php_ver.
    ''' </summary>
    Private プラバージョン As String = ""
    Private プラ処理段階 As Integer = -1

    ''' <summary>
    ''' args(0) is read as the app number and args(1) as the version string; either may be missing
    ''' or args may be Nothing.
    ''' </summary>
    Public Sub New(args() As String) ' 引数で初期化

        Dim WK_アプリ番号 As String = ""
        Dim WK_Version As String = ""
        If args IsNot Nothing Then
            If args.Length > 0 Then WK_アプリ番号 = args(0)
            If args.Length > 1 Then WK_Version = args(1)
        End If
        If WK_Version <> "" Then プラバージョン = WK_Version

        ' イニシャライズコンポーネント
        InitializeComponent()

        ' Ａｓｓｅｍｂｌｙ（アセンブリー）情報を取得するためのオブジェクトを作成
        Dim WK_Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        ' バージョン情報を取得
        Dim WK_Version1 As Version = WK_Assembly.GetName().Version
        ' プロパティに設定（文字）
        Dim prop As String = WK_Version1.ToString()

        Text = Text & "　Ver_" & prop


        Dim 西暦西暦 As System.DateTime
        西暦西暦 = Now   ' 現在の日付と時刻を取得します
        ' The date fields start at today's month and day with the year two back, e.g. today
        ' 2025/6/10 shows 2023/6/10. If left as it is, that date sits near the 730-day limit
        ' checked at stage 7.
        tx7年.Text = CStr(西暦西暦.Year - 2)
        tx8月.Text = CStr(西暦西暦.Month)
        tx9日.Text = CStr(西暦西暦.Day)

        Fチェック.Visible = False
        Dim WK_Command_Int As Integer = -1
        ' A blank, non-numeric or negative argument becomes 0, which shows the app choice screen
        ' at stage 1. For example "3" selects えびす算 and goes straight to stage 2, and "7" goes
        ' through the Case Else branch of セットアプリ番号.
        If String.IsNullOrWhiteSpace(WK_アプリ番号) Then WK_Command_Int = 0
        If Not Integer.TryParse(WK_アプリ番号, WK_Command_Int) Then WK_Command_Int = 0
        If WK_Command_Int < 0 Then WK_Command_Int = 0
        If WK_Command_Int > 0 Then
            セットアプリ番号(WK_Command_Int)
        Else
            プラ処理段階 = 1  ' 一度もコマンドが表示されていないとき
        End If

        画面更新()

    End Sub
    ''' <summary>
    ''' Loads the name, ID prefix, app number and lowest amount for the app, always sets stage 2,
    ''' and redraws.
    ''' </summary>
    Public Sub セットアプリ番号(引番号 As Integer)

        Select Case 引番号

            Case 2  ' 工事写真エクスプローラ
                プラアプリ名文字列 = "工事写真エクスプローラ"
                プラあたまの記号 = "PXP"
                プラアプリ番号 = 引番号
                プラチェック金額 = 2900

            Case 3  ' えびす算
                プラアプリ名文字列 = "えびす算"
                プラあたまの記号 = "EBIS"
                プラアプリ番号 = 引番号
                プラチェック金額 = 4400

            Case 4  ' 工程さん
                プラアプリ名文字列 = "工程さん"
                プラあたまの記号 = "HOTEI"
                プラアプリ番号 = 引番号
                プラチェック金額 = 3500

            ' An unknown number still reaches stage 2 but leaves プラアプリ番号 at -1 and the lowest
            ' amount at 0.
            Case Else
                プラアプリ名文字列 = "その他のソフト"
                プラあたまの記号 = "OTHER"
                プラアプリ番号 = -1
                プラチェック金額 = 0
        End Select

        プラ処理段階 = 2
        画面更新()

    End Sub
    ''' <summary>
    ''' Checks the one radio button for the method, stores its label, and rewrites the five hint
    ''' labels beside the payment fields to match. An unlisted code unchecks all five and keeps the
    ''' old labels, but is still stored.
    ''' </summary>
    Public Sub セットアプリ決済方法(指定番号 As Integer)

        ' Clearing all five first leaves only the button for 指定番号 checked, also when this is
        ' called directly and not from a click.
        R1銀行.Checked = False
        R2ペイ.Checked = False
        R3アマ.Checked = False
        R7ほか.Checked = False
        R8固定.Checked = False

        Select Case 指定番号
            Case 1
                R1銀行.Checked = True
                プラ決済方法文字列 = "銀行振込"
                L注意決済日.Text = "※ お振込み日を記入してください"
                L注意注文番号.Text = "※ 振込決済ID　【記入例】「1234-1234」　"
                L注意金額.Text = "※ 合計金額を記入（振込手数料は除く）"
                L注意購入者名.Text = "※ 振込名（記入例 9999-9999ヤマダタロウ）"
                L注意メルアド.Text = "※ 振込決済IDを受領したメールアドレス"
            Case 2
                R2ペイ.Checked = True
                プラ決済方法文字列 = "PayPal決済"
                L注意決済日.Text = "※ PayPalの決済日を記入してください"
                L注意注文番号.Text = "※ PayPalメールに記載の「取引ID」"
                L注意金額.Text = "※ お支払いの合計金額を記入"
                L注意購入者名.Text = "※ PayPalアカウントのお名前"
                L注意メルアド.Text = "※ PayPalのメールアドレス"
            Case 3
                R3アマ.Checked = True
                プラ決済方法文字列 = "Amazon購入"
                L注意決済日.Text = "※ amazonでのお支払い日"
                L注意注文番号.Text = "※ 注文番号「記入例 123-1234567-1234567」"
                L注意金額.Text = "※ 注文番号の支払い総額（送料含む）"
                L注意購入者名.Text = "※ amazonアカウントのお名前"
                L注意メルアド.Text = "※ amazonのメールアドレス"
            Case 7
                R7ほか.Checked = True
                プラ決済方法文字列 = "その他の決済方法"
                L注意決済日.Text = "※ 決済した日付を記入してください"
                L注意注文番号.Text = "※ 決済内容が特定できる取引番号などを記入"
                L注意金額.Text = "※ お支払いの合計金額を記入"
                L注意購入者名.Text = "※ 購入時に使用したお名前"
                L注意メルアド.Text = "※ 購入時に使用したメールアドレス"
            Case 8
                R8固定.Checked = True
                プラ決済方法文字列 = "PC固有の情報発行"
                L注意決済日.Text = "※ 決済した日付を記入してください"
                L注意注文番号.Text = "※ 決済内容が特定できる取引番号などを記入"
                L注意金額.Text = "※ お支払いの合計金額を記入"
                L注意購入者名.Text = "※ 購入時に使用したお名前"
                L注意メルアド.Text = "※ 購入時に使用したメールアドレス"
        End Select


        ' The stage only goes up here. Changing the method at stage 8 or 9 keeps that stage, so
        ' checks already passed are not run again.
        If プラ処理段階 <= 2 Then
            プラ処理段階 = 3
        End If

        プラ決済番号 = 指定番号
        画面更新()

    End Sub
    ''' <summary>
    ''' Each radio handler passes its method code on MouseDown; codes 4 to 6 have no button.
    ''' </summary>
    Private Sub R1_MouseDown(sender As Object, e As MouseEventArgs) Handles R1銀行.MouseDown
        セットアプリ決済方法(1)
    End Sub
    Private Sub R2_MouseDown(sender As Object, e As MouseEventArgs) Handles R2ペイ.MouseDown
        セットアプリ決済方法(2)
    End Sub
    Private Sub R3_MouseDown(sender As Object, e As MouseEventArgs) Handles R3アマ.MouseDown
        セットアプリ決済方法(3)
    End Sub
    Private Sub R7ほか_MouseDown(sender As Object, e As MouseEventArgs) Handles R7ほか.MouseDown
        セットアプリ決済方法(7)
    End Sub
    Private Sub R８ほか_MouseDown(sender As Object, e As MouseEventArgs) Handles R8固定.MouseDown
        セットアプリ決済方法(8)
    End Sub
    ''' <summary>
    ''' Copies the user's name and mail into the payer fields. With no user name it stops before
    ''' copying anything, and the mail goes into both payer mail boxes only when it is not empty.
    ''' </summary>
    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles C同人.MouseDown
        If tx1使用ネーム.Text <> "" Then
            tx10ペイネーム.Text = tx1使用ネーム.Text

        Else
            MsgBox("使う人が入力されていません")
            Exit Sub
        End If
        If tx2使用メール.Text <> "" Then
            tx11ペイメール.Text = tx2使用メール.Text
            Tx12ペイメール確認.Text = tx2使用メール.Text
        End If
    End Sub
    ''' <summary>
    ''' Sets every panel, the title and the main button's text and colours from プラ処理段階 alone.
    ''' Callers must set the stage first and call this afterwards.
    ''' </summary>
    Public Sub 画面更新()

        Lタイトルバー.Visible = True
        ' 処理段階が１の時のみ　アプリ選択画面
        Select Case プラ処理段階
            Case 1
                Gアプリ選択.Visible = True
                Gアプリ選択.Top = 61
                Gアプリ選択.Left = 10
                Lタイトルバー.Text = "アプリを選んでください"
            Case Else
                Gアプリ選択.Visible = False
                Lタイトルバー.Text = プラアプリ名文字列 & "のライセンスキー発行ＷＥＢ申請をしましょう"
        End Select

        '  全てのメインボタンを不可視にしておく。
        G使う人欄.Visible = False
        G支払い方法.Visible = False
        G支払い欄.Visible = False
        Fチェック.Visible = False
        ' メインボタンを処理段階に合わせて可視不可視を設定
        Select Case プラ処理段階
            Case 1
                G使う人欄.Visible = False
                G支払い方法.Visible = False
                G支払い欄.Visible = False
                Fチェック.Visible = False
            Case 2
                G使う人欄.Visible = True
                G支払い方法.Visible = True
                G支払い欄.Visible = False
                Fチェック.Visible = False
            Case 3, 4, 5, 6, 7
                G使う人欄.Visible = True
                G支払い方法.Visible = True
                G支払い欄.Visible = True
                Fチェック.Visible = False
            Case 8, 9
                G使う人欄.Visible = True
                G支払い方法.Visible = True
                G支払い欄.Visible = True
                Fチェック.Visible = True

        End Select

        ' The check-all button is hidden here and shown again only at stage 8.
        Bチェックボタン.Visible = False
        ' 送信ボタン更新
        Select Case プラ処理段階

            Case 1, 2
                B送信ボタン.Visible = False
                B送信ボタン.Text = ""
            Case 3, 4, 5, 6, 7
                B送信ボタン.Visible = True
                B送信ボタン.Text = "入力内容をチェックする"
                B送信ボタン.BackColor = Color.Yellow
                B送信ボタン.ForeColor = Color.Black

            ' Stage 8 turns the main button grey with a prompt; pressing it only shows a reminder
            ' in メインボタンクリック.
            Case 8
                B送信ボタン.Visible = True
                B送信ボタン.Text = "←重要事項にチェック" & vbCrLf & "してください"
                Bチェックボタン.Visible = True
                B送信ボタン.BackColor = Color.Gray
                B送信ボタン.ForeColor = Color.Yellow

            Case 9
                B送信ボタン.Visible = True
                B送信ボタン.Text = "今の内容でWEB申請する"
                B送信ボタン.BackColor = Color.Yellow
                B送信ボタン.ForeColor = Color.Black

            ' A stage outside 1 to 9 leaves a visible button with no text.
            Case Else
                B送信ボタン.Visible = True
                B送信ボタン.Text = ""
        End Select

    End Sub
    ''' <summary>
    ''' Removes every half-width and full-width space anywhere in the text, then StrConv with
    ''' vbNarrow turns full-width characters into half-width, e.g. "１２ ３４" becomes "1234".
    ''' </summary>
    Public Function 文字列取得トリム後半角化(引文字列 As String) As String

        Dim WK文字列 = 引文字列   ' トリミング用変数
        WK文字列 = WK文字列.Replace("　", "")
        WK文字列 = WK文字列.Replace(" ", "")
        WK文字列 = WK文字列.Trim
        WK文字列 = StrConv(WK文字列.Trim, vbNarrow)

        Return WK文字列

    End Function
    Public Function 文字列取得トリム(引文字列 As String) As String

        Dim WK文字列 = 引文字列   ' トリミング用変数
        WK文字列 = WK文字列.Replace("　", "")
        WK文字列 = WK文字列.Replace(" ", "")
        WK文字列 = WK文字列.Trim
        Return WK文字列

    End Function
    ''' <summary>
    ''' Stages 3 to 7 run the check chain, 8 only shows a reminder and 9 sends. Stages 1 and 2 do
    ''' nothing; the button is hidden then.
    ''' </summary>
    Public Sub メインボタンクリック()

        Select Case プラ処理段階


            Case 3, 4, 5, 6, 7
                コマンドチェック実行()
                Exit Sub

            Case 8
                MsgBox("左のチェック欄をご確認ください。")
            Case 9
                コマンド送信ボタンクリック()
                Exit Sub

            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Returns "" for Nothing. Otherwise each listed dash-like character, including the long-vowel
    ''' mark ー, becomes an ASCII hyphen so the later split on '-' finds it.
    ''' </summary>
    Public Function ハイフンをきれいにする(input As String) As String
        If input Is Nothing Then
            Return ""
        End If

        ' 【最強クレンジング】ユーザーが貼り付けたであろう怪しい文字たちをすべて"半角ハイフン"に直す
        Dim result As String = input
        result = result.Replace("ー", "-")
        result = result.Replace("－", "-")
        result = result.Replace("―", "-")
        result = result.Replace("‐", "-")
        result = result.Replace("─", "-")
        result = result.Replace("━", "-")
        result = result.Replace("ｰ", "-")
        result = result.Replace("—", "-")
        result = result.Replace("−", "-")

        Return result
    End Function
    ''' <summary>
    ''' Each Select block below runs only when プラ処理段階 equals its stage, and raises the stage by one
    ''' when it passes, so one click can go from 3 to 8. An Exit Sub leaves the stage where it
    ''' stopped. The next click starts again from that stage and skips the checks already passed.
    ''' Stages 3 to 7 look the same on screen, so returning early without 画面更新 changes nothing
    ''' visible.
    ''' </summary>
    Public Sub コマンドチェック実行()

        ' 必須チェック 
        If tx1使用ネーム.Text = "" Then
            MsgBox("使う人の名前が未記入です")


        ElseIf tx6金額.Text = "" Then
            MsgBox("金額欄が未記入です")

        ElseIf tx10ペイネーム.Text = "" Then
            MsgBox("購入者名が未記入です")

        ElseIf tx13ペイ番号.Text = "" Then
            MsgBox("決済情報の欄が未記入です")
        Else
            If tx1使用ネーム.Text <> "" Then
            Else
                MsgBox("使用者の名前が未入力です。")
                Exit Sub
            End If
            ' Names lose their spaces but keep their width. Amount and mail fields are also
            ' narrowed, so full-width digits and @ compare and parse as ASCII.
            tx1使用ネーム.Text = 文字列取得トリム(tx1使用ネーム.Text)

            If tx10ペイネーム.Text <> "" Then
            Else
                MsgBox("購入者の名前が未入力です。")
                Exit Sub
            End If
            tx10ペイネーム.Text = 文字列取得トリム(tx10ペイネーム.Text)

            If tx6金額.Text <> "" Then
            Else
                MsgBox("お支払い金額欄が未入力です。")
                Exit Sub
            End If

            tx6金額.Text = 文字列取得トリム後半角化(tx6金額.Text)
            tx2使用メール.Text = 文字列取得トリム後半角化(tx2使用メール.Text)
            Tx3使用メール確認.Text = 文字列取得トリム後半角化(Tx3使用メール確認.Text)
            tx11ペイメール.Text = 文字列取得トリム後半角化(tx11ペイメール.Text)
            Tx12ペイメール確認.Text = 文字列取得トリム後半角化(Tx12ペイメール確認.Text)

            ' The required mail fields are checked after this cleanup, so a box holding only
            ' spaces counts as empty. Only the first failure in the chain is shown.
            If tx2使用メール.Text = "" Then
                MsgBox("使う人のメールが未記入です")
            ElseIf Tx3使用メール確認.Text = "" Then
                MsgBox("使う人のメール(確認用)が未記入です")
            ElseIf tx11ペイメール.Text = "" Then
                MsgBox("購入者のメールが未記入です")
            ElseIf Tx12ペイメール確認.Text = "" Then
                MsgBox("購入者のメール（確認）が未記入です")

            ElseIf 標準.判定_同じ文字列2018(tx2使用メール.Text, Tx3使用メール確認.Text) = False Then
                MsgBox("使用者のメールアドレスと" & vbCrLf & "使用者『確認』のメールアドレスが異なります")

            ElseIf 標準.判定_同じ文字列2018(tx11ペイメール.Text, Tx12ペイメール確認.Text) = False Then
                MsgBox("購入者のメールアドレスと" & vbCrLf & "購入者『確認』のメールアドレスが異なります")


            ElseIf 標準.判定_正しいメールアドレスです(tx2使用メール.Text) = False Then
                MsgBox("使用者のメールアドレスの形式が不正です。")

            ElseIf 標準.判定_正しいメールアドレスです(tx11ペイメール.Text) = False Then
                MsgBox("購入者のメールアドレスの形式が不正です。")
            Else
                ' At stage 3 an empty alternate address can be accepted with Yes, which copies the
                ' user's mail into both alternate boxes; No stops at stage 3. A filled address
                ' must match its confirmation and pass the format check.
                Select Case プラ処理段階
                    Case 3
                        If Tx4受信可能アドレス.Text = "" Then
                            Dim result As MsgBoxResult = MsgBox("届きやすいメールアドレスの記載がありません。" & vbCrLf & vbCrLf & "社内のメールセキュリティ厳しくないですか？" & vbCrLf & "問題なければ「はい」としてください。", MsgBoxStyle.YesNo, "確認")
                            If result = MsgBoxResult.Yes Then
                                Tx4受信可能アドレス.Text = tx2使用メール.Text
                                Tx5受信可能アドレス確認.Text = tx2使用メール.Text
                            Else
                                MsgBox("届きやすいメールアドレスも併記してください。" & vbCrLf & "GMAILやヤフーメールなどのフリーアドレスは" & vbCrLf &
                       "メールが届きやすい傾向があります。")
                                Exit Sub
                            End If
                        Else
                            Tx4受信可能アドレス.Text = 文字列取得トリム後半角化(Tx4受信可能アドレス.Text)
                            Tx5受信可能アドレス確認.Text = 文字列取得トリム後半角化(Tx5受信可能アドレス確認.Text)
                            If 標準.判定_同じ文字列2018(Tx4受信可能アドレス.Text, Tx5受信可能アドレス確認.Text) = False Then
                                MsgBox("受信可能なメールアドレスと" & vbCrLf & "受信可能『確認』のメールアドレスが異なります")
                                Exit Sub
                            Else
                                If 標準.判定_正しいメールアドレスです(Tx4受信可能アドレス.Text) = False Then
                                    MsgBox("受信可能なメールアドレスの形式が不正です。")
                                    Exit Sub
                                End If
                            End If

                        End If
                        プラ処理段階 = 4
                End Select

                Select Case プラ処理段階
                    Case 4

                        ' Asks for confirmation only when C同人 is unchecked and the trimmed names
                        ' are the same. Answering No stops with the stage still at 4.
                        If C同人.Checked = False Then
                            ' まず同じかチェックする
                            If tx1使用ネーム.Text = tx10ペイネーム.Text Then
                                ' 同じ名前だった場合: 確認ダイアログを表示する
                                Dim msg As String = "ご利用者のお名前とお支払い者のお名前が同じですが" & vbCrLf &
                    "実際にソフトをご利用になられる方が「" & tx1使用ネーム.Text & "様」でよろしいですか？"
                                Dim 確認結果 As MsgBoxResult = MsgBox(msg, MsgBoxStyle.YesNo)


                                If 確認結果 = MsgBoxResult.No Then
                                    ' 「いいえ」が選ばれた場合: 処理を中断し、再入力を促すメッセージ
                                    MsgBox("実際にソフトをご利用者される方のパソコンから申請しなければいけません。" & vbCrLf &
                           "実際にご利用者されるお名前をご記入ください。")
                                    Exit Sub

                                    ' 「はい」が選ばれた場合、何もせずにそのまま先に進む
                                End If


                            End If
                        End If

                        プラ処理段階 = 5
                End Select

                Select Case プラ処理段階
                    Case 5

                        ' 法人名さん-102-1834　はここでOK
                        tx13ペイ番号.Text = ハイフンをきれいにする(tx13ペイ番号.Text)

                        ' ここでスペースや全角スペースを削除。Trimは削除というより「存在する空白を下げる」だけ
                        tx13ペイ番号.Text = tx13ペイ番号.Text.Replace("　", "")
                        tx13ペイ番号.Text = tx13ペイ番号.Text.Replace(" ", "")
                        tx13ペイ番号.Text = tx13ペイ番号.Text.Trim
                        tx13ペイ番号.Text = StrConv(tx13ペイ番号.Text.Trim, vbNarrow)

                        ' The message for a missing ID is worded for the chosen method; codes 7
                        ' and 8 get the general text.
                        If tx13ペイ番号.Text <> "" Then
                            'OK
                        Else
                            Select Case プラ決済番号
                                Case 1
                                    MsgBox("『振込決済ID』が空白です" & vbCrLf & "振込決済IDは振込口座を取得したメールに記載されています")
                                Case 3
                                    MsgBox("『注文番号』が空白です" & vbCrLf & "amazonの注文完了メールに記載されています")
                                Case 2
                                    MsgBox("『取引ＩＤ』が空白です" & vbCrLf & "PayPalの決済完了メールに記載されています")
                                Case Else
                                    MsgBox("『決済情報欄』が空白です" & vbCrLf & "お支払い情報のわかる情報をご記入ください。")
                            End Select
                            Exit Sub
                        End If

                        ' 入力値検査（数字やハイフン「\-」が含まれているか）
                        Dim v_text As String = tx13ペイ番号.Text

                        ' Only bank and Amazon IDs must contain a hyphen; other methods skip the
                        ' hyphen and length rules. Each Do … Loop Until 1 = 1 runs its body once,
                        ' and an Exit Sub inside it leaves the whole method.
                        If 標準.判定_指定文字列を含む2018(v_text, "-") = False Then
                            Do
                                Select Case True
                                    Case R1銀行.Checked
                                        MsgBox("振込決済IDにハイフン「-」がありません、" & vbCrLf & "数字文字列をハイフン「-」で数値を区切ってください")
                                        Exit Sub
                                    Case R3アマ.Checked
                                        MsgBox("注文番号にハイフン「-」がありません、" & vbCrLf & "数値文字列をハイフン「-」で区切ってください")
                                        Exit Sub
                                    Case Else
                                End Select
                            Loop Until 1 = 1
                        End If
                        ' --- 新しい判定ロジックの開始 ---
                        ' 入力文字列をハイフン「-」で分割する
                        Dim parts() As String = v_text.Split("-"c)
                        Do
                            Select Case True

                                Case R1銀行.Checked
                                    ' 銀行振込の場合: ハイフンは1つ（2つに分かれる）
                                    ' 「1234-1234」の形式であることを確認
                                    If parts.Length <> 2 Then
                                        MsgBox("振込決済IDのハイフン「-」の数がおかしいです")
                                        MsgBox("「1234-1234」の形式で振込決済IDを記入してください")
                                        Exit Sub
                                    End If

                                Case R3アマ.Checked
                                    ' アマゾン注文番号の場合: ハイフンは2つ（3つに分かれる）
                                    ' 「477-1234567-1234567」の形式であることを確認
                                    If parts.Length <> 3 Then
                                        MsgBox("注文番号のハイフン「-」の数がおかしいです" & vbCrLf & "「123-1234567-1234567」の形式で注文番号を記載してください")
                                        Exit Sub
                                    End If
                                Case Else


                            End Select
                        Loop Until 1 = 1
                        ' --- 新しい判定ロジックの終了 ---
                        Do
                            ' Part lengths must be 4 and 4 for bank, and 3, 7 and 7 for Amazon;
                            ' only lengths are checked, not the characters. This block selects by
                            ' プラ決済番号 and the one above by the radio states. セットアプリ決済方法 sets both
                            ' together, and the counts checked above make sure every indexed part
                            ' exists.
                            Select Case プラ決済番号
                                Case 1  '  銀行振込の場合
                                    If parts(0).Length <> 4 Or parts(1).Length <> 4 Then
                                        MsgBox("振込決済IDの文字数が違います" & vbCrLf & "「1234-1234」の形式で振込決済IDを記入してください")
                                        Exit Sub
                                    End If
                                Case 3  '  アマゾン注文番号の場合
                                    If parts(0).Length <> 3 Or parts(1).Length <> 7 Or parts(2).Length <> 7 Then
                                        MsgBox("注文番号の文字数が違います" & vbCrLf & "「123-1234567-1234567」の形式で注文番号を記載してください")
                                        Exit Sub
                                    End If
                                Case Else

                            End Select
                        Loop Until 1 = 1

                        プラ処理段階 = 6
                End Select

                Select Case プラ処理段階
                    Case 6

                        ' Amounts above 999999999 are capped so CInt fits. For example, with えびす算
                        ' (lowest 4400) an entry of 4000 is rejected and 4400 passes.
                        Dim KINGAKU = CDbl(tx6金額.Text)
                        If KINGAKU > 999999999 Then tx6金額.Text = "999999999"
                        Dim tx6金額_int As Integer = CInt(tx6金額.Text)

                        If tx6金額_int < プラチェック金額 Then
                            MsgBox("記載の金額が不正です、" & vbCrLf & "別のソフトの購入ではないですか？")
                            Exit Sub
                        End If
                        プラ処理段階 = 7
                End Select

                Select Case プラ処理段階
                    Case 7

                        ' The day is checked against DaysInMonth before the DateTime is built, so
                        ' 2023/2/29 gives a message instead of an exception.
                        Dim 年 As Integer = CInt(tx7年.Text)
                        Dim 月 As Integer = CInt(tx8月.Text)
                        Dim 日 As Integer = CInt(tx9日.Text)

                        If 日 > Date.DaysInMonth(年, 月) Then
                            MsgBox("存在しない日付です。" & vbCrLf & "日付を修正してください。")
                            Exit Sub
                        End If

                        Dim ShiharaibiDate As New System.DateTime(年, 月, 日)
                        ' 現在日時から支払日を引いて「日」単位での差分を取得
                        Dim 日付差 As Integer = CType(DateDiff(DateInterval.Day, ShiharaibiDate, Today), Integer)

                        If 日付差 > 730 Then
                            MsgBox("お支払日から２年以上経過しているようです。" & vbCrLf &
    "ご利用規約に基づきライセンスキーのWEB申請はできません。" & vbCrLf & vbCrLf)
                            MsgBox("日付が間違っている場合は修正してください。")
                            Exit Sub

                        ElseIf 日付差 > 200 Then
                            MsgBox("お支払日から半年以上経過しているようです。" & vbCrLf &
    "WEB申請には注意が必要です。" & vbCrLf & "下記をご確認ください" & vbCrLf & vbCrLf & vbCrLf &
                                  "━━━━━━━━━━━━━━━━━━━━━━━" & vbCrLf &
                                  "●ライセンスキー紛失の場合　→　再発行できません。" & vbCrLf &
                                  "●パソコンが新しくなった場合　→　ライセンスを再購入してください。" & vbCrLf &
                                  "●まだライセンスキーを受け取っていない場合" & vbCrLf &
                                  "　　→　ご購入時のメールを確認して正しい決済情報をご記入ください。" & vbCrLf &
                                  "━━━━━━━━━━━━━━━━━━━━━━━")

                            ' Yes keeps the stage at 7 so the date can be corrected and checked
                            ' again; No goes on to stage 8.
                            Dim result As MsgBoxResult = MsgBox("日付を修正しますか？", MsgBoxStyle.YesNo, "確認")

                            If result = MsgBoxResult.Yes Then
                                Exit Sub
                            Else
                                MsgBox("このまま進めます。" & vbCrLf & vbCrLf &
                           "正しい決済情報を再確認してください。" & vbCrLf &
                            "WEB申請は慎重にお願いします。")
                            End If

                        End If

                        プラ処理段階 = 8
                End Select

                ' 表示リフレッシュ
                画面更新()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds the readable summary placed in the request text. It covers the user, payer, method,
    ''' payment ID with a label for that method, the fixed license type, amount and date, and the
    ''' six notice texts. Codes 1 to 3 have their own ID labels, and every other code gets the
    ''' general one.
    ''' </summary>
    Public Function 入力情報_フル() As String

        Dim OUT_表示 As String = ""
        Dim WK_表示 As String = ""

        WK_表示 = "お支払い金額（税込）：" & tx6金額.Text & vbCrLf &
                                "お支払日：" & tx7年.Text & "年" & tx8月.Text & "月" & tx9日.Text & "日" + vbCrLf
        If WK_表示 Is Nothing Then WK_表示 = ""

        If WK_表示 Is Nothing Then WK_表示 = ""

        OUT_表示 = WK_表示

        ' 初期値を空文字列にする
        Dim 決済ID As String = ""

        ' Select Caseを使って処理を分岐する
        Select Case プラ決済番号

            ' 入力番号1の場合
            Case 1
                ' 銀行振込の場合
                決済ID = "決済IDを受領したメール：" & tx11ペイメール.Text & vbCrLf &
                "振込決済ID：" & tx13ペイ番号.Text

            Case 2
                ' PayPalの取引IDの場合
                決済ID = "購入者のメール：" & tx11ペイメール.Text & vbCrLf &
                "取引ID：" & tx13ペイ番号.Text

            Case 3
                ' アマゾンの場合
                決済ID = "購入者のメール：" & tx11ペイメール.Text & vbCrLf &
                "注文番号：" & tx13ペイ番号.Text

            Case Else
                ' それ以外の場合
                決済ID = "購入者のメール：" & tx11ペイメール.Text & vbCrLf &
                "決済情報：" & tx13ペイ番号.Text

        End Select


        Dim IKKATULICENCETYPE As String = ""
        IKKATULICENCETYPE = "【ライセンス種別】" & vbCrLf & "無期限ライセンス（ご利用のパソコンが壊れるまで）"

        Dim cast As String = ""
        ' The notice list puts CH6's text before CH5's.
        cast = vbCrLf & vbCrLf & "【ソフトのご利用者】" & vbCrLf &
            "ご利用者のお名前：" & tx1使用ネーム.Text & vbCrLf &
            "ご利用者のメールアドレス：" & tx2使用メール.Text & vbCrLf &
            "受信可能なサブメールアドレス：" & Tx4受信可能アドレス.Text + vbCrLf &
            "【お支払い情報】" & vbCrLf &
            "お支払い者のお名前：" & tx10ペイネーム.Text & vbCrLf &
            "お支払い方法：" & プラ決済方法文字列 & vbCrLf &
             決済ID + vbCrLf +
            IKKATULICENCETYPE & vbCrLf &
            OUT_表示 & vbCrLf &
            "【重要確認事項】" & vbCrLf &
            "次の事項を全て了承する。" & vbCrLf &
            "・" & CH1.Text & vbCrLf &
            "・" & CH2.Text & vbCrLf &
            "・" & CH3.Text & vbCrLf &
            "・" & CH4.Text & vbCrLf &
            "・" & CH6.Text & vbCrLf &
            "・" & CH5.Text & vbCrLf
        Return cast
    End Function
    ''' <summary>
    ''' Shared by the amount, year, month and day boxes. Any typed key other than 0 to 9 or
    ''' Backspace is dropped by setting Handled.
    ''' </summary>
    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tx6金額.KeyPress, tx7年.KeyPress, tx8月.KeyPress, tx9日.KeyPress

        'バックスペースと数字以外の時はイベントをキャンセルする
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso
            e.KeyChar <> ControlChars.Back Then

            e.Handled = True

        End If

    End Sub
    ''' <summary>
    ''' Re-enables the form's direct children and is used after a failed send to undo 無効化.
    ''' </summary>
    Public Sub 有効化()

        For Each ctl As Control In Me.Controls
            ctl.Enabled = True
        Next

    End Sub


    ''' <summary>
    ''' Only direct children are changed; controls inside a disabled container also stop responding,
    ''' because WinForms makes Enabled follow the parent.
    ''' </summary>
    Public Sub 無効化()

        ' フォームの子コントロールをすべて無効にする
        For Each ctl As Control In Me.Controls
            ctl.Enabled = False
        Next

    End Sub
    ''' <summary>
    ''' Sets Cancel, closes the form, and End then stops the whole application.
    ''' </summary>
    Public Sub コマンドキャンセルボタン()

        DialogResult = DialogResult.Cancel
        Me.Close()
        End

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        コマンドキャンセルボタン()

    End Sub

    Private Sub 送信ボタン_Click(sender As Object, e As EventArgs) Handles B送信ボタン.Click
        メインボタンクリック()

    End Sub

    Private Sub Rアプリ2_MouseDown(sender As Object, e As MouseEventArgs) Handles Rアプリ2.MouseDown
        セットアプリ番号(2)

    End Sub

    Private Sub Rアプリ3_MouseDown(sender As Object, e As MouseEventArgs) Handles Rアプリ３.MouseDown
        セットアプリ番号(3)

    End Sub

    Private Sub Rアプリ4_MouseDown(sender As Object, e As MouseEventArgs) Handles Rアプリ4.MouseDown
        セットアプリ番号(4)

    End Sub
    ''' <summary>
    ''' Ticks all six notice boxes, then lets マウスダウンチェック move the stage from 8 to 9.
    ''' </summary>
    Public Sub コマンド全部チェックをクリック()

        CH1.Checked = True
        CH2.Checked = True
        CH3.Checked = True
        CH4.Checked = True
        CH5.Checked = True
        CH6.Checked = True

        マウスダウンチェック()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Bチェックボタン.Click

        コマンド全部チェックをクリック()

    End Sub
    ''' <summary>
    ''' Sets stage 9 only when all six boxes are ticked, and goes back to 8 as soon as one is not.
    ''' </summary>
    Public Sub マウスダウンチェック()

        If CH1.Checked And CH2.Checked And CH5.Checked And CH6.Checked And CH3.Checked And CH4.Checked Then
            プラ処理段階 = 9
        Else
            プラ処理段階 = 8
        End If

        画面更新()

    End Sub

    Private Sub CH6_MouseUp(sender As Object, e As MouseEventArgs) Handles CH6.MouseUp, CH5.MouseUp, CH4.MouseUp, CH3.MouseUp, CH2.MouseUp, CH1.MouseUp
        マウスダウンチェック()

    End Sub

    ''' <summary>
    ''' Sends the application. The form is disabled, and DoEvents lets it repaint between the slow
    ''' steps. The text is saved to two files before any network call, so a copy exists if the send
    ''' fails. On failure the form is enabled again; on success it closes.
    ''' </summary>
    Private Async Sub コマンド送信ボタンクリック()
        'ダイアログ表示
        Dim msg As String

        msg = "ライセンスキーのWEB申請します。" & vbCrLf &
            vbCrLf &
            "インターネットに接続します。" & vbCrLf &
            vbCrLf &
            "終わるまでほかの操作をしないでください。"

        MsgBox(msg)
        ' The PC data string is read once and used in the request text, the files and php_pcdata.
        Dim WK_PCDATA As String = DsoModel.PCDATA()
        無効化()

        Dim WK_ALICENCE_KIND As Integer = プラアプリ番号

        ' ウィンドウがちゃんと通常描画（再描画）してからLC化する処理入れる

        Application.DoEvents()

        ' 初期化
        Dim WK_PcExp As New PcExp
        ' setPcExp runs before setLc, which gets this object and the app number.
        WK_PcExp.setPcExp()

        Application.DoEvents()

        Dim WK_Lc As New Lc
        WK_Lc.setLc(WK_PcExp, WK_ALICENCE_KIND)

        Application.DoEvents()

        Dim LCKinds As String = ""
        LCKinds = WK_Lc.C7

        Application.DoEvents()

        ' WekIDの文字作成
        Dim wkpxx As String = プラあたまの記号 & DateTime.Now.ToString("yyyy-MM-dd-HH-mm-ss") & "-" & tx1使用ネーム.Text
        wkpxx = wkpxx.Replace(" ", "-")
        wkpxx = wkpxx.Replace(": ", "-")
        wkpxx = wkpxx.Replace("/", "-")

        'ここで項目を記入する
        Dim ComposingText As String = ""
        ComposingText = "【お問い合わせ用ID】" & wkpxx & vbCrLf &
            vbCrLf & "【入力情報】" & vbCrLf & 入力情報_フル() & vbCrLf &
            vbCrLf & "【使用するコンピュータ】" & vbCrLf & WK_PCDATA

        Dim g_MeioMeruAddress As String = tx11ペイメール.Text
        Dim g_JyusinMeriAddress As String = Tx4受信可能アドレス.Text
        Dim g_ShiyoMeruAddress As String = tx2使用メール.Text

        Dim addresses As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)


        ' 重複を自動で除外して追加する（空文字は除く）
        If g_ShiyoMeruAddress <> "" Then addresses.Add(g_ShiyoMeruAddress)
        If g_MeioMeruAddress <> "" Then addresses.Add(g_MeioMeruAddress)
        If g_JyusinMeriAddress <> "" Then addresses.Add(g_JyusinMeriAddress)

        ' 「, 」区切りに整形
        Dim 統合用 As String = String.Join(", ", addresses)


        ' ログのタイトル
        Dim WK_Title As String = "【削除OK】" & プラアプリ名文字列 & "_WEB申請ログ_"

        Dim ComposingTextAfterJoho As String = "ライセンスキーのＷＥＢ申請がうまくいかない場合は、" & vbCrLf &
            "このテキストファイルをメールで送信してください。" & vbCrLf & vbCrLf &
            "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf &
            WK_Title & vbCrLf &
            "■■■■■■■■■■■■■■■■■■■■■■■■■■■■■" & vbCrLf & vbCrLf & ComposingText


        Dim desktopPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' 保存先のファイルパス (デスクトップにファイルを作成)
        Dim desktopFilePath As String = Path.Combine(desktopPath, WK_Title & 標準.今の日時() & ".txt")
        Dim WebIdFileSaveName As String = Path.Combine(宣言.パス_フォルダ_申請ログ保存先(), wkpxx & ".txt")

        Dim MailText As String = ComposingText ' 元とまったくおなじ

        ' フォルダーが存在しない場合は作成する
        宣言.ユーザーフォルダに花ソフトフォルダ作成()

        ' The log folder is made sure to exist before the second StreamWriter opens a file in it.
        If IO.Directory.Exists(宣言.パス_フォルダ_申請ログ保存先()) = False Then
            IO.Directory.CreateDirectory(宣言.パス_フォルダ_申請ログ保存先())
        End If


        ' ファイルを書き込む．すでにファイルが存在する場合は，上書きする．
        Using sw As New StreamWriter(desktopFilePath, False, System.Text.Encoding.UTF8)
            sw.Write(ComposingTextAfterJoho)
        End Using

        ' 履歴ファイルの書き込み
        Using sw2 As New StreamWriter(WebIdFileSaveName, False, System.Text.Encoding.UTF8)
            sw2.Write(MailText)
        End Using

        Dim CloudSaveKeys As String = "KEY = " & LCKinds
        Dim CloudSaveWebId As String = wkpxx
        Dim CloudSavePcData As String = WK_PCDATA
        Dim CloudSaveVer As String = プラバージョン
        Dim CloudSavePayMeiKanji As String = tx10ペイネーム.Text
        Dim CloudSaveYen As String = tx6金額.Text
        Dim CloudSaveDAY As String = (tx7年.Text & "/" & tx8月.Text & "/" & tx9日.Text)
        Dim CloudSaveID As String = tx13ペイ番号.Text
        Dim Cloudsavemail1 As String = tx2使用メール.Text
        Dim Cloudsavemail2 As String = tx11ペイメール.Text
        Dim Cloudsavemail3 As String = ""
        ' php_mail3 gets the alternate address only when the 標準 helper accepts it together with
        ' the user's mail; otherwise it is sent empty.
        If 標準.判定ふたつの正しいEメールです(tx2使用メール.Text, Tx4受信可能アドレス.Text) Then

            Cloudsavemail3 = Tx4受信可能アドレス.Text
        Else
            Cloudsavemail3 = ""
        End If
        Dim CloudSaveAppName As String = tx1使用ネーム.Text
        Dim CloudSaveApp As String = プラアプリ名文字列
        Dim CloudSaveAppNo As String = CStr(プラアプリ番号)


        'タイトル1下記
        Dim VellevikTitle1 As String = "【紛失注意】_" & プラアプリ名文字列 & "_" & CloudSaveWebId

        Dim VellevikTitle2 As String = "【ログ】" & CloudSaveWebId
        Dim VellevikTitle3 As String = "【受付完了】" & プラアプリ名文字列 & "【WEB申請】"

        ' The template name is chosen by app number 2 to 4; any other app sends an empty
        ' php_filename.
        Dim MailTemplate As String = ""
        Select Case プラアプリ番号
            Case 2
                MailTemplate = "mail_template102.txt"
            Case 3
                MailTemplate = "mail_template103.txt"
            Case 4
                MailTemplate = "mail_template104.txt"

            Case Else

        End Select

        Dim CloudSavePaymentMethod As String = プラ決済方法文字列
        Dim CloudSaveMix As String = 統合用

        ' セーブ用のデータをディクショナリ（連想配列）にまとめる
        Dim Data_vellevik As New Dictionary(Of String, Object) From {
        {"php_title1", VellevikTitle1},
        {"php_title2", VellevikTitle2},
        {"php_title3", VellevikTitle3},
        {"php_soft", CloudSaveApp},
        {"php_softid", CloudSaveAppNo},
        {"php_filename", MailTemplate},
        {"php_webid", CloudSaveWebId},
        {"php_pcdata", CloudSavePcData},
        {"php_ver", CloudSaveVer},
        {"php_username", CloudSaveAppName},
        {"php_mail1", Cloudsavemail1},
        {"php_mail2", Cloudsavemail2},
        {"php_mail3", Cloudsavemail3},
        {"php_mix", CloudSaveMix},
        {"php_payer", CloudSavePayMeiKanji},
        {"php_yen", CloudSaveYen},
        {"php_payday", CloudSaveDAY},
        {"php_payid", CloudSaveID},
        {"php_key", CloudSaveKeys},
        {"php_PaymentMethod", CloudSavePaymentMethod}
    }
        ' JSON形式の文字列に変換する
        Dim json_vellevik As String = JsonConvert.SerializeObject(Data_vellevik)
        ' The Do … Loop Until 1 = 1 body runs once, so there is no retry; Exit Do only skips to
        ' the end of the Using.
        Using client As New HttpClient()
            Do
                Try
                    ' 1. セキュリティヘッダー等を追加
                    client.DefaultRequestHeaders.Add("X-API-KEY", "SECRET_TOKEN")

                    ' ボディの作成
                    Dim content As New StringContent(json_vellevik, Encoding.UTF8, "application/json")
                    Dim WK_Timestamp = DateTime.Now.ToString("yyyyMMddHHmmss")
                    ' Posts the JSON to the address kept in application settings. Await comes back
                    ' on the UI thread, so the message boxes and control changes after it run
                    ' there.
                    Dim response = Await client.PostAsync(My.Settings.ライセンスキーWEB申請先URL, content)
                    If Not response.IsSuccessStatusCode Then
                        ' Status 429 gets its own busy message; any other failing status shows the
                        ' code and points to the desktop file.
                        If response.StatusCode = 429 Then
                            Windows.Forms.MessageBox.Show("現在、他の方がライセンス発行処理を行っているため混み合っています。" & vbCrLf & "おそれいりますが、このままお待ちいただき、1分 ほど時間を置いてから再度お試しください。", "サーバー混雑", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            ' 通信エラー時
                            ' ステータスコードは response.StatusCode からも取得可能ですが、簡単にこれでもOK
                            Windows.Forms.MessageBox.Show("通信エラーが発生しました。" & vbCrLf & "エラーコード：" & response.StatusCode.ToString(), "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            MsgBox("繰り返しエラーとなるときは、デスクトップに" & vbCrLf &
                  "【削除OK】～～.txt というファイルがありますので" & vbCrLf &
                  "ファイルに記載された文面をメールで送ってください。")

                        End If
                        有効化()
                        Exit Do ' or Retureでループを抜ける

                    End If
                    ' 4. 成功時
                    Dim responseBody = Await response.Content.ReadAsStringAsync()
                    ' A success status is not enough: the body, trimmed and lower-cased, must be
                    ' exactly "success". "Success\n" passes, and "ok" is reported as an error.
                    If responseBody.Trim().ToLower() <> "success" Then
                        MsgBox("通信エラーが発生しました" & vbCrLf & responseBody.Trim().ToLower())
                        MsgBox("繰り返しエラーとなるときは、デスクトップに" & vbCrLf &
                             "【削除OK】～～.txt というファイルがありますので" & vbCrLf &
                             "ファイルに記載された文面をメールで送ってください。")
                        有効化()
                        Exit Do ' or Returnでループを抜ける
                    Else
                        MsgBox("ライセンスキーのWEB申請を完了しました。" & vbCrLf &
                               "自動返信メールをご確認ください。")
                        ' On success the form is not enabled again; a page opens in the browser
                        ' and the form closes.
                        Process.Start("https://license.example/api/after.htm")
                        Me.Close()

                    End If

                Catch ex As HttpRequestException
                    MsgBox("通信エラーが発生しました" & vbCrLf & ex.Message)
                    有効化()
                    Exit Do
                Catch ex As TaskCanceledException
                    MsgBox("通信エラーが発生しました" & vbCrLf & ex.Message)
                    有効化()
                    Exit Do
                End Try


            Loop Until 1 = 1

        End Using

    End Sub

End Class
