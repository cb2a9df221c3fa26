''' <summary>
''' Holds one text string with its formatting (kind, percent scale, style, anchor position, font
''' name, colour, vertical flag) and draws it with GDI+. The constructor stores the kind and then
''' calls 書式のみ初期化 to apply the defaults for that kind. The anchor position 文字位置 drives several
''' parallel mappings: the ContentAlignment and DataGridView alignments, the StringFormat chosen by
''' 採用SF, and the geometry helpers that turn a box into an anchor point and an anchor point into a
''' large drawing box. 文字描画_レクト指定 is the entry point: it trims a margin from the box and hands off
''' to one drawing routine according to スタイル. Each of those routines gets its brush, font and format
''' from 採用ブラシ, 採用フォント and 採用SF.
''' </summary>
<Serializable>
Public Class テキスト情報クラス
Public 種別 As 種フォント分類用
''' <summary>
''' Percent scale passed to 引用フォント and shown in the icon label; 書式のみ初期化 resets it to 100.
''' </summary>
Public 倍率 As Integer = 100
Public 幅率 As Integer = 100
Public スタイル As 種文字スタイル = 種文字スタイル.Aはみだし
Public 文字位置 As 種文字位置 = 種文字位置.中中
Public 指定フォント名 As String = ""
''' <summary>
''' 採用ブラシ treats Color.Empty as black by returning マイブラシ_黒 instead of building a brush.
''' </summary>
Public 文字色 As Color = Color.Black
Public 文字列 As String = ""
''' <summary>
''' Switches 採用SF to the タテ variants and makes the drawing routines convert the text to full-width;
''' 文字描画_レクト指定 sets it to True for G縦文字, and it stays True afterwards.
''' </summary>
Public タテ書き As Boolean = False
''' <summary>
''' The kind must be set before 書式のみ初期化 runs, because the defaults depend on it.
''' </summary>
Public Sub New(引種別 As 種フォント分類用)
    種別 = 引種別
    書式のみ初期化()
End Sub

''' <summary>
''' Maps each of the nine anchor positions to the ContentAlignment with the same corner or edge; any
''' other value falls back to MiddleCenter.
''' </summary>
Public Function テキストアライン() As ContentAlignment
    Select Case 文字位置
        Case 種文字位置.中上 : Return ContentAlignment.TopCenter
        Case 種文字位置.中下 : Return ContentAlignment.BottomCenter
        Case 種文字位置.中中 : Return ContentAlignment.MiddleCenter
        Case 種文字位置.右上 : Return ContentAlignment.TopRight
        Case 種文字位置.右下 : Return ContentAlignment.BottomRight
        Case 種文字位置.右中 : Return ContentAlignment.MiddleRight
        Case 種文字位置.左上 : Return ContentAlignment.TopLeft
        Case 種文字位置.左下 : Return ContentAlignment.BottomLeft
        Case 種文字位置.左中 : Return ContentAlignment.MiddleLeft
        Case Else : Return ContentAlignment.MiddleCenter
    End Select
End Function


''' <summary>
''' Resets only the formatting fields; 文字列, タテ書き and 種別 are left as they are, so the user's text
''' survives a format reset.
''' </summary>
Friend Sub 書式のみ初期化()

    倍率 = 100
    幅率 = 100
    スタイル = 種文字スタイル.Aはみだし
    文字位置 = 種文字位置.中中
    指定フォント名 = ""
    文字色 = Color.Black


    ' Per-kind overrides applied on top of the generic defaults. Kinds that set only a position,
    ' such as C日付 or L出来高, keep Aはみだし as their style, and kinds not listed keep 中中 with Aはみだし. For
    ' example, Eセル右 ends at 左上 with B自動縮小.
    Select Case 種別
        Case 種フォント分類用.Aタイトル : 文字位置 = 種文字位置.中中 : スタイル = 種文字スタイル.B自動縮小
        Case 種フォント分類用.Bタイトル欄 : 文字位置 = 種文字位置.中中 : スタイル = 種文字スタイル.B自動縮小
        Case 種フォント分類用.C日付 : 文字位置 = 種文字位置.中中
        Case 種フォント分類用.Dセル左 : 文字位置 = 種文字位置.左上 : スタイル = 種文字スタイル.Aはみだし
        Case 種フォント分類用.Eセル右 : 文字位置 = 種文字位置.左上 : スタイル = 種文字スタイル.B自動縮小
        Case 種フォント分類用.F上メイン : 文字位置 = 種文字位置.中下
        Case 種フォント分類用.H図形 : 文字位置 = 種文字位置.左上 : スタイル = 種文字スタイル.D枠内に表示
        Case 種フォント分類用.Iセル中 : 文字位置 = 種文字位置.中中 : スタイル = 種文字スタイル.Aはみだし
        Case 種フォント分類用.J下サブ : 文字位置 = 種文字位置.中上
        Case 種フォント分類用.Kスタンプ : 文字位置 = 種文字位置.中中
        Case 種フォント分類用.L出来高 : 文字位置 = 種文字位置.右下

    End Select
End Sub

''' <summary>
''' Font creation is delegated to 引用フォント, which receives the kind, the percent scale, the font name
''' and the zoom; 幅率 and 文字色 are not passed.
''' </summary>
Public Function 採用フォント(引親父 As 親父クラス, ズーム As Single) As Font
    Return 引親父.色線文字くん.引用フォント(種別, 倍率, 指定フォント名, ズーム)

End Function

''' <summary>
''' Same nine-way mapping as テキストアライン, but to DataGridViewContentAlignment, with MiddleCenter for
''' unknown values.
''' </summary>
Public Function DGVヨリ() As DataGridViewContentAlignment

    Select Case 文字位置
        Case 種文字位置.中上 : Return DataGridViewContentAlignment.TopCenter
        Case 種文字位置.中下 : Return DataGridViewContentAlignment.BottomCenter
        Case 種文字位置.中中 : Return DataGridViewContentAlignment.MiddleCenter
        Case 種文字位置.右上 : Return DataGridViewContentAlignment.TopRight
        Case 種文字位置.右下 : Return DataGridViewContentAlignment.BottomRight
        Case 種文字位置.右中 : Return DataGridViewContentAlignment.MiddleRight
        Case 種文字位置.左上 : Return DataGridViewContentAlignment.TopLeft
        Case 種文字位置.左下 : Return DataGridViewContentAlignment.BottomLeft
        Case 種文字位置.左中 : Return DataGridViewContentAlignment.MiddleLeft

        Case Else : Return DataGridViewContentAlignment.MiddleCenter
    End Select
End Function

''' <summary>
''' Copies only the font name, colour and scale; this instance keeps its own style, position and
''' vertical flag.
''' </summary>
Public Sub 引情報を私にセット_ウスダウン新図形(引文字情報 As テキスト情報クラス)
    指定フォント名 = 引文字情報.指定フォント名
    文字色 = 引文字情報.文字色
    倍率 = 引文字情報.倍率
End Sub
''' <summary>
''' Also takes the vertical flag and style, but keeps this instance's own 文字位置.
''' </summary>
Public Sub 引情報を私にセット_マウスダウン新工程(引文字情報 As テキスト情報クラス)
    タテ書き = 引文字情報.タテ書き
    スタイル = 引文字情報.スタイル

    指定フォント名 = 引文字情報.指定フォント名
    倍率 = 引文字情報.倍率
    文字色 = 引文字情報.文字色

End Sub
''' <summary>
''' Copies style, position, scale, font name and colour but not タテ書き; the ラベル文字 and DGV variants
''' copy the same set, while the セル variant adds タテ書き.
''' </summary>
Public Sub 引情報を私にセット(引文字情報 As テキスト情報クラス)
    スタイル = 引文字情報.スタイル
    文字位置 = 引文字情報.文字位置

    倍率 = 引文字情報.倍率
    指定フォント名 = 引文字情報.指定フォント名
    文字色 = 引文字情報.文字色


End Sub
Public Sub 引情報を私にセット_セル(引文字情報 As テキスト情報クラス)
    タテ書き = 引文字情報.タテ書き
    スタイル = 引文字情報.スタイル
    文字位置 = 引文字情報.文字位置

    倍率 = 引文字情報.倍率
    指定フォント名 = 引文字情報.指定フォント名
    文字色 = 引文字情報.文字色
End Sub
Public Sub 引情報を私にセット_ラベル文字(引文字情報 As テキスト情報クラス)
    スタイル = 引文字情報.スタイル
    文字位置 = 引文字情報.文字位置

    倍率 = 引文字情報.倍率
    指定フォント名 = 引文字情報.指定フォント名
    文字色 = 引文字情報.文字色
End Sub
Public Sub 引情報を私にセット_DGV(引文字情報 As テキスト情報クラス)
    スタイル = 引文字情報.スタイル
    文字位置 = 引文字情報.文字位置

    倍率 = 引文字情報.倍率
    指定フォント名 = 引文字情報.指定フォント名
    文字色 = 引文字情報.文字色
End Sub
''' <summary>
''' Returns a new SolidBrush on each call whenever the colour is not Color.Empty.
''' </summary>
Public Function 採用ブラシ() As Brush
    If 文字色 = Color.Empty Then Return マイブラシ_黒

    Return New SolidBrush(文字色)
End Function
''' <summary>
''' The outer choice is the vertical flag and the inner choice is the position, so 18 StringFormat
''' objects are possible; an unknown position falls back to the matching 中中 format.
''' </summary>
Public Function 採用SF() As StringFormat
    Select Case タテ書き
        Case True
            Select Case 文字位置
                Case 種文字位置.中上 : Return SF中上タテ
                Case 種文字位置.中下 : Return SF中下タテ
                Case 種文字位置.中中 : Return SF中中タテ
                Case 種文字位置.右上 : Return SF右上タテ
                Case 種文字位置.右下 : Return SF右下タテ
                Case 種文字位置.右中 : Return SF右中タテ
                Case 種文字位置.左上 : Return SF左上タテ
                Case 種文字位置.左下 : Return SF左下タテ
                Case 種文字位置.左中 : Return SF左中タテ
                Case Else : Return SF中中タテ

            End Select
        Case False
            Select Case 文字位置
                Case 種文字位置.中上 : Return SF中上
                Case 種文字位置.中下 : Return SF中下
                Case 種文字位置.中中 : Return SF中中
                Case 種文字位置.右上 : Return SF右上
                Case 種文字位置.右下 : Return SF右下
                Case 種文字位置.右中 : Return SF右中
                Case 種文字位置.左上 : Return SF左上
                Case 種文字位置.左下 : Return SF左下
                Case 種文字位置.左中 : Return SF左中
                Case Else : Return SF中中
            End Select
    End Select


    Return SF中中

End Function

''' <summary>
''' Draws a preview onto the bitmap: a white fill, then for example "フォント150%" when 倍率 is 150, using
''' this instance's colour, alignment and font at zoom 1. The Graphics created here is disposed at
''' the end.
''' </summary>
Public Sub アイコン描画(ByRef canvas As Bitmap, 引親父 As 親父クラス)
    Dim g = Graphics.FromImage(canvas)
    Dim レクト As New Rectangle(0, 0, canvas.Width, canvas.Height)
    Dim sf As StringFormat = 採用SF()
    Dim b As Brush = 採用ブラシ()
    Dim フォント As Font = 採用フォント(引親父, 1)
    Dim 表示文字列 = "フォント" & 倍率 & "%"

    Using 白ブラシ As New SolidBrush(Color.White)
        g.FillRectangle(白ブラシ, レクト)
    End Using

    g.DrawString(表示文字列, フォント, b, レクト, sf)

    g.Dispose()

End Sub

''' <summary>
''' Builds a 1000-unit box whose edge or corner sits on the anchor point, so the StringFormat
''' alignment places the text at the anchor and lets it run past any cell. For example, anchor
''' (50,80) with 右下 gives (-950,-920,1000,1000), whose bottom-right corner is (50,80); 中中 gives a
''' 2000-unit square centred on the anchor.
''' </summary>
Public Function 採用でかレクト(基点 As PointF) As RectangleF
    Dim DRレクト As RectangleF

    Dim ジャンボ As Single = 1000

    Select Case 文字位置
        Case 種文字位置.中上 : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y, ジャンボ * 2, ジャンボ)
        Case 種文字位置.右上 : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y, ジャンボ, ジャンボ)
        Case 種文字位置.左上 : DRレクト = New RectangleF(基点.X, 基点.Y, ジャンボ * 2, ジャンボ)

        Case 種文字位置.中中 : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y - ジャンボ, ジャンボ * 2, ジャンボ * 2)
        Case 種文字位置.右中 : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y - ジャンボ, ジャンボ, ジャンボ * 2)
        Case 種文字位置.左中 : DRレクト = New RectangleF(基点.X, 基点.Y - ジャンボ, ジャンボ * 2, ジャンボ * 2)

        Case 種文字位置.中下 : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y - ジャンボ, ジャンボ * 2, ジャンボ)
        Case 種文字位置.右下 : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y - ジャンボ, ジャンボ, ジャンボ)
        Case 種文字位置.左下 : DRレクト = New RectangleF(基点.X, 基点.Y - ジャンボ, ジャンボ * 2, ジャンボ)

        Case Else : DRレクト = New RectangleF(基点.X - ジャンボ, 基点.Y - ジャンボ, ジャンボ * 2, ジャンボ * 2)

    End Select

    Return DRレクト

