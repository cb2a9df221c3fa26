''' <summary>
''' Holds a group of 布袋クラス items as one unit, for drawing its outline and for moving or rescaling it
''' on a working-day calendar. 起点更新 and ノンシリ更新_クリップ読込 pick an origin item and measure the group's
''' extent around it, one from screen rectangles and one from date and row ranges; 図形描画 draws a
''' rectangle from that extent. 布袋クリップリストノンシリ更新 records, for each item, its working-day offset from
''' the group start and its working-day length, using the holiday snapshot in クリップ休日くん. セット起算日 and
''' セット前後日付 rebuild dates from those records. The NonSerialized fields are empty after loading until
''' one of the update methods runs.
''' </summary>
<Serializable()> _
Public Class 布袋たちクラス

    ''' <summary>
    ''' Working-day offsets in the clip list are counted against this snapshot, while new dates are
    ''' placed through the 参親父-based helpers.
    ''' </summary>
    Public クリップ休日くん As 休日クラス

    ''' <summary>
    ''' The constructor assigns the caller's list reference here, so the caller and the group share
    ''' one list.
    ''' </summary>
    Public パブ布袋リスト As New List(Of 布袋クラス)
    Public パブ布袋クリップリスト As New List(Of 布袋クリップクラス)

    ''' <summary>
    ''' Recomputed by 起点更新 or ノンシリ更新_クリップ読込. After deserialization these fields stay Nothing, False
    ''' or 0 until one of those runs.
    ''' </summary>
    <NonSerialized()> Public パブ起点布袋 As 布袋クラス
    <NonSerialized()> Public パブ図形のみです As Boolean = False
    ''' <summary>
    ''' パブ上分 and パブ下分 are the distances above and below the origin's point. パブ幅分 is the full width;
    ''' 図形描画 uses all three.
    ''' </summary>
    <NonSerialized()> Public パブ上分 As Single
    <NonSerialized()> Public パブ下分 As Single
    <NonSerialized()> Public パブ幅分 As Single

    ''' <summary>
    ''' The order matters. 起点更新 refreshes screen coordinates first, and the holiday snapshot is
    ''' taken before the clip list is built, because the clip list counts working days with it.
    ''' </summary>
    Sub New(ByVal 引布袋リスト As List(Of 布袋クラス), ByVal 引親父 As 親父クラス)

        Me.パブ布袋リスト = 引布袋リスト
        起点更新(引親父)

        パブ図形のみです = True
        Me.クリップ休日くん = 深コピ(Of 休日クラス)(引親父.アプリ設定.休日くん)

        ' パブ図形のみです stays True only when no item has 大分類 = 工程.
        For Each 布袋 As 布袋クラス In Me.パブ布袋リスト
            If 布袋.大分類 = 宣言.布種_大分類.工程 Then
                パブ図形のみです = False
                Exit For
            End If
        Next

        布袋クリップリストノンシリ更新()
    End Sub

    Public Function 布袋数() As Integer
        Return Me.パブ布袋リスト.Count
    End Function

    ''' <summary>
    ''' Works out the same extents as 起点更新, but from date serials and row numbers, converted to
    ''' screen units with the base row height and day width. For example, origin row 5, rows 3 to 8
    ''' and columns 10.0 to 15.5 give 上段 2, 下段 3 and 幅段 5.5.
    ''' </summary>
    Public Sub ノンシリ更新_クリップ読込(ByVal 引親父 As 親父クラス)

        Dim 上行 As Single
        Dim 下行 As Single
        Dim 右列 As Single
        Dim 左列 As Single
        Dim 初回 As Boolean = True

        For Each 布袋 As 布袋クラス In Me.パブ布袋リスト
            If 初回 Then
                初回 = False
                左列 = 布袋.日時行列範囲くん.シリアル最小_半日考慮()
                右列 = 布袋.日時行列範囲くん.シリアル最大_半日考慮()
                上行 = 布袋.日時行列範囲くん.行取得_最小
                下行 = 布袋.日時行列範囲くん.行取得_最大
            Else
                If 左列 > 布袋.日時行列範囲くん.シリアル最小_半日考慮() Then
                    左列 = 布袋.日時行列範囲くん.シリアル最小_半日考慮()
                End If
                If 右列 < 布袋.日時行列範囲くん.シリアル最大_半日考慮() Then
                    右列 = 布袋.日時行列範囲くん.シリアル最大_半日考慮()
                End If
                If 上行 > 布袋.日時行列範囲くん.行取得_最小 Then
                    上行 = 布袋.日時行列範囲くん.行取得_最小
                End If
                If 下行 < 布袋.日時行列範囲くん.行取得_最大 Then
                    下行 = 布袋.日時行列範囲くん.行取得_最大
                End If
            End If

        Next

        ' Origin candidates are the items that share the earliest start serial. Among them, the
        ' one with the smallest 小数行起点 wins, and the strict comparison keeps the earlier item on a
        ' tie.
        Dim 最小ガントチャート布袋リスト As New List(Of 布袋クラス)

        Me.最小リストにセット(最小ガントチャート布袋リスト, Me.パブ布袋リスト)

        ' With no items the method returns here, leaving the previous origin and extents
        ' unchanged.
        If 最小ガントチャート布袋リスト.Count = 0 Then Exit Sub

        Dim 本最小布袋 As 布袋クラス = Nothing
        初回 = True
        For Each 布袋 As 布袋クラス In 最小ガントチャート布袋リスト
            If 初回 Then
                初回 = False
                本最小布袋 = 布袋
            Else
                If 布袋.日時行列範囲くん.小数行起点 < 本最小布袋.日時行列範囲くん.小数行起点 Then
                    本最小布袋 = 布袋
                End If
            End If
        Next
        Me.パブ起点布袋 = 本最小布袋

        Dim しょうすうげんてんぎょう As Single = Me.パブ起点布袋.日時行列範囲くん.小数行起点
        Dim しょうすうげんてんれつ As Single = Me.パブ起点布袋.日時行列範囲くん.起算日.取得シリアル値半日考慮

        Dim 上段 As Single = しょうすうげんてんぎょう - 上行
        Dim 下段 As Single = 下行 - しょうすうげんてんぎょう
        Dim 幅段 As Single = 右列 - 左列

        Me.パブ上分 = 上段 * 共有メモリ.基本行高画面用
        Me.パブ下分 = 下段 * 共有メモリ.基本行高画面用
        Me.パブ幅分 = 幅段 * 共有メモリ.基本日幅画面用

        パブ図形のみです = True
        For Each 布袋 As 布袋クラス In Me.パブ布袋リスト
            If 布袋.大分類 = 宣言.布種_大分類.工程 Then
                パブ図形のみです = False
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' Each item's ノンシリ更新_画面 runs before its 外形レクト is read, so the union uses current screen
    ''' positions. For example, top 40, bottom 100 and origin Y 60 give パブ上分 20 and パブ下分 40.
    ''' </summary>
    Public Sub 起点更新(ByVal 引親父 As 親父クラス)
        Dim 上段 As Single
        Dim 下段 As Single
        Dim 右列 As Single
        Dim 左列 As Single
        Dim 初回 As Boolean = True

        For Each 布袋 As 布袋クラス In Me.パブ布袋リスト
            布袋.ノンシリ更新_画面(引親父)
            If 初回 Then
                初回 = False
                左列 = 布袋.画面座標くん.外形レクト.Left
                右列 = 布袋.画面座標くん.外形レクト.Right
                上段 = 布袋.画面座標くん.外形レクト.Top
                下段 = 布袋.画面座標くん.外形レクト.Bottom
            Else
                If 左列 > 布袋.画面座標くん.外形レクト.Left Then
                    左列 = 布袋.画面座標くん.外形レクト.Left
                End If
                If 右列 < 布袋.画面座標くん.外形レクト.Right Then
                    右列 = 布袋.画面座標くん.外形レクト.Right
                End If
                If 上段 > 布袋.画面座標くん.外形レクト.Top Then
                    上段 = 布袋.画面座標くん.外形レクト.Top
                End If
                If 下段 < 布袋.画面座標くん.外形レクト.Bottom Then
                    下段 = 布袋.画面座標くん.外形レクト.Bottom
                End If
            End If
        Next

        Dim 最小ガントチャート布袋リスト As New List(Of 布袋クラス)

        Me.最小リストにセット(最小ガントチャート布袋リスト, Me.パブ布袋リスト)

        ' An empty group returns here with the earlier values unchanged.
        If 最小ガントチャート布袋リスト.Count = 0 Then Exit Sub

        Dim 本最小布袋 As 布袋クラス = Nothing
        初回 = True
        For Each 布袋 As 布袋クラス In 最小ガントチャート布袋リスト
            If 初回 Then
                初回 = False
                本最小布袋 = 布袋
            Else
                If 布袋.日時行列範囲くん.小数行起点 < 本最小布袋.日時行列範囲くん.小数行起点 Then
                    本最小布袋 = 布袋
                End If
            End If
        Next
        Me.パブ起点布袋 = 本最小布袋

        Dim 起点 As Point = Me.パブ起点布袋.画面座標くん.起点P

        Me.パブ上分 = 起点.Y - 上段
        Me.パブ下分 = 下段 - 起点.Y
        Me.パブ幅分 = 右列 - 左列
    End Sub

    ''' <summary>
    ''' Keeps only the items with the smallest start serial. A strictly smaller start replaces the
    ''' list with a new one, which is why the parameter is ByRef; an equal start is appended. For
    ''' example, starts 5, 3, 3, 7 leave the two items that start at 3.
    ''' </summary>
    Public Sub 最小リストにセット(ByRef 最小布袋リスト As List(Of 布袋クラス), ByRef 図形リスト As List(Of 布袋クラス))
        For Each 今回布袋 As 布袋クラス In 図形リスト

            If 最小布袋リスト.Count = 0 Then
                最小布袋リスト.Add(今回布袋)
            Else
                Dim 今回仮行位置 As Double = 今回布袋.日時行列範囲くん.シリアル最小_半日考慮
                Dim 一個目仮行位置 As Double = 最小布袋リスト(0).日時行列範囲くん.シリアル最小_半日考慮
                If 今回仮行位置 < 一個目仮行位置 Then
                    最小布袋リスト = New List(Of 布袋クラス)
                    最小布袋リスト.Add(今回布袋)
                ElseIf 今回仮行位置 = 一個目仮行位置 Then
                    最小布袋リスト.Add(今回布袋)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The rectangle's left edge is the current X and its top is Y − パブ上分. The Single extents are
    ''' narrowed to Integer when assigned.
    ''' </summary>
    Friend Sub 図形描画(ByVal 丸め座標_現在 As Point, ByVal g As Graphics, ByVal 引ペン As Pen)

        Dim すくや上 As Integer = 丸め座標_現在.Y - パブ上分
        Dim すくleft As Integer = 丸め座標_現在.X
        Dim すくwwidth As Integer = パブ幅分
        Dim すくhheight As Integer = パブ上分 + パブ下分
        Dim 丸四角 As New Rectangle(すくleft, すくや上, すくwwidth, すくhheight)
        g.DrawRectangle(引ペン, 丸四角)

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch. Each entry stores its offset from the group's earliest
    ''' start, in working days, and its own working-day length, both counted with クリップ休日くん, next to
    ''' the object returned by 深コピ.
    ''' </summary>
    Public Sub 布袋クリップリストノンシリ更新()
        Dim 起点開始日シリアル As Double = Me.俺達の開始日シリアル
        Me.パブ布袋クリップリスト = New List(Of 布袋クリップクラス)
        For Each 布袋 As 布袋クラス In Me.パブ布袋リスト
            Dim 今回布袋 As New 布袋クリップクラス

            Dim 現サイクルCシリアル1 As Double = 布袋.日時行列範囲くん.シリアル最小_半日考慮
            Dim 現サイクルCシリアル2 As Double = 布袋.日時行列範囲くん.シリアル最大_半日考慮

            今回布袋.俺の布袋 = 深コピ(Of 布袋クラス)(布袋)
            今回布袋.指定実働日数差 = 取得_実働日数差シリアル(起点開始日シリアル, 現サイクルCシリアル1, Me.クリップ休日くん)
            今回布袋.指定実働日数 = 取得_実働日数差シリアル(現サイクルCシリアル1, 現サイクルCシリアル2, Me.クリップ休日くん)


            Me.パブ布袋クリップリスト.Add(今回布袋)
        Next

    End Sub

    ''' <summary>
    ''' Only a positive amount moves the group; zero or a negative amount returns with no change.
    ''' The new start is counted forward from the current group start, then handed to セット起算日.
    ''' </summary>
    Friend Sub セット指定実働日数加算(ByVal 加算実働日数 As Double, ByVal 参親父 As 親父クラス)
        If 加算実働日数 = 0 Then Exit Sub
        Dim 起点開始日 As 日時クラス = Me.俺達の開始日時
        Dim 新開始日 As 日時クラス
        If 加算実働日数 > 0 Then
            新開始日 = 取得日時_日数加算_実働日数(起点開始日, 加算実働日数, 参親父)
        Else
            Exit Sub
        End If

        セット起算日(新開始日.取得シリアル値半日考慮, 参親父)

    End Sub

    ''' <summary>
    ''' The clip list is rebuilt first, so the offsets reflect current dates. The new dates are
    ''' written to the clip entries' 俺の布袋 objects, and 指定終点日 is written only where one is already
    ''' set.
    ''' </summary>
    Friend Sub セット起算日(ByVal 指定開始日シリアル As Double, ByVal 参親父 As 親父クラス)
        Me.布袋クリップリストノンシリ更新()
        Dim 現程開始日 As New 日時クラス(指定開始日シリアル)
        For Each 布袋クリップ As 布袋クリップクラス In Me.パブ布袋クリップリスト
            Dim 新起算日 As 日時クラス = 取得日時_日数加算_実働日数(現程開始日, 布袋クリップ.指定実働日数差, 参親父)
            Dim 新終了日 As 日時クラス = 取得日時_日数加算_実働日数(新起算日, 布袋クリップ.指定実働日数, 参親父)
            布袋クリップ.俺の布袋.日時行列範囲くん.起算日 = 新起算日
            If IsNothing(布袋クリップ.俺の布袋.日時行列範囲くん.指定終点日) = False Then
                布袋クリップ.俺の布袋.日時行列範囲くん.指定終点日 = 新終了日
            End If

        Next
    End Sub

    ''' <summary>
    ''' Every offset and length is scaled by the ratio of the new span to the old span, then snapped
    ''' to steps of 1/分割 of a day using 指定丸め. For example, an old span of 10 working days, a new
    ''' span of 15, an offset of 3 and 分割 2 give 3 × 2 × 1.5 = 9, which becomes 4.5 days.
    ''' </summary>
    Friend Sub セット前後日付(ByVal 新の開始シリアル As Double, ByVal 新の終了シリアル As Double, ByVal 参親父 As 親父クラス, ByVal 分割 As Integer, ByVal 丸め As Integer)
        '新要素開始-終了日は修正されない事
        Me.布袋クリップリストノンシリ更新() '念のための更新です
        Dim すぐ開始日 As 日時クラス = Me.俺達の開始日時
        Dim すぐ開始日時シリアル As Double = Me.俺達の開始日シリアル
        Dim すぐ終了日時シリアル As Double = Me.俺達の終了日シリアル

        Dim すぐ実働日数 As Double = 取得_実働日数差シリアル(すぐ開始日時シリアル, すぐ終了日時シリアル, Me.クリップ休日くん)

        ' Forcing 1 keeps the division at 変更比 from dividing by zero.
        If すぐ実働日数 = 0 Then すぐ実働日数 = 1

        Dim 変更後すぐ開始日時シリアル As Double = 新の開始シリアル
        Dim 変更後すぐ終了日時シリアル As Double = 新の終了シリアル

        ' Swapped ends keep the new span going forward.
        If 変更後すぐ開始日時シリアル > 変更後すぐ終了日時シリアル Then
            変更後すぐ終了日時シリアル = 新の開始シリアル
            変更後すぐ開始日時シリアル = 新の終了シリアル
        End If

        ' The new span is counted with 参親父.アプリ設定.休日くん, whereas the old span uses クリップ休日くん.
        Dim 変更後すぐ実働日数 As Double = 取得_実働日数差シリアル(変更後すぐ開始日時シリアル, 変更後すぐ終了日時シリアル, 参親父.アプリ設定.休日くん)

        If 変更後すぐ実働日数 = 0 Then 変更後すぐ実働日数 = 1
        Dim 変更比 As Double = 変更後すぐ実働日数 / すぐ実働日数


        Dim あ As New 日時クラス(変更後すぐ開始日時シリアル)

        For Each 布袋クリップ As 布袋クリップクラス In Me.パブ布袋クリップリスト
            Dim 新旧差日数 As Single = MyClass.指定丸め(布袋クリップ.指定実働日数差 * 分割 * 変更比, 丸め) / 分割
            Dim 新の日数 As Single = MyClass.指定丸め(布袋クリップ.指定実働日数 * 分割 * 変更比, 丸め) / 分割

            Dim 新の開始日 = 取得日時_日数加算_実働日数(あ, 新旧差日数, 参親父)
            Dim 新の終了日 = 取得日時_日数加算_実働日数(新の開始日, 新の日数, 参親父)

            布袋クリップ.俺の布袋.日時行列範囲くん.起算日 = 新の開始日
            If IsNothing(布袋クリップ.俺の布袋.日時行列範囲くん.指定終点日) = False Then
                布袋クリップ.俺の布袋.日時行列範囲くん.指定終点日 = 新の終了日
            End If
        Next

    End Sub

    Public Function 指定丸め(ByVal 指定数値 As Single, 丸め As Integer) As Single '-1は切り捨て,1は切り上げ,それ以外は偶数丸め
        Select Case 丸め
            Case -1
                Return 標準.丸め_切り捨て(指定数値, 0)
            Case 1
                Return 標準.丸め_切り上げ(指定数値, 0)
            Case Else
                Return 標準.丸め_偶数丸め(指定数値, 0)
        End Select
    End Function

    ''' <summary>
    ''' Working days from the earliest start to the latest end, counted with the snapshot calendar,
    ''' with a minimum of 1.
    ''' </summary>
    Friend Function 俺達実働日数(ByVal 参親父 As 親父クラス) As Double

        Dim すぐ開始日時シリアル As Double = Me.俺達の開始日シリアル
        Dim すぐ終了日時シリアル As Double = Me.俺達の終了日シリアル
        Dim すぐ実働日数 As Double = 取得_実働日数差シリアル(すぐ開始日時シリアル, すぐ終了日時シリアル, Me.クリップ休日くん)

        If すぐ実働日数 = 0 Then すぐ実働日数 = 1

        Return すぐ実働日数
    End Function

    ''' <summary>
    ''' Calendar span as a serial difference. Zero or a negative value becomes 1.
    ''' </summary>
    Friend Function 俺達述べ日数() As Double

        Dim すぐ開始日時シリアル As Double = Me.俺達の開始日シリアル
        Dim すぐ終了日時シリアル As Double = Me.俺達の終了日シリアル
        Dim 述べ日数 As Double = すぐ終了日時シリアル - すぐ開始日時シリアル

        If 述べ日数 <= 0 Then 述べ日数 = 1

        Return 述べ日数

    End Function

    ''' <summary>
    ''' Same as 俺達実働日数, but over the clip entries and using the application's current holidays.
    ''' </summary>
    Friend Function 俺達のノンシリ後新実働日数(ByVal 参親父 As 親父クラス) As Double
        Dim すぐ開始日時シリアル As Double = Me.俺達のクリップ開始日シリアル
        Dim すぐ終了日時シリアル As Double = Me.俺達のクリップ終了日シリアル
        Dim すぐ実働日数 As Double = 取得_実働日数差シリアル(すぐ開始日時シリアル, すぐ終了日時シリアル, 参親父.アプリ設定.休日くん)
        If すぐ実働日数 = 0 Then すぐ実働日数 = 1
        Return すぐ実働日数
    End Function

    Friend Function 俺達のノンシリ後新述べ日数() As Double

        Dim すぐ開始日時シリアル As Double = Me.俺達のクリップ開始日シリアル
        Dim すぐ終了日時シリアル As Double = Me.俺達のクリップ終了日シリアル
        Dim 述べ日数 As Double = すぐ終了日時シリアル - すぐ開始日時シリアル

        ' Only an exact zero is replaced here; a negative difference is returned unchanged.
        If 述べ日数 = 0 Then 述べ日数 = 1

        Return 述べ日数

    End Function

    ''' <summary>
    ''' Latest end over the clip entries, returning 0 if the list is empty. Each step is also traced
    ''' to the console.
    ''' </summary>
    Friend Function 俺達のクリップ終了日シリアル() As Double
        Dim 左右系最大 As Double
        Dim 初回 As Boolean = True
        For Each 今回布袋クリップ As 布袋クリップクラス In Me.パブ布袋クリップリスト
            Dim 図形 As 布袋クラス = 今回布袋クリップ.俺の布袋

            Dim 現仮終了 As Double = 図形.日時行列範囲くん.シリアル最大_半日考慮

            System.Console.WriteLine("クリップ後の終了日シリアル調査　仮最大■" & 現仮終了)

            If 初回 Then
                初回 = False
                左右系最大 = 現仮終了
            Else
                If 左右系最大 < 現仮終了 Then 左右系最大 = 現仮終了
            End If
            System.Console.WriteLine("クリップ後の終了日シリアル調査　中間最大■" & 左右系最大)

        Next

        System.Console.WriteLine("クリップ後の終了日シリアル調査　けってい最大■" & 左右系最大)

        Return 左右系最大

    End Function

    ''' <summary>
    ''' Latest end over the live items; an empty list returns 0.
    ''' </summary>
    Friend Function 俺達の終了日シリアル() As Double
        Dim 左右系最大 As Double
        Dim 初回 As Boolean = True
        For Each 今回布袋 As 布袋クラス In Me.パブ布袋リスト

            Dim 現仮終了 As Double = 今回布袋.日時行列範囲くん.シリアル最大_半日考慮

            If 初回 Then
                初回 = False
                左右系最大 = 現仮終了
            Else
                If 左右系最大 < 現仮終了 Then 左右系最大 = 現仮終了
            End If

        Next

        Return 左右系最大
    End Function

    Public Function 俺達の終了日時() As 日時クラス

        Dim 終了日 As 日時クラス = New 日時クラス(Me.俺達の終了日シリアル)

        Return 終了日

    End Function
    Public Function 俺達のクリップ終了日時() As 日時クラス

        Dim 終了日 As 日時クラス = New 日時クラス(Me.俺達のクリップ終了日シリアル)

        Return 終了日

    End Function
    ''' <summary>
    ''' .Date drops the time part, so a half-day serial maps to midnight of that same day.
    ''' </summary>
    Friend Function 俺達終了日_余りなし() As Date

        Dim すぐ終了日時 As Date = Date.FromOADate(Me.俺達の終了日シリアル).Date

        Return すぐ終了日時
    End Function
    Friend Function 俺達クリップ終了日_余りなし() As Date

        Dim すぐ終了日時 As Date = Date.FromOADate(Me.俺達のクリップ終了日シリアル).Date

        Return すぐ終了日時
    End Function

    ''' <summary>
    ''' Earliest start over the live items; an empty list returns 0.
    ''' </summary>
    Public Function 俺達の開始日シリアル() As Double
        Dim 左右系最小 As Double
        Dim 初回 As Boolean = True
        For Each 今回布袋 As 布袋クラス In Me.パブ布袋リスト

            Dim 現仮終了 As Double = 今回布袋.日時行列範囲くん.シリアル最小_半日考慮

            If 初回 Then
                初回 = False
                左右系最小 = 現仮終了
            Else
                If 左右系最小 > 現仮終了 Then 左右系最小 = 現仮終了
            End If

        Next

        Return 左右系最小
    End Function

    Public Function 俺達のクリップ開始日シリアル() As Double
        Dim 左右系最小 As Double
        Dim 初回 As Boolean = True
        For Each 今回布袋クリップ As 布袋クリップクラス In Me.パブ布袋クリップリスト
            Dim 図形布袋 As 布袋クラス = 今回布袋クリップ.俺の布袋

            Dim 現仮開始 As Double = 図形布袋.日時行列範囲くん.シリアル最小_半日考慮

            If 初回 Then
                初回 = False
                左右系最小 = 現仮開始
            Else
                If 左右系最小 > 現仮開始 Then 左右系最小 = 現仮開始
            End If

        Next

        Return 左右系最小
    End Function


    Public Function 俺達のクリップ開始日時() As 日時クラス

        Dim 開始日 As 日時クラス = New 日時クラス(Me.俺達のクリップ開始日シリアル)

        Return 開始日

    End Function
    Public Function 俺達の開始日時() As 日時クラス

        Dim 開始日 As 日時クラス = New 日時クラス(Me.俺達の開始日シリアル)

        Return 開始日

    End Function
    Friend Function 俺達開始日_余りなし() As Date

        Dim すぐ開始日時 As Date = Date.FromOADate(Me.俺達の開始日シリアル).Date

        Return すぐ開始日時
    End Function
    Friend Function 俺達クリップ開始日_余りなし() As Date

        Dim すぐ開始日時 As Date = Date.FromOADate(Me.俺達のクリップ開始日シリアル).Date

        Return すぐ開始日時
    End Function

    ''' <summary>
    ''' Only items with 大分類 = 工程 are re-placed. Their offsets and lengths are measured with クリップ休日くん
    ''' and laid out again through 取得_実働日数増減, and the results are written straight to the list
    ''' items. The clip list is left empty.
    ''' </summary>
    Friend Sub 実働日休日更新(引親父 As 親父クラス)

        Me.パブ布袋クリップリスト = New List(Of 布袋クリップクラス)

        Dim 起点旧開始シリアル As Double = Me.俺達の開始日シリアル
        ' Both reference values are taken once, before the loop, so moving earlier items does not
        ' shift the start that later items are measured from.
        Dim 起点新開始日 As 日時クラス = Me.俺達の開始日時

        For Each 今回布袋サイクル As 布袋クラス In Me.パブ布袋リスト
            If 今回布袋サイクル.大分類 = 宣言.布種_大分類.工程 Then
                Dim 新実働差 As Double = 取得_実働日数差シリアル(起点旧開始シリアル, 今回布袋サイクル.日時行列範囲くん.シリアル最小_半日考慮, Me.クリップ休日くん)
                Dim 新の日数 As Double = 取得_実働日数差シリアル(今回布袋サイクル.日時行列範囲くん.シリアル最小_半日考慮, 今回布袋サイクル.日時行列範囲くん.シリアル最大_半日考慮, Me.クリップ休日くん)
                Dim 新の開始日 As 日時クラス = 取得_実働日数増減(起点新開始日, 新実働差, 引親父)
                Dim 新の終了日 As 日時クラス = 取得_実働日数増減(新の開始日, 新の日数, 引親父)
                今回布袋サイクル.日時行列範囲くん.起算日 = 新の開始日
                今回布袋サイクル.日時行列範囲くん.指定終点日 = 新の終了日
            End If
        Next

    End Sub

End Class
