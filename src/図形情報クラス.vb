' Three serializable classes back a drawn item: 図形情報クラス holds its fill, border and text settings,
' 日時行列座標クラス pairs a date with a fractional row, and 日時行列範囲クラス spans a start and optional end date
' across rows. The range class gives serial minimum and maximum values, counts working days by
' subtracting holidays, and moves itself under several holiday rules. Its two NonSerialized
' coordinate fields are rebuilt only by ノンシリ更新, which both constructors call once the dates and
' rows are set. Row IDs are turned into row indexes through 工程要素くん, and the fractional part of the
' row is kept.
Imports System.Runtime.Serialization

<Serializable> Public Class 図形情報クラス
  ''' <summary>
  ''' OptionalField lets data written before these fields existed still deserialize, with the fields
  ''' left at their type defaults.
  ''' </summary>
  <OptionalField(VersionAdded:=12)> Friend オプ要注意_実働日数表示する As Boolean = False
  <OptionalField(VersionAdded:=11)> Friend ぼ種 As Integer = 0
  <OptionalField(VersionAdded:=10)> Public オプ01 As Single = 0
  <OptionalField(VersionAdded:=10)> Public オプ02 As Single = 0
  Public 布種類 As 宣言.布種
  Public オプション位置 As Integer
  Public オプション文字 As String
  Public 文字情報上 As テキスト情報クラス
  Public 文字情報下 As テキスト情報クラス
  Public ハッチ種0から9 As Integer
  Public 枠線種 As 宣言.種線アプリ選択
  Public 枠線色 As System.Drawing.Color
  Public 斜です As Boolean
  Public ネット線種 As 宣言.種線アプリ選択
  Public 倍バー As Single
  Public 端部塗潰 As 宣言.種作図円塗
  Public 左円形 As 宣言.種作図円形
  Public 右円形 As 宣言.種作図円形

  Public 背景あり As Boolean
  Public 枠線あり As Boolean
  Public 背景色 As Drawing.Color
  Public ハッチ色 As Drawing.Color
  Public ハッチ番号 As Integer

  Public Sub 初期化ノンシリアライズ()
    If IsNothing(ぼ種) Then ぼ種 = 0
    If IsNothing(オプ01) Then オプ01 = 0
    If IsNothing(オプ02) Then オプ02 = 0
  End Sub

  ''' <summary>
  ''' Runs after deserialization finishes, so default fixes for the optional fields happen before
  ''' the object is used.
  ''' </summary>
  <Runtime.Serialization.OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
    Call 初期化ノンシリアライズ()
  End Sub

  ''' <summary>
  ''' A brush is created on every call, except for a white background, which returns the shared
  ''' オーナー描画.マイブラシ_白. A caller that disposes the result must therefore leave that shared brush
  ''' alone.
  ''' </summary>
  Public Function 指定ハッチ(引親父 As 親父クラス) As Drawing.Brush
    Dim ブラシ As Drawing.Brush
    If ハッチ番号 = -1 Then
      If 背景色 = Drawing.Color.White Then
        ブラシ = オーナー描画.マイブラシ_白
      Else
        ブラシ = New Drawing.SolidBrush(背景色)
      End If

    ElseIf 1 < ハッチ番号 And ハッチ番号 < 25 Then
      Dim ハッチスタイル As Drawing.Drawing2D.HatchStyle
      ハッチスタイル = 宣言.ハッチスタイル(ハッチ番号)
      ブラシ = New Drawing.Drawing2D.HatchBrush(ハッチスタイル, ハッチ色, 背景色)
    Else
      If 背景色 = Drawing.Color.White Then
        ブラシ = オーナー描画.マイブラシ_白
      Else
        ブラシ = New Drawing.SolidBrush(背景色)
      End If
    End If
    Return ブラシ
  End Function

  ''' <summary>
  ''' Any value outside 1 to 9, including -1 and 0, maps to entry 0 of カラーリスト.
  ''' </summary>
  Public Function 採用ハッチ(引親父 As 親父クラス) As ハッチクラス
    Select Case ハッチ種0から9
      Case -1 : Return 引親父.色線文字くん.カラーリスト(0)
      Case 1 To 9 : Return 引親父.色線文字くん.カラーリスト(ハッチ種0から9)
    End Select
    Return 引親父.色線文字くん.カラーリスト(0)
  End Function

  ''' <summary>
  ''' Defaults are assigned first, and then the text placement is chosen from the category of 引布種.
  ''' </summary>
  Public Sub New(ByRef 引親父 As 親父クラス, 引布種 As 宣言.布種)
    オプション位置 = -1
    オプション文字 = "無"

    ハッチ種0から9 = -1
    枠線種 = 宣言.種線アプリ選択.C細線
    枠線色 = Drawing.Color.Black
    斜です = True
    ネット線種 = 宣言.種線アプリ選択.D中線
    倍バー = 1.0!
    端部塗潰 = 宣言.種作図円塗.白
    左円形 = 宣言.種作図円形.円
    右円形 = 宣言.種作図円形.円

    背景あり = True

    枠線あり = True
    背景色 = Drawing.Color.White
    ハッチ色 = Drawing.Color.Black

    ハッチ番号 = -1

    布種類 = 引布種

    Select Case 宣言.取得中分類(引布種)
      ' ネット kinds replace the slant default of True with the application setting.
      Case 宣言.布種_中分類.ネット
        文字情報上 = New テキスト情報クラス(宣言.種フォント分類用.F上メイン)
        文字情報下 = New テキスト情報クラス(宣言.種フォント分類用.J下サブ)
        文字情報上.文字位置 = 宣言.種文字位置.中下
        文字情報下.文字位置 = 宣言.種文字位置.中上

        斜です = 引親父.アプリ設定.作図傾斜する
      Case 宣言.布種_中分類.バー
        文字情報上 = New テキスト情報クラス(宣言.種フォント分類用.F上メイン)
        文字情報下 = New テキスト情報クラス(宣言.種フォント分類用.J下サブ)
        ' Only バ6ブロ puts the upper text 中下. Other bar kinds centre it.
        If 布種類 = 宣言.布種.バ6ブロ Then
          文字情報上.文字位置 = 宣言.種文字位置.中下
        Else
          文字情報上.文字位置 = 宣言.種文字位置.中中

        End If
        文字情報下.文字位置 = 宣言.種文字位置.中上

      Case 宣言.布種_中分類.図形
        Select Case 布種類

          ' Both texts use the stamp font. Only the upper position is set, so the lower one keeps
          ' whatever テキスト情報クラス gives it.
          Case 宣言.布種.図15記号
            Console.WriteLine("●●●●記号スタンプを新規セット■")
            文字情報上 = New テキスト情報クラス(宣言.種フォント分類用.Kスタンプ)
            文字情報下 = New テキスト情報クラス(宣言.種フォント分類用.Kスタンプ)
            文字情報上.文字位置 = 宣言.種文字位置.中中

          Case 宣言.布種.図93バーチャート

            Console.WriteLine("●●●●バーを新規セット■")
            文字情報上 = New テキスト情報クラス(宣言.種フォント分類用.H図形)
            文字情報下 = New テキスト情報クラス(宣言.種フォント分類用.J下サブ)
            文字情報上.文字位置 = 宣言.種文字位置.中中

          Case Else

            文字情報上 = New テキスト情報クラス(宣言.種フォント分類用.H図形)
            文字情報下 = New テキスト情報クラス(宣言.種フォント分類用.J下サブ)
            文字情報上.文字位置 = 宣言.種文字位置.左上
        End Select

      ' Other categories leave both text positions at the テキスト情報クラス defaults.
      Case Else
        文字情報上 = New テキスト情報クラス(宣言.種フォント分類用.F上メイン)
        文字情報下 = New テキスト情報クラス(宣言.種フォント分類用.J下サブ)

    End Select

  End Sub

  ''' <summary>
  ''' Color.Empty in 枠線色 falls back to black.
  ''' </summary>
  Friend Function 採用枠線色() As Drawing.Color
    If 枠線色 = Drawing.Color.Empty Then Return Drawing.Color.Black
    Return 枠線色
  End Function

