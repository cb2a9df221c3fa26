''' <summary>
''' Dialog for choosing a milestone mark and a position. A mouse-down on any of the eight shape
''' controls reads the checked radio button into 決定位置 (1 to 4), stores that shape's name in 決定文字列,
''' and closes the form. The two public fields hold the choice after closing and keep their defaults
''' if the form closes another way.
''' </summary>
Public Class ダイアログ_マイルストーン
    Public 決定文字列 As String = "黒三角"
    Public 決定位置 As Integer = 1
    ''' <summary>
    ''' Select Case True takes the first radio button whose Checked is True, testing 1 through 4 in
    ''' order; if none is checked, 決定位置 keeps its earlier value.
    ''' </summary>
    Sub セット決定位置()
        Select Case True
            Case Is = Me.RadioButton1.Checked
                決定位置 = 1
            Case Is = Me.RadioButton2.Checked
                決定位置 = 2
            Case Is = Me.RadioButton3.Checked
                決定位置 = 3
            Case Is = Me.RadioButton4.Checked
                決定位置 = 4
        End Select
    End Sub
    Private Sub ChA4タテ16_１MouseDown(sender As Object, e As MouseEventArgs) Handles Ch黒三角.MouseDown
        ' The position is recorded before closing, so both fields are set together on every shape
        ' click.
        Call セット決定位置()
        決定文字列 = "黒三角"
        Me.Close()
    End Sub

    Private Sub ChA4タテ16_Mo２useDown(sender As Object, e As MouseEventArgs) Handles Ch黒円.MouseDown
        Call セット決定位置()
        決定文字列 = "黒円"
        Me.Close()
    End Sub

    Private Sub ChA4タテ16_Mous３eDown(sender As Object, e As MouseEventArgs) Handles Ch黒四角.MouseDown
        Call セット決定位置()
        決定文字列 = "黒四角"
        Me.Close()

    End Sub

    Private Sub ChA4タテ16_MouseD４own(sender As Object, e As MouseEventArgs) Handles Ch黒菱形.MouseDown
        Call セット決定位置()
        決定文字列 = "黒菱形"
        Me.Close()
    End Sub

    Private Sub ChA4タテ16_MouseDow５n(sender As Object, e As MouseEventArgs) Handles Ch白三角.MouseDown
        Call セット決定位置()
        決定文字列 = "白三角"
        Me.Close()
    End Sub

    Private Sub ChA4タテ６16_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch白円.MouseDown
        Call セット決定位置()
        決定文字列 = "白円"
        Me.Close()
    End Sub

    Private Sub ChA4タテ16７_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch白四角.MouseDown
        Call セット決定位置()
        決定文字列 = "白四角"
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same steps as the other handlers; only the stored shape name differs.
    ''' </summary>
    Private Sub ChA4タテ16_M８ouseDown(sender As Object, e As MouseEventArgs) Handles Ch白菱形.MouseDown
        Call セット決定位置()
        決定文字列 = "白菱形"
        Me.Close()
    End Sub
End Class
