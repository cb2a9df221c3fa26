''' <summary>
''' Holds a fill description (background colour, hatch colour and a hatch number) and builds GDI+
''' brushes from it. The shared ハッチスタイル property maps the number to a HatchStyle, and a number of 1
''' or below gives a solid brush instead. Both brushes are NonSerialized, so after deserialization
''' they stay Nothing until one of the ノンシリ更新 methods rebuilds them from the serialized fields. The
''' constructors run the figure variant.
''' </summary>
<Serializable> Public Class ハッチクラス

    Public 背景色 As Color = Color.White
    Public ハッチ色 As Color = Color.Black
    Public ハッチ番号 As Integer = -1
    <NonSerialized> Public ノンシリブラシ As Brush      ' 再生ボタン時に当データ書き込み用
    ''' <summary>
    ''' Only ノンシリ更新曜日用 fills this; the constructors leave it Nothing.
    ''' </summary>
    <NonSerialized> Public ノンシリブラシ印刷用 As Brush      ' 再生ボタン時に当データ書き込み用

    ''' <summary>
    ''' Takes the number from its argument rather than from Me.ハッチ番号, but the colours still come
    ''' from this instance. The Object argument is converted to Integer both for the style lookup
    ''' and for the test.
    ''' </summary>
    Public Sub ノンシリ更新規定値登録用(ByVal ハッチ番号 As Object)
        ' Looked up before the test but used only when the number is above 1, so the Horizontal
        ' fallback for 0, 1 or -1 never reaches a brush here.
        Dim スタイル As Drawing2D.HatchStyle = ハッチクラス.ハッチスタイル(ハッチ番号)
        If CInt(ハッチ番号) > 1 Then
            Me.ノンシリブラシ = New Drawing2D.HatchBrush(スタイル, Me.ハッチ色, Me.背景色)
        Else
            Me.ノンシリブラシ = New SolidBrush(Me.背景色)
        End If
    End Sub

    ''' <summary>
    ''' Draws hatch lines in ハッチ色 over 背景色, or a solid 背景色 fill when the number is 1 or less; each
    ''' call replaces the brush object.
    ''' </summary>
    Public Sub ノンシリ更新図形用()
        If Me.ハッチ番号 > 1 Then
            Me.ノンシリブラシ = New Drawing2D.HatchBrush(Me.私のハッチスタイル, Me.ハッチ色, Me.背景色)
        Else
            Me.ノンシリブラシ = New SolidBrush(Me.背景色)
        End If
    End Sub

    ''' <summary>
    ''' Builds two brushes, one for the screen and a separate one for printing, both coloured from
    ''' ハッチ色.
    ''' </summary>
    Public Sub ノンシリ更新曜日用()
        If Me.ハッチ番号 > 1 Then
            ' The hatch background is blue with alpha 0, which is fully transparent, so only the
            ' hatch lines paint and whatever lies underneath shows through.
            Me.ノンシリブラシ = New Drawing2D.HatchBrush(Me.私のハッチスタイル, Me.ハッチ色, Color.FromArgb(0, Color.Blue))
        Else
            ' Unlike the figure variant, the solid fallback here uses ハッチ色, not 背景色.
            Me.ノンシリブラシ = New SolidBrush(Me.ハッチ色)
        End If
        ' 印刷用
        If Me.ハッチ番号 > 1 And Me.ハッチ番号 < 9 Then
            Dim 小さいブラシ As New SolidBrush(Me.ハッチ色)
            ' Each dot is half a pixel, and tile sizes are multiples of this rounded by CInt:
            ' CInt(0.5 * 8) = 4, CInt(0.5 * 4) = 2, CInt(0.5 * 2) = 1.
            Dim 単位 As Single = 0.5
            ' Every case below sets this bitmap and Graphics, because the range check lets
            ' only 2 to 8 reach the Select.
            Dim オリジナルビットマップ As Bitmap = Nothing
            Dim 描画場所 As Graphics = Nothing
            Select Case Me.ハッチ番号
                ' 4x4 tile with two half-pixel squares at (0,0) and (1,1).
                Case 2
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 8), CInt(単位 * 8))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位 * 2, 単位 * 2, 単位, 単位))
                Case 3
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 8), CInt(単位 * 4))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位 * 2, 単位, 単位, 単位))
                Case 4
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 4), CInt(単位 * 4))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位 * 2, 単位 * 2, 単位, 単位))
                ' 1x2 tile with six half-pixel squares.
                Case 5
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 2), CInt(単位 * 4))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位 * 2, 0, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位, 単位, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(0, 単位 * 2, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位 * 2, 単位 * 2, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位 * 3, 単位 * 3, 単位, 単位))
                ' 4x4 tile with ellipses at the same six offsets as case 5.
                Case 6
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 8), CInt(単位 * 8))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(単位 * 2, 0, 単位, 単位))
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(単位, 単位, 単位, 単位))
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(0, 単位 * 2, 単位, 単位))
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(単位 * 2, 単位 * 2, 単位, 単位))
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(単位 * 3, 単位 * 3, 単位, 単位))
                ' 1x1 tile with two half-pixel ellipses on its diagonal.
                Case 7
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 2), CInt(単位 * 2))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillEllipse(小さいブラシ, New RectangleF(単位, 単位, 単位, 単位))
                Case 8
                    オリジナルビットマップ = New Bitmap(CInt(単位 * 8), CInt(単位 * 8))
                    描画場所 = Graphics.FromImage(オリジナルビットマップ)
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(0, 0, 単位, 単位))
                    描画場所.FillRectangle(小さいブラシ, New RectangleF(単位, 単位, 単位, 単位))
            End Select
            描画場所.Dispose()
            小さいブラシ.Dispose()
            ' WrapMode.Tile repeats the small bitmap across whatever area the print brush fills.
            Me.ノンシリブラシ印刷用 = New TextureBrush(オリジナルビットマップ, System.Drawing.Drawing2D.WrapMode.Tile)
        Else
            Me.ノンシリブラシ印刷用 = New SolidBrush(Me.ハッチ色)
        End If
    End Sub

    ''' <summary>
    ''' Stores the three values and builds the screen brush at once, so a constructed instance has
    ''' ノンシリブラシ set.
    ''' </summary>
    Public Sub New(ByVal 引背景色 As Color, ByVal 引ハッチ色 As Color, ByVal 引ハッチ番号 As Integer)
        Me.背景色 = 引背景色
        Me.ハッチ色 = 引ハッチ色
        Me.ハッチ番号 = 引ハッチ番号
        Me.ノンシリ更新図形用()
    End Sub

    ''' <summary>
    ''' The field defaults (white, black, -1) give a solid white brush.
    ''' </summary>
    Public Sub New()
        Me.ノンシリ更新図形用()
    End Sub

    Public ReadOnly Property 私のハッチスタイル As Drawing2D.HatchStyle
        Get
            Return ハッチスタイル(Me.ハッチ番号)
        End Get
    End Property
    ''' <summary>
    ''' Maps 2 to 24 one-to-one onto HatchStyle values; for example 4 gives Percent20 and 13 gives
    ''' ForwardDiagonal. Any other number, including 0, 1, -1 and 25 or more, falls through to
    ''' Horizontal.
    ''' </summary>
    Public Shared ReadOnly Property ハッチスタイル(ByVal 番号 As Integer) As Drawing2D.HatchStyle
        Get
            If 番号 = 2 Then Return Drawing2D.HatchStyle.Percent05
            If 番号 = 3 Then Return Drawing2D.HatchStyle.Percent10
            If 番号 = 4 Then Return Drawing2D.HatchStyle.Percent20
            If 番号 = 5 Then Return Drawing2D.HatchStyle.Percent25
            If 番号 = 6 Then Return Drawing2D.HatchStyle.Percent30
            If 番号 = 7 Then Return Drawing2D.HatchStyle.Percent50
            If 番号 = 8 Then Return Drawing2D.HatchStyle.Percent75
            If 番号 = 9 Then Return Drawing2D.HatchStyle.LightDownwardDiagonal
            If 番号 = 10 Then Return Drawing2D.HatchStyle.LightUpwardDiagonal
            If 番号 = 11 Then Return Drawing2D.HatchStyle.DarkDownwardDiagonal
            If 番号 = 12 Then Return Drawing2D.HatchStyle.DarkUpwardDiagonal
            If 番号 = 13 Then Return Drawing2D.HatchStyle.ForwardDiagonal
            If 番号 = 14 Then Return Drawing2D.HatchStyle.BackwardDiagonal
            If 番号 = 15 Then Return Drawing2D.HatchStyle.DiagonalBrick
            If 番号 = 16 Then Return Drawing2D.HatchStyle.Weave
            If 番号 = 17 Then Return Drawing2D.HatchStyle.SmallConfetti
            If 番号 = 18 Then Return Drawing2D.HatchStyle.LargeConfetti
            If 番号 = 19 Then Return Drawing2D.HatchStyle.SmallCheckerBoard
            If 番号 = 20 Then Return Drawing2D.HatchStyle.LargeCheckerBoard
            If 番号 = 21 Then Return Drawing2D.HatchStyle.DiagonalCross
            If 番号 = 22 Then Return Drawing2D.HatchStyle.OutlinedDiamond
            If 番号 = 23 Then Return Drawing2D.HatchStyle.DottedDiamond
            If 番号 = 24 Then Return Drawing2D.HatchStyle.Divot
            ' 規定値
            Return Drawing2D.HatchStyle.Horizontal
        End Get
    End Property


End Class
