' Keeps the settings of a progress line, namely reference date, width, colour, translucency, name
' and a flag for a single full-height line, and draws it over the rows held by 親父クラス. 描画進捗線 builds
' a pen whose width is scaled by the paper magnification when printing, while 仮描画 uses a preset
' pen. Both go through 描画処理, which draws either one vertical line at the reference date or a
' zigzag that visits each row's own progress date.
Imports System.Runtime.Serialization
<Serializable()> Public Class 進捗線クラス
    ''' <summary>
    ''' OptionalField lets older serialized data load without these fields; field initializers do
    ''' not run on deserialization, so 初期化ノンシリアライズ restores the default name afterwards.
    ''' </summary>
    <OptionalField(VersionAdded:=3)> Public オプ要注意_名前 As String = "無名"
    <OptionalField(VersionAdded:=3)> Public オプ要注意_強調たて線です As Boolean = False
    Public 進捗線表示する As Boolean
    Public 進捗線基準日 As Date = DateTime.MinValue
    Public 線太 As Single = 3
    Public 線色 As Color = Color.Red
    Public 半透明にする As Boolean = True
    'オプ要注意_強調たて線です　で始まるメンバ変数関連
    Public Sub 初期化ノンシリアライズ()
        If IsNothing(オプ要注意_名前) Then オプ要注意_名前 = "無名"
        If IsNothing(オプ要注意_強調たて線です) Then オプ要注意_強調たて線です = False
    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        初期化ノンシリアライズ()
    End Sub
    Public Sub 仮描画(ByRef g As Graphics, ByRef 引親父 As 親父クラス)
        描画処理(g, 引親父, オーナー描画.マイペン_仮工程線, False)
    End Sub
    Public Sub 描画進捗線(ByRef g As Graphics, ByRef 引親父 As 親父クラス, 印刷です As Boolean)
        Dim 本番ペン As Pen
        If 印刷です Then
            If 半透明にする Then
                本番ペン = New Pen(Color.FromArgb(100, 線色), 線太 * Convert.ToSingle(引親父.印刷設定くん.用紙拡大率))
            Else
                本番ペン = New Pen(線色, 線太 * Convert.ToSingle(引親父.印刷設定くん.用紙拡大率))
            End If

        Else
            If 半透明にする Then
                本番ペン = New Pen(Color.FromArgb(100, 線色), 線太)
            Else
                本番ペン = New Pen(線色, 線太)
            End If
        End If
        描画処理(g, 引親父, 本番ペン, 印刷です)
        本番ペン.Dispose()
    End Sub
    Public Sub 描画処理(ByRef g As Graphics, ByVal 引親父 As 親父クラス, ペン As Pen, 印刷です As Boolean)
        Dim 本日 As Date = 進捗線基準日
        If IsNothing(本日) Then Exit Sub
        Dim X As Single = 引親父.座標左取得_デート(本日, 印刷です)
        ' A negative X from 座標左取得_デート ends drawing with no line at all.
        If X < 0 Then Exit Sub
        Dim 下行s As List(Of 行要素クラス) = 引親父.工程要素くん.下行リスト

        '全部通しの線の時
        If オプ要注意_強調たて線です Then
            ' First and last rows are read without a count check, so 下行s must not be empty here.
            Dim F行 As 行要素クラス = 下行s(0)
            Dim L行 As 行要素クラス = 下行s(下行s.Count - 1)
            Dim 点1, 点2 As PointF
            If 印刷です Then
                点1 = New PointF(X, F行.印刷上P)
                点2 = New PointF(X, L行.印刷下P)
            Else
                点1 = New PointF(X, F行.画面上P)
                点2 = New PointF(X, L行.画面下P)
            End If
            g.DrawLine(ペン, 点1, 点2)
            Exit Sub
        End If

        '各行に沿った線の時（通常）
        Dim 直前の点 As PointF = Nothing
        For i = 0 To 下行s.Count - 1
            Dim 行 As 行要素クラス = 下行s(i)
            Dim 進捗日 As Date = 行.進捗日
            Dim X2 As Single = 引親父.座標左取得_デート(進捗日, 印刷です)
            ' A row whose progress date yields a negative X is drawn at the reference X, so the
            ' line stays straight for that row.
            If X2 < 0 Then X2 = X
            If X < 0 Then Exit Sub
            Dim Y As Single, Y2 As Single, Y3 As Single
            If 印刷です Then
                ' Y lies halfway to the row's drawing position and Y2 at it; e.g. top 100, height
                ' 40 and 行内の作図位置 0.5 give Y 110 and Y2 120.
                Y = 行.印刷上P + 行.印刷高P * 引親父.アプリ設定.行内の作図位置 / 2
                Y2 = 行.印刷上P + 行.印刷高P * 引親父.アプリ設定.行内の作図位置
                Y3 = 行.印刷下P
            Else
                Y = 行.画面上P + 行.画面高P * 引親父.アプリ設定.行内の作図位置 / 2
                Y2 = 行.画面上P + 行.画面高P * 引親父.アプリ設定.行内の作図位置
                Y3 = 行.画面下P
            End If

            Dim 点1 As New PointF(X, Y)
            Dim 点2 As New PointF(X2, Y2)
            ' The first row starts from its top edge at X, and later rows connect from the
            ' previous row's point 2 back to X. The last row ends at its bottom edge at X, so the
            ' line leaves the reference date and returns to it for each row.
            If i = 0 Then
                Dim 始点 As PointF
                If 印刷です Then
                    始点 = New PointF(X, 行.印刷上P)
                Else
                    始点 = New PointF(X, 行.画面上P)
                End If
                g.DrawLine(ペン, 始点, 点1)
            Else
                g.DrawLine(ペン, 直前の点, 点1)
            End If
            g.DrawLine(ペン, 点1, 点2)
            If i = 下行s.Count - 1 Then
                Dim 終点 As New PointF(X, Y3)
                g.DrawLine(ペン, 点2, 終点)
            End If
            直前の点 = 点2
        Next i
    End Sub
End Class
