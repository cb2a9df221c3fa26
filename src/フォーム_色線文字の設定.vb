''' <summary>
''' The hub of 呼出コマンド色線文字設定. Each button sets ボタン番号 (1 to 7) and closes; closing without a
''' choice leaves it 0, which opens nothing.
''' </summary>
Public Class フォーム_色線文字の設定
    Public ボタン番号 As Integer = 0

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
End Class
