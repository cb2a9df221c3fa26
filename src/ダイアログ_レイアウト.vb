''' <summary>
''' A layout menu in which each choice button sets one public Boolean flag and closes the form, so
''' the code that opened it can read the flags afterwards to decide which setting screen to show
''' next. Other buttons show help messages and reveal hidden follow-up buttons instead of closing,
''' so the user picks the final choice from the same dialog. Closing through Button1 sets no flag.
''' </summary>
Public Class ダイアログ_レイアウト
    ''' <summary>
    ''' Every flag starts False and is set only by its own button, so a caller that finds all of
    ''' them False can treat the dialog as cancelled.
    ''' </summary>
    Public 選択1フォント As Boolean = False
    Public 選択2罫線 As Boolean = False
    Public 選択3背景 As Boolean = False
    Public 選択4用紙 As Boolean = False
    Public 選択5タイトル As Boolean = False
    Public 選択6中上 As Boolean = False
    Public 選択7左 As Boolean = False
    Public 選択8右 As Boolean = False
    Public 選択90中下 As Boolean = False
    Public 初期設定ウィザード As Boolean = False
    Public 選択91作成期間 As Boolean = False
    Public 選択92休日 As Boolean = False
    Public 選択93帳票選択 As Boolean = False
    Public 選択94強調たて線 As Boolean = False
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub ボタン用紙_Click(sender As Object, e As EventArgs) Handles ボタン用紙.Click
        選択4用紙 = True
        Me.Close()
    End Sub
    Private Sub ボタン罫線_Click(sender As Object, e As EventArgs)
        選択2罫線 = True
        Me.Close()
    End Sub
    Private Sub ボタン曜日背景_Click(sender As Object, e As EventArgs) Handles ボタン曜日背景.Click
        選択3背景 = True
        Me.Close()
    End Sub
    Private Sub ボタンフォント_Click(sender As Object, e As EventArgs)
        選択1フォント = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The title-area buttons act on MouseDown rather than Click, so the choice is recorded and the
    ''' form closes as soon as the button is pressed.
    ''' </summary>
    Private Sub ボタンタイトル１_MouseDown(sender As Object, e As MouseEventArgs) Handles ボタンタイトル.MouseDown
        選択5タイトル = True
        Me.Close()
    End Sub

    Private Sub ボタンタイトル２_MouseDown(sender As Object, e As MouseEventArgs) Handles ボタン中上.MouseDown
        選択6中上 = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' This button does not close the form; it reveals the creation-period, weekday-background and
    ''' holiday buttons, whose handlers then set the flag and close.
    ''' </summary>
    Private Sub ボタンタイトル３_MouseDown(sender As Object, e As MouseEventArgs) Handles ボタン中下.MouseDown
        ボタン作成期間.Visible = True
        ボタン曜日背景.Visible = True
        ボタン休日.Visible = True
    End Sub

    Private Sub ボタンタイトル４_MouseDown(sender As Object, e As MouseEventArgs) Handles ボタン右.MouseDown
        選択8右 = True
        Me.Close()
    End Sub

    Private Sub ボタンタイトル５_MouseDown(sender As Object, e As MouseEventArgs) Handles ボタン左.MouseDown
        選択7左 = True
        Me.Close()
    End Sub
    Private Sub ボタン規定の帳票_Click(sender As Object, e As EventArgs)
        選択93帳票選択 = True
        Me.Close()
    End Sub

    Private Sub ボタン作成期間_Click(sender As Object, e As EventArgs) Handles ボタン作成期間.Click
        選択91作成期間 = True
        Me.Close()
    End Sub

    Private Sub ボタン休日_Click(sender As Object, e As EventArgs) Handles ボタン休日.Click
        選択92休日 = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The three messages are modal and appear one after another, after which the paper button is
    ''' revealed because a short row height is resolved by a larger paper size.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MsgBox("【行高さ】" & vbCrLf & "行高さは行の右クリックから倍数で指定してください")
        MsgBox("【行高さ】" & vbCrLf & "行数と用紙サイズに合わせて用紙ぴったりに自動調整されます")
        MsgBox("【行高さ】" & vbCrLf & "行高さが足りない場合は用紙サイズを大きくしなければいけません")
        ボタン用紙.Visible = True
    End Sub

    ''' <summary>
    ''' Column count depends on the creation period, so both the period and paper buttons are
    ''' revealed here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        MsgBox("【列数】" & vbCrLf & "「作成期間」ボタンから列の日数を設定してください")
        ボタン用紙.Visible = True
        ボタン作成期間.Visible = True
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        MsgBox("【行数】" & vbCrLf & "行の右クリックから「行の挿入」「行の削除」を" & vbCrLf & "実行してください")
        MsgBox("【行数】" & vbCrLf & "行数に合わせて、用紙サイズぴったりになるように" & vbCrLf & "行高さは自動調整されます")
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        MsgBox("【列幅】" & vbCrLf & "作成期間と用紙サイズに合わせて自動調整されます")
        ボタン用紙.Visible = True
        ボタン作成期間.Visible = True
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        初期設定ウィザード = True
        Me.Close()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        選択94強調たて線 = True
        Me.Close()
    End Sub
End Class
