' Edits the default widths and dash styles of the ruled lines on a deep copy of the parent's
' settings, and hands that copy back only when OK is pressed. The constructor makes the copy, and
' 画面更新 loads it into the numeric spinners and redraws every preview label through ラベル描画. A spinner
' change copies all spinners into the copy and redraws that one preview. Clicking a preview
' records the target line and opens the context menu, whose items pass a style to スタイル更新. The
' 起動後です flag keeps the value-change handler idle until the form is shown.
Imports System.Drawing.Drawing2D

Public Class ダイアログ_規定値設定_罫線
    Private 参親父 As 親父クラス
    ''' <summary>
    ''' Working copy that all edits go to, so Cancel discards them just by closing.
    ''' </summary>
    Dim 仮設定 As 色線文字設定クラス
    ''' <summary>
    ''' Stays False until the Shown event, so ValueChanged events raised while the constructor fills
    ''' the spinners are ignored.
    ''' </summary>
    Dim 起動後です As Boolean = False
    ''' <summary>
    ''' Set only by OK, so after closing the caller can tell whether the parent's settings object
    ''' was replaced.
    ''' </summary>
    Public 変更されました As Boolean = False
    ''' <summary>
    ''' Target for the next context-menu style choice, set when a preview label is clicked.
    ''' </summary>
    Dim 選択要素 As 宣言.種線罫線対象 = 宣言.種線罫線対象.A外周枠

    ''' <summary>
    ''' The deep copy keeps the parent's object untouched while editing, and 画面更新 runs here before
    ''' 起動後です is True.
    ''' </summary>
    Sub New(ByRef 引親父 As 親父クラス)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        仮設定 = 拡張.深コピ(参親父.色線文字くん)

        画面更新()

    End Sub
    ''' <summary>
    ''' Copies all nine spinner values at once, not just the one that changed, so any single call
    ''' brings the whole copy in line with the screen.
    ''' </summary>
    Sub 設定仮更新()
        仮設定.印罫太_A外周枠 = NA外周.Value
        仮設定.印罫太_B項目区切 = NB項目区切り.Value
        仮設定.印罫太_Cタイトル1 = NCタイトル枠１.Value
        仮設定.印罫太_Dタイトル2 = NDタイトル枠２.Value
        仮設定.印罫太_Eヨコ線 = NEヨコ線.Value
        仮設定.印罫太_Fタテ線日 = NF日タテ線.Value
        仮設定.印罫太_Gタテ線月 = NG月タテ線.Value
        仮設定.点線設定D罫線用黒 = N点D黒.Value
        仮設定.点線設定D罫線用白 = N点D白.Value
    End Sub
    ''' <summary>
    ''' Styles exist only in the copy, so the previews are drawn from it after the spinners are
    ''' loaded.
    ''' </summary>
    Public Sub 画面更新()
        '設定を読み出していく
        N点D黒.Value = 仮設定.点線設定D罫線用黒
        N点D白.Value = 仮設定.点線設定D罫線用白

        NA外周.Value = 仮設定.印罫太_A外周枠
        NB項目区切り.Value = 仮設定.印罫太_B項目区切
        NCタイトル枠１.Value = 仮設定.印罫太_Cタイトル1
        NDタイトル枠２.Value = 仮設定.印罫太_Dタイトル2
        NEヨコ線.Value = 仮設定.印罫太_Eヨコ線
        NF日タテ線.Value = 仮設定.印罫太_Fタテ線日
        NG月タテ線.Value = 仮設定.印罫太_Gタテ線月

        ' A "no line" flag only greys out its spinner; the stored width stays as it is.
        If 仮設定.罫線タテ線なし Then
            NF日タテ線.Enabled = False
        Else
            NF日タテ線.Enabled = True
        End If
        If 仮設定.罫線ヨコ線なし Then
            NEヨコ線.Enabled = False
        Else
            NEヨコ線.Enabled = True
        End If


        ラベル描画(LA外周枠, 仮設定.印罫太_A外周枠, 仮設定.印罫スタ_A外周枠, 宣言.種線罫線対象.A外周枠)
        ラベル描画(LB項目区切り, 仮設定.印罫太_B項目区切, 仮設定.印罫スタ_B項目区切, 宣言.種線罫線対象.B枠区切)
        ラベル描画(LCタイトル１, 仮設定.印罫太_Cタイトル1, 仮設定.印罫スタ_Cタイトル1, 宣言.種線罫線対象.Cタイトル下)
        ラベル描画(LDタイトル２, 仮設定.印罫太_Dタイトル2, 仮設定.印罫スタ_Dタイトル2, 宣言.種線罫線対象.D枠内線)
        ラベル描画(LE横線, 仮設定.印罫太_Eヨコ線, 仮設定.印罫スタ_Eヨコ線, 宣言.種線罫線対象.Eヨコ線)
        ラベル描画(LF日割線, 仮設定.印罫太_Fタテ線日, 仮設定.印罫スタ_Fタテ線日, 宣言.種線罫線対象.Fタテ線日)
        ラベル描画(LG月割線, 仮設定.印罫太_Gタテ線月, 仮設定.印罫スタ_Gタテ線月, 宣言.種線罫線対象.Gタテ線月)

    End Sub
    ''' <summary>
    ''' Draws one horizontal sample line across the middle of the label, from 1/8 to 7/8 of its
    ''' width, into a new bitmap.
    ''' </summary>
    Public Sub ラベル描画(ByRef ラベル As Label, ByVal 太さ As Single, ByVal スタイル As 宣言.種線ダッシュスタイル, ByVal 罫線対象 As 宣言.種線罫線対象)
        Dim B As New Bitmap(ラベル.Width, ラベル.Height)
        Dim G As Graphics = Graphics.FromImage(B)    'キャンバス作成
        Dim Rec1 As New Rectangle(0, 0, ラベル.Width, ラベル.Height)
        ' `/` gives a Double that is rounded into an Integer, e.g. an 80x15 label gives Y 8 (7.5
        ' rounds to even) and X from 10 to 70.
        Dim hyoujiY As Integer = ラベル.Height / 2
        Dim hyoujiX As Integer = ラベル.Width / 8
        Dim hyoujiX2 As Integer = ラベル.Width * 7 / 8

        太さ *= 2
        ' The width is doubled so it shows on screen, with a floor of 1: 0.3 becomes 0.6, then 1.
        If 太さ < 1 Then 太さ = 1
        Dim ペン As Pen = 仮設定.印刷ペン共通(Color.Black, 太さ, スタイル)

        G.DrawLine(ペン, hyoujiX, hyoujiY, hyoujiX2, hyoujiY)

        ペン.Dispose()
        G.Dispose()
        ' The old bitmap is disposed only after the label holds the new one, so the label never
        ' shows a disposed image.
        Dim 旧画像 As Image = ラベル.Image
        ラベル.Image = B
        If 旧画像 IsNot Nothing Then 旧画像.Dispose()
    End Sub

    ''' <summary>
    ''' Shared by all seven preview labels: Tag values 1 to 7 pick the target line, any other Tag
    ''' keeps the previous target, and the menu opens at the cursor's screen position.
    ''' </summary>
    Private Sub LA外周枠_MouseDown(sender As Object, e As MouseEventArgs) Handles LB項目区切り.MouseDown, LCタイトル１.MouseDown, LA外周枠.MouseDown, LDタイトル２.MouseDown, LE横線.MouseDown, LF日割線.MouseDown, LG月割線.MouseDown
        Dim ラベル As Label = CType(sender, Label)
        Select Case CType(ラベル.Tag, Integer)
            Case 1
                選択要素 = 宣言.種線罫線対象.A外周枠
            Case 2
                選択要素 = 宣言.種線罫線対象.B枠区切
            Case 3
                選択要素 = 宣言.種線罫線対象.Cタイトル下
            Case 4
                選択要素 = 宣言.種線罫線対象.D枠内線
            Case 5
                選択要素 = 宣言.種線罫線対象.Eヨコ線
            Case 6
                選択要素 = 宣言.種線罫線対象.Fタテ線日
            Case 7
                選択要素 = 宣言.種線罫線対象.Gタテ線月
        End Select
        Dim loc As Point = System.Windows.Forms.Cursor.Position
        Dim x As Integer = loc.X
        Dim y As Integer = loc.Y
        CMS.Show(New Point(x, y))
    End Sub
    ''' <summary>
    ''' An unknown target exits before any redraw; otherwise the whole screen is refreshed so the
    ''' chosen style shows in its preview.
    ''' </summary>
    Public Sub スタイル更新(ByVal スタイル As 宣言.種線ダッシュスタイル)
        Select Case 選択要素
            Case 宣言.種線罫線対象.A外周枠
                仮設定.印罫スタ_A外周枠 = スタイル
            Case 宣言.種線罫線対象.B枠区切
                仮設定.印罫スタ_B項目区切 = スタイル
            Case 宣言.種線罫線対象.Cタイトル下
                仮設定.印罫スタ_Cタイトル1 = スタイル
            Case 宣言.種線罫線対象.D枠内線
                仮設定.印罫スタ_Dタイトル2 = スタイル
            Case 宣言.種線罫線対象.Eヨコ線
                仮設定.印罫スタ_Eヨコ線 = スタイル
            Case 宣言.種線罫線対象.Fタテ線日
                仮設定.印罫スタ_Fタテ線日 = スタイル
            Case 宣言.種線罫線対象.Gタテ線月
                仮設定.印罫スタ_Gタテ線月 = スタイル
            Case Else
                Exit Sub
        End Select
        画面更新()
    End Sub
    Private Sub 実線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 実線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.A実線)
    End Sub

    Private Sub 薄い点線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 薄い点線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.B薄点線)
    End Sub

    Private Sub 点線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 点線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.C点線)
    End Sub

    Private Sub 破線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 破線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.D破線)
    End Sub

    Private Sub 長い破線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 長い破線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.E長破線)
    End Sub

    Private Sub 一点鎖線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 一点鎖線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.F一点鎖線)
    End Sub

    Private Sub 二点鎖線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 二点鎖線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.G二点鎖線)
    End Sub

    Private Sub 二重線ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 二重線ToolStripMenuItem.Click
        スタイル更新(宣言.種線ダッシュスタイル.H二重線)

    End Sub

    ''' <summary>
    ''' Shared by all seven spinners: the Tag picks which preview to redraw after the copy is
    ''' synced.
    ''' </summary>
    Private Sub NA外周_ValueChanged(sender As Object, e As EventArgs) Handles NA外周.ValueChanged, NB項目区切り.ValueChanged, NCタイトル枠１.ValueChanged, NDタイトル枠２.ValueChanged, NEヨコ線.ValueChanged, NF日タテ線.ValueChanged, NG月タテ線.ValueChanged
        If 起動後です = False Then Exit Sub
        Dim nup As NumericUpDown = CType(sender, NumericUpDown)
        Select Case CType(nup.Tag, Integer)
            Case 1
                設定仮更新()
                ラベル描画(LA外周枠, 仮設定.印罫太_A外周枠, 仮設定.印罫スタ_A外周枠, 宣言.種線罫線対象.A外周枠)
            Case 2
                設定仮更新()
                ラベル描画(LB項目区切り, 仮設定.印罫太_B項目区切, 仮設定.印罫スタ_B項目区切, 宣言.種線罫線対象.B枠区切)
            Case 3
                設定仮更新()
                ラベル描画(LCタイトル１, 仮設定.印罫太_Cタイトル1, 仮設定.印罫スタ_Cタイトル1, 宣言.種線罫線対象.Cタイトル下)
            Case 4
                設定仮更新()
                ラベル描画(LDタイトル２, 仮設定.印罫太_Dタイトル2, 仮設定.印罫スタ_Dタイトル2, 宣言.種線罫線対象.D枠内線)
            Case 5
                設定仮更新()
                ラベル描画(LE横線, 仮設定.印罫太_Eヨコ線, 仮設定.印罫スタ_Eヨコ線, 宣言.種線罫線対象.Eヨコ線)
            Case 6
                設定仮更新()
                ラベル描画(LF日割線, 仮設定.印罫太_Fタテ線日, 仮設定.印罫スタ_Fタテ線日, 宣言.種線罫線対象.Fタテ線日)
            Case 7
                設定仮更新()
                ラベル描画(LG月割線, 仮設定.印罫太_Gタテ線月, 仮設定.印罫スタ_Gタテ線月, 宣言.種線罫線対象.Gタテ線月)

        End Select
    End Sub

    Private Sub ダイアログ_基本タテヨコ線_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        起動後です = True
    End Sub

    Private Sub Bキャンセル_Click(sender As Object, e As EventArgs) Handles Bキャンセル.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Syncs the spinners once more, then hands the copy object itself to the parent.
    ''' </summary>
    Private Sub Bオウケイ_Click(sender As Object, e As EventArgs) Handles Bオウケイ.Click
        変更されました = True
        設定仮更新()
        参親父.色線文字くん = 仮設定
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flips the horizontal-line flag, and 画面更新 then enables or disables the matching spinner.
    ''' </summary>
    Private Sub Ch横線表示しない_MouseDown(sender As Object, e As MouseEventArgs)
        If 仮設定.罫線ヨコ線なし Then
            仮設定.罫線ヨコ線なし = False
        Else
            仮設定.罫線ヨコ線なし = True
        End If
        画面更新()
    End Sub

    ''' <summary>
    ''' Same toggle for the vertical day lines, which controls whether NF日タテ線 is enabled.
    ''' </summary>
    Private Sub Cタテ線表示しない_MouseDown(sender As Object, e As MouseEventArgs)
        If 仮設定.罫線タテ線なし Then
            仮設定.罫線タテ線なし = False
        Else
            仮設定.罫線タテ線なし = True
        End If
        画面更新()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
