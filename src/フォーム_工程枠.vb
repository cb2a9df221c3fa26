''' <summary>
''' The 各種設定 hub. Each button sets ボタン番号 and closes; 呼出コマンド工程枠 opens the dialog for that
''' number. Closing without a choice leaves ボタン番号 0, which opens nothing.
''' </summary>
Public Class フォーム_工程枠
    Private 参親父 As 親父クラス
    Public ボタン番号 As Integer = 0

    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父

    End Sub

    ''' <summary>
    ''' Each button stores its number and closes the form; the caller opens the matching dialog.
    ''' </summary>
    Public Sub コマンドボタン(ByVal 引番号 As Integer)
        ボタン番号 = 引番号
        Me.Close()
    End Sub

    ''' <summary>
    ''' The control box is off, so this is the way out without a choice; ボタン番号 stays 0.
    ''' </summary>
    Private Sub 閉じるボタン_Click(sender As Object, e As EventArgs) Handles 閉じるボタン.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call コマンドボタン(1)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call コマンドボタン(2)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call コマンドボタン(3)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call コマンドボタン(4)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Call コマンドボタン(5)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Call コマンドボタン(6)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Call コマンドボタン(7)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Call コマンドボタン(8)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Call コマンドボタン(9)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Call コマンドボタン(10)
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Call コマンドボタン(11)
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Call コマンドボタン(12)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Call コマンドボタン(13)
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Call コマンドボタン(14)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Call コマンドボタン(15)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Call コマンドボタン(16)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Call コマンドボタン(21)
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Call コマンドボタン(22)
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Call コマンドボタン(23)
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Call コマンドボタン(24)
    End Sub
End Class