End Function
''' <summary>
''' Returns the point of the box that matches 文字位置. The centre is a sum of halves: with Left 10 and
''' Right 110, Vセン is 5+55=60.
''' </summary>
Public Function 取得文字基点(レクト As RectangleF) As PointF
    Dim 基点 As PointF

    Dim V上 = レクト.Top
    Dim V下 = レクト.Bottom
    Dim V左 = レクト.Left
    Dim V右 = レクト.Right
    Dim Vセン = V左 / 2 + V右 / 2
    Dim Vチュウ = V上 / 2 + V下 / 2

    Select Case 文字位置
        Case 種文字位置.中上 : 基点 = New PointF(Vセン, V上)
        Case 種文字位置.中下 : 基点 = New PointF(Vセン, V下)
        Case 種文字位置.中中 : 基点 = New PointF(Vセン, Vチュウ)

        Case 種文字位置.右上 : 基点 = New PointF(V右, V上)
        Case 種文字位置.右下 : 基点 = New PointF(V右, V下)
        Case 種文字位置.右中 : 基点 = New PointF(V右, Vチュウ)

        Case 種文字位置.左上 : 基点 = New PointF(V左, V上)
        Case 種文字位置.左下 : 基点 = New PointF(V左, V下)
        Case 種文字位置.左中 : 基点 = New PointF(V左, Vチュウ)

        Case Else : 基点 = New PointF(Vセン, Vチュウ)

    End Select


    Return 基点

