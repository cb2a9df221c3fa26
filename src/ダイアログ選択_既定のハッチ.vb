' Shows ten hatch entries, indexes 0 to 9, on ten check boxes and lets the user pick one. Each
' constructor works on a copy of the passed list, refreshes each copied entry with ノンシリ更新図形用, then
' paints the boxes through 画面更新. A click on a box stores the chosen entry and index, sets OKです and
' closes the form. Button2 instead sets 標準設定変更する, and Button1 closes without setting any flag, so
' the outcome is read from the public fields.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Public Class ダイアログ選択_既定のハッチ
    Private 参リスト As List(Of ハッチクラス)
    ''' <summary>
    ''' Copy from 深コピ. Drawing and selection use this list, so 選択ハッチ is an element of the copy, not
    ''' of the caller's list.
    ''' </summary>
    Private 仮リスト As List(Of ハッチクラス)

    Public 選択ハッチ As ハッチクラス
    Public 選択idx As Integer
    Public OKです As Boolean = False

    ''' <summary>
    ''' -1 matches no box index, so no box is outlined and any click counts as a new selection.
    ''' </summary>
    Public 初期値 As Integer = -1

    Public 標準設定変更する As Boolean = False

    Public Sub New(ByRef 引リスト As List(Of ハッチクラス))

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        参リスト = 引リスト

        仮リスト = 引リスト.深コピ
        For Each ha As ハッチクラス In 仮リスト
            ha.ノンシリ更新図形用()
        Next

        Call 画面更新()

    End Sub
    Public Sub New(ByRef 引リスト As List(Of ハッチクラス), ByVal 引初期値 As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        参リスト = 引リスト

        仮リスト = 引リスト.深コピ()
        For Each ha As ハッチクラス In 仮リスト
            ha.ノンシリ更新図形用()
        Next
        初期値 = 引初期値
        ' The red border marks the current value. A value outside 0 to 9 outlines nothing.
        Select Case 初期値
            Case 1
                CheckBox1.FlatAppearance.BorderColor = Color.Red
            Case 2
                CheckBox2.FlatAppearance.BorderColor = Color.Red
            Case 3
                CheckBox3.FlatAppearance.BorderColor = Color.Red
            Case 4
                CheckBox4.FlatAppearance.BorderColor = Color.Red
            Case 5
                CheckBox5.FlatAppearance.BorderColor = Color.Red
            Case 6
                CheckBox6.FlatAppearance.BorderColor = Color.Red
            Case 7
                CheckBox7.FlatAppearance.BorderColor = Color.Red
            Case 8
                CheckBox8.FlatAppearance.BorderColor = Color.Red
            Case 9
                CheckBox9.FlatAppearance.BorderColor = Color.Red
            Case 0
                CheckBox0.FlatAppearance.BorderColor = Color.Red
        End Select

        Call 画面更新()

    End Sub
    ''' <summary>
    ''' Indexes 0 through 9 directly, so 仮リスト must hold at least ten entries or indexing throws.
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


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Handles MouseDown rather than Click, so the choice takes effect as soon as the button is
    ''' pressed.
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

    Public Sub コマンドパネルクリック(ByVal 処理番号 As Integer)

        ' Choosing the entry that is already current closes with OKです still False. For example,
        ' with 初期値 = 3, pressing CheckBox3 closes the form and stores nothing.
        If 初期値 = 処理番号 Then Me.Close() : Exit Sub

        Dim 選択 As ハッチクラス = 仮リスト(処理番号)

        選択ハッチ = 選択
        選択idx = 処理番号

        ' Set only on this path, after 選択ハッチ and 選択idx have been filled.
        OKです = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' This path leaves OKです False and only raises 標準設定変更する.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        標準設定変更する = True
        Me.Close()

    End Sub
End Class
