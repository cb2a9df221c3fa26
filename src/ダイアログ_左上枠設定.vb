''' <summary>
''' A settings dialog edits the upper-left frame of a form: row-number printing and width, the
''' diagonal line, two title strings, and the count and widths of the left columns. It works on 仮アプリ
''' and 仮工程, which are produced by 深コピ from the parent's settings. 画面更新 loads the controls from
''' these objects, and 設定仮更新 writes the controls back into them. The OK button does that write-back
''' and sets 変更しました before closing.
''' </summary>
Public Class ダイアログ_左上枠設定
    Dim 参親父 As VELLEVIK.親父クラス
    Public 仮アプリ As アプリ帳票設定クラス
    Public 仮工程 As 工程要素クラス

    Dim 起動時です As Boolean = True
    Public 変更しました As Boolean = False
    ''' <summary>
    ''' Total left-frame width that 列数変更 splits evenly among the visible columns.
    ''' </summary>
    Private 今幅 As Single

    Public Sub New(ByRef 引親父 As 親父クラス)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        仮アプリ = 深コピ(参親父.アプリ設定)
        仮工程 = 深コピ(参親父.工程要素くん)

        Call 画面更新()

        今幅 = 仮アプリ.列幅M_左枠(参親父, False)
        起動時です = False
    End Sub


    Public Sub 設定仮更新()
        仮アプリ.帳票設定_左番号表示する = Ch行番号印刷.Checked
        仮工程.左列リスト(1).幅M = N工程名枠幅1.Value
        仮工程.左列リスト(2).幅M = N工程名枠幅2.Value
        仮工程.左列リスト(3).幅M = N工程名枠幅3.Value
        仮工程.左列リスト(4).幅M = N工程名枠幅4.Value

        仮アプリ.帳票設定_左番号幅M = N行番号.Value
        仮アプリ.左上枠斜め線有り = Ch斜め.Checked
        仮アプリ.左上枠文字列2 = T工程名枠_タイトル2.Text
        仮アプリ.左上枠文字列1 = T工程名枠_タイトル.Text
    End Sub
    Public Sub 画面更新()
        Ch行番号印刷.Checked = 仮アプリ.帳票設定_左番号表示する

        R工程名枠表示列数1.Checked = False
        R工程名枠表示列数2.Checked = False
        R工程名枠表示列数3.Checked = False
        R工程名枠表示列数4.Checked = False
        ' Only counts 1 to 4 set a radio button and enable state; any other count leaves all four
        ' radio buttons unchecked.
        Select Case 仮アプリ.左下列リスト表示列数
            Case 1 : R工程名枠表示列数1.Checked = True : N工程名枠幅1.Enabled = True : N工程名枠幅2.Enabled = False : N工程名枠幅3.Enabled = False : N工程名枠幅4.Enabled = False
            Case 2 : R工程名枠表示列数2.Checked = True : N工程名枠幅1.Enabled = True : N工程名枠幅2.Enabled = True : N工程名枠幅3.Enabled = False : N工程名枠幅4.Enabled = False
            Case 3 : R工程名枠表示列数3.Checked = True : N工程名枠幅1.Enabled = True : N工程名枠幅2.Enabled = True : N工程名枠幅3.Enabled = True : N工程名枠幅4.Enabled = False
            Case 4 : R工程名枠表示列数4.Checked = True : N工程名枠幅1.Enabled = True : N工程名枠幅2.Enabled = True : N工程名枠幅3.Enabled = True : N工程名枠幅4.Enabled = True
        End Select

        N工程名枠幅1.Value = 仮工程.左列リスト(1).幅M
        N工程名枠幅2.Value = 仮工程.左列リスト(2).幅M
        N工程名枠幅3.Value = 仮工程.左列リスト(3).幅M
        N工程名枠幅4.Value = 仮工程.左列リスト(4).幅M

        ' The clamp writes into 仮アプリ itself, so a stored 45 becomes 30 there even if the dialog is
        ' then cancelled.
        If 仮アプリ.帳票設定_左番号幅M < 2 Then 仮アプリ.帳票設定_左番号幅M = 2
        If 仮アプリ.帳票設定_左番号幅M > 30 Then 仮アプリ.帳票設定_左番号幅M = 30
        N行番号.Value = 仮アプリ.帳票設定_左番号幅M

        Ch斜め.Checked = 仮アプリ.左上枠斜め線有り
        画面描画ラベルに斜め線(ラベル)
        T工程名枠_タイトル2.Text = 仮アプリ.左上枠文字列2
        T工程名枠_タイトル.Text = 仮アプリ.左上枠文字列1
        ' The first title is editable only while the diagonal line is on.
        T工程名枠_タイトル.Enabled = 仮アプリ.左上枠斜め線有り

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        設定仮更新()
        変更しました = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves 変更しました False.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        設定仮更新()
        Call 画面更新()
    End Sub
    ''' <summary>
    ''' When the count actually changes, it keeps other edits, then resets all four widths. For
    ''' example, 今幅 120 with 3 columns gives 40 each, including the hidden fourth column.
    ''' </summary>
    Sub 列数変更(ByVal 列数 As Integer)
        If 仮アプリ.左下列リスト表示列数 = 列数 Then Exit Sub
        設定仮更新()
        仮アプリ.左下列リスト表示列数 = 列数
        仮工程.左列リスト(1).幅M = 今幅 / 列数
        仮工程.左列リスト(2).幅M = 今幅 / 列数
        仮工程.左列リスト(3).幅M = 今幅 / 列数
        仮工程.左列リスト(4).幅M = 今幅 / 列数
        Call 画面更新()
    End Sub

    Private Sub R工程名枠表示列数1_MouseDown(sender As Object, e As MouseEventArgs) Handles R工程名枠表示列数1.MouseDown
        列数変更(1)
    End Sub

    Private Sub R工程名枠表示列数2_MouseDown(sender As Object, e As MouseEventArgs) Handles R工程名枠表示列数2.MouseDown
        列数変更(2)
    End Sub

    Private Sub R工程名枠表示列数3_MouseDown(sender As Object, e As MouseEventArgs) Handles R工程名枠表示列数3.MouseDown
        列数変更(3)
    End Sub

    Private Sub R工程名枠表示列数4_MouseDown(sender As Object, e As MouseEventArgs) Handles R工程名枠表示列数4.MouseDown
        列数変更(4)
    End Sub
End Class
