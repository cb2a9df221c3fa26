''' <summary>
''' A dialog for editing ten hatch entries, held in a working list taken from the parent's
''' 色線文字くん.カラーリスト. 画面更新 draws each entry onto the checkbox with the same digit. A mouse press on a
''' checkbox calls コマンドパネルクリック, which opens a hatch property dialog for that entry and, on OK,
''' replaces it in the working list and redraws that checkbox. Button2 hands the working list back
''' to the parent and sets 変更しました, while Button1 closes without writing anything.
''' </summary>
Public Class ダイアログ_規定値設定_ハッチ

    Dim 参親父 As 親父クラス

    Private 仮リスト As List(Of ハッチクラス)
    Public 選択ハッチ As ハッチクラス
    Public 選択idx As Integer
    Public 変更しました As Boolean = False

    Public Sub New(ByRef 引親父 As 親父クラス)
        ' この呼び出しはデザイナーに必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父

        仮リスト = 拡張.深コピ(Of List(Of ハッチクラス))(参親父.色線文字くん.カラーリスト)
        ' Each entry gets ノンシリ更新図形用 before the first redraw, so 画面更新 draws entries that have been
        ' through it.
        For Each ハ In 仮リスト
            ハ.ノンシリ更新図形用()
        Next

        Call 画面更新()

    End Sub

    ''' <summary>
    ''' Reads indices 0 through 9, so the working list needs at least ten entries; a shorter list
    ''' throws ArgumentOutOfRangeException here and in the constructor.
    ''' </summary>
    Public Sub 画面更新()

        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox1, 仮リスト(1).ハッチ番号, 仮リスト(1), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox2, 仮リスト(2).ハッチ番号, 仮リスト(2), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox3, 仮リスト(3).ハッチ番号, 仮リスト(3), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox4, 仮リスト(4).ハッチ番号, 仮リスト(4), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox5, 仮リスト(5).ハッチ番号, 仮リスト(5), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox6, 仮リスト(6).ハッチ番号, 仮リスト(6), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox7, 仮リスト(7).ハッチ番号, 仮リスト(7), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox8, 仮リスト(8).ハッチ番号, 仮リスト(8), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox9, 仮リスト(9).ハッチ番号, 仮リスト(9), False)
        オーナー描画.色ハッチセットチェックボックス_番号指定(CheckBox0, 仮リスト(0).ハッチ番号, 仮リスト(0), False)

    End Sub

    ''' <summary>
    ''' Closes without assigning the working list back, so the parent's list is left as it was and
    ''' 変更しました stays False.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Assigns the working list object itself to the parent; 変更しました lets the caller tell a save
    ''' from a plain close.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        参親父.色線文字くん.カラーリスト = 仮リスト
        変更しました = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of the ten MouseDown handlers passes its checkbox's digit, so CheckBox3 edits 仮リスト(3).
    ''' </summary>
    Private Sub Ch1_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox1.MouseDown
        Call コマンドパネルクリック(1)
    End Sub

    Private Sub Ch2_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox2.MouseDown
        Call コマンドパネルクリック(2)
    End Sub

    Private Sub Ch3_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox3.MouseDown
        Call コマンドパネルクリック(3)
    End Sub

    Private Sub Ch4_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox4.MouseDown
        Call コマンドパネルクリック(4)
    End Sub

    Private Sub Ch5_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox5.MouseDown
        Call コマンドパネルクリック(5)
    End Sub

    Private Sub Ch6_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox6.MouseDown
        Call コマンドパネルクリック(6)
    End Sub

    Private Sub Ch7_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox7.MouseDown
        Call コマンドパネルクリック(7)
    End Sub

    Private Sub Ch8_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox8.MouseDown
        Call コマンドパネルクリック(8)
    End Sub

    Private Sub Ch9_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox9.MouseDown
        Call コマンドパネルクリック(9)
    End Sub

    Private Sub Ch0_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox0.MouseDown
        Call コマンドパネルクリック(0)
    End Sub


    Public Sub コマンドパネルクリック(処理番号 As Integer)
        ' The entry is read before the Select, so an index outside the list throws here, even
        ' though Case Else would map it to CheckBox0.
        Dim 元 As ハッチクラス = 仮リスト(処理番号)
        Dim 選択ch As CheckBox
        Select Case 処理番号
            Case 1
                選択ch = CheckBox1
            Case 2
                選択ch = CheckBox2
            Case 3
                選択ch = CheckBox3
            Case 4
                選択ch = CheckBox4
            Case 5
                選択ch = CheckBox5
            Case 6
                選択ch = CheckBox6
            Case 7
                選択ch = CheckBox7
            Case 8
                選択ch = CheckBox8
            Case 9
                選択ch = CheckBox9
            Case Else
                選択ch = CheckBox0
        End Select
        Dim 背景パターンD = New ダイアログプロパティ_ハッチ(元, False)
        背景パターンD.ShowDialog()
        ' Only OK replaces the entry and redraws its checkbox; any other close leaves both
        ' unchanged.
        If 背景パターンD.OKです Then
            仮リスト(処理番号) = 背景パターンD.仮ハッチ
            オーナー描画.色ハッチセットチェックボックス_番号指定(選択ch, 仮リスト(処理番号).ハッチ番号, 仮リスト(処理番号), False)
        End If
        背景パターンD.Dispose()

    End Sub

End Class
