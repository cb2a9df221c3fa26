' Holds one whole chart document: the date columns in the middle, fixed left and right columns,
' six date header rows, the body rows and the drawn shapes (布袋). The constructor calls 全リスト出産,
' which builds all rows and columns from the display start and end dates in the parent's settings;
' new row and shape IDs come from two counters that this class only ever increases. Shapes
' remember rows by stable 行ID plus a remainder, so after rows are inserted or deleted
' 布袋リストの行インデックス更新 turns those IDs back into fractional row positions, and 布袋リストの行ID更新 goes the
' other way. The ノンシリ更新 methods recompute screen and print pixel positions of rows and columns
' from the settings, zoom and paper ratio. Drawing order follows the order of 布袋リスト, which the
' move and 表示順序更新 methods rearrange.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Runtime.Serialization
Imports Newtonsoft.Json

''' <summary>
''' Fields marked OptionalField may be missing from older saved data; OnDeserializedMethod then
''' fills them through 初期化ノンシリアライズ so the rest of the class can rely on non-null lists.
''' </summary>
<Serializable()>
Public Class 工程要素クラス

    '' 縦の強調線
    <OptionalField(VersionAdded:=3)>
    Public オプ注意_たてマイルリスト As List(Of 進捗線クラス)


    ''' <summary>
    ''' Left Nothing by both the constructor and 初期化ノンシリアライズ, so every reader of this field has to
    ''' handle Nothing.
    ''' </summary>
    <OptionalField(VersionAdded:=10)>
    Public 出来高くん As 出来高曲線クラス


    ''' <summary>
    ''' Replaced with a fresh instance at the end of the constructor, and created when it is missing
    ''' after loading.
    ''' </summary>
    <OptionalField(VersionAdded:=10)>
    Public 進捗くん As 進捗線クラス


    '' 行所有クラス
    Public 左列リスト As List(Of 列要素左右クラス)


    ''' <summary>
    ''' Date columns in ascending date order, each covering 所有日数 days from 起算日 to 終了日; the lookups
    ''' below scan it linearly and return an index, or -1 when no column start day matches.
    ''' </summary>
    Public 中列リスト As List(Of 列要素工程クラス)


    ''' <summary>
    ''' Four columns built by 右列リスト生成, so valid indices are 0 to 3, the same range 指定セル右 accepts.
    ''' </summary>
    Public 右列リスト As List(Of 列要素左右クラス)

    ''' <summary>
    ''' Background entries are matched by day; 列背景削除 drops every entry whose date is the same day as
    ''' a column's start day.
    ''' </summary>
    Public 中列背景リスト As List(Of セル列背景クラス)

    ''' <summary>
    ''' Each Point is a pair of whole OLE Automation date serials: X is the first and Y the last day
    ''' of a run of three or more holidays, as found by マスター休日更新.
    ''' </summary>
    Public 連休シリアルリスト As List(Of Point)

    ''' <summary>
    ''' Date header rows; their 表示する flags are overwritten from the settings every time the header
    ''' layout is recomputed, for screen or print.
    ''' </summary>
    Public 上行リスト As List(Of 行要素クラス)

    ''' <summary>
    ''' Body rows; a row's index is its position here and changes on insert or delete, while its 行ID
    ''' stays fixed, which is why shapes store IDs.
    ''' </summary>
    Public 下行リスト As List(Of 行要素クラス)


    '' 布袋所有クラス
    Public 布袋リスト As List(Of 布袋クラス)

    ''' <summary>
    ''' Searched separately from 布袋リスト by 指定図形 and 印刷禁止してます; the constructor starts it empty.
    ''' </summary>
    Public 図形リスト As List(Of 布袋クラス)
    '' このクラスが所有する基本情報群
    Public 初期行数 As Integer = 30

    ''' <summary>
    ''' Next row ID to hand out; incremented after each new row and never decremented in this class,
    ''' so deleted IDs are not handed out again by it.
    ''' </summary>
    Public 述べ行ID As Integer = 0
    ''' <summary>
    ''' Next shape ID, managed the same way by every method that creates or copies a shape.
    ''' </summary>
    Public 述べ布袋ID As Integer = 0

    ''' <summary>
    ''' Running day counter used only while 中列リスト生成 builds the columns; reset to 1 there and
    ''' advanced by 列要素追加.
    ''' </summary>
    Private プラ述べ日数 As Integer = 0
    ''' <summary>
    ''' Working-day number that the next column with working days will show; starts at 1.
    ''' </summary>
    Private プラ次の日に表示する実働日数 As Integer = 0
    ''' <summary>
    ''' Working-day number shown by the last column that had working days, reused by columns that
    ''' have none.
    ''' </summary>
    Private プラ実働日数前日分 As Integer = 0


    ''' <summary>
    ''' Fills in fields that may be missing after loading; existing values are kept, so repeated
    ''' calls change nothing further.
    ''' </summary>
    Public Sub 初期化ノンシリアライズ()

        ' Older data without the vertical emphasis lines gets an empty list instead of Nothing.
        If IsNothing(オプ注意_たてマイルリスト) Then
            オプ注意_たてマイルリスト = New List(Of 進捗線クラス)
        End If

        If IsNothing(出来高くん) Then
            出来高くん = Nothing
        End If

        ' A missing progress object is recreated empty.
        If IsNothing(進捗くん) Then
            進捗くん = New 進捗線クラス
        End If

    End Sub

    ''' <summary>
    ''' Invoked by the serializer once the object graph is rebuilt, so missing optional fields are
    ''' filled before any caller sees the object.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As _
        System.Runtime.Serialization.StreamingContext)
        初期化ノンシリアライズ()
    End Sub
    ''' <summary>
    ''' The three column lists start as Nothing and are filled only by 全リスト出産, which needs the
    ''' parent's settings for column widths and the date range; the other lists are created empty
    ''' first because 全リスト出産 does not create them.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス)

        オプ注意_たてマイルリスト = New List(Of 進捗線クラス)
        出来高くん = Nothing
        進捗くん = New 進捗線クラス

        左列リスト = Nothing
        中列リスト = Nothing
        右列リスト = Nothing


        中列背景リスト = New List(Of セル列背景クラス)
        連休シリアルリスト = New List(Of Point)
        布袋リスト = New List(Of 布袋クラス)
        図形リスト = New List(Of 布袋クラス)

        全リスト出産(引親父)

        初期化ノンシリアライズ()

        '' 進捗ループ解消 手動コンストラクタ
        進捗くん = New 進捗線クラス

    End Sub

    ''' <summary>
    ''' Removes every shape whose 大分類 is 工程 and whose range reports 同一座標です, and returns how many
    ''' went. Example: with shapes at indices 0 to 2 where 0 and 2 qualify, index 2 is removed, then
    ''' index 0, and the result is 2.
    ''' </summary>
    Public Function 修復処理_同一座標を除外(ByRef 引親父 As 親父クラス) As Integer

        ' 正常な工程の同一場所を消去する

        Dim 消えた数 As Integer = 0

        ' Walking backwards means RemoveAt only shifts entries already visited.
        For i = 布袋リスト.Count - 1 To 0 Step -1
            Dim 仮布袋 As 布袋クラス = 布袋リスト(i)
            If 仮布袋.大分類 = 宣言.布種_大分類.工程 Then
                If 仮布袋.日時行列範囲くん.同一座標です(引親父) Then
                    '' 工程のおなじばしょ があったら 消す
                    布袋リスト.RemoveAt(i)
                    消えた数 += 1
                End If
            End If
        Next
        ' Zero when nothing qualified, including on an empty list.
        Return 消えた数
    End Function
    '' 移動追加させて
    Friend Sub 強調たて線追加(追加分 As 進捗線クラス)
        ' The list may still be Nothing if this runs before 初期化ノンシリアライズ, so it is created on
        ' demand.
        If IsNothing(オプ注意_たてマイルリスト) Then
            オプ注意_たてマイルリスト = New List(Of 進捗線クラス)
        End If
        オプ注意_たてマイルリスト.Add(追加分)
    End Sub


    ''' <summary>
    ''' Takes the shapes whose IDs are listed out of 布袋リスト and puts them back at the front, keeping
    ''' their relative order. Example: list a,b,c,d with IDs of b and d collects d then b, and
    ''' inserting each at 0 gives b,d,a,c.
    ''' </summary>
    Public Sub 布袋達を最背面に移動(引IDリスト As List(Of Integer))
        '' 消してから追加で終わり

        Dim 記録リスト As New List(Of 布袋クラス)

        For i = 布袋リスト.Count - 1 To 0 Step -1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            ' Each shape is compared with every requested ID; IDs not present are ignored.
            For Each ID As Integer In 引IDリスト
                If s布袋.布袋ID = ID Then
                    記録リスト.Add(s布袋)
                    布袋リスト.RemoveAt(i)
                    ' Stops after the first matching ID, so a duplicate ID in the request does not
                    ' remove the same shape twice.
                    Exit For
                End If
            Next
        Next

        If 記録リスト.Count > 0 Then
            For i As Integer = 0 To 記録リスト.Count - 1
                Dim s布袋 As 布袋クラス = 記録リスト(i)
                布袋リスト.Insert(0, s布袋)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Only sets flags; the list order changes when 表示順序更新 runs. Setting 背面 clears 前面, so a shape
    ''' never keeps both from this call, and the result is always True.
    ''' </summary>
    Public Function 布袋達を常に背面に表示(引IDリスト As List(Of Integer))

        For i = 布袋リスト.Count - 1 To 0 Step -1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each ID As Integer In 引IDリスト
                If s布袋.布袋ID = ID Then
                    ' Console output is diagnostic only and does not affect the result.
                    Console.WriteLine("背面移動true")
                    s布袋.オプ要注意_背面に表示する = True
                    s布袋.オプ要注意_前面に表示する = False
                End If
            Next
        Next

        Return True
    End Function
    '' 移動追加させて
    Friend Sub 強調たて線削除idx指定(idx As Integer)
        ' Creates the list if needed, so a call on old data does not fail on Nothing.
        If IsNothing(オプ注意_たてマイルリスト) Then
            オプ注意_たてマイルリスト = New List(Of 進捗線クラス)
        End If
        ' An index at or past the end removes nothing.
        If オプ注意_たてマイルリスト.Count > idx Then
            オプ注意_たてマイルリスト.RemoveAt(idx)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of 布袋達を常に背面に表示: sets 前面 and clears 背面 for each matching shape, leaving the reorder to
    ''' 表示順序更新, and always returns True.
    ''' </summary>
    Public Function 布袋達を常に前面に表示(引IDリスト As List(Of Integer))

        For i = 布袋リスト.Count - 1 To 0 Step -1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each ID As Integer In 引IDリスト
                If s布袋.布袋ID = ID Then
                    Console.WriteLine("前移動true")
                    s布袋.オプ要注意_前面に表示する = True
                    s布袋.オプ要注意_背面に表示する = False
                End If
            Next
        Next

        Return True
    End Function

    ''' <summary>
    ''' Moves the listed shapes to the end of 布袋リスト, keeping their relative order. Example: list
    ''' a,b,c,d with IDs of b and d collects d, then inserts b at 0 to get b,d, and appending gives
    ''' a,c,b,d.
    ''' </summary>
    Public Function 布袋達を最前面に移動(引IDリスト As List(Of Integer))

        '' 消してから追加で終わり

        Dim 記録リスト As New List(Of 布袋クラス)

        For i = 布袋リスト.Count - 1 To 0 Step -1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each ID As Integer In 引IDリスト
                If s布袋.布袋ID = ID Then
                    記録リスト.Insert(0, s布袋)
                    布袋リスト.RemoveAt(i)
                    Exit For
                End If
            Next
        Next

        If 記録リスト.Count > 0 Then
            For i As Integer = 0 To 記録リスト.Count - 1
                Dim s布袋 As 布袋クラス = 記録リスト(i)
                布袋リスト.Add(s布袋)
            Next
        End If

        Return True
    End Function
    '' 指定日の列アドレスを求める
    Friend Function 指定列idx取得(デート As DateTime) As Integer

        ' Tests only each column's 起算日, so a date that falls inside a multi-day column but not on
        ' its start day gives -1 unless 判定同一日 accepts it.
        For i = 0 To 中列リスト.Count - 1
            Dim s列 As 列要素工程クラス = 中列リスト(i)
            If s列.起算日.判定同一日(デート) Then
                Return i
            End If
        Next
        Return -1
    End Function

    '' 指定日の列アドレスを求める
    Public Function 指定列取得(ByVal 引日時 As 日時クラス) As Integer

        ' Same search as 指定列idx取得, taking a 日時クラス and comparing its デートタイム.
        For i = 0 To 中列リスト.Count - 1
            Dim s列 As 列要素工程クラス = 中列リスト(i)
            If s列.起算日.判定同一日(引日時.デートタイム) Then
                Return i
            End If
        Next
        Return -1
    End Function
    '' 背景削除
    Public Sub 列背景削除(列 As Integer)

        ' With no background list there is nothing to remove, so it is created empty and the
        ' method returns.
        If IsNothing(中列背景リスト) Then
            中列背景リスト = New List(Of セル列背景クラス)
            Return
        End If

        ' 列 must be a valid index into 中列リスト; only the start day of that column is used for
        ' matching.
        Dim s列 As 列要素工程クラス = 中列リスト(列)

        If 中列背景リスト.Count > 0 Then
            ' Backwards so removing one entry does not skip the next.
            For i = 中列背景リスト.Count - 1 To 0 Step -1
                Dim s背景 As セル列背景クラス = 中列背景リスト(i)
                If s背景.日時.判定同一日(s列.起算日.デートタイム) Then
                    中列背景リスト.RemoveAt(i)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Looks only in 図形リスト and returns the print-off flag of the first shape with that ID, or False
    ''' when none has it.
    ''' </summary>
    Friend Function 印刷禁止してます(指定ID As Integer) As Boolean
        For Each こんにちは In 図形リスト
            Dim s布袋 = こんにちは
            If s布袋.布袋ID = 指定ID Then
                Return s布袋.オプ要注意_印刷しない
            End If
        Next
        Return False
    End Function

    '' 行が生きている事が前提の実アドレス求め
    Public Function 指定図形(ID As Integer) As 布袋クラス
        ' First shape in 図形リスト with the ID, or Nothing.
        For Each こんにちは In 図形リスト
            Dim s布袋 = こんにちは
            If s布袋.布袋ID = ID Then
                Return s布袋
            End If

        Next
        Return Nothing
    End Function
    '' 行が生きている事が前提の実アドレス求め
    Public Function 指定布袋(ID As Integer) As 布袋クラス
        ' First shape in 布袋リスト with the ID, or Nothing; callers must check for Nothing.
        For Each こんにちは In 布袋リスト
            Dim s布袋 = こんにちは
            If s布袋.布袋ID = ID Then
                Return s布袋
            End If

        Next
        Return Nothing
    End Function
    '' 行が生きている事が前提の布袋idx更新
    Public Sub 布袋リストの行インデックス更新()
        ' Turns each shape's stored row IDs into current row indices and adds the stored remainder
        ' to get a fractional row. Example: if 起点行ID 17 now sits at index 4 and 余り起点行 is 0.5,
        ' 小数行起点 becomes 4.5. Run it after 下行リスト changes so shapes follow their rows.
        For Each こんにちは In 布袋リスト
            Dim s布袋 = こんにちは
            Dim a起点行ID = s布袋.日時行列範囲くん.起点行ID
            Dim b終点行ID = s布袋.日時行列範囲くん.終点行ID
            Dim c所属行ID = s布袋.日時行列範囲くん.所属行ID

            Dim d起点行idx = s布袋.日時行列範囲くん.余り起点行
            Dim e終点行idx = s布袋.日時行列範囲くん.余り終点行
            Dim f所属行idx = s布袋.日時行列範囲くん.余り所属行

            ' Each lookup scans the body rows, so the whole pass costs shapes times rows.
            Dim s起点行idx = 取得_行IDから行idx(a起点行ID)
            Dim s終点行idx = 取得_行IDから行idx(b終点行ID)
            Dim s所属行idx = 取得_行IDから行idx(c所属行ID)

            ' -1 marks a row that no longer exists; ピンポイント図形に所属行の付与 treats -1 in 小数行所属 as missing.
            If s起点行idx >= 0 Then
                s布袋.日時行列範囲くん.小数行起点 = s起点行idx + d起点行idx
            Else
                '' 行が消えました
                s布袋.日時行列範囲くん.小数行起点 = -1
            End If
            If s終点行idx >= 0 Then
                s布袋.日時行列範囲くん.小数行終点 = s終点行idx + e終点行idx
            Else
                '' 行が消えました
                s布袋.日時行列範囲くん.小数行終点 = -1
            End If
            If s所属行idx >= 0 Then
                s布袋.日時行列範囲くん.小数行所属 = s所属行idx + f所属行idx
            Else
                '' 行が消えました
                s布袋.日時行列範囲くん.小数行所属 = -1
            End If

        Next

    End Sub
    '' 行が生きている事が前提の布袋行IDへのアプデート
    Public Sub 布袋リストの行ID更新()

        ' Reverse of 布袋リストの行インデックス更新: records the ID of the row at each integer row index. An
        ' index outside the body rows stores -1 as the ID.
        For Each こんにちは In 布袋リスト
            Dim s布袋 As 布袋クラス = こんにちは
            '' idx型にしてしまう
            Dim a起点行idx = s布袋.日時行列範囲くん.整数起点行
            Dim b終点行idx = s布袋.日時行列範囲くん.整数終点行
            Dim c所属行idx = s布袋.日時行列範囲くん.整数所属行

            s布袋.日時行列範囲くん.起点行ID = 取得_行idxから行ID(a起点行idx)
            s布袋.日時行列範囲くん.終点行ID = 取得_行idxから行ID(b終点行idx)
            s布袋.日時行列範囲くん.所属行ID = 取得_行idxから行ID(c所属行idx)

        Next

    End Sub

    '' 新規布袋生成無く直接仮txモードにする事もある！
    Public Function 布袋クローンコピーID付与(仮布袋 As 布袋クラス) As 布袋クラス

        ' The deep copy gets the next shape ID and the counter advances; the source keeps its ID,
        ' and the copy is not added to any list here.
        Dim コピー済布袋 As 布袋クラス = 深コピ(Of 布袋クラス)(仮布袋)

        コピー済布袋.布袋ID = 述べ布袋ID
        述べ布袋ID += 1
        Return コピー済布袋
    End Function

    ''' <summary>
    ''' Gives the passed object itself, not a copy, a new ID and appends it to 布袋リスト.
    ''' </summary>
    Public Sub ID付与してコピー布袋追加(引布袋 As 布袋クラス)

        引布袋.布袋ID = 述べ布袋ID
        述べ布袋ID += 1
        布袋追加(引布袋)
    End Sub

    ''' <summary>
    ''' Sums 行高倍率 of visible body rows only. Example: visible rows at 1, 1 and 1.5 plus one hidden
    ''' row give 3.5.
    ''' </summary>
    Public Function 現在必要行数() As Single
        Dim 必要行数 As Single = 0
        For i = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(i)
            If Ｋ行.表示する Then
                必要行数 += Ｋ行.行高倍率
            End If
        Next
        Return 必要行数

    End Function

    ''' <summary>
    ''' The current counter value goes into the constructor, then the counter advances, so each call
    ''' yields a distinct ID.
    ''' </summary>
    Public Function 新布袋ID付与済(引画家 As 座標作図クラス, ByRef 引親父 As 親父クラス) As 布袋クラス
        Dim 新布袋 As New 布袋クラス(引画家, 引親父, 述べ布袋ID)
        述べ布袋ID += 1
        Return 新布袋
    End Function

    ''' <summary>
    ''' Same ID handling as 新布袋ID付与済, for a shape created from a kind and a point.
    ''' </summary>
    Public Function 新布袋ID付与済_座標指定(引布種 As 宣言.布種, 引座標 As PointF, ByRef 引親父 As 親父クラス) As 布袋クラス
        Dim 新布袋 As New 布袋クラス(引布種, 引座標, 引親父, 述べ布袋ID)
        述べ布袋ID += 1
        Return 新布袋

    End Function

    '' 列リストを全探索 デート一致ならid返し 無ければ-1だぜ
    Friend Function 日列取得(所属日 As 日時クラス) As Integer
        ' Same search as 指定列取得; -1 when no column start day matches.
        For i = 0 To 中列リスト.Count - 1
            Dim Ｋ列 As 列要素工程クラス = 中列リスト(i)
            If Ｋ列.起算日.判定同一日(所属日.デートタイム) Then
                Return i
            End If
        Next
        Return -1

    End Function

    ''' <summary>
    ''' Refreshes each shape's screen data from the parent, in list order.
    ''' </summary>
    Public Sub ノンシリ更新_図形座標更新(ByRef 引親父 As 親父クラス)

        For Each こんにちは In 布袋リスト
            Dim s布袋 As 布袋クラス = こんにちは
            s布袋.ノンシリ更新_画面(引親父)
        Next

    End Sub

    ''' <summary>
    ''' Asks each column to refresh its background from the parent.
    ''' </summary>
    Public Sub ノンシリ更新_列背景更新(ByRef 引親父 As 親父クラス)

        For Each こんにちは In 中列リスト
            Dim s列 As 列要素工程クラス = こんにちは

            s列.ノンシリ列背景更新(引親父)
        Next

    End Sub

    ' (本来の計算が間に合わない)
    '' ノンシリ後に色変えをしたい時に使う
    '描画で毎回計算するのは悲しい事故
    '' 印刷版
    Public Sub ノンシリ更新_図形座標更新_印刷(ByRef 引親父 As 親父クラス, 用紙比率イチ As Decimal)

        ' Print counterpart of ノンシリ更新_図形座標更新, passing the paper ratio through to every shape.
        For Each こんにちは In 布袋リスト
            Dim s布袋 As 布袋クラス = こんにちは
            s布袋.ノンシリ更新_印刷(引親父, 用紙比率イチ)
        Next

    End Sub

    ''' <summary>
    ''' One setting decides for all columns: above 1 every column's weekday background is cleared,
    ''' otherwise each column gets the kind the settings return for its start day.
    ''' </summary>
    Public Sub ノンシリ更新_列曜日背景(ByRef 引親父 As 親父クラス)

        For Each こんにちは In 中列リスト
            Dim s列 As 列要素工程クラス = こんにちは
            If 引親父.アプリ設定.帳票設定_日付線日数 > 1 Then
                '' 日付線が1日ごとじゃないから曜日背景は無くていい
                s列.曜日背景 = 宣言.種列背景.無指定
            Else
                '' 日付線が1日ごとなら曜日背景を設定する
                s列.曜日背景 = 引親父.アプリ設定.取得_背景種別(s列.起算日)
            End If
        Next

    End Sub
    ''  行リスト座標更新
    Public Sub ノンシリ更新_行列リスト座標更新(ByRef 引親父 As 親父クラス)
        '' 全行の座標

        Dim 基本行高基本画面用Integer As Integer = CInt(引親父.アプリ設定.ノンシリにしたい行高基本M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ)
        共有メモリ.基本行高画面用 = 基本行高基本画面用Integer

        ' Screen heights are the M setting times 比率m2p times the zoom; CInt rounds to the nearest
        ' whole pixel, ties to even. Example: 5 times 4 times 1.5 gives 30 pixels. The base height
        ' is also published in 共有メモリ for other code.
        Dim 行高日付画面用Integer As Integer = CInt(引親父.アプリ設定.行高日付M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ)
        ' Running top edge; header rows are stacked from 0 with no gaps.
        Dim 現社 As Integer = 0
        For i = 0 To 上行リスト.Count - 1

            Dim Ｋ行 As 行要素クラス = 上行リスト(i)

            ' Visibility of each header row is re-read from the settings here; rows with other
            ' attributes keep their current flag.
            Select Case Ｋ行.パブ行属性
                Case 宣言.行属性.B暦年
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_年
                Case 宣言.行属性.C暦月
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_月
                Case 宣言.行属性.D暦日
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_日
                Case 宣言.行属性.E曜日
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_曜
                Case 宣言.行属性.F述べ日数
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_述
                Case 宣言.行属性.G実働日数
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_実
            End Select

            ' Date-type rows use the date row height and all others the base height, each times
            ' the row's 行高倍率; e.g. 20 pixels with 倍率 1.5 gives 30.
            If Ｋ行.表示する Then
                Select Case Ｋ行.パブ行属性
                    Case 宣言.行属性.B暦年, 宣言.行属性.C暦月, 宣言.行属性.D暦日, 宣言.行属性.E曜日, 宣言.行属性.F述べ日数, 宣言.行属性.G実働日数
                        Ｋ行.画面高P = 行高日付画面用Integer * Ｋ行.行高倍率
                    ' Hidden rows get zero height with top and bottom at the current edge, so rows
                    ' below do not move.
                    Case Else
                        Ｋ行.画面高P = 基本行高基本画面用Integer * Ｋ行.行高倍率
                End Select

                Ｋ行.画面上P = 現社
                Ｋ行.画面下P = 現社 + Ｋ行.画面高P
                現社 += Ｋ行.画面高P
            Else
                Ｋ行.画面高P = 0
                Ｋ行.画面上P = 現社
                Ｋ行.画面下P = 現社
            End If
        Next

        ' Body rows are stacked from 0 again, separately from the header rows, and their 表示する
        ' flags are not touched here.
        Dim 現社下 As Integer = 0
        For i = 0 To 下行リスト.Count - 1

            Dim Ｋ行 As 行要素クラス = 下行リスト(i)
            If Ｋ行.表示する Then
                Select Case Ｋ行.パブ行属性
                    Case 宣言.行属性.B暦年, 宣言.行属性.C暦月, 宣言.行属性.D暦日, 宣言.行属性.E曜日, 宣言.行属性.F述べ日数, 宣言.行属性.G実働日数
                        Ｋ行.画面高P = 行高日付画面用Integer * Ｋ行.行高倍率
                    Case Else
                        Ｋ行.画面高P = 基本行高基本画面用Integer * Ｋ行.行高倍率
                End Select


                Ｋ行.画面上P = 現社下
                Ｋ行.画面下P = 現社下 + Ｋ行.画面高P
                現社下 += Ｋ行.画面高P
            Else
                Ｋ行.画面高P = 0
                Ｋ行.画面上P = 現社下
                Ｋ行.画面下P = 現社下
            End If
        Next

        '' 工程要素の始まりの線を合わせて行けばOK
        Dim 開始息吹 As Integer = 0
        ' The per-day width is rounded up through 丸め_切り上げ before use, and each column is that
        ' width times its 所有日数.
        Dim すごい幅画面用 As Integer = CInt(宣言.丸め_切り上げ(引親父.アプリ設定.ノンシリにしたい列幅基本M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ, 1))

        ' Assumes at least one column; the span runs from the first column's start to the last
        ' column's end.
        Dim デートA As 日時クラス = 中列リスト(0).起算日
        Dim デートB As 日時クラス = 中列リスト(中列リスト.Count - 1).終了日
        ' Inclusive day count, so a span from day 1 to day 31 gives 30 + 1 = 31.
        Dim 日数Single As Single = 日時モジュール.日数_差分_マイナス有り(デートA.デートタイム, デートB.デートタイム) + 1


        ' Columns are laid side by side from 0, each starting where the previous one ended.
        For i = 0 To 中列リスト.Count - 1

            Dim Ｋ列 As 列要素工程クラス = 中列リスト(i)
            Ｋ列.画面幅P = すごい幅画面用 * Ｋ列.所有日数
            Ｋ列.画面左P = 開始息吹
            Ｋ列.画面右P = 開始息吹 + Ｋ列.画面幅P
            開始息吹 += Ｋ列.画面幅P

        Next

        Dim H左枠 As Integer = 0
        ' The loop runs from index 0 up to and including the 左下列リスト表示列数 value, and each width
        ' comes from that column's 幅M.
        For 左列An As Integer = 0 To 引親父.アプリ設定.左下列リスト表示列数
            Dim Ｋ列 As 列要素左右クラス = 左列リスト(左列An)
            Ｋ列.画面幅P = CInt(左列リスト(左列An).幅M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ)
            Ｋ列.画面左P = H左枠
            Ｋ列.画面右P = H左枠 + Ｋ列.画面幅P
            H左枠 += Ｋ列.画面幅P
        Next

        ' Right columns are stacked from their own 0, separately from the left ones.
        Dim H右枠 As Integer = 0
        Dim 右枠列数 As Integer = 引親父.アプリ設定.右下枠リスト表示列数
        If 右枠列数 <> 0 Then
            ' Here the setting is used as a count: indices 0 to count minus 1, and nothing is laid
            ' out when it is 0.
            For 右列An As Integer = 0 To 右枠列数 - 1
                Dim Ｋ列 As 列要素左右クラス = 右列リスト(右列An)
                Ｋ列.画面幅P = CInt(右列リスト(右列An).幅M * Convert.ToSingle(宣言.比率m2p) * 共有メモリ.ズームイチ)
                Ｋ列.画面左P = H右枠
                Ｋ列.画面右P = H右枠 + Ｋ列.画面幅P
                H右枠 += Ｋ列.画面幅P
            Next
        End If

        ' Average pixels per day: the last column's right edge divided by the day count, e.g. 620
        ' pixels over 31 days gives 20; published in 共有メモリ.
        Dim 一日の幅画面 As Integer = 中列リスト(中列リスト.Count - 1).画面右P
        共有メモリ.基本日幅画面用 = 一日の幅画面 / 日数Single


    End Sub

    ''' <summary>
    ''' Lays out left columns for print from 基点左 and returns the right edge. Example: with the
    ''' number column hidden, a ratio of 2 and columns 40 and 13 wide after it, a start of 10
    ''' returns 10 + 80 + 26 = 116.
    ''' </summary>
    Public Function ノンシリ更新_取得印刷左枠幅P(印刷比率M2P As Decimal, 引親父 As 親父クラス, 基点左 As Single) As Single
        Dim 横 As Single = 基点左
        For 左列An As Integer = 0 To 引親父.アプリ設定.左下列リスト表示列数
            ' Column 0 is printed only when the left number setting is on, and then takes its
            ' width from 帳票設定_左番号幅M rather than its own 幅M; otherwise it adds no width.
            If 左列An = 0 Then

                If 引親父.アプリ設定.帳票設定_左番号表示する Then
                    Dim Ｋ列 As 列要素左右クラス = 左列リスト(左列An)
                    Ｋ列.印刷幅P = 引親父.アプリ設定.帳票設定_左番号幅M * Convert.ToSingle(印刷比率M2P)
                    Ｋ列.印刷左P = 横
                    Ｋ列.印刷右P = 横 + Ｋ列.印刷幅P
                    横 += Ｋ列.印刷幅P
                End If

            Else

                ' Other columns use their own 幅M times the print ratio.
                Dim Ｋ列 As 列要素左右クラス = 左列リスト(左列An)

                Ｋ列.印刷幅P = 左列リスト(左列An).幅M * Convert.ToSingle(印刷比率M2P)
                Ｋ列.印刷左P = 横
                Ｋ列.印刷右P = 横 + Ｋ列.印刷幅P
                横 += Ｋ列.印刷幅P

            End If
        Next
        Return 横

    End Function
    ''' <summary>
    ''' 小計欄が非表示なら0を返す
    ''' </summary>
    ''' <param name="印刷比率M2P"></param>
    ''' <param name="引親父"></param>
    ''' <param name="基点左"></param>
    ''' <returns></returns>
    Public Function ノンシリ更新_取得印刷右枠幅P(印刷比率M2P As Decimal, 引親父 As 親父クラス, 基点左 As Single) As Single
        ' Returns 0, not 基点左, when the right frame is hidden; with the frame shown but no columns
        ' it returns 基点左 unchanged.
        Dim 横 As Single = 基点左

        Dim 右枠列数 = 引親父.アプリ設定.右下枠リスト表示列数

        If 引親父.アプリ設定.右下枠_表示する = False Then
            Return 0
        End If

        If 右枠列数 <> 0 Then
            ' The count minus 1 is the last index, so exactly 右枠列数 columns are laid out.
            Dim 除いた列数 As Integer = 右枠列数 - 1
            For 右列An = 0 To 除いた列数
                Dim Ｋ列 As 列要素左右クラス = 右列リスト(右列An)
                Ｋ列.印刷幅P = 右列リスト(右列An).幅M * Convert.ToSingle(印刷比率M2P)
                Ｋ列.印刷左P = 横
                Ｋ列.印刷右P = 横 + Ｋ列.印刷幅P
                横 += Ｋ列.印刷幅P
            Next
        End If
        Return 横
    End Function

    ''' <summary>
    ''' Print header layout: visibility is re-read from the settings as in the screen version, and
    ''' every visible row here gets the date row height times its 行高倍率. Returns the bottom edge,
    ''' starting from 基点上.
    ''' </summary>
    Public Function ノンシリ更新_取得印刷中上高P(印刷比率M2P As Decimal, 引親父 As 親父クラス, 基点上 As Single) As Single
        Dim 行高日付印刷基本M As Single = 引親父.アプリ設定.行高日付M * Convert.ToSingle(印刷比率M2P)
        Dim 縦 As Single = 基点上

        For 上行An As Integer = 0 To 上行リスト.Count - 1

            Dim Ｋ行 As 行要素クラス = 上行リスト(上行An)

            Select Case Ｋ行.パブ行属性
                Case 宣言.行属性.B暦年
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_年
                Case 宣言.行属性.C暦月
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_月
                Case 宣言.行属性.D暦日
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_日
                Case 宣言.行属性.E曜日
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_曜
                Case 宣言.行属性.F述べ日数
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_述
                Case 宣言.行属性.G実働日数
                    Ｋ行.表示する = 引親父.アプリ設定.日付行表示する_実
            End Select

            If Ｋ行.表示する Then
                Select Case Ｋ行.パブ行属性
                    Case 宣言.行属性.B暦年, 宣言.行属性.C暦月, 宣言.行属性.D暦日, 宣言.行属性.E曜日, 宣言.行属性.F述べ日数, 宣言.行属性.G実働日数
                        Ｋ行.印刷高P = 行高日付印刷基本M * Ｋ行.行高倍率
                    Case Else
                        Ｋ行.印刷高P = 行高日付印刷基本M * Ｋ行.行高倍率
                End Select

                Ｋ行.印刷上P = 縦
                Ｋ行.印刷下P = 縦 + Ｋ行.印刷高P
                縦 += Ｋ行.印刷高P
            Else
                Ｋ行.印刷高P = 0
                Ｋ行.印刷上P = 縦
                Ｋ行.印刷下P = 縦
            End If
        Next
        Return 縦
    End Function
    ''' <summary>
    ''' Print body layout from 基点上 using the current 表示する flags, with date or base height by row
    ''' attribute; returns the bottom edge.
    ''' </summary>
    Public Function ノンシリ更新_取得印刷中下高P(印刷比率M2P As Decimal, 引親父 As 親父クラス, 基点上 As Single) As Single
        Dim 行高日付印刷基本M As Single = 引親父.アプリ設定.行高日付M * Convert.ToSingle(印刷比率M2P)
        Dim 行高基本印刷基本M As Single = 引親父.アプリ設定.ノンシリにしたい行高基本M * Convert.ToSingle(印刷比率M2P)
        Dim 縦 As Single = 基点上
        For 下行An As Integer = 0 To 下行リスト.Count - 1
            '' 左下,中下,右下,布袋
            Dim Ｋ行 As 行要素クラス = 下行リスト(下行An)
            If Ｋ行.表示する Then
                Select Case Ｋ行.パブ行属性
                    Case 宣言.行属性.B暦年, 宣言.行属性.C暦月, 宣言.行属性.D暦日, 宣言.行属性.E曜日, 宣言.行属性.F述べ日数, 宣言.行属性.G実働日数
                        Ｋ行.印刷高P = 行高日付印刷基本M * Ｋ行.行高倍率
                    Case Else
                        Ｋ行.印刷高P = 行高基本印刷基本M * Ｋ行.行高倍率
                End Select

                Ｋ行.印刷上P = 縦
                Ｋ行.印刷下P = 縦 + Ｋ行.印刷高P
                縦 += Ｋ行.印刷高P
            Else
                Ｋ行.印刷高P = 0
                Ｋ行.印刷上P = 縦
                Ｋ行.印刷下P = 縦
            End If
        Next
        Return 縦
    End Function

    ''' <summary>
    ''' Lays out columns 開始列 through 終了列 from 基点左 and returns the right edge of that range only.
    ''' Example: start 0, unit width 10 and one-day columns, range 2 to 4 returns 30.
    ''' </summary>
    Public Function ノンシリ更新_取得印刷中下幅P(開始列 As Integer, 終了列 As Integer, 印刷比率M2P As Decimal, 引親父 As 親父クラス, 基点左 As Single) As Single
        Dim 横 As Single = 基点左
        Dim すごい幅印刷用 As Single = 引親父.アプリ設定.ノンシリにしたい列幅基本M * Convert.ToSingle(印刷比率M2P)

        For 列An As Integer = 開始列 To 終了列

            Dim Ｋ列 As 列要素工程クラス = 中列リスト(列An)
            Ｋ列.印刷幅P = すごい幅印刷用 * Ｋ列.所有日数
            Ｋ列.印刷左P = 横
            Ｋ列.印刷右P = 横 + Ｋ列.印刷幅P
            横 += Ｋ列.印刷幅P
        Next
        ' Columns after the printed range still get print positions, continuing from the returned
        ' edge so they lie beyond it; columns before 開始列 are left as they were.
        If 終了列 < 中列リスト.Count - 1 Then
            Dim たてせん塗るってことは忘れてるんだように As Single = 横

            For 列An As Integer = 終了列 + 1 To 中列リスト.Count - 1

                Dim Ｋ列 As 列要素工程クラス = 中列リスト(列An)
                Ｋ列.印刷幅P = すごい幅印刷用 * Ｋ列.所有日数
                Ｋ列.印刷左P = たてせん塗るってことは忘れてるんだように
                Ｋ列.印刷右P = たてせん塗るってことは忘れてるんだように + Ｋ列.印刷幅P
                たてせん塗るってことは忘れてるんだように += Ｋ列.印刷幅P
            Next
        End If

        Return 横
    End Function
    '' 表示配列に更新
    Friend Sub 表示順序更新()
        ' Moves back-flagged shapes to the front of 布袋リスト and front-flagged shapes to the end,
        ' keeping relative order within each group and leaving the others in between. Example:
        ' a(back), b, c(front), d(back) becomes a, d, b, c. A shape with both flags counts as back
        ' because that flag is tested first.
        Dim 表示前面リスト As New List(Of 布袋クラス)
        Dim 表示背面リスト As New List(Of 布袋クラス)

        For i As Integer = 布袋リスト.Count - 1 To 0 Step -1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            ' The backward scan adds back shapes in reverse, and the later Insert(0) loop reverses
            ' them again, restoring their original order.
            If s布袋.オプ要注意_背面に表示する Then
                '' 背後
                布袋リスト.RemoveAt(i)
                表示背面リスト.Add(s布袋)
            ElseIf s布袋.オプ要注意_前面に表示する Then
                '' 前面
                布袋リスト.RemoveAt(i)
                表示前面リスト.Insert(0, s布袋)
            End If
        Next

        ' Front shapes were collected with Insert(0) during the backward scan, so they are already
        ' in original order when appended.
        If 表示前面リスト.Count > 0 Then
            For Each 前面布袋 In 表示前面リスト
                布袋リスト.Add(前面布袋)
            Next
        End If

        If 表示背面リスト.Count > 0 Then
            For Each 背面布袋 In 表示背面リスト
                布袋リスト.Insert(0, 背面布袋)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Does nothing on an empty list or a negative ID; otherwise removes the first shape in 布袋リスト
    ''' with that ID and returns at once.
    ''' </summary>
    Public Sub 布袋削除(削除id As Integer)
        If Not 布袋リスト.Count > 0 Then
            Return
        End If
        If 削除id < 0 Then
            Return
        End If

        For i As Integer = 0 To 布袋リスト.Count - 1
            Dim Ｋ布袋 As 布袋クラス = 布袋リスト(i)
            If Ｋ布袋.布袋ID = 削除id Then
                布袋リスト.RemoveAt(i)
                Return
            End If
        Next

        '' 図形配列から削除

        For i As Integer = 0 To 図形リスト.Count - 1
            Dim Ｋz図形 As 布袋クラス = 図形リスト(i)
            If Ｋz図形.布袋ID = 削除id Then
                図形リスト.RemoveAt(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Creates the list if needed so an append never meets Nothing.
    ''' </summary>
    Public Sub 布袋追加(引布袋 As 布袋クラス)

        If IsNothing(布袋リスト) Then
            布袋リスト = New List(Of 布袋クラス)
        End If
        布袋リスト.Add(引布袋)

    End Sub
    '' 行新生コマンド
    Public Function 新行要素ID追加済(引属性 As 宣言.行属性) As 行要素クラス
        ' The row takes the current counter value as its ID, then the counter advances.
        Dim 新行 As New 行要素クラス(引属性, 述べ行ID)
        述べ行ID += 1
        Return 新行
    End Function

    ''　最初の全リスト生成	出産の日
    Public Sub 全リスト出産(ByRef 引親父 As 親父クラス)

        '' 布袋新規記録
        布袋リスト = New List(Of 布袋クラス)

        '' 日付
        上行リスト = New List(Of 行要素クラス)
        ' On a fresh document the counter is 0, so the six header rows get IDs 0 to 5 in the same
        ' order they are added to 上行リスト.
        Dim 年行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.B暦年)
        Dim 月行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.C暦月)
        Dim 日行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.D暦日)
        Dim 述行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.F述べ日数)
        Dim 実行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.G実働日数)
        Dim 曜行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.E曜日)
        上行リスト.Add(年行)
        上行リスト.Add(月行)
        上行リスト.Add(日行)
        上行リスト.Add(述行)
        上行リスト.Add(実行)
        上行リスト.Add(曜行)


        ''' 行
        '  行リストたち生成

        Dim 開始行数 As Integer = 初期行数
        下行リスト = New List(Of 行要素クラス)


        ' 初期行数 normal rows, 30 by default; on a fresh document their IDs follow the header rows, 6
        ' to 35.
        For i = 1 To 開始行数
            Dim Ｋ行 As 行要素クラス = 新行要素ID追加済(宣言.行属性.A通常行)
            下行リスト.Add(Ｋ行)
        Next


        '	列関連

        ''	左
        左列リスト生成(引親父)

        ''' 中 関連
        中列リスト生成(引親父)

        '''　	右
        右列リスト生成(引親父)

    End Sub

    ''' <summary>
    ''' Sets the style of left cells 1 to 4 in every body row; cell 0 is not changed.
    ''' </summary>
    Friend Sub 新スタイルセット左(新スタイル As 宣言.種文字スタイル)
        For 行Ａn As Integer = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行Ａn)
            Ｋ行.左セル要素リスト(1).文字書式.スタイル = 新スタイル
            Ｋ行.左セル要素リスト(2).文字書式.スタイル = 新スタイル
            Ｋ行.左セル要素リスト(3).文字書式.スタイル = 新スタイル
            Ｋ行.左セル要素リスト(4).文字書式.スタイル = 新スタイル
        Next
    End Sub

    ''' <summary>
    ''' Sets the style of right cells 0 to 3 in every body row, the four right columns.
    ''' </summary>
    Friend Sub 新スタイルセット右(新スタイル As 宣言.種文字スタイル)
        For 行Ａn As Integer = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行Ａn)
            Ｋ行.右セル要素リスト(0).文字書式.スタイル = 新スタイル
            Ｋ行.右セル要素リスト(1).文字書式.スタイル = 新スタイル
            Ｋ行.右セル要素リスト(2).文字書式.スタイル = 新スタイル
            Ｋ行.右セル要素リスト(3).文字書式.スタイル = 新スタイル
        Next
    End Sub

    ''' <summary>
    ''' Applies the style to every middle cell text that exists; days with no text entry get
    ''' nothing.
    ''' </summary>
    Friend Sub 新スタイルセット中(新スタイル As 宣言.種文字スタイル)
        For 行Ａn As Integer = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行Ａn)
            For Each Ｋ文字 In Ｋ行.中セル文字リスト
                Ｋ文字.文字書式.スタイル = 新スタイル
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same cell range as 新スタイルセット左, setting the text anchor position instead of the style.
    ''' </summary>
    Friend Sub 新基点セット左(新基点 As 宣言.種文字位置)
        For 行Ａn As Integer = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行Ａn)
            Ｋ行.左セル要素リスト(1).文字書式.文字位置 = 新基点
            Ｋ行.左セル要素リスト(2).文字書式.文字位置 = 新基点
            Ｋ行.左セル要素リスト(3).文字書式.文字位置 = 新基点
            Ｋ行.左セル要素リスト(4).文字書式.文字位置 = 新基点
        Next
    End Sub

    ''' <summary>
    ''' Same cell range as 新スタイルセット右, setting the text anchor position.
    ''' </summary>
    Friend Sub 新基点セット右(新基点 As 宣言.種文字位置)
        For 行Ａn As Integer = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行Ａn)
            Ｋ行.右セル要素リスト(0).文字書式.文字位置 = 新基点
            Ｋ行.右セル要素リスト(1).文字書式.文字位置 = 新基点
            Ｋ行.右セル要素リスト(2).文字書式.文字位置 = 新基点
            Ｋ行.右セル要素リスト(3).文字書式.文字位置 = 新基点
        Next
    End Sub

    ''' <summary>
    ''' Sets the anchor position on every existing middle cell text in every body row.
    ''' </summary>
    Friend Sub 新基点セット中(新基点 As 宣言.種文字位置)
        For 行Ａn As Integer = 0 To 下行リスト.Count - 1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行Ａn)
            For Each Ｋ文字 In Ｋ行.中セル文字リスト
                Ｋ文字.文字書式.文字位置 = 新基点
            Next
        Next
    End Sub


    ''' <summary>
    ''' Builds five left columns with widths 10, 40, 13, 13 and 13 in M units; index 0 is the one
    ''' print layout treats as the number column.
    ''' </summary>
    Public Sub 左列リスト生成(ByRef 引親父 As 親父クラス)
        左列リスト = New List(Of 列要素左右クラス)


        For 左列Ａn = 0 To 4
            Dim 左列A列 As New 列要素左右クラス
            左列リスト.Add(左列A列)
        Next

        左列リスト(0).幅M = 10
        左列リスト(1).幅M = 40
        左列リスト(2).幅M = 13
        左列リスト(3).幅M = 13
        左列リスト(4).幅M = 13

    End Sub

    ''' <summary>
    ''' Builds four right columns with widths 40, 15, 15 and 15; the loop from 1 to 4 only controls
    ''' the count.
    ''' </summary>
    Public Sub 右列リスト生成(ByRef 引親父 As 親父クラス)
        右列リスト = New List(Of 列要素左右クラス)
        For 右列Ａn = 1 To 4
            Dim Ｋ列 As New 列要素左右クラス
            右列リスト.Add(Ｋ列)
        Next

        右列リスト(0).幅M = 40
        右列リスト(1).幅M = 15
        右列リスト(2).幅M = 15
        右列リスト(3).幅M = 15
    End Sub

    ''' <summary>
    ''' Converts each holiday run in the document's 連休シリアルリスト into a PointF used as a pair, X the
    ''' left coordinate of its first day and Y the right coordinate of its last day, for screen or
    ''' print. The target list is replaced first, so with no runs it stays empty.
    ''' </summary>
    Public Sub マスター休日更新X範囲リスト(引親父 As 親父クラス, 印刷です As Boolean)

        If 印刷です Then
            '' 図面 から座標求めてます
            引親父.休日X範囲リストM印刷 = New List(Of PointF)
        Else
            引親父.休日X範囲リストM = New List(Of PointF)
        End If

        '  休日シリアルリストはセル座標を保持

        Dim 読休日リスト = 引親父.工程要素くん.連休シリアルリスト
        If 読休日リスト.Count = 0 Then
            Return
        End If


        '  工程要素の休日リストの座標位置　に着目
        For Each 休日 In 読休日リスト
            Dim Ｋ休日 As Point = 休日
            ' The integer serials convert back to midnight of each day.
            Dim 開始 As DateTime = DateTime.FromOADate(Ｋ休日.X)
            Dim 終了 As DateTime = DateTime.FromOADate(Ｋ休日.Y)
            Dim 左 As Single = 引親父.座標左取得_デート(開始, 印刷です)
            Dim 右 As Single = 引親父.座標右取得_デート(終了, 印刷です)
            Dim 新休日座標 As New PointF(左, 右)
            If 印刷です Then
                '' 図面 から座標求めてます
                引親父.休日X範囲リストM印刷.Add(新休日座標)
            Else
                引親父.休日X範囲リストM.Add(新休日座標)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Scans every day of the display range and records runs of three or more consecutive holidays
    ''' as Point(first serial, last serial). Example: a holiday Saturday, Sunday and Monday gives
    ''' one entry; an ordinary two-day weekend gives none.
    ''' </summary>
    Public Sub マスター休日更新(引親父 As 親父クラス)
        連休シリアルリスト = New List(Of Point)

        Dim 開始ODate As Double = 引親父.アプリ設定.表示開始日.デートタイム.ToOADate
        Dim 終了ODate As Double = 引親父.アプリ設定.表示終了日.デートタイム.ToOADate
        Dim 読休日リスト = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト

        Dim ふし日数 As Integer = 0
        Dim 連休開始 As DateTime
        Dim 仮デート As DateTime
        Dim 前日デート As DateTime
        ' The serials are Doubles and the step is 1, so each pass moves exactly one day.
        For i = 開始ODate To 終了ODate

            仮デート = DateTime.FromOADate(i)

            ' Whether a day is a holiday comes entirely from 判定_休日です with the loaded holiday list.
            If 日時モジュール.判定_休日です(仮デート, 読休日リスト) Then
                '休日である
                If ふし日数 = 0 Then
                    '連休の初日
                    連休開始 = 仮デート
                End If
                ふし日数 += 1

            Else
                '' 連休の終了
                If ふし日数 > 2 Then '土日でなく３日以上の休日
                    ' When a working day ends a run, 前日デート is the run's last holiday; CInt rounds
                    ' each serial to a whole day number.
                    Dim 表示用休日 As New Point(CInt(連休開始.ToOADate), CInt(前日デート.ToOADate))
                    連休シリアルリスト.Add(表示用休日)
                End If
                ふし日数 = 0
            End If
            前日デート = 仮デート
        Next

        '後処理判定　終了日まで休日が続いた場合
        If ふし日数 > 2 Then '土日でなく３日以上の休日
            ' A run still open at the end date has not been closed inside the loop, so it is
            ' recorded here.
            Dim 表示用休日 As New Point(CInt(連休開始.ToOADate), CInt(前日デート.ToOADate))
            連休シリアルリスト.Add(表示用休日)
        End If

    End Sub

    '' マスター座標を生成 リストに追加する
    Public Sub 中列リスト生成(参親父 As 親父クラス)
        中列リスト = New List(Of 列要素工程クラス)


        ' Only the year, month and day parts of the display range are used.
        Dim 開始年 As Integer = 参親父.アプリ設定.表示開始日.年
        Dim 終了年 As Integer = 参親父.アプリ設定.表示終了日.年
        Dim 開始月 As Integer = 参親父.アプリ設定.表示開始日.月
        Dim 終了月 As Integer = 参親父.アプリ設定.表示終了日.月
        Dim 開始日 As Integer = 参親父.アプリ設定.表示開始日.日
        Dim 終了日 As Integer = 参親父.アプリ設定.表示終了日.日

        プラ述べ日数 = 1
        プラ次の日に表示する実働日数 = 1
        プラ実働日数前日分 = 0

        ' Select Case True takes the first true branch: one month gives a single call from start
        ' day to end day; one year spanning several months gives a partial first month, full
        ' middle months and a partial last month; several years do the same across year
        ' boundaries.
        Select Case True

            Case (開始年 = 終了年) And (開始月 = 終了月)
                セル列リスト追加_同一月(開始年, 開始月, 参親父)

            Case (開始年 = 終了年) And Not (開始月 = 終了月)

                For x As Integer = 開始月 To 終了月

                    ' A month equal to 開始月 is matched first, so the start month always takes the
                    ' start-month path.
                    Select Case x
                        Case 開始月
                            セル列リスト追加_開始月(開始年, x, 参親父)

                        Case 終了月
                            セル列リスト追加_終了月(開始年, x, 参親父)

                        Case Else
                            セル列リスト追加_一般月(開始年, x, 参親父)


                    End Select
                Next
            ' Example: a range from month 11 of one year to month 2 of the next yields month 11
            ' from the start day, months 12 and 1 in full, and month 2 up to the end day.
            Case Else
                '　簡単一般処理
                For 当年 = 開始年 To 終了年
                    Select Case True

                        Case 当年 = 開始年
                            For Ｋx = 開始月 To 12
                                Select Case Ｋx

                                    Case 開始月
                                        セル列リスト追加_開始月(当年, Ｋx, 参親父)
                                    Case Else
                                        セル列リスト追加_一般月(当年, Ｋx, 参親父)
                                End Select
                            Next

                        Case 当年 = 終了年
                            For Ｋx = 1 To 終了月
                                Select Case Ｋx

                                    Case 終了月
                                        セル列リスト追加_終了月(当年, Ｋx, 参親父)
                                    Case Else
                                        セル列リスト追加_一般月(当年, Ｋx, 参親父)
                                End Select
                            Next
                        Case Else

                            For Ｋx = 1 To 12
                                セル列リスト追加_一般月(当年, Ｋx, 参親父)
                            Next

                    End Select
                Next

        End Select


    End Sub

    Friend ReadOnly Property 影響範囲図形リスト取得(レクト As Rectangle) As List(Of 布袋クラス)
        Get

            '行アドレス範囲
            Return Nothing


        End Get

    End Property

    ''' <summary>
    ''' Covers the start month from the display start day through that month's last day.
    ''' </summary>
    Public Sub セル列リスト追加_開始月(仮年 As Integer, 仮月 As Integer,
                                      ByRef 参親父 As 親父クラス)

        Dim 日分割数 As Integer = 参親父.アプリ設定.帳票設定_日付線日数
        Dim 開始年 As Integer = 参親父.アプリ設定.表示開始日.年
        Dim 終了年 As Integer = 参親父.アプリ設定.表示終了日.年
        Dim 開始月 As Integer = 参親父.アプリ設定.表示開始日.月
        Dim 終了月 As Integer = 参親父.アプリ設定.表示終了日.月
        Dim 開始日 As Integer = 参親父.アプリ設定.表示開始日.日
        Dim 終了日 As Integer = 参親父.アプリ設定.表示終了日.日
        Dim 当月の月末日 As Integer = 日時モジュール.月末日取得(仮年, 仮月)

        セル列リスト追加実行(仮年, 仮月, 開始日, 当月の月末日, 日分割数, 参親父)

    End Sub

    ''' <summary>
    ''' Covers the end month from day 1 through the display end day.
    ''' </summary>
    Public Sub セル列リスト追加_終了月(仮年 As Integer, 仮月 As Integer,
                                      ByRef 参親父 As 親父クラス)

        Dim 日分割数 As Integer = 参親父.アプリ設定.帳票設定_日付線日数
        Dim 開始年 As Integer = 参親父.アプリ設定.表示開始日.年
        Dim 終了年 As Integer = 参親父.アプリ設定.表示終了日.年
        Dim 開始月 As Integer = 参親父.アプリ設定.表示開始日.月
        Dim 終了月 As Integer = 参親父.アプリ設定.表示終了日.月
        Dim 開始日 As Integer = 参親父.アプリ設定.表示開始日.日
        Dim 終了日 As Integer = 参親父.アプリ設定.表示終了日.日
        Dim 当月の月末日 As Integer = 日時モジュール.月末日取得(仮年, 仮月)

        セル列リスト追加実行(仮年, 仮月, 1, 終了日, 日分割数, 参親父)


    End Sub
    ''' <summary>
    ''' Covers a whole month from day 1 through its last day.
    ''' </summary>
    Public Sub セル列リスト追加_一般月(仮年 As Integer, 仮月 As Integer,
                                      ByRef 参親父 As 親父クラス)

        Dim 日分割数 As Integer = 参親父.アプリ設定.帳票設定_日付線日数
        Dim 開始年 As Integer = 参親父.アプリ設定.表示開始日.年
        Dim 終了年 As Integer = 参親父.アプリ設定.表示終了日.年
        Dim 開始月 As Integer = 参親父.アプリ設定.表示開始日.月
        Dim 終了月 As Integer = 参親父.アプリ設定.表示終了日.月
        Dim 開始日 As Integer = 参親父.アプリ設定.表示開始日.日
        Dim 終了日 As Integer = 参親父.アプリ設定.表示終了日.日
        Dim 当月の月末日 As Integer = 日時モジュール.月末日取得(仮年, 仮月)

        セル列リスト追加実行(仮年, 仮月, 1, 当月の月末日, 日分割数, 参親父)

    End Sub

    ''' <summary>
    ''' Covers a range inside one month, from start day to end day.
    ''' </summary>
    Public Sub セル列リスト追加_同一月(仮年 As Integer, 仮月 As Integer,
                                ByRef 参親父 As 親父クラス)

        Dim 日分割数 As Integer = 参親父.アプリ設定.帳票設定_日付線日数
        Dim 開始年 As Integer = 参親父.アプリ設定.表示開始日.年
        Dim 終了年 As Integer = 参親父.アプリ設定.表示終了日.年
        Dim 開始月 As Integer = 参親父.アプリ設定.表示開始日.月
        Dim 終了月 As Integer = 参親父.アプリ設定.表示終了日.月
        Dim 開始日 As Integer = 参親父.アプリ設定.表示開始日.日
        Dim 終了日 As Integer = 参親父.アプリ設定.表示終了日.日
        Dim 当月の月末日 As Integer = 日時モジュール.月末日取得(仮年, 仮月)

        セル列リスト追加実行(仮年, 仮月, 開始日, 終了日, 日分割数, 参親父)


    End Sub

    ''' <summary>
    ''' Splits a day range of one month into columns; each column closes on a boundary day and the
    ''' next begins the day after. With 分割数 7 a boundary is a Sunday after the first day; otherwise
    ''' a day that is a multiple of 分割数; the end day always closes what is open. Example with 5 in a
    ''' 31-day month: 1-5, 6-10, through 21-25, then 26-31.
    ''' </summary>
    Public Sub セル列リスト追加実行(仮年 As Integer, 仮月 As Integer, 開始日 As Integer,
                                    終了日 As Integer, 分割数 As Integer, ByRef 引親父 As 親父クラス)

        ' Start day of the column currently being collected; moves to the day after each boundary.
        Dim 初期開始日 As Integer = 開始日
        Dim ずらし開始日 As Integer

        For 検証An = 開始日 To 終了日
            ' When 分割数 is neither 1 nor 7, day 30 is passed over unless it is the end day, so it
            ' never closes a column; that is why the example's last column runs 26-31 instead of
            ' 26-30 plus a single day 31.
            If 検証An = 30 And 検証An <> 終了日 And 分割数 <> 7 And 分割数 <> 1 Then
                Continue For
            End If
            Select Case 検証An
                ' On the first day a column closes only if that day is a multiple of 分割数 or is
                ' also the end day. Otherwise 初期開始日 stays and a later day closes the column.
                Case 開始日
                    ' The first day uses the Mod test even when 分割数 is 7, not the Sunday test.
                    If 検証An Mod 分割数 = 0 Then
                        ずらし開始日 = 検証An
                        列要素追加(仮年, 仮月, 初期開始日, ずらし開始日, 引親父)
                        '' 初通り確定
                        初期開始日 = 検証An + 1
                    ElseIf 検証An = 終了日 Then
                        ずらし開始日 = 検証An
                        列要素追加(仮年, 仮月, 初期開始日, ずらし開始日, 引親父)
                    End If

                ' With 分割数 1 every day is a multiple, so each column is a single day.
                Case Else
                    If 分割数 = 7 Then
                        '' 日曜の時だけ分割要素を追加する処理
                        Dim 当日デート As New DateTime(仮年, 仮月, 検証An)
                        Dim 当日曜日 As DayOfWeek = 当日デート.DayOfWeek
                        Select Case 当日曜日
                            ' Example: starting on day 1 with day 3 a Sunday gives a first column
                            ' 1-3 and the next starts on day 4.
                            Case DayOfWeek.Sunday
                                ずらし開始日 = 検証An
                                列要素追加(仮年, 仮月, 初期開始日, ずらし開始日, 引親父)
                                '' 初通り確定
                                初期開始日 = 検証An + 1
                            Case Else
                                ' A non-Sunday end day closes the final partial week; a Sunday end
                                ' day already closed it above, so no column is added twice.
                                If 検証An = 終了日 Then
                                    '' 最後の要素を投入
                                    ずらし開始日 = 検証An
                                    列要素追加(仮年, 仮月, 初期開始日, ずらし開始日, 引親父)
                                End If
                        End Select
                    Else
                        If 検証An Mod 分割数 = 0 Then
                            ずらし開始日 = 検証An
                            列要素追加(仮年, 仮月, 初期開始日, ずらし開始日, 引親父)
                            '' 初通り確定
                            初期開始日 = 検証An + 1
                        Else
                            ' An end day that is not a multiple closes the remaining days as the
                            ' last column.
                            If 検証An = 終了日 Then
                                '' 最後の要素を投入
                                ずらし開始日 = 検証An
                                列要素追加(仮年, 仮月, 初期開始日, ずらし開始日, 引親父)
                            End If
                        End If
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Adds one column for 左日 through 右日 and numbers it with the running counters. Example with
    ''' 5-day columns having 3, 0 and 5 working days: 表示述べ日数 is 1, 6, 11 and 表示される実働日 is 1, 1, 4,
    ''' since a column with no working days repeats the last shown number.
    ''' </summary>
    Public Sub 列要素追加(仮年 As Integer, 仮月 As Integer, 左日 As Integer, 右日 As Integer, ByRef 引親父 As 親父クラス)

        Dim 新列 As New 列要素工程クラス(仮年, 仮月, 左日, 右日)
        Dim 読休日リスト = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト
        新列.所有実働日数 = CInt(日時モジュール.取得_実働日数_列生成用(読休日リスト, 新列.起算日, 新列.終了日))

        ' A column without working days leaves both working-day counters unchanged.
        If 新列.所有実働日数 = 0 Then
            新列.表示される実働日 = プラ実働日数前日分

        Else
            新列.表示される実働日 = プラ次の日に表示する実働日数

            プラ実働日数前日分 = 新列.表示される実働日
            プラ次の日に表示する実働日数 = 新列.表示される実働日 + 新列.所有実働日数
        End If
        新列.表示述べ日数 = プラ述べ日数
        プラ述べ日数 += 新列.所有日数

        中列リスト.Add(新列)

    End Sub

    '' セルの文字列を返す
    Friend Function セル文字列取得(ByRef 引親父 As 親父クラス, 仮セル As 行列番号クラス, どれ As 宣言.種どのDGV) As String
        ' Row and column are indices into 下行リスト and the chosen column list.
        Dim 行アドレス As Integer = 仮セル.行
        Dim 列アドレス As Integer = 仮セル.列

        ' A row outside the body rows gives an empty string.
        If 行アドレス < 0 Or 行アドレス > 下行リスト.Count - 1 Then
            Return ""
        End If

        Dim Ｋ行 As 行要素クラス = 下行リスト(行アドレス)

        Select Case どれ

            Case 宣言.種どのDGV.中下

                If IsNothing(Ｋ行.中セル文字リスト) Then

                    Return ""

                End If


                ' The text is found by matching its 所属日 to the column's start day; no match gives
                ' an empty string.
                Dim デート As 日時クラス = 中列リスト(列アドレス).起算日
                For Each Ｋ文字 In Ｋ行.中セル文字リスト
                    If Ｋ文字.所属日.判定同一日(デート.デートタイム) Then
                        Return Ｋ文字.文字書式.文字列
                    End If
                Next
                Return ""

            ' Left and right cells hold their text directly in the cell at the column index.
            Case 宣言.種どのDGV.左下
                Dim Ｋ左 As セル要素クラス左右 = Ｋ行.左セル要素リスト(列アドレス)
                Return Ｋ左.文字書式.文字列

            Case 宣言.種どのDGV.右下
                Dim Ｋ右 As セル要素クラス左右 = Ｋ行.右セル要素リスト(列アドレス)
                Return Ｋ右.文字書式.文字列

        End Select

        Return ""

    End Function

    ''' <summary>
    ''' Accepts left columns 1 to 4 and existing body rows only; anything else, including column 0,
    ''' returns Nothing.
    ''' </summary>
    Public Function 指定セル左(引列 As Integer, 引行 As Integer) As セル要素クラス左右

        If 引列 < 1 Then
            Return Nothing
        End If

        If 引列 > 4 Then
            Return Nothing

        End If


        If 引行 < 0 Then

            Return Nothing
        End If

        If 引行 > 下行リスト.Count - 1 Then

            Return Nothing
        End If


        Dim Ｋ行 As 行要素クラス = 下行リスト(引行)

        Return Ｋ行.左セル要素リスト(引列)

    End Function


    ''' <summary>
    ''' For the four single-point shape kinds, a 所属行 of -1 is replaced with the start row. Because
    ''' 布袋リストの行インデックス更新 also writes -1 for a vanished row, running this after it copies the start
    ''' row into those shapes as well.
    ''' </summary>
    Friend Sub ピンポイント図形に所属行の付与()

        '' 所属行がない ピンポイント図形には起点行を所属行として付与する
        For i As Integer = 0 To 布袋リスト.Count - 1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            Select Case s布袋.布種類
                Case 宣言.布種.図12自動縮小ヨコ, 宣言.布種.図13自動縮小タテ, 宣言.布種.図14マイル, 宣言.布種.図15記号
                    If s布袋.日時行列範囲くん.小数行所属 = -1 Then
                        s布袋.日時行列範囲くん.小数行所属 = s布袋.日時行列範囲くん.小数行起点
                    End If
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Accepts right columns 0 to 3 and existing body rows only; anything else returns Nothing.
    ''' </summary>
    Public Function 指定セル右(引列 As Integer, 引行 As Integer) As セル要素クラス左右

        If 引列 < 0 Then
            Return Nothing
        End If

        '現在最大列idx≧引列
        If 引列 > 3 Then
            Return Nothing
        End If


        If 引行 < 0 Then

            Return Nothing
        End If


        '現在最大行index≧引行
        If 引行 > 下行リスト.Count - 1 Then

            Return Nothing
        End If


        Dim 行要素 = 下行リスト(引行)

        Return 行要素.右セル要素リスト(引列)

    End Function

    '' 指定セルに文字列をセットする

    Friend Sub セル文字セット(どれ As 宣言.種どのDGV, 仮セル As 行列番号クラス,
                              文字列 As String, ByRef 引親父 As 親父クラス)
        ' A row outside the body rows makes the call do nothing.
        Dim 行アドレス As Integer = 仮セル.行
        Dim 列アドレス As Integer = 仮セル.列

        If 行アドレス < 0 Or 行アドレス > 下行リスト.Count - 1 Then
            Exit Sub
        End If

        Dim Ｋ行 As 行要素クラス = 下行リスト(行アドレス)

        Select Case どれ
            Case 宣言.種どのDGV.中下


                ' A row with no middle text yet gets an empty list before searching.
                If IsNothing(Ｋ行.中セル文字リスト) Then
                    Ｋ行.中セル文字リスト = New List(Of セル文字クラス)
                End If
                Dim デート As 日時クラス = 中列リスト(列アドレス).起算日

                '' 週間ないしは月間の場合、適正なデートを取得
                Select Case Ｋ行.パブ行属性
                    ' For weekly, monthly and yearly text rows the column date is replaced by the
                    ' date the row returns for it, so the text is stored and found under that date
                    ' rather than the column's own start day.
                    Case 宣言.行属性.K文字週間
                        Dim s準適正日時 = Ｋ行.文字週間登録デート取得(デート)
                        デート = New 日時クラス(s準適正日時)
                    Case 宣言.行属性.L文字月間
                        Dim s準適正日時 = Ｋ行.文字月間登録デート取得(デート)
                        デート = New 日時クラス(s準適正日時)

                    Case 宣言.行属性.M文字年間
                        Dim s準適正日時 = Ｋ行.文字年間登録デート取得(デート)
                        デート = New 日時クラス(s準適正日時)
                End Select


                ' Existing text for the same day is overwritten in place and the method ends; only
                ' when none matches is a new entry created.
                For Each Ｋ文字 In Ｋ行.中セル文字リスト

                    If Ｋ文字.所属日.判定同一日(デート.デートタイム) Then
                        Ｋ文字.文字書式.文字列 = 文字列
                        Exit Sub
                    End If
                Next
                '		新規
                Dim 新セル文字要素 As New セル文字クラス(デート, 引親父)
                新セル文字要素.文字書式.文字列 = 文字列
                新セル文字要素.文字書式.スタイル = 引親父.アプリ設定.既定セル文字スタイル中
                新セル文字要素.文字書式.文字位置 = 引親父.アプリ設定.既定セル文字基点中

                '' 週間・月間・年間は自動縮小
                Select Case Ｋ行.パブ行属性
                    ' New text in weekly, monthly or yearly rows always gets B自動縮小, overriding the
                    ' default middle style just set.
                    Case 宣言.行属性.K文字週間, 宣言.行属性.L文字月間, 宣言.行属性.M文字年間
                        新セル文字要素.文字書式.スタイル = 宣言.種文字スタイル.B自動縮小
                End Select

                Ｋ行.中セル文字リスト.Add(新セル文字要素)

            ' Left and right cells always exist per column, so the text is written straight into
            ' the cell.
            Case 宣言.種どのDGV.左下
                Dim Ｋ左 As セル要素クラス左右 = Ｋ行.左セル要素リスト(列アドレス)
                Ｋ左.文字書式.文字列 = 文字列


            Case 宣言.種どのDGV.右下

                Dim Ｋ右 As セル要素クラス左右 = Ｋ行.右セル要素リスト(列アドレス)
                Ｋ右.文字書式.文字列 = 文字列
        End Select
    End Sub

    ''' <summary>
    ''' Replaces the stored shape with the same ID by a deep copy, so later changes to the argument
    ''' do not reach the list; an unknown ID changes nothing.
    ''' </summary>
    Friend Sub 指定布袋更新(引布袋 As 布袋クラス)
        For i = 0 To 布袋リスト.Count - 1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            If s布袋.布袋ID = 引布袋.布袋ID Then
                布袋リスト(i) = 深コピ(Of 布袋クラス)(引布袋)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sorts the caller's list in place. The first selected row gets 上 as its top border and the
    ''' others get ヨ; the bottom border is written as the top border of the row after the last
    ''' selected one, if it exists. Z規定値 means leave unchanged. Example: rows 5, 3, 4 become 3, 4,
    ''' 5; row 3 gets 上, rows 4 and 5 get ヨ, row 6 gets 下.
    ''' </summary>
    Friend Function セット今罫線_行リスト(ByRef 引親父 As 親父クラス, 選択行リスト As List(Of Integer),
                                    ByRef 参セット As 罫線セットクラス) As Boolean
        選択行リスト.Sort()


        For i = 0 To 選択行リスト.Count - 1
            Dim 当行No As Integer = 選択行リスト(i)
            Dim Ｋ行 As 行要素クラス = 引親父.工程要素くん.下行リスト(当行No)
            ' Gaps in the selection are not detected; every selected row after the first gets the
            ' inner border.
            If i = 0 Then
                If Not 参セット.上 = 宣言.種線アプリ選択.Z規定値 Then
                    Ｋ行.行の上罫線セット(参セット.上)
                End If
            Else
                If Not 参セット.ヨ = 宣言.種線アプリ選択.Z規定値 Then
                    Ｋ行.行の上罫線セット(参セット.ヨ)
                End If

            End If

            If i = 選択行リスト.Count - 1 Then
                '最終行処理だ
                If Not (当行No + 1) > 下行リスト.Count - 1 Then
                    Dim その次行 As 行要素クラス = 下行リスト(当行No + 1)
                    If Not 参セット.下 = 宣言.種線アプリ選択.Z規定値 Then
                        その次行.行の上罫線セット(参セット.下)

                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reduces the cells to sorted distinct rows and columns and treats every pairing as selected.
    ''' Example: cells at row 2 column 1 and row 3 column 2 give rows 2, 3 and columns 1, 2, so all
    ''' four cells are updated. Top and bottom borders follow the row method; the first column gets
    ''' 左, others タ, and 右 becomes the left border of the next cell.
    ''' </summary>
    Friend Function セット今罫線_セルリスト左右(リスト As List(Of 行列番号クラス),
                                      ByRef 参セット As 罫線セットクラス, 左です As Boolean) As Boolean

        '列重複を排除して行単位にする
        Dim 七月July As Boolean = True

        Dim n行リスト As New List(Of Integer)
        Dim n列リスト As New List(Of Integer)


        For Each こんにちは In リスト

            Dim s行列番号要素 = こんにちは
            If Not n行リスト.Contains(s行列番号要素.行) Then
                n行リスト.Add(s行列番号要素.行)
            End If
            If Not n列リスト.Contains(s行列番号要素.列) Then
                n列リスト.Add(s行列番号要素.列)
            End If

        Next
        n行リスト.Sort()
        n列リスト.Sort()

        For 行An = 0 To n行リスト.Count - 1
            Dim 行P As Integer = n行リスト(行An)
            Dim Ｋ行 As 行要素クラス = 下行リスト(行P)
            For 列An = 0 To n列リスト.Count - 1
                Dim 列P As Integer = n列リスト(列An)
                Dim Ｋ列 As セル要素クラス左右
                Dim D列コレクション As List(Of セル要素クラス左右)
                ' 左です picks which cell list of the row is edited.
                Select Case 左です
                    Case True
                        D列コレクション = Ｋ行.左セル要素リスト
                    Case Else
                        D列コレクション = Ｋ行.右セル要素リスト
                End Select
                Ｋ列 = D列コレクション(列P)
                If 行An = 0 Then
                    If Not 参セット.上 = 宣言.種線アプリ選択.Z規定値 Then
                        Ｋ列.上罫線 = 参セット.上
                    End If
                Else
                    If Not 参セット.ヨ = 宣言.種線アプリ選択.Z規定値 Then
                        Ｋ列.上罫線 = 参セット.ヨ
                    End If
                End If
                If 行An = n行リスト.Count - 1 Then
                    If Not (行P + 1) > 下行リスト.Count - 1 Then
                        Dim Ｋ次行 As 行要素クラス = 下行リスト(行P + 1)
                        Dim Ｋ次列 As セル要素クラス左右
                        Select Case 左です
                            ' 七月July is True, so this chooses the left list exactly when 左です is
                            ' True.
                            Case 七月July
                                Ｋ次列 = Ｋ次行.左セル要素リスト(列P)
                            Case Else
                                Ｋ次列 = Ｋ次行.右セル要素リスト(列P)
                        End Select
                        If Not 参セット.下 = 宣言.種線アプリ選択.Z規定値 Then
                            Ｋ次列.上罫線 = 参セット.下
                        End If
                    End If
                End If


                If 列An = 0 Then
                    If Not 参セット.左 = 宣言.種線アプリ選択.Z規定値 Then
                        Ｋ列.左罫線 = 参セット.左
                    End If
                Else
                    If Not 参セット.タ = 宣言.種線アプリ選択.Z規定値 Then
                        Ｋ列.左罫線 = 参セット.タ
                    End If
                End If

                If 列An = n列リスト.Count - 1 Then
                    ' The right border lands on the next column's left border only when such a
                    ' column exists in the same list.
                    If Not (列P + 1) > D列コレクション.Count - 1 Then

                        Dim Ｋ次列 As セル要素クラス左右 = D列コレクション(列P + 1)

                        If Not 参セット.右 = 宣言.種線アプリ選択.Z規定値 Then
                            Ｋ次列.左罫線 = 参セット.右
                        End If

                    End If

                End If
            Next

        Next

        Return True
    End Function

    ''' <summary>
    ''' Appends the given number of normal rows at the end, each with a new ID; zero or fewer adds
    ''' nothing.
    ''' </summary>
    Friend Sub 行追加(挿入行数 As Integer)

        Dim 新行 As 行要素クラス = Nothing
        For 行変更an = 1 To 挿入行数
            新行 = 新行要素ID追加済(宣言.行属性.A通常行)
            下行リスト.Add(新行)
        Next

    End Sub

    ''' <summary>
    ''' Each new row is inserted at the same index, so the block fills 挿入行 onward with the newest
    ''' row first.
    ''' </summary>
    Friend Sub 行挿入(挿入行 As Integer, 挿入行数 As Integer)
        Dim 新行 As 行要素クラス = Nothing

        For 行変更an = 1 To 挿入行数
            新行 = 新行要素ID追加済(宣言.行属性.A通常行)
            下行リスト.Insert(挿入行, 新行)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the range from its last row up so indices stay valid. Shapes pointing at a deleted
    ''' row by ID move to the first row after the block, or to the row just above it when the block
    ''' reaches the list's end. Shapes whose 所属行 is deleted are removed when 図形も削除する is True,
    ''' otherwise moved the same way.
    ''' </summary>
    Friend Sub 行削除(削除行 As Integer, 削除行数 As Integer, 図形も削除する As Boolean, ByRef 引親父 As 親父クラス)

        For 行変更an = 削除行 + 削除行数 - 1 To 削除行 Step -1
            Dim Ｋ行 As 行要素クラス = 下行リスト(行変更an)
            Dim 削除行ID = Ｋ行.行ID
            Dim 参照先行 As 行要素クラス
            ' Example: deleting rows 8 and 9 of ten moves their shapes to row 7; deleting rows 3
            ' to 5 moves them to the row that was at index 6.
            If 行変更an = 下行リスト.Count - 1 Then
                参照先行 = 下行リスト(削除行 - 1)
            Else
                参照先行 = 下行リスト(行変更an + 1)
            End If
            Dim 吸収先行ID = 参照先行.行ID

            ' Backwards over the shapes so removing one does not skip the next.
            For 布袋An As Integer = 布袋リスト.Count - 1 To 0 Step -1
                Dim 仮布袋 As 布袋クラス = 布袋リスト(布袋An)
                If 仮布袋.日時行列範囲くん.起点行ID = 削除行ID Then
                    仮布袋.日時行列範囲くん.行IDセット起点(吸収先行ID, 引親父)
                End If
                If 仮布袋.日時行列範囲くん.終点行ID = 削除行ID Then
                    仮布袋.日時行列範囲くん.行IDセット終点(吸収先行ID, 引親父)
                End If
                If 仮布袋.日時行列範囲くん.所属行ID = 削除行ID Then
                    If 図形も削除する Then
                        布袋リスト.RemoveAt(布袋An)
                    Else
                        仮布袋.日時行列範囲くん.行IDセット所属(吸収先行ID, 引親父)
                    End If
                End If
            Next

            下行リスト.RemoveAt(行変更an)

        Next

    End Sub

    '' 行IDが生きていることを保証するもの
    Public Function 取得_行IDから行idx(指定行ID As Integer) As Integer

        ' Linear scan; -1 when no body row has that ID.
        For i = 0 To 下行リスト.Count - 1

            Dim Ｋ行 As 行要素クラス = 下行リスト(i)
            If Ｋ行.行ID = 指定行ID Then
                Return i
            End If

        Next

        Return -1
    End Function

    '' 行idxが生きていることを保証するもの
    Public Function 取得_行idxから行ID(指定行idx As Integer) As Integer

        ' Indices outside the body rows give -1.
        If 指定行idx >= 0 And 指定行idx <= 下行リスト.Count - 1 Then
            Return 下行リスト(指定行idx).行ID

        End If

        Return -1

    End Function


    ''' <summary>
    ''' Clears the print-off flag on every shape in 布袋リスト whose ID is listed; IDs not found are
    ''' ignored.
    ''' </summary>
    Friend Sub 印刷するに設定(選択布袋idリスト As List(Of Integer))

        For i = 布袋リスト.Count - 1 To 0 Step -1

            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each 消す事で塗るべき場所を新規にtuku布袋ID As Integer In 選択布袋idリスト
                If s布袋.布袋ID = 消す事で塗るべき場所を新規にtuku布袋ID Then
                    s布袋.オプ要注意_印刷しない = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Sets the print-off flag on every shape in 布袋リスト whose ID is listed.
    ''' </summary>
    Friend Sub 印刷しないに設定(選択布袋idリスト As List(Of Integer))

        For i = 布袋リスト.Count - 1 To 0 Step -1

            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each 消す事で塗るべき場所を新規にtuku布袋ID As Integer In 選択布袋idリスト
                If s布袋.布袋ID = 消す事で塗るべき場所を新規にtuku布袋ID Then
                    s布袋.オプ要注意_印刷しない = True
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Drops all vertical emphasis lines by replacing the list.
    ''' </summary>
    Friend Sub 強調たて線初期化()
        '' 完全初期化
        オプ注意_たてマイルリスト = New List(Of 進捗線クラス)
    End Sub


    ''' <summary>
    ''' Sets the working-day display flag on the shape's 図形情報くん rather than on the shape itself.
    ''' </summary>
    Friend Sub 日数表示するに設定(選択布袋idリスト As List(Of Integer), 表示する As Boolean)
        For i = 布袋リスト.Count - 1 To 0 Step -1

            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each 消す事で塗るべき場所を新規にtuku布袋ID As Integer In 選択布袋idリスト
                If s布袋.布袋ID = 消す事で塗るべき場所を新規にtuku布袋ID Then
                    s布袋.図形情報くん.オプ要注意_実働日数表示する = 表示する
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Sets the leader-line hide flag to the given value on every listed shape in 布袋リスト.
    ''' </summary>
    Friend Sub 離れ文字の引出線表示しないに設定(選択布袋idリスト As List(Of Integer), 表示しない As Boolean)

        For i = 布袋リスト.Count - 1 To 0 Step -1
            Dim s布袋 As 布袋クラス = 布袋リスト(i)
            For Each 消す事で塗るべき場所を新規にtuku布袋ID As Integer In 選択布袋idリスト
                If s布袋.布袋ID = 消す事で塗るべき場所を新規にtuku布袋ID Then
                    s布袋.オプ要注意_離れ文字の引出線表示しない = 表示しない
                End If
            Next
        Next

    End Sub


End Class
