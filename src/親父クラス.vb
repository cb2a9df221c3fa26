' Holds the whole state of one schedule document and routes most edits and lookups through 工程要素くん.
' That state is the settings objects, the process-element container, an image list and per-session
' fields that are not serialized. The constructor builds the settings objects first and passes Me
' to the objects that need it, then calls 初期化ノンシリアライズ; after binary deserialization
' OnDeserializedMethod calls the same routine. Images live in 画像リスト under IDs from the counter
' 現在画像ID, are referred to by ID from shapes, the cover and row-head cells, and are pruned by
' 保存前画像削除 before saving. Date-to-X conversions walk the columns in 中列リスト, and a "current pen"
' format in ポプリ設定 is copied from one shape and pasted onto another.
Option Explicit On
<Serializable()>
Public Class 親父クラス
    ''' <summary>
    ''' OptionalField lets files saved without this field still deserialize; the field is then left
    ''' at 0, which バージョン文字列 and 判定読込ファイルバージョン古いは正新しいは負 treat as a file with no version number.
    ''' </summary>
    <System.Runtime.Serialization.OptionalField(VersionAdded:=3)>
    Friend オプ要注意_ファイルのバージョン数値 As Integer = 0
    Friend アプリ設定 As アプリ帳票設定クラス
    Friend ポプリ設定 As ポプリ動作設定クラス
    Friend 工程要素くん As 工程要素クラス
    Friend 表紙くん As 表紙クラス
    Friend 色線文字くん As 色線文字設定クラス
    Friend 印刷設定くん As 印刷設定クラス
    '
    Public 画像リスト As New List(Of 画像クラス)
    ''' <summary>
    ''' Holds the last ID handed out. 画像追加してIDを返す increments it before use, so the first image added
    ''' to a new document gets 2, and IDs are not given out again after 保存前画像削除 removes entries.
    ''' </summary>
    Public 現在画像ID As Integer = 1
    ' 休日範囲くん
    <NonSerialized()> Public 休日X範囲リスト As New List(Of PointF)
    <NonSerialized()> Public 休日X範囲リスト印刷 As New List(Of PointF)
    <NonSerialized()> Public 休日X範囲リストM As New List(Of PointF)
    <NonSerialized()> Public 休日X範囲リストM印刷 As New List(Of PointF)
    ''' <summary>
    ''' Session-only location of the document; 現在ファイルフルパス combines the folder and the file name.
    ''' </summary>
    <NonSerialized()> Public 現在ファイル名 As String
    <NonSerialized()> Public 現在フォルダフルパス As String
    <NonSerialized()> Public 参安藤さん As 安藤里道クラス
    <NonSerialized()> Public 編集されました As Boolean
    <NonSerialized()> Public パブ_クリップボードセル文字列 As String(,)
    '
    Public Sub 初期化ノンシリアライズ()
        If IsNothing(オプ要注意_ファイルのバージョン数値) Then オプ要注意_ファイルのバージョン数値 = 0
        Me.現在ファイル名 = 今の日時_数字() & "_工程表_無題" & 拡張子_親父
        Me.現在フォルダフルパス = ""
        Me.編集されました = False
        Me.パブ_クリップボードセル文字列 = Nothing
        ' Only the screen and print holiday lists are replaced here; the M variants are not
        ' touched.
        Me.休日X範囲リスト = New List(Of PointF)
        Me.休日X範囲リスト印刷 = New List(Of PointF)
    End Sub
    ''' <summary>
    ''' OnDeserialized runs after the object graph has been read, so the reset happens with the
    ''' loaded settings and elements already in place.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        初期化ノンシリアライズ()
    End Sub
    ' 新規生成
    Public Sub New()
        ' The order matters: 色線文字クラス, the holiday update and 工程要素クラス all receive Me, so アプリ設定 must
        ' exist before them, and 工程要素くん is created only after the holiday data is updated.
        Me.アプリ設定 = New アプリ帳票設定クラス()
        Me.ポプリ設定 = New ポプリ動作設定クラス()
        Me.印刷設定くん = New 印刷設定クラス()
        Me.表紙くん = New 表紙クラス()
        Me.色線文字くん = New 色線文字設定クラス(Me)
        Me.アプリ設定.休日くん.ノンシリ更新(Me, False)
        Me.工程要素くん = New 工程要素クラス(Me)
        Me.初期化ノンシリアライズ()
        Me.編集されました = False
    End Sub
    ''' <summary>
    ''' 強調たて線追加
    ''' </summary>
    ''' <param name="追加分"></param>
    Friend Sub 強調たて線追加(追加分 As 進捗線クラス)
        Me.工程要素くん.強調たて線追加(追加分)
    End Sub

    ''' <summary>
    ''' Builds a vertical auto-shrinking shape labelled with 名前 on the date 進捗線基準日. The shape gets
    ''' an ID from 工程要素くん at the point (50,50), and its 日時行列範囲くん is then assigned from the date with
    ''' scale 1. It uses the current layer from ポプリ設定, takes 色 as its frame colour and shows the
    ''' name vertically at top centre before it is added to the shape list.
    ''' </summary>
    Friend Sub 強調たて線ラベル挿入(名前 As String, 進捗線基準日 As DateTime, 色 As Color)
        Dim 仮原点 As New Point(50, 50)
        Dim 上布袋 As 布袋クラス = Me.工程要素くん.新布袋ID付与済_座標指定(宣言.布種.図13自動縮小タテ, 仮原点, Me)

        Dim 新レクト As New 日時クラス(進捗線基準日)
        Dim 初期スケール As Single = 1.0!

        Dim 行列座標 As New 日時行列座標クラス(新レクト, 初期スケール)
        上布袋.日時行列範囲くん = New 日時行列範囲クラス(行列座標, Me, 宣言.布種.図13自動縮小タテ)
        上布袋.図形レイヤー = Me.ポプリ設定.現在レイヤー
        上布袋.図形情報くん.枠線色 = 色
        上布袋.文字列上プロパ = 名前
        上布袋.図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.中上
        上布袋.図形情報くん.文字情報上.タテ書き = True
        '
        Me.工程要素くん.布袋追加(上布袋)
    End Sub
    Friend Function 判定_現状確認_作成日数問題なし() As Boolean
        Return Me.アプリ設定.判定_今の状態で作成日数問題なし()
    End Function

    ''' <summary>
    ''' Returns the margin ratio of the first image with the ID, rounded by CInt (12.5 gives 12,
    ''' 13.5 gives 14). -1 means an empty list or no match and cannot be confused with a ratio of 0
    ''' to 100.
    ''' </summary>
    Public Function 指定布袋の画像余白(引画像ID As Integer) As Integer
        If Me.画像リスト.Count = 0 Then Return -1
        For Each 検索画像 As 画像クラス In Me.画像リスト
            If 検索画像.画像ID = 引画像ID Then
                Return CInt(検索画像.余白比率)
            End If
        Next
        ' なにもない時 ０―100％ならあり得ない
        Return -1
    End Function
    ''' <summary>
    ''' Unlike the lookups, the loop does not stop at the first match, so every image with that ID
    ''' gets the ratio; an unknown ID changes nothing.
    ''' </summary>
    Public Sub 画像余白セット(引画像ID As Integer, 比率100 As Single)
        If Me.画像リスト.Count = 0 Then Return
        For Each 検索画像 As 画像クラス In Me.画像リスト
            If 検索画像.画像ID = 引画像ID Then
                検索画像.余白比率 = 比率100
            End If
        Next
    End Sub
    ''' <summary>
    ''' Every image with the ID draws itself into レクト, and the print flag passes through unchanged;
    ''' an unknown ID draws nothing.
    ''' </summary>
    Public Sub 画像描画(ByRef g As Graphics, レクト As Rectangle, 引画像ID As Integer, 印刷です As Boolean)
        If Me.画像リスト.Count = 0 Then Return
        For Each 検索画像 As 画像クラス In Me.画像リスト
            If 検索画像.画像ID = 引画像ID Then
                検索画像.画像描画(g, レクト, 印刷です)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The counter is incremented before the image is created, so the returned ID equals 現在画像ID
    ''' after the call; for example, with the counter at 5 the new image gets 6. Nothing checks
    ''' whether the same Image is already stored.
    ''' </summary>
    Public Function 画像追加してIDを返す(引イメージ As Image) As Integer
        Me.現在画像ID += 1
        Dim 新画像 As New 画像クラス(Me.現在画像ID, 引イメージ)
        画像リスト.Add(新画像)
        Return Me.現在画像ID
    End Function
    '
    Friend Sub 新スタイルセット左(新スタイル As 種文字スタイル)
        ' アプリ設定
        Me.アプリ設定.既定セル文字スタイル左 = 新スタイル
        '工程要素クラス
        Me.工程要素くん.新スタイルセット左(新スタイル)
    End Sub
    Friend Sub 新スタイルセット右(新スタイル As 種文字スタイル)
        ' アプリ設定
        Me.アプリ設定.既定セル文字スタイル右 = 新スタイル
        ' 工程要素クラス
        Me.工程要素くん.新スタイルセット右(新スタイル)
    End Sub
    Friend Sub 強調たて線削除idx指定(idx As Integer)
        Me.工程要素くん.強調たて線削除idx指定(idx)
    End Sub
    Friend Sub 新スタイルセット中(新スタイル As 種文字スタイル)
        ' アプリ設定
        Me.アプリ設定.既定セル文字スタイル中 = 新スタイル
        ' 工程要素クラス
        Me.工程要素くん.新スタイルセット中(新スタイル)
    End Sub
    Friend Sub 新基点セット左(新基点 As 種文字位置)
        ' アプリ設定
        Me.アプリ設定.既定セル文字基点左 = 新基点
        ' 工程要素クラス
        Me.工程要素くん.新基点セット左(新基点)
    End Sub
    Friend Sub 新基点セット右(新基点 As 種文字位置)
        ' アプリ設定
        Me.アプリ設定.既定セル文字基点右 = 新基点
        ' 工程要素クラス
        Me.工程要素くん.新基点セット右(新基点)
    End Sub
    Friend Sub 新基点セット中(新基点 As 種文字位置)
        ' アプリ設定
        Me.アプリ設定.既定セル文字基点中 = 新基点
        ' 工程要素クラス
        Me.工程要素くん.新基点セット中(新基点)
    End Sub
    ' 新規画像登録布袋なし
    Public Function 新画像登録布袋なし(ファイルパス As String) As Integer
        ' 画像データを作成
        Dim 新イメージ As Image
        ' Any exception from Image.FromFile, such as a missing file or an unreadable format,
        ' becomes -1, the failure value shared by all the registration functions; nothing is added
        ' in that case.
        Try
            新イメージ = Image.FromFile(ファイルパス)
        Catch ex As Exception
            Return -1
        End Try
        If IsNothing(新イメージ) Then
            Return -1
        End If
        '
        Dim 新ID As Integer = 画像追加してIDを返す(新イメージ)
        Return 新ID
    End Function
    Public Function 新画像登録イメージから(イメージ As Image) As Integer
        ' Takes an Image already in memory; Nothing returns -1 and adds nothing.
        If IsNothing(イメージ) Then Return -1
        Dim 新ID As Integer = 画像追加してIDを返す(イメージ)
        Return 新ID
    End Function
    ''' <summary>
    ''' Overwrites the stored file version that the version comparison and バージョン文字列 read later.
    ''' </summary>
    Friend Sub セットバージョン(引数値 As Integer)
        If IsNothing(オプ要注意_ファイルのバージョン数値) Then Return
        オプ要注意_ファイルのバージョン数値 = 引数値
    End Sub
    ' 新規画像登録
    Public Function 新画像登録_同時に布袋にもセット(ファイルパス As String, 布袋ID As Integer) As Integer
        ' 画像データを作成
        Dim 新イメージ As Image
        ' On a successful load the image is added first and then assigned to the shape with 布袋ID;
        ' a failed load returns -1 before anything changes.
        Try
            新イメージ = Image.FromFile(ファイルパス)
        Catch ex As Exception
            Return -1
        End Try
        If IsNothing(新イメージ) Then Return -1
        Dim 新ID As Integer = 画像追加してIDを返す(新イメージ)
        ' 指定布袋 returns Nothing for an unknown ID, so callers must pass the ID of an existing
        ' shape.
        Dim 対象布袋 As 布袋クラス = Me.指定布袋(布袋ID)
        対象布袋.画像ID = 新ID
        Return 新ID
    End Function
    Public Function 新画像登録_同時に布袋にもセットイメージから(イメージ As Image, 布袋ID As Integer) As Integer
        ' Same as the file-based version but uses an Image in memory; Nothing returns -1 before
        ' the list or any shape changes.
        If IsNothing(イメージ) Then Return -1
        Dim 新ID As Integer = 画像追加してIDを返す(イメージ)
        Dim 対象布袋 As 布袋クラス = Me.指定布袋(布袋ID)
        対象布袋.画像ID = 新ID
        Return 新ID
    End Function
    ''' <summary>
    ''' Returns the full image of the first entry with the ID, or Nothing when the list is empty or
    ''' no entry matches.
    ''' </summary>
    Public Function 指定フル画像(引画像ID As Integer) As Image
        If Me.画像リスト.Count = 0 Then Return Nothing
        For Each 検索画像 As 画像クラス In Me.画像リスト
            If 検索画像.画像ID = 引画像ID Then
                Return 検索画像.画像フル
            End If
        Next
        ' なにもない
        Return Nothing
    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object, which the callers in this class assign
    ''' to 布袋クラス variables. It searches 布袋リスト linearly and returns Nothing when no shape has the ID.
    ''' </summary>
    Public Function 指定布袋(引布袋ID As Integer)
        For Each 検索布袋 As 布袋クラス In Me.工程要素くん.布袋リスト
            If 検索布袋.布袋ID = 引布袋ID Then
                Return 検索布袋
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' True on the first entry with the ID; used to test whether an ID is already registered.
    ''' </summary>
    Public Function 指定画像ありました(指定ID As Integer) As Boolean
        If Me.画像リスト.Count = 0 Then Return False
        For Each 検索画像 As 画像クラス In Me.画像リスト
            If 検索画像.画像ID = 指定ID Then
                ' すでに登録されていた
                Return True
            End If
        Next
        ' なにもない
        Return False
    End Function
    ' 画像アレイ保存前処理
    Public Sub 保存前画像削除()
        ' 意味ない画像データを消す
        If Me.画像リスト.Count = 0 Then Return
        ' Walks the list backwards so that RemoveAt(idx) shifts only entries already visited. An
        ' image is kept if a shape, the cover, or a row's left cell at index 1 or right cell at
        ' index 0 uses its ID; other cells are not checked. For example, with IDs 2, 3 and 4 where
        ' only a shape uses 3, entries 4 and 2 are removed.
        Dim 大きいidx As Integer = Me.画像リスト.Count - 1
        For idx As Integer = 大きいidx To 0 Step -1
            Dim 検索画像 As 画像クラス = 画像リスト.Item(idx)
            ' 0) ID取得
            Dim 検索画像ID As Integer = 検索画像.画像ID
            Dim 発見ID As Boolean = False
            ' 1)今の布袋をチェック
            For Each 検索布袋 As 布袋クラス In Me.工程要素くん.布袋リスト
                If 検索布袋.画像ID = 検索画像ID Then
                    ' あった ＝＞　当然必要！
                    発見ID = True
                    Exit For
                End If
            Next
            ' 表紙をチェック
            If 発見ID Then
                Continue For
            Else  ' フラグが立ってない時だけ
                発見ID = Me.表紙くん.画像IDありました(検索画像ID)
            End If
            If 発見ID Then
                Continue For
            Else  ' 行要素行頭のセルをチェック
                Dim 小さいj As Integer = 0
                Dim 大きいj As Integer = Me.工程要素くん.下行リスト.Count - 1
                Dim 検索セル As セル要素クラス左右 = Nothing
                For j As Integer = 小さいj To 大きいj
                    Dim 検索行 As 行要素クラス = 工程要素くん.下行リスト.Item(j)
                    '    1)左のセルのアレイをチェック
                    検索セル = 検索行.左セル要素リスト.Item(1)
                    If 検索セル.画像ID = 検索画像ID Then
                        ' あった ＝＞　当然必要！
                        発見ID = True
                        Exit For
                    End If
                    '    2)右のセルのアレイをチェック
                    検索セル = 検索行.右セル要素リスト.Item(0)
                    If 検索セル.画像ID = 検索画像ID Then
                        ' あった ＝＞　当然必要！
                        発見ID = True
                        Exit For
                    End If
                Next
            End If
            If 発見ID Then
                Continue For
            Else
                ' ない ＝＞　もう不要
                Me.画像リスト.RemoveAt(idx)
                '    3)リストから削除
            End If
        Next
    End Sub
    ' 罫線を記入（終了日指定で 行数は決まっている）
    Public Sub 罫線ピッチセット(ピッチ As Integer)
        ' Every row first gets a full rule on its top edge, then rows whose index is not a
        ' multiple of ピッチ have it cleared; with ピッチ 3, rows 0, 3 and 6 keep their rules. ピッチ must
        ' not be 0, since j Mod 0 throws.
        Dim 大きいj As Integer = Me.工程要素くん.下行リスト.Count - 1
        For j As Integer = 0 To 大きいj
            Dim 検索行 As 行要素クラス = 工程要素くん.下行リスト.Item(j)
            ' タテヨコ線をセット
            検索行.行の上罫線セット(種線アプリ選択.Xタテヨコ罫線)
            If j Mod ピッチ <> 0 Then
                検索行.行の上罫線セット(種線アプリ選択.Aなし)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds the column whose span, from its start date up to but not including start plus 所有日数,
    ''' contains the date, and returns the X of that day's right edge. The column width is split
    ''' into equal daily slices and (d - start + 1) slices are added to the left edge. Example:
    ''' start day 100, 7 days, screen left 200, width 70; day 102 gives 200 + 10 * 3 = 230. The
    ''' result is -1000 when no column contains the date.
    ''' </summary>
    Public Function 座標右取得_デート(指定日 As DateTime, 印刷です As Boolean) As Single
        Dim d As Double = 指定日.ToOADate
        For idx As Integer = 0 To Me.工程要素くん.中列リスト.Count - 1
            Dim 検索列要素 As 列要素工程クラス = Me.工程要素くん.中列リスト(idx)
            Dim 大なd As Double = 検索列要素.起算日.デートタイム.ToOADate
            Dim 所有日数 As Single = 検索列要素.所有日数
            Dim 小なd As Double = 大なd + 所有日数
            If 大なd <= d And d < 小なd Then
                ' A time of day makes the difference fractional, and CInt rounds it to the nearest
                ' integer, with .5 going to the even neighbour.
                Dim ズレ日数 As Integer = CInt(d - 大なd + 1)
                Dim 幅 As Single
                Dim x As Single

                If 印刷です Then
                    ' 列要素工程クラス
                    幅 = 検索列要素.印刷幅P / 所有日数
                    x = 検索列要素.印刷左P + (幅 * (ズレ日数))
                Else
                    ' 列要素工程クラス
                    幅 = 検索列要素.画面幅P / 所有日数
                    x = 検索列要素.画面左P + (幅 * (ズレ日数))
                End If
                Return x
            End If
        Next
        Return -1000.0!
    End Function

    ''' <summary>
    ''' Same search as 座標右取得_デート but without the +1, so it gives the day's left edge; in the same
    ''' example day 102 gives 200 + 10 * 2 = 220. The result is -1000 when no column matches.
    ''' </summary>
    Public Function 座標左取得_デート(指定日 As DateTime, 印刷です As Boolean) As Single
        Dim d As Double = 指定日.ToOADate
        For idx As Integer = 0 To Me.工程要素くん.中列リスト.Count - 1
            Dim 検索列要素 As 列要素工程クラス = Me.工程要素くん.中列リスト(idx)
            Dim 大なd As Double = 検索列要素.起算日.デートタイム.ToOADate
            Dim 所有日数 As Single = 検索列要素.所有日数
            Dim 小なd As Double = 大なd + 所有日数
            If 大なd <= d And d < 小なd Then
                Dim ズレ日数 As Integer = CInt(d - 大なd)
                Dim 幅 As Single
                Dim x As Single
                If 印刷です Then
                    ' 列要素工程クラス
                    幅 = 検索列要素.印刷幅P / 所有日数
                    x = 検索列要素.印刷左P + (幅 * (ズレ日数))
                Else
                    ' 列要素工程クラス
                    幅 = 検索列要素.画面幅P / 所有日数
                    x = 検索列要素.画面左P + (幅 * (ズレ日数))
                End If
                Return x
            End If
        Next
        Return -1000.0!

    End Function
    ' 印刷関係の範囲日付内に入っているか
    Public Function 判定日付範囲入ってます(日付 As DateTime) As Boolean
        ' Both bounds are inclusive, and because whole OA values are compared, any time-of-day
        ' part counts as well.
        Dim a印刷d As Double = 日付.ToOADate
        Dim bd1 As Double = Me.アプリ設定.印刷開始日.デートタイム.ToOADate
        Dim bd2 As Double = Me.アプリ設定.印刷終了日.デートタイム.ToOADate
        If a印刷d < bd1 Then Return False
        If a印刷d > bd2 Then Return False
        Return True
    End Function
    Public Function 判定指定デートは休日です(引デート As DateTime) As Boolean
        Return Me.アプリ設定.休日くん.判定ノンシリ休日です(引デート)
    End Function
    Public Sub 現在ペン書式ポプリ初期化()
        Me.ポプリ設定.現在書式初期化(Me)
    End Sub
    ''' <summary>
    ''' Resets the pen, then copies the shape's format into it. Which fields are copied depends on
    ''' the shape's middle category: net and dotted shapes write their net line type to both the net
    ''' and dotted fields, dotted shapes take their end fill from the app default, and bars also
    ''' record their bar kind.
    ''' </summary>
    Public Sub 現在ペン書式ポプリにセット(仮布袋 As 布袋クラス)
        Dim ブール As Boolean = True
        Me.現在ペン書式ポプリ初期化()
        '
        Me.ポプリ設定.現在レイヤー = 仮布袋.図形レイヤー
        Me.ポプリ設定.現在布種 = 仮布袋.布種類
        Me.ポプリ設定.現在オプション位置 = 仮布袋.オプション位置
        ' 2)枠　00000000000000000000000000000000000000000000000
        ' 枠線色は全部に関わるのでチェック不要
        Select Case 取得中分類(仮布袋.布種類)
            Case 宣言.布種_中分類.ネット
                Me.ポプリ設定.現在図形塗潰 = 仮布袋.図形情報くん.端部塗潰
                Me.ポプリ設定.現在図形ネット線種 = 仮布袋.図形情報くん.ネット線種
                Me.ポプリ設定.現在図形点線線種 = 仮布袋.図形情報くん.ネット線種
            Case 宣言.布種_中分類.点線
                Me.ポプリ設定.現在図形塗潰 = Me.アプリ設定.標準端部塗潰
                Me.ポプリ設定.現在図形ネット線種 = 仮布袋.図形情報くん.ネット線種
                Me.ポプリ設定.現在図形点線線種 = 仮布袋.図形情報くん.ネット線種
            Case 宣言.布種_中分類.バー
                Me.ポプリ設定.現在図形塗潰 = 仮布袋.図形情報くん.端部塗潰
                Me.ポプリ設定.現在バー種 = 仮布袋.布種類
                Me.ポプリ設定.現在図形倍バー = 仮布袋.図形情報くん.倍バー
            Case 宣言.布種_中分類.図形
                Me.ポプリ設定.現在図形ネット線種 = 仮布袋.図形情報くん.ネット線種
                Me.ポプリ設定.現在図形点線線種 = 仮布袋.図形情報くん.ネット線種
                Me.ポプリ設定.現在図形枠線種 = 仮布袋.図形情報くん.枠線種
        End Select
        Dim 背景あり As Boolean = 判定背景あり(仮布袋.布種類)
        ' When the shape kind has no background, the hatch fields keep the values set by 現在書式初期化;
        ' otherwise 新背景です chooses between the number/colour fields and the older 0–9 hatch kind.
        If 背景あり <> ブール Then
            ' ここは何もしない
        Else  ' ここだけ
            If 共有メモリ.新背景です Then
                Me.ポプリ設定.現在図形ハッチ番号 = 仮布袋.図形情報くん.ハッチ番号
                Me.ポプリ設定.現在図形ハッチ色 = 仮布袋.図形情報くん.ハッチ色
                Me.ポプリ設定.現在図形背景色 = 仮布袋.図形情報くん.背景色
            Else
                Me.ポプリ設定.現在図形ハッチ種0から9 = 仮布袋.図形情報くん.ハッチ種0から9
            End If
        End If
        ' 大きめに以下も追加した
        Me.ポプリ設定.現在図形枠線種 = 仮布袋.図形情報くん.枠線種
        Me.ポプリ設定.現在図形枠線色 = 仮布袋.図形情報くん.枠線色
        Me.ポプリ設定.現在図形ぼ種 = 仮布袋.図形情報くん.ぼ種
        '
        Me.ポプリ設定.現在図形枠線あり = 仮布袋.図形情報くん.枠線あり
        Me.ポプリ設定.現在図形背景あり = 仮布袋.図形情報くん.背景あり
        ' 3)文字上
        Me.ポプリ設定.現在文字上.種別 = 仮布袋.図形情報くん.文字情報上.種別
        Me.ポプリ設定.現在文字上.倍率 = 仮布袋.図形情報くん.文字情報上.倍率
        Me.ポプリ設定.現在文字上.幅率 = 仮布袋.図形情報くん.文字情報上.幅率
        Me.ポプリ設定.現在文字上.スタイル = 仮布袋.図形情報くん.文字情報上.スタイル
        Me.ポプリ設定.現在文字上.指定フォント名 = 仮布袋.図形情報くん.文字情報上.指定フォント名
        Me.ポプリ設定.現在文字上.文字色 = 仮布袋.図形情報くん.文字情報上.文字色
        Me.ポプリ設定.現在文字上.文字列 = 仮布袋.図形情報くん.文字情報上.文字列
        Me.ポプリ設定.現在文字上.タテ書き = 仮布袋.図形情報くん.文字情報上.タテ書き
        Me.ポプリ設定.現在文字上.文字位置 = 仮布袋.図形情報くん.文字情報上.文字位置
        ' 4)文字下
        Me.ポプリ設定.現在文字下.種別 = 仮布袋.図形情報くん.文字情報下.種別
        Me.ポプリ設定.現在文字下.倍率 = 仮布袋.図形情報くん.文字情報下.倍率
        Me.ポプリ設定.現在文字下.幅率 = 仮布袋.図形情報くん.文字情報下.幅率
        Me.ポプリ設定.現在文字下.スタイル = 仮布袋.図形情報くん.文字情報下.スタイル
        Me.ポプリ設定.現在文字下.指定フォント名 = 仮布袋.図形情報くん.文字情報下.指定フォント名
        Me.ポプリ設定.現在文字下.文字色 = 仮布袋.図形情報くん.文字情報下.文字色
        Me.ポプリ設定.現在文字下.文字列 = 仮布袋.図形情報くん.文字情報下.文字列
        Me.ポプリ設定.現在文字下.タテ書き = 仮布袋.図形情報くん.文字情報下.タテ書き
        Me.ポプリ設定.現在文字下.文字位置 = 仮布袋.図形情報くん.文字情報下.文字位置
    End Sub


    ' 布袋作成されペーストされた
    Public Sub 現在ペン書式布袋にペースト(ByRef 参布袋 As 布袋クラス)
        Dim ブール As Boolean = True
        ' 1)布種類
        If ブール = ((参布袋.中分類 = 宣言.布種_中分類.バー) And (Me.ポプリ設定.現在中分類 = 宣言.布種_中分類.バー)) Then
            If (参布袋.布種類 <> 宣言.布種.バ6ブロ) And (Me.ポプリ設定.現在バー種 <> 宣言.布種.バ6ブロ) Then
                参布袋.布種類 = Me.ポプリ設定.現在バー種
            End If
        End If
        ' 2)枠　00000000000000000000000000000000000000000000000
        ' 枠線色は全部に関わるのでチェック不要
        Dim ブール2 As Boolean = True
        ' Net and dotted pens, and the listed line, arrow, image and special kinds, receive the
        ' net line type. Other pens receive hatch settings chosen by 新背景です. End fill and the
        ' background flag are copied in both branches.
        If ブール2 = (Me.ポプリ設定.現在中分類 = 宣言.布種_中分類.ネット Or
                Me.ポプリ設定.現在中分類 = 宣言.布種_中分類.点線 Or
                Me.ポプリ設定.現在布種 = 宣言.布種.図3直線 Or
                Me.ポプリ設定.現在布種 = 宣言.布種.図4矢印 Or
                Me.ポプリ設定.現在布種 = 宣言.布種.図8画像 Or
                Me.ポプリ設定.現在布種 = 宣言.布種.特1出来高 Or
                Me.ポプリ設定.現在布種 = 宣言.布種.特3たてマイル Or
                Me.ポプリ設定.現在布種 = 宣言.布種.特2進捗線) Then
            参布袋.図形情報くん.ネット線種 = Me.ポプリ設定.現在図形ネット線種
            参布袋.図形情報くん.端部塗潰 = Me.ポプリ設定.現在図形塗潰
            ' 点線　なら　端部塗潰の意味がある
            参布袋.図形情報くん.背景あり = Me.ポプリ設定.現在図形背景あり
        Else
            If 共有メモリ.新背景です Then
                参布袋.図形情報くん.ハッチ番号 = Me.ポプリ設定.現在図形ハッチ番号
                参布袋.図形情報くん.ハッチ色 = Me.ポプリ設定.現在図形ハッチ色
                参布袋.図形情報くん.背景色 = Me.ポプリ設定.現在図形背景色
            Else
                参布袋.図形情報くん.ハッチ種0から9 = Me.ポプリ設定.現在図形ハッチ種0から9
            End If
            参布袋.図形情報くん.端部塗潰 = Me.ポプリ設定.現在図形塗潰
            参布袋.図形情報くん.背景あり = Me.ポプリ設定.現在図形背景あり
        End If
        参布袋.図形情報くん.枠線種 = Me.ポプリ設定.現在図形枠線種
        参布袋.図形情報くん.枠線あり = Me.ポプリ設定.現在図形枠線あり
        参布袋.図形情報くん.枠線色 = Me.ポプリ設定.現在図形枠線色
        参布袋.図形情報くん.ぼ種 = Me.ポプリ設定.現在図形ぼ種

        ' 3)図形レイヤー
        参布袋.図形レイヤー = Me.ポプリ設定.現在レイヤー

        ' 5)オプション位置
        If 参布袋.布種類 = Me.ポプリ設定.現在布種 Then
            Select Case Me.ポプリ設定.現在布種
                Case 宣言.布種.図11四角ヨコ
                Case 宣言.布種.図12自動縮小ヨコ
                Case 宣言.布種.図13自動縮小タテ
                Case 宣言.布種.図14マイル
                Case 宣言.布種.図15記号
                Case 宣言.布種.図2円
                Case 宣言.布種.図3直線
                Case 宣言.布種.図4矢印
                Case 宣言.布種.図5矢印ブロ
                Case 宣言.布種.図6矢印ブロ半円
                Case 宣言.布種.図8画像
                Case 宣言.布種.図91ふきだし
                    参布袋.オプション位置 = Me.ポプリ設定.現在オプション位置
                Case 宣言.布種.図92くも
                    参布袋.オプション位置 = Me.ポプリ設定.現在オプション位置
                Case 宣言.布種.図93バーチャート
                    参布袋.オプション位置 = Me.ポプリ設定.現在オプション位置
                Case 宣言.布種.図94角矢
                Case 宣言.布種.図95びっくり
                    参布袋.オプション位置 = Me.ポプリ設定.現在オプション位置
                Case 宣言.布種.図96折線
                Case 宣言.布種.接0点線
                Case 宣言.布種.無指定
                Case 宣言.布種.特1出来高
                Case 宣言.布種.特2進捗線
                Case 宣言.布種.図97影付き凡例枠
                Case 宣言.布種.図98四角形文字無し
                Case 宣言.布種.特3たてマイル
                Case 宣言.布種.図101四角マーカー
                Case 宣言.布種.図102円マーカー
                Case 宣言.布種.図103矢印マーカー
                Case 宣言.布種.図104直線マーカー
                Case 宣言.布種.図105塗潰マーカー
                Case Else
            End Select
        End If
        ' 6)文字上
        参布袋.図形情報くん.文字情報上.倍率 = Me.ポプリ設定.現在文字上.倍率
        参布袋.図形情報くん.文字情報上.幅率 = Me.ポプリ設定.現在文字上.幅率
        参布袋.図形情報くん.文字情報上.指定フォント名 = Me.ポプリ設定.現在文字上.指定フォント名
        参布袋.図形情報くん.文字情報上.文字色 = Me.ポプリ設定.現在文字上.文字色
        ' 7)文字下
        参布袋.図形情報くん.文字情報下.倍率 = Me.ポプリ設定.現在文字下.倍率
        参布袋.図形情報くん.文字情報下.幅率 = Me.ポプリ設定.現在文字下.幅率
        参布袋.図形情報くん.文字情報下.指定フォント名 = Me.ポプリ設定.現在文字下.指定フォント名
        参布袋.図形情報くん.文字情報下.文字色 = Me.ポプリ設定.現在文字下.文字色
    End Sub
    ' シリ表示順序更新
    Friend Sub ノンシリ表示順序更新()
        Me.工程要素くん.表示順序更新()
    End Sub
    Public Sub 設定初期化()
        ' Replaces the pen, print and colour/line/text settings with new defaults; アプリ設定, 工程要素くん
        ' and the images stay as they are.
        Me.ポプリ設定 = New ポプリ動作設定クラス
        Me.印刷設定くん = New 印刷設定クラス
        Me.色線文字くん = New 色線文字設定クラス(Me)
    End Sub
    ' 1)セル関連 左（左セル要素クラス左右）
    Public Function 指定セル左(引列 As Integer, 引行 As Integer) As セル要素クラス左右
        Return Me.工程要素くん.指定セル左(引列, 引行)
    End Function
    ' 1)セル関連 右（左セル要素クラス左右）
    Public Function 指定セル右(引列 As Integer, 引行 As Integer) As セル要素クラス左右
        Return Me.工程要素くん.指定セル右(引列, 引行)
    End Function
    ' 1)セル関連：2)セル関連 中（セル文字クラス）
    Public Sub 指定セル中にセット文字列(引列 As Integer, 引行 As Integer, 引文字列 As String)
        ' Positions outside the column or row range return silently. Indexing a cell with Me gives
        ' its column number. An existing cell for the column has its text replaced; otherwise a
        ' new cell is built from that column's start date and added to the row.
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                仮セル文字.文字書式.文字列 = 引文字列
                Return
            End If
        Next
        ' ない 新規追加
        ' 日付を取り出す
        Dim 仮列要素 As 列要素工程クラス = Me.工程要素くん.中列リスト(引列)
        Dim dt As 日時クラス = 仮列要素.起算日
        ' 文字クラス生成し追加
        Dim 新文字クラス As New セル文字クラス(dt, Me)
        新文字クラス.文字書式.文字列 = 引文字列
        仮行.中セル文字リスト.Add(新文字クラス)
    End Sub
    Public Sub 指定セル中にセット文字色(引列 As Integer, 引行 As Integer, 引色 As Color)
        ' Same search-or-create pattern as the text setter, applied to the text colour.
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                仮セル文字.文字書式.文字色 = 引色
                Return
            End If
        Next
        ' ない 新規追加
        ' 日付を取り出す
        Dim 仮列要素 As 列要素工程クラス = Me.工程要素くん.中列リスト(引列)
        Dim dt As 日時クラス = 仮列要素.起算日
        ' 文字クラス生成し追加
        Dim 新文字クラス As New セル文字クラス(dt, Me)
        新文字クラス.文字書式.文字色 = 引色
        仮行.中セル文字リスト.Add(新文字クラス)
    End Sub
    Public Sub 指定セル中にセット背景色(引列 As Integer, 引行 As Integer, 引色 As Color)
        ' Background colours are kept in a separate list from the text cells, so this searches and
        ' adds to 中セル背景リスト.
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル背景 As セル背景クラス In 仮行.中セル背景リスト
            If 仮セル背景(Me) = 引列 Then
                ' あった
                仮セル背景.背景 = 引色
                Return
            End If
        Next
        ' ない 新規追加
        ' 日付を取り出す
        Dim 仮列要素 As 列要素工程クラス = Me.工程要素くん.中列リスト(引列)
        Dim dt As 日時クラス = 仮列要素.起算日
        ' 背景クラス生成し追加
        Dim 新背景クラス As New セル背景クラス(dt, Me)
        新背景クラス.背景 = 引色
        仮行.中セル背景リスト.Add(新背景クラス)
    End Sub
    Public Sub 指定セル中にセット文字位置(引列 As Integer, 引行 As Integer, 引位置 As 宣言.種文字位置)
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' For weekly, monthly and yearly text rows the cell comes from that row's registration
        ' function for the column's start date, and a Nothing result changes nothing. For all
        ' other rows only an existing cell is changed and none is created.
        Select Case 仮行.パブ行属性
            Case 宣言.行属性.K文字週間, 宣言.行属性.L文字月間, 宣言.行属性.M文字年間
                Dim 仮列要素 As 列要素工程クラス = Me.工程要素くん.中列リスト(引列)
                Dim d As 日時クラス = 仮列要素.起算日
                Dim 文字クラス As セル文字クラス = Nothing
                Select Case 仮行.パブ行属性
                    Case 宣言.行属性.K文字週間
                        文字クラス = 仮行.文字週間登録セル文字(d)
                    Case 宣言.行属性.L文字月間
                        文字クラス = 仮行.文字月間登録セル文字(d)
                    Case 宣言.行属性.M文字年間
                        文字クラス = 仮行.文字年間登録セル文字(d)
                End Select
                If Not IsNothing(文字クラス) Then
                    文字クラス.文字書式.文字位置 = 引位置
                End If
            Case Else

                ' 特定のリストから検索
                For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
                    If 仮セル文字(Me) = 引列 Then
                        ' あった
                        仮セル文字.文字書式.文字位置 = 引位置
                        Return
                    End If
                Next
        End Select
    End Sub
    Public Sub 指定セル中にセット文字スタイル(引列 As Integer, 引行 As Integer, 引スタイル As 種文字スタイル)
        ' Unlike the text and colour setters, the style, vertical, size and font setters change
        ' only an existing cell and do nothing when the row has none for that column.
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                仮セル文字.文字書式.スタイル = 引スタイル
                Return
            End If
        Next
    End Sub
    Public Sub 指定セル中にセット文字タテヨコ(引列 As Integer, 引行 As Integer, 引タテです As Boolean)
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                仮セル文字.文字書式.タテ書き = 引タテです
                Return
            End If
        Next
    End Sub
    Public Sub 指定セル中にセット文字サイズ(引列 As Integer, 引行 As Integer, 引サイズ As Single)
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                仮セル文字.文字書式.倍率 = CInt(引サイズ)
                Return
            End If
        Next
    End Sub
    Public Sub 指定セル中にセット文字フォント名(引列 As Integer, 引行 As Integer, 引フォント名 As String)
        If 引列 < 0 Then Return
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return
        If 引行 < 0 Then Return
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                仮セル文字.文字書式.指定フォント名 = 引フォント名
                Return
            End If
        Next
    End Sub
    ' 1)セル関連 中
    Public Function 指定セル中(引列 As Integer, 引行 As Integer) As セル文字クラス
        ' 日付と行数字を渡し
        ' その行のその日にちの列にあるセルを返す ⇒ 行から引き出す
        If 引列 < 0 Then Return Nothing
        ' Returns Nothing both for out-of-range positions and when the row has no cell for that
        ' column.
        If 引列 > Me.工程要素くん.中列リスト.Count - 1 Then Return Nothing
        If 引行 < 0 Then Return Nothing
        If 引行 > Me.工程要素くん.下行リスト.Count - 1 Then Return Nothing
        Dim 仮行 As 行要素クラス = Me.工程要素くん.下行リスト(引行)
        ' 特定のリストから検索
        For Each 仮セル文字 As セル文字クラス In 仮行.中セル文字リスト
            If 仮セル文字(Me) = 引列 Then
                ' あった
                Return 仮セル文字
            End If
        Next
        Return Nothing
    End Function

    Public ReadOnly Property 現在ファイルフルパス() As String
        Get
            ' The result is upper-cased, so later comparisons against this path ignore case; with
            ' an empty folder, Path.Combine returns the file name alone.
            Return IO.Path.Combine(Me.現在フォルダフルパス, Me.現在ファイル名).ToUpper
        End Get
    End Property

    '
    Public Sub ノンシリ更新休日X範囲リスト(印刷です As Boolean)
        ' Replaces only the list for the requested target, print or screen. Holidays that fall
        ' outside every column (index below 0) are skipped.
        If 印刷です Then
            Me.休日X範囲リスト印刷 = New List(Of PointF)
        Else
            Me.休日X範囲リスト = New List(Of PointF)
        End If
        ' 休日範囲追加
        For Each 休日 As DateTime In Me.アプリ設定.休日くん.ノンシリ後の休日リスト
            Dim 列idx As Integer = Me.工程要素くん.指定列idx取得(休日)
            ' 見つかったら 要素追加
            If 列idx < 0 Then Continue For
            Dim 仮列 As 列要素工程クラス = Me.工程要素くん.中列リスト(列idx)
            If 印刷です Then
                Dim レンジ As New PointF(仮列.印刷左P, 仮列.印刷右P)
                Me.休日X範囲リスト印刷.Add(レンジ)
            Else
                Dim レンジ As New PointF(CSng(仮列.画面左P), CSng(仮列.画面右P))
                Me.休日X範囲リスト.Add(レンジ)
            End If
        Next
    End Sub
    Public ReadOnly Property ファイル名拡張子付() As String
        Get
            ' A path of "" falls back to a fixed name plus the document extension; otherwise the
            ' name is taken from the full path.
            If Me.現在ファイルフルパス = "" Then
                Return "新しい工程表" & 拡張子_親父
            Else
                Return 文字列_拡張子有りファイル名(Me.現在ファイルフルパス)
            End If
        End Get
    End Property
    Public ReadOnly Property ファイル名拡張子なし() As String
        Get
            If Me.現在ファイルフルパス = "" Then
                Return "新しい工程表"
            Else
                Return 文字列_拡張子抜きファイル名(Me.現在ファイルフルパス)
            End If
        End Get
    End Property
    '
    Public Sub 保存前処理()
        ' 1)使われていない画像は消す
        Me.保存前画像削除()
    End Sub
    '
    Public Sub セット参照(引安藤さん As 安藤里道クラス)
        Me.参安藤さん = 引安藤さん
    End Sub
    Public Sub 安藤初期化()
        ' セット参照 must have been called first, because the field is not serialized; the current
        ' process elements are then logged as the first entry.
        Me.参安藤さん.初期化()
        Me.参安藤さん.ログ追加(Me.工程要素くん, "「初期状態」")
    End Sub
    Public Function 安藤里道実行(ByRef 引安藤 As 安藤里道構造体) As Boolean
        Me.工程要素くん = 拡張.深コピ(Of 工程要素クラス)(引安藤.ノード)
        ' The whole 工程要素くん is replaced by a copy of the node passed in, so later edits leave
        ' the stored state as it was. This always returns True.
        Return True
    End Function
    '
    Public Sub ノンシリ印刷列更新()
        Dim d開始 As 日時クラス = Me.アプリ設定.印刷開始日
        Dim d終了 As 日時クラス = Me.アプリ設定.印刷終了日
        ' 列開始と終了を検索し 設定
        Dim 開始列 As Integer = Me.指定開始列取得(d開始)
        Dim 終了列 As Integer = Me.指定終了列取得(d終了)
        ' データ設定
        Me.印刷設定くん.開始列 = 開始列
        Me.印刷設定くん.終了列 = 終了列
    End Sub
    ' 列を受け 　日付を返す
    Public Function 指定日時取得(引列 As Integer) As 日時クラス
        Dim 仮列要素 As 列要素工程クラス = Me.指定列要素取得(引列)
        Return 仮列要素.起算日
    End Function
    ' 列を受け 　列要素を返す
    Public Function 指定列要素取得(引列 As Integer) As 列要素工程クラス
        ' Item throws ArgumentOutOfRangeException for a column outside the list, and 指定日時取得 passes
        ' that exception through.
        Return Me.工程要素くん.中列リスト.Item(引列)
    End Function

    Public Function 指定開始列取得(指定日 As 日時クラス) As Integer
        ' 中列リストを全数検索
        For idx As Integer = 0 To Me.工程要素くん.中列リスト.Count - 1
            Dim 仮列 As 列要素工程クラス = Me.工程要素くん.中列リスト(idx)
            ' In master mode a column matches when its span contains the date; otherwise only a
            ' column starting on the same day matches. The leftmost match wins, and -1 means none.
            If 共有メモリ.マスターモードです Then
                If 仮列.指定デート含む(指定日.デートタイム) Then
                    ' 指定されたパラメーターの範囲内に入っていた
                    Return idx
                    ' この時の idx をリターンする
                End If
            Else    ' 含まないパターン
                If 仮列.起算日.判定同一日(指定日.デートタイム) Then
                    Return idx
                End If
            End If
        Next
        ' なかった
        Return -1
    End Function

    Public Function 指定列要素取得_デート(デート As DateTime) As 列要素工程クラス
        ' 中列リストを全数検索
        For idx As Integer = 0 To Me.工程要素くん.中列リスト.Count - 1
            Dim 仮列 As 列要素工程クラス = Me.工程要素くん.中列リスト(idx)
            ' Exact OA equality, so a start date that differs only in its time of day does not
            ' match.
            If 仮列.起算日.デートタイム.ToOADate = デート.ToOADate Then
                Return 仮列
            End If
        Next
        ' なかった
        Return Nothing
    End Function
    ' 終了列取得
    Public Function 指定終了列取得(指定日 As 日時クラス) As Integer
        ' 中列リストを逆さ吊り検索 ⇒ 終端から数える！
        For idx As Integer = Me.工程要素くん.中列リスト.Count - 1 To 0 Step -1
            Dim 仮列 As 列要素工程クラス = Me.工程要素くん.中列リスト(idx)
            If 共有メモリ.マスターモードです Then
                If 仮列.指定デート含む(指定日.デートタイム) Then
                    ' 指定されたパラメーターの範囲内に入っていた
                    Return idx
                    ' この時の idx をリターンする
                End If
            Else
                If 仮列.終了日.判定同一日(指定日.デートタイム) Then
                    ' 指定されたパラメーターの範囲内に入っていた
                    Return idx
                    ' この時の idx をリターンする
                End If
            End If
        Next
        ' なかった
        Return -1
    End Function
    ' メソッド
    ' 中下高を計算し返す
    Public Function 計算後中下高M() As Single
        ' Printable height minus the cover and date-row heights, raised to 10 if negative, then
        ' multiplied by a page split count of 2 to 5. Example: printable 180, cover 20, date row
        ' 10 gives 150, and a split of 3 gives 450.
        Dim 用紙サイズM As SizeF = 標準用紙サイズM(Me.アプリ設定.帳票設定_用紙サイズ)
        '
        Dim 印刷中下高M As Single = 標準印刷サイズM(Me.アプリ設定.帳票設定_用紙サイズ).Height
        ' 表紙高M
        Dim 表紙高M As Single = Me.表紙くん.高M
        ' アプリ設定 　日付高M
        Dim 上段高M As Single = Me.アプリ設定.日付高M
        ' 選択用紙サイズの中下高M 引　表紙高M 引　上段高M　をする
        印刷中下高M = 印刷中下高M - 表紙高M - 上段高M
        If 印刷中下高M < 0 Then 印刷中下高M = 10.0!
        ' 　帳票設定_ページ分割数
        Select Case Me.アプリ設定.帳票設定_ページ分割数
            Case 2 To 5
                印刷中下高M = 印刷中下高M * Me.アプリ設定.帳票設定_ページ分割数
        End Select
        Return 印刷中下高M
    End Function
    ' 中下幅M-----------------------------------------------------------------------------------------------------------------------------------------
    Public Function 計算後中下幅M() As Single
        ' 中下幅Mを計算し返す
        Dim 用紙サイズM As SizeF = 標準用紙サイズM(Me.アプリ設定.帳票設定_用紙サイズ)
        '
        Dim 印刷中下幅M As Single = 標準印刷サイズM(Me.アプリ設定.帳票設定_用紙サイズ).Width
        '（列幅M_左枠 引　列幅M_右枠　を計算する
        Dim 左枠幅M As Single = アプリ設定.列幅M_左枠(Me, True)
        ' The printable width loses the left and right frame widths and is raised to 10 if it goes
        ' negative.
        Dim 右枠幅M As Single = アプリ設定.列幅M_右枠(Me)
        印刷中下幅M = 印刷中下幅M - 左枠幅M - 右枠幅M
        If 印刷中下幅M < 0 Then 印刷中下幅M = 10.0!
        Return 印刷中下幅M
    End Function
    Public Function 計算後行高さM() As Single
        ' まず高全体を取る
        Dim 印刷中下高M As Single = Me.計算後中下高M
        '　行数で割ったら
        Dim 現行数として必要なの As Single = Me.工程要素くん.現在必要行数()
        ' Single division, so a required row count of 0 gives Infinity instead of throwing; for
        ' example, 450 over 30 rows gives 15.
        Dim 行高さM As Single = 印刷中下高M / 現行数として必要なの
        Return 行高さM
    End Function
    Public Function 計算後列幅M() As Single
        ' 印刷日数で割ったら
        Dim 印刷日数 As Integer = Me.アプリ設定.印刷日数
        Dim 印刷中下幅M As Single = Me.計算後中下幅M()
        ' Integer 印刷日数 is widened for the division; 270 over 30 days gives 9 per column, and 0
        ' days gives Infinity.
        Dim 印刷一列幅M As Single = 印刷中下幅M / 印刷日数
        Return 印刷一列幅M
    End Function
    ''' <summary>
    ''' True when a shape on the start row of 引布袋 has a horizontal extent strictly containing its
    ''' start X; an extent that only touches the point at either end does not count.
    ''' </summary>
    Friend Function 線ありました起点(引布袋 As 布袋クラス) As Boolean
        '整数所属行
        Dim 検索行 As Integer = 引布袋.日時行列範囲くん.整数起点行
        For Each 検索布袋 As 布袋クラス In Me.工程要素くん.布袋リスト

            ' 行が一致するなら
            If 検索布袋.日時行列範囲くん.整数所属行 = 検索行 Then
                If 検索布袋.画面座標くん.よこ起点.X >= 引布袋.画面座標くん.起点.X Then
                    Continue For
                ElseIf 検索布袋.画面座標くん.よこ終点.X <= 引布袋.画面座標くん.起点.X Then
                    Continue For
                Else
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Same test as 線ありました起点, using the end row and end X of 引布袋.
    ''' </summary>
    Friend Function 線ありました終点(引布袋 As 布袋クラス) As Boolean
        '整数所属行
        Dim 検索行 As Integer = 引布袋.日時行列範囲くん.整数終点行
        For Each 検索布袋 As 布袋クラス In Me.工程要素くん.布袋リスト
            ' 行が一致するなら
            If 検索布袋.日時行列範囲くん.整数所属行 = 検索行 Then
                If 検索布袋.画面座標くん.よこ起点.X >= 引布袋.画面座標くん.終点.X Then
                    Continue For
                ElseIf 検索布袋.画面座標くん.よこ終点.X <= 引布袋.画面座標くん.終点.X Then
                    Continue For
                Else
                    Return True
                End If
            End If
        Next
        Return False
    End Function
    '
    Public Sub ノンシリ共有メモリ更新()
        ' マスターモードです
        If Me.アプリ設定.帳票設定_日付線日数 = 1 Then
            共有メモリ.マスターモードです = False
        Else
            共有メモリ.マスターモードです = True
        End If
        ' 置換今日
        Dim 今日 As DateTime = DateTime.Today
        共有メモリ.置換文字列今日 = 今日.ToString("yyyy年MM月dd日")
        ' 置換明日
        Dim ad As DateTime = 今日.AddDays(1)
        共有メモリ.置換文字列明日 = ad.ToString("yyyy年MM月dd日")
        ' 置換開始
        共有メモリ.置換文字列開始 = Me.アプリ設定.印刷開始日.デートタイム.ToString("yyyy年MM月dd日")
        ' 置換終了
        共有メモリ.置換文字列終了 = Me.アプリ設定.印刷終了日.デートタイム.ToString("yyyy年MM月dd日")

    End Sub
    Friend Function 取得工程表日数() As Integer
        ' The day count comes from a helper that never returns a negative difference between the
        ' print start and end dates.
        Dim d工程表日数 As Integer = 日数_差分_マイナス無し(Me.アプリ設定.印刷開始日.デートタイム, Me.アプリ設定.印刷終了日.デートタイム)
        Return d工程表日数
    End Function

    Friend Function 判定読込ファイルバージョン古いは正新しいは負() As Integer
        If IsNothing(オプ要注意_ファイルのバージョン数値) Then オプ要注意_ファイルのバージョン数値 = 0
        ' Positive when the app version is newer than the file, 0 when equal. A file without the
        ' field reads as 0, so it counts as older than any positive app version.
        Dim 開いたファイル As Integer = Me.オプ要注意_ファイルのバージョン数値
        Dim アプリバ As Integer = 共有メモリ.取得_アプリのバージョン数値
        Return アプリバ - 開いたファイル
    End Function

    Friend Function バージョン文字列() As String
        If IsNothing(オプ要注意_ファイルのバージョン数値) Then オプ要注意_ファイルのバージョン数値 = 0
        If オプ要注意_ファイルのバージョン数値 = 0 Then
            Return "Ver1.21以前のバージョン"
        Else
            ' The number is read as major * 10000 + minor, so 12345 gives "Ver1.2345". The minor
            ' part is not padded, so 10005 gives "Ver1.5".
            Dim ブンシ As Double = オプ要注意_ファイルのバージョン数値 / 10000
            Dim メージャー文字 As String = Math.Floor(ブンシ).ToString
            ' 1)マイナーVerを取得
            Dim ブンボ As Integer = オプ要注意_ファイルのバージョン数値 Mod 10000
            Dim マイナー文字 As String = ブンボ.ToString
            '
            Return "Ver" & メージャー文字 & "." & マイナー文字
        End If
    End Function
    '
    Friend Function 取得タイトル画像() As Image
        Dim 画像ID As Integer = Me.表紙くん.取得タイトル画像ID
        ' An ID of 0 or below means the cover has no title image.
        If 画像ID > 0 Then
            Return Me.指定フル画像(画像ID)
        Else
            Return Nothing
        End If
    End Function

    Friend Sub タイトル画像登録(変更イメージ As Image, ストレッチする As Boolean, 枠なしにする As Boolean)
        ' The image always gets a new ID before the cover is pointed at it, and its margin ratio
        ' is then set to 100.
        Dim 画像ID As Integer = Me.画像追加してIDを返す(変更イメージ)
        Me.表紙くん.タイトル画像登録(画像ID, ストレッチする, 枠なしにする)
        Me.画像余白セット(画像ID, 100.0!)
    End Sub

    Friend Function 取得タイトルサイズ() As Size
        ' The width is the current paper width rounded by CInt, and the height is the cover
        ' height.
        Dim wM As Integer = CInt(Me.アプリ設定.取得現在用紙サイズM.Width)
        Dim 高M As Integer = Me.表紙くん.高M
        Dim 新sz As New Size(wM, 高M)
        Return 新sz
    End Function
    Friend Sub ピンポイント図形に所属行の付与()
        Me.工程要素くん.ピンポイント図形に所属行の付与()
    End Sub
    Friend Function 分割行頭idxリスト() As List(Of Integer)
        ' Splits the rows into ページ分割数 nearly equal parts and returns the first row index of each
        ' part; the first (rows Mod parts) parts take one extra row. Example: 10 rows in 3 parts
        ' gives sizes 4, 3, 3 and starts 0, 4, 7. The split count must be at least 1.
        Dim idx As Integer = Me.アプリ設定.帳票設定_ページ分割数
        Dim 全行数 As Integer = Me.工程要素くん.下行リスト.Count
        Dim 小さい数 As Integer = CInt(Math.Floor(全行数 / idx))
        Dim 余り数 As Integer = 全行数 Mod idx
        Dim アレイ As New List(Of Integer)
        Dim s As Integer = 0
        For i As Integer = 1 To idx
            アレイ.Add(s)
            If i <= 余り数 Then
                s += 小さい数 + 1
            Else
                s += 小さい数
            End If
        Next
        Return アレイ
    End Function
    Friend Function 分割ページ行数大() As Integer
        Dim p数 As Integer = Me.アプリ設定.帳票設定_ページ分割数
        Dim 全行数 As Integer = Me.工程要素くん.下行リスト.Count
        ' Ceiling of rows over parts, which matches the largest part from 分割行頭idxリスト; 10 rows over
        ' 3 parts gives 4.
        Dim 大きい数 As Integer = CInt(Math.Ceiling(全行数 / p数))
        Return 大きい数
    End Function
    Friend Function 分割ページ行数小() As Integer
        Dim p数 As Integer = Me.アプリ設定.帳票設定_ページ分割数
        Dim 全行数 As Integer = Me.工程要素くん.下行リスト.Count
        ' Floor of rows over parts, which matches the smallest part; 10 rows over 3 parts gives 3.
        Dim 小さい数 As Integer = CInt(Math.Floor(全行数 / p数))
        Return 小さい数
    End Function
End Class
