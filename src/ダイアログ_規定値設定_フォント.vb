''' <summary>
''' A dialog that edits twelve font sizes and twelve font names held on 参親父.色線文字くん. The constructor
''' loads the stored values into the controls through 画面更新, and the Shown handler then fills each
''' font combo box from 内蔵フォント達. Button2 copies the controls back through 設定更新, sets 変更しました and
''' closes. Button1 closes without writing anything, so edits in the controls reach the shared
''' object only on Button2.
''' </summary>
Public Class ダイアログ_規定値設定_フォント
    Public 参親父 As 親父クラス

    ''' <summary>
    ''' Set to True only in Button2_Click, after 設定更新 has written the values; any other way of
    ''' closing leaves it False.
    ''' </summary>
    Public 変更しました As Boolean = False
    Dim フォント読込済み As Boolean = False


    ''' <summary>
    ''' 参親父 must be assigned before 画面更新 runs, because 画面更新 reads every value from 参親父.色線文字くん.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '内蔵のフォントコレクションをセッティング
        Call 共有メモリ.初期フォントコレクションセッティング()

        参親父 = 引親父
        画面更新()

    End Sub
    Public Sub 設定更新()
        '親クラスのインスタンス変数に転記

        With 参親父.色線文字くん
            ' NumericUpDown.Value is a Decimal, so each size is narrowed to Single for storage.
            .フォントサイズ_Aタイトル = CType(NフォントサイズAタイトル.Value, Single)
            .フォントサイズ_Bタイトル欄 = CType(NフォントサイズBタイトル欄.Value, Single)
            .フォントサイズ_C日付 = CType(NフォントサイズC日付.Value, Single)
            .フォントサイズ_Dセル左 = CType(NフォントサイズD工程名枠.Value, Single)
            .フォントサイズ_Eセル右 = CType(NフォントサイズE備考欄.Value, Single)
            .フォントサイズ_F工程線 = CType(NフォントサイズF工程線.Value, Single)
            .フォントサイズ_G左上右上 = CType(NフォントサイズG左上右上.Value, Single)
            .フォントサイズ_H図形 = CType(NフォントサイズH図形.Value, Single)
            .フォントサイズ_Iセル中 = CType(NフォントサイズIセル中.Value, Single)
            .フォントサイズ_J工程表下 = CType(NフォントサイズJ工程線下.Value, Single)
            .フォントサイズ_Kスタンプ = CType(NフォントサイズKスタンプ.Value, Single)
            .フォントサイズ_L出来高 = CType(NフォントサイズL出来高.Value, Single)

            .フォント名_Aタイトル = CフォントAタイトル.Text
            .フォント名_Bタイトル欄 = CフォントBタイトル欄.Text
            .フォント名_C日付 = CフォントC日付.Text
            .フォント名_Dセル左 = CフォントD工程名欄.Text
            .フォント名_Eセル右 = CフォントE備考欄.Text
            .フォント名_F工程線 = CフォントF工程線.Text
            .フォント名_G左上右上 = CフォントG左上右上.Text
            .フォント名_H図形 = CフォントH図形.Text
            .フォント名_Iセル中 = CフォントIセル中.Text
            .フォント名_J工程表下 = CフォントJ工程線下.Text
            .フォント名_Kスタンプ = CフォントKスタンプ.Text
            .フォント名_L出来高 = CフォントL出来高.Text


            ' Any size below 1 is replaced by a default: 14 for the title, stamp and 出来高 fonts,
            ' and 9 for the rest. For example, a control holding 0.5 stores 9 for the date font.
            If .フォントサイズ_Aタイトル < 1 Then .フォントサイズ_Aタイトル = 14
            If .フォントサイズ_Bタイトル欄 < 1 Then .フォントサイズ_Bタイトル欄 = 9
            If .フォントサイズ_C日付 < 1 Then .フォントサイズ_C日付 = 9
            If .フォントサイズ_Dセル左 < 1 Then .フォントサイズ_Dセル左 = 9
            If .フォントサイズ_Eセル右 < 1 Then .フォントサイズ_Eセル右 = 9
            If .フォントサイズ_F工程線 < 1 Then .フォントサイズ_F工程線 = 9
            If .フォントサイズ_G左上右上 < 1 Then .フォントサイズ_G左上右上 = 9
            If .フォントサイズ_H図形 < 1 Then .フォントサイズ_H図形 = 9
            If .フォントサイズ_Iセル中 < 1 Then .フォントサイズ_Iセル中 = 9
            If .フォントサイズ_J工程表下 < 1 Then .フォントサイズ_J工程表下 = 9
            If .フォントサイズ_Kスタンプ < 1 Then .フォントサイズ_Kスタンプ = 14
            If .フォントサイズ_L出来高 < 1 Then .フォントサイズ_L出来高 = 14

            ' A cleared combo box falls back to "MS UI Gothic". A typed name that is not in the
            ' list is stored exactly as entered.
            If .フォント名_Aタイトル = "" Then .フォント名_Aタイトル = "MS UI Gothic"
            If .フォント名_Bタイトル欄 = "" Then .フォント名_Bタイトル欄 = "MS UI Gothic"
            If .フォント名_C日付 = "" Then .フォント名_C日付 = "MS UI Gothic"
            If .フォント名_Dセル左 = "" Then .フォント名_Dセル左 = "MS UI Gothic"
            If .フォント名_Eセル右 = "" Then .フォント名_Eセル右 = "MS UI Gothic"
            If .フォント名_F工程線 = "" Then .フォント名_F工程線 = "MS UI Gothic"
            If .フォント名_G左上右上 = "" Then .フォント名_G左上右上 = "MS UI Gothic"
            If .フォント名_H図形 = "" Then .フォント名_H図形 = "MS UI Gothic"
            If .フォント名_Iセル中 = "" Then .フォント名_Iセル中 = "MS UI Gothic"
            If .フォント名_J工程表下 = "" Then .フォント名_J工程表下 = "MS UI Gothic"
            If .フォント名_Kスタンプ = "" Then .フォント名_Kスタンプ = "MS UI Gothic"
            If .フォント名_L出来高 = "" Then .フォント名_L出来高 = "MS UI Gothic"

        End With



    End Sub
    Public Sub 画面更新()
        With 参親父.色線文字くん
            ' Assigning a Value outside a NumericUpDown's Minimum to Maximum range throws, so
            ' stored sizes must fit each control's range.
            NフォントサイズAタイトル.Value = .フォントサイズ_Aタイトル
            NフォントサイズBタイトル欄.Value = .フォントサイズ_Bタイトル欄
            NフォントサイズC日付.Value = .フォントサイズ_C日付
            NフォントサイズD工程名枠.Value = .フォントサイズ_Dセル左
            NフォントサイズE備考欄.Value = .フォントサイズ_Eセル右
            NフォントサイズF工程線.Value = .フォントサイズ_F工程線
            NフォントサイズG左上右上.Value = .フォントサイズ_G左上右上
            NフォントサイズH図形.Value = .フォントサイズ_H図形
            NフォントサイズIセル中.Value = .フォントサイズ_Iセル中
            NフォントサイズJ工程線下.Value = .フォントサイズ_J工程表下
            NフォントサイズKスタンプ.Value = .フォントサイズ_Kスタンプ
            NフォントサイズL出来高.Value = .フォントサイズ_L出来高

            ' This runs before the Shown handler fills the item lists, so each combo box shows the
            ' stored name as plain text at first.
            CフォントAタイトル.Text = .フォント名_Aタイトル
            CフォントBタイトル欄.Text = .フォント名_Bタイトル欄
            CフォントC日付.Text = .フォント名_C日付
            CフォントD工程名欄.Text = .フォント名_Dセル左
            CフォントE備考欄.Text = .フォント名_Eセル右
            CフォントF工程線.Text = .フォント名_F工程線
            CフォントG左上右上.Text = .フォント名_G左上右上
            CフォントH図形.Text = .フォント名_H図形
            CフォントIセル中.Text = .フォント名_Iセル中
            CフォントJ工程線下.Text = .フォント名_J工程表下
            CフォントKスタンプ.Text = .フォント名_Kスタンプ
            CフォントL出来高.Text = .フォント名_L出来高

        End With

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call 設定更新()
        変更しました = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ダイアログ_規定値設定_フォント_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The form stays disabled while the lists are filled. If the collection is still empty, it
        ' is built again here first.
        Me.Enabled = False
        If 内蔵フォント達.Count = 0 Then Call 初期フォントコレクションセッティング()

        ' The same names go into all twelve combo boxes. Adding items leaves the Text already set
        ' by 画面更新 unchanged.
        For Each 単体 As String In 内蔵フォント達
            CフォントAタイトル.Items.Add(単体)
            CフォントBタイトル欄.Items.Add(単体)
            CフォントC日付.Items.Add(単体)
            CフォントD工程名欄.Items.Add(単体)
            CフォントE備考欄.Items.Add(単体)
            CフォントF工程線.Items.Add(単体)
            CフォントG左上右上.Items.Add(単体)
            CフォントH図形.Items.Add(単体)
            CフォントIセル中.Items.Add(単体)
            CフォントJ工程線下.Items.Add(単体)
            CフォントKスタンプ.Items.Add(単体)
            CフォントL出来高.Items.Add(単体)
        Next
        Me.Enabled = True

    End Sub
End Class
