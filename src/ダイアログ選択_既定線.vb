''' <summary>
''' Picks one line kind. Each line button closes the dialog at once, like ダイアログ選択_既定のハッチ.
''' 結果 is meaningful only when 変更しました is True.
''' </summary>
Public Class ダイアログ選択_既定線
    Private 参親父 As 親父クラス
    Private 初期値 As 宣言.種線アプリ選択

    Public 結果 As 宣言.種線アプリ選択
    Public 変更しました As Boolean = False
    Public 線太さ設定を呼び出す As Boolean = False

    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 引初期値 As 宣言.種線アプリ選択)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        参親父 = 引親父
        初期値 = 引初期値
        結果 = 引初期値

        Call 画面更新()

    End Sub
    ''' <summary>
    ''' Draws a sample of each kind on its button; the current kind gets a red outline.
    ''' </summary>
    Public Sub 画面更新()
        線ボタン描画(線B極細, 宣言.種線アプリ選択.B極細)
        線ボタン描画(線C細線, 宣言.種線アプリ選択.C細線)
        線ボタン描画(線D中線, 宣言.種線アプリ選択.D中線)
        線ボタン描画(線E太線, 宣言.種線アプリ選択.E太線)
        線ボタン描画(線F極太, 宣言.種線アプリ選択.F極太)
        線ボタン描画(線G薄い点線, 宣言.種線アプリ選択.G薄い点線)
        線ボタン描画(線H細い点線, 宣言.種線アプリ選択.H細い点線)
        線ボタン描画(線I太い点線, 宣言.種線アプリ選択.I太い点線)
        線ボタン描画(線J破線, 宣言.種線アプリ選択.J破線)
        線ボタン描画(線K長い破線, 宣言.種線アプリ選択.K長い破線)
        線ボタン描画(線L一点鎖線, 宣言.種線アプリ選択.L一点鎖線)
        線ボタン描画(線M二点鎖線, 宣言.種線アプリ選択.M二点鎖線)

    End Sub
    Private Sub 線ボタン描画(ByVal ボタン As Button, ByVal 線種 As 宣言.種線アプリ選択)
        Dim ビットマップ As New Bitmap(80, 20)
        オーナー描画.画面線描画ビットマップ線種(ビットマップ, 線種, Color.Empty)
        ボタン.Image = ビットマップ
        If 線種 = 初期値 Then ボタン.FlatAppearance.BorderColor = Color.Red
    End Sub

    Public Sub コマンド線選択(ByVal 線種 As 宣言.種線アプリ選択)

        ' Picking the kind that is already current closes without setting 変更しました.
        If 線種 = 初期値 Then Me.Close() : Exit Sub

        結果 = 線種
        変更しました = True
        Me.Close()

    End Sub

    Private Sub 線B極細_Click(sender As Object, e As EventArgs) Handles 線B極細.Click
        Call コマンド線選択(宣言.種線アプリ選択.B極細)
    End Sub

    Private Sub 線C細線_Click(sender As Object, e As EventArgs) Handles 線C細線.Click
        Call コマンド線選択(宣言.種線アプリ選択.C細線)
    End Sub

    Private Sub 線D中線_Click(sender As Object, e As EventArgs) Handles 線D中線.Click
        Call コマンド線選択(宣言.種線アプリ選択.D中線)
    End Sub

    Private Sub 線E太線_Click(sender As Object, e As EventArgs) Handles 線E太線.Click
        Call コマンド線選択(宣言.種線アプリ選択.E太線)
    End Sub

    Private Sub 線F極太_Click(sender As Object, e As EventArgs) Handles 線F極太.Click
        Call コマンド線選択(宣言.種線アプリ選択.F極太)
    End Sub

    Private Sub 線G薄い点線_Click(sender As Object, e As EventArgs) Handles 線G薄い点線.Click
        Call コマンド線選択(宣言.種線アプリ選択.G薄い点線)
    End Sub

    Private Sub 線H細い点線_Click(sender As Object, e As EventArgs) Handles 線H細い点線.Click
        Call コマンド線選択(宣言.種線アプリ選択.H細い点線)
    End Sub

    Private Sub 線I太い点線_Click(sender As Object, e As EventArgs) Handles 線I太い点線.Click
        Call コマンド線選択(宣言.種線アプリ選択.I太い点線)
    End Sub

    Private Sub 線J破線_Click(sender As Object, e As EventArgs) Handles 線J破線.Click
        Call コマンド線選択(宣言.種線アプリ選択.J破線)
    End Sub

    Private Sub 線K長い破線_Click(sender As Object, e As EventArgs) Handles 線K長い破線.Click
        Call コマンド線選択(宣言.種線アプリ選択.K長い破線)
    End Sub

    Private Sub 線L一点鎖線_Click(sender As Object, e As EventArgs) Handles 線L一点鎖線.Click
        Call コマンド線選択(宣言.種線アプリ選択.L一点鎖線)
    End Sub

    Private Sub 線M二点鎖線_Click(sender As Object, e As EventArgs) Handles 線M二点鎖線.Click
        Call コマンド線選択(宣言.種線アプリ選択.M二点鎖線)
    End Sub

    ''' <summary>
    ''' Closes without a kind; the caller opens the print-width settings on this flag.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        線太さ設定を呼び出す = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel leaves 変更しました and 線太さ設定を呼び出す False.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
