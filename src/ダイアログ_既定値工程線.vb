''' <summary>
''' A modal dialog for editing the default line styles, the bar shape and the actual-work line's
''' colour and weight. The constructor deep-copies the parent's 色線文字くん into 仮設定, and each click
''' handler edits that copy and then calls 画面更新 to redraw the previews. Button2 writes the copy back
''' to the parent and sets 変更しました, while Button1 closes and drops the copy. The actual-work line's
''' weight and colour are not in the copy, so they are written straight into 参親父.アプリ設定 as soon as
''' they are chosen, whichever button closes the form.
''' </summary>
Public Class ダイアログ_既定値工程線
    Dim 参親父 As 親父クラス
    ''' <summary>
    ''' Working copy that all style edits go to. It reaches the parent only through Button2.
    ''' </summary>
    Public 仮設定 As 色線文字設定クラス
    ''' <summary>
    ''' Becomes True only on Button2, so the caller can tell a confirmed close from a cancel.
    ''' </summary>
    Public 変更しました As Boolean = False

    ''' <summary>
    ''' The deep copy keeps the parent's settings untouched until the user confirms.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス)
        InitializeComponent()
        参親父 = 引親父
        仮設定 = 拡張.深コピ(Of 色線文字設定クラス)(参親父.色線文字くん)
        画面更新()
    End Sub

    Sub 画面更新()
        ' The colour swatch and the L7 preview come from アプリ設定, not from 仮設定.
        C色.BackColor = 参親父.アプリ設定.実働線色
        オーナー描画.画面線描画ラベル(L7実施工程線, 参親父.アプリ設定.実働線太)
        オーナー描画.画面線描画ラベル(L1普通, 仮設定.基本線1普通)
        オーナー描画.画面線描画ラベル(L3点線, 仮設定.基本線3点線)
        オーナー描画.画面線描画ラベル(L4バー, 仮設定.基本線4バー)
        オーナー描画.画面線描画ラベル(L6端部円, 仮設定.基本線6端部円)
        ' Chooses the preview image for the current bar shape, one resource for each 布種 value.
        Select Case 仮設定.基本バー形
            Case 宣言.布種.バ1矢
                Lバーの形.Image = My.Resources._017バー矢矢
            Case 宣言.布種.バ2角
                Lバーの形.Image = My.Resources._017バー角角
            Case 宣言.布種.バ3面
                Lバーの形.Image = My.Resources._017バー角斜
            Case 宣言.布種.バ4片面
                Lバーの形.Image = My.Resources._017バー片面
            Case 宣言.布種.バ5角矢
                Lバーの形.Image = My.Resources._017バー角矢
            Case 宣言.布種.バ6ブロ
                Lバーの形.Image = My.Resources._017バーブロ
            Case 宣言.布種.バ7矢無
                Lバーの形.Image = My.Resources._017バ無矢矢
            ' Any other value shows the _009 image as a fallback.
            Case Else
                Lバーの形.Image = My.Resources._009バ6ブロ
        End Select

    End Sub

    ''' <summary>
    ''' idx picks one setting and its preview label. 1, 3, 4 and 6 map to fields of 仮設定, and 7 maps
    ''' to アプリ設定.実働線太.
    ''' </summary>
    Sub 線選択(ByVal idx As Integer)
        Dim dm As Label
        Dim f As 宣言.種線アプリ選択
        Select Case idx
            Case Is = 1
                dm = L1普通 : f = 仮設定.基本線1普通
            Case Is = 3
                dm = L3点線 : f = 仮設定.基本線3点線
            Case Is = 4
                dm = L4バー : f = 仮設定.基本線4バー
            Case Is = 6
                dm = L6端部円 : f = 仮設定.基本線6端部円
            Case Is = 7
                dm = L7実施工程線 : f = 参親父.アプリ設定.実働線太
        End Select
        ' The picker opens modally, seeded with the current value f. Its 結果 is copied back to the
        ' same slot, chosen by a second Select on idx, only when its 変更しました is True.
        Dim dlg = New ダイアログ選択_既定線(参親父, f)
        dlg.ShowDialog()
        If dlg.変更しました Then
            Select Case idx
                Case Is = 1
                    仮設定.基本線1普通 = dlg.結果
                Case Is = 3
                    仮設定.基本線3点線 = dlg.結果
                Case Is = 4
                    仮設定.基本線4バー = dlg.結果
                Case Is = 6
                    仮設定.基本線6端部円 = dlg.結果
                Case Is = 7
                    参親父.アプリ設定.実働線太 = dlg.結果
            End Select
            画面更新()
        End If
    End Sub
    Private Sub L1普通_MouseDown(sender As Object, e As MouseEventArgs) Handles L1普通.MouseDown
        線選択(1)
    End Sub
    Private Sub L2_MouseDown(sender As Object, e As MouseEventArgs)
        線選択(2)
    End Sub
    Private Sub L3_MouseDown(sender As Object, e As MouseEventArgs) Handles L3点線.MouseDown
        線選択(3)
    End Sub

    Private Sub L4_MouseDown(sender As Object, e As MouseEventArgs) Handles L4バー.MouseDown
        線選択(4)
    End Sub

    Private Sub L5_MouseDown(sender As Object, e As MouseEventArgs)
        線選択(5)
    End Sub

    Private Sub L6_MouseDown(sender As Object, e As MouseEventArgs) Handles L6端部円.MouseDown
        線選択(6)
    End Sub
    ''' <summary>
    ''' L11, L33, L44 and L66 route to the same index as L1, L3, L4 and L6, so both labels of a pair
    ''' edit one setting.
    ''' </summary>
    Private Sub L11普通_MouseDown(sender As Object, e As MouseEventArgs) Handles L11.MouseDown
        線選択(1)
    End Sub

    Private Sub L33_MouseDown(sender As Object, e As MouseEventArgs) Handles L33.MouseDown
        線選択(3)
    End Sub

    Private Sub L44_MouseDown(sender As Object, e As MouseEventArgs) Handles L44.MouseDown
        線選択(4)
    End Sub

    Private Sub L66_MouseDown(sender As Object, e As MouseEventArgs) Handles L66.MouseDown
        線選択(6)
    End Sub

    Private Sub L7実施工程線_MouseDown(sender As Object, e As MouseEventArgs) Handles L7実施工程線.MouseDown
        線選択(7)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        参親父.色線文字くん = 仮設定
        変更しました = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without copying 仮設定 back.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cursor.Position is in screen coordinates, which is what ContextMenuStrip.Show(Point)
    ''' expects, so the menu opens at the pointer.
    ''' </summary>
    Private Sub Lバーの形_MouseDown(sender As Object, e As MouseEventArgs) Handles Lバーの形.MouseDown
        Dim x, y As Integer
        x = Cursor.Position.X
        y = Cursor.Position.Y
        CMSバーチャート選択.Show(New Point(x, y))

    End Sub
    ''' <summary>
    ''' Each bar-shape menu item passes a fixed 布種 value here, and the value is stored in the
    ''' working copy only.
    ''' </summary>
    Sub コマンドバーチャートタイプ変更(ByVal タイプ As 宣言.布種)
        仮設定.基本バー形 = タイプ
        画面更新()

    End Sub


    Private Sub ブロックToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ブロックToolStripMenuItem.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ6ブロ)
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ1矢)
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ2角)
    End Sub

    Private Sub 角矢ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 角矢ToolStripMenuItem.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ3面)
    End Sub

    Private Sub 半面取半面取ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 半面取半面取ToolStripMenuItem.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ4片面)
    End Sub

    Private Sub 面取面取ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 面取面取ToolStripMenuItem.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ5角矢)
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        コマンドバーチャートタイプ変更(宣言.布種.バ7矢無)

    End Sub

    Private Sub C色_MouseDown(sender As Object, e As MouseEventArgs) Handles C色.MouseDown
        ' The result is stored only when it differs from Nothing, which for a Color is the empty
        ' default.
        Dim aa = 標準.色取得(C色.BackColor)
        If aa <> Nothing Then
            参親父.アプリ設定.実働線色 = aa
            Call 画面更新()
        End If
    End Sub


End Class