End Function


''' <summary>
''' Places the measured text size against the anchor in the same way 採用でかレクト does. For example, a
''' 40x20 size with 中下 at (100,100) gives (80,80,40,20). The Single coordinates are converted to
''' Integer, which in VB rounds rather than truncates.
''' </summary>
Public Function 文字列レクトP(引親父 As 親父クラス, ズームイチ As Single, 基点 As PointF, Optional タテです As Boolean = False) As Rectangle

    Dim 文字レクト As Rectangle

    Dim pSサイズ As Size = 文字列サイズP(引親父, ズームイチ, タテです)
    Dim pSワイド As Single = pSサイズ.Width
    Dim pSハイ As Single = pSサイズ.Height

    Dim pSワイドハン As Single = pSサイズ.Width / 2
    Dim pSハイハン As Single = pSサイズ.Height / 2

    Select Case 文字位置
        Case 種文字位置.中上 : 文字レクト = New Rectangle(基点.X - pSワイドハン, 基点.Y, pSワイド, pSハイ)
        Case 種文字位置.右上 : 文字レクト = New Rectangle(基点.X - pSワイド, 基点.Y, pSワイド, pSハイ)
        Case 種文字位置.左上 : 文字レクト = New Rectangle(基点.X, 基点.Y, pSワイド, pSハイ)

        Case 種文字位置.中中 : 文字レクト = New Rectangle(基点.X - pSワイドハン, 基点.Y - pSハイハン, pSワイド, pSハイ)
        Case 種文字位置.左中 : 文字レクト = New Rectangle(基点.X, 基点.Y - pSハイハン, pSワイド, pSハイ)
        Case 種文字位置.右中 : 文字レクト = New Rectangle(基点.X - pSワイド, 基点.Y - pSハイハン, pSワイド, pSハイ)

        Case 種文字位置.中下 : 文字レクト = New Rectangle(基点.X - pSワイドハン, 基点.Y - pSハイ, pSワイド, pSハイ)
        Case 種文字位置.右下 : 文字レクト = New Rectangle(基点.X - pSワイド, 基点.Y - pSハイ, pSワイド, pSハイ)
        Case 種文字位置.左下 : 文字レクト = New Rectangle(基点.X, 基点.Y - pSハイ, pSワイド, pSハイ)

        Case Else : 文字レクト = New Rectangle(基点.X - pSワイドハン, 基点.Y - pSハイハン, pSワイド, pSハイ)
    End Select


    Return 文字レクト

End Function


''' <summary>
''' Measures with the shared 共有G rather than a caller's Graphics, so the result does not depend on
''' the target surface. The origin (1000,1000) does not affect the size. When タテです is set, the text
''' is first made full-width to match how vertical text is drawn.
''' </summary>
Public Function 文字列サイズP(引親父 As 親父クラス, ズームイチ As Single, Optional タテです As Boolean = False) As Size
    Dim 使用フォント As Font = 採用フォント(引親父, ズームイチ)

    Dim Vサイズ As SizeF
    Dim 使用SF As StringFormat = 採用SF()
    Dim 文字列サイズ As Size


    If タテです = True Then
        Dim VタテStr As String

        VタテStr = StrConv(文字列, VbStrConv.Wide)
        Vサイズ = 共有メモリ.共有G.MeasureString(VタテStr, 使用フォント, New Point(1000, 1000), 使用SF)
    Else
        Vサイズ = 共有メモリ.共有G.MeasureString(文字列, 使用フォント, New Point(1000, 1000), 使用SF)
    End If

    文字列サイズ = New Size(Vサイズ.Width, Vサイズ.Height)

    Return 文字列サイズ