End Class
<Serializable> Public Class 日時行列座標クラス
  Public 日時 As 日時クラス
  ''' <summary>
  ''' -1 is the unset row.
  ''' </summary>
  Public 小数行 As Single = -1.0!
  Public Sub New(ByVal 引日時 As 日時クラス, ByVal 引小数行 As Single)
    日時 = 引日時
    小数行 = 引小数行
  End Sub


  Public ReadOnly Property 行() As Single
    Get
      Return 丸め_切り捨て(小数行, 0)
    End Get
  End Property

  Public ReadOnly Property デバッグ文字() As String
    Get
      Return "日時行列座標クラス(日時クラス)" & 日時.デバッグ文字 & "(小数行)" & 小数行
    End Get
  End Property

End Class

''' <summary>
''' Fields set to -1 mean not set. For a single point, 指定終点日 stays Nothing.
''' </summary>
<Serializable> Public Class 日時行列範囲クラス

  Public 起算日 As 日時クラス
  Public 指定終点日 As 日時クラス
  Public 小数行起点 As Single = -1.0!
  Public 小数行所属 As Single = -1.0!
  Public 小数行終点 As Single = -1.0!
  Public 起点行ID As Integer = -1
  Public 所属行ID As Integer = -1
  Public 終点行ID As Integer = -1
  Public 字上差日 As Single = 0
  Public 字上差行 As Single = 0
  Public 字下差日 As Single = 0
  Public 字下差行 As Single = 0
  <NonSerialized()>
  Public ノンシリ起点座標 As 日時行列座標クラス
  <NonSerialized()>
  Public ノンシリ終点座標 As 日時行列座標クラス

  ''' <summary>
  ''' This is true only when the start and end rows match and both the working and absolute day
  ''' counts are 0. It needs 引親父 for the holiday list.
  ''' </summary>
  Friend Function 同一座標です(引親父 As 親父クラス) As Boolean
    If 小数行起点 = 小数行終点 Then
      If 実働日数(引親父) = 0 Then
        If 絶対日数() = 0 Then
          Return True
        End If
      End If
    End If
    Return False
  End Function

  Public Function シリアル起算日() As Decimal
    Return 起算日.シリアル値ゲット
  End Function
  Public Function シリアル起算日_半日考慮() As Decimal
    Dim シリアル値 As Decimal
    シリアル値 = 起算日.取得シリアル値半日考慮
    Return シリアル値
  End Function
  ''' <summary>
  ''' With no end date the start is returned. Otherwise the later serial wins, so start 100 and end
  ''' 95 give 100 here and 95 from シリアル最小.
  ''' </summary>
  Public Function シリアル最大() As Decimal
    Dim シリアル起算日 As Decimal
    シリアル起算日 = 起算日.シリアル値ゲット
    If IsNothing(指定終点日) Then
      Return シリアル起算日
    Else
      Dim シリアル指定終点日 As Decimal
      シリアル指定終点日 = 指定終点日.シリアル値ゲット
      If シリアル起算日 < シリアル指定終点日 Then
        Return シリアル指定終点日
      Else
        Return シリアル起算日
      End If
    End If
  End Function
  ''' <summary>
  ''' The three rows are compared as they are. With 所属 2, 起点 3 and an unset 終点 of -1, the minimum is
  ''' -1 and the maximum is 3.
  ''' </summary>
  Friend Function 行取得_最小() As Single
    Dim 行 As Single
    行 = 小数行所属
    If 行 > 小数行起点 Then 行 = 小数行起点
    If 行 > 小数行終点 Then 行 = 小数行終点
    Return 行
  End Function
  Friend Function 行取得_最大() As Single
    Dim 行 As Single
    行 = 小数行所属
    If 行 < 小数行起点 Then 行 = 小数行起点
    If 行 < 小数行終点 Then 行 = 小数行終点
    Return 行
  End Function
  Public Function シリアル最小() As Decimal
    Dim シリアル起算日 As Decimal
    シリアル起算日 = 起算日.シリアル値ゲット
    If IsNothing(指定終点日) Then
      Return シリアル起算日
    Else
      Dim シリアル指定終点日 As Decimal
      シリアル指定終点日 = 指定終点日.シリアル値ゲット
      If シリアル起算日 > シリアル指定終点日 Then
        Return シリアル指定終点日
      Else
        Return シリアル起算日
      End If
    End If
  End Function
  Public Function シリアル最大_半日考慮() As Decimal
    Dim シリアル起算日 As Decimal
    シリアル起算日 = 起算日.取得シリアル値半日考慮

    If IsNothing(指定終点日) Then
      Return シリアル起算日
    Else
      Dim シリアル指定終点日 As Decimal
      シリアル指定終点日 = 指定終点日.取得シリアル値半日考慮

      If シリアル起算日 < シリアル指定終点日 Then
        Return シリアル指定終点日
      Else
        Return シリアル起算日
      End If
    End If
  End Function
  Public Function シリアル最小_半日考慮() As Decimal
    Dim シリアル起算日 As Decimal
    シリアル起算日 = 起算日.取得シリアル値半日考慮

    If IsNothing(指定終点日) Then
      Return シリアル起算日
    Else
      Dim シリアル指定終点日 As Decimal
      シリアル指定終点日 = 指定終点日.取得シリアル値半日考慮

      If シリアル起算日 > シリアル指定終点日 Then
        Return シリアル指定終点日
      Else
        Return シリアル起算日
      End If
    End If
  End Function
  ''' <summary>
  ''' The count starts from the fractional absolute day count. For every date in the range that
  ''' matches a holiday, it subtracts the part of that day inside the range: 1 minus 余り on the start
  ''' day, 余り on the end day, and 1 on days in between. A holiday listed twice is subtracted twice.
  ''' For example, 5 days with one holiday in the middle gives 4.
  ''' </summary>
  Public Function 実働日数(ByRef 引親父 As 親父クラス) As Single
    If IsNothing(指定終点日) Then Return 0
    Dim 実働 As Single
    Dim 休日 As List(Of Date)
    Dim 日付リスト As List(Of Date)
    実働 = 取得_絶対小数日数(起算日, 指定終点日)
    休日 = 引親父.アプリ設定.休日くん.ノンシリ後の休日リスト

    日付リスト = デートリスト(起算日, 指定終点日)

    If 日付リスト.Count <> 0 Then
      Dim ループID As Integer
      For ループID = 0 To 日付リスト.Count - 1
        Dim 今日 As Date
        今日 = 日付リスト(ループID)
        For Each 休 As Date In 休日
          If 判定_同一日です(今日, 休) Then
            If 判定_同一日です(今日, 起算日.デートタイム) Then
              実働 = 実働 - (1 - 起算日.余り)
            ElseIf 判定_同一日です(今日, 指定終点日.デートタイム) Then
              実働 = 実働 - 指定終点日.余り
            Else
              実働 = 実働 - 1
            End If
          End If
        Next
      Next
    End If

    Return 実働
  End Function
  ''' <summary>
  ''' This is 0 when there is no end date.
  ''' </summary>
  Public Function 絶対日数() As Single
    If IsNothing(指定終点日) Then Return 0
    Return 取得_絶対小数日数(起算日, 指定終点日)
  End Function

  ''' <summary>
  ''' This builds a debug text. It calls 実働日数, so it needs 引親父 for the holiday settings.
  ''' </summary>
  Default Public ReadOnly Property デバッグ文字(引親父 As 親父クラス) As String
    Get
      Return "日時行列範囲クラス" _
     & "(起算日)" & 起算日.デバッグ文字 _
     & "(行起点)" & 小数行起点 _
     & "(行終点)" & 小数行終点 _
     & "(小数行所属)" & 小数行所属 _
     & "(実働日数)" & 実働日数(引親父) _
     & "(絶対日数)" & 絶対日数()
    End Get
  End Property

  ''' <summary>
  ''' The start coordinate is always rebuilt. For ネ71, ネ72, ネ73 and ネ75 kinds the end coordinate is
  ''' left as it was, which is Nothing after deserialization. Move methods do not call this, so both
  ''' coordinates go stale until it runs again.
  ''' </summary>
  Public Sub ノンシリ更新(ByRef 引親父 As 親父クラス, 引布種 As 宣言.布種)
    ノンシリ起点座標 = New 日時行列座標クラス(起算日, 小数行起点)
    Select Case 引布種
      Case 宣言.布種.ネ71従属_点,
           宣言.布種.ネ72従属_日時線,
           宣言.布種.ネ73従属_列線,
           宣言.布種.ネ75従属_列帯

      Case Else
        ノンシリ終点座標 = New 日時行列座標クラス(指定終点日, 小数行終点)

    End Select

  End Sub
  ''' <summary>
  ''' A single-point range: 指定終点日 stays Nothing and 小数行終点 stays -1.
  ''' </summary>
  Public Sub New(ByVal 左座標 As 日時行列座標クラス, ByRef 引親父 As 親父クラス, 引布種 As 宣言.布種)
    起算日 = 左座標.日時
    小数行起点 = 左座標.小数行
    小数行所属 = 左座標.小数行
    ノンシリ更新(引親父, 引布種)
  End Sub
  Public Sub New(ByVal 左座標 As 日時行列座標クラス, ByVal 右座標 As 日時行列座標クラス, 中座標 As 日時行列座標クラス, ByRef 引親父 As 親父クラス, 引布種 As 宣言.布種)
    起算日 = 左座標.日時
    指定終点日 = 右座標.日時
    小数行起点 = 左座標.小数行
    小数行所属 = 中座標.小数行
    小数行終点 = 右座標.小数行
    ノンシリ更新(引親父, 引布種)
  End Sub
  ''' <summary>
  ''' Only the start date and the 起点 and 所属 rows move. The end date and end row stay fixed.
  ''' </summary>
  Friend Sub 移動文字(ByVal 移動日 As Single, ByVal 移動行 As Single, ByRef 引親父 As 親父クラス)
    起算日 = 起算日.取得日時_小数日増減(移動日)

    小数行起点 = 小数行起点 + 移動行
    小数行所属 = 小数行所属 + 移動行

    'ノンシリアライズ用の終点座標として移動はしない
  End Sub
  ''' <summary>
  ''' Both dates shift by the same calendar amount, and all three rows shift together.
  ''' </summary>
  Friend Sub 移動休日無視(ByVal 移動日 As Single, ByVal 移動行 As Single, ByRef 引親父 As 親父クラス)
    起算日 = 起算日.取得日時_小数日増減(移動日)
    If Not IsNothing(指定終点日) Then
      指定終点日 = 指定終点日.取得日時_小数日増減(移動日)
    End If

    小数行起点 = 小数行起点 + 移動行
    小数行終点 = 小数行終点 + 移動行
    小数行所属 = 小数行所属 + 移動行

  End Sub
  ''' <summary>
  ''' This keeps the working-day length. 実働 is measured before moving, and 0 counts as 1. The end is
  ''' then rebuilt from the new start, so a 3-working-day span moved by 2 calendar days ends 3
  ''' working days after the new start.
  ''' </summary>
  Friend Sub 移動休日考慮(ByVal 移動日 As Single, ByVal 移動行 As Single, ByRef 引親父 As 親父クラス)
    Dim 実働 As Single
    実働 = 実働日数(引親父)
    If 実働 = 0 Then
      実働 = 1
    End If
    起算日 = 起算日.取得日時_小数日増減(移動日)
    If Not IsNothing(指定終点日) Then
      指定終点日 = 取得日時_日数加算_実働日数(起算日, 実働, 引親父)
    End If

    小数行起点 = 小数行起点 + 移動行
    小数行終点 = 小数行終点 + 移動行
    小数行所属 = 小数行所属 + 移動行

  End Sub
  ''' <summary>
  ''' Same as 移動休日考慮, except the start itself moves by 移動日 working days through 取得_実働日数増減.
  ''' </summary>
  Friend Sub 移動指定実働日(ByVal 移動日 As Single, ByVal 移動行 As Single, ByRef 引親父 As 親父クラス)
    Dim 実働 As Single
    実働 = 実働日数(引親父)
    If 実働 = 0 Then
      実働 = 1
    End If
    起算日 = 取得_実働日数増減(起算日, 移動日, 引親父)
    If Not IsNothing(指定終点日) Then
      指定終点日 = 取得日時_日数加算_実働日数(起算日, 実働, 引親父)
    End If

    小数行起点 = 小数行起点 + 移動行
    小数行終点 = 小数行終点 + 移動行
    小数行所属 = 小数行所属 + 移動行

  End Sub

  ''' <summary>
  ''' The ID becomes a row index while the in-row fraction is kept. With 余り起点行 at 0.25 and an index
  ''' of 7, 小数行起点 becomes 7.25.
  ''' </summary>
  Public Sub 行IDセット起点(指定行ID As Integer, ByRef 引親父 As 親父クラス)
    起点行ID = 指定行ID
    Dim 行idx As Integer
    行idx = 引親父.工程要素くん.取得_行IDから行idx(指定行ID)

    Dim 余り行 As Single
    余り行 = 余り起点行

    小数行起点 = 行idx + 余り行
  End Sub
  ''' <summary>
  ''' Same as 行IDセット起点, for the end row.
  ''' </summary>
  Public Sub 行IDセット終点(指定行ID As Integer, ByRef 引親父 As 親父クラス)
    終点行ID = 指定行ID
    Dim 行idx As Integer
    行idx = 引親父.工程要素くん.取得_行IDから行idx(指定行ID)

    Dim 余り行 As Single
    余り行 = 余り終点行

    小数行終点 = 行idx + 余り行
  End Sub

  ''' <summary>
  ''' Same as 行IDセット起点, for the 所属 row.
  ''' </summary>
  Public Sub 行IDセット所属(指定行ID As Integer, ByRef 引親父 As 親父クラス)
    所属行ID = 指定行ID
    Dim 行idx As Integer
    行idx = 引親父.工程要素くん.取得_行IDから行idx(指定行ID)

    Dim 余り行 As Single
    余り行 = 余り所属行

    小数行所属 = 行idx + 余り行
  End Sub

  Public ReadOnly Property 整数起点行() As Integer
    Get
      Return 丸め_切り捨て(小数行起点, 0)
    End Get
  End Property
  Public ReadOnly Property 整数所属行() As Integer
    Get
      Return 丸め_切り捨て(小数行所属, 0)
    End Get
  End Property
  Public ReadOnly Property 整数終点行() As Integer
    Get
      Return 丸め_切り捨て(小数行終点, 0)
    End Get
  End Property

  ''' <summary>
  ''' This is the part of the row value that 丸め_切り捨て removes. The 行IDセット methods add it back after
  ''' replacing the row index.
  ''' </summary>
  Public ReadOnly Property 余り起点行() As Single
    Get
      Return 小数行起点 - 丸め_切り捨て(小数行起点, 0)
    End Get
  End Property
  Public ReadOnly Property 余り所属行() As Single
    Get
      Return 小数行所属 - 丸め_切り捨て(小数行所属, 0)
    End Get
  End Property
  Public ReadOnly Property 余り終点行() As Single
    Get
      Return 小数行終点 - 丸め_切り捨て(小数行終点, 0)
    End Get
  End Property

End Class
