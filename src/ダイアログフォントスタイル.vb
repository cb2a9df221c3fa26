''' <summary>
''' Shows a dialog for choosing one text style. A caller can preselect a button with セットスタイル, show
''' the dialog, and after it closes read 変更しました and 決定スタイル. The OK handler maps the first checked
''' button to a 宣言.種文字スタイル value. スタイル_CheckedChanged keeps Eストレッチ and the other buttons from being
''' checked together. Button1 closes the dialog without recording anything.
''' </summary>
Public Class ダイアログフォントスタイル
    ''' <summary>
    ''' Set to True only when OK finds a mapped button checked, so callers can tell whether 決定スタイル
    ''' holds a choice.
    ''' </summary>
    Public 変更しました As Boolean = False
    ''' <summary>
    ''' Assigned only in BOKボタン_Click.
    ''' </summary>
    Public 決定スタイル As 宣言.種文字スタイル
    Sub New()
        ' この呼び出しは、windows フォーム デザイナに必要です。
        InitializeComponent() 
        ' Every button starts cleared, so none is selected until セットスタイル checks one.
        RスタイルAはみだし.Checked = False
        RスタイルB縮小.Checked = False
        RスタイルC下にはみだし.Checked = False
        RスタイルD枠内.Checked = False
        RスタイルEストレッチ.Checked = False
        RスタイルG縦.Checked = False
    End Sub

    Private Sub BOKボタン_Click(sender As Object, e As EventArgs) Handles BOKボタン.Click
        ' The first checked button wins, in this order. Eストレッチ sits outside the group box, so
        ' スタイル_CheckedChanged keeps it and the grouped styles from being checked together.
        Select Case True
            Case RスタイルAはみだし.Checked
                決定スタイル = 宣言.種文字スタイル.Aはみだし
            Case RスタイルB縮小.Checked
                決定スタイル = 宣言.種文字スタイル.B自動縮小
            Case RスタイルC下にはみだし.Checked
                決定スタイル = 宣言.種文字スタイル.C下に伸ばす
            Case RスタイルD枠内.Checked
                決定スタイル = 宣言.種文字スタイル.D枠内に表示
            Case RスタイルEストレッチ.Checked
                決定スタイル = 宣言.種文字スタイル.Eストレッチ
            Case RスタイルG縦.Checked
                決定スタイル = 宣言.種文字スタイル.G縦文字
            ' Reached when no button is checked, or when only RadioButton1 is, since it has no
            ' case here; 変更しました stays False.
            Case Else
                Me.Close()
                Exit Sub
        End Select
        変更しました = True
        Me.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub スタイル_CheckedChanged(sender As Object, e As EventArgs) Handles RスタイルAはみだし.CheckedChanged, RスタイルB縮小.CheckedChanged, RスタイルC下にはみだし.CheckedChanged, RスタイルD枠内.CheckedChanged, RスタイルEストレッチ.CheckedChanged, RスタイルG縦.CheckedChanged, RadioButton1.CheckedChanged
        ' Clearing the other buttons raises their handlers too, but those find nothing checked and
        ' change nothing.
        If sender Is RスタイルEストレッチ Then
            If RスタイルEストレッチ.Checked Then
                RスタイルAはみだし.Checked = False
                RスタイルB縮小.Checked = False
                RスタイルC下にはみだし.Checked = False
                RスタイルD枠内.Checked = False
                RスタイルG縦.Checked = False
                RadioButton1.Checked = False
            End If
        ElseIf RスタイルAはみだし.Checked OrElse RスタイルB縮小.Checked OrElse RスタイルC下にはみだし.Checked OrElse RスタイルD枠内.Checked OrElse RスタイルG縦.Checked OrElse RadioButton1.Checked Then
            RスタイルEストレッチ.Checked = False
        End If
    End Sub

    Friend Sub セットスタイル(指定スタイル As 宣言.種文字スタイル)
        Select Case 指定スタイル
            Case 宣言.種文字スタイル.Aはみだし
                RスタイルAはみだし.Checked = True
            Case 宣言.種文字スタイル.B自動縮小
                RスタイルB縮小.Checked = True
            Case 宣言.種文字スタイル.C下に伸ばす
                RスタイルC下にはみだし.Checked = True
            Case 宣言.種文字スタイル.D枠内に表示
                RスタイルD枠内.Checked = True
            Case 宣言.種文字スタイル.Eストレッチ
                RスタイルEストレッチ.Checked = True
            Case 宣言.種文字スタイル.G縦文字
                RスタイルG縦.Checked = True
            ' Any other value leaves the buttons as they were.
            Case Else
        End Select
    End Sub
End Class
