''' <summary>
''' Lets the user pick from the shared built-in font list, reporting through public fields whether a
''' font was chosen (決定フォント with 変更しました), the default-font change was requested (規定のフォント変更する), or
''' neither when closed.
''' </summary>
Public Class ダイアログフォント名

    Public 変更しました As Boolean = False
    Public 決定フォント As String = ""
    Public 規定のフォント変更する As Boolean = False

    Private Sub ダイアログ_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The form stays disabled while the list fills, then is re-enabled.
        Me.Enabled = False
        ' The shared font collection is set up only on first use, while it is still empty.
        If 共有メモリ.内蔵フォント達.Count = 0 Then 共有メモリ.初期フォントコレクションセッティング()
        For Each item As String In 共有メモリ.内蔵フォント達
            C指定フォントファミリー.Items.Add(item)
        Next
        L既定値フォントファミリー.Text = ""
        Me.Enabled = True
    End Sub

    Private Sub BOKボタン_Click(sender As Object, e As EventArgs) Handles BOKボタン.Click
        決定フォント = C指定フォントファミリー.Text
        変更しました = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        規定のフォント変更する = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Friend Sub セットフォント名(ByVal 指定フォント名 As String)
        C指定フォントファミリー.Text = 指定フォント名
    End Sub
End Class
