''' <summary>
''' Lets the user edit a working copy of a ハッチクラス value in a Windows Forms dialog: a hatch number
''' picked from 24 check boxes, plus a hatch color and a background color. The second constructor
''' deep-copies any initial value into 仮ハッチ, hides Button3 and CheckBox9–24 when 曜日用です is set, and
''' paints the boxes through 画面更新. Each handler first changes 仮ハッチ and then calls 画面更新, so the boxes
''' always match the current state. Button4 sets OKです to True before closing while Button1 closes
''' without it, so a caller can tell a confirmed edit from a cancelled one.
''' </summary>
Public Class ダイアログプロパティ_ハッチ
    ' 入力-----------
    Public 仮ハッチ As New ハッチクラス
    '---------------
    Public OKです As Boolean = False
    ''' <summary>
    ''' When True, the second constructor hides Button3 and CheckBox9–24, and 画面更新 passes the flag
    ''' to every helper call.
    ''' </summary>
    Public 曜日用です As Boolean

    ''' <summary>
    ''' Leaves 仮ハッチ as the fresh instance from its field declaration, sets 曜日用です to False, and
    ''' paints all boxes once so they show that default state.
    ''' </summary>
    Public Sub New()
        OKです = False

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        曜日用です = False

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        画面更新()
    End Sub

    ' 初期値ナッシングの場合に初期値を持つことがないのがちょっと不自然かも
    ' あと、ofdコントロールに取り付けてないので、自動初期化！しないのかも
    Public Sub セット布袋(引布袋 As 布袋クラス)
        ' なんもない
    End Sub

    ''' <summary>
    ''' 曜日用です and the hiding below are set only after InitializeComponent, because the controls do
    ''' not exist before it runs.
    ''' </summary>
    Public Sub New(ByVal 初期値 As ハッチクラス, ByVal 引曜日用です As Boolean)
        OKです = False

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        曜日用です = 引曜日用です
        ' The hiding happens before the first 画面更新, so only CheckBox1–8 and Ch背景 stay visible; the
        ' hidden boxes still receive refresh calls.
        If 曜日用です Then
            Button3.Visible = False
            CheckBox9.Visible = False
            CheckBox10.Visible = False
            CheckBox11.Visible = False
            CheckBox12.Visible = False
            CheckBox13.Visible = False
            CheckBox14.Visible = False
            CheckBox15.Visible = False
            CheckBox16.Visible = False
            CheckBox17.Visible = False
            CheckBox18.Visible = False
            CheckBox19.Visible = False
            CheckBox20.Visible = False
            CheckBox21.Visible = False
            CheckBox22.Visible = False
            CheckBox23.Visible = False
            CheckBox24.Visible = False
        End If
        ' If 初期値 is Nothing, 仮ハッチ keeps the New instance created by its field initializer.
        If IsNothing(初期値) Then
        Else
            ' Working on a deep copy means edits here do not touch the caller's object, so closing
            ' through Button1 leaves the original unchanged.
            Me.仮ハッチ = 拡張.深コピ(初期値)
        End If
        ' Runs for both the copied and the default instance, and must come before 画面更新, which
        ' reads 仮ハッチ.
        Me.仮ハッチ.ノンシリ更新図形用()


        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        画面更新()
    End Sub
    ''' <summary>
    ''' CheckBoxN is always paired with the fixed number N, while Ch背景 gets the current ハッチ番号, so it
    ''' follows the selection: after CheckBox5 is pressed it is drawn with number 5.
    ''' </summary>
    Sub 画面更新()
        色ハッチセットチェックボックス_番号指定(CheckBox1, 1, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox2, 2, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox3, 3, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox4, 4, Me.仮ハッチ, 曜日用です)

        色ハッチセットチェックボックス_番号指定(CheckBox5, 5, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox6, 6, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox7, 7, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox8, 8, Me.仮ハッチ, 曜日用です)

        色ハッチセットチェックボックス_番号指定(CheckBox9, 9, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox10, 10, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox11, 11, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox12, 12, Me.仮ハッチ, 曜日用です)

        色ハッチセットチェックボックス_番号指定(CheckBox13, 13, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox14, 14, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox15, 15, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox16, 16, Me.仮ハッチ, 曜日用です)

        色ハッチセットチェックボックス_番号指定(CheckBox17, 17, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox18, 18, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox19, 19, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox20, 20, Me.仮ハッチ, 曜日用です)

        色ハッチセットチェックボックス_番号指定(CheckBox21, 21, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox22, 22, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox23, 23, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(CheckBox24, 24, Me.仮ハッチ, 曜日用です)
        色ハッチセットチェックボックス_番号指定(Ch背景, Me.仮ハッチ.ハッチ番号, Me.仮ハッチ, 曜日用です)
    End Sub


    ''' <summary>
    ''' Closes with OKです still False.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The current 背景色 is handed to 標準.色取得 as its starting value.
        Dim 結果 As Color = 標準.色取得(Me.仮ハッチ.背景色)
        ' Only a non-empty result replaces the color and repaints; Color.Empty leaves both the
        ' hatch and the boxes untouched.
        If 結果 <> Color.Empty Then
            Me.仮ハッチ.背景色 = 結果
            画面更新()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as Button3 but for ハッチ色; Button2 is not hidden in 曜日用です mode, so the hatch
    ''' color stays editable there.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim 結果 As Color = 標準.色取得(Me.仮ハッチ.ハッチ色)
        If 結果 <> Color.Empty Then
            Me.仮ハッチ.ハッチ色 = 結果
            画面更新()
        End If
    End Sub

    ''' <summary>
    ''' Each of the 24 MouseDown handlers stores its own box number in ハッチ番号 and repaints, mapping
    ''' numbers 1–24 one-to-one onto CheckBox1–24; hidden boxes get no mouse events, so 曜日用です mode
    ''' limits the choice to 1–8.
    ''' </summary>
    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox1.MouseDown
        Me.仮ハッチ.ハッチ番号 = 1
        画面更新()
    End Sub

    Private Sub CheckBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox2.MouseDown
        Me.仮ハッチ.ハッチ番号 = 2
        画面更新()
    End Sub

    Private Sub CheckBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox3.MouseDown
        Me.仮ハッチ.ハッチ番号 = 3
        画面更新()
    End Sub

    Private Sub CheckBox4_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox4.MouseDown
        Me.仮ハッチ.ハッチ番号 = 4
        画面更新()
    End Sub

    Private Sub CheckBox5_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox5.MouseDown
        Me.仮ハッチ.ハッチ番号 = 5
        画面更新()
    End Sub

    Private Sub CheckBox6_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox6.MouseDown
        Me.仮ハッチ.ハッチ番号 = 6
        画面更新()
    End Sub

    Private Sub CheckBox7_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox7.MouseDown
        Me.仮ハッチ.ハッチ番号 = 7
        画面更新()
    End Sub

    Private Sub CheckBox8_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox8.MouseDown
        Me.仮ハッチ.ハッチ番号 = 8
        画面更新()
    End Sub

    Private Sub CheckBox9_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox9.MouseDown
        Me.仮ハッチ.ハッチ番号 = 9
        画面更新()
    End Sub

    Private Sub CheckBox10_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox10.MouseDown
        Me.仮ハッチ.ハッチ番号 = 10
        画面更新()
    End Sub

    Private Sub CheckBox11_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox11.MouseDown
        Me.仮ハッチ.ハッチ番号 = 11
        画面更新()
    End Sub

    Private Sub CheckBox12_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox12.MouseDown
        Me.仮ハッチ.ハッチ番号 = 12
        画面更新()
    End Sub

    Private Sub CheckBox13_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox13.MouseDown
        Me.仮ハッチ.ハッチ番号 = 13
        画面更新()
    End Sub

    Private Sub CheckBox14_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox14.MouseDown
        Me.仮ハッチ.ハッチ番号 = 14
        画面更新()
    End Sub

    Private Sub CheckBox15_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox15.MouseDown
        Me.仮ハッチ.ハッチ番号 = 15
        画面更新()
    End Sub

    Private Sub CheckBox16_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox16.MouseDown
        Me.仮ハッチ.ハッチ番号 = 16
        画面更新()
    End Sub

    Private Sub CheckBox17_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox17.MouseDown
        Me.仮ハッチ.ハッチ番号 = 17
        画面更新()
    End Sub

    Private Sub CheckBox18_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox18.MouseDown
        Me.仮ハッチ.ハッチ番号 = 18
        画面更新()
    End Sub

    Private Sub CheckBox19_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox19.MouseDown
        Me.仮ハッチ.ハッチ番号 = 19
        画面更新()
    End Sub

    Private Sub CheckBox20_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox20.MouseDown
        Me.仮ハッチ.ハッチ番号 = 20
        画面更新()
    End Sub

    Private Sub CheckBox21_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox21.MouseDown
        Me.仮ハッチ.ハッチ番号 = 21
        画面更新()
    End Sub

    Private Sub CheckBox22_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox22.MouseDown
        Me.仮ハッチ.ハッチ番号 = 22
        画面更新()
    End Sub

    Private Sub CheckBox23_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox23.MouseDown
        Me.仮ハッチ.ハッチ番号 = 23
        画面更新()
    End Sub

    Private Sub CheckBox24_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox24.MouseDown
        Me.仮ハッチ.ハッチ番号 = 24
        画面更新()
    End Sub

    ''' <summary>
    ''' The only place that sets OKです to True, and it does so before Close, so the flag is already
    ''' set when the dialog closes.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.OKです = True
        Me.Close()
    End Sub
End Class