End Function
''' <summary>
''' Entry point for box-based drawing. A non-positive box or empty text draws nothing. The margin is
''' 文字余白M × 比率m2p × zoom and is taken from every side.
''' </summary>
Public Sub 文字描画_レクト指定(ByRef g As Graphics, レクト As RectangleF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False)
    If レクト.Width <= 0 Then Exit Sub
    If レクト.Height <= 0 Then Exit Sub

    If 文字列 = "" Then Exit Sub

    Dim 余白 As Single = 引親父.アプリ設定.文字余白M * 比率m2p * ズーム

    Dim V上 = レクト.Top + 余白
    Dim V左 = レクト.Left + 余白
    Dim V高 = レクト.Height - 余白 * 2
    Dim V幅 = レクト.Width - 余白 * 2

    ' Only a negative inner size is raised to 1; an inner size of exactly 0 passes through
    ' unchanged.
    If V高 < 0 Then V高 = 1
    If V幅 < 0 Then V幅 = 1


    Dim 新レクト As RectangleF
    ' Printing keeps fractional coordinates, while screen drawing rounds each value with CInt (to
    ' nearest, halves to even).
    If 印刷です = True Then
        新レクト = New RectangleF(V左, V上, V幅, V高)
    Else
        新レクト = New RectangleF(CInt(V左), CInt(V上), CInt(V幅), CInt(V高))
    End If

    ' B自動縮小 receives the original box rather than the margin-reduced one, and Aはみだし uses only the
    ' anchor point of the reduced box. Styles not listed draw nothing.
    Select Case スタイル
        Case 種文字スタイル.Aはみだし
            Dim 基点 As PointF = 取得文字基点(新レクト)
            文字描画_基点指定はみ出し(g, 基点, 引親父, ズーム, 印刷です, 折り返す)
        Case 種文字スタイル.B自動縮小
            文字描画_レクト内縮小(g, レクト, 引親父, ズーム, 印刷です, 折り返す)
        Case 種文字スタイル.C下に伸ばす
            文字描画_下に伸ばす(g, 新レクト, 引親父, ズーム, 印刷です, 折り返す)
        Case 種文字スタイル.D枠内に表示
            文字描画_枠内に表示(g, 新レクト, 引親父, ズーム, 印刷です, 折り返す)
        Case 種文字スタイル.Eストレッチ
            文字描画_ストレッチ(g, 新レクト, 引親父, ズーム, 印刷です, 折り返す)

        Case 種文字スタイル.G縦文字
            タテ書き = True
            文字描画_はみ出して縦書き(g, 新レクト, 引親父, ズーム, 印刷です, 折り返す)

    End Select

