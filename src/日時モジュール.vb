''' <summary>
''' Date helpers for calendar-day spans, day lists, date-list merging and filtering, and working-day
''' arithmetic on 日時クラス values, each of which pairs a date (デートタイム) with a fractional part (余り).
''' Same-day tests go through 判定_同一日です and 判定_同じ日付含む, which compare only the Date part. Day counts
''' go through 日数_差分_マイナス無し, which rounds the full date-and-time difference. The working-day
''' routines subtract holidays in a List(Of DateTime), usually read from
''' 親父クラス.アプリ設定.休日くん.ノンシリ後の休日リスト, and walk forward or backward day by day. 取得移動日数_絶対から実働 and
''' 取得_実働日数差シリアル put the earlier value on the left before calling the left-to-right counters, then
''' restore the sign.
''' </summary>
Module 日時モジュール

    ''' <summary>
    ''' DateTime.DaysInMonth throws ArgumentOutOfRangeException when the month is outside 1 to 12 or
    ''' the year is outside 1 to 9999.
    ''' </summary>
    Public Function 月末日取得(ByVal 仮年 As Integer, ByVal 仮月 As Integer) As Integer

        Dim 年月日 As Integer

        年月日 = System.DateTime.DaysInMonth(仮年, 仮月)

        Return 年月日

    End Function


    ''' <summary>
    ''' Compares the full date and time, so 指定日 equal to either end returns False.
    ''' </summary>
    Public Function 判定_期間に含む同一不許可(ByVal 開始日 As Date, 終了日 As Date, 指定日 As Date) As Boolean

        If 開始日 < 指定日 And 指定日 < 終了日 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Inclusive version: either end, to the tick, counts as inside.
    ''' </summary>
    Public Function 判定_期間に含む同一許可(ByVal 開始日 As Date, 終了日 As Date, 指定日 As Date) As Boolean

        If 開始日 <= 指定日 And 指定日 <= 終了日 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <returns>整数が返り、等値なら0、左小なら負数、右大なら正数</returns>
    Public Function 判定_日付比較_真負_等零_偽正(ByVal 左小 As DateTime, ByVal 右大 As DateTime) As Integer

        ' Compares ticks, so two values on the same date with different times are not 0.
        Dim 年月日 As Integer = DateTime.Compare(左小, 右大)
        '0は等しい日付

        Return 年月日

    End Function


    ''' <summary>
    ''' CInt rounds half to even, so the time of day affects the result: 0.5 days gives 0, 1.5 gives
    ''' 2, and 2.5 gives 2.
    ''' </summary>
    Public Function 日数_差分_マイナス有り(ByVal 基準日 As Date, ByVal 終了日 As Date) As Integer
        '終了日の方が日数が多いと正の+数
        '基準日の方が日数が多いとマイナス
        Dim 年月日 As Integer
        年月日 = CInt((終了日 - 基準日).TotalDays)
        Return 年月日
    End Function


    ''' <summary>
    ''' 30.416666666666668 is 365/12, so a 365-day span gives 12 before the quotient and 1 are
    ''' passed to 標準.丸め_偶数丸め.
    ''' </summary>
    Public Function 月数(ByVal 基準日 As Date, ByVal 終了日 As Date) As Single
        '月数（30.4166666666667日数で割る）

        Dim 年月日 As Single
        ' The span is absolute, so the argument order does not change the sign.
        Dim 仮値 As Integer = 日数_差分_マイナス無し(基準日, 終了日)

        年月日 = 標準.丸め_偶数丸め(仮値 / 30.416666666666668, 1)
        Return 年月日

    End Function


    ''' <summary>
    ''' ToLongDateString follows the current culture's long date format, so the text varies by
    ''' culture.
    ''' </summary>
    Public Function 期間文字列(ByVal 基準日 As Date, ByVal 終了日 As Date) As String

        Dim 提示期間 As Integer = 日数_差分_マイナス無し(基準日, 終了日)
        Dim 仮数 As Single = 月数(基準日, 終了日)
        Dim 仮期間表示 = "表示開始日：" & 基準日.ToLongDateString & vbCrLf & "表示終了日：" & 終了日.ToLongDateString &
                vbCrLf & "　　　　　期間：" & 提示期間 & "日間　：" & 仮数 & "カ月"

        Return 仮期間表示

    End Function


    ''' <summary>
    ''' Absolute value of the rounded difference, with the same half-to-even rounding as
    ''' 日数_差分_マイナス有り.
    ''' </summary>
    Public Function 日数_差分_マイナス無し(ByVal 基準日 As Date, ByVal 終了日 As Date) As Integer
        Dim 年月日 As Integer
        If (終了日 - 基準日).TotalDays >= (0) Then
            年月日 = CInt((終了日 - 基準日).TotalDays)
        Else
            年月日 = CInt(-(終了日 - 基準日).TotalDays)
        End If

        Return 年月日
    End Function


    Public Function 日時取得_増減日数(ByVal 基準日 As Date, ByVal 増減日数 As Integer) As Date

        Dim 年月日 As Date
        年月日 = 基準日.AddDays(増減日数)
        Return 年月日

    End Function


    ''' <summary>
    ''' Orders the two values by calendar date only; with equal dates 日1 is used as the start.
    ''' </summary>
    Public Function リスト_期間日時リスト(ByVal 日1 As DateTime, ByVal 日2 As DateTime) As List(Of DateTime)
        Dim 起算日 As DateTime
        Dim 終了日 As DateTime
        If 日1.Date <= 日2.Date Then
            起算日 = 日1
            終了日 = 日2
        Else
            起算日 = 日2
            終了日 = 日1
        End If

        Dim 日時リスト As New List(Of DateTime)
        ' Same calendar date gives a one-item list holding the start value with its time.
        If 起算日.Date = 終了日.Date Then
            日時リスト.Add(起算日)
            Return 日時リスト
        Else
            ' The count comes from the rounded full-datetime difference, so differing times of day
            ' can shift it by one. Every item keeps 起算日's time of day.
            Dim 仮日数 As Integer = 日数_差分_マイナス無し(起算日, 終了日)
            For 仮番号 As Integer = 0 To 仮日数 Step 1
                Dim 仮日時 As Date = 日時取得_増減日数(起算日, 仮番号)
                日時リスト.Add(仮日時)
            Next
            Return 日時リスト

        End If


    End Function


    ''' <summary>
    ''' Nothing or empty inputs count as empty. The first value seen for each calendar date wins,
    ''' with リスト1 scanned before リスト2, and the result is sorted ascending.
    ''' </summary>
    Public Function リスト_日時リスト合成(ByVal リスト1 As List(Of DateTime), ByVal リスト2 As List(Of DateTime)) As List(Of DateTime)

        Dim 仮リスト As New List(Of DateTime)
        If IsNothing(リスト1) = False Then
            If リスト1.Count > 0 Then
                For 仮番号 As Integer = 0 To リスト1.Count - 1 Step 1
                    Dim 仮デート As Date = リスト1.Item(仮番号)
                    ' 判定_同じ日付含む scans the whole result each time, so merging grows with the square
                    ' of the list size.
                    If 判定_同じ日付含む(仮リスト, 仮デート) = False Then '同じ日の日付は追加しない
                        仮リスト.Add(仮デート)
                    End If
                Next
            End If
        End If

        If IsNothing(リスト2) = False Then
            If リスト2.Count > 0 Then
                For 仮番号 As Integer = 0 To リスト2.Count - 1 Step 1
                    Dim 仮デート As Date = リスト2.Item(仮番号)
                    If 判定_同じ日付含む(仮リスト, 仮デート) = False Then '同じ日の日付は追加しない
                        仮リスト.Add(仮デート)
                    End If
                Next
            End If
        End If

        仮リスト.Sort()
        Return 仮リスト

    End Function

    ''' <summary>
    ''' Wraps the single date in a list so the removal also matches by calendar date, ignoring time.
    ''' </summary>
    Public Function リスト_指定日時で除外(ByVal 元リスト As List(Of DateTime), ByVal 除外日 As Date) As List(Of DateTime)

        Dim 仮除外日時リスト As New List(Of DateTime)
        仮除外日時リスト.Add(除外日)

        Return リスト_指定リストで除外(元リスト, 仮除外日時リスト)

    End Function


    ''' <summary>
    ''' Removes duplicate dates from 元リスト first, then drops every entry whose calendar date appears
    ''' in 除外リスト, and sorts ascending.
    ''' </summary>
    Public Function リスト_指定リストで除外(ByVal 元リスト As List(Of DateTime), ByVal 除外リスト As List(Of DateTime)) As List(Of DateTime)

        Dim 仮元リスト As New List(Of DateTime)
        If IsNothing(元リスト) = False Then
            If 元リスト.Count > 0 Then
                For 仮番号 As Integer = 0 To 元リスト.Count - 1 Step 1
                    Dim 仮日付 As Date = 元リスト.Item(仮番号)
                    If 判定_同じ日付含む(仮元リスト, 仮日付) = False Then
                        仮元リスト.Add(仮日付)
                    End If
                Next
            End If
        End If

        If 仮元リスト.Count = 0 Then
            Return 仮元リスト
        End If

        If IsNothing(除外リスト) = False Then
            If 除外リスト.Count > 0 Then
                ' Walks backward so RemoveAt does not shift the entries still to be checked.
                For 仮番号 As Integer = 仮元リスト.Count - 1 To 0 Step -1
                    Dim 仮日時 As Date = 仮元リスト.Item(仮番号)
                    If 判定_同じ日付含む(除外リスト, 仮日時) = True Then
                        仮元リスト.RemoveAt(仮番号)
                    End If
                Next
            End If
        End If

        仮元リスト.Sort()
        Return 仮元リスト


    End Function

    ''' <summary>
    ''' Besides sorting, keeps only the first value for each calendar date.
    ''' </summary>
    Public Function リスト_昇順に並べ替え(ByVal 元リスト As List(Of DateTime)) As List(Of DateTime)

        Dim 仮元リスト As New List(Of DateTime)
        If IsNothing(元リスト) = False Then
            If 元リスト.Count > 0 Then
                For 仮番号 As Integer = 0 To 元リスト.Count - 1 Step 1
                    Dim 仮日付 As Date = 元リスト.Item(仮番号)
                    If 判定_同じ日付含む(仮元リスト, 仮日付) = False Then
                        仮元リスト.Add(仮日付)
                    End If
                Next
            End If
        End If

        If 仮元リスト.Count = 0 Then
            Return 仮元リスト
        End If

        仮元リスト.Sort()
        Return 仮元リスト

    End Function


    ''' <summary>
    ''' Inclusive count: the same date gives 0 + 1 = 1.
    ''' </summary>
    Friend ReadOnly Property 取得_絶対日数_整数(ByVal 起算日 As Date, ByVal 終了日 As Date) As Integer
        Get
            Dim 日数 As Integer = 日数_差分_マイナス無し(起算日, 終了日) + 1
            Return 日数
        End Get
    End Property


    ''' <summary>
    ''' Whole days plus 右余 minus 左余. For dates 3 days apart with 左余 0.25 and 右余 0.5, the result is
    ''' 3.25. Only the whole-day part is absolute, so the caller must pass the earlier value on the
    ''' left.
    ''' </summary>
    Friend ReadOnly Property 取得_絶対小数日数(ByVal 左日時 As 日時クラス, ByVal 右日時 As 日時クラス) As Single
        Get
            Dim 日1 As Date = 左日時.デートタイム
            Dim 日2 As Date = 右日時.デートタイム
            Dim 差分 As Single


            Dim 左余 As Single = 左日時.余り
            Dim 右余 As Single = 右日時.余り

            If 判定_同一日です(日1, 日2) = True Then
                差分 = 右余 - 左余
            Else
                差分 = 日数_差分_マイナス無し(日1, 日2)
                差分 = 差分 + 右余 - 左余
            End If

            Return 差分
        End Get
    End Property


    ''' <summary>
    ''' Same computation as 取得_絶対小数日数; it feeds the working-day count below.
    ''' </summary>
    Friend ReadOnly Property 取得_絶対日数_マウスムーブ用(ByVal 左日時 As 日時クラス, ByVal 右日時 As 日時クラス) As Single
        Get
            Dim 日1 As Date = 左日時.デートタイム
            Dim 日2 As Date = 右日時.デートタイム
            Dim 差分 As Single


            Dim 左余 As Single = 左日時.余り
            Dim 右余 As Single = 右日時.余り

            If 判定_同一日です(日1, 日2) = True Then
                差分 = 右余 - 左余
            Else
                差分 = 日数_差分_マイナス無し(日1, 日2)
                差分 = 差分 + 右余 - 左余
            End If

            Return 差分
        End Get
    End Property


    ''' <summary>
    ''' Applies the move to the value returned by 拡張.深コピ, not to 引布袋, then compares the 起算日 serials
    ''' before and after to learn the direction.
    ''' </summary>
    Friend Function 取得移動日数_絶対から実働(ByVal 引布袋 As 布袋クラス, ByVal 移動絶対日数 As Single, ByVal 参親父 As 親父クラス) As Single

        Dim 仮布袋 As 布袋クラス = 拡張.深コピ(Of 布袋クラス)(引布袋)
        仮布袋.移動(移動絶対日数, 0, 参親父)

        Dim 元シリアル As Double = 引布袋.日時行列範囲くん.起算日.デートタイム.ToOADate
        Dim 移動後シリアル As Double = 仮布袋.日時行列範囲くん.起算日.デートタイム.ToOADate

        Dim 左日時 As 日時クラス
        Dim 右日時 As 日時クラス
        ' The earlier 起算日 goes on the left because the working-day counter works only left to
        ' right.
        If 元シリアル < 移動後シリアル Then
            左日時 = 引布袋.日時行列範囲くん.起算日
            右日時 = 仮布袋.日時行列範囲くん.起算日
        Else
            左日時 = 仮布袋.日時行列範囲くん.起算日
            右日時 = 引布袋.日時行列範囲くん.起算日
        End If

        Dim 休日リスト As List(Of DateTime) = 参親父.アプリ設定.休日くん.ノンシリ後の休日リスト
        Dim 実働日数 As Single = 取得_実働日数_マウスムーブ用_左右大事正を返す(休日リスト, 左日時, 右日時)

        If 元シリアル < 移動後シリアル Then
            Return 実働日数
        Else
            ' A backward move, or none, returns the count negated.
            Return 実働日数 * -1
        End If

    End Function


    ''' <summary>
    ''' A positive result means 指定日 is later than 基準日. A missing holiday list is replaced with an
    ''' empty one after a message box, so no days are subtracted.
    ''' </summary>
    Friend Function 取得_実働日数差シリアル(ByVal 基準日シリアル As Double, ByVal 指定日シリアル As Double, ByVal 休日くん As 休日クラス) As Double

        Dim 基準日時 As New 日時クラス(基準日シリアル)
        Dim 指定日時 As New 日時クラス(指定日シリアル)

        Dim 休日リスト As List(Of DateTime) = 休日くん.ノンシリ後の休日リスト
        If IsNothing(休日リスト) Then
            MsgBox("実働日取得時に休日リストの引継に失敗しましたがそのまま勧めます", MsgBoxStyle.OkOnly)
            休日リスト = New List(Of DateTime)
        End If

        Dim 日数 As Double
        If 基準日シリアル < 指定日シリアル Then
            日数 = 取得_実働日数_マウスムーブ用_左右大事正を返す(休日リスト, 基準日時, 指定日時)
            Return 日数
        Else
            日数 = 取得_実働日数_マウスムーブ用_左右大事正を返す(休日リスト, 指定日時, 基準日時)
            Return 日数 * -1
        End If

    End Function


    ''' <summary>
    ''' Starts from the fractional span and subtracts each holiday date in the range. On the left's
    ''' date it subtracts 1 - 左余, on the right's date 右余, and elsewhere 1.
    ''' </summary>
    Friend ReadOnly Property 取得_実働日数_マウスムーブ用_左右大事正を返す(ByVal 休日リスト As List(Of DateTime), ByVal 左日時 As 日時クラス, ByVal 右日時 As 日時クラス) As Single
        Get
            Dim 日数 As Single = 取得_絶対日数_マウスムーブ用(左日時, 右日時)
            ' When the right date is earlier than the left, デートリスト returns an empty list and the
            ' span is returned unchanged.
            Dim 日付リスト As List(Of DateTime) = デートリスト(左日時, 右日時)

            If 日付リスト.Count = 0 Then
                Return 日数
            Else
                For 仮番号 As Integer = 0 To 日付リスト.Count - 1 Step 1
                    Dim 仮日付 As Date = 日付リスト.Item(仮番号)
                    ' Each holiday entry that matches the date subtracts, so a date listed twice
                    ' in 休日リスト subtracts twice. Example: Monday with 余り 0.5 to Wednesday with 余り
                    ' 0.25 gives a span of 1.75; a Tuesday holiday reduces it to 0.75.
                    For Each 休日 As DateTime In 休日リスト
                        If 判定_同一日です(仮日付, 休日) Then
                            If 判定_同一日です(左日時.デートタイム, 仮日付) Then
                                Dim 差 As Single = 1 - 左日時.余り
                                日数 -= 差
                            ElseIf 判定_同一日です(右日時.デートタイム, 仮日付) Then
                                日数 -= 右日時.余り
                            Else
                                日数 -= 1
                            End If
                        End If
                    Next
                Next
                Return 日数
            End If
        End Get
    End Property


    ''' <summary>
    ''' Whole-date version: an inclusive day count minus holiday dates, with no fractions. Monday to
    ''' Friday with a Wednesday holiday gives 5 - 1 = 4.
    ''' </summary>
    Friend ReadOnly Property 取得_実働日数_列生成用(ByVal 休日リスト As List(Of DateTime), ByVal 左日時 As 日時クラス, ByVal 右日時 As 日時クラス) As Single
        Get
            Dim 左日 As Date = 左日時.デートタイム
            Dim 右日 As Date = 右日時.デートタイム
            Dim 全日数 As Single = 日数_差分_マイナス無し(左日, 右日) + 1
            Dim 日数 As Single = 全日数
            Dim 日付リスト As List(Of DateTime) = デートリスト(左日時, 右日時)

            If 日付リスト.Count = 0 Then
                Return 日数
            Else
                For 仮番号 As Integer = 0 To 日付リスト.Count - 1 Step 1
                    Dim 仮日付 As Date = 日付リスト.Item(仮番号)
                    For Each 休日 As DateTime In 休日リスト
                        If 判定_同一日です(仮日付, 休日) Then
                            日数 -= 1
                        End If
                    Next
                Next
                Return 日数
            End If
        End Get
    End Property


    ''' <summary>
    ''' Matches by calendar date. 休日リスト must not be Nothing, because For Each over Nothing throws.
    ''' </summary>
    Public Function 判定_休日です(ByVal 仮日 As Date, ByVal 休日リスト As List(Of DateTime)) As Boolean

        For Each 休日 As DateTime In 休日リスト
            If 判定_同一日です(仮日, 休日) Then
                Return True
            End If
        Next
        Return False

    End Function


    ''' <summary>
    ''' Adds plain calendar days, ignoring holidays. When the start has a fraction, the rest of that
    ''' day (1 - 余り) is used up first.
    ''' </summary>
    Friend ReadOnly Property 日数加算_絶対日数(ByVal 起算日時 As 日時クラス, ByVal 絶対日数 As Single) As 日時クラス
        Get
            Dim 起算日 As Date = 起算日時.デートタイム
            Dim 残日数 As Single = 絶対日数
            Dim 余り As Single = 0
            Dim 仮日 As Date = 起算日
            Dim 整数日数 As Integer
            Dim 小数日数 As Single
            Dim 結果 As 日時クラス

            If 起算日時.余り > 0 Then
                Dim 残余 As Single = 1 - 起算日時.余り
                ' Example: with 余り 0.25, adding 0.5 is less than the remaining 0.75, so the result
                ' stays on the same date with 余り 0.75.
                If 残日数 < 残余 Then
                    余り = 起算日時.余り + 残日数
                    残日数 = 0
                Else
                    残日数 -= 残余
                    仮日 = 仮日.AddDays(1)
                End If
            End If

            整数日数 = CInt(宣言.丸め_切り捨て(残日数, 0))
            小数日数 = 残日数 - 整数日数
            余り += 小数日数
            仮日 = 仮日.AddDays(整数日数)

            結果 = New 日時クラス(仮日, 余り)
            Return 結果
        End Get
    End Property


    ''' <summary>
    ''' Zero returns the same instance, and positive amounts go to 取得日時_日数加算_実働日数. Negative amounts
    ''' walk backward over working days.
    ''' </summary>
    Public Function 取得_実働日数増減(ByVal 起算日時 As 日時クラス, ByVal 実働日数 As Single, ByVal 引親父 As 親父クラス) As 日時クラス

        If 実働日数 = 0 Then
            Return 起算日時
        ElseIf 実働日数 > 0 Then
            Return 取得日時_日数加算_実働日数(起算日時, 実働日数, 引親父)
        Else
            Dim 休日リスト As List(Of DateTime) = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト
            Dim 起算日 As Date = 起算日時.デートタイム
            Dim 残日数 As Single = 実働日数 * -1
            Dim 仮日 As Date = 起算日
            Dim 余り As Single = 0
            Dim 今余り As Single = 起算日時.余り

            Console.WriteLine("今余り■" & 今余り)

            Do While 残日数 > 0
                ' A holiday start date is first moved back to the nearest earlier working day.
                If 判定_休日です(仮日, 休日リスト) Then
                    仮日 = 一日戻す(仮日, 引親父)
                Else
                    ' Uses full DateTime equality, so this branch applies only while 仮日 is still
                    ' the exact start value. The start's 余り is used up before whole days.
                    If 仮日 = 起算日 And 今余り > 0 Then
                        If 残日数 <= 今余り Then
                            余り = 今余り - 残日数
                            今余り -= 残日数
                            残日数 = 0
                            Exit Do
                        End If
                        残日数 -= 今余り
                        今余り = 0
                    Else
                        ' Example: with 余り 0.5 and an amount of -1.25, the start uses 0.5 and
                        ' leaves 0.75. That is under 1, so 余り becomes 0.25 on the previous working
                        ' day.
                        If 残日数 >= 1 Then
                            残日数 -= 1
                            仮日 = 一日戻す(仮日, 引親父)
                        Else
                            余り = 1 - 残日数
                            仮日 = 一日戻す(仮日, 引親父)
                            残日数 = 0
                            Exit Do
                        End If
                    End If
                End If
            Loop

            Dim 結果 As New 日時クラス(仮日, 余り)
            Return 結果
        End If

    End Function


    ''' <summary>
    ''' Recurses past consecutive holidays and returns the nearest earlier non-holiday date. The
    ''' holiday list is read again on each call.
    ''' </summary>
    Public Function 一日戻す(ByVal 今日 As Date, ByVal 引親父 As 親父クラス) As Date

        Dim 休日リスト As List(Of DateTime) = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト
        Dim 前日 As Date = 今日.AddDays(-1)
        If 判定_休日です(前日, 休日リスト) Then
            Return 一日戻す(前日, 引親父)
        Else
            Return 前日
        End If

    End Function


    ''' <summary>
    ''' Walks forward over working days, skipping holidays. A start 余り above 0 first uses 1 - 余り of
    ''' the start date.
    ''' </summary>
    Friend ReadOnly Property 取得日時_日数加算_実働日数(ByVal 起算日時 As 日時クラス, ByVal 実働日数 As Single, ByVal 引親父 As 親父クラス) As 日時クラス
        Get
            Dim 休日リスト As List(Of DateTime) = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト
            Dim 起算日 As Date = 起算日時.デートタイム
            Dim 残日数 As Single = 実働日数
            Dim 仮日 As Date = 起算日
            Dim 余り As Single = 0
            Dim 結果 As 日時クラス

            Do While 残日数 > 0
                If 判定_休日です(仮日, 休日リスト) Then
                    仮日 = 仮日.AddDays(1)
                Else
                    If 仮日 = 起算日 Then
                        If 起算日時.余り > 0 Then
                            Dim 残余 As Single = 1 - 起算日時.余り
                            If 残日数 < 残余 Then
                                余り = 起算日時.余り + 残日数
                                残日数 = 0
                                Exit Do
                            Else
                                残日数 -= 残余
                                仮日 = 仮日.AddDays(1)
                            End If
                        Else
                            ' Uses > 1, so an exact remaining 1 stays on the current day with 余り 1
                            ' rather than moving to the next day at 0. Example: Monday with 余り 0
                            ' plus 2.5, with no holidays, ends on Wednesday with 余り 0.5.
                            If 残日数 > 1 Then
                                残日数 -= 1
                                仮日 = 仮日.AddDays(1)
                            Else
                                余り = 残日数
                                残日数 = 0
                                Exit Do
                            End If
                        End If
                    Else
                        If 残日数 > 1 Then
                            残日数 -= 1
                            仮日 = 仮日.AddDays(1)
                        Else
                            余り = 残日数
                            残日数 = 0
                            Exit Do
                        End If
                    End If
                End If
            Loop

            結果 = New 日時クラス(仮日, 余り)
            Return 結果
        End Get
    End Property


    ''' <summary>
    ''' Ignores the time of day.
    ''' </summary>
    Public Function 判定_同一日です(ByVal 左日 As Date, ByVal 右日 As Date) As Boolean

        If 左日.Date = 右日.Date Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' The signed difference plus 1 gives an inclusive count. An end date before the start gives 0
    ''' or less, and the loop adds nothing. Items keep 起算日's time of day.
    ''' </summary>
    Public Function デートリスト(ByVal 起算日 As Date, ByVal 終了日 As Date) As List(Of DateTime)

        Dim 日数 As Single = 日数_差分_マイナス有り(起算日, 終了日) + 1
        Dim 日付リスト As New List(Of DateTime)

        If 日数 = 0 Then
            Return 日付リスト
        Else
            For 仮番号 As Integer = 0 To 日数 - 1 Step 1
                Dim 仮日付 As Date = 日時取得_増減日数(起算日, 仮番号)
                日付リスト.Add(仮日付)
            Next
            Return 日付リスト
        End If

    End Function


    ''' <summary>
    ''' Same enumeration as the 日時クラス overload of デートリスト, starting from the left's デートタイム.
    ''' </summary>
    Public Function デートリスト_列生成用(ByVal 左日時 As 日時クラス, ByVal 右日時 As 日時クラス) As List(Of DateTime)

        Dim 左日 As Date = 左日時.デートタイム
        Dim 右日 As Date = 右日時.デートタイム
        Dim 日数 As Single = 日数_差分_マイナス有り(左日, 右日) + 1
        Dim 日付リスト As New List(Of DateTime)

        If 日数 = 0 Then
            Return 日付リスト
        Else
            For 仮番号 As Integer = 0 To 日数 - 1 Step 1
                Dim 仮日付 As Date = 日時取得_増減日数(左日, 仮番号)
                日付リスト.Add(仮日付)
            Next
            Return 日付リスト
        End If

    End Function


    Public Function デートリスト(ByVal 左日時 As 日時クラス, ByVal 右日時 As 日時クラス) As List(Of DateTime)

        Dim 左日 As Date = 左日時.デートタイム
        Dim 右日 As Date = 右日時.デートタイム
        Return デートリスト(左日, 右日)

    End Function


    ''' <summary>
    ''' Linear scan by calendar date. 検索リスト must not be Nothing.
    ''' </summary>
    Public Function 判定_同じ日付含む(ByVal 検索リスト As List(Of DateTime), ByVal 比較日 As Date) As Boolean

        For Each 仮日 As DateTime In 検索リスト
            If 仮日.Date = 比較日.Date Then
                Return True
            End If
        Next
        Return False

    End Function


End Module
