' Holds stand-alone helpers used across the program: e-mail and string checks, Shift_JIS text file
' reading and writing, decimal rounding, folder and path comparison, file and color dialogs,
' screen clamping of controls, process handling, and arithmetic evaluation through
' DataTable.Compute. The module keeps no state of its own. The two schedule-length checks read the
' start-up state from 共有メモリ, and the message variant also reads and sets a once-per-day warning
' flag there. Path helpers share one normalisation: drop one leading space, add a trailing
' backslash, then compare. 判定親子関係 feeds the recursive parent-folder listing, and the two-line cell
' splitter chains 文字列_最初の改行だけ残した文字列 with the upper-line and lower-line getters.
Imports System.Windows.Forms
Imports System.Management
Imports System.IO
Imports System.IO.Path
Imports System.Text.RegularExpressions
Imports System.Drawing
Imports System.Net.Mail

''' <summary>
''' As a Module, every member is shared and can be called without qualification from the rest of the
''' project.
''' </summary>
Module 標準

    ''' <summary>
    ''' ●判定ふたつの正しいEメールです
    ''' </summary>
    Public Function 判定ふたつの正しいEメールです(ByVal email1 As String, ByVal email2 As String) As Boolean
        ' Both arguments are trimmed directly, so callers must pass non-Nothing strings.
        Dim アドレス1 As String = email1.Trim()
        Dim アドレス2 As String = email2.Trim()
        Dim パターン As String = "^[^@\s]+@[^@\s]+\.[^@\s]+$"
        Dim 正規表現 As New Regex(パターン)
        Dim 一致1 As Boolean = 正規表現.IsMatch(アドレス1)
        Dim 一致2 As Boolean = 正規表現.IsMatch(アドレス2)
        If 一致1 AndAlso 一致2 Then
            If Not String.Equals(アドレス1, アドレス2, StringComparison.OrdinalIgnoreCase) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' ●判定メールアドレス同じです
    ''' </summary>
    Public Function 判定メールアドレス同じです(ByVal email1 As String, ByVal email2 As String) As Boolean
        If email1 Is Nothing OrElse email2 Is Nothing Then
            Return email1 Is email2
        Else
            Return String.Equals(email1.Trim(), email2.Trim(), StringComparison.OrdinalIgnoreCase)
        End If
    End Function

    ''' <summary>
    ''' 判定_変更前確認_作成日数問題なしメッセージ無し
    ''' </summary>
    Friend Function 判定_変更前確認_作成日数問題なしメッセージ無し(開始日 As 日時クラス, 終了日 As 日時クラス) As Boolean

        '★作成日数の長さ判定
        Dim 作成日数 As Integer = 日時モジュール.取得_絶対日数_整数(開始日.デートタイム, 終了日.デートタイム)

        ' Unlike the message variant, both dates must be non-Nothing here. Spans of 24 days or
        ' fewer pass. Above 24, 無料 and 閲覧 reject, 試験 and 承認 accept, and any other state falls
        ' through to True.
        If 作成日数 > 24 Then
            Select Case 共有メモリ.起動状態くん
                Case 共有メモリ.起動状態フラグ.無料
                    Return False
                Case 共有メモリ.起動状態フラグ.試験
                    Return True
                Case 共有メモリ.起動状態フラグ.閲覧
                    Return False
                Case 共有メモリ.起動状態フラグ.承認
                    Return True
            End Select
        End If

        Return True

    End Function

    ''' <summary>
    ''' 判定_変更前確認_作成日数問題なしメッセージ付き
    ''' </summary>
    Friend Function 判定_変更前確認_作成日数問題なしメッセージ付き(開始日 As 日時クラス, 終了日 As 日時クラス) As Boolean
        判定_変更前確認_作成日数問題なしメッセージ付き = False
        ' A missing start or end date counts as no problem and returns True before any day count
        ' is taken.
        If (開始日 IsNot Nothing) AndAlso (終了日 IsNot Nothing) Then
        Else
            Return True
        End If

        '★作成日数の長さ判定
        Dim 作成日数 As Integer = 日時モジュール.取得_絶対日数_整数(開始日.デートタイム, 終了日.デートタイム)

        ' Same branches as the silent variant, but each rejecting state shows two message boxes
        ' before returning False.
        If 作成日数 > 24 Then
            Select Case 共有メモリ.起動状態くん
                Case 共有メモリ.起動状態フラグ.無料
                    MsgBox("無料版では週間工程表が作成できます" & vbCrLf & "22日以上の工程表を作成する場合は製品版でライセンスキーをご購入ください")
                    MsgBox("ヘルプよりライセンスキーの購入手続きができます")
                    Return False

                Case 共有メモリ.起動状態フラグ.試験
                    ' In the 試験 state the warning is shown once and the edit is still allowed.
                    ' After that, the shared flag suppresses the message for as long as it stays
                    ' True.
                    If 共有メモリ.お試し期間完了したら購入必要を今日は警告した = False Then
                        MsgBox("22日以上の工程表の編集はライセンスキーが必要です。" & vbCrLf & vbCrLf & "お試し期間終了後もご利用される場合はライセンスキーをお求めください。" & vbCrLf & vbCrLf & "ライセンスキーは画面右上のヘルプからお求めいただけます。")
                        共有メモリ.お試し期間完了したら購入必要を今日は警告した = True
                    End If
                    Return True

                Case 共有メモリ.起動状態フラグ.閲覧
                    MsgBox("お試し期間は終了しました" & vbCrLf & "22日以上の工程表を作成する場合は製品版でライセンスキーをご購入ください")
                    MsgBox("ヘルプよりライセンスキーの購入手続きができます")
                    Return False

                Case 共有メモリ.起動状態フラグ.承認
                    Return True
            End Select
        End If

        Return True

    End Function

    Function 判定半角英数です(ByVal str As String) As Boolean
        Try
            ' Nothing and the empty string give False before the regex runs, and any exception
            ' from matching also yields False.
            If str Is Nothing Then Return False
            If str = "" Then Return False
            ' The class covers ASCII letters, digits, the punctuation ranges ! to /, : to @, [ to
            ' ` and { to ~, plus ¥. A space or any full-width character makes the whole match
            ' fail.
            Return Regex.IsMatch(str, "^[a-zA-Z0-9!-/:-@¥[-`{-~]+$")
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ●全角含む文字列があるかどうか
    ''' </summary>
    Function 判定全角混じりです(ByVal Value As String) As Boolean
        ' Shift_JIS stores half-width characters in one byte and full-width ones in two. So "abc"
        ' gives 3 characters and 3 bytes (False), while "aあ" gives 2 characters and 3 bytes
        ' (True).
        Dim Big5Len As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(Value)
        Return Len(Value) <> Big5Len
    End Function

    Function 丸め_切り上げ(ByVal 引数値 As Decimal, Optional ByVal 残る桁数_小数以下何位 As Integer = 1) As Decimal
        ' The power is computed as Double and converted to Decimal. With the default of one
        ' decimal place the factor is 10.
        Dim 桁 As Decimal = 10 ^ 残る桁数_小数以下何位
        ' Rounds away from zero. Positive values use Ceiling; zero and negatives use Floor. So
        ' 1.21 becomes 1.3, and -1.21 becomes -12.1, floored to -13, then -1.3.
        If 引数値 > 0 Then 'プラスなら
            Return Math.Ceiling(引数値 * 桁) / 桁
        Else 'マイナスなら
            Return Math.Floor(引数値 * 桁) / 桁
        End If
    End Function

    Function 丸め_切り捨て(ByVal 引数値 As Decimal, Optional ByVal 残る桁数_小数以下何位 As Integer = 1) As Decimal
        Dim 桁 As Decimal = 10 ^ 残る桁数_小数以下何位
        ' Rounds toward zero. 1.29 becomes 1.2, and -1.29 becomes -12.9, ceilinged to -12, then
        ' -1.2.
        If 引数値 > 0 Then 'プラスなら
            Return Math.Floor(引数値 * 桁) / 桁
        Else 'マイナスなら
            Return Math.Ceiling(引数値 * 桁) / 桁
        End If

    End Function

    Public Sub 文字列リストファイル保存(ByVal ファイルパス As String, ByVal 文字列リスト As List(Of String))
        Dim Path As String = ファイルパス

        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
        Dim 文 As String = ""
        ' Every kept item is prefixed with CRLF, so the text starts with a line break. Items
        ' {"a","","b"} give CRLF a CRLF b. Empty items and items that are a lone line break are
        ' skipped.
        If 文字列リスト.Count > 0 Then
            For i As Integer = 0 To 文字列リスト.Count - 1
                If 文字列リスト(i) <> "" Then
                    If 文字列リスト(i) <> vbCrLf Then
                        If 文字列リスト(i) <> vbCr Then
                            If 文字列リスト(i) <> vbLf Then
                                文 &= vbCrLf & 文字列リスト(i)
                            End If
                        End If
                    End If
                End If
            Next
        End If
        ' An empty list still writes, which leaves an empty file in place of any existing one.
        ' 文字列リスト取得_ファイルから reads with the same encoding and drops the blank first line produced
        ' here.
        System.IO.File.WriteAllText(Path, 文, sjisEnc)
    End Sub

    ''' <summary>
    ''' 文字列リスト取得_テキストから
    ''' </summary>
    Public Function 文字列リスト取得_テキストから(ByVal 引文字列 As String) As List(Of String)
        Dim reader As System.IO.StringReader
        Dim result As List(Of String) = New List(Of String)
        reader = New System.IO.StringReader(引文字列)
        ' Peek returns -1 only at the end, so every line is read. Exactly empty lines are dropped
        ' and whitespace-only lines are kept: "a\r\n\r\nb" gives {a, b}.
        While reader.Peek > -1
            Dim line As String = reader.ReadLine
            If IsNothing(line) Then
            Else
                If line = "" Then
                Else
                    result.Add(line)
                End If
            End If
        End While
        reader.Close()
        Return result
    End Function

    ''' <summary>
    ''' 文字列リスト取得_ファイルから
    ''' </summary>
    Public Function 文字列リスト取得_ファイルから(ByVal ファイルパス As String) As List(Of String)
        Dim Path As String = ファイルパス

        Dim 戻り値 As New List(Of String)
        ' A missing file yields an empty list rather than an exception.
        If 判定_ファイルは存在します(ファイルパス) Then
            Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
            Dim ar As String() = System.IO.File.ReadAllLines(Path, sjisEnc)
            If ar.Length > 0 Then
                戻り値 = ar.ToList
            End If
        End If
        If 戻り値.Count > 0 Then
            ' The loop runs backwards so that RemoveAt does not shift elements still to be
            ' visited. Only exactly empty lines are removed.
            For i As Integer = 戻り値.Count - 1 To 0 Step -1
                If 戻り値(i) = "" Then
                    戻り値.RemoveAt(i)
                End If
            Next
        End If

        Return 戻り値
    End Function

    ''' <summary>
    ''' 文字列取得_ファイルから
    ''' </summary>
    Public Function 文字列取得_ファイルから(ByVal ファイルパス As String) As String
        Dim Path As String = ファイルパス

        ' Returns the whole file as Shift_JIS text, or "" when it does not exist, so a missing
        ' file and an empty one look alike to callers.
        If 判定_ファイルは存在します(ファイルパス) Then
            Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            Dim text As String = System.IO.File.ReadAllText(Path, sjisEnc)
            Return text
        End If
        Return ""
    End Function

    ''' <summary>
    ''' レクト_範囲_画像
    ''' </summary>
    Public Function レクト_範囲_画像(ByVal 指定範囲 As System.Drawing.Rectangle, ByVal 指定サイズ As System.Drawing.Size) As System.Drawing.Rectangle
        Dim dstWidth As Integer = 指定サイズ.Width
        Dim dstHeight As Integer = 指定サイズ.Height
        Dim srcX As Integer = 指定範囲.Left
        Dim srcY As Integer = 指定範囲.Top
        Dim srcWidth As Integer = 指定範囲.Width
        Dim srcHeight As Integer = 指定範囲.Height
        Dim サイズ As Drawing.Rectangle
        ' Finds the largest rectangle with the target's aspect ratio that fits in the source,
        ' centred on it. A relatively wider source keeps its height; otherwise it keeps its width.
        ' Example: source 400x100 at (0,0) with target 200x100. Since 0.25 < 0.5, width =
        ' 100*200/100 = 200, X = (400-200)/2 = 100 and Y = 0.
        If CDbl(srcHeight) / CDbl(srcWidth) < CDbl(dstHeight) / CDbl(dstWidth) Then
            サイズ.Width = (srcHeight * dstWidth) / dstHeight
            サイズ.Height = srcHeight
            サイズ.Y = CInt(srcY + (srcHeight - サイズ.Height) / 2)
            サイズ.X = CInt(srcX + (srcWidth - サイズ.Width) / 2)
        Else
            サイズ.Width = srcWidth
            サイズ.Height = (srcWidth * dstHeight) / dstWidth
            サイズ.Y = CInt(srcY + (srcHeight - サイズ.Height) / 2)
            サイズ.X = CInt(srcX + (srcWidth - サイズ.Width) / 2)
        End If
        Return サイズ
    End Function

    ''' <summary>
    ''' 色取得
    ''' </summary>
    Public Function 色取得(Optional ByVal 色 As Color = Nothing) As Color

        Dim cd As New ColorDialog

        ' Color is a structure, so IsNothing never sees Nothing here. The argument, Color.Empty
        ' when omitted, is therefore always assigned to the dialog.
        If IsNothing(色) Then
        Else
            cd.Color = 色
        End If

        ' Preloads the dialog's sixteen custom color slots with fixed integer color values in the
        ' form ColorDialog.CustomColors expects.
        cd.CustomColors = New Integer() {
            16764159,
            14729727,
            13750783,
            14084863,
            14090239,
            15073228,
            16777169,
            16771281,
            0,
            6316128,
            8421504,
            10526880,
            12632256,
            14737632,
            15658734,
            16119285
        }

        ' Cancel leaves Color.Empty, which callers can test to detect that nothing was chosen. The
        ' dialog is disposed explicitly because it is not in a Using block.
        Dim result As Color = Color.Empty
        If cd.ShowDialog() = DialogResult.OK Then

            ' ユーザーが選択した色を取得する
            result = cd.Color

        End If
        cd.Dispose()
        Return result
    End Function

    Function 丸め_偶数丸め(ByVal 引数値 As Decimal, Optional ByVal 残る桁数_小数以下何位 As Integer = 1) As Decimal
        Dim 桁 As Decimal = 10 ^ 残る桁数_小数以下何位
        ' Math.Round on Decimal rounds half to even by default. With one decimal place, 1.25 gives
        ' 12.5, then 12, then 1.2; 1.35 gives 13.5, then 14, then 1.4.
        Return Math.Round(引数値 * 桁) / 桁
    End Function

    ''' <summary>
    ''' クリップボード削除_コピー布袋達
    ''' </summary>
    Public Sub クリップボード削除_コピー布袋達()
        ' Removes the file holding copied shape data if it exists. A failed delete is reported in
        ' a message box instead of being thrown.
        Dim ファイルパス As String = 宣言.パス_クリップボード布袋達コピーファイルフルパス()
        If 判定_ファイルは存在します(ファイルパス) Then
            Try
                File.Delete(ファイルパス)
            Catch ex As Exception
                MsgBox("クリップボードのコピー図形データを削除する際にエラーが発生しました")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Derived only from today's month and day. On the fifth of March the result is 13*3*5 = 195.
    ''' </summary>
    Public Function 模範解答() As Integer
        Dim dt As Date = Date.Now
        Dim m0005 As Integer = dt.Month
        Dim d0005 As Integer = dt.Day
        Dim 途中答え0005 As Integer = 13 * m0005
        Return 途中答え0005 * d0005
    End Function

    Function シリアルナンバー() As String


        Dim mo As ManagementObject
        ' Queries WMI for the C: logical disk and returns its VolumeSerialNumber property as text,
        ' or "" if that property is not found.
        mo = New ManagementObject("Win32_LogicalDisk.DeviceID=""C:""")
        Dim pd As PropertyData
        For Each pd In mo.Properties
            If pd.Name = "VolumeSerialNumber" Then
                Return pd.Value.ToString()
            End If
        Next pd
        Return ""
    End Function

    ''' <summary>
    ''' ファイル削除
    ''' </summary>
    Public Function ファイル削除(ByVal ファイルフルパス As String) As Boolean
        ' True only when the file existed and was deleted. An exception from Delete reaches the
        ' caller instead of becoming False.
        If 判定_ファイルは存在します(ファイルフルパス) Then
            File.Delete(ファイルフルパス)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 判定_正しいメールアドレス
    ''' </summary>
    Public Function 判定_正しいメールアドレスです(address As String) As Boolean
        ' Null and empty are rejected first because the MailAddress constructor throws other
        ' exception types for them, which the FormatException handler would not catch.
        If String.IsNullOrEmpty(address) Then
            Return False
        End If

        Dim ma As MailAddress

        Try
            ma = New System.Net.Mail.MailAddress(address)

        Catch ex As FormatException
            Return False
        End Try
        Return True
    End Function


    Function 判定_同じ文字列2018(A As String, B As String) As Boolean
        ' Nothing or empty on either side gives False, so two empty strings do not count as the
        ' same. Otherwise surrounding spaces and case are ignored: " abc" and "ABC " match.
        If IsNothing(A) Or IsNothing(B) Then
            Return False
        Else
            If A = "" Or B = "" Then
                Return False
            Else
                A = A.Trim
                B = B.Trim

                A = A.ToUpper
                B = B.ToUpper

                If StrComp(A, B) = 0 Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' アプリ_文字列をテキストファイルに書出
    ''' </summary>
    Sub アプリ_文字列をテキストファイルに書出(ByVal 文字列 As String, ByVal ファイルパス As String, Optional ByVal 上書きします As Boolean = True)


        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
        ' Overwrite mode creates or replaces the file. Append mode adds to the end and creates the
        ' file if needed. Both use Shift_JIS.
        If 上書きします Then
            System.IO.File.WriteAllText(ファイルパス, 文字列, sjisEnc)
        Else
            System.IO.File.AppendAllText(ファイルパス, 文字列, sjisEnc)
        End If
    End Sub

    ''' <summary>
    ''' 文字列取得_パス禁止文字置換
    ''' </summary>
    Public Function 文字列取得_パス禁止文字置換(ByVal パス文字列 As String) As String
        Dim s As String = パス文字列
        ' Every character from GetInvalidFileNameChars is replaced, and that includes \ / : * ? "
        ' < > |. A full path therefore loses its separators: C:\a\b.txt becomes C__a_b.txt.
        Dim g As Char() = Path.GetInvalidFileNameChars
        For Each c As Char In g
            s = s.Replace(c, "_")
        Next
        Return s
    End Function

    Public Function 判定_エクセルひな形フォルダ開いてもよい() As Boolean
        ' Shows the disclaimer first, then asks Yes or No. Only Yes shows the rule sheet through
        ' メモ帳MSGクラス and returns True, telling the caller it may open the template folder.
        MsgBox("「ひな形編集」は" & vbCrLf &
               "エクセルの使い方を理解できていて" & vbCrLf &
               "「ご自身で問題が解決できる方」がご利用ください。" & vbCrLf &
               "（ひな形編集に関するお問い合わせにはお答えできません）")
        If MsgBox("ひな形のエクセルファイルを編集しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim 説明 As String = "エクセル表紙ひな形編集の説明書" & vbCrLf & vbCrLf &
                            "――――――――――――――――――――――――――――" & vbCrLf &
                            "下記のルールを守ってください" & vbCrLf &
                            "――――――――――――――――――――――――――――" & vbCrLf &
                            "・ファイル名は「表紙ひな形ファイル.XLSX」から変更しない" & vbCrLf &
                            "・ひな形にしたいシート名は「指定ひな形シート名」に設定する" & vbCrLf &
                            "・転記先のセルを「指定セルアドレス」に設定する"

            Dim メモ As New メモ帳MSGクラス(宣言.メモ帳MSGファイルフルパス())
            メモ.MsgBox(説明)
            Return True
        End If
        Return False
    End Function

    Function 判定_計算文字列です(ByVal 計算文字列 As String) As Boolean
        Dim T As New DataTable()
        Try
            ' Compute evaluates the text as a DataColumn expression with an empty filter. A parse
            ' error, an evaluation error, or a result that cannot convert to Double gives False.
            ' "1+2*3" passes and "1+" fails.
            Dim x As Double = T.Compute(計算文字列, "")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 計算結果取得_文字列から
    ''' </summary>
    Function 計算結果取得_文字列から_格納庫に入る(ByVal 計算文字列 As String, ByRef 格納庫 As Double) As Boolean
        Dim T As New DataTable()
        Try
            格納庫 = T.Compute(計算文字列, "")
            ' Results above 1E14 are replaced by the fixed value 1111111111111111, so a result of
            ' 2E14 is stored as that constant. On failure the output is set to 0 and False is
            ' returned.
            If 格納庫 > 100000000000000 Then
                格納庫 = 1111111111111111
            End If
            Return True
        Catch ex As Exception
            格納庫 = 0
            Return False
        End Try
    End Function

    ''' <summary>
    ''' 文字列_エクセルアドレスチェック済み文字列_NGは空白
    ''' </summary>
    Function 文字列_エクセルアドレスチェック済み文字列_NGは空白(ByVal 文字列 As String) As String
        文字列 = StrConv(文字列, VbStrConv.Narrow)
        文字列 = 文字列.Replace(" ", "")
        文字列 = 文字列.Replace(vbCrLf, "")
        ' After narrowing to half-width and removing spaces and CRLFs, anything longer than three
        ' characters is blanked. A blank string then fails the letter test below and stays empty.
        If 文字列.Length > 3 Then
            文字列 = ""
        End If

        ' The first character must be an ASCII letter and the rest must parse as a whole number.
        ' "A1" passes, and "ｂ12" passes after narrowing to "b12". "AB1" fails because "B1" is not
        ' a number, and "A" fails because its number part is "".
        Dim 英 As String = 文字列取得左から(文字列, 1, True)
        Dim 数 As String = 文字列取得_左から何文字以降全部(文字列, 2, True)

        If System.Text.RegularExpressions.Regex.IsMatch(英, "^[a-zA-Z]+$") Then
        Else
            文字列 = ""
        End If

        If 判定整数かどうか(数) Then
        Else
            文字列 = ""
        End If
        Return 文字列


    End Function

    ''' <summary>
    ''' セット上下文字列
    ''' </summary>
    Function セット上下文字列(ByVal セルの文字データ As String, ByRef 書き出す上行 As String, ByRef 書き出す下行 As String) As Boolean

        セルの文字データ = 文字列_最初の改行だけ残した文字列(セルの文字データ)
        ' The text is first reduced to at most two lines. A single line goes to the lower output
        ' with the upper one cleared: "abc" gives "" and "abc", while "a\nb\nc" gives "a" and
        ' "bc". The return value is always True, so results travel only through the ByRef outputs.
        Dim 上 As String = 文字列取得_改行区切り_上行(セルの文字データ)
        Dim 下 As String = 文字列取得_改行区切り_下行(セルの文字データ)

        If 下 <> "" Then
            書き出す上行 = 上
            書き出す下行 = 下
        Else
            書き出す上行 = ""
            書き出す下行 = 上
        End If
        Return True

    End Function

    Function 判定_フォルダは存在します(ByVal フォルダフルパス As String) As Boolean
        If System.IO.Directory.Exists(フォルダフルパス) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' File.Exists returns False rather than throwing for Nothing, empty, invalid or inaccessible
    ''' paths. The file readers above rely on that.
    ''' </summary>
    Function 判定_ファイルは存在します(ByVal ファイルフルパス As String) As Boolean
        If System.IO.File.Exists(ファイルフルパス) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Month and day as four digits, so the fifth of March gives 0305. 今の日時_数字後 supplies the
    ''' matching time part.
    ''' </summary>
    Function 今の日時_数字前() As String
        Return Now.ToString("MMdd")
    End Function

    Function 今の日時_数字後() As String
        Return Now.ToString("HHmmss")
    End Function


    Function 今の日時_数字() As String

        ' A two-digit year, then month, day, 24-hour time, minute and second, all zero-padded, so
        ' values sort by time within one century.
        Return Now.ToString("yyMMddHHmmss")
    End Function

    Function 今の時間_数値短() As String


        Return Now.ToString("HHmmss")
    End Function

    ''' <summary>
    ''' FSOフォルダ開く_なければ何もしない
    ''' </summary>
    Function FSOフォルダ開く_なければ何もしない(ByVal 引フォルダパス As String) As Boolean


        ' A missing folder returns False without creating anything. Otherwise the path is handed
        ' to Process.Start, and any launch exception becomes False.
        If 判定_フォルダは存在します(引フォルダパス) Then
        Else
            Return False
        End If

        Try
            Process.Start(引フォルダパス)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' FSOフォルダ開く_なければ作って開く
    ''' </summary>
    ''' <remarks>なければ作ります。それでもダメならfalse</remarks>
    Function FSOフォルダ開く_なければ作って開く(ByVal 引フォルダパス As String) As Boolean

        If 判定_フォルダは存在します(引フォルダパス) Then
        Else
            ' Only the string "1" counts as created. Any other result, including exception text,
            ' returns False before opening.
            If FSOフォルダ作成_例外処理後(引フォルダパス) = "1" Then
            Else
                Return False
            End If
        End If

        Try
            Process.Start(引フォルダパス)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Function 今の日時() As String

        Return Now.ToString("yyyy年MM月dd日HH時mm分ss秒")
    End Function

    ''' <summary>
    ''' ●FSOフォルダ作成_例外処理後
    ''' </summary>
    ''' <returns>"1"なら成功</returns>
    Function FSOフォルダ作成_例外処理後(ByVal フォルダフルパス As String) As String
        Try
            '既にある
            If 判定_フォルダは存在します(フォルダフルパス) Then
                ' The integer literals convert implicitly to String. Results are "0" for an
                ' existing folder, "1" for a new one, and the exception text on failure.
                Return 0
            Else
                Dim info As DirectoryInfo = System.IO.Directory.CreateDirectory(フォルダフルパス)
                Return 1
            End If
        Catch ex As Exception
            Return ex.ToString
        End Try
    End Function

    ''' <summary>
    ''' 判定_指定文字列を含む2018_数値用トリムなし
    ''' </summary>
    Function 判定_指定文字列を含む2018_数値用トリムなし(文字列 As String, 検索ワード As String) As Boolean
        ' Case-insensitive substring test with no trimming, so spaces in the search word must
        ' match exactly. Nothing or empty on either side gives False.
        If IsNothing(文字列) Or IsNothing(検索ワード) Then
            Return False
        Else
            If 文字列 = "" Or 検索ワード = "" Then
                Return False
            Else
                文字列 = 文字列.ToUpper
                検索ワード = 検索ワード.ToUpper

                If 文字列.Contains(検索ワード) Then
                    Return True
                Else
                    Return False
                End If
            End If

        End If


    End Function


    ''' <summary>
    ''' ●判定_指定文字列を含む2018
    ''' </summary>
    Function 判定_指定文字列を含む2018(文字列 As String, 検索ワード As String) As Boolean
        ' Differs from the untrimmed variant only in trimming the search word, so " 12 " is found
        ' in "A12B". A word of only spaces passes the empty check, trims to "", and is then found
        ' in any string.
        If IsNothing(文字列) Or IsNothing(検索ワード) Then
            Return False
        Else
            If 文字列 = "" Or 検索ワード = "" Then
                Return False
            Else
                検索ワード = 検索ワード.Trim
                文字列 = 文字列.ToUpper
                検索ワード = 検索ワード.ToUpper

                If 文字列.Contains(検索ワード) Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

    End Function

    Function 判定ファイルパス比較(A As String, B As String) As Boolean

        ' At most one leading space is removed from each path before the Nothing and empty checks.
        A = 関数頭の文字除去(A, " ")
        B = 関数頭の文字除去(B, " ")
        If IsNothing(A) Or IsNothing(B) Then
            Return False
        Else
            If A = "" Or B = "" Then
                Return False
            Else

                ' Existing files are expanded to absolute form so a relative and a full path to
                ' the same file match. Paths to files that do not exist are compared as given,
                ' ignoring case.
                If File.Exists(A) Then
                    A = System.IO.Path.GetFullPath(A)
                End If
                If File.Exists(B) Then
                    B = System.IO.Path.GetFullPath(B)
                End If

                A = A.ToUpper
                B = B.ToUpper

                If StrComp(A, B, CompareMethod.Text) = 0 Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' An inverted range always fails. Values strictly inside pass, and a value equal to either
    ''' bound returns the ちょうどはOK flag: for range 0 to 10, the value 10 is accepted only when that
    ''' flag is True.
    ''' </summary>
    Function 判定_数値は範囲内です(ByVal 下限値 As Single, ByVal 上限値 As Single, ByVal 検査値 As Single, ByVal ちょうどはOK As Boolean) As Boolean
        '上限と下限が逆転していたら×

        If 上限値 < 下限値 Then
            Return False
        End If
        '下限より小さい
        If 検査値 < 下限値 Then
            Return False
        End If
        '上限より大きい
        If 検査値 > 上限値 Then
            Return False
        End If
        '上限に等しい
        If 検査値 = 上限値 Then
            Return ちょうどはOK
        End If
        '下限に等しい
        If 検査値 = 下限値 Then
            Return ちょうどはOK
        End If
        Return True
    End Function

    Function 奇数です(ByVal N As Integer) As Boolean
        ' 奇数と偶数を判定します
        If N Mod 2 = 0 Then
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Parses text copied from a spreadsheet into rows of cells. Line feeds end rows and tabs end
    ''' cells, and a cell that opens with a quote may contain line breaks. Trailing breaks are
    ''' trimmed first, so "a\tb\r\nc\td" gives rows [a, b] and [c, d], and "" gives no rows.
    ''' </summary>
    Function リスト取得_エクセルコピー文字(ByVal 文字列 As String) As List(Of List(Of String))

        Dim dt As New List(Of List(Of String))  '① 
        Dim lst As List(Of String)              '② 

        '改行コードを統一しておく
        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)

        '末尾の改行コードをトリム
        文字列 = 文字列.TrimEnd(vbLf)

        Dim i As Integer = 0                    '③
        ' The outer loop builds one row per pass. The inner loop consumes characters until a
        ' row-ending line feed or the end of the text, and i is shared so the next row resumes
        ' where this one stopped.
        Do While (i < 文字列.Length)            '④

            lst = New List(Of String)           '⑤
            Dim buf As String = ""              '⑥
            Dim flg As Boolean = False

            Do While (i < 文字列.Length)        '⑦

                Select Case 文字列(i)
                    Case vbLf
                        ' Inside a quoted cell, a line feed ends the row only when the previous
                        ' character is a quote. Otherwise it falls through and is stored in the
                        ' cell.
                        If flg Then
                            Select Case 文字列(i - 1)
                                Case """"
                                    flg = False
                                    lst.Add(buf)
                                    buf = ""
                                    i += 1
                                    Exit Do     '改行の場合でフラグが有効なら、引用符で単語の終了。
                                Case Else
                            End Select
                        Else
                            'フラグが無ければ単に改行
                            lst.Add(buf)
                            buf = ""
                            i += 1
                            Exit Do
                        End If
                    Case vbTab
                        ' A tab always ends the cell, even inside quotes. If the quote was not
                        ' just closed, a closing quote is appended so the kept quotes stay
                        ' balanced.
                        If flg Then

                            flg = False
                            Select Case 文字列(i - 1)
                                Case """"

                                Case Else
                                    buf = buf & """"
                            End Select

                        End If
                        lst.Add(buf)
                        buf = ""
                        i += 1
                        Continue Do     'タブの場合は現在のフラグに関わらず単語の区切り
                    Case """"
                        ' A quote opens a quoted cell only as the cell's first character. Quotes
                        ' elsewhere are ordinary text, and in both cases the quote itself is kept
                        ' in the cell.
                        If buf = "" Then
                            flg = True      '引用符で囲まれた空の場合
                        End If
                    Case Else
                        '特別扱いの無い文字ならここ
                End Select

                ' A line feed kept inside a quoted cell is stored as CRLF, so the input `"x` LF
                ' `y"` yields the cell `"x` CRLF `y"` with both quotes.
                If 文字列(i) = vbLf Then
                    buf = buf & vbCrLf
                Else
                    buf = buf & 文字列(i)
                End If

                ' At the final character the cell is flushed. An unclosed quoted cell gets a
                ' closing quote appended if it does not already end with one.
                If i = 文字列.Length - 1 Then
                    If flg Then
                        flg = False
                        If Not buf.EndsWith("""") Then
                            buf = buf & """"
                        End If
                    End If
                    lst.Add(buf)
                    buf = ""
                End If

                i += 1

            Loop

            dt.Add(lst)     '行を追加

        Loop

        Return dt
    End Function

    Function 文字列フォルダパス取得_ファイルパスから_円有り(ByVal 引fileフルパス As String) As String
        ' Returns the containing folder with a trailing backslash: C:\a\b.txt gives C:\a\. An
        ' empty path returns "".
        If 引fileフルパス = "" Then
            Return ""
        End If

        Dim Finfo As String = System.IO.Path.GetDirectoryName(引fileフルパス)
        Dim para As New System.IO.DirectoryInfo(Finfo)
        If Finfo.EndsWith("\") = False Then
            Finfo &= "\"
        End If
        Return Finfo

    End Function

    ''' <summary>
    ''' 文字列_最初の改行だけ残した文字列
    ''' </summary>
    ''' <remarks>●2行目以降は1行に詰める</remarks>
    Function 文字列_最初の改行だけ残した文字列(ByVal 文字列 As String) As String

        If IsNothing(文字列) Then
            Return ""
        End If

        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)

        文字列 = 文字列.Trim(vbLf)

        Dim stAry() As String
        stAry = 文字列.Split(vbLf)

        Dim buf As List(Of String)
        buf = New List(Of String)(stAry)

        ' With two lines or fewer, the text comes back with LF separators and its outer line feeds
        ' trimmed. With more lines, the first line is followed by CRLF and the rest are joined
        ' with no separator: "a\nb\nc" gives "a\r\nbc".
        If buf.Count <= 2 Then
            Return 文字列
        End If

        Dim 戻り値 As String = ""
        For I As Integer = 0 To buf.Count - 1
            If I = 0 Then
                戻り値 = buf(I) & vbCrLf
            Else
                戻り値 &= buf(I)
            End If

        Next
        Return 戻り値
    End Function

    ''' <summary>
    ''' 文字列取得_改行区切り_上行
    ''' </summary>
    ''' <remarks>●2行以外は無視</remarks>
    Function 文字列取得_改行区切り_上行(ByVal 文字列 As String) As String

        If IsNothing(文字列) Then
            Return ""
        End If

        '詰める
        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)

        文字列 = 文字列.Trim(vbLf)

        Dim stAry() As String
        stAry = 文字列.Split(vbLf)

        Dim buf As List(Of String)
        buf = New List(Of String)(stAry)

        ' Returns the text before the first line break after normalising and trimming. Text
        ' without a break comes back whole, and "" gives "" because Split still returns one
        ' element.
        Return buf(0)

    End Function

    ''' <summary>
    ''' 文字列取得_改行区切り_下行
    ''' </summary>
    ''' <remarks>●2行以外は無視</remarks>
    Function 文字列取得_改行区切り_下行(ByVal 文字列 As String) As String

        If IsNothing(文字列) Then
            Return ""
        End If

        '詰める
        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)

        文字列 = 文字列.Trim(vbLf)

        Dim stAry() As String
        stAry = 文字列.Split(vbLf)

        Dim buf As List(Of String)
        buf = New List(Of String)(stAry)

        ' Fewer than two parts means there is no lower line. With three or more parts, only the
        ' second is returned.
        If buf.Count < 2 Then
            Return ""
        End If

        Return buf(1)
    End Function

    ''' <summary>
    ''' ●最後の行にカーソルがある場合を想定
    ''' </summary>
    Function 文字列内の改行数(ByVal 文字列 As String) As Integer
        '詰める
        文字列 = 文字列.Replace(vbCrLf, vbLf)
        文字列 = 文字列.Replace(vbCr, vbLf)
        Dim stAry() As String
        stAry = 文字列.Split(vbLf)

        Dim buf As List(Of String)
        buf = New List(Of String)(stAry)

        ' CRLF and CR are folded to LF first, so each break counts once: "a\r\nb\rc" gives 2.
        ' Trailing breaks are counted because nothing is trimmed, and "" gives 0.
        Return buf.Count - 1
    End Function

    Function 文字列分解_要素リスト化_カンマ区切り(ByVal そのまま文字列 As String) As List(Of String)
        Dim 文字列 As String = そのまま文字列.Trim
        Dim stAry() As String
        ' Only the whole string is trimmed, not the items, so " a, b " gives {"a", " b"}. An empty
        ' input gives one empty item.
        stAry = 文字列.Split(","c)

        Dim buf As List(Of String)
        buf = New List(Of String)(stAry)
        Return buf
    End Function

    ''' <summary>
    ''' 文字列取得_削る文頭
    ''' </summary>
    Public Function 文字列取得_削る文頭(引文字列 As String, 文字数 As Integer, 両端トリムする As Boolean) As String

        If 両端トリムする Then
            引文字列 = 引文字列.Trim
        End If
        ' Drops the first 文字数 characters after optional trimming. The count must not exceed the
        ' length, or Substring throws.
        Return 引文字列.Substring(文字数)
    End Function

    ''' <summary>
    ''' 文字列取得_削る文末
    ''' </summary>
    Public Function 文字列取得_削る文末(引文字列 As String, 文字数 As Integer, 両端トリムする As Boolean) As String

        If 両端トリムする Then
            引文字列 = 引文字列.Trim
        End If
        ' Keeps all but the last 文字数 characters: "abcde" with 2 gives "abc". Left throws on a
        ' negative length, so the count must not exceed the length.
        Return Left(引文字列, Len(引文字列) - 文字数)
    End Function

    ''' <summary>
    ''' 文字列取得左から
    ''' </summary>
    Function 文字列取得左から(ByVal s As String, 文字数 As Integer, ByVal トリムする As Boolean) As String
        Dim 文字列 As String = s

        If トリムする Then
            文字列 = s.Trim
        End If

        ' A count at or beyond the length returns the whole text instead of throwing: "ab" with 5
        ' gives "ab".
        If 文字列.Length <= 文字数 Then
            Return 文字列.Substring(0, 文字列.Length)
        End If
        Return 文字列.Substring(0, 文字数)
    End Function

    Function 文字列取得左から何文字目(ByVal s As String, 文字数 As Integer, ByVal トリムする As Boolean) As String
        Dim 文字列 As String = s

        If トリムする Then
            文字列 = s.Trim
        End If
        ' The position is 1-based, so position 1 is the first character. Out-of-range positions
        ' throw from Substring.
        Return 文字列.Substring(文字数 - 1, 1)

    End Function

    Function 文字列取得_左から何文字以降全部(ByVal s As String, 開始位置 As Integer, ByVal トリムする As Boolean) As String
        Dim 文字列 As String = s
        If 開始位置 < 0 Then Return ""

        If トリムする Then
            文字列 = s.Trim
        End If
        ' The start is 1-based: "abc" from 2 gives "bc". A negative start, or a start past the
        ' end, returns "".
        If 開始位置 > 文字列.Length Then Return ""
        Return (文字列.Substring(開始位置 - 1, 文字列.Length - (開始位置 - 1)))

    End Function

    Function 文字列取得左から何文字目から何文字(ByVal s As String, 開始位置 As Integer, 文字数 As Integer, ByVal トリムする As Boolean) As String
        Dim 文字列 As String = s

        If トリムする Then
            文字列 = s.Trim
        End If
        ' Both the 1-based start and the length must fit within the text, or Substring throws.
        Return 文字列.Substring(開始位置 - 1, 文字数)
    End Function

    ''' <summary>
    ''' 文字列_拡張子有りファイル名
    ''' </summary>
    Public Function 文字列_拡張子有りファイル名(ByVal 引ファイルフルパス As String) As String


        Dim 戻り値 As String = System.IO.Path.GetFileName(引ファイルフルパス)
        Return 戻り値
    End Function

    ''' <summary>
    ''' 文字列_拡張子抜きファイル名
    ''' </summary>
    Public Function 文字列_拡張子抜きファイル名(ByVal 引ファイルフルパス As String) As String

        Return System.IO.Path.GetFileNameWithoutExtension(引ファイルフルパス)

    End Function

    Public Function 文字列_拡張子取得_点つき(ByVal 引ファイルフルパス As String) As String


        ' The extension includes its dot, such as ".jpg", and is "" when the name has none.
        Return System.IO.Path.GetExtension(引ファイルフルパス)

    End Function

    Sub 画面内に戻す改(ByRef コントロール As Control)
        ' Uses the full bounds of the screen that holds the control, taskbar area included, so
        ' controls on a secondary monitor stay there.
        Dim current As Screen = Screen.FromControl(コントロール)
        Dim hi As Integer = current.Bounds.Height
        Dim wid As Integer = current.Bounds.Width
        Dim rect As Rectangle = current.Bounds

        'チェック対象となるコントロールの右下座標を取得
        Dim ctl_right As Integer = コントロール.Left + コントロール.Width
        Dim ctl_under As Integer = コントロール.Top + コントロール.Height

        '左・上　＜　ディスプレイ左・上　となるか
        If コントロール.Left < rect.Left Then コントロール.Left = rect.Left
        If コントロール.Top < rect.Top Then コントロール.Top = rect.Top

        'コントロール右・下　＞　ディスプレイ右・下　となるか
        If ctl_right > rect.Left + wid Then
            Dim off As Integer = ctl_right - (rect.Left + wid)
            コントロール.Left -= off
        End If
        If ctl_under > rect.Top + hi Then
            Dim off As Integer = ctl_under - (rect.Top + hi)
            コントロール.Top -= off
        End If
    End Sub

    ''' <summary>
    ''' 画面内に戻す
    ''' </summary>
    Sub 画面内に戻す(ByRef コントロール As Control)
        ' Same steps as 画面内に戻す改, but always against the primary screen with its origin at (0,0),
        ' so a control on another monitor is pulled onto the primary one.
        Dim hi As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim wid As Integer = Screen.PrimaryScreen.Bounds.Width
        'チェック対象となるフォーム右下座標を取得
        Dim ctl_right As Integer = コントロール.Left + コントロール.Width
        Dim ctl_under As Integer = コントロール.Top + コントロール.Height

        '左・上　＜　ディスプレイ左・上　となるか
        If コントロール.Left < 0 Then コントロール.Left = 0
        If コントロール.Top < 0 Then コントロール.Top = 0

        'フォーム右・下　＞　ディスプレイ右・下　となるか
        If ctl_right > wid Then
            Dim off As Integer = ctl_right - wid
            コントロール.Left -= off
        End If
        If ctl_under > hi Then
            Dim off As Integer = ctl_under - hi
            コントロール.Top -= off
        End If
    End Sub


    ''' <summary>
    ''' ●判定_数値は範囲内です
    ''' </summary>
    Function 判定_数値は範囲内です(ByVal 下限値 As Decimal, ByVal 上限値 As Decimal, ByVal 検査値 As Decimal) As Boolean
        '上限と下限が逆転していたら×

        If 上限値 < 下限値 Then
            ' An inverted range fails. In this Decimal overload both bounds are inclusive, so the
            ' range 1 to 5 accepts both 1 and 5.
            Return False
        End If
        '下限より小さい
        If 検査値 < 下限値 Then
            Return False
        End If
        '上限より大きい
        If 検査値 > 上限値 Then
            Return False
        End If
        '上限に等しい
        If 検査値 = 上限値 Then
            Return True
        End If
        '下限に等しい
        If 検査値 = 下限値 Then
            Return True
        End If
        Return True
    End Function

    Function 色_取込先() As Color
        Dim c As Color = Color.FromArgb(CInt(&HC0), CInt(&HFF), CInt(&HFF))  '淡いシアン (RGB:192,255,255)
        Return c
    End Function
    Function 色_周囲枠取り込み先() As Color
        Dim c As Color = Color.Navy
        Return c

    End Function
    Function 色_周囲枠元の色() As Color
        Dim c As Color = Color.Yellow
        Return c
    End Function


    ''' <summary>
    ''' フォルダパス_FROMサムネイル
    ''' </summary>
    Public Function フォルダパス_FROMサムネイル(ByVal コメント As String, Optional 初期フォルダ As String = "") As String


        ' ファイルを開くコモンダイアログを表示する
        Using ofd As OpenFileDialog = New OpenFileDialog()

            ofd.FileName = ""
            ' A missing or empty initial folder falls back to the desktop.
            If IO.Directory.Exists(初期フォルダ) Then
                ofd.InitialDirectory = 初期フォルダ
            Else
                ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            End If

            ' FilterIndex is 1-based, so the JPEG filter is preselected and "all files" is the
            ' alternative. RestoreDirectory puts the current directory back after the dialog
            ' closes.
            ofd.Filter = "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"
            ofd.FilterIndex = 1
            ofd.Title = コメント
            ofd.RestoreDirectory = True


            If ofd.ShowDialog() = DialogResult.OK Then
                ' Returns the folder of the chosen file, not the file itself, with a trailing
                ' backslash. Cancel returns "".
                Dim fpath As String = IO.Directory.GetParent(ofd.FileName).ToString

                If fpath.EndsWith("\") Then
                Else
                    fpath &= "\"
                End If
                Return fpath

            End If
            Return ""
        End Using

    End Function

    Public Function ファイルパス_FROMサムネイル(ByVal コメント As String, Optional 初期フォルダ As String = "") As String


        ' ファイルを開くコモンダイアログを表示する
        Using ofd As OpenFileDialog = New OpenFileDialog()

            ofd.FileName = ""
            If IO.Directory.Exists(初期フォルダ) Then
                ofd.InitialDirectory = 初期フォルダ
            Else
                ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            End If

            ofd.Filter = "JPGファイル(*.jpg;*.jpeg)|*.jpg;*.jpeg|すべてのファイル(*.*)|*.*"
            ofd.FilterIndex = 1
            ofd.Title = コメント
            ofd.RestoreDirectory = True


            If ofd.ShowDialog() = DialogResult.OK Then
                ' Returns the full path of the chosen file, or "" on Cancel.
                Return ofd.FileName
            End If
            Return ""
        End Using

    End Function

    ''' <summary>
    ''' リスト取得_上位フォルダフルパスリスト円付
    ''' </summary>
    Public Function リスト取得_上位フォルダフルパスリスト円付(ByVal 引フォルダフルパス As String, ByVal 引ルートフルパス As String) As List(Of String)

        ' The trailing backslash makes the first GetParent only strip the separator, so the second
        ' call reaches the real parent: C:\R\a\b\ gives C:\R\a.
        If 引フォルダフルパス.EndsWith("\") Then
        Else
            引フォルダフルパス &= "\"
        End If
        If 引ルートフルパス.EndsWith("\") Then
        Else
            引ルートフルパス &= "\"
        End If


        Dim 上位フォルダフルパス As String = IO.Directory.GetParent(IO.Directory.GetParent(引フォルダフルパス).ToString).ToString
        If 上位フォルダフルパス.EndsWith("\") Then
        Else
            上位フォルダフルパス &= "\"
        End If
        '内在条件
        Select Case 判定親子関係(上位フォルダフルパス, 引ルートフルパス)
            ' Recursion continues only while the parent is strictly below the root (code 2).
            ' Reaching the root itself, an ancestor of it, or an unrelated path ends it with
            ' Nothing.
            Case 0, 1, -1 'ルートの配下でなければ
                Return Nothing
        End Select


        Dim buf As New List(Of String)
        buf = リスト取得_上位フォルダフルパスリスト円付(上位フォルダフルパス, 引ルートフルパス)
        If IsNothing(buf) Then
            buf = New List(Of String)
        End If
        ' Parents are appended after the recursive call, so the list runs from the root side down.
        ' For C:\R\a\b\c\ under C:\R\ the result is [C:\R\a\, C:\R\a\b\], excluding both the root
        ' and the starting folder.
        buf.Add(上位フォルダフルパス)

        Return buf
    End Function

    Function リスト取得_親フォルダの要素チェック_ルートの子ではない(ByVal 引親フルパスリスト As List(Of String), ByVal 引ルートフルパス As String) As List(Of String)
        Dim 戻り値 As New List(Of String)
        For Each 要素 As String In 引親フルパスリスト
            '内在条件
            Select Case 判定親子関係(要素, 引ルートフルパス)
                ' Entries strictly below the root are skipped. The root itself, its ancestors and
                ' unrelated paths are kept.
                Case 2 'ルートの配下なら
                    Continue For
            End Select
            戻り値.Add(要素)
        Next
        Return 戻り値
    End Function

    Function 文字列リストContains(ByVal 引文字列リスト As List(Of String), ByVal 引文字列 As String) As Boolean

        For Each 要素 As String In 引文字列リスト
            ' A trailing backslash is added to both sides before each comparison, so C:\a and
            ' C:\a\ are treated as equal.
            If 要素.EndsWith("\") Then
            Else
                要素 &= "\"
            End If

            If 引文字列.EndsWith("\") Then
            Else
                引文字列 &= "\"
            End If

            If 要素 = 引文字列 Then
                Return True
            End If
        Next

        Return False
    End Function

    Function 文字列リストRemove(ByVal 引文字列リスト As List(Of String), ByVal 引文字列 As String) As List(Of String)

        Dim 要素円付 As String = ""
        Dim 要素円欠 As String = ""
        For Each 要素 As String In 引文字列リスト
            If 要素.EndsWith("\") Then
                要素円付 = 要素
            Else
                要素円付 = 要素 & "\"
            End If

            If 引文字列.EndsWith("\") Then
                要素円欠 = 引文字列
            Else
                要素円欠 = 引文字列 & "\"
            End If

            ' Removes only the first match and returns the same list instance, changed in place.
            ' Returning at once avoids continuing the For Each over a list that has just changed.
            If 要素円付 = 要素円欠 Then
                引文字列リスト.Remove(要素)
                Return 引文字列リスト
            End If
        Next

        Return 引文字列リスト
    End Function

    Function 文字列取得_リストを連結文字列(ByVal 引文字列リスト As List(Of String)) As String

        Dim 戻り値 As String = ""

        ' Each item is prefixed with the separator \■▼■▼■▼\, so the result begins with a
        ' separator, and an empty list gives "".
        For Each 要素 As String In 引文字列リスト
            戻り値 &= "\■▼■▼■▼\" & 要素
        Next

        Return 戻り値
    End Function

    Function 文字列バージョン情報() As String
        Dim Version As String = String.Format("Version {0}.{1:00}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        Dim NowYear As String = Date.Today.Year.ToString
        Return "PictExplore工事写真エクスプローラ" & Version & vbCrLf &
            "Copyright (C) 2007-" & NowYear & " velravo. All Rights Reserved. "

    End Function

    ''' <summary>
    ''' 文字列リストをテキストリターン
    ''' </summary>
    Public Function 文字列リストをテキストリターン(仮リスト As List(Of String)) As String
        ' Nothing or an empty list gives "". Otherwise every item, including the last, is followed
        ' by CRLF.
        If IsNothing(仮リスト) Then
            Return ""
        ElseIf 仮リスト.Count = 0 Then
            Return ""
        End If

        Dim 文字列 As String = ""
        For Each 要素 As String In 仮リスト
            文字列 &= 要素 & vbCrLf

        Next
        Return 文字列
    End Function

    ''' <summary>
    ''' コピーリスト円付
    ''' </summary>
    Function コピーListOf円付String(ByVal 引リスト As List(Of String)) As List(Of String)
        Dim 戻り値 As New List(Of String)
        ' Builds a new list. Reassigning the loop variable does not touch the input, so the
        ' caller's strings keep their original endings.
        For Each シングル要素 As String In 引リスト
            If シングル要素.EndsWith("\") Then
            Else
                シングル要素 &= "\"
            End If
            戻り値.Add(シングル要素)
        Next
        Return 戻り値
    End Function

    ''' <summary>
    ''' ●有効化
    ''' </summary>
    Sub 有効化(俺 As Form)


        ' Only the form's direct children are set. Controls nested in containers are not set
        ' individually and follow their container's Enabled state.
        For Each コントロール As Control In 俺.Controls
            コントロール.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' ●無効化
    ''' </summary>
    Sub 無効化(俺 As Form)


        For Each コントロール As Control In 俺.Controls
            コントロール.Enabled = False
        Next
    End Sub



    Function 文字列フォルダ名取得fromファイルパス(ByVal 引fileフルパス As String) As String
        If 引fileフルパス = "" Then
            Return ""
        End If

        ' Returns the name of the folder that directly contains the file: C:\a\b\c.txt gives b.
        Dim Finfo As String = System.IO.Path.GetDirectoryName(引fileフルパス)
        Dim para As New System.IO.DirectoryInfo(Finfo)
        Return para.Name

    End Function

    Function 文字列フォルダ名取得(ByVal 引dirフルパス As String) As String
        If 引dirフルパス = "" Then
            ' An empty path returns a fixed placeholder text rather than a folder name.
            Return "<<<フォルダがみつかりません>>>"
        End If

        Dim para As New System.IO.DirectoryInfo(引dirフルパス)
        Return para.Name

    End Function

    ''' <summary>
    ''' 判定フォルダパス比較
    ''' </summary>
    Public Function 判定フォルダパス比較(A As String, B As String) As Boolean
        A = 関数頭の文字除去(A, " ")
        B = 関数頭の文字除去(B, " ")
        ' In VB, Nothing compares equal to "", so a Nothing path also returns False here. Existing
        ' folders are expanded, both sides get a trailing backslash, and case is ignored, so
        ' C:\Data and c:\data\ are equal.
        If A = "" Or B = "" Then
            Return False
        Else

            If IO.Directory.Exists(A) Then
                A = System.IO.Path.GetFullPath(A)
            End If

            If IO.Directory.Exists(B) Then
                B = System.IO.Path.GetFullPath(B)
            End If
            If A.EndsWith("\") Then
            Else
                A &= "\"
            End If
            If B.EndsWith("\") Then
            Else
                B &= "\"
            End If
            A = A.ToUpper
            B = B.ToUpper

            If StrComp(A, B, CompareMethod.Text) = 0 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    Public Function 関数頭の文字除去(ByVal 文字列 As String, 除去文字 As String) As String

        ' Strips at most one leading occurrence, so "  a" with " " becomes " a".
        If Left(文字列, 1) = 除去文字 Then
            文字列 = Right(文字列, 文字列.Length - 1)
        End If

        Return 文字列

    End Function

    ''' <summary>
    ''' 判定ファイル名比較
    ''' </summary>
    Public Function 判定ファイル名比較(A As String, B As String) As Boolean

        ' File names are compared as given, ignoring case, with no trimming or path expansion.
        ' Nothing or empty on either side gives False.
        If IsNothing(A) Or IsNothing(B) Then
            Return False
        Else
            If A = "" Or B = "" Then
                Return False
            Else

                A = A.ToUpper
                B = B.ToUpper

                If StrComp(A, B, CompareMethod.Text) = 0 Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    Public Function 判定整数かどうか(ByVal 文字列 As String) As Boolean
        Dim 数 As Long
        ' NumberStyles.Any under the invariant culture allows surrounding spaces, a sign and
        ' thousands separators. So "1,000" and " -5 " pass, while "1.5" fails because a Long
        ' cannot hold the fraction.
        If Long.TryParse(文字列,
            Globalization.NumberStyles.Any,
            Globalization.NumberFormatInfo.InvariantInfo,
            数) Then
            Return True
        End If
        Return False
    End Function

    Public Function 判定数値かどうか(ByVal 文字列 As String) As Boolean
        Dim 数 As Decimal
        ' Same styles for Decimal, so fractions and exponents pass as well: "1.5" and "1e3" are
        ' both accepted.
        If Decimal.TryParse(文字列,
            Globalization.NumberStyles.Any,
            Globalization.NumberFormatInfo.InvariantInfo,
            数) Then
            Return True
        End If
        Return False
    End Function

    Public Function リスト取得外部ファイル(ByVal e As DragEventArgs) As List(Of String)
        'ドロップされたデータの取得
        Dim q_Files As List(Of String) = Nothing

        'ファイルのみを取得する
        q_Files = New List(Of String)
        Dim files1() As String = _
               DirectCast(e.Data.GetData( _
               DataFormats.FileDrop, False), String())

        ' A single dropped item that is a folder is returned alone. Otherwise only .jpg and .jpeg
        ' paths are kept, matched case-insensitively, and folders among several dropped items are
        ' ignored.
        If files1.Length = 1 Then
            ' フォルダがひとつだけドロップされた時の処理
            For Each シングル要素 As String In files1
                If 判定Exists(シングル要素) = 0 Then
                    q_Files.Add(シングル要素)
                    Return q_Files
                End If
            Next
        End If

        For Each シングル要素 As String In files1
            Select Case IO.Path.GetExtension(シングル要素).ToUpper

                Case ".JPG", ".JPEG"
                    q_Files.Add(シングル要素)
            End Select

        Next

        Return q_Files
    End Function


    ''' <summary>
    ''' 文字列パス大文字円付
    ''' </summary>
    Public Function 文字列パス大文字円付(パス As String) As String
        ' Adds a trailing backslash, then uppercases: c:\a gives C:\A\.
        If パス.EndsWith("\") Then
        Else
            パス &= "\"
        End If
        Return パス.ToUpper
    End Function

    ''' <summary>
    ''' 判定親子関係
    ''' </summary>
    Public Function 判定親子関係(ByVal 左 As String, ByVal 右 As String) As Integer
        '戻り値:      *0:左・右ともに同じ
        '             *1:右が左の配下
        '             *2:左が右の配下
        '             *-1:親子関係なし
        '判定ポイント:*右左ともに円付きとする

        左 = 関数頭の文字除去(左, " ")
        右 = 関数頭の文字除去(右, " ")
        ' The trailing backslash makes StartsWith match whole folder names. C:\A\ is not a prefix
        ' of C:\AB\, so those two give -1, while C:\A\ is a prefix of C:\A\B\, which gives 1.
        If 左.EndsWith("\") Then
        Else
            左 &= "\"
        End If
        If 右.EndsWith("\") Then
        Else
            右 &= "\"
        End If

        左 = 左.ToUpper
        右 = 右.ToUpper

        ' Equality is tested first because each path starts with itself and would otherwise be
        ' reported as 1.
        If 判定ファイルパス比較(左, 右) Then
            '同じ
            Return 0
        End If

        If 右.StartsWith(左) Then
            '子
            Return 1
        End If
        If 左.StartsWith(右) Then
            '親
            Return 2
        End If

        Return -1

    End Function

    ''' <summary>
    ''' ●MEをバイナリデータに保存する
    ''' </summary>
    Public Function MEをバイナリデータに保存する(ByVal 保存先ファイルフルパス As String, ByVal オブジェクト As Object) As Boolean

        Try

            ' FileMode.Create overwrites any existing file. Every type in the object graph must be
            ' serializable, and any failure shows a generic message and returns False.
            Dim fmt As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            Using f As New IO.FileStream(保存先ファイルフルパス, System.IO.FileMode.Create)
                fmt.Serialize(f, オブジェクト)
                f.Close()
            End Using
            Return True
        Catch ex As Exception
            MsgBox("不明のエラーです。要素を保存できません")
            Return False
        End Try
    End Function

    Public Function 判定Exists(ByVal strPathName As String) As Integer

        ' Files are checked first: 1 for a file, 0 for a folder, and -1 when neither exists or the
        ' path is invalid.
        If File.Exists(strPathName) Then Return 1   'ファイル存在
        If Directory.Exists(strPathName) Then Return 0  'フォルダ存在
        Return -1   '存在せず

    End Function


    ''' <summary>
    ''' ●判定システム上アクセス不可ならtrue
    ''' </summary>
    Function 判定システム上アクセス不可ならtrue(パス As String) As Boolean
        Try
            ' フォルダがあるものとしてフォルダ取得
            Dim dir() As String = Directory.GetDirectories(パス)
            Return False
        Catch exp As Exception
            ' エラーの場合
            Return True
        End Try
    End Function

    ''' <summary>
    ''' 判定システム上書込不可ならtrue
    ''' </summary>
    Function 判定システム上書込不可ならtrue(パス As String) As Boolean
        Dim 戻り値 As Boolean = False

        ' The Finally deletes the probe file, which has a random name, if it was created.
        Dim テスト用ファイル As String = Path.Combine(パス, Path.GetRandomFileName())
        Try
            Try
                ' Opening a new random name in append mode creates an empty probe file. Any
                ' exception while creating or writing it marks the folder as not writable.
                Dim w As StreamWriter = New StreamWriter(テスト用ファイル, True)
                w.WriteLine("")
                w.Close()
            Catch exp As Exception
                戻り値 = True
            End Try
        Finally
            ' テストファイルは削除する
            If File.Exists(テスト用ファイル) Then File.Delete(テスト用ファイル)
        End Try

        Return 戻り値
    End Function
    ''' <summary>
    ''' 取得_指定サイズのストレッチ画像
    ''' </summary>
    Friend Function 取得指定サイズのストレッチ画像(ByVal 指定画像 As Image, ByVal 指定サイズ As Size) As Image

        '拡大する倍率
        Dim 倍率 As Integer = 4
        Dim width As Integer = 指定画像.Width
        Dim height As Integer = 指定画像.Height
        Dim cardWidth As Integer = 指定サイズ.Width
        Dim cardHeight As Integer = 指定サイズ.Height
        Dim destWidth As Integer = 1
        Dim destHeight As Integer = 1

        ' Reshapes the canvas to the target's aspect ratio, then scales by 4. Example: a 400x100
        ' image for a 200x200 target takes the first branch, since 4 > 1, giving height =
        ' 200*(400/200)*4 = 1600 and width = 400*4 = 1600.
        If (CDbl(width) / height) > (CDbl(cardWidth) / cardHeight) Then
            destHeight = cardHeight * (CDbl(width) / cardWidth) * 倍率
            destWidth = width * 倍率
        Else
            destWidth = cardWidth * (CDbl(height) / cardHeight) * 倍率
            destHeight = height * 倍率
        End If

        Dim 拡大サイズ As New Size(destWidth, destHeight)
        Dim pict As New Bitmap(destWidth, destHeight)
        Dim MYgra As Graphics = Graphics.FromImage(pict)
        MYgra.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        ' The image is drawn over the whole canvas, so it is stretched to the new aspect rather
        ' than padded. The caller owns the returned bitmap.
        MYgra.DrawImage(指定画像, 0, 0, destWidth, destHeight)
        MYgra.Dispose()  '後処理
        Return pict



    End Function


    ''' <summary>
    ''' パス取得GetAppPath
    ''' </summary>
    Public Function パス取得GetAppPath() As String
        ' Returns the folder of the running assembly's file, without a trailing backslash.
        Return System.IO.Path.GetDirectoryName(
            System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    ''' <summary>
    ''' 起動中のプロセスを強制終了
    ''' </summary>
    Public Sub 起動中のプロセスを強制終了(ByVal アプリ名 As String)

        Try

            ' Repeats until no process with that name remains, killing each match and waiting for
            ' it to exit. ProcessName has no .exe suffix, and the comparison ignores case. Any
            ' exception, such as access denied, ends the loop silently.
            Do While 判定起動中かどうか(アプリ名) = True

                Dim p As Process
                For Each p In System.Diagnostics.Process.GetProcesses()

                    If p.ProcessName.ToUpper = アプリ名.ToUpper Then
                        p.Kill()
                        p.WaitForExit()
                    End If
                Next
            Loop

        Catch y As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 判定起動中かどうか
    ''' </summary>
    Public Function 判定起動中かどうか(ByVal アプリ名 As String) As Boolean
        ' Collects every running process name in upper case, so the membership test ignores case.
        Dim コレクション As New ArrayList
        Dim p As Process
        For Each p In System.Diagnostics.Process.GetProcesses()
            コレクション.Add(p.ProcessName.ToUpper)
        Next
        If コレクション.Contains(アプリ名.ToUpper) Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' ●ファイル名を安全文字に変換
    ''' </summary>
    Public Function ファイル名を安全文字に変換(ByVal 文字列 As String) As String

        文字列 = 文字列.Replace("\", "┃")
        文字列 = 文字列.Replace("/", "┃")
        文字列 = 文字列.Replace("*", "×")
        文字列 = 文字列.Replace(":", "┃")
        文字列 = 文字列.Replace("<", "「")
        文字列 = 文字列.Replace(">", "」")
        文字列 = 文字列.Replace("|", "┃")
        文字列 = 文字列.Replace("[", "「")
        文字列 = 文字列.Replace("]", "」")
        文字列 = 文字列.Replace(" ", "_")
        文字列 = 文字列.Replace("　", "＿")
        文字列 = 文字列.Replace("^", "")
        文字列 = 文字列.Replace("@", "")
        文字列 = 文字列.Replace("""", "")

        ' Characters are replaced one by one in the listed order: "a b:c" gives "a_b┃c", and
        ' full-width spaces become ＿.
        Return 文字列

    End Function

    ''' <summary>
    ''' Free-standing 拡張.深コピ, for the callers that name it without the class.
    ''' </summary>
    Public Function 深コピ(Of T)(ByVal target As T) As T
        Return 拡張.深コピ(target)
    End Function

    ''' <summary>
    ''' 拡張.深コピ of a hatch list, called as a member of the list.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension>
    Public Function 深コピ(ByVal 引リスト As List(Of ハッチクラス)) As List(Of ハッチクラス)
        Return 拡張.深コピ(引リスト)
    End Function

End Module
