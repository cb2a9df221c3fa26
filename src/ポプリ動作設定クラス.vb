' Holds drawing and behaviour settings that are saved by binary serialization. Both the
' constructor and the after-load hook run 初期化ノンシリアライズ, which rebuilds the two text-format objects
' and resets several drawing fields, so a file never restores those values. New pads the word
' lists with blanks, 文字履歴追加 keeps the history at its starting length, and the free list grows
' without limit but holds no duplicates. 現在書式初期化 and アイコンビットマップ更新 both branch on 新背景です: they use
' either the three current hatch fields or a palette index looked up through the parent object.
Imports VELLEVIK.宣言

''' <summary>
''' Binary-serialized. A field marked OptionalField may be absent in older files, and then it keeps
''' the type default, not the initializer shown here, unless it is set before deserializing.
''' </summary>
<Serializable>
Public Class ポプリ動作設定クラス

    <Runtime.Serialization.OptionalField(VersionAdded:=12)>
    Friend オプ要注意_今日の保存先指定場所 As String = ""

    ''' <summary>
    ''' 初期化ノンシリアライズ resets this to 0 on construction and after every load, so a saved value is not
    ''' kept.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=11)>
    Friend 現在図形ぼ種 As Integer

    <Runtime.Serialization.OptionalField(VersionAdded:=3)>
    Public オプ要注意_自由文字リスト As List(Of String) = Nothing


    <Runtime.Serialization.OptionalField(VersionAdded:=3)>
    Public オプ要注意_点線波線にする As Integer = 1

    Public 日分割数_図形 As Integer = 4


    '絵図
    '---------------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 現在図形背景色 As Color = Color.White
    ''' <summary>
    ''' These five fields are serialized, but 初期化ノンシリアライズ resets them after loading. They always
    ''' start with a white background, black hatch, hatch number -1 and both flags True.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 現在図形ハッチ色 As Color = Color.Black
    <Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 現在図形ハッチ番号 As Integer = -1
    <Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 現在図形背景あり As Boolean = True
    <Runtime.Serialization.OptionalField(VersionAdded:=2)>
    Public 現在図形枠線あり As Boolean = True

    Public 初回起動です As Boolean = True
    Public 動作設定_自動保存する As Boolean = True
    Public 動作設定_自動保存間隔 As Integer = 60

    Public スナップ分割数ヨコ割 As Integer = 2
    Public スナップ分割数タテ割 As Integer = 4
    Public スナップ図形分割する As Boolean = True
    Public 連続入力する As Boolean = True

    Public 日分割数_工程 As Integer = 1

    Public 直後に文字入力する As Boolean = True

    Public バックアップする_起動時 As Boolean = True
    Public バックアップする_出力時 As Boolean = True
    Public フラグ_オプション貼付使ったことある As Boolean = False
    Public 画面表示タイトル枠表示する As Boolean = False


    Public 現在レイヤー As Integer = 0

    Public 現在布種 As 布種 = 布種.無指定 'もはや全ては布種であります public 描画の本質は布種です

    Public 現在図形ネット線種 As 種線アプリ選択 = 種線アプリ選択.D中線

    Public 現在図形点線線種 As 種線アプリ選択 = 種線アプリ選択.H細い点線

    Public 現在図形ハッチ種0から9 As Integer = -1

    Public 現在図形倍バー As Single = 1
    Public 現在図形塗潰 As 種作図円塗 = 種作図円塗.白

    Public 現在図形枠線種 As 種線アプリ選択 = 種線アプリ選択.C細線
    Public 現在図形枠線色 As Color = Color.Black

    ''' <summary>
    ''' 初期化ノンシリアライズ replaces both text objects with new ones, so 現在書式初期化 can call them without a
    ''' null check once New or a load has run.
    ''' </summary>
    Public 現在文字上 As テキスト情報クラス '文字単位の1個の実際の書式がこれ
    Public 現在文字下 As テキスト情報クラス


    Public 現在バー種 As 布種 = 布種.バ5角矢

    Public 現在オプション位置 As Integer = 0 '今のオプション位置（安定１－９まで 不安定１－３ 一旦あれ）
    Public 文字オプション表示する As Boolean = False
    Public 文字リスト1 As New List(Of String) '（一体何に使うのかね）－１種置き場　ユーザー入力場所
    Public 文字リスト2 As New List(Of String) '文字ＣＯＭＰＯＳ式の置き場所　　　システムプリセット場所
    Public 文字リスト3 As New List(Of String) '（一体何に使うのかね）置き場　ユーザー入力場所
    Public 文字リスト履歴 As New List(Of String) '文字履歴置き場所　　　入力履歴用場所


    Public Sub 初期化ノンシリアライズ()
        現在図形ぼ種 = 0
        If IsNothing(オプ要注意_自由文字リスト) Then オプ要注意_自由文字リスト = Nothing
        If IsNothing(オプ要注意_点線波線にする) Then オプ要注意_点線波線にする = 1

        現在文字上 = New テキスト情報クラス(種フォント分類用.F上メイン)
        現在文字下 = New テキスト情報クラス(種フォント分類用.J下サブ)
        現在図形背景色 = Color.White
        現在図形ハッチ色 = Color.Black
        現在図形ハッチ番号 = -1
        現在図形背景あり = True
        現在図形枠線あり = True
    End Sub


    <Runtime.Serialization.OnDeserialized>
    Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
        初期化ノンシリアライズ()
    End Sub

    ''' <summary>
    ''' Runs before the stored fields are filled in, so a file that lacks this field ends with 1
    ''' rather than 0.
    ''' </summary>
    <Runtime.Serialization.OnDeserializing>
    Private Sub OnDeserializingMethod(context As Runtime.Serialization.StreamingContext)
        オプ要注意_点線波線にする = 1
    End Sub


    ''' <summary>
    ''' Trims and ignores empty input. A matching entry is moved to the front; otherwise the text is
    ''' inserted at the front and the last entry is dropped, so the count stays 30. New provides 30.
    ''' </summary>
    Public Sub 文字履歴追加(ByVal 文字列 As String)
        文字列 = 文字列.Trim()
        If 文字列 <> "" Then
            ' Matching uses 標準.判定_同じ文字列2018. Exit Sub skips the final RemoveAt because moving an
            ' entry leaves the count unchanged. Example: with "A" at index 4, adding "A" moves it
            ' to index 0 and the list stays 30 long.
            For i = 文字リスト履歴.Count - 1 To 0 Step -1
                If 標準.判定_同じ文字列2018(文字リスト履歴(i), 文字列) = True Then
                    文字リスト履歴.RemoveAt(i)
                    文字リスト履歴.Insert(0, 文字列)
                    Exit Sub
                End If
            Next
            文字リスト履歴.Insert(0, 文字列)
            文字リスト履歴.RemoveAt(文字リスト履歴.Count - 1)
        End If
    End Sub


    Public Function 現在中分類() As 布種_中分類
        Return 取得中分類(現在布種)
    End Function

    Public Sub アイコンビットマップ更新(引親父 As 親父クラス)

        アイコン現在背景 = New Bitmap(24, 16)
        Dim ハッチ As ハッチクラス
        ' 新背景です picks between a hatch built from the current number, colour and background, and
        ' palette entry 現在図形ハッチ種0から9 taken from 引親父.色線文字くん.
        If 新背景です Then
            ハッチ = New ハッチクラス
            ハッチ.ハッチ番号 = 現在図形ハッチ番号
            ハッチ.ハッチ色 = 現在図形ハッチ色
            ハッチ.背景色 = 現在図形背景色
        Else
            ハッチ = 引親父.色線文字くん.指定ハッチ(現在図形ハッチ種0から9)
        End If
        色ハッチセットBITMAPハッチ指定(アイコン現在背景, ハッチ)
        ' With 位相 = 1, the line-colour icon is 24 by 16 and the three line-type icons are 32 by
        ' 16.
        Dim 位相 As Integer = 1

        アイコン現在線色 = New Bitmap(8 * 位相 + 16, 16)
        画面描画ビットマップを塗り潰し(アイコン現在線色, 現在図形枠線色)

        アイコン現在ネット線種 = New Bitmap(8 * 位相 + 24, 16)
        画面線描画ビットマップ線種(アイコン現在ネット線種, 現在図形ネット線種, 現在図形枠線色)

        アイコン現在点線線種 = New Bitmap(8 * 位相 + 24, 16)
        画面線描画ビットマップ線種(アイコン現在点線線種, 現在図形点線線種, 現在図形枠線色)

        アイコン現在枠線 = New Bitmap(8 * 位相 + 24, 16)
        画面線描画ビットマップ線種(アイコン現在枠線, 現在図形枠線種, 現在図形枠線色)

    End Sub


    Public Sub 現在書式初期化(引親父 As 親父クラス)
        現在図形ぼ種 = 0
        現在レイヤー = 0

        ' Resets only the hatch state that matches the current 新背景です mode.
        If 新背景です Then
            現在図形ハッチ番号 = -1
            現在図形ハッチ色 = Color.Black
            現在図形背景色 = Color.White
        Else
            現在図形ハッチ種0から9 = -1
        End If
        現在図形倍バー = 1
        現在図形枠線色 = Color.Black
        現在図形枠線あり = True
        現在図形背景あり = True

        現在図形ネット線種 = 引親父.色線文字くん.基本線1普通
        現在図形点線線種 = 引親父.色線文字くん.基本線3点線
        現在図形枠線種 = 引親父.色線文字くん.基本線4バー
        現在バー種 = 引親父.色線文字くん.基本バー形

        Call 現在文字上.書式のみ初期化()
        Call 現在文字下.書式のみ初期化()

        現在文字上.タテ書き = False
        現在文字下.タテ書き = False

        現在オプション位置 = 0

    End Sub
    Public Sub New()
        初期化ノンシリアライズ()
        文字リスト1.Add("1工区")
        文字リスト1.Add("2工区")
        文字リスト1.Add("3工区")
        文字リスト1.Add("低層棟")
        文字リスト1.Add("高層棟")
        文字リスト1.Add("東棟")
        文字リスト1.Add("西棟")
        文字リスト1.Add("")
        文字リスト1.Add("")
        文字リスト1.Add("")
        文字リスト2.Add("測量")
        文字リスト2.Add("掘削")
        文字リスト2.Add("均CON")
        文字リスト2.Add("鉄筋")
        文字リスト2.Add("型枠")
        文字リスト2.Add("ｱﾝｶｰｾｯﾄ")
        文字リスト2.Add("CON打設")
        文字リスト2.Add("脱型")
        文字リスト2.Add("埋戻")
        文字リスト2.Add("")
        For i = 0 To 9
            文字リスト3.Add("")
        Next i
        ' These 30 blanks set the history length that 文字履歴追加 then keeps.
        For i = 0 To 29
            文字リスト履歴.Add("")
        Next i

    End Sub


    Friend Sub 自由文字リスト更新(決定文字列 As String)
        ' The list is Nothing after New and for files without the field, so it is created on first
        ' use.
        If IsNothing(オプ要注意_自由文字リスト) Then オプ要注意_自由文字リスト = New List(Of String)
        ' Removes every exact match and then appends, so the chosen text ends up last and appears
        ' once. For example, ["a","b","a"] plus "a" becomes ["b","a"].
        If オプ要注意_自由文字リスト.Count > 0 Then
            For i = オプ要注意_自由文字リスト.Count - 1 To 0 Step -1
                Dim 単一文 As String = オプ要注意_自由文字リスト(i)
                If 単一文 = 決定文字列 Then
                    オプ要注意_自由文字リスト.RemoveAt(i)
                End If
            Next
        End If
        オプ要注意_自由文字リスト.Add(決定文字列)
    End Sub
End Class
