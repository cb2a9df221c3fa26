' A WinForms dialog that edits page-layout settings: paper size and orientation, page-split count,
' page-number display mode, alternating row background, today's save folder and paper margins. The
' constructor stores the owner object and its アプリ設定, then calls 画面更新 to load every control. Each
' click handler writes one value into 参アプリ and calls 画面更新 again, so the controls are always
' rebuilt from the settings rather than kept in step one by one. Button6 writes 参アプリ and the four
' margins back to the owner and closes. The save folder is written to the owner as soon as it is
' chosen.
Option Explicit On

Public Class ダイアログ_用紙設定
    Private 参親父 As 親父クラス
    Private 参アプリ As アプリ帳票設定クラス
    Private 起動時です As Boolean = True
    ''' <summary>
    ''' Starts False and is set to True only by Button2_Click, just before the form closes.
    ''' </summary>
    Public 印刷範囲編集する As Boolean = False
    ''' <summary>
    ''' 参アプリ must be assigned before 画面更新, because every branch of that method reads it.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        参親父 = 引親父
        参アプリ = 参親父.アプリ設定
        画面更新()
        起動時です = False
    End Sub
    ''' <summary>
    ''' Rebuilds all controls from 参アプリ and the owner's settings, and is called after every change.
    ''' It can also change the paper size itself, when a split is active and the size is A1 or A2.
    ''' </summary>
    Public Sub 画面更新()

        ' A stored folder is shown only if it still exists. Otherwise the computed default path is
        ' displayed, and the stored value is left as it is.
        If 標準.判定_フォルダは存在します(参親父.ポプリ設定.オプ要注意_今日の保存先指定場所) Then
            L今日の保存先.Text = 参親父.ポプリ設定.オプ要注意_今日の保存先指定場所
        Else
            L今日の保存先.Text = パス取得今日の保存先フォルダ()
        End If

        Ch交互白灰にする.Checked = 参アプリ.帳票設定_背景を白灰交互にする
        L交互白黒色.BackColor = 参アプリ.帳票設定_背景を白灰交互の色


        ' All five buttons are cleared first so that exactly one ends up checked. Values 0 to 4
        ' map straight to a button, and any other value falls back to Rページ表示0.
        Rページ表示0.Checked = False
        Rページ表示1.Checked = False
        Rページ表示2.Checked = False
        Rページ表示3.Checked = False
        Rページ表示4.Checked = False

        Select Case 参アプリ.帳票設定_ページ数表示方法
            Case 0
                Rページ表示0.Checked = True
            Case 1
                Rページ表示1.Checked = True
            Case 2
                Rページ表示2.Checked = True

            Case 3
                Rページ表示3.Checked = True
            Case 4
                Rページ表示4.Checked = True
            Case Else
                Rページ表示0.Checked = True
        End Select

        ' The stored value is 0 for no split, so R分割1 stands for 0, not 1. A stored 1, or any
        ' value outside 0 and 2 to 5, also checks R分割1.
        R分割1.Checked = False
        R分割2.Checked = False
        R分割3.Checked = False
        R分割4.Checked = False
        R分割5.Checked = False
        Select Case 参アプリ.帳票設定_ページ分割数
            Case 0
                R分割1.Checked = True
            Case 2
                R分割2.Checked = True
            Case 3
                R分割3.Checked = True
            Case 4
                R分割4.Checked = True
            Case 5
                R分割5.Checked = True
            Case Else
                R分割1.Checked = True
        End Select

        ' While a split is active, A1 and A2 are forced down to A3 in the same orientation, and
        ' this changes the saved setting, not just the display. For example, split 3 with A2ヨコ
        ' becomes A3ヨコ. The title group is shown only when a split is active.
        If 参アプリ.帳票設定_ページ分割数 > 0 Then
            Select Case 参アプリ.帳票設定_用紙サイズ
                Case 種用紙サイズ.A1タテ, 種用紙サイズ.A2タテ
                    参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A3タテ
                Case 種用紙サイズ.A1ヨコ, 種用紙サイズ.A2ヨコ
                    参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A3ヨコ
            End Select

            Gタイトルグループ.Visible = True

        Else
            Gタイトルグループ.Visible = False
        End If


        RA4タテ.Checked = False
        RA4ヨコ.Checked = False
        RA3タテ.Checked = False
        RA3ヨコ.Checked = False
        RA2タテ.Checked = False
        RA2ヨコ.Checked = False
        RA1タテ.Checked = False
        RA1ヨコ.Checked = False

        ' A size outside these eight values leaves every size button unchecked.
        Select Case 参アプリ.帳票設定_用紙サイズ
            Case 種用紙サイズ.A1タテ
                RA1タテ.Checked = True
            Case 種用紙サイズ.A2タテ
                RA2タテ.Checked = True
            Case 種用紙サイズ.A3タテ
                RA3タテ.Checked = True
            Case 種用紙サイズ.A4タテ
                RA4タテ.Checked = True
            Case 種用紙サイズ.A1ヨコ
                RA1ヨコ.Checked = True
            Case 種用紙サイズ.A2ヨコ
                RA2ヨコ.Checked = True
            Case 種用紙サイズ.A3ヨコ
                RA3ヨコ.Checked = True
            Case 種用紙サイズ.A4ヨコ
                RA4ヨコ.Checked = True
        End Select

        Dim 用紙サイズ As SizeF = 宣言.標準用紙サイズM(参アプリ.帳票設定_用紙サイズ)

        Dim 印刷範囲 As SizeF = 宣言.標準印刷サイズM(参アプリ.帳票設定_用紙サイズ)

        ' Printable width is the standard print width minus the left and right frame columns. For
        ' example, 200 − 30 − 20 = 150. A negative result is replaced by 10, and height is handled
        ' the same way.
        Dim 印刷範囲サイズ幅 As Single = 印刷範囲.Width
        Dim 左枠 As Single = 参アプリ.列幅M_左枠(参親父, True)
        Dim 右枠 As Single = 参アプリ.列幅M_右枠(参親父)

        印刷範囲サイズ幅 = 印刷範囲サイズ幅 - 左枠 - 右枠

        If 印刷範囲サイズ幅 < 0 Then 印刷範囲サイズ幅 = 10

        Dim 印刷範囲サイズ高さ As Single = 印刷範囲.Height
        Dim 上枠 As Single = 参親父.表紙くん.高M
        Dim 下枠 As Single = 参アプリ.日付高M

        印刷範囲サイズ高さ = 印刷範囲サイズ高さ - 上枠 - 下枠


        ' Margins come from 印刷設定くん, not from 参アプリ, and are written back there only by Button6.
        If 印刷範囲サイズ高さ < 0 Then 印刷範囲サイズ高さ = 10
        余白上.Value = 参親父.印刷設定くん.帳票設定_用紙の余白上M
        余白下.Value = 参親父.印刷設定くん.帳票設定_用紙の余白下M
        余白左.Value = 参親父.印刷設定くん.帳票設定_用紙の余白左M
        余白右.Value = 参親父.印刷設定くん.帳票設定_用紙の余白右M
    End Sub

    ''' <summary>
    ''' This is the only place that hands 参アプリ back to the owner and stores the margin controls.
    ''' Closing the form any other way skips these writes.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        参親父.アプリ設定 = 参アプリ

        参親父.印刷設定くん.帳票設定_用紙の余白上M = 余白上.Value
        参親父.印刷設定くん.帳票設定_用紙の余白下M = 余白下.Value
        参親父.印刷設定くん.帳票設定_用紙の余白左M = 余白左.Value
        参親父.印刷設定くん.帳票設定_用紙の余白右M = 余白右.Value

        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by the five page-number buttons. Each handler passes the same index as its button, 0
    ''' to 4.
    ''' </summary>
    Public Sub コマンド分割表示マウスダウン(番号 As Integer)
        参アプリ.帳票設定_ページ数表示方法 = 番号
        画面更新()
    End Sub

    Private Sub Rページ表示０_MouseDown(sender As Object, e As MouseEventArgs) Handles Rページ表示0.MouseDown
        コマンド分割表示マウスダウン(0)
    End Sub

    Private Sub Rページ表示1_MouseDown(sender As Object, e As MouseEventArgs) Handles Rページ表示1.MouseDown
        コマンド分割表示マウスダウン(1)
    End Sub

    Private Sub Rページ表示2_MouseDown(sender As Object, e As MouseEventArgs) Handles Rページ表示2.MouseDown
        コマンド分割表示マウスダウン(2)
    End Sub

    Private Sub Rページ表13_MouseDown(sender As Object, e As MouseEventArgs) Handles Rページ表示3.MouseDown
        コマンド分割表示マウスダウン(3)
    End Sub

    Private Sub Rページ表示4_MouseDown(sender As Object, e As MouseEventArgs) Handles Rページ表示4.MouseDown
        コマンド分割表示マウスダウン(4)
    End Sub
    ''' <summary>
    ''' A split request above 0 is refused while A1 or A2 is selected, and the count stays
    ''' unchanged. A request for 0, meaning no split, is always accepted.
    ''' </summary>
    Public Sub コマンド分割数マウスダウン(番号 As Integer)
        If 番号 > 0 Then
            Select Case 参アプリ.帳票設定_用紙サイズ
                Case 種用紙サイズ.A2タテ, 種用紙サイズ.A2ヨコ, 種用紙サイズ.A1タテ, 種用紙サイズ.A1ヨコ
                    MsgBox("A2、A1の用紙では、ページ分割できません")
                    Exit Sub

            End Select

        End If

        参アプリ.帳票設定_ページ分割数 = 番号
        画面更新()
    End Sub

    ''' <summary>
    ''' The R分割1 button sends 0, meaning no split. The other buttons send their own number.
    ''' </summary>
    Private Sub R1_MouseDown(sender As Object, e As MouseEventArgs) Handles R分割1.MouseDown
        コマンド分割数マウスダウン(0)
    End Sub

    Private Sub R2_MouseDown(sender As Object, e As MouseEventArgs) Handles R分割2.MouseDown
        コマンド分割数マウスダウン(2)
    End Sub

    Private Sub R3_MouseDown(sender As Object, e As MouseEventArgs) Handles R分割3.MouseDown
        コマンド分割数マウスダウン(3)
    End Sub

    Private Sub R4_MouseDown(sender As Object, e As MouseEventArgs) Handles R分割4.MouseDown
        コマンド分割数マウスダウン(4)
    End Sub
    Private Sub R5_MouseDown(sender As Object, e As MouseEventArgs) Handles R分割5.MouseDown
        コマンド分割数マウスダウン(5)
    End Sub

    ''' <summary>
    ''' The size handlers do not check the split count. If a split is active, picking A1 or A2 is
    ''' turned into A3 by the following 画面更新.
    ''' </summary>
    Private Sub RA4ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA4ヨコ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A4ヨコ
        画面更新()
    End Sub

    Private Sub RA3ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA3ヨコ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A3ヨコ
        画面更新()
    End Sub
    Private Sub RA2ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA2ヨコ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A2ヨコ
        画面更新()
    End Sub
    Private Sub RA1ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA1ヨコ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A1ヨコ
        画面更新()
    End Sub

    Private Sub RA14ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA4タテ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A4タテ
        画面更新()
    End Sub

    Private Sub RA13ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA3タテ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A3タテ
        画面更新()
    End Sub
    Private Sub RA12ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA2タテ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A2タテ
        画面更新()
    End Sub
    Private Sub RA11ヨコ_MouseDown(sender As Object, e As MouseEventArgs) Handles RA1タテ.MouseDown
        参アプリ.帳票設定_用紙サイズ = 種用紙サイズ.A1タテ
        画面更新()
    End Sub

    ''' <summary>
    ''' Sets 印刷範囲編集する to True and then closes the form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        印刷範囲編集する = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' These handlers only show a message and change no setting.
    ''' </summary>
    Private Sub N行高さ_MouseDown(sender As Object, e As MouseEventArgs)
        MsgBox("行高さは用紙サイズと行数で自動調整されます " & vbCrLf &
                       "行数は行の右クリックから 追加削除をしてください")
    End Sub

    Private Sub N行数_MouseDown(sender As Object, e As MouseEventArgs)
        MsgBox("行数の変更は行の右クリックから" & vbCrLf &
               "追加、削除してください")
    End Sub

    Private Sub N日幅_MouseDown(sender As Object, e As MouseEventArgs)
        MsgBox("列の幅は用紙サイズと作成期間（作成日数）で自動調整されます " & vbCrLf &
                       "用紙又は作成期間を変更してください")
    End Sub
    ''' <summary>
    ''' Flips the stored value instead of reading Checked, and 画面更新 then re-syncs the checkbox.
    ''' </summary>
    Private Sub Ch交互白灰にする_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch交互白灰にする.MouseDown
        参アプリ.帳票設定_背景を白灰交互にする = Not 参アプリ.帳票設定_背景を白灰交互にする
        画面更新()
    End Sub

    Private Sub L交互白黒色_MouseDown(sender As Object, e As MouseEventArgs) Handles L交互白黒色.MouseDown

        Dim cd As New ColorDialog

        ' Sixteen preset custom colours are loaded into the picker.
        cd.CustomColors = New Integer() {&HF8F8F8, &HF7F7F7, &HF5F5F5, &HF0F0F0, _
        &HEBEBEB, &HE6E6E6, &HE1E1E1, &HDCDCDC, _
        &HD2D2D2, &HC3C3C3, &HAFAFAF, &HA5A5A5, _
        &H9B9B9B, &H8C8C8C, &H8C8C8C, &H646464}


        ' The current colour is preselected. On Cancel the setting is left unchanged.
        cd.Color = 参アプリ.帳票設定_背景を白灰交互の色

        If cd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            参アプリ.帳票設定_背景を白灰交互の色 = cd.Color
            画面更新()
        End If

    End Sub




    ''' <summary>
    ''' Lets the user pick a save folder. The chosen path goes straight into 参親父.ポプリ設定, without
    ''' waiting for Button6.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim dialog = New System.Windows.Forms.FolderBrowserDialog()

        '上部に表示する説明テキストを指定する
        dialog.Description = "保存先のフォルダを選択してください。"

        'ルートとなるフォルダを指定する
        'デフォルトでDesktop
        dialog.RootFolder = Environment.SpecialFolder.Desktop

        '新しいフォルダボタンの表示
        dialog.ShowNewFolderButton = True

        'ダイアログを表示する

        If (dialog.ShowDialog(Me) = DialogResult.OK) Then
            ' When this check returns True, the message is shown and the previously stored path is
            ' kept.
            If 判定システム上書込不可ならtrue(dialog.SelectedPath) Then
                MsgBox("指定のフォルダには書き込みできません")
                Exit Sub
            End If
            '選択されたフォルダを保存先にする
            参親父.ポプリ設定.オプ要注意_今日の保存先指定場所 = dialog.SelectedPath
            画面更新()

        Else
            Exit Sub
        End If

    End Sub

End Class
