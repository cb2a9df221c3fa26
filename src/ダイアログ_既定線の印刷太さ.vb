''' <summary>
''' A dialog for editing print line widths, dotted-line settings, and marker widths and
''' transparency. The constructor deep-copies the parent's line settings into 仮設定 and fills the
''' numeric controls through 画面更新. 設定仮更新 reads the controls back: line widths and dot values go into
''' 仮設定, but marker widths and transparency go straight into the parent's アプリ設定. Button2 commits by
''' replacing the parent's 色線文字くん with 仮設定 and setting 変更しました, while Button1 only closes. 起動前です
''' stays True until the dialog is shown, so change handlers ignore the control writes made during
''' construction.
''' </summary>
Public Class ダイアログ_既定線の印刷太さ
    Dim 参親父 As 親父クラス
    ''' <summary>
    ''' A deep copy of the parent's settings, so control edits reach the parent only when Button2
    ''' assigns this object back.
    ''' </summary>
    Public 仮設定 As 色線文字設定クラス
    ''' <summary>
    ''' Read by the caller after the dialog closes; it is True only when Button2 committed the
    ''' changes.
    ''' </summary>
    Public 変更しました As Boolean

    Public 起動前です As Boolean
    Public Sub New(ByRef 引親父 As 親父クラス)
        MyBase.New()
        変更しました = False
        起動前です = True
        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        仮設定 = 拡張.深コピ(Of 色線文字設定クラス)(参親父.色線文字くん)
        画面更新()
    End Sub
    ''' <summary>
    ''' Marker widths and transparency come from the parent's live settings, while dot and width
    ''' values come from the staged copy; each line-kind label is then redrawn.
    ''' </summary>
    Public Sub 画面更新()
        N透過度.Value = 参親父.アプリ設定.帳票設定_ぼやり線の透過度
        Nマーカー1.Value = 参親父.アプリ設定.ぼ幅1
        Nマーカー2.Value = 参親父.アプリ設定.ぼ幅2
        Nマーカー3.Value = 参親父.アプリ設定.ぼ幅3
        Nマーカー4.Value = 参親父.アプリ設定.ぼ幅4
        Nマーカー100.Value = 参親父.アプリ設定.ぼ幅100
        Nマーカー200.Value = 参親父.アプリ設定.ぼ幅200

        N点A黒.Value = 仮設定.点線設定A薄い点線黒
        N点A白.Value = 仮設定.点線設定A薄い点線白
        N点B黒.Value = 仮設定.点線設定B破線黒
        N点B白.Value = 仮設定.点線設定B破線白
        N点C黒.Value = 仮設定.点線設定C長い破線黒
        N点C白.Value = 仮設定.点線設定C長い破線白

        N太B極細.Value = 仮設定.印線太_B極細
        N太C細線.Value = 仮設定.印線太_C細線
        N太D中線.Value = 仮設定.印線太_D中線
        N太E太線.Value = 仮設定.印線太_E太線
        N太F極太.Value = 仮設定.印線太_F極太
        N太G薄い点線.Value = 仮設定.印線太_G薄い点線
        N太H細い点線.Value = 仮設定.印線太_H細い点線
        N太I太い点線.Value = 仮設定.印線太_I太い点線
        N太J破線.Value = 仮設定.印線太_J破線
        N太K長い破線.Value = 仮設定.印線太_K長い破線
        N太L一点鎖線.Value = 仮設定.印線太_L一点鎖線
        N太M二点鎖線.Value = 仮設定.印線太_M二点鎖線

        オーナー描画.画面線描画ラベル(L太B極細, 宣言.種線アプリ選択.B極細)
        オーナー描画.画面線描画ラベル(L太C細い, 宣言.種線アプリ選択.C細線)
        オーナー描画.画面線描画ラベル(L太D中線, 宣言.種線アプリ選択.D中線)
        オーナー描画.画面線描画ラベル(L太E太線, 宣言.種線アプリ選択.E太線)
        オーナー描画.画面線描画ラベル(L太F極太, 宣言.種線アプリ選択.F極太)
        オーナー描画.画面線描画ラベル(L太G薄い点線, 宣言.種線アプリ選択.G薄い点線)
        オーナー描画.画面線描画ラベル(L太H細い点線, 宣言.種線アプリ選択.H細い点線)
        オーナー描画.画面線描画ラベル(L太I太い点線, 宣言.種線アプリ選択.I太い点線)
        オーナー描画.画面線描画ラベル(L太J破線, 宣言.種線アプリ選択.J破線)
        オーナー描画.画面線描画ラベル(L太K長い破線, 宣言.種線アプリ選択.K長い破線)
        オーナー描画.画面線描画ラベル(L太L一点鎖線, 宣言.種線アプリ選択.L一点鎖線)
        オーナー描画.画面線描画ラベル(L太M二点鎖線, 宣言.種線アプリ選択.M二点鎖線)

    End Sub
    ''' <summary>
    ''' Must run before 仮設定 is committed, or the assigned object would still hold the values from
    ''' the last refresh instead of the current control values.
    ''' </summary>
    Public Sub 設定仮更新()

        参親父.アプリ設定.帳票設定_ぼやり線の透過度 = N透過度.Value
        参親父.アプリ設定.ぼ幅1 = Nマーカー1.Value
        参親父.アプリ設定.ぼ幅2 = Nマーカー2.Value
        参親父.アプリ設定.ぼ幅3 = Nマーカー3.Value
        参親父.アプリ設定.ぼ幅4 = Nマーカー4.Value
        参親父.アプリ設定.ぼ幅100 = Nマーカー100.Value
        参親父.アプリ設定.ぼ幅200 = Nマーカー200.Value

        仮設定.印線太_B極細 = N太B極細.Value
        仮設定.印線太_C細線 = N太C細線.Value
        仮設定.印線太_D中線 = N太D中線.Value
        仮設定.印線太_E太線 = N太E太線.Value
        仮設定.印線太_F極太 = N太F極太.Value
        仮設定.印線太_G薄い点線 = N太G薄い点線.Value
        仮設定.印線太_H細い点線 = N太H細い点線.Value
        仮設定.印線太_I太い点線 = N太I太い点線.Value
        仮設定.印線太_J破線 = N太J破線.Value
        仮設定.印線太_K長い破線 = N太K長い破線.Value
        仮設定.印線太_L一点鎖線 = N太L一点鎖線.Value
        仮設定.印線太_M二点鎖線 = N太M二点鎖線.Value

        仮設定.点線設定A薄い点線黒 = N点A黒.Value
        仮設定.点線設定A薄い点線白 = N点A白.Value
        仮設定.点線設定B破線黒 = N点B黒.Value
        仮設定.点線設定B破線白 = N点B白.Value
        仮設定.点線設定C長い破線黒 = N点C黒.Value
        仮設定.点線設定C長い破線白 = N点C白.Value
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        設定仮更新()
        参親父.色線文字くん = 仮設定
        変更しました = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes without calling 設定仮更新, so the parent's 色線文字くん and marker values stay as they were,
    ''' apart from any choice already written by 線選択.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub ダイアログ_既定線の印刷太さ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        起動前です = False
    End Sub
    ''' <summary>
    ''' Redraws the line labels whenever any of the six dot-setting controls changes, once the
    ''' dialog is showing.
    ''' </summary>
    Private Sub N点A黒_ValueChanged(sender As Object, e As EventArgs) Handles N点A白.ValueChanged, N点A黒.ValueChanged, N点B白.ValueChanged, N点B黒.ValueChanged, N点C白.ValueChanged, N点C黒.ValueChanged
        ' Setting Value inside 画面更新 during construction raises this event, and without this guard
        ' it would copy half-filled controls back into the settings.
        If 起動前です = True Then Exit Sub
        ' Marker widths and transparency are put back after the redraw, so only OK commits them.
        Dim 元透過度 = 参親父.アプリ設定.帳票設定_ぼやり線の透過度
        Dim 元幅1 = 参親父.アプリ設定.ぼ幅1
        Dim 元幅2 = 参親父.アプリ設定.ぼ幅2
        Dim 元幅3 = 参親父.アプリ設定.ぼ幅3
        Dim 元幅4 = 参親父.アプリ設定.ぼ幅4
        Dim 元幅100 = 参親父.アプリ設定.ぼ幅100
        Dim 元幅200 = 参親父.アプリ設定.ぼ幅200
        設定仮更新()
        画面更新()
        参親父.アプリ設定.帳票設定_ぼやり線の透過度 = 元透過度
        参親父.アプリ設定.ぼ幅1 = 元幅1
        参親父.アプリ設定.ぼ幅2 = 元幅2
        参親父.アプリ設定.ぼ幅3 = 元幅3
        参親父.アプリ設定.ぼ幅4 = 元幅4
        参親父.アプリ設定.ぼ幅100 = 元幅100
        参親父.アプリ設定.ぼ幅200 = 元幅200


    End Sub

    Private Sub L1普通_MouseDown(sender As Object, e As MouseEventArgs)
        線選択()
    End Sub

    ''' <summary>
    ''' Opens the selection dialog seeded with the current 実働線太 and writes the choice straight into
    ''' the parent's settings, bypassing the Button2 commit.
    ''' </summary>
    Public Sub 線選択()
        Dim 初期値 As 宣言.種線アプリ選択
        初期値 = 参親父.アプリ設定.実働線太

        Dim 入力ダイ As New ダイアログ選択_既定線(参親父, 初期値)

        入力ダイ.ShowDialog()
        ' Cancelling the selection dialog leaves 実働線太 and the screen unchanged.
        If 入力ダイ.変更しました = True Then
            参親父.アプリ設定.実働線太 = 入力ダイ.結果
            画面更新()
        End If
    End Sub

    ''' <summary>
    ''' Only shows guidance, because the basic line shape is not set in this dialog.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        MsgBox("実施工程線の基本形状の設定は" & vbCrLf & "メイン画面の左下のツールバー「線初期値」ボタンから" & vbCrLf & "設定してください。")
    End Sub
End Class
