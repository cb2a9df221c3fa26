''' <summary>
''' Holds one serializable row of a grid: its attribute, top line, background, five left cells, four
''' right cells, and middle-cell texts each tied to a date. Screen and print positions are
''' NonSerialized, so they must be set by layout before the geometry methods read them. For weekly,
''' monthly and yearly text rows, a date is reduced to its Monday, first of month or 1 January as an
''' OLE Automation serial, which serves both as the key for finding a stored middle text and for
''' locating its column. 処理idxセットリスト取得 splits columns into year, month or week runs, and 週月年範囲レクト取得
''' turns the run holding a date into a screen rectangle.
''' </summary>
<Serializable()> Public Class 行要素クラス

    ''' <summary>
    ''' Stays -1 until the constructor stores the caller's ID.
    ''' </summary>
    Public 行ID As Integer = -1

    Public 上罫線 As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Xタテヨコ罫線
    Public 背景 As Color = Color.Empty
    Public 文字情報くん As テキスト情報クラス = Nothing
    Public 文字リスト As List(Of String) = Nothing

    Public 左セル要素リスト As New List(Of セル要素クラス左右)
    Public 中セル文字リスト As New List(Of セル文字クラス)
    Public 中セル背景リスト As New List(Of セル背景クラス)
    Public 右セル要素リスト As New List(Of セル要素クラス左右)


    Public パブ行属性 As 宣言.行属性 = 宣言.行属性.A通常行

    Public 表示する As Boolean = True
    Public 行高倍率 As Single = 1.0
    Public 行レイヤー As Integer = 0

    ''' <summary>
    ''' Nothing on a DateTime gives DateTime.MinValue, not a null value.
    ''' </summary>
    Public 進捗日 As DateTime = Nothing

    ''' <summary>
    ''' These layout values are skipped by serialization and are zero after deserializing until
    ''' layout sets them again.
    ''' </summary>
    <NonSerialized()> Public 行高M As Integer
    <NonSerialized()> Public 画面高P As Integer
    <NonSerialized()> Public 画面上P As Integer
    <NonSerialized()> Public 画面下P As Integer
    <NonSerialized()> Public 印刷高P As Single
    <NonSerialized()> Public 印刷上P As Single
    <NonSerialized()> Public 印刷下P As Single



    ''' <summary>
    ''' Always creates exactly five left cells (indices 0-4) and four right cells (0-3); the other
    ''' methods index these lists directly and rely on those counts.
    ''' </summary>
    Sub New(ByVal 引属性 As 宣言.行属性, 引行ID As Integer)

        行ID = 引行ID
        パブ行属性 = 引属性

        For i As Integer = 0 To 4
            Dim セル要素 As New セル要素クラス左右(宣言.種フォント分類用.Dセル左)
            左セル要素リスト.Add(セル要素)
        Next
        For i As Integer = 0 To 3
            Dim セル要素 As New セル要素クラス左右(宣言.種フォント分類用.Eセル右)
            右セル要素リスト.Add(セル要素)
        Next

    End Sub

    ''' <summary>
    ''' Updates the row value, left cells 1-4 and right cells 0-3; left cell 0 keeps its own top
    ''' line.
    ''' </summary>
    Public Sub 行の上罫線セット(ByVal 引種類 As 宣言.種線アプリ選択)
        上罫線 = 引種類

        左セル要素リスト(1).上罫線 = 引種類
        左セル要素リスト(2).上罫線 = 引種類
        左セル要素リスト(3).上罫線 = 引種類
        左セル要素リスト(4).上罫線 = 引種類
        右セル要素リスト(0).上罫線 = 引種類
        右セル要素リスト(1).上罫線 = 引種類
        右セル要素リスト(2).上罫線 = 引種類
        右セル要素リスト(3).上罫線 = 引種類
    End Sub

    ''' <summary>
    ''' Only texts are reset: middle texts go to a new empty list and each left and right cell gets
    ''' an empty string, while formats, middle backgrounds and the attribute stay.
    ''' </summary>
    Public Sub 行クリア()

        中セル文字リスト = New List(Of セル文字クラス)
        For 列idx As Integer = 0 To 4
            左セル要素リスト(列idx).文字書式.文字列 = ""
        Next
        For 列idx As Integer = 0 To 3
            右セル要素リスト(列idx).文字書式.文字列 = ""
        Next

    End Sub

    Default Public ReadOnly Property 書式あります_列指定(仮列 As Integer, ByVal 引親父 As 親父クラス) As Boolean
        Get
            Return False

        End Get
    End Property

    ''' <summary>
    ''' Linear search for the first middle text whose column, as computed by 所属列 with the given
    ''' 親父クラス, equals 列idx; returns Nothing if none matches.
    ''' </summary>
    Public Function 指定中セル要素(ByVal 列idx As Integer, ByRef 引親父 As 親父クラス) As セル文字クラス
        For Each セル文字くん As セル文字クラス In 中セル文字リスト
            If セル文字くん.所属列(引親父) = 列idx Then
                Return セル文字くん
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' No bounds check here: an index outside 0-4 throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function 指定左セル要素(ByVal 列idx As Integer) As セル要素クラス左右
        Return 左セル要素リスト(列idx)
    End Function

    ''' <summary>
    ''' An index outside 0-3 throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function 指定右セル要素(ByVal 列idx As Integer) As セル要素クラス左右
        Return 右セル要素リスト(列idx)
    End Function

    Public Function 行属性文字列() As String
        Return 宣言.行属性文字列(パブ行属性)
    End Function

    Public Function 属性セット(ByVal 引変更後行属性 As 宣言.行属性, ByRef 引親父 As 親父クラス) As Boolean
        If 引変更後行属性 = パブ行属性 Then Return False

        Return False
    End Function

    Public Sub 外部からの文字列セット(ByVal 文字 As String, ByVal 仮列 As Integer, ByRef 引親父 As 親父クラス)


    End Sub


    ReadOnly Property 判定_文字列計算式です(ByVal 今列 As Integer, ByVal 引親父 As 親父クラス) As Boolean
        Get
            Return False


        End Get
    End Property

    Friend Sub あればセル削除_左(ByVal 削除列 As Integer)
        左セル要素リスト(削除列).文字書式.文字列 = ""
    End Sub

    Friend Sub あればセル削除_中(ByVal 削除列 As Integer, ByRef 引親父 As 親父クラス)
        If IsNothing(中セル文字リスト) Then
            Exit Sub
        End If
        If 中セル文字リスト.Count > 0 Then
            Dim データ最大idx As Integer = 中セル文字リスト.Count - 1
            ' Walking backwards keeps RemoveAt from shifting items not yet visited, so every text
            ' in the column is removed, not just the first.
            For idx As Integer = データ最大idx To 0 Step -1
                Dim セル文字くん As セル文字クラス = 中セル文字リスト(idx)
                If セル文字くん.所属列(引親父) = 削除列 Then
                    中セル文字リスト.RemoveAt(idx)

                End If
            Next
        End If
    End Sub

    Friend Sub あればセル削除_右(ByVal 削除列 As Integer)
        右セル要素リスト(削除列).文字書式.文字列 = ""
    End Sub

    ''' <summary>
    ''' Steps back to that week's Monday by subtracting the weekday offset, Monday 0 through Sunday
    ''' 6. Example: Wednesday 2023-03-15 at serial 45000 gives 45000 - 2 = 44998. Any time-of-day
    ''' fraction is kept, and a weekday outside the cases leaves the result at 0.
    ''' </summary>
    Friend Function 文字週間登録日シリアル取得(ByVal 起算日 As 日時クラス) As Double
        Dim 引数日シリアル As Double = 起算日.デートタイム.ToOADate

        Dim 日シリアル As Double
        Select Case 起算日.曜日
            Case 宣言.種曜日.月
                日シリアル = 引数日シリアル - 0

            Case 宣言.種曜日.火
                日シリアル = 引数日シリアル - 1

            Case 宣言.種曜日.水
                日シリアル = 引数日シリアル - 2

            Case 宣言.種曜日.木
                日シリアル = 引数日シリアル - 3

            Case 宣言.種曜日.金
                日シリアル = 引数日シリアル - 4

            Case 宣言.種曜日.土
                日シリアル = 引数日シリアル - 5

            Case 宣言.種曜日.日
                日シリアル = 引数日シリアル - 6

        End Select
        Return 日シリアル
    End Function

    ''' <summary>
    ''' FromOADate then .Date drops the time, so 44998 becomes Monday 2023-03-13 at midnight.
    ''' </summary>
    Friend Function 文字週間登録デート取得(ByVal 起算日 As 日時クラス) As DateTime
        Dim 日シリアル As Double = 文字週間登録日シリアル取得(起算日)
        Return DateTime.FromOADate(日シリアル).Date
    End Function

    Friend Function 文字週間登録セル文字(ByVal 起算日 As 日時クラス) As セル文字クラス
        Dim 日シリアル As Double = 文字週間登録日シリアル取得(起算日)
        ' Doubles are compared for exact equality, so a stored 所属日 matches only when its serial,
        ' time fraction included, equals the key.
        For Each 文字くん As セル文字クラス In 中セル文字リスト
            If 文字くん.所属日.デートタイム.ToOADate = 日シリアル Then
                Return 文字くん
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Any day in March 2023 gives 2023-03-01 at midnight, serial 44986.
    ''' </summary>
    Friend Function 文字月間登録日シリアル取得(起算日 As 日時クラス) As Double
        Dim 年 As Integer = 起算日.年
        Dim 月 As Integer = 起算日.月
        Dim 所属日付 As New DateTime(年, 月, 1)
        Dim 日シリアル As Double = 所属日付.ToOADate
        Return 日シリアル
    End Function

    Friend Function 文字月間登録デート取得(起算日 As 日時クラス) As DateTime
        Dim 日シリアル As Double = 文字月間登録日シリアル取得(起算日)
        Return DateTime.FromOADate(日シリアル).Date
    End Function

    Friend Function 文字月間登録セル文字(起算日 As 日時クラス) As セル文字クラス
        Dim 日シリアル As Double = 文字月間登録日シリアル取得(起算日)
        For Each 文字くん As セル文字クラス In 中セル文字リスト
            If 文字くん.所属日.デートタイム.ToOADate = 日シリアル Then
                Return 文字くん
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Any day in 2023 gives 2023-01-01, serial 44927.
    ''' </summary>
    Friend Function 文字年間登録日シリアル取得(ByVal 起算日 As 日時クラス) As Double
        Dim 年 As Integer = 起算日.年
        Dim 所属日付 As New DateTime(年, 1, 1)
        Dim 日シリアル As Double = 所属日付.ToOADate
        Return 日シリアル
    End Function

    Friend Function 文字年間登録デート取得(起算日 As 日時クラス) As DateTime
        Dim 日シリアル As Double = 文字年間登録日シリアル取得(起算日)
        Return DateTime.FromOADate(日シリアル).Date
    End Function

    Friend Function 文字年間登録セル文字(ByVal 起算日 As 日時クラス) As セル文字クラス
        Dim 日シリアル As Double = 文字年間登録日シリアル取得(起算日)
        For Each 文字くん As セル文字クラス In 中セル文字リスト
            If 文字くん.所属日.デートタイム.ToOADate = 日シリアル Then
                Return 文字くん
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the column whose inclusive start-to-end serial range holds this row's period key,
    ''' keeping the given row. Column 0 is the fallback when no column covers the key.
    ''' </summary>
    Friend Function 範囲行の画面セル取得(ByVal 仮セル As 行列番号クラス, ByVal 工程要素くん As 工程要素クラス) As 行列番号クラス
        Dim 列リスト As List(Of 列要素工程クラス) = 工程要素くん.中列リスト

        ' 仮セル.列 must be a valid index into 中列リスト.
        Dim 起算日 As 日時クラス = 列リスト(仮セル.列).起算日

        Dim 日シリアル As Double = 起算日.デートタイム.ToOADate

        Dim 仮日シリアル As Double = -1

        ' For any attribute other than the three text kinds, the key stays -1.
        Select Case Me.パブ行属性
            Case 宣言.行属性.K文字週間
                Select Case 起算日.曜日
                    Case 宣言.種曜日.月 : 仮日シリアル = 日シリアル - 0
                    Case 宣言.種曜日.火 : 仮日シリアル = 日シリアル - 1
                    Case 宣言.種曜日.水 : 仮日シリアル = 日シリアル - 2
                    Case 宣言.種曜日.木 : 仮日シリアル = 日シリアル - 3
                    Case 宣言.種曜日.金 : 仮日シリアル = 日シリアル - 4
                    Case 宣言.種曜日.土 : 仮日シリアル = 日シリアル - 5
                    Case 宣言.種曜日.日 : 仮日シリアル = 日シリアル - 6
                End Select

            Case 宣言.行属性.L文字月間
                Dim 年 As Integer = 起算日.年
                Dim 月 As Integer = 起算日.月
                Dim 所属日付 As New DateTime(年, 月, 1)
                仮日シリアル = 所属日付.ToOADate()

            Case 宣言.行属性.M文字年間
                Dim 年 As Integer = 起算日.年
                Dim 所属日付 As New DateTime(年, 1, 1)
                仮日シリアル = 所属日付.ToOADate()

        End Select

        ' Scans left to right, so the first column covering the key wins.
        For 列 As Integer = 0 To 列リスト.Count - 1
            Dim 工程列くん As 列要素工程クラス = 列リスト(列)
            If 工程列くん.起算日.デートタイム.ToOADate <= 仮日シリアル And 仮日シリアル <= 工程列くん.終了日.デートタイム.ToOADate Then
                Return New 行列番号クラス(列, 仮セル.行)
            End If
        Next
        Return New 行列番号クラス(0, 仮セル.行)


    End Function

    ''' <summary>
    ''' Returns a rectangle spanning from the left edge of a run's first column to the right edge of
    ''' its last column, at this row's screen top and height. Nothing yields an all-zero Rectangle
    ''' when no run covers the date or the attribute yields no runs.
    ''' </summary>
    Friend Function 週月年範囲レクト取得(ByVal 起算日 As 日時クラス, ByVal 工程要素くん As 工程要素クラス) As Rectangle
        Dim 列リスト As List(Of 列要素工程クラス) = 工程要素くん.中列リスト
        Dim 仮日シリアル As Double = 起算日.デートタイム.ToOADate

        Dim 処理idxセットリスト As List(Of Point) = 処理idxセットリスト取得(0, 列リスト.Count - 1, 列リスト)

        For Each 開終番号 As Point In 処理idxセットリスト

            Dim 開始列くん As 列要素工程クラス = 列リスト(開終番号.X)
            Dim 終了列くん As 列要素工程クラス = 列リスト(開終番号.Y)

            If 開始列くん.起算日.デートタイム.ToOADate <= 仮日シリアル And 仮日シリアル <= 終了列くん.終了日.デートタイム.ToOADate Then
                ' These must have been set by layout; after deserialization they are 0.
                Dim 画面上P As Single = Me.画面上P
                Dim 画面高P As Single = Me.画面高P

                Dim 範囲左P As Single = 開始列くん.画面左P
                Dim 範囲右P As Single = 終了列くん.画面右P
                Dim 範囲幅P As Single = 範囲右P - 範囲左P

                ' CInt rounds halves to even, so a left edge of 10.5 becomes 10 and 11.5 becomes
                ' 12.
                Dim 範囲抽出レクト As New Rectangle(CInt(範囲左P), CInt(画面上P), CInt(範囲幅P), CInt(画面高P))
                Return 範囲抽出レクト
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Splits columns 開始列 to 終了列 into consecutive runs, each returned as a Point with X as its
    ''' first column index and Y as its last. Year and yearly-text rows split when the start date's
    ''' year changes, month rows when the month number changes, weekly-text rows before each Monday
    ''' column.
    ''' </summary>
    Friend Function 処理idxセットリスト取得(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByVal 仮列リスト As List(Of 列要素工程クラス)) As List(Of Point)
        Dim 処理idxセットリスト As New List(Of Point)

        Select Case パブ行属性
            Case 宣言.行属性.B暦年, 宣言.行属性.M文字年間
                Dim 前列年 As Integer = -1
                Dim 範囲開始列idx As Integer = -1
                Dim 前列idx As Integer = -1
                Dim 範囲終了列idx As Integer = -1
                ' Example: columns 0-2 in 2023 and 3-4 in 2024 with 開始列 0 and 終了列 4. At column 3
                ' the year changes, so (0,2) is added and a new run starts at 3. At column 4, the
                ' end, (3,4) is added.
                For 列idx As Integer = 開始列 To 終了列
                    Dim 列要素工程くん As 列要素工程クラス = 仮列リスト(列idx)
                    If 列idx = 開始列 Then
                        前列年 = 列要素工程くん.起算日.年
                        範囲開始列idx = 開始列
                    End If
                    ' At 開始列 the year was just stored, so this only fires from the second column
                    ' on.
                    If Not 前列年 = 列要素工程くん.起算日.年 Then
                        範囲終了列idx = 前列idx
                        Dim 範囲中央列idx As Integer
                        If 共有メモリ.マスターモードです Then
                            範囲中央列idx = 範囲開始列idx
                        Else
                            範囲中央列idx = CInt(標準.丸め_切り捨て((範囲開始列idx + 範囲終了列idx) / 2, 0))
                        End If
                        処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                        前列年 = 列要素工程くん.起算日.年
                        範囲開始列idx = 列idx
                    End If
                    If 列idx = 終了列 Then
                        範囲終了列idx = 列idx
                        Dim 範囲中央列idx As Integer
                        If 共有メモリ.マスターモードです Then
                            範囲中央列idx = 範囲開始列idx
                        Else
                            範囲中央列idx = CInt(標準.丸め_切り捨て((範囲開始列idx + 範囲終了列idx) / 2, 0))
                        End If
                        処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                    End If
                    前列idx = 列idx
                Next
                Return 処理idxセットリスト

            ' Example: columns 0-9 where column 5 is a Monday. Column 5 closes (0,4) and starts a
            ' new run, and column 9, the last, adds (5,9). A single column gives the one run (開始列,
            ' 開始列).
            Case 宣言.行属性.K文字週間
                Dim 範囲開始列idx As Integer = -1
                ' Holds the previous column's index, which becomes the end of a run closed by a
                ' Monday.
                Dim 前列終了日 As Integer = -1
                Dim 範囲終了列idx As Integer = -1
                For 列idx As Integer = 開始列 To 終了列
                    Dim 列要素工程くん As 列要素工程クラス = 仮列リスト(列idx)
                    If 列idx = 開始列 Then
                        範囲開始列idx = 開始列
                        If 列idx = 終了列 Then
                            範囲終了列idx = 列idx
                            処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                        End If
                    ElseIf 列要素工程くん.起算日.曜日 = 宣言.種曜日.月 Then
                        範囲終了列idx = 前列終了日
                        If 範囲終了列idx = -1 Then
                            範囲終了列idx = 範囲開始列idx
                        End If
                        処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                        範囲開始列idx = 列idx
                        If 列idx = 終了列 Then
                            範囲終了列idx = 列idx
                            処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                        End If
                    Else
                        If 列idx = 終了列 Then
                            範囲終了列idx = 列idx
                            処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                        End If
                    End If
                    前列終了日 = 列idx
                Next
                Return 処理idxセットリスト

            ' Same grouping as the year case, splitting on the start date's month number instead.
            Case 宣言.行属性.C暦月, 宣言.行属性.L文字月間
                Dim 前列月 As Integer = -1
                Dim 範囲開始列idx As Integer = -1
                Dim 前列idx As Integer = -1
                Dim 範囲終了列idx As Integer = -1
                For 列idx As Integer = 開始列 To 終了列
                    Dim 列要素工程くん As 列要素工程クラス = 仮列リスト(列idx)
                    If 列idx = 開始列 Then
                        前列月 = 列要素工程くん.起算日.月
                        範囲開始列idx = 開始列
                    End If
                    If Not 前列月 = 列要素工程くん.起算日.月 Then
                        範囲終了列idx = 前列idx
                        Dim 範囲中央列idx As Integer
                        If 共有メモリ.マスターモードです Then
                            範囲中央列idx = 範囲開始列idx
                        Else
                            範囲中央列idx = CInt(標準.丸め_切り捨て((範囲開始列idx + 範囲終了列idx) / 2, 0))
                        End If
                        処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                        前列月 = 列要素工程くん.起算日.月
                        範囲開始列idx = 列idx
                    End If
                    If 列idx = 終了列 Then
                        範囲終了列idx = 列idx
                        Dim 範囲中央列idx As Integer
                        If 共有メモリ.マスターモードです Then
                            範囲中央列idx = 範囲開始列idx
                        Else
                            範囲中央列idx = CInt(標準.丸め_切り捨て((範囲開始列idx + 範囲終了列idx) / 2, 0))
                        End If
                        処理idxセットリスト.Add(New Point(範囲開始列idx, 範囲終了列idx))
                    End If
                    前列idx = 列idx
                Next
                Return 処理idxセットリスト
            ' Any other attribute, such as A通常行, returns an empty list, so callers find no runs.
            Case Else
        End Select

        Return 処理idxセットリスト
    End Function


End Class
