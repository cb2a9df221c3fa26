''' <summary>
''' Lets the user pick a number and reports it through two public fields that the caller reads after
''' the form closes. A press on any of the Ch0–Ch29 boxes commits that box's number at once. The
''' C0–C9 and Cカンマ boxes instead build a string in L表示 one character at a time, which BOK then
''' commits. Cancel closes without touching either field, so the flag stays False.
''' </summary>
Public Class ダイアログ_数値
    ''' <summary>
    ''' True only when a value was committed by BOK or a Ch box, so callers should check it before
    ''' reading 決定文字列.
    ''' </summary>
    Public 変更しました = False
    ''' <summary>
    ''' Stays "" on cancel, and BOK also commits "" if nothing was typed.
    ''' </summary>
    Public 決定文字列 As String = ""

    Private Sub BOK_Click(sender As Object, e As EventArgs) Handles BOK.Click
        変更しました = True
        決定文字列 = L表示.Text
        Me.Close()
    End Sub

    Private Sub Bキャンセル_Click(sender As Object, e As EventArgs) Handles Bキャンセル.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Commits on mouse down without waiting for the check state to change; for example, pressing
    ''' Ch12 sets 決定文字列 to "12" and closes the form.
    ''' </summary>
    Private Sub CH7_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch0.MouseDown, Ch1.MouseDown, Ch2.MouseDown, Ch3.MouseDown, Ch4.MouseDown, Ch5.MouseDown, Ch6.MouseDown, Ch7.MouseDown, Ch8.MouseDown, Ch9.MouseDown, Ch10.MouseDown, Ch11.MouseDown, Ch12.MouseDown, Ch13.MouseDown, Ch14.MouseDown, Ch15.MouseDown, Ch16.MouseDown, Ch17.MouseDown, Ch18.MouseDown, Ch19.MouseDown, Ch20.MouseDown, Ch21.MouseDown, Ch22.MouseDown, Ch23.MouseDown, Ch24.MouseDown, Ch25.MouseDown, Ch26.MouseDown, Ch27.MouseDown, Ch28.MouseDown, Ch29.MouseDown
        Dim チェックボックス As CheckBox = sender
        Dim 追加番号 As String = ""
        ' A sender whose name matches no case would commit "".
        Select Case チェックボックス.Name
            Case "Ch0" : 追加番号 = "0"
            Case "Ch1" : 追加番号 = "1"
            Case "Ch2" : 追加番号 = "2"
            Case "Ch3" : 追加番号 = "3"
            Case "Ch4" : 追加番号 = "4"
            Case "Ch5" : 追加番号 = "5"
            Case "Ch6" : 追加番号 = "6"
            Case "Ch7" : 追加番号 = "7"
            Case "Ch8" : 追加番号 = "8"
            Case "Ch9" : 追加番号 = "9"
            Case "Ch10" : 追加番号 = "10"
            Case "Ch11" : 追加番号 = "11"
            Case "Ch12" : 追加番号 = "12"
            Case "Ch13" : 追加番号 = "13"
            Case "Ch14" : 追加番号 = "14"
            Case "Ch15" : 追加番号 = "15"
            Case "Ch16" : 追加番号 = "16"
            Case "Ch17" : 追加番号 = "17"
            Case "Ch18" : 追加番号 = "18"
            Case "Ch19" : 追加番号 = "19"
            Case "Ch20" : 追加番号 = "20"
            Case "Ch21" : 追加番号 = "21"
            Case "Ch22" : 追加番号 = "22"
            Case "Ch23" : 追加番号 = "23"
            Case "Ch24" : 追加番号 = "24"
            Case "Ch25" : 追加番号 = "25"
            Case "Ch26" : 追加番号 = "26"
            Case "Ch27" : 追加番号 = "27"
            Case "Ch28" : 追加番号 = "28"
            Case "Ch29" : 追加番号 = "29"
        End Select
        変更しました = True
        決定文字列 = 追加番号
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does not close or commit; these presses only add text for BOK to commit.
    ''' </summary>
    Private Sub C7_MouseDown(sender As Object, e As MouseEventArgs) Handles C0.MouseDown, C1.MouseDown, C2.MouseDown, C3.MouseDown, C4.MouseDown, C5.MouseDown, C6.MouseDown, C7.MouseDown, C8.MouseDown, C9.MouseDown, Cカンマ.MouseDown
        Dim チェックボックス As CheckBox = sender
        Dim 追加番号 As String = ""
        Select Case チェックボックス.Name
            Case "C0" : 追加番号 = "0"
            Case "C1" : 追加番号 = "1"
            Case "C2" : 追加番号 = "2"
            Case "C3" : 追加番号 = "3"
            Case "C4" : 追加番号 = "4"
            Case "C5" : 追加番号 = "5"
            Case "C6" : 追加番号 = "6"
            Case "C7" : 追加番号 = "7"
            Case "C8" : 追加番号 = "8"
            Case "C9" : 追加番号 = "9"
            ' Cカンマ appends ".", not a comma.
            Case "Cカンマ" : 追加番号 = "."
        End Select
        ' Appends in press order, so C1, then Cカンマ, then C5 shows "1.5". No handler here removes
        ' characters.
        L表示.Text = L表示.Text & 追加番号
    End Sub
End Class
