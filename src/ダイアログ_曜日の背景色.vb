''' <summary>
''' A modal dialog that edits the background hatches and black-text flags for Sundays, Sunday
''' workdays, designated holidays and designated workdays, plus three dot sizes and pitches. It
''' works on a deep copy of the parent's 色線文字くん, so nothing reaches the parent until OK. 画面更新 pushes
''' the copy's hatches and flags onto the labels and checkboxes, and the palette labels open a hatch
''' dialog and write back only when it returns OK. On OK, 設定仮更新 pulls the spinner and checkbox
''' values into the copy, the copy replaces the parent's settings and 変更しました is set for the caller
''' to check. The other close button discards the copy.
''' </summary>
Public Class ダイアログ_曜日の背景色
    Dim 参親父 As 親父クラス
    Dim 仮色線文字 As 色線文字設定クラス
    Dim 起動時です As Boolean = True
    Public 変更しました As Boolean = False

    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '引数の親を参照として代入
        参親父 = 引親父
        '仮の設定に現在の設定をコピーする
        仮色線文字 = 拡張.深コピ(Of 色線文字設定クラス)(参親父.色線文字くん)


        仮色線文字.ノンシリ更新(1) '大きさはともかく等倍にしておきます。
        '　一旦選択了の時の表示
        画面更新()
        起動時です = False
        '文字と線のサイズコントロールに値を設定



        If 仮色線文字.ドット2 <= 0.1 Then 仮色線文字.ドット2 = 0.7
        ' Values at or below 0.1 count as unset and get a default here and on the lines around it,
        ' e.g. a ドット3 of 0 becomes 0.9 and a ピッチ3 of 0.05 becomes 17.
        If 仮色線文字.ドット3 <= 0.1 Then 仮色線文字.ドット3 = 0.9
        If 仮色線文字.ドット4 <= 0.1 Then 仮色線文字.ドット4 = 1.1

        If 仮色線文字.ピッチ2 <= 0.1 Then 仮色線文字.ピッチ2 = 40
        If 仮色線文字.ピッチ3 <= 0.1 Then 仮色線文字.ピッチ3 = 17
        If 仮色線文字.ピッチ4 <= 0.1 Then 仮色線文字.ピッチ4 = 9

        ' Assigning a value outside a NumericUpDown's Minimum..Maximum throws
        ' ArgumentOutOfRangeException, so these stored values and defaults must fit the designer
        ' ranges.
        Nサイズ2.Value = 仮色線文字.ドット2
        Nサイズ3.Value = 仮色線文字.ドット3
        Nサイズ4.Value = 仮色線文字.ドット4
        Nピッチ2.Value = 仮色線文字.ピッチ2
        Nピッチ3.Value = 仮色線文字.ピッチ3
        Nピッチ4.Value = 仮色線文字.ピッチ4
        画面更新()
    End Sub

    ''' <summary>
    ''' Redraws only the four hatches and the four text flags; the size and pitch spinners are left
    ''' alone, so they keep whatever the user typed.
    ''' </summary>
    Sub 画面更新()

        色ハッチセットラベル_ハッチ指定(Lパレット日曜日, 仮色線文字.背景色_日曜日休日)
        色ハッチセットラベル_ハッチ指定(Lパレット日曜作業日, 仮色線文字.背景色_日曜作業日)
        色ハッチセットラベル_ハッチ指定(Lパレット指定休日, 仮色線文字.背景色_指定休日)
        色ハッチセットラベル_ハッチ指定(Lパレット指定作業日, 仮色線文字.背景色_指定作業日)


        Ch日曜文字黒くする.Checked = 仮色線文字.日曜文字黒くする
        Ch指定休日文字黒くする.Checked = 仮色線文字.指定休日文字黒くする
        Ch日曜稼働日文字黒くする.Checked = 仮色線文字.日曜稼働日文字黒くする
        Ch指定稼働日文字黒くする.Checked = 仮色線文字.指定稼働日文字黒くする
    End Sub

    ''' <summary>
    ''' 設定仮更新 must run before the copy is handed over, because spinner and checkbox values reach the
    ''' copy only there.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles OKBUGTTON.Click

        '現在の設定を霧封する
        設定仮更新()
        '霧封します
        参親父.色線文字くん = 仮色線文字
        変更しました = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Called only from OK, so spinner edits are lost if the dialog is closed any other way.
    ''' </summary>
    Sub 設定仮更新()
        ''サイズとかを保存します
        仮色線文字.ドット2 = Nサイズ2.Value
        仮色線文字.ドット3 = Nサイズ3.Value
        仮色線文字.ドット4 = Nサイズ4.Value
        仮色線文字.ピッチ2 = Nピッチ2.Value
        仮色線文字.ピッチ3 = Nピッチ3.Value
        仮色線文字.ピッチ4 = Nピッチ4.Value
        仮色線文字.日曜文字黒くする = Ch日曜文字黒くする.Checked
        仮色線文字.指定休日文字黒くする = Ch指定休日文字黒くする.Checked
        仮色線文字.日曜稼働日文字黒くする = Ch日曜稼働日文字黒くする.Checked
        仮色線文字.指定稼働日文字黒くする = Ch指定稼働日文字黒くする.Checked


    End Sub

    ''' <summary>
    ''' All four palette handlers follow this pattern: the hatch dialog gets the current hatch, 仮ハッチ
    ''' is stored and the labels redrawn only when OKです is True, and Dispose is needed because a
    ''' form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub Lパレット基本休日_MouseDown(sender As Object, e As MouseEventArgs) Handles Lパレット日曜作業日.MouseDown


        Dim ダイアログ_中_属性 As New ダイアログプロパティ_ハッチ(仮色線文字.背景色_日曜作業日, True)
        ダイアログ_中_属性.ShowDialog()
        If ダイアログ_中_属性.OKです Then
            仮色線文字.背景色_日曜作業日 = ダイアログ_中_属性.仮ハッチ
            画面更新      ''画面にカスタム色を表示

        End If
        ダイアログ_中_属性.Dispose()

    End Sub

    Private Sub Lパレット指定休日_MouseDown(sender As Object, e As MouseEventArgs) Handles Lパレット指定休日.MouseDown


        Dim ダイアログ_中_属性 As New ダイアログプロパティ_ハッチ(仮色線文字.背景色_指定休日, True)
        ダイアログ_中_属性.ShowDialog()
        If ダイアログ_中_属性.OKです Then
            仮色線文字.背景色_指定休日 = ダイアログ_中_属性.仮ハッチ
            画面更新      ''画面にカスタム色を表示

        End If
        ダイアログ_中_属性.Dispose()

    End Sub

    Private Sub Lパレット指定作業日_MouseDown(sender As Object, e As MouseEventArgs) Handles Lパレット指定作業日.MouseDown


        Dim ダイアログ_中_属性 As New ダイアログプロパティ_ハッチ(仮色線文字.背景色_指定作業日, True)
        ダイアログ_中_属性.ShowDialog()
        If ダイアログ_中_属性.OKです Then
            仮色線文字.背景色_指定作業日 = ダイアログ_中_属性.仮ハッチ
            画面更新      ''画面にカスタム色を表示

        End If
        ダイアログ_中_属性.Dispose()

    End Sub

    Private Sub Lパレット日曜日_MouseDown(sender As Object, e As MouseEventArgs) Handles Lパレット日曜日.MouseDown

        Dim ダイアログ_中_属性 As New ダイアログプロパティ_ハッチ(仮色線文字.背景色_日曜日休日, True)
        ダイアログ_中_属性.ShowDialog()
        If ダイアログ_中_属性.OKです Then
            仮色線文字.背景色_日曜日休日 = ダイアログ_中_属性.仮ハッチ
            画面更新      ''画面にカスタム色を表示

        End If
        ダイアログ_中_属性.Dispose()
    End Sub

    ''' <summary>
    ''' Closes without copying, leaving 変更しました False and the parent's settings unchanged.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Ch日曜文字黒くする.Checked = True
        Ch指定休日文字黒くする.Checked = True
        Ch日曜稼働日文字黒くする.Checked = True
        Ch指定稼働日文字黒くする.Checked = True
        ' Toggles the scheme. If all four hatch colours are black they become red with normal
        ' text; otherwise, e.g. one red and three black, all four become black with black text.
        ' The checkbox assignments above are then overwritten by 画面更新 from these flags.
        If 仮色線文字.背景色_指定休日.ハッチ色 = Color.Black And 仮色線文字.背景色_指定作業日.ハッチ色 = Color.Black And
           仮色線文字.背景色_日曜作業日.ハッチ色 = Color.Black And 仮色線文字.背景色_日曜日休日.ハッチ色 = Color.Black Then

            仮色線文字.背景色_指定休日.ハッチ色 = Color.Red
            仮色線文字.背景色_指定作業日.ハッチ色 = Color.Red
            仮色線文字.背景色_日曜作業日.ハッチ色 = Color.Red
            仮色線文字.背景色_日曜日休日.ハッチ色 = Color.Red
            仮色線文字.日曜文字黒くする = False
            仮色線文字.指定休日文字黒くする = False
            仮色線文字.日曜稼働日文字黒くする = False
            仮色線文字.指定稼働日文字黒くする = False
        Else


            仮色線文字.背景色_指定休日.ハッチ色 = Color.Black
            仮色線文字.背景色_指定作業日.ハッチ色 = Color.Black
            仮色線文字.背景色_日曜作業日.ハッチ色 = Color.Black
            仮色線文字.背景色_日曜日休日.ハッチ色 = Color.Black
            仮色線文字.日曜文字黒くする = True
            仮色線文字.指定休日文字黒くする = True
            仮色線文字.日曜稼働日文字黒くする = True
            仮色線文字.指定稼働日文字黒くする = True
        End If
        画面更新()
    End Sub

    ''' <summary>
    ''' Flips the stored flag and redraws so the checkbox shows the stored value; the other three
    ''' text-flag handlers work the same way.
    ''' </summary>
    Private Sub Ch指定稼働日文字黒くする_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch指定稼働日文字黒くする.MouseDown
        If 仮色線文字.指定稼働日文字黒くする Then
            仮色線文字.指定稼働日文字黒くする = False
        Else
            仮色線文字.指定稼働日文字黒くする = True

        End If
        画面更新()

    End Sub

    Private Sub Ch日曜稼働日文字黒くする_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch日曜稼働日文字黒くする.MouseDown
        If 仮色線文字.日曜稼働日文字黒くする Then
            仮色線文字.日曜稼働日文字黒くする = False
        Else
            仮色線文字.日曜稼働日文字黒くする = True

        End If
        画面更新()

    End Sub

    Private Sub Ch日曜文字黒くする_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch日曜文字黒くする.MouseDown
        If 仮色線文字.日曜文字黒くする Then
            仮色線文字.日曜文字黒くする = False
        Else
            仮色線文字.日曜文字黒くする = True

        End If
        画面更新()
    End Sub

    Private Sub Ch指定休日文字黒くする_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch指定休日文字黒くする.MouseDown
        If 仮色線文字.指定休日文字黒くする Then
            仮色線文字.指定休日文字黒くする = False
        Else
            仮色線文字.指定休日文字黒くする = True

        End If
        画面更新()

    End Sub

    ''' <summary>
    ''' Shows a hint only; no setting is changed.
    ''' </summary>
    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox1.MouseDown
        MsgBox("土曜日にも着色したい場合は" & vbCrLf & "休日の一括設定で、土曜日を休日又は作業のある休日に" & vbCrLf & "設定してください ")
    End Sub

End Class
