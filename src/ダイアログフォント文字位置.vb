' Lets the user pick one of nine text positions with radio buttons. The caller presets the choice
' with セット文字配置, shows the form, then reads 決定配置 and 変更しました after it closes. The checkbox instead
' closes the form with はみだし縮小呼び出す set, sending the caller to another dialog.
Option Explicit On
Option Infer Off
Option Strict On
Public Class ダイアログフォント文字位置
    Public 変更しました As Boolean = False
    Public 決定配置 As 宣言.種文字位置 = 宣言.種文字位置.中中 ' 文字の配置位置
    Public 規定のフォント変更する As Boolean = False
    Public はみだし縮小呼び出す As Boolean = False
    Private Sub BOKボタン_Click(sender As Object, e As EventArgs) Handles BOKボタン.Click
        Dim b As Boolean = True
        ' Each test compares True with Checked, so the first checked radio in this order decides
        ' the position.
        If (b = R中上.Checked) Then
            決定配置 = 宣言.種文字位置.中上
        ElseIf (b = R中下.Checked) Then
            決定配置 = 宣言.種文字位置.中下
        ElseIf (b = R中中.Checked) Then
            決定配置 = 宣言.種文字位置.中中
        ElseIf (b = R右上.Checked) Then
            決定配置 = 宣言.種文字位置.右上
        ElseIf (b = R右下.Checked) Then
            決定配置 = 宣言.種文字位置.右下
        ElseIf (b = R右中.Checked) Then
            決定配置 = 宣言.種文字位置.右中
        ElseIf (b = R左上.Checked) Then
            決定配置 = 宣言.種文字位置.左上
        ElseIf (b = R左下.Checked) Then
            決定配置 = 宣言.種文字位置.左下
        ElseIf (b = R左中.Checked) Then
            決定配置 = 宣言.種文字位置.左中
        Else
            ' With no radio checked, the form stays open and 決定配置 keeps its earlier value.
            MsgBox("配置をチェックしてください")
            Exit Sub
        End If
        変更しました = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching 変更しました or 決定配置.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Friend Sub セット文字配置(ByVal 指定配置 As 宣言.種文字位置)
        ' A value with no case here leaves every radio as it was.
        Select Case 指定配置
            Case 宣言.種文字位置.中上
                R中上.Checked = True
            Case 宣言.種文字位置.中下
                R中下.Checked = True
            Case 宣言.種文字位置.中中
                R中中.Checked = True
            Case 宣言.種文字位置.右上
                R右上.Checked = True
            Case 宣言.種文字位置.右下
                R右下.Checked = True
            Case 宣言.種文字位置.右中
                R右中.Checked = True
            Case 宣言.種文字位置.左上
                R左上.Checked = True
            Case 宣言.種文字位置.左下
                R左下.Checked = True
            Case 宣言.種文字位置.左中
                R左中.Checked = True
        End Select
    End Sub

    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox1.MouseDown
        MsgBox("このボタンでは縦書きにできません" & vbCrLf & "「はみ出し縮小」ダイアログを開きます" & vbCrLf & "縦書きを選んでください ")
        はみだし縮小呼び出す = True
        変更しました = False
        Me.Close()
    End Sub


End Class