End Sub
''' <summary>
''' Builds taS only when タテ書き is True; the G縦文字 path sets that flag just before calling here.
''' </summary>
Public Sub 文字描画_はみ出して縦書き(ByRef g As Graphics, レクト As RectangleF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False)
    If 文字列 = "" Then Exit Sub
    Dim b As Brush = 採用ブラシ()
    Dim f As Font = 採用フォント(引親父, ズーム)

    Dim sf As StringFormat = 採用SF()

    Dim taS As String = ""
    Dim 基点 As PointF = 取得文字基点(レクト)
    Dim DRレクト As RectangleF = 採用でかレクト(基点)
    If タテ書き Then
        taS = StrConv(文字列, VbStrConv.Wide)
    End If
    g.DrawString(taS, f, b, DRレクト, sf)
End Sub
''' <summary>
''' Draws inside the given box, where the StringFormat decides wrapping and clipping; vertical text
''' skips placeholder replacement.
''' </summary>
Public Sub 文字描画_枠内に表示(ByRef g As Graphics, レクト As RectangleF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False)
    If 文字列 = "" Then Exit Sub
    Dim b As Brush = 採用ブラシ()
    Dim f As Font = 採用フォント(引親父, ズーム)

    Dim sf As StringFormat = 採用SF()

    Dim taS As String

    If タテ書き Then
        taS = StrConv(文字列, VbStrConv.Wide)
    Else

        taS = 特定文字置換(文字列)
    End If

    g.DrawString(taS, f, b, レクト, sf)

End Sub
Public Sub 文字描画_下に伸ばす(ByRef g As Graphics, レクト As RectangleF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False)

    If 文字列 = "" Then Exit Sub
    Dim b As Brush = 採用ブラシ()
    Dim f As Font = 採用フォント(引親父, ズーム)

    Dim sf As StringFormat = 採用SF()

    ' Keeps the width but replaces the height with 1000, so wrapped lines can continue below the
    ' box.
    Dim 新レクト As New RectangleF(レクト.Left, レクト.Top, レクト.Width, 1000)

    Dim taS As String

    If タテ書き Then
        taS = StrConv(文字列, VbStrConv.Wide)
    Else
        taS = 特定文字置換(文字列)

    End If

    g.DrawString(taS, f, b, 新レクト, sf)


End Sub


''' <summary>
''' Each Replace substitutes every occurrence of its token, and the match is case-sensitive, so
''' "(=today)" is left unchanged.
''' </summary>
Public Function 特定文字置換(引文字列 As String) As String

    Dim 新文字列 As String = 引文字列

    新文字列 = 新文字列.Replace("(=TODAY)", 置換文字列今日)
    新文字列 = 新文字列.Replace("(=TOMORROW)", 置換文字列明日)
    新文字列 = 新文字列.Replace("(=START)", 置換文字列開始)
    新文字列 = 新文字列.Replace("(=END)", 置換文字列終了)
    Return 新文字列
End Function

''' <summary>
''' Draws if either the text or 引日数文字列 is non-empty. The day string goes on its own line above the
''' text: "3" and "A" draw as "3", LF, "A".
''' </summary>
Public Sub 文字描画_基点指定はみ出し(ByRef g As Graphics, 基点 As PointF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False, Optional 引日数文字列 As String = "")

    If 文字列 = "" And 引日数文字列 = "" Then Exit Sub
    Dim b As Brush = 採用ブラシ()
    Dim f As Font = 採用フォント(引親父, ズーム)

    Dim sf As StringFormat = 採用SF()

    Dim DRレクト As RectangleF = 採用でかレクト(基点)

    Dim taS As String

    If タテ書き Then
        taS = StrConv(文字列, VbStrConv.Wide)
    Else
        taS = 特定文字置換(文字列)
    End If

    If 引日数文字列 <> "" Then
        If taS = "" Then
            taS = 引日数文字列
        Else
            taS = 引日数文字列 & vbLf & taS
        End If
    End If


    g.DrawString(taS, f, b, DRレクト, sf)


End Sub
''' <summary>
''' Shrinks the font until the measured size plus 2 units fits the box in both directions.
''' </summary>
Public Sub 文字描画_レクト内縮小(ByRef g As Graphics, レクト As RectangleF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False)
    If 文字列 = "" Then Exit Sub
    Dim b As Brush = 採用ブラシ()
    Dim f As Font = 採用フォント(引親父, ズーム)

    Dim sf As StringFormat = 採用SF()

    Dim あらたなフォントサイズ As Single = f.Size
    If あらたなフォントサイズ < 0 Then
        MsgBox("まいなすになりました")
        MsgBox(あらたなフォントサイズ)

    End If

    Dim 仮 = f.FontFamily.Name


    Dim ぎり = False


    'フォントサイズを小さくして収まるサイズを探る
    Dim わっかーサイズ As SizeF = レクト.Size
    Dim 元フォント As Font = f
    Dim taS As String
    If タテ書き Then
        taS = StrConv(文字列, VbStrConv.Wide)
    Else
        taS = 特定文字置換(文字列)
    End If
    ' A box under 2 units can never hold the measured size plus 2, so the size is kept.
    If レクト.Width < 2 OrElse レクト.Height < 2 Then ぎり = True
    ' Each pass cuts the size by 5%, for example 10 to 9.5 to 9.025, and remeasures with the newly
    ' created font.
    While ぎり = False
        わっかーサイズ = g.MeasureString(taS, f, New Point(0, 0), sf).ToSize() + New Size(2, 2)


        If わっかーサイズ.Width > レクト.Width OrElse わっかーサイズ.Height > レクト.Height Then
            ぎり = False

            If あらたなフォントサイズ < 0 Then
                MsgBox("まいなすになりました")
                MsgBox(あらたなフォントサイズ)

            End If

            あらたなフォントサイズ *= 0.95


            ' Disposes each intermediate font but never the one from 採用フォント. New Font(name, size)
            ' uses Regular style and points, so bold or italic from the original is not carried
            ' over.
            If f IsNot 元フォント Then f.Dispose()
            f = New Font(仮, あらたなフォントサイズ)
        Else
            ぎり = True
        End If
    End While

    g.DrawString(taS, f, b, レクト, sf)
    If f IsNot 元フォント Then f.Dispose()


