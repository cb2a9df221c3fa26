Imports System.IO

#Region "・"

Public Class 拡張

    ''' <summary>
    ''' Makes a deep copy by a BinaryFormatter round trip through memory. T and everything it
    ''' references must be marked Serializable, or Serialize throws. Finally closes the stream even
    ''' when serialization fails.
    ''' </summary>
    Public Shared Function 深コピ(Of T)(ByVal target As T) As T

        Dim bf = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim ms = New MemoryStream

        Try

            bf.Serialize(ms, target)
            ms.Position = 0

            Dim copy = bf.Deserialize(ms)
            Return CType(copy, T)

        Finally
            ms.Close()

        End Try
    End Function

    ''' <summary>
    ''' Instance version of the same round trip; here Using disposes the stream.
    ''' </summary>
    Public Function DeepClone(Of T)(ByVal src As T) As T
        Using stream As New MemoryStream
            Dim bf = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            bf.Serialize(stream, src)
            stream.Seek(0, SeekOrigin.Begin)
            Return CType(bf.Deserialize(stream), T)
        End Using
    End Function


End Class
#End Region

#Region "📓"

''' <summary>
''' Required so that 拡張.深コピ can copy instances, as 取得_終点日_実働日数加算 does.
''' </summary>
<Serializable()> '追加
Public Class 日時クラス

    ''' <summary>
    ''' The date is kept as separate year, month and day fields, with a default of 1990/1/1. They
    ''' are not checked until デートタイム builds a DateTime, and an impossible combination throws there.
    ''' </summary>
    Private プラ年 As Integer = 1990
    Private プラ月 As Integer = 1
    Private プラ日 As Integer = 1
    ''' <summary>
    ''' Fraction of a day kept apart from the date. Display and addition methods treat 0 as the
    ''' start of the day.
    ''' </summary>
    Private プラ余り As Single = 0

    Public ReadOnly Property デバッグ文字() As String
        Get
            Return "日時クラス(年月日)" & プラ年 & ":" & 月 & ":" & 日 & ":" & 曜日.ToString & ":余り" & プラ余り.ToString
        End Get
    End Property

    Public ReadOnly Property 曜日() As 宣言.種曜日
        Get
            Select Case デートタイム.DayOfWeek
                Case DayOfWeek.Sunday
                    Return 宣言.種曜日.日
                Case DayOfWeek.Monday
                    Return 宣言.種曜日.月
                Case DayOfWeek.Tuesday
                    Return 宣言.種曜日.火
                Case DayOfWeek.Wednesday
                    Return 宣言.種曜日.水
                Case DayOfWeek.Thursday
                    Return 宣言.種曜日.木
                Case DayOfWeek.Friday
                    Return 宣言.種曜日.金
                Case DayOfWeek.Saturday
                    Return 宣言.種曜日.土
                Case Else
                    Return 宣言.種曜日.無
            End Select
        End Get
    End Property

    Public Sub New()
        'なにもしなくてOK
    End Sub

    Public Sub New(ByVal 仮年 As Integer, ByVal 仮月 As Integer, ByVal 仮日 As Integer, ByVal 余り As Single)
        プラ年 = 仮年
        プラ月 = 仮月
        プラ日 = 仮日
        プラ余り = 余り
    End Sub
    Public Sub New(ByVal 仮年 As Integer, ByVal 仮月 As Integer, ByVal 仮日 As Integer)
        プラ年 = 仮年
        プラ月 = 仮月
        プラ日 = 仮日
    End Sub
    ''' <summary>
    ''' In an OLE Automation serial the whole part counts days and the fraction is the time of day.
    ''' For example, 45000.75 gives the date of day 45000 with 余り 0.75.
    ''' </summary>
    Public Sub New(ByVal シリアル As Double)

        Dim 仮デート As DateTime = DateTime.FromOADate(シリアル)
        Dim 仮デートオンリー As Date = 仮デート.Date
        Dim 仮余り As Single = CSng(シリアル - 仮デートオンリー.ToOADate)

        プラ年 = 仮デート.Year
        プラ月 = 仮デート.Month
        プラ日 = 仮デート.Day
        プラ余り = 仮余り

    End Sub
    Public Sub New(ByVal デート As DateTime, ByVal 余り As Single)
        プラ年 = デート.Year
        プラ月 = デート.Month
        プラ日 = デート.Day
        プラ余り = 余り
    End Sub
    Public Sub New(ByVal 引デート As DateTime)
        プラ年 = 引デート.Year
        プラ月 = 引デート.Month
        プラ日 = 引デート.Day
    End Sub

    ''' <summary>
    ''' Whole-day serial plus 余り, so the fraction survives the conversion.
    ''' </summary>
    Public Function 取得シリアル値半日考慮() As Double
        Return デートタイム.Date.ToOADate + プラ余り
    End Function

    Public Function シリアル値ゲット() As Decimal
        ' デートタイム has no time part, so 余り is not included in this value.
        Dim res As Decimal = CDec(デートタイム.ToOADate)
        Return res
    End Function

    Public ReadOnly Property 年() As Integer
        Get
            Return プラ年
        End Get
    End Property
    Public ReadOnly Property 月() As Integer
        Get
            Return プラ月
        End Get
    End Property
    Public ReadOnly Property 日() As Integer
        Get
            Return プラ日
        End Get
    End Property
    Public Property 余り() As Single
        Get
            Return プラ余り
        End Get
        Set(ByVal value As Single)
            プラ余り = value
        End Set
    End Property

    ''' <summary>
    ''' A new DateTime is built from the three fields on every call. Each property that uses it will
    ''' throw if the fields do not form a real date.
    ''' </summary>
    Public ReadOnly Property デートタイム() As DateTime
        Get
            Return New DateTime(プラ年, プラ月, プラ日)
        End Get
    End Property

    ''' <summary>
    ''' Adds this instance's 余り to the day difference that 日数_差分_マイナス有り gives between the argument's
    ''' date and this date. The argument's 余り is not used.
    ''' </summary>
    Friend Function 取得_日距離小数(ByVal 基準日時_左 As 日時クラス) As Single
        Dim 親日 As DateTime = 基準日時_左.デートタイム
        Dim 子日 As DateTime = デートタイム
        Dim 仮余り As Single = 余り

        Dim res As Single = 日数_差分_マイナス有り(親日, 子日) + 仮余り
        Return res

    End Function

    Friend Function 判定同一日余り付(ByVal 仮日時 As 日時クラス) As Boolean
        If プラ年 <> 仮日時.年 Then Return False
        If プラ月 <> 仮日時.月 Then Return False
        If プラ日 <> 仮日時.日 Then Return False
        ' 余り is compared as an exact Single, so values computed along different paths may not
        ' match.
        If プラ余り <> 仮日時.余り Then Return False
        Return True
    End Function
    Friend Function 判定同一日(ByVal 仮日時 As Date) As Boolean
        If プラ年 <> 仮日時.Year Then Return False
        If プラ月 <> 仮日時.Month Then Return False
        If プラ日 <> 仮日時.Day Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Changes this instance in place. The date and 余り become one serial, 飛距離 is added, and the
    ''' result is split into a whole day, from 宣言.丸め_切り捨て, and the remaining fraction.
    ''' </summary>
    Public Sub 俺指定日進む(ByVal 飛距離 As Single)
        Dim 仮デート As Date = デートタイム
        Dim 仮余り As Single = 余り

        Dim 起点 As Double = 仮デート.ToOADate + 仮余り

        Dim 余り無し数 As Double = 起点 + 飛距離

        Dim 仮頭 As Integer = CInt(宣言.丸め_切り捨て(CDec(余り無し数), 0))
        Dim 仮しっとり As Single = CSng(余り無し数 - 仮頭)

        Dim 仮しっとり再生 As Date = Date.FromOADate(仮頭)

        プラ年 = 仮しっとり再生.Year
        プラ月 = 仮しっとり再生.Month
        プラ日 = 仮しっとり再生.Day
        余り = 仮しっとり

    End Sub

    ''' <summary>
    ''' ## 俺日付に対して日距離と小数を足す。短距離移動。
    ''' </summary>
    ''' <param name="飛距離"></param>
    ''' <returns></returns>
    Public Function 取得_終点日_日距離加算(ByVal 飛距離 As Single) As 日時クラス

        ' Builds and returns a new instance; this one is not changed.
        Dim 仮デート As DateTime = デートタイム
        Dim 仮余り As Single = 余り

        Dim 仮整数部 As Long = CLng(標準.丸め_切り捨て(CDec(飛距離), 0))
        ' CLng rounds rather than truncates, so this value is a whole number, not the fractional
        ' part of 飛距離.
        Dim 仮小数部 As Long = CLng(飛距離 - 仮整数部)

        Dim 今小数 As Single '今の日の小数
        Dim 次整数 As Long '翌日開く日数

        ' 次整数 and 今小数 start at 0 and are set only inside this If. Otherwise the result is this
        ' date with 余り 0.
        If 仮余り + 仮小数部 > 1 Then '小数部が繰り上がるない-の時「繰り上がる」

            Dim 次小数整数 As Long = CLng(標準.丸め_切り捨て(CDec(仮余り + 仮小数部), 1)) '常に正なのでそのままでいいの？ 1：仮
            次整数 = 仮整数部 + 次小数整数
            今小数 = CSng(標準.丸め_切り捨て(CDec(仮余り + 仮小数部), 1)) '常に正なのでそのままでいいの？

        End If

        Dim 終点日 As DateTime = 日時取得_増減日数(仮デート, CInt(次整数))
        Dim res As New 日時クラス(終点日, 今小数)
        Return res

    End Function

    ''' <summary>
    ''' 引親父 is only read, to get the holiday list.
    ''' </summary>
    Public Function 取得_終点日_実働日数加算2(ByVal 実働日数 As Single, ByRef 引親父 As 親父クラス) As 日時クラス

        Dim 仮デート As DateTime = デートタイム
        Dim 仮余り As Single = 余り

        Dim 仮整数部 As Long = CLng(標準.丸め_切り捨て(CDec(実働日数), 0))
        Dim 仮小数部 As Long = CLng(実働日数 - 仮整数部)

        Dim 今小数 As Single '今の日の小数
        Dim 次整数 As Long '翌日開く日数

        If 仮余り + 仮小数部 > 1 Then '小数部が繰り上がるない-の時「繰り上がる」

            Dim 次小数整数 As Long = CLng(標準.丸め_切り捨て(CDec(仮余り + 仮小数部), 1)) '常に正なのでそのままでいいの？ 1：仮
            次整数 = 仮整数部 + 次小数整数
            今小数 = CSng(標準.丸め_切り捨て(CDec(仮余り + 仮小数部), 1)) '常に正なのでそのままでいいの？

        End If

        Dim 終点日 As DateTime = 日時取得_増減日数(仮デート, CInt(次整数))
        Dim 終点日時 As New 日時クラス(終点日, 今小数)

        ' The returned 終点日時 is fixed before this loop runs, so the holiday check below does not
        ' change the result.
        Dim 期間リスト As List(Of DateTime) = 日時モジュール.リスト_期間日時リスト(デートタイム, 終点日)
        Dim 休日日リスト As List(Of DateTime) = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト

        '休日日リスト_２回目　２回目は→除外後営業日
        For index = 0 To 期間リスト.Count - 1
            Dim 仮 As DateTime = 期間リスト(index)
            If 日時モジュール.判定_同じ日付含む(休日日リスト, 仮) Then

            End If
        Next

        Return 終点日時

    End Function


    ''' <summary>
    ''' Advances by working days: holidays from 引親父's settings are passed over without using up any
    ''' of 実働日数. Returns a new instance.
    ''' </summary>
    Public Function 取得_終点日_実働日数加算(ByVal 実働日数 As Single, ByRef 引親父 As 親父クラス) As 日時クラス

        Dim 飛ばす日数 As Single = 実働日数
        Dim 仮デート As DateTime = デートタイム
        Dim 仮余り As Single = 余り
        Dim 仮休日リスト As List(Of DateTime) = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト

        'デート設定設計書に記述されている。
        Dim 仮余り_次の日 As Single = 0

        ' Zero or a negative value returns a deep copy, so the caller never gets this same object
        ' back.
        If 飛ばす日数 <= 0 Then
            Dim 仮 As 日時クラス = 拡張.深コピ(Of 日時クラス)(Me)
            Return 仮
        End If

        ' Each pass first finishes a partly used day. On a workday that consumes 1 - 仮余り; on a
        ' holiday it consumes nothing. It then moves one more day, consuming 1 only on a workday.
        ' Example with no holidays, 余り 0.5 and 2.5 days: move 1 day with 2.0 left, move 1 day with
        ' 1.0 left, then move 1 more day with 0 left. The end is 3 days later with 余り 0.
        Do While (飛ばす日数 >= 1)

            If 仮余り > 0 Then

                If 判定_同じ日付含む(仮休日リスト, 仮デート) Then '休日だったら
                    仮デート = 日時取得_増減日数(仮デート, 1)
                    仮余り = 0
                Else
                    仮デート = 日時取得_増減日数(仮デート, 1)
                    飛ばす日数 = 飛ばす日数 - (1 - 仮余り)
                    仮余り = 0

                End If

            End If

            ' Checked again because finishing the partial day above may have brought the count
            ' below 1.
            If 飛ばす日数 >= 1 Then '実働日数が1を超えてる時

                If (判定_同じ日付含む(仮休日リスト, 仮デート)) Then '休日だったら
                    仮デート = 日時取得_増減日数(仮デート, 1)
                Else
                    仮デート = 日時取得_増減日数(仮デート, 1)
                    飛ばす日数 -= 1
                End If
            End If

        Loop

        ' Handles a remaining count strictly between 0 and 1.
        Do While ((0 < 飛ばす日数) And (飛ばす日数 < 1))

            If 仮余り > 0 Then

                If 判定_同じ日付含む(仮休日リスト, 仮デート) Then '休日だったら
                    仮デート = 日時取得_増減日数(仮デート, 1)
                    仮余り = 0
                Else
                    仮デート = 日時取得_増減日数(仮デート, 1)
                    飛ばす日数 = 飛ばす日数 - (1 - 仮余り)
                    仮余り = 0

                End If

            End If

            If 飛ばす日数 > 0 Then ' 実働日数が0じゃない時

                If 判定_同じ日付含む(仮休日リスト, 仮デート) Then '休日だったら
                    仮デート = 日時取得_増減日数(仮デート, 1)
                Else
                    仮デート = 日時取得_増減日数(仮デート, 1)
                    仮余り_次の日 = 飛ばす日数
                End If
            End If

        Loop

        ' The result's fraction comes from 仮余り_次の日, not from 仮余り, which the loops reset to 0.
        Dim 結果 As New 日時クラス(仮デート, 仮余り_次の日)
        Return 結果

    End Function

    ''' <summary>
    ''' Going to the 1st and then back 10 days always lands in the previous month, which 俺月末になる then
    ''' moves to its last day. 余り is left as it is.
    ''' </summary>
    Friend Sub 俺前月末になる()

        Me.俺前月頭になる()
        Me.俺月末になる()

    End Sub

    ''' <summary>
    ''' ## 次の月の月頭になる。常に1日。
    ''' </summary>
    Friend Sub 俺次月頭になる()

        ' From the month end, 10 days forward always lands within the first 10 days of the next
        ' month. The day is then set to 1.
        Me.俺次月末になる()
        Me.俺月頭になる()

    End Sub

    Friend Sub 俺次月末になる()

        俺月末になる()
        Dim 仮デート As DateTime = デートタイム
        Dim 仮シリアル As Double = 仮デート.ToOADate
        仮シリアル += 10
        Dim シリアル再生 As DateTime = DateTime.FromOADate(仮シリアル)
        プラ年 = シリアル再生.Year
        プラ月 = シリアル再生.Month
        プラ日 = シリアル再生.Day
        俺月末になる()

    End Sub

    Friend Sub 俺前月頭になる()

        俺月頭になる()
        Dim 仮デート As DateTime = デートタイム
        Dim 仮シリアル As Double = 仮デート.ToOADate
        仮シリアル -= 10
        Dim シリアル再生 As DateTime = DateTime.FromOADate(仮シリアル)
        プラ年 = シリアル再生.Year
        プラ月 = シリアル再生.Month
        プラ日 = シリアル再生.Day
        俺月頭になる()

    End Sub

    ''' <summary>
    ''' 月末日取得 supplies the day for the current year and month; the month itself is not changed.
    ''' </summary>
    Friend Sub 俺月末になる()
        Dim 末日取得 As Integer = 月末日取得(プラ年, プラ月)
        プラ日 = 末日取得
    End Sub
    Friend Sub 俺月頭になる()
        プラ日 = 1
    End Sub

    Friend Function 起点表現文字_年付() As String

        If 余り = 0 Then
            Return 年.ToString & "/" & 月.ToString & "/" & 日.ToString & "(" & 曜日.ToString & ")"
        Else
            Return 年.ToString & "/" & 月.ToString & "/" & 日.ToString & "+(" & 曜日.ToString & ")"
        End If
    End Function

    ''' <summary>
    ''' When 余り is 0 the end point is the start of this day, so the previous day is shown as the
    ''' last day. Its weekday comes from ToString("ddd"), which depends on the current culture. When
    ''' 余り is not 0, the "-" marks a part-used final day.
    ''' </summary>
    Friend Function 終点表現文字_年付() As String

        If 余り = 0 Then

            Dim 仮デート As DateTime = 日時取得_増減日数(デートタイム, -1)
            Return 仮デート.Year & "/" & 仮デート.Month & "/" & 仮デート.Day & "(" & 仮デート.ToString("ddd") & ")"
        Else
            Return 年.ToString & "/" & 月.ToString & "/" & 日.ToString & "-(" & 曜日.ToString & ")"
        End If

    End Function

    Friend Function 起点表現文字() As String

        If 余り = 0 Then
            Return 月.ToString & "月" & 日.ToString & "日"
        Else
            Return 月.ToString & "月" & 日.ToString & "+日"
        End If

    End Function

    Friend Function 終点表現文字() As String

        If 余り = 0 Then
            Dim 仮デート As DateTime = 日時取得_増減日数(デートタイム, -1)
            Return 仮デート.Month & "月" & 仮デート.Day & "日"
        Else
            Return 月.ToString & "月" & 日.ToString & "-日"
        End If

    End Function

    ''' <summary>
    ''' Moves by a signed number of days that can include a fraction, keeping whole days and 余り
    ''' separate.
    ''' </summary>
    Friend Function 取得日時_小数日増減(ByVal 飛距離 As Single) As 日時クラス

        If 飛距離 = 0 Then
            ' Returns this same object, not a copy, so changes to the result also change this
            ' instance.
            Return Me
        End If

        If 飛距離 > 0 Then

            Dim 仮デート As DateTime = デートタイム
            Dim 仮余り As Single = 余り

            Dim 仮頭 As Integer = CInt(標準.丸め_切り捨て(CDec(飛距離), 0))
            Dim 仮しっとり As Single = 飛距離 - 仮頭

            Dim しっとり計算全体 As Single = 仮余り + 仮しっとり
            Dim 仮デート_最初の日 As DateTime
            Dim 仮しっとり_最初の日 As Single

            If しっとり計算全体 >= 1 Then
                仮デート_最初の日 = 日時取得_増減日数(仮デート, 1)
                仮しっとり_最初の日 = CSng(標準.丸め_切り捨て(CDec(仮余り + 仮しっとり), 1))
            Else
                仮しっとり_最初の日 = 仮余り + 仮しっとり
                仮デート_最初の日 = 仮デート
            End If

            Dim 仮デート_大本の日 As DateTime = 日時取得_増減日数(仮デート, 仮頭)
            Dim ひら As 日時クラス = New 日時クラス(仮デート_大本の日, 仮しっとり_最初の日)

            Return ひら

        Else
            '------------------------------------------------------------------
            Dim 仮デート As DateTime = デートタイム
            Dim 仮余り As Single = 余り

            Dim 仮頭 As Integer = CInt(標準.丸め_切り捨て(CDec(飛距離), 0))
            Dim 仮しっとり As Single = 飛距離 - 仮頭

            Dim 仮デート_最初の日 As DateTime
            Dim 仮しっとり_最初の日 As Single

            ' A negative sum borrows one day. For example, 余り 0.25 with a fractional part of -0.5
            ' sums to -0.25, so the date steps back one day and the new 余り is 0.75.
            If (仮余り + 仮しっとり) < 0 Then
                仮しっとり_最初の日 = 1 + 仮余り + 仮しっとり
                仮デート_最初の日 = 日時取得_増減日数(仮デート, -1)
            Else
                仮しっとり_最初の日 = 仮余り + 仮しっとり
                仮デート_最初の日 = 仮デート

            End If

            Dim 仮デート_大本の日 As DateTime = 日時取得_増減日数(仮デート_最初の日, 仮頭)
            Dim 新仮日時 As New 日時クラス(仮デート_大本の日, 仮しっとり_最初の日)
            Return 新仮日時
            '------------------------------------------------------------------

        End If

    End Function

End Class

#End Region
