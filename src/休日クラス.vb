''' <summary>
''' Works out which days are holidays by combining a per-weekday default with two date lists of
''' explicit exceptions, and caches the resulting holiday dates for a window around the display
''' range. ノンシリ更新 walks that window day by day through 取得_リスト休日, 休日追加_毎月処理 and 休日追加_毎日処理. It reads
''' the flags and lists from the 休日くん held in the passed 親父クラス's アプリ設定 and stores the result in this
''' instance's ノンシリ後の休日リスト. The click handlers edit the exception lists and then rebuild that cache,
''' and 取得種列背景 classifies a date for a cell background from the lists.
''' </summary>
<Serializable> Public Class 休日クラス
    '基本休日
    Public 基本休日_日 As Boolean = True
    Public 基本休日_月 As Boolean = False
    Public 基本休日_火 As Boolean = False
    Public 基本休日_水 As Boolean = False
    Public 基本休日_木 As Boolean = False
    Public 基本休日_金 As Boolean = False
    Public 基本休日_土 As Boolean = False

    '指定休日
    Public 指定休日リスト As New List(Of DateTime)
    ''' <summary>
    ''' A date in 指定稼働日リスト is never a holiday, even if it is also in 指定休日リスト or falls on a default
    ''' holiday weekday; a date in 指定休日リスト is a holiday whatever its weekday.
    ''' </summary>
    Public 指定稼働日リスト As New List(Of DateTime)

    'ノンシリ後
    Public ノンシリ後の休日リスト As New List(Of DateTime)

    ''' <summary>
    ''' Replaces the cache outright rather than updating it. The window is the display range widened
    ''' by 90 on each side while loading the calendar and by 10 otherwise, so any later click
    ''' rebuild narrows the cache back to 10.
    ''' </summary>
    Public Sub ノンシリ更新(引親父 As 親父クラス, Optional カレンダー読込です As Boolean = False)
        ノンシリ後の休日リスト = New List(Of DateTime)
        Dim 開始日 As 日時クラス
        Dim 終了日 As 日時クラス

        If カレンダー読込です = True Then
            開始日 = 引親父.アプリ設定.表示開始日.取得日時_小数日増減(-90.0F)
            終了日 = 引親父.アプリ設定.表示終了日.取得日時_小数日増減(90.0F)
        Else
            開始日 = 引親父.アプリ設定.表示開始日.取得日時_小数日増減(-10.0F)
            終了日 = 引親父.アプリ設定.表示終了日.取得日時_小数日増減(10.0F)
        End If

        ノンシリ後の休日リスト = 取得_リスト休日(引親父, 開始日, 終了日)
    End Sub

    ''' <summary>
    ''' Walks year by year, then month by month, clipping only the first month to the start day and
    ''' the last month to the end day; other months run from 1 to 月末日取得's result. Example: start in
    ''' month 11 of year Y on day 20, end in month 2 of year Y+1 on day 3, gives month 11 days 20 to
    ''' month end, all of month 12, all of month 1, then month 2 days 1 to 3, in date order.
    ''' </summary>
    Public Function 取得_リスト休日(ByRef 引親父 As 親父クラス, 引開始日 As 日時クラス, 引終了日 As 日時クラス) As List(Of DateTime)
        Dim 開始年 As Integer = 引開始日.年
        Dim 終了年 As Integer = 引終了日.年
        Dim 開始月 As Integer = 引開始日.月
        Dim 終了月 As Integer = 引終了日.月
        Dim 開始日 As Integer = 引開始日.日
        Dim 終了日 As Integer = 引終了日.日
        Dim 休日リスト As New List(Of DateTime)

        For 仮年 As Integer = 開始年 To 終了年
            ' When the end lies before the start, the year, month or day loop runs zero times and
            ' the result is empty.
            If 仮年 = 開始年 And 仮年 = 終了年 Then
                For 仮月 As Integer = 開始月 To 終了月
                    Dim 月末日 As Integer = 月末日取得(仮年, 仮月)
                    If 仮月 = 開始月 And 仮月 = 終了月 Then 休日追加_毎月処理(休日リスト, 仮年, 仮月, 開始日, 終了日, 引親父)
                    If 仮月 = 開始月 And 仮月 <> 終了月 Then 休日追加_毎月処理(休日リスト, 仮年, 仮月, 開始日, 月末日, 引親父)
                    If 仮月 <> 開始月 And 仮月 = 終了月 Then 休日追加_毎月処理(休日リスト, 仮年, 仮月, 1, 終了日, 引親父)
                    If 仮月 <> 開始月 And 仮月 <> 終了月 Then 休日追加_毎月処理(休日リスト, 仮年, 仮月, 1, 月末日, 引親父)
                Next
            End If
            If 仮年 = 開始年 And 仮年 <> 終了年 Then
                For 仮月 As Integer = 開始月 To 12
                    Dim 月末日 As Integer = 月末日取得(仮年, 仮月)
                    If 仮月 = 開始月 Then 休日追加_毎月処理(休日リスト, 仮年, 仮月, 開始日, 月末日, 引親父) Else 休日追加_毎月処理(休日リスト, 仮年, 仮月, 1, 月末日, 引親父)
                Next
            End If
            If 仮年 <> 開始年 And 仮年 = 終了年 Then
                For 仮月 As Integer = 1 To 終了月
                    Dim 月末日 As Integer = 月末日取得(仮年, 仮月)
                    If 仮月 = 終了月 Then 休日追加_毎月処理(休日リスト, 仮年, 仮月, 1, 終了日, 引親父) Else 休日追加_毎月処理(休日リスト, 仮年, 仮月, 1, 月末日, 引親父)
                Next
            End If
            If 仮年 <> 開始年 And 仮年 <> 終了年 Then
                For 仮月 As Integer = 1 To 12
                    Dim 月末日 As Integer = 月末日取得(仮年, 仮月)
                    休日追加_毎月処理(休日リスト, 仮年, 仮月, 1, 月末日, 引親父)
                Next
            End If
        Next

        Return 休日リスト
    End Function

    ''' <summary>
    ''' Both bounds are inclusive; an end day below the start day adds nothing.
    ''' </summary>
    Public Sub 休日追加_毎月処理(ByRef リスト As List(Of DateTime), 仮年 As Integer, 仮月 As Integer, 開始日 As Integer, 終了日 As Integer, ByRef 引親父 As 親父クラス)
        For 仮日 As Integer = 開始日 To 終了日
            休日追加_毎日処理(リスト, 仮年, 仮月, 仮日, 引親父)
        Next
    End Sub

    Public Sub 休日追加_毎日処理(ByRef リスト As List(Of DateTime), 仮年 As Integer, 仮月 As Integer, 仮日 As Integer, ByRef 引親父 As 親父クラス)
        ' DateTime throws ArgumentOutOfRangeException for a day past the month's length, so
        ' callers bound the day with 月末日取得.
        Dim 仮デート As New DateTime(仮年, 仮月, 仮日)
        ' The order of checks sets precedence: designated work day first, then designated holiday,
        ' then the weekday default.
        With 引親父.アプリ設定

            '出勤なら
            If 判定_同じ日付含む(.休日くん.指定稼働日リスト, 仮デート) = True Then
                Exit Sub
            End If

            '指定休日なら
            If 判定_同じ日付含む(.休日くん.指定休日リスト, 仮デート) = True Then
                リスト.Add(仮デート)
                Exit Sub
            End If

            '基本休日は次のとおり
            Select Case 仮デート.DayOfWeek
                Case DayOfWeek.Sunday
                    If .休日くん.基本休日_日 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
                Case DayOfWeek.Monday
                    If .休日くん.基本休日_月 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
                Case DayOfWeek.Tuesday
                    If .休日くん.基本休日_火 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
                Case DayOfWeek.Wednesday
                    If .休日くん.基本休日_水 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
                Case DayOfWeek.Thursday
                    If .休日くん.基本休日_木 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
                Case DayOfWeek.Friday
                    If .休日くん.基本休日_金 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
                Case DayOfWeek.Saturday
                    If .休日くん.基本休日_土 = True Then
                        リスト.Add(仮デート)
                    Else
                    End If
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Consults only the cache, so a date outside the last window reports False even on a default
    ''' holiday weekday.
    ''' </summary>
    Public Function 判定ノンシリ休日です(指定日 As DateTime) As Boolean
        If 判定_同じ日付含む(ノンシリ後の休日リスト, 指定日) = True Then
            Return True
        End If
        Return False
    End Function

    Public Function 判定指定作業日です(指定日 As DateTime) As Boolean
        If 判定_同じ日付含む(指定稼働日リスト, 指定日) = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Flips the date's designated work day state, then rebuilds the cache.
    ''' </summary>
    Public Sub 指定日クリック_稼働日モード(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        If 判定指定作業日です(指定日) = True Then
            '指定作業日を取りやめ
            指定作業日やめる(指定日, 引親父)
        Else
            '指定作業日にする
            指定作業日にする(指定日, 引親父)
        End If
        ノンシリ更新(引親父)
    End Sub

    ''' <summary>
    ''' Uses the cached result to choose the direction: a current holiday becomes a work day,
    ''' anything else becomes a holiday.
    ''' </summary>
    Public Sub 指定日クリック(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        If 判定ノンシリ休日です(指定日) = True Then
            '休日を取りやめ
            指定日を作業日にする(指定日, 引親父)
        Else
            '休日にする
            指定日を休日にする(指定日, 引親父)
        End If
        ノンシリ更新(引親父)
    End Sub

    Public Sub 指定休日にする(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        ' Returns early when the date is already listed, so no duplicate is added and the rebuild
        ' runs only after an addition.
        For i As Integer = 指定休日リスト.Count - 1 To 0 Step -1
            Dim 対象休日 As DateTime = 指定休日リスト(i)
            If 判定_同一日です(対象休日, 指定日) = True Then
                'もうある
                Exit Sub
            Else

            End If
        Next

        指定休日リスト.Add(指定日)
        ノンシリ更新(引親父)
    End Sub

    ''' <summary>
    ''' Works as a toggle: a matching entry is removed and the method returns, and only an absent
    ''' date is added.
    ''' </summary>
    Public Sub 指定作業日にする(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        For i As Integer = 指定稼働日リスト.Count - 1 To 0 Step -1
            Dim 対象休日 As DateTime = 指定稼働日リスト(i)
            If 判定_同一日です(対象休日, 指定日) = True Then
                'もうにする）
                指定稼働日リスト.RemoveAt(i)
                ノンシリ更新(引親父)
                Exit Sub
            End If
        Next

        指定稼働日リスト.Add(指定日)
        ノンシリ更新(引親父)

    End Sub


    Public Sub 指定休日やめる(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        ' The backward loop lets RemoveAt drop every match without skipping the entry that shifts
        ' into the removed slot; the cache is rebuilt after each removal.
        For i As Integer = 指定休日リスト.Count - 1 To 0 Step -1
            Dim 対象休日 As DateTime = 指定休日リスト(i)
            If 判定_同一日です(対象休日, 指定日) = True Then
                'もうにする）
                指定休日リスト.RemoveAt(i)
                ノンシリ更新(引親父)
            Else
            End If
        Next
    End Sub

    Public Sub 指定作業日やめる(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        For i As Integer = 指定稼働日リスト.Count - 1 To 0 Step -1
            Dim 対象休日 As DateTime = 指定稼働日リスト(i)
            If 判定_同一日です(対象休日, 指定日) = True Then
                'もうにする）
                指定稼働日リスト.RemoveAt(i)
                ノンシリ更新(引親父)
            Else
            End If
        Next
    End Sub

    ''' <summary>
    ''' On a default holiday weekday a work day entry is needed to override the default, though
    ''' 指定作業日にする removes it instead if it is already there. On a default working weekday, dropping
    ''' the designated holiday is enough.
    ''' </summary>
    Public Sub 指定日を作業日にする(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        Console.WriteLine("指定日を作業日にする（指定日 As DateTime）")
        Console.WriteLine("■指定日.ToLongDateString" & 指定日.ToLongDateString)
        If 判定無指定では休日です(指定日) = True Then
            '作業日にする
            指定作業日にする(指定日, 引親父)
        Else
            '既定の休日をとりやめる
            指定休日やめる(指定日, 引親父)
        End If
        ノンシリ更新(引親父)
    End Sub

    ''' <summary>
    ''' Mirror of 指定日を作業日にする: on a default holiday weekday, removing the work day entry restores the
    ''' holiday; otherwise a designated holiday entry is added.
    ''' </summary>
    Public Sub 指定日を休日にする(指定日 As DateTime, ByRef 引親父 As 親父クラス)
        Console.WriteLine("指定日を休日にする（指定日 As DateTime）")
        Console.WriteLine("■指定日.ToLongDateString" & 指定日.ToLongDateString)
        If 判定無指定では休日です(指定日) = True Then
            '出勤日にしない
            指定作業日やめる(指定日, 引親父)
        Else
            '指定休日にする
            指定休日にする(指定日, 引親父)
        End If
        ノンシリ更新(引親父)
    End Sub

    ''' <summary>
    ''' Looks only at the weekday flags and ignores both date lists and the cache.
    ''' </summary>
    Public Function 判定無指定では休日です(指定日 As DateTime) As Boolean
        Select Case 指定日.DayOfWeek
            Case DayOfWeek.Sunday
                If 基本休日_日 = True Then
                    Return True
                Else
                    Return False
                End If
            Case DayOfWeek.Monday
                If 基本休日_月 = True Then
                    Return True
                Else
                    Return False
                End If
            Case DayOfWeek.Tuesday
                If 基本休日_火 = True Then
                    Return True
                Else
                    Return False
                End If
            Case DayOfWeek.Wednesday
                If 基本休日_水 = True Then
                    Return True
                Else
                    Return False
                End If
            Case DayOfWeek.Thursday
                If 基本休日_木 = True Then
                    Return True
                Else
                    Return False
                End If
            Case DayOfWeek.Friday
                If 基本休日_金 = True Then
                    Return True
                Else
                    Return False
                End If
            Case DayOfWeek.Saturday
                If 基本休日_土 = True Then
                    Return True
                Else
                    Return False
                End If
            Case Else
                Return False
        End Select
    End Function

    Function 取得種列背景(日付 As 日時クラス) As 宣言.種列背景
        Return 取得種列背景(日付.デートタイム)
    End Function

    ''' <summary>
    ''' Checks the designated work days first, then the cached holidays, then falls back to the
    ''' weekday. A Sunday that is missing from the cache also returns 日曜作業日. Any other weekday
    ''' outside the cache window returns 平日 even when its weekday flag is set.
    ''' </summary>
    Function 取得種列背景(デート As DateTime) As 宣言.種列背景
        '作業日ならば
        For Each 一つの休日 In 指定稼働日リスト
            If 判定_同一日です(デート, 一つの休日) = True Then
                Select Case 一つの休日.DayOfWeek
                    Case DayOfWeek.Sunday
                        Return 宣言.種列背景.日曜作業日
                    Case Else
                        Return 宣言.種列背景.指定作業日
                End Select
            End If
        Next

        For Each 一つの休日 In ノンシリ後の休日リスト
            If 判定_同一日です(デート, 一つの休日) = True Then
                Select Case デート.DayOfWeek
                    Case DayOfWeek.Sunday
                        Return 宣言.種列背景.日曜休日

                    Case Else
                        Return 宣言.種列背景.指定休日
                End Select
            End If
        Next

        Select Case デート.DayOfWeek
            Case DayOfWeek.Sunday
                Return 宣言.種列背景.日曜作業日
            Case Else
                Return 宣言.種列背景.平日
        End Select
    End Function

    ''' <summary>
    ''' Assigning Nothing to a Boolean sets it to False, so afterwards no weekday is a default
    ''' holiday; the date lists are left untouched.
    ''' </summary>
    Friend Sub ゼロ設定する()
        Me.基本休日_日 = Nothing
        Me.基本休日_月 = Nothing
        Me.基本休日_火 = Nothing
        Me.基本休日_水 = Nothing
        Me.基本休日_木 = Nothing
        Me.基本休日_金 = Nothing
        Me.基本休日_土 = Nothing
    End Sub

    ''' <summary>
    ''' 拡張.深コピ of this object, for the calendar file save and load.
    ''' </summary>
    Public Function 深コピ() As 休日クラス
        Return 拡張.深コピ(Me)
    End Function
End Class

''' <summary>
''' Pairs a date with a background color and has no behavior of its own.
''' </summary>
<Serializable> Public Class セル列背景クラス
    Public 日時 As 日時クラス
    Public 背景 As Color

End Class
