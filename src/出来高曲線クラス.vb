' Draws two monthly line curves and a 0–100% scale over a band of chart rows, for screen or print.
' The constructor builds one 月出来高クラス entry for each step of the date range, and each entry carries
' 出来高 and 取扱注意_実施出来高 values. 画面描画 and 印刷描画 both go through 描画出来高, which reads the row band from
' 引親父.工程要素くん.下行リスト and each x position from the column found for the entry's date. The optional
' color, width and shift settings are restored to usable defaults after deserialization by
' 初期化ノンシリアライズ.
Imports System.Runtime.Serialization

<Serializable()> _
Public Class 出来高曲線クラス

    ''' <summary>
    ''' The OptionalField attributes let streams written before these fields existed still load.
    ''' Field initializers do not run on deserialization, so such fields arrive as Color.Empty, 0 or
    ''' False until 初期化ノンシリアライズ runs.
    ''' </summary>
    <OptionalField(VersionAdded:=12)> Friend オプ要注意_出来高色実 As Color = Color.Red
    <OptionalField(VersionAdded:=12)> Friend オプ要注意_出来高太さ実 As Single = 0.5
    <OptionalField(VersionAdded:=3)> Public オプ要注意_ずらす As Boolean = False
    <OptionalField(VersionAdded:=3)> Public オプ要注意_ずらす日数 As Integer = 20

    ''' <summary>
    ''' Entries are in the order the constructor added them, and both drawing passes connect the
    ''' points in that list order.
    ''' </summary>
    Public 出来高リスト As List(Of 月出来高クラス)

    ''' <summary>
    ''' Zero-based indices into 下行リスト; for example, 引上行 = 3 is stored as 2. The 下P of the upper row
    ''' is the y of 100% and the 下P of the lower row is the y of 0%.
    ''' </summary>
    Public 上行idx As Integer
    Public 下行idx As Integer

    Public 出来高色 As Color = Color.Black
    Public 出来高太さ As Single = 0.5

    '****************************************************************
    ''' <summary>[相]デサリダ用初期化</summary>
    Public Sub 初期化ノンシリアライズ()

        If IsNothing(オプ要注意_出来高色実) Then オプ要注意_出来高色実 = Color.Red
        If IsNothing(オプ要注意_出来高太さ実) Then オプ要注意_出来高太さ実 = 0.5
        ' These two checks are what turn the Color.Empty and 0 of an older stream back into red
        ' and 0.5.
        If オプ要注意_出来高色実 = Color.Empty Then オプ要注意_出来高色実 = Color.Red

        If オプ要注意_出来高太さ実 = 0.0 Then オプ要注意_出来高太さ実 = 0.5

        If IsNothing(オプ要注意_ずらす) Then オプ要注意_ずらす = False
        If IsNothing(オプ要注意_ずらす日数) Then オプ要注意_ずらす日数 = 20

    End Sub
    ''' <summary>
    ''' Runs straight after deserialization, so the defaults are in place before any draw reads
    ''' them.
    ''' </summary>
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        初期化ノンシリアライズ() 'デサ直後のフックメソッドだった
    End Sub

    Sub New(ByVal 開始日 As Date, ByVal 終了日 As Date, 引上行 As Integer, 引下行 As Integer)

        上行idx = 引上行 - 1
        下行idx = 引下行 - 1

        Dim あ As New 日時クラス(開始日)
        Dim 終 As New 日時クラス(終了日)
        出来高リスト = New List(Of 月出来高クラス)  '【初期化】出来高を記録するリスト
        ' Dates are compared as OA serials, so the time of day counts; the loop stops once あ
        ' passes 終了日.
        While (あ.デートタイム.ToOADate <= 終了日.ToOADate) '【範囲】月分だけ

            Dim 作成中の出来高 As New 月出来高クラス(あ.デートタイム)
            出来高リスト.Add(作成中の出来高)

            あ.俺次月頭になる()

        End While

    End Sub

    Public Sub 画面描画(ByRef g As Graphics, ByRef 引親父 As 親父クラス, 文字ズーム As Single)
        描画出来高(g, 引親父, 文字ズーム, False)
    End Sub
    Public Sub 印刷描画(ByRef g As Graphics, ByRef 引親父 As 親父クラス, 文字ズーム As Single)
        描画出来高(g, 引親父, 文字ズーム, True)
    End Sub
    ''' <summary>
    ''' Both row indices must fall inside 下行リスト, otherwise the method draws nothing. The y scale is
    ''' fixed by the two rows' bottom positions, and each x comes from 指定列要素取得_デート.
    ''' </summary>
    Public Sub 描画出来高(ByRef g As Graphics, ByRef 引親父 As 親父クラス, 文字ズーム As Single, 印刷です As Boolean)

        '【要】列要素くんが出来てる状態で行う事

        If (引親父.工程要素くん.下行リスト.Count - 1 < 上行idx) Then Exit Sub
        If (引親父.工程要素くん.下行リスト.Count - 1 < 下行idx) Then Exit Sub

        If 0 > 上行idx Then Exit Sub
        If 0 > 下行idx Then Exit Sub

        ' One text object is reused for all eleven scale labels, anchored at its bottom right.
        Dim 仮想テキスト As テキスト情報クラス = New テキスト情報クラス(宣言.種フォント分類用.L出来高)
        仮想テキスト.文字位置 = 宣言.種文字位置.右下
        仮想テキスト.文字色 = Color.Black

        Dim すくU, すくL As Single

        If 印刷です Then
            すくU = 引親父.工程要素くん.下行リスト(上行idx).印刷下P
            すくL = 引親父.工程要素くん.下行リスト(下行idx).印刷下P
        Else
            すくU = 引親父.工程要素くん.下行リスト(上行idx).画面下P
            すくL = 引親父.工程要素くん.下行リスト(下行idx).画面下P
        End If

        ' Pixels per percent. A value p is drawn at y = すくL − p × すくCM; for example, with すくU =
        ' 100 and すくL = 300, すくCM is 2 and 50% lands at y = 200.
        Dim すくCM As Single = (すくL - すくU) / 100        'ここは縦軸のパーセンテージです。

        Dim ペンK As System.Drawing.Pen
        Dim 細仮太さ実 As Single
        Dim ペンS As System.Drawing.Pen
        Dim シンタイゾク太さ実 As Single

        ' Print pens take the stored widths scaled by 用紙拡大率 and use dashes. Screen pens ignore the
        ' stored widths and use width 1.0 with dots.
        If 印刷です Then
            細仮太さ実 = 出来高太さ
            ペンK = New System.Drawing.Pen(出来高色, 細仮太さ実 * 引親父.印刷設定くん.用紙拡大率)
            ペンK.DashStyle = Drawing2D.DashStyle.Dash
            シンタイゾク太さ実 = Me.オプ要注意_出来高太さ実
            ペンS = New System.Drawing.Pen(オプ要注意_出来高色実, シンタイゾク太さ実 * 引親父.印刷設定くん.用紙拡大率)
            ペンS.DashStyle = Drawing2D.DashStyle.Dash
        Else
            細仮太さ実 = 1.0
            ペンK = New System.Drawing.Pen(出来高色, 細仮太さ実)
            ペンK.DashStyle = Drawing2D.DashStyle.Dot
            シンタイゾク太さ実 = 1.0
            ペンS = New System.Drawing.Pen(オプ要注意_出来高色実, シンタイゾク太さ実)
            ペンS.DashStyle = Drawing2D.DashStyle.Dot
        End If


        Dim ずらす量 As Single = 0.0
        ' The day count is clamped: below 1 becomes 20 and above 28 becomes 28. It is written back
        ' to the field, so drawing can change the saved setting. The shift equals the base day
        ' width times the day count.
        If オプ要注意_ずらす = True Then
            If Me.オプ要注意_ずらす日数 < 1 Then オプ要注意_ずらす日数 = 20
            If Me.オプ要注意_ずらす日数 > 28 Then オプ要注意_ずらす日数 = 28
            If 印刷です Then
                ずらす量 = 共有メモリ.基本日幅印刷用 * Me.オプ要注意_ずらす日数
            Else
                ずらす量 = 共有メモリ.基本日幅画面用 * Me.オプ要注意_ずらす日数
            End If
        End If

        Dim 旧P As New PointF(0, 0)
        Dim 初回 As Boolean = True

        ' Entries with no matching column are skipped. Because 旧P is kept across them, the line
        ' joins the neighboring plotted points.
        For i As Integer = 0 To Me.出来高リスト.Count - 1
            Dim 出来高 As 月出来高クラス = Me.出来高リスト(i)

            Dim 目印列要素 As 列要素工程クラス = 引親父.指定列要素取得_デート(出来高.デート)

            If IsNothing(目印列要素) Then Continue For

            Dim すくP As Single = すくL - (出来高.出来高 * すくCM)

            Dim すくLeft As Single

            If 印刷です Then
                すくLeft = 目印列要素.印刷左P + ずらす量
            Else
                すくLeft = 目印列要素.画面左P + ずらす量
            End If

            Dim 今回地点 As New PointF(すくLeft, すくP)

            ' The first plotted point only sets 旧P; each later point draws a segment from the
            ' previous one.
            If 初回 = False Then
                g.DrawLine(ペンK, 旧P, 今回地点)
            End If
            旧P = 今回地点

            初回 = False
        Next
        初回 = True
        ' Second pass, for 取扱注意_実施出来高. After the first plotted point, entries whose value is 0 are
        ' skipped, so the line runs only between nonzero months.
        For i As Integer = 0 To Me.出来高リスト.Count - 1
            Dim 出来高 As 月出来高クラス = Me.出来高リスト(i)

            Dim 目印列要素 As 列要素工程クラス = 引親父.指定列要素取得_デート(出来高.デート)

            If IsNothing(目印列要素) Then Continue For
            If 初回 = False And 出来高.取扱注意_実施出来高 = 0 Then Continue For

            Dim すくP As Single = すくL - (出来高.取扱注意_実施出来高 * すくCM)

            Dim すくLeft As Single

            If 印刷です Then
                すくLeft = 目印列要素.印刷左P + ずらす量
            Else
                すくLeft = 目印列要素.画面左P + ずらす量
            End If

            Dim 今回地点 As New PointF(すくLeft, すくP)

            If 初回 = False Then
                g.DrawLine(ペンS, 旧P, 今回地点)
            End If
            旧P = 今回地点

            初回 = False
        Next
        ペンK.Dispose()
        ペンS.Dispose()

        Dim ED列要素 As 列要素工程クラス
        Dim すくEnd As Single
        ' The scale sits at the column after 印刷終了日. The date is advanced on the value returned by
        ' 深コピ, not on the settings field itself.
        Dim Ed As 日時クラス = 深コピ(Of 日時クラス)(引親父.アプリ設定.印刷終了日)
        Ed.俺次月頭になる()
        ED列要素 = 引親父.指定列要素取得_デート(Ed.デートタイム)
        If 印刷です Then
            すくEnd = ED列要素.印刷左P
        Else
            すくEnd = ED列要素.画面左P
        End If

        ' Eleven labels from 0% to 100% in steps of 10; for example, i = 5 gives "50％" at y = すくL
        ' − 50 × すくCM.
        For i As Integer = 0 To 10 Step 1

            Dim すくY As Single = すくL - (CType(i * 10, String) * すくCM)

            Dim 現在座標 As New Point(すくEnd, すくY)

            Dim 記入文字列 As String = CType(i * 10, String) & "％　"

            仮想テキスト.文字列 = 記入文字列
            仮想テキスト.文字描画_基点指定はみ出し(g, 現在座標, 引親父, 文字ズーム, 印刷です, False, "")
        Next


    End Sub

End Class
