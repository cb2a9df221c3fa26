''' <summary>
''' A dialog for editing three lists of ten strings held in the parent's ポプリ設定. The constructor
''' copies every list entry into its own text box. Button1 writes the boxes back and closes the
''' dialog. Button2 closes without writing anything.
''' </summary>
Public Class ダイアログ_よく使う文字
    ''' <summary>
    ''' Set once in the constructor. Both the loading code and Button1_Click reach ポプリ設定 through it.
    ''' </summary>
    Dim 参親父 As 親父クラス

    Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        ' TextBox(n+1) shows 文字リスト1(n), TextBox(11+n) shows 文字リスト2(n), and TextBox(21+n) shows
        ' 文字リスト3(n). For example, TextBox15 shows 文字リスト2(4). Each list needs at least ten
        ' elements, or indexing throws here.
        TextBox1.Text = 参親父.ポプリ設定.文字リスト1(0)
        TextBox2.Text = 参親父.ポプリ設定.文字リスト1(1)
        TextBox3.Text = 参親父.ポプリ設定.文字リスト1(2)
        TextBox4.Text = 参親父.ポプリ設定.文字リスト1(3)
        TextBox5.Text = 参親父.ポプリ設定.文字リスト1(4)
        TextBox6.Text = 参親父.ポプリ設定.文字リスト1(5)
        TextBox7.Text = 参親父.ポプリ設定.文字リスト1(6)
        TextBox8.Text = 参親父.ポプリ設定.文字リスト1(7)
        TextBox9.Text = 参親父.ポプリ設定.文字リスト1(8)
        TextBox10.Text = 参親父.ポプリ設定.文字リスト1(9)
        ' TextBox11 to TextBox20 map to 文字リスト2 indices 0 to 9.
        TextBox11.Text = 参親父.ポプリ設定.文字リスト2(0)
        TextBox12.Text = 参親父.ポプリ設定.文字リスト2(1)
        TextBox13.Text = 参親父.ポプリ設定.文字リスト2(2)
        TextBox14.Text = 参親父.ポプリ設定.文字リスト2(3)
        TextBox15.Text = 参親父.ポプリ設定.文字リスト2(4)
        TextBox16.Text = 参親父.ポプリ設定.文字リスト2(5)
        TextBox17.Text = 参親父.ポプリ設定.文字リスト2(6)
        TextBox18.Text = 参親父.ポプリ設定.文字リスト2(7)
        TextBox19.Text = 参親父.ポプリ設定.文字リスト2(8)
        TextBox20.Text = 参親父.ポプリ設定.文字リスト2(9)
        ' TextBox21 to TextBox30 map to 文字リスト3 indices 0 to 9.
        TextBox21.Text = 参親父.ポプリ設定.文字リスト3(0)
        TextBox22.Text = 参親父.ポプリ設定.文字リスト3(1)
        TextBox23.Text = 参親父.ポプリ設定.文字リスト3(2)
        TextBox24.Text = 参親父.ポプリ設定.文字リスト3(3)
        TextBox25.Text = 参親父.ポプリ設定.文字リスト3(4)
        TextBox26.Text = 参親父.ポプリ設定.文字リスト3(5)
        TextBox27.Text = 参親父.ポプリ設定.文字リスト3(6)
        TextBox28.Text = 参親父.ポプリ設定.文字リスト3(7)
        TextBox29.Text = 参親父.ポプリ設定.文字リスト3(8)
        TextBox30.Text = 参親父.ポプリ設定.文字リスト3(9)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Nothing is written back, so edits in the text boxes are discarded.
        Close()
    End Sub

    ''' <summary>
    ''' Writes back using exactly the mapping from the constructor. Changing one mapping without the
    ''' other would move strings between slots.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        参親父.ポプリ設定.文字リスト1(0) = TextBox1.Text
        参親父.ポプリ設定.文字リスト1(1) = TextBox2.Text
        参親父.ポプリ設定.文字リスト1(2) = TextBox3.Text
        参親父.ポプリ設定.文字リスト1(3) = TextBox4.Text
        参親父.ポプリ設定.文字リスト1(4) = TextBox5.Text
        参親父.ポプリ設定.文字リスト1(5) = TextBox6.Text
        参親父.ポプリ設定.文字リスト1(6) = TextBox7.Text
        参親父.ポプリ設定.文字リスト1(7) = TextBox8.Text
        参親父.ポプリ設定.文字リスト1(8) = TextBox9.Text
        参親父.ポプリ設定.文字リスト1(9) = TextBox10.Text
        参親父.ポプリ設定.文字リスト2(0) = TextBox11.Text
        参親父.ポプリ設定.文字リスト2(1) = TextBox12.Text
        参親父.ポプリ設定.文字リスト2(2) = TextBox13.Text
        参親父.ポプリ設定.文字リスト2(3) = TextBox14.Text
        参親父.ポプリ設定.文字リスト2(4) = TextBox15.Text
        参親父.ポプリ設定.文字リスト2(5) = TextBox16.Text
        参親父.ポプリ設定.文字リスト2(6) = TextBox17.Text
        参親父.ポプリ設定.文字リスト2(7) = TextBox18.Text
        参親父.ポプリ設定.文字リスト2(8) = TextBox19.Text
        参親父.ポプリ設定.文字リスト2(9) = TextBox20.Text
        参親父.ポプリ設定.文字リスト3(0) = TextBox21.Text
        参親父.ポプリ設定.文字リスト3(1) = TextBox22.Text
        参親父.ポプリ設定.文字リスト3(2) = TextBox23.Text
        参親父.ポプリ設定.文字リスト3(3) = TextBox24.Text
        参親父.ポプリ設定.文字リスト3(4) = TextBox25.Text
        参親父.ポプリ設定.文字リスト3(5) = TextBox26.Text
        参親父.ポプリ設定.文字リスト3(6) = TextBox27.Text
        参親父.ポプリ設定.文字リスト3(7) = TextBox28.Text
        参親父.ポプリ設定.文字リスト3(8) = TextBox29.Text
        参親父.ポプリ設定.文字リスト3(9) = TextBox30.Text

        ' Runs only after all thirty entries have been assigned.
        Close()
    End Sub
End Class
