''' <summary>
''' A settings dialog edits deep copies of the parent's app settings and process element, so the
''' parent's own objects stay untouched while it is open. 画面更新 pushes the copies into the controls,
''' and 設定仮更新 pulls the title and four column widths back into them. Choosing a column count or
''' toggling visibility rewrites the copies and redraws. Button1 saves the controls into the copies
''' and raises 変更しました, while Button2 closes without setting it.
''' </summary>
Public Class ダイアログ_右上枠設定
    Dim 参親父 As 親父クラス
    Public 仮アプリ As アプリ帳票設定クラス
    Public 仮工程 As 工程要素クラス
    Private 起動時です As Boolean = True
    Public 変更しました As Boolean = False
    ''' <summary>
    ''' Before redrawing, pending edits are pulled into the copies so that 画面更新 does not overwrite
    ''' typed text or widths.
    ''' </summary>
    Private Sub Ch備考表示する_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch備考表示する.MouseDown
        If 仮アプリ.右下枠_表示する = False Then
            仮アプリ.右下枠_表示する = True
        Else
            仮アプリ.右下枠_表示する = False
        End If
        設定仮更新()
        画面更新()
    End Sub
    ''' <summary>
    ''' Total column width, measured once in the constructor and divided evenly whenever the column
    ''' count changes.
    ''' </summary>
    Private 今の幅M As Single
    ''' <summary>
    ''' The controls are filled from the copies before the total width is read.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        参親父 = 引親父
        仮アプリ = 深コピ(Of アプリ帳票設定クラス)(参親父.アプリ設定)
        仮工程 = 深コピ(Of 工程要素クラス)(参親父.工程要素くん)
        画面更新()

        今の幅M = 仮アプリ.列幅M_右枠(参親父)
        起動時です = False
    End Sub
    Public Sub 設定仮更新()
        仮アプリ.右上枠文字列 = T備考枠_タイトル.Text

        仮工程.右列リスト(0).幅M = CSng(N備考枠幅1.Value)
        仮工程.右列リスト(1).幅M = CSng(N備考枠幅2.Value)
        仮工程.右列リスト(2).幅M = CSng(N備考枠幅3.Value)
        仮工程.右列リスト(3).幅M = CSng(N備考枠幅4.Value)
    End Sub
    ''' <summary>
    ''' A column count outside 1 to 4 leaves every radio button unchecked and the width boxes'
    ''' enabled states unchanged.
    ''' </summary>
    Public Sub 画面更新()
        R備考枠表示列数1.Checked = False
        R備考枠表示列数2.Checked = False
        R備考枠表示列数3.Checked = False
        R備考枠表示列数4.Checked = False
        Select Case 仮アプリ.右下枠リスト表示列数
            Case 1
                R備考枠表示列数1.Checked = True
                N備考枠幅1.Enabled = True
                N備考枠幅2.Enabled = False
                N備考枠幅3.Enabled = False
                N備考枠幅4.Enabled = False
            Case 2
                R備考枠表示列数2.Checked = True
                N備考枠幅1.Enabled = True
                N備考枠幅2.Enabled = True
                N備考枠幅3.Enabled = False
                N備考枠幅4.Enabled = False
            Case 3
                R備考枠表示列数3.Checked = True
                N備考枠幅1.Enabled = True
                N備考枠幅2.Enabled = True
                N備考枠幅3.Enabled = True
                N備考枠幅4.Enabled = False
            Case 4
                R備考枠表示列数4.Checked = True
                N備考枠幅1.Enabled = True
                N備考枠幅2.Enabled = True
                N備考枠幅3.Enabled = True
                N備考枠幅4.Enabled = True
        End Select

        ' A NumericUpDown throws ArgumentOutOfRangeException when Value falls outside its Minimum
        ' to Maximum range.
        N備考枠幅1.Value = 仮工程.右列リスト(0).幅M
        N備考枠幅2.Value = 仮工程.右列リスト(1).幅M
        N備考枠幅3.Value = 仮工程.右列リスト(2).幅M
        N備考枠幅4.Value = 仮工程.右列リスト(3).幅M

        T備考枠_タイトル.Text = 仮アプリ.右上枠文字列

        G右パネル.Enabled = 仮アプリ.右下枠_表示する
        Ch備考表示する.Checked = 仮アプリ.右下枠_表示する
    End Sub

    'ボタン
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        設定仮更新()
        変更しました = True
        ' The changes exist only in the copies, and 変更しました is what tells the caller that OK was
        ' used.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Public Sub 列数変更(列数 As Integer)
        ' Any widths typed into the boxes are discarded here. For example, a total of 120 with 3
        ' columns sets all four widths to 40, including the hidden fourth. The title is saved
        ' first because 画面更新 rewrites it.
        If 仮アプリ.右下枠リスト表示列数 <> 列数 Then
            仮アプリ.右下枠リスト表示列数 = 列数
            仮工程.右列リスト(0).幅M = 今の幅M / 列数
            仮工程.右列リスト(1).幅M = 今の幅M / 列数
            仮工程.右列リスト(2).幅M = 今の幅M / 列数
            仮工程.右列リスト(3).幅M = 今の幅M / 列数
            仮アプリ.右上枠文字列 = T備考枠_タイトル.Text
            画面更新()
        End If
    End Sub
    Private Sub R工程名枠表示列数1_MouseDown(sender As Object, e As MouseEventArgs) Handles R備考枠表示列数1.MouseDown
        列数変更(1)
    End Sub
    Private Sub R工程名枠表示列数2_MouseDown(sender As Object, e As MouseEventArgs) Handles R備考枠表示列数2.MouseDown
        列数変更(2)
    End Sub
    Private Sub R工程名枠表示列数3_MouseDown(sender As Object, e As MouseEventArgs) Handles R備考枠表示列数3.MouseDown
        列数変更(3)
    End Sub
    Private Sub R工程名枠表示列数4_MouseDown(sender As Object, e As MouseEventArgs) Handles R備考枠表示列数4.MouseDown
        列数変更(4)
    End Sub
End Class