End Sub

''' <summary>
''' If the text overflows the box, it shrinks by 5% steps as in 文字描画_レクト内縮小. Otherwise it grows by
''' 5% per pass until it overflows, then shrinks once: a fitting 10 grows to 10.5, overflows, and
''' ends at 9.975.
''' </summary>
Public Sub 文字描画_ストレッチ(ByRef g As Graphics, レクト As RectangleF, 引親父 As 親父クラス, ズーム As Single, 印刷です As Boolean, Optional 折り返す As Boolean = False)
    If 文字列 = "" Then Exit Sub
    Dim b As Brush = 採用ブラシ()
    Dim f As Font = 採用フォント(引親父, ズーム)

    Dim sf As StringFormat = 採用SF()

    Dim あらたなフォントサイズ As Single = f.Size


    Dim 仮 = f.FontFamily.Name


    Dim ぎり = False
    Dim 逆ぎり = False
    Dim 元フォント As Font = f
    ' A box under 2 units can never hold the measured size plus 2, so the size is kept.
    If レクト.Width < 2 OrElse レクト.Height < 2 Then ぎり = True


    'フォントサイズを小さくして収まるサイズを探る
    Dim わっかーサイズ As SizeF = レクト.Size


    ' Placeholders are replaced even for vertical text here, and the text is not converted to
    ' full-width.
    Dim つっちーず As String = 特定文字置換(文字列)
    わっかーサイズ = g.MeasureString(つっちーず, f, New Point(0, 0), sf).ToSize() + New Size(2, 2)

    If わっかーサイズ.Width > レクト.Width OrElse わっかーサイズ.Height > レクト.Height Then

        While ぎり = False
            わっかーサイズ = g.MeasureString(つっちーず, f, New Point(0, 0), sf).ToSize() + New Size(2, 2)


            If わっかーサイズ.Width > レクト.Width OrElse わっかーサイズ.Height > レクト.Height Then
                ぎり = False
                あらたなフォントサイズ *= 0.95
                If f IsNot 元フォント Then f.Dispose()
                f = New Font(仮, あらたなフォントサイズ)
            Else
                ぎり = True
            End If
        End While

    Else
        ' 逆ぎり becomes True only after an overflow, so the loop ends right after that one 5%
        ' reduction.
        While 逆ぎり = False
            わっかーサイズ = g.MeasureString(つっちーず, f, New Point(0, 0), sf).ToSize() + New Size(2, 2)


            If わっかーサイズ.Width > レクト.Width OrElse わっかーサイズ.Height > レクト.Height Then
                逆ぎり = True
                あらたなフォントサイズ *= 0.95
                If f IsNot 元フォント Then f.Dispose()
                f = New Font(仮, あらたなフォントサイズ)
            Else
                逆ぎり = False
                あらたなフォントサイズ *= 1.05
                If f IsNot 元フォント Then f.Dispose()
                f = New Font(仮, あらたなフォントサイズ)

            End If
        End While
    End If


    g.DrawString(つっちーず, f, b, レクト, sf)
    If f IsNot 元フォント Then f.Dispose()
End Sub
End Class
