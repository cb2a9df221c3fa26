''' <summary>
''' Lets the user either shift the whole date span of a 布袋たちクラス collection or stretch or shrink it
''' between new start and end dates. The constructor keeps the original in 参照布袋達, works on a deep
''' copy in 仮布袋達, and fills in the current dates and day counts. The mode radio buttons set 処理番号
''' through モード更新: modes 1 and 2 only move the start date, and the other modes reshape the span
''' using the chosen rounding. Button3 previews the result by recomputing and showing the clipped
''' dates and counts. Button1 recomputes, asks for confirmation, and sets 変更しました before closing.
''' </summary>
Public Class ダイアログ_全体伸縮処理
    Public 変更しました As Boolean = False
    Public 処理番号 As Integer = 0
    Public 参照布袋達 As 布袋たちクラス
    Public 仮布袋達 As 布袋たちクラス
    Public 参親父 As 親父クラス
    ''' <summary>
    ''' Set by コマンド計算実行_変形 when the span is too short. It is reset at the start of each コマンド計算実行 so
    ''' Button1 can stop before the confirmation prompt.
    ''' </summary>
    Private 計算拒否 As Boolean = False
    Public Sub New(ByRef 引布袋達 As 布袋たちクラス, ByRef 引親父 As 親父クラス)
        InitializeComponent()
        参照布袋達 = 引布袋達
        仮布袋達 = 拡張.深コピ(Of 布袋たちクラス)(引布袋達)
        参親父 = 引親父
        D現在開始日.Value = 参照布袋達.俺達開始日_余りなし
        D現在終了日.Value = 参照布袋達.俺達終了日_余りなし
        D変更後開始日.Value = 参照布袋達.俺達開始日_余りなし
        D変更後終了日.Value = 参照布袋達.俺達終了日_余りなし
        N現在述べ日数.Value = 参照布袋達.俺達述べ日数
        N現在実働日数.Value = 参照布袋達.俺達実働日数(参親父)
    End Sub


    Public Sub モード更新(ByVal 引処理番号 As Integer)
        処理番号 = 引処理番号
        D変更後開始日.Value = 参照布袋達.俺達開始日_余りなし
        D変更後終了日.Value = 参照布袋達.俺達終了日_余りなし
        ' Moving needs only a start date, so modes 1 and 2 hide the end date and the rounding
        ' groups.
        Select Case 処理番号
            Case 1, 2
                D変更後終了日.Visible = False
                L終了.Visible = False
                グループ2.Visible = False
                グループ3.Visible = False
            Case Else
                D変更後終了日.Visible = True
                L終了.Visible = True
                グループ2.Visible = True
                グループ3.Visible = True
        End Select
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        コマンド計算実行()
        If 計算拒否 Then Exit Sub
        If MsgBox("エラーストップを含めて、期待した結果とならない可能性があります" & vbCrLf & "必ずファイルを保存してから実行してください。" & vbCrLf & vbCrLf & "このまま処理を実行してもよろしいですか", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            変更しました = True
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        コマンド計算実行()
        D変更後開始日.Value = 仮布袋達.俺達クリップ開始日_余りなし
        D変更後終了日.Value = 仮布袋達.俺達クリップ終了日_余りなし
        N変更後述べ日数.Value = 仮布袋達.俺達のノンシリ後新述べ日数
        N変更後実働日数.Value = 仮布袋達.俺達のノンシリ後新実働日数(参親父)
    End Sub
    Public Sub コマンド計算実行_移動()
        Dim 移動量 As Double
        仮布袋達 = 拡張.深コピ(Of 布袋たちクラス)(参照布袋達)
        移動量 = D変更後開始日.Value.Date.ToOADate
        仮布袋達.セット起算日(移動量, 参親父)
    End Sub
    Public Sub コマンド計算実行_変形()
        Dim 丸め精度 As Integer
        Dim 丸め種類 As Integer
        ' Select Case True takes the first checked option. If nothing is checked, the defaults are
        ' whole-day precision (1) and rounding type 0. The rounding types are 1 for up, 0 for
        ' nearest and -1 for down.
        Select Case True
            Case R丸め一日.Checked : 丸め精度 = 1
            Case R丸め半日.Checked : 丸め精度 = 2
            Case Else : 丸め精度 = 1
        End Select
        Select Case True
            Case R丸め切り上げ.Checked : 丸め種類 = 1
            Case R丸め四捨五入.Checked : 丸め種類 = 0
            Case R丸め切り捨て.Checked : 丸め種類 = -1
            Case Else : 丸め種類 = 0
        End Select
        Dim 開始日オーエードゥブイ As Double
        Dim 終了日オーエードゥブイ As Double
        Dim オーエードゥブイ差 As Double
        開始日オーエードゥブイ = D変更後開始日.Value.Date.ToOADate
        終了日オーエードゥブイ = D変更後終了日.Value.Date.ToOADate
        オーエードゥブイ差 = 終了日オーエードゥブイ - 開始日オーエードゥブイ
        ' The end must be at least two days after the start. For example, day numbers 45000 and
        ' 45001 differ by 1, so the calculation is refused.
        If オーエードゥブイ差 < 2 Then
            MsgBox("指定期間が短かすぎます。")
            計算拒否 = True
            Exit Sub
        End If
        仮布袋達 = 拡張.深コピ(Of 布袋たちクラス)(参照布袋達)
        仮布袋達.セット前後日付(開始日オーエードゥブイ, 終了日オーエードゥブイ, 参親父, 丸め精度, 丸め種類)
    End Sub
    Public Sub コマンド計算実行()
        計算拒否 = False
        Select Case 処理番号
            Case 1, 2
                コマンド計算実行_移動()
            Case Else
                コマンド計算実行_変形()
        End Select
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on unchecking as well as checking, so モード更新 also runs for the button
    ''' being cleared.
    ''' </summary>
    Private Sub R1後ろ倒し_CheckedChanged(sender As Object, e As EventArgs) Handles R1後ろ倒し.CheckedChanged
        Call モード更新(1)
    End Sub
    Private Sub R2前倒し_CheckedChanged(sender As Object, e As EventArgs) Handles R2前倒し.CheckedChanged
        Call モード更新(2)
    End Sub
    Private Sub R3縮小前固定_CheckedChanged(sender As Object, e As EventArgs) Handles R3縮小前固定.CheckedChanged
        Call モード更新(3)
    End Sub
    Private Sub R4縮小後固定_CheckedChanged(sender As Object, e As EventArgs) Handles R4縮小後固定.CheckedChanged
        Call モード更新(4)
    End Sub
    Private Sub R5拡大前固定_CheckedChanged(sender As Object, e As EventArgs) Handles R5拡大前固定.CheckedChanged
        Call モード更新(5)
    End Sub
    Private Sub R6拡大後固定_CheckedChanged(sender As Object, e As EventArgs) Handles R6拡大後固定.CheckedChanged
        Call モード更新(6)
    End Sub
    Private Sub R丸め一日_CheckedChanged(sender As Object, e As EventArgs) Handles R丸め一日.CheckedChanged

    End Sub
End Class
