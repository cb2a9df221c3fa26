''' <summary>
''' A dialog for choosing the border lines of a cell range: clicking a style swatch stores it in
''' パブ線種, and edge buttons, preset buttons or clicks on the PB1 preview then write that style into
''' the matching edge field of 罫線くん. After every change 画面更新 hides controls that do not apply under
''' the three 判定 flags, redraws the preview (grey guide stubs plus each stored edge) and repaints
''' every swatch with the current style outlined in black. The close buttons set the public flags
''' 変更しました or 各部編集します and close the form, leaving 罫線くん holding the chosen edges.
''' </summary>
Public Class ダイアログプロパティ_罫線
    ''' <summary>
    ''' Starts at Z規定値, which 罫線ボタン切り替え and the three preset handlers treat as "no style chosen yet"
    ''' and refuse to store.
    ''' </summary>
    Public パブ線種 As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値

    Private 上 As Boolean = False
    Private 下 As Boolean = False
    Private 左 As Boolean = False
    Private 右 As Boolean = False
    Private タ As Boolean = False
    Private ヨ As Boolean = False

    ''' <summary>
    ''' Each flips on every click of its preset button, choosing fill on one click and clear on the
    ''' next; it records only the last preset click, not what the edges currently hold.
    ''' </summary>
    Private プリセット外 As Boolean = False
    Private プリセット内 As Boolean = False

    Public 罫線くん As New 罫線セットクラス

    ''' <summary>
    ''' Junctions of the preview grid at x 10, 70, 140 and y 10, 50, 90; 基準線を引く draws 5-pixel grey
    ''' stubs out of each.
    ''' </summary>
    Private 基準位置左上 As New Point(10, 10)
    Private 基準位置左中 As New Point(10, 50)
    Private 基準位置左下 As New Point(10, 90)
    Private 基準位置中上 As New Point(70, 10)
    Private 基準位置中下 As New Point(70, 90)
    Private 基準位置右上 As New Point(140, 10)
    Private 基準位置右中 As New Point(140, 50)
    Private 基準位置右下 As New Point(140, 90)

    ''' <summary>
    ''' Edge endpoints are moved 1 pixel inward from the outer guide junctions (10→11, 140→139,
    ''' 90→89), so stored edges sit just inside the corner stubs; the middle coordinates 70 and 50
    ''' are unchanged.
    ''' </summary>
    Private 描画位置左上 As New Point(11, 11)
    Private 描画位置左中 As New Point(11, 50)
    Private 描画位置左下 As New Point(11, 89)
    Private 描画位置中上 As New Point(70, 11)
    Private 描画位置中下 As New Point(70, 89)
    Private 描画位置右上 As New Point(139, 11)
    Private 描画位置右中 As New Point(139, 50)
    Private 描画位置右下 As New Point(139, 89)

    Private 参親父 As 親父クラス

    Public 変更しました As Boolean = False
    Public 各部編集します As Boolean = False

    ''' <summary>
    ''' Set once by the constructor: row mode removes every vertical edge and the whole-range
    ''' presets, one row removes the middle horizontal edge, and one cell removes the middle
    ''' vertical edge from buttons, preview and click handling.
    ''' </summary>
    Public 判定行モードです As Boolean = False
    Public 判定一行です As Boolean = False
    Public 判定一セルです As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before 画面更新 so the controls exist, and the flags are assigned
    ''' before it because both the hiding and the drawing read them.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 引行モードです As Boolean, 引一行です As Boolean, 引一セルです As Boolean)
        InitializeComponent()

        判定行モードです = 引行モードです
        判定一行です = 引一行です
        判定一セルです = 引一セルです

        参親父 = 引親父
        画面更新()
    End Sub
    ''' <summary>
    ''' Controls are only hidden here and never made visible again, so changing the flags after
    ''' construction would not bring a button back.
    ''' </summary>
    Public Sub 画面更新()

        If 判定行モードです Then
            B全体なし.Visible = False
            B全体外.Visible = False
            B全体内.Visible = False

            btn左.Visible = False
            btnタテ.Visible = False
            btn右.Visible = False
        End If
        If 判定一行です Then
            btnヨコ.Visible = False
        End If
        If 判定一セルです Then
            btnタテ.Visible = False
        End If

        中央パネル描画()
        線種パネル描画()
    End Sub
    Public Sub 中央パネル描画()
        ' A fresh bitmap sized to PB1 is drawn each time; guides go down first, so stored edges
        ' are painted over them.
        Dim bmp As New Bitmap(PB1.Width, PB1.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim ペン As Pen = New Pen(Color.Gray, 1)
        基準線を引く(g, ペン)

        描画上線(g)
        ' Edges removed by the mode flags are not drawn even if 罫線くん holds a style for them, for
        ' example after B全体なし sets all six.
        If 判定一行です = False Then
            描画中ヨコ(g)
        End If
        描画下線(g)
        If 判定行モードです = False Then
            描画左線(g)
            描画右線(g)
            If 判定一セルです = False Then
                描画中タテ(g)
            End If
        End If


        g.Dispose()
        ペン.Dispose()
        ' The new image is assigned before the old one is disposed, so PB1 never displays a
        ' disposed bitmap and repeated redraws do not pile up undisposed images.
        Dim 旧画像 As Image = PB1.Image
        PB1.Image = bmp
        If 旧画像 IsNot Nothing Then 旧画像.Dispose()

    End Sub
    ''' <summary>
    ''' Only stores the style; each caller follows with 画面更新 so the swatch outline and preview catch
    ''' up.
    ''' </summary>
    Public Sub 切替線種(線種 As 宣言.種線アプリ選択)
        パブ線種 = 線種

    End Sub

    Public Sub 線種パネル描画()
        ' Every swatch border is first reset to white and only the one matching パブ線種 turns black,
        ' so at most one is outlined; Z規定値 has no case, leaving none outlined.
        Dim 背景色 As Color = Color.White
        Dim 枠線色 As Color = Color.Black
        ChAなし.FlatAppearance.BorderColor = 背景色
        ChB極細.FlatAppearance.BorderColor = 背景色
        ChC細線.FlatAppearance.BorderColor = 背景色
        ChD中線.FlatAppearance.BorderColor = 背景色
        ChE太線.FlatAppearance.BorderColor = 背景色
        ChF極太.FlatAppearance.BorderColor = 背景色
        ChG薄い点線.FlatAppearance.BorderColor = 背景色
        ChH細い点線.FlatAppearance.BorderColor = 背景色
        ChI太い点線.FlatAppearance.BorderColor = 背景色
        ChJ破線.FlatAppearance.BorderColor = 背景色
        ChK長い破線.FlatAppearance.BorderColor = 背景色
        ChL一点鎖線.FlatAppearance.BorderColor = 背景色
        ChM二点鎖線.FlatAppearance.BorderColor = 背景色
        ChN二重線.FlatAppearance.BorderColor = 背景色
        ChX枠線.FlatAppearance.BorderColor = 背景色


        ChAなし.BackColor = Color.PeachPuff

        Select Case パブ線種
            Case 宣言.種線アプリ選択.Aなし
                ChAなし.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.B極細
                ChB極細.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.C細線
                ChC細線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.D中線
                ChD中線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.E太線
                ChE太線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.F極太
                ChF極太.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.G薄い点線
                ChG薄い点線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.H細い点線
                ChH細い点線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.I太い点線
                ChI太い点線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.J破線
                ChJ破線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.K長い破線
                ChK長い破線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.L一点鎖線
                ChL一点鎖線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.M二点鎖線
                ChM二点鎖線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.N二重線
                ChN二重線.FlatAppearance.BorderColor = 枠線色
            Case 宣言.種線アプリ選択.Xタテヨコ罫線
                ChX枠線.FlatAppearance.BorderColor = 枠線色
        End Select

        線種描画(ChAなし, 宣言.種線アプリ選択.Aなし)
        線種描画(ChB極細, 宣言.種線アプリ選択.B極細)
        線種描画(ChC細線, 宣言.種線アプリ選択.C細線)
        線種描画(ChD中線, 宣言.種線アプリ選択.D中線)
        線種描画(ChE太線, 宣言.種線アプリ選択.E太線)
        線種描画(ChF極太, 宣言.種線アプリ選択.F極太)
        線種描画(ChG薄い点線, 宣言.種線アプリ選択.G薄い点線)
        線種描画(ChH細い点線, 宣言.種線アプリ選択.H細い点線)
        線種描画(ChI太い点線, 宣言.種線アプリ選択.I太い点線)
        線種描画(ChJ破線, 宣言.種線アプリ選択.J破線)
        線種描画(ChK長い破線, 宣言.種線アプリ選択.K長い破線)
        線種描画(ChL一点鎖線, 宣言.種線アプリ選択.L一点鎖線)
        線種描画(ChM二点鎖線, 宣言.種線アプリ選択.M二点鎖線)
        線種描画(ChN二重線, 宣言.種線アプリ選択.N二重線)
        線種描画(ChX枠線, 宣言.種線アプリ選択.Xタテヨコ罫線)

    End Sub
    ''' <summary>
    ''' Each call overwrites the chosen edge in 罫線くん with the current line style, or with Aなし (line
    ''' removed) when 有無指定 is 0, so pressing the same edge again does not clear it. While the
    ''' style is still Z規定値, nothing is stored.
    ''' </summary>
    Public Sub 罫線ボタン切り替え(罫線位置 As 宣言.種罫線位置, Optional 有無指定 As Integer = -1)
        ' Checked before building the value, so nothing is stored until a swatch has been picked.
        If パブ線種 = 宣言.種線アプリ選択.Z規定値 Then
            MsgBox("先に線種を選んでください")
            Exit Sub
        End If


        ' The default -1 and the value 1 passed by the presets both store the current style; only
        ' 0 stores Aなし, e.g. the second B全体外 click passes 0 and the four outer edges become Aなし.
        Dim 値 As 宣言.種線アプリ選択 = パブ線種
        If 有無指定 = 0 Then 値 = 宣言.種線アプリ選択.Aなし

        Select Case 罫線位置
            Case 宣言.種罫線位置.上
                罫線くん.上 = 値
            Case 宣言.種罫線位置.下
                罫線くん.下 = 値
            Case 宣言.種罫線位置.左
                罫線くん.左 = 値
            Case 宣言.種罫線位置.右
                罫線くん.右 = 値
            Case 宣言.種罫線位置.タ
                罫線くん.タ = 値
            Case 宣言.種罫線位置.ヨ
                罫線くん.ヨ = 値

        End Select
    End Sub
    ''' <summary>
    ''' Each edge button stores the current style into one edge and redraws; the stored value is
    ''' replaced, not toggled.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btn上.Click

        罫線ボタン切り替え(宣言.種罫線位置.上)
        画面更新()

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles btnヨコ.Click

        罫線ボタン切り替え(宣言.種罫線位置.ヨ)
        画面更新()

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles btn下.Click
        罫線ボタン切り替え(宣言.種罫線位置.下)
        画面更新()

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles btn左.Click
        罫線ボタン切り替え(宣言.種罫線位置.左)
        画面更新()

    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles btnタテ.Click

        罫線ボタン切り替え(宣言.種罫線位置.タ)
        画面更新()

    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles btn右.Click
        罫線ボタン切り替え(宣言.種罫線位置.右)
        画面更新()

    End Sub
    ''' <summary>
    ''' The guard is repeated here so a missing style shows one message instead of one from each of
    ''' the six calls below; all six edges are cleared regardless of the mode flags.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles B全体なし.Click
        If パブ線種 = 宣言.種線アプリ選択.Z規定値 Then
            MsgBox("先に線種を選んでください")
            Exit Sub
        End If

        罫線ボタン切り替え(宣言.種罫線位置.上, 0)
        罫線ボタン切り替え(宣言.種罫線位置.下, 0)
        罫線ボタン切り替え(宣言.種罫線位置.左, 0)
        罫線ボタン切り替え(宣言.種罫線位置.右, 0)
        罫線ボタン切り替え(宣言.種罫線位置.ヨ, 0)
        罫線ボタン切り替え(宣言.種罫線位置.タ, 0)
        画面更新()

    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles B全体外.Click
        If パブ線種 = 宣言.種線アプリ選択.Z規定値 Then
            MsgBox("先に線種を選んでください")
            Exit Sub
        End If
        ' 1 fills the four outer edges with the current style and 0 clears them, alternating per
        ' click through プリセット外.
        Dim 整数 As Integer
        Select Case プリセット外
            Case False
                プリセット外 = True
                整数 = 1
            Case True
                プリセット外 = False
                整数 = 0

        End Select

        罫線ボタン切り替え(宣言.種罫線位置.上, 整数)
        罫線ボタン切り替え(宣言.種罫線位置.下, 整数)
        罫線ボタン切り替え(宣言.種罫線位置.左, 整数)
        罫線ボタン切り替え(宣言.種罫線位置.右, 整数)
        画面更新()
    End Sub
    ''' <summary>
    ''' Same alternating fill and clear as the outer preset, applied to the middle vertical and
    ''' middle horizontal edges through プリセット内.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles B全体内.Click
        If パブ線種 = 宣言.種線アプリ選択.Z規定値 Then
            MsgBox("先に線種を選んでください")
            Exit Sub
        End If
        Dim 整数 As Integer
        Select Case プリセット内
            Case False
                プリセット内 = True
                整数 = 1
            Case True
                プリセット内 = False
                整数 = 0
        End Select

        罫線ボタン切り替え(宣言.種罫線位置.タ, 整数)
        罫線ボタン切り替え(宣言.種罫線位置.ヨ, 整数)
        画面更新()
    End Sub

    ''' <summary>
    ''' The four corners always get stubs; the top and bottom middle junctions get them only when a
    ''' middle vertical line can exist, and the left and right middle junctions only when a middle
    ''' horizontal line can exist.
    ''' </summary>
    Public Sub 基準線を引く(ByRef g As Graphics, p As Pen)
        If 判定行モードです = False And 判定一セルです = False Then
            線を引く中上(基準位置中上, p, g)
            線を引く中下(基準位置中下, p, g)
        End If
        If 判定一行です = False Then
            線を引く左中(基準位置左中, p, g)
            線を引く右中(基準位置右中, p, g)
        End If
        線を引く左上(基準位置左上, p, g)
        線を引く左下(基準位置左下, p, g)
        線を引く右上(基準位置右上, p, g)
        線を引く右下(基準位置右下, p, g)
    End Sub
    ''' <summary>
    ''' Repaints one swatch as a line across its middle using the same screen pen the preview uses;
    ''' with height 20 a single line sits at y 10 and a double line at y 9 and 11.
    ''' </summary>
    Public Sub 線種描画(ボックス As CheckBox, 線種 As 宣言.種線アプリ選択)
        Dim bmp As New Bitmap(ボックス.Width, ボックス.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)

        Dim ペン As Pen = オーナー描画.取得画面ペンモノクロ(線種)

        ボックス.Text = ""


        Select Case 線種
            Case 宣言.種線アプリ選択.N二重線

                Dim 始点1 As New Point(0, CInt(ボックス.Height / 2 - 1))
                Dim 終点1 As New Point(ボックス.Width, CInt(ボックス.Height / 2 - 1))
                Dim 始点2 As New Point(0, CInt(ボックス.Height / 2 + 1))
                Dim 終点2 As New Point(ボックス.Width, CInt(ボックス.Height / 2 + 1))
                g.DrawLine(ペン, 始点1, 終点1)
                g.DrawLine(ペン, 始点2, 終点2)
            Case Else
                Dim 始点 As New Point(0, CInt(ボックス.Height / 2))
                Dim 終点 As New Point(ボックス.Width, CInt(ボックス.Height / 2))
                g.DrawLine(ペン, 始点, 終点)
                ' Text is blanked for every swatch above and set to "なし" only for the Aなし swatch.
                If 線種 = 宣言.種線アプリ選択.Aなし Then ボックス.Text = "なし"

        End Select

        ' Same swap-then-dispose order as the preview, so the checkbox never holds a disposed
        ' image.
        g.Dispose()
        Dim 旧画像 As Image = ボックス.Image
        ボックス.Image = bmp
        If 旧画像 IsNot Nothing Then 旧画像.Dispose()

    End Sub
    ''' <summary>
    ''' Each 線を引く method draws 5-pixel stubs from the junction in the directions its name's corner
    ''' or side implies; here up and left, e.g. (10,5)–(10,10) and (5,10)–(10,10).
    ''' </summary>
    Public Sub 線を引く左上(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置上(基準位置), 基準位置)
        g.DrawLine(p, 位置左(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く左中(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置上(基準位置), 基準位置)
        g.DrawLine(p, 位置左(基準位置), 基準位置)
        g.DrawLine(p, 位置下(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く左下(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置左(基準位置), 基準位置)
        g.DrawLine(p, 位置下(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く中上(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置右(基準位置), 基準位置)
        g.DrawLine(p, 位置左(基準位置), 基準位置)
        g.DrawLine(p, 位置上(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く中下(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置右(基準位置), 基準位置)
        g.DrawLine(p, 位置左(基準位置), 基準位置)
        g.DrawLine(p, 位置下(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く右上(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置上(基準位置), 基準位置)
        g.DrawLine(p, 位置右(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く右中(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置上(基準位置), 基準位置)
        g.DrawLine(p, 位置右(基準位置), 基準位置)
        g.DrawLine(p, 位置下(基準位置), 基準位置)
    End Sub
    Public Sub 線を引く右下(基準位置 As Point, p As Pen, ByRef g As Graphics)
        g.DrawLine(p, 位置右(基準位置), 基準位置)
        g.DrawLine(p, 位置下(基準位置), 基準位置)
    End Sub

    ''' <summary>
    ''' An edge still at Z規定値 is not drawn; N二重線 goes to 二重線描画, other styles draw one line, e.g. the
    ''' top edge from (11,11) to (139,11).
    ''' </summary>
    Public Sub 描画上線(ByRef g As Graphics)
        If 罫線くん.上 = 宣言.種線アプリ選択.Z規定値 Then Exit Sub
        Dim p As Pen = オーナー描画.取得画面ペンモノクロ(罫線くん.上)
        Select Case 罫線くん.上
            Case 宣言.種線アプリ選択.N二重線
                二重線描画(g, p, 描画位置左上, 描画位置右上)
                Exit Sub
        End Select

        g.DrawLine(p, 描画位置左上, 描画位置右上)
    End Sub
    ''' <summary>
    ''' Vertical segments are doubled by shifting X by ±1 and horizontal ones by shifting Y by ±1;
    ''' the top edge from (11,11) to (139,11) becomes lines at y 10 and y 12.
    ''' </summary>
    Public Sub 二重線描画(ByRef g As Graphics, p As Pen, 点1 As Point, 点2 As Point)
        Dim 一始点1 As Point
        Dim 一終点1 As Point
        Dim 一始点2 As Point
        Dim 一終点2 As Point
        If 点1.X = 点2.X Then
            一始点1 = New Point(点1.X - 1, 点1.Y)
            一終点1 = New Point(点2.X - 1, 点2.Y)
            一始点2 = New Point(点1.X + 1, 点1.Y)
            一終点2 = New Point(点2.X + 1, 点2.Y)
        ElseIf 点1.Y = 点2.Y Then
            一始点1 = New Point(点1.X, 点1.Y - 1)
            一終点1 = New Point(点2.X, 点2.Y - 1)
            一始点2 = New Point(点1.X, 点1.Y + 1)
            一終点2 = New Point(点2.X, 点2.Y + 1)
        Else

        End If
        g.DrawLine(p, 一始点1, 一終点1)
        g.DrawLine(p, 一始点2, 一終点2)
    End Sub
    ''' <summary>
    ''' Bottom edge from (11,89) to (139,89), doubled at y 88 and 90.
    ''' </summary>
    Public Sub 描画下線(ByRef g As Graphics)
        If 罫線くん.下 = 宣言.種線アプリ選択.Z規定値 Then Exit Sub
        Dim p As Pen = オーナー描画.取得画面ペンモノクロ(罫線くん.下)
        Select Case 罫線くん.下
            Case 宣言.種線アプリ選択.N二重線
                二重線描画(g, p, 描画位置左下, 描画位置右下)
                Exit Sub
        End Select

        g.DrawLine(p, 描画位置左下, 描画位置右下)
    End Sub
    ''' <summary>
    ''' Left edge from (11,11) to (11,89), doubled at x 10 and 12.
    ''' </summary>
    Public Sub 描画左線(ByRef g As Graphics)
        If 罫線くん.左 = 宣言.種線アプリ選択.Z規定値 Then Exit Sub
        Dim p As Pen = オーナー描画.取得画面ペンモノクロ(罫線くん.左)
        Select Case 罫線くん.左
            Case 宣言.種線アプリ選択.N二重線
                二重線描画(g, p, 描画位置左上, 描画位置左下)
                Exit Sub
        End Select

        g.DrawLine(p, 描画位置左上, 描画位置左下)
    End Sub
    ''' <summary>
    ''' Right edge from (139,11) to (139,89), doubled at x 138 and 140.
    ''' </summary>
    Public Sub 描画右線(ByRef g As Graphics)
        If 罫線くん.右 = 宣言.種線アプリ選択.Z規定値 Then Exit Sub
        Dim p As Pen = オーナー描画.取得画面ペンモノクロ(罫線くん.右)
        Select Case 罫線くん.右
            Case 宣言.種線アプリ選択.N二重線
                二重線描画(g, p, 描画位置右上, 描画位置右下)
                Exit Sub
        End Select

        g.DrawLine(p, 描画位置右上, 描画位置右下)
    End Sub
    ''' <summary>
    ''' Middle vertical edge from (70,11) to (70,89); called only outside row mode and single-cell
    ''' mode.
    ''' </summary>
    Public Sub 描画中タテ(ByRef g As Graphics)
        If 罫線くん.タ = 宣言.種線アプリ選択.Z規定値 Then Exit Sub
        Dim p As Pen = オーナー描画.取得画面ペンモノクロ(罫線くん.タ)
        Select Case 罫線くん.タ
            Case 宣言.種線アプリ選択.N二重線
                二重線描画(g, p, 描画位置中上, 描画位置中下)
                Exit Sub
        End Select

        g.DrawLine(p, 描画位置中上, 描画位置中下)
    End Sub
    ''' <summary>
    ''' Middle horizontal edge from (11,50) to (139,50); called only when the range is not a single
    ''' row.
    ''' </summary>
    Public Sub 描画中ヨコ(ByRef g As Graphics)
        If 罫線くん.ヨ = 宣言.種線アプリ選択.Z規定値 Then Exit Sub
        Dim p As Pen = オーナー描画.取得画面ペンモノクロ(罫線くん.ヨ)
        Select Case 罫線くん.ヨ
            Case 宣言.種線アプリ選択.N二重線
                二重線描画(g, p, 描画位置左中, 描画位置右中)
                Exit Sub
        End Select

        g.DrawLine(p, 描画位置左中, 描画位置右中)
    End Sub
    ''' <summary>
    ''' Point is a structure, so the offset applies to a copy and the passed junction stays
    ''' unchanged; 位置上((10,10)) returns (10,5).
    ''' </summary>
    Public Function 位置上(基準位置 As Point) As Point
        Dim 点 As New Point(基準位置.X, 基準位置.Y)
        点.Offset(0, -5)
        Return 点
    End Function
    Public Function 位置左(基準位置 As Point) As Point
        Dim 点 As New Point(基準位置.X, 基準位置.Y)
        点.Offset(-5, 0)
        Return 点
    End Function
    Public Function 位置下(基準位置 As Point) As Point
        Dim 点 As New Point(基準位置.X, 基準位置.Y)
        点.Offset(0, 5)
        Return 点
    End Function
    Public Function 位置右(基準位置 As Point) As Point
        Dim 点 As New Point(基準位置.X, 基準位置.Y)
        点.Offset(5, 0)
        Return 点
    End Function

    ''' <summary>
    ''' Each swatch handler only changes the selected style and redraws; no edge changes until an
    ''' edge is clicked.
    ''' </summary>
    Private Sub ChA_MouseDown(sender As Object, e As MouseEventArgs) Handles ChAなし.MouseDown
        切替線種(宣言.種線アプリ選択.Aなし)
        画面更新()
    End Sub

    Private Sub ChB_MouseDown(sender As Object, e As MouseEventArgs) Handles ChB極細.MouseDown
        切替線種(宣言.種線アプリ選択.B極細)
        画面更新()
    End Sub

    Private Sub ChC_MouseDown(sender As Object, e As MouseEventArgs) Handles ChC細線.MouseDown
        切替線種(宣言.種線アプリ選択.C細線)
        画面更新()
    End Sub

    Private Sub ChD_MouseDown(sender As Object, e As MouseEventArgs) Handles ChD中線.MouseDown
        切替線種(宣言.種線アプリ選択.D中線)
        画面更新()
    End Sub

    Private Sub ChE_MouseDown(sender As Object, e As MouseEventArgs) Handles ChE太線.MouseDown
        切替線種(宣言.種線アプリ選択.E太線)
        画面更新()
    End Sub

    Private Sub ChF_MouseDown(sender As Object, e As MouseEventArgs) Handles ChF極太.MouseDown
        切替線種(宣言.種線アプリ選択.F極太)
        画面更新()
    End Sub

    Private Sub ChG_MouseDown(sender As Object, e As MouseEventArgs) Handles ChG薄い点線.MouseDown
        切替線種(宣言.種線アプリ選択.G薄い点線)
        画面更新()
    End Sub

    Private Sub ChH_MouseDown(sender As Object, e As MouseEventArgs) Handles ChH細い点線.MouseDown
        切替線種(宣言.種線アプリ選択.H細い点線)
        画面更新()
    End Sub

    Private Sub ChI_MouseDown(sender As Object, e As MouseEventArgs) Handles ChI太い点線.MouseDown
        切替線種(宣言.種線アプリ選択.I太い点線)
        画面更新()
    End Sub

    Private Sub ChJ_MouseDown(sender As Object, e As MouseEventArgs) Handles ChJ破線.MouseDown
        切替線種(宣言.種線アプリ選択.J破線)
        画面更新()

    End Sub

    Private Sub ChK_MouseDown(sender As Object, e As MouseEventArgs) Handles ChK長い破線.MouseDown
        切替線種(宣言.種線アプリ選択.K長い破線)
        画面更新()
    End Sub
    Private Sub ChL_MouseDown(sender As Object, e As MouseEventArgs) Handles ChL一点鎖線.MouseDown
        切替線種(宣言.種線アプリ選択.L一点鎖線)
        画面更新()
    End Sub
    Private Sub ChM_MouseDown(sender As Object, e As MouseEventArgs) Handles ChM二点鎖線.MouseDown
        切替線種(宣言.種線アプリ選択.M二点鎖線)
        画面更新()
    End Sub
    Private Sub ChN_MouseDown(sender As Object, e As MouseEventArgs) Handles ChN二重線.MouseDown
        切替線種(宣言.種線アプリ選択.N二重線)
        画面更新()
    End Sub

    Private Sub ChX_MouseDown(sender As Object, e As MouseEventArgs) Handles ChX枠線.MouseDown
        切替線種(宣言.種線アプリ選択.Xタテヨコ罫線)
        画面更新()
    End Sub

    ''' <summary>
    ''' Accept: marks the edges as changed before closing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        変更しました = True
        Me.Close()

    End Sub

    Private Sub PB1_MouseDown(sender As Object, e As MouseEventArgs) Handles PB1.MouseDown
        ' The cursor position is taken in screen coordinates and converted to PB1 client
        ' coordinates, matching the grid positions used for drawing.
        Dim クリックしたスクリーン座標 As Point = System.Windows.Forms.Cursor.Position
        Dim クリックしたクライアント座標 As Point = Me.PB1.PointToClient(クリックしたスクリーン座標)

        Dim X As Integer = クリックしたクライアント座標.X
        Dim Y As Integer = クリックしたクライアント座標.Y


        ' Cases are tried in order and the first true one wins, so the vertical bands (X within 5
        ' of 10, 70, 140) take precedence over the horizontal ones; a click at (12,12) sets the
        ' left edge, not the top.
        Select Case True
            Case 5 < X And X < 15
                ' Exit Sub does not fall through to the Y cases, so in row mode a click at (12,90)
                ' does nothing rather than setting the bottom edge.
                If 判定行モードです Then Exit Sub
                罫線ボタン切り替え(宣言.種罫線位置.左)
                画面更新()
            Case 65 < X And X < 75
                If 判定行モードです Then Exit Sub
                ' In single-cell mode a click at (70,50) matches this band first and exits, so the
                ' middle horizontal edge cannot be set from the centre point.
                If 判定一セルです Then Exit Sub
                罫線ボタン切り替え(宣言.種罫線位置.タ)
                画面更新()
            Case 135 < X And X < 145
                If 判定行モードです Then Exit Sub
                罫線ボタン切り替え(宣言.種罫線位置.右)
                画面更新()
            Case 5 < Y And Y < 15
                罫線ボタン切り替え(宣言.種罫線位置.上)
                画面更新()
            Case 45 < Y And Y < 55
                If 判定一行です Then Exit Sub
                罫線ボタン切り替え(宣言.種罫線位置.ヨ)
                画面更新()
            Case 85 < Y And Y < 95
                罫線ボタン切り替え(宣言.種罫線位置.下)
                画面更新()
        End Select

    End Sub

    ''' <summary>
    ''' Cancel: clears 変更しました before closing, leaving whatever 罫線くん now holds.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        変更しました = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets only 各部編集します; 変更しました keeps its current value.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        各部編集します = True
        Me.Close()
    End Sub
End Class
