''' <summary>
''' A dialog for editing text settings: font, size multiplier, colour, anchor position and overflow
''' style. The constructor stores a deep copy of the passed text-info object in 中間テキスト情報, keeps the
''' original reference and remembers its font category 種類. When the form is shown, the font list is
''' filled and 画面更新 pushes the copy into the controls. 設定更新 reads the controls back into the copy.
''' OK runs 設定更新 and sets 変更しました before closing, so the result sits in public fields.
''' </summary>
Public Class ダイアログプロパティ_テキスト情報
    Dim 参親父 As 親父クラス
    Dim 種類 As 宣言.種フォント分類用
    Public 中間テキスト情報 As テキスト情報クラス
    ''' <summary>
    ''' Stays False until the Shown handler has filled the font list; 画面更新 and the multiplier
    ''' handler return at once while it is False.
    ''' </summary>
    Dim 開きました As Boolean = False
    Public 変更しました As Boolean = False
    Dim 参テキスト情報 As テキスト情報クラス
    Public 全体フォント変更する As Boolean = False

    Sub New(ByRef 引親父 As 親父クラス, ByRef 引情報 As テキスト情報クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        中間テキスト情報 = 拡張.深コピ(Of テキスト情報クラス)(引情報)
        参テキスト情報 = 引情報
        種類 = 引情報.種別

        参親父 = 引親父
    End Sub

    ''' <summary>
    ''' Only hides the two groups; 設定更新 still reads their radio buttons.
    ''' </summary>
    Public Sub 基点スタイル消す()
        G文字の基点.Visible = False
        Gスタイル.Visible = False
    End Sub

    Private Sub ダイアログ_セル書式_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The form is disabled while the font list loads, and the shared built-in list is built
        ' only when empty, so later dialogs reuse it.
        Me.Enabled = False
        If 共有メモリ.内蔵フォント達.Count = 0 Then
            共有メモリ.初期フォントコレクションセッティング()
        End If
        For Each 名 As String In 共有メモリ.内蔵フォント達
            Me.C指定フォントファミリー.Items.Add(名)
        Next
        Me.Enabled = True

        開きました = True
        画面更新()
    End Sub

    Public Sub 画面更新()
        If 開きました = False Then Exit Sub
        C指定フォントファミリー.Text = 中間テキスト情報.指定フォント名
        ' The default-family label is written only when no font is named; otherwise it keeps its
        ' previous text.
        If 中間テキスト情報.指定フォント名 = "" Then
            L既定値フォントファミリー.Text = 参親父.色線文字くん.既定値フォントファミリー(種類)
        End If

        Dim 倍率 As Single = 中間テキスト情報.倍率
        Nフォント倍率.Value = 倍率
        ' An Empty colour is displayed as black in the swatch.
        If 中間テキスト情報.文字色 = Color.Empty Then
            C文字色.BackColor = Color.Black
        Else
            C文字色.BackColor = 中間テキスト情報.文字色
        End If

        Dim 基本サイズ As Single = 参親父.色線文字くん.既定値フォントサイズ(種類)
        ' 倍率 is a percentage, for example a 10.5 pt base at 120 gives 12.6 pt before rounding to
        ' one decimal place.
        Dim 採用サイズ As Single = 標準.丸め_偶数丸め(基本サイズ * 倍率 / 100, 1)
        Dim 基本_表記用 As Single = 標準.丸め_偶数丸め(基本サイズ, 1)
        L基準サイズ.Text = "基準サイズ　[" & 基本_表記用 & "pt]×"
        C採用サイズ.Text = "=　" & 採用サイズ & " pt"

        ' A value outside these nine cases leaves the radio buttons as they were.
        Select Case 中間テキスト情報.文字位置
            Case 宣言.種文字位置.中上 : R中上.Checked = True
            Case 宣言.種文字位置.中下 : R中下.Checked = True
            Case 宣言.種文字位置.中中 : R中中.Checked = True
            Case 宣言.種文字位置.右上 : R右上.Checked = True
            Case 宣言.種文字位置.右下 : R右下.Checked = True
            Case 宣言.種文字位置.右中 : R右中.Checked = True
            Case 宣言.種文字位置.左上 : R左上.Checked = True
            Case 宣言.種文字位置.左下 : R左下.Checked = True
            Case 宣言.種文字位置.左中 : R左中.Checked = True
        End Select

        Select Case 中間テキスト情報.スタイル
            Case 宣言.種文字スタイル.Aはみだし : RスタイルAはみだし.Checked = True
            Case 宣言.種文字スタイル.B自動縮小 : RスタイルB縮小.Checked = True
            Case 宣言.種文字スタイル.C下に伸ばす : RスタイルC下にはみだし.Checked = True
            Case 宣言.種文字スタイル.D枠内に表示 : RスタイルD枠内.Checked = True
            Case 宣言.種文字スタイル.Eストレッチ : RスタイルEストレッチ.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Each Select Case True takes the first checked button in the listed order.
    ''' </summary>
    Public Sub 設定更新()

        中間テキスト情報.指定フォント名 = C指定フォントファミリー.Text
        中間テキスト情報.倍率 = Nフォント倍率.Value
        ' A colour is written here only when the copy holds Empty and the swatch shows black,
        ' turning the implicit black into an explicit one; picked colours are stored by the
        ' MouseDown handler.
        If 中間テキスト情報.文字色 <> C文字色.BackColor Then
            If C文字色.BackColor = Color.Black And 中間テキスト情報.文字色 = Color.Empty Then
                中間テキスト情報.文字色 = C文字色.BackColor
            End If
        End If

        Select Case True
            Case R中上.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.中上
            Case R中下.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.中下
            Case R中中.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.中中
            Case R右上.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.右上
            Case R右下.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.右下
            Case R右中.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.右中
            Case R左上.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.左上
            Case R左下.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.左下
            Case R左中.Checked : 中間テキスト情報.文字位置 = 宣言.種文字位置.左中
        End Select

        Select Case True
            Case RスタイルAはみだし.Checked : 中間テキスト情報.スタイル = 宣言.種文字スタイル.Aはみだし
            Case RスタイルB縮小.Checked : 中間テキスト情報.スタイル = 宣言.種文字スタイル.B自動縮小
            Case RスタイルC下にはみだし.Checked
                中間テキスト情報.スタイル = 宣言.種文字スタイル.C下に伸ばす
                ' Style C keeps the horizontal column but forces the top row: 右下 or 右中 becomes 右上,
                ' and 中中 becomes 中上.
                Select Case 中間テキスト情報.文字位置
                    Case 宣言.種文字位置.中上 : 中間テキスト情報.文字位置 = 宣言.種文字位置.中上
                    Case 宣言.種文字位置.中下 : 中間テキスト情報.文字位置 = 宣言.種文字位置.中上
                    Case 宣言.種文字位置.中中 : 中間テキスト情報.文字位置 = 宣言.種文字位置.中上
                    Case 宣言.種文字位置.右上 : 中間テキスト情報.文字位置 = 宣言.種文字位置.右上
                    Case 宣言.種文字位置.右下 : 中間テキスト情報.文字位置 = 宣言.種文字位置.右上
                    Case 宣言.種文字位置.右中 : 中間テキスト情報.文字位置 = 宣言.種文字位置.右上
                    Case 宣言.種文字位置.左上 : 中間テキスト情報.文字位置 = 宣言.種文字位置.左上
                    Case 宣言.種文字位置.左下 : 中間テキスト情報.文字位置 = 宣言.種文字位置.左上
                    Case 宣言.種文字位置.左中 : 中間テキスト情報.文字位置 = 宣言.種文字位置.左上
                End Select
            Case RスタイルD枠内.Checked : 中間テキスト情報.スタイル = 宣言.種文字スタイル.D枠内に表示
            Case RスタイルEストレッチ.Checked : 中間テキスト情報.スタイル = 宣言.種文字スタイル.Eストレッチ
        End Select

    End Sub

    Private Sub C文字倍率_ValueChanged(sender As Object, e As EventArgs) Handles Nフォント倍率.ValueChanged
        ' Skips the value changes made while the form is still being set up.
        If 開きました = False Then Exit Sub
        設定更新()
        画面更新()
    End Sub

    Private Sub N文字幅率_ValueChanged(sender As Object, e As EventArgs)
        If 開きました = False Then Exit Sub
        設定更新()
        画面更新()
    End Sub

    Private Sub BOKボタン_Click(sender As Object, e As EventArgs) Handles BOKボタン.Click
        設定更新()
        参テキスト情報 = 中間テキスト情報
        変更しました = True
        Me.Close()
    End Sub


    ''' <summary>
    ''' The colour dialog opens preloaded with the swatch colour, and only a different choice is
    ''' stored, then the other controls are reread and the screen refreshed.
    ''' </summary>
    Private Sub C文字色_MouseDown(sender As Object, e As MouseEventArgs) Handles C文字色.MouseDown
        Dim D_色 As New System.Windows.Forms.ColorDialog
        D_色.Color = C文字色.BackColor
        'ColorDialogボックスを表示する
        If D_色.ShowDialog() = DialogResult.OK Then
            ' 変更しました is set here even if the dialog is later closed without OK.
            If D_色.Color <> C文字色.BackColor Then
                中間テキスト情報.文字色 = D_色.Color
                設定更新()
                変更しました = True
                画面更新()
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        全体フォント変更する = True
        Me.Close()
    End Sub

    Private Sub C文字色_SelectedIndexChanged(sender As Object, e As EventArgs) Handles C文字色.SelectedIndexChanged

    End Sub
End Class
