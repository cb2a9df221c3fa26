''' <summary>
''' Gates a button behind five checkboxes: every checkbox change re-checks them, and the button
''' hides the form, offers a web page through a Yes/No box, then closes the form.
''' </summary>
Public Class 初回起動時のチェックボックス
    Private Sub Btn_Click(sender As Object, e As EventArgs) Handles Btn.Click

        Me.Visible = False
        Dim rtn As Integer = MsgBox("初めてのご利用の前に" + vbNewLine + vbNewLine _
        + "「工程さん」の【素晴らしさ】を" + vbNewLine _
        + "わかりやすくまとめたホームページを開きます", MsgBoxStyle.YesNo)
        'ボタンがクリックされたときの処理
        If rtn = MsgBoxResult.Yes Then
            ' Only a Yes answer opens the page; No goes straight to closing.
            System.Diagnostics.Process.Start("https://vendor.example/osusume03.htm")
        End If
        Me.Close()   '閉じる   
    End Sub

    ''' <summary>
    ''' One handler serves all five checkboxes, so every toggle recomputes the button state.
    ''' </summary>
    Private Sub Ch1_CheckedChanged(sender As Object, e As EventArgs) Handles Ch1.CheckedChanged, Ch2.CheckedChanged,
        Ch3.CheckedChanged, Ch4.CheckedChanged, Ch5.CheckedChanged
        表示更新()
    End Sub

    Private Sub 表示更新()
        ' The button is enabled only while all five are checked, and unchecking any one disables
        ' it again.
        If Ch1.Checked = True And Ch2.Checked = True And Ch3.Checked = True And Ch4.Checked = True And Ch5.Checked = True Then
            Btn.Enabled = True
        Else
            Btn.Enabled = False
        End If
    End Sub

End Class
