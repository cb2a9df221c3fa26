' Lets the user pick how many days apart date lines fall on the report (1, 5, 7, 10, 15 or 31) by
' editing a deep copy of the parent's app settings. The constructor copies the settings and shows
' them through 画面更新. Button1 reads the radio buttons back through 設定仮更新 and hands the copy to the
' parent. Button2 closes without touching the parent, so the copy is thrown away.
Imports VELLEVIK.拡張
Imports VELLEVIK.宣言
Imports VELLEVIK.標準

Public Class ダイアログ_日区切り

    Dim 参親父 As 親父クラス
    Dim 仮アプリ As アプリ帳票設定クラス
    Dim 起動時です As Boolean

    Public Sub New(ByRef 引親父 As 親父クラス)
        起動時です = True
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        仮アプリ = 参親父.アプリ設定.深コピ
        Call 画面更新()

        起動時です = False

    End Sub

    Public Sub 設定仮更新()
        ' Select Case True takes the first checked button; if none is checked, the stored value
        ' stays as it was.
        Select Case True

            Case R1.Checked
                仮アプリ.帳票設定_日付線日数 = 1

            Case R5.Checked
                仮アプリ.帳票設定_日付線日数 = 5

            Case R7.Checked
                仮アプリ.帳票設定_日付線日数 = 7

            Case R10.Checked
                仮アプリ.帳票設定_日付線日数 = 10

            Case R15.Checked
                仮アプリ.帳票設定_日付線日数 = 15

            Case R31.Checked
                仮アプリ.帳票設定_日付線日数 = 31

        End Select
    End Sub

    Public Sub 画面更新()
        ' A value outside the six listed days leaves every button as it was.
        Select Case 仮アプリ.帳票設定_日付線日数
            Case 1
                R1.Checked = True
            Case 5
                R5.Checked = True
            Case 7
                R7.Checked = True
            Case 10
                R10.Checked = True
            Case 15
                R15.Checked = True
            Case 31
                R31.Checked = True
        End Select
        ' The warning label shows for every spacing except 1 day.
        Select Case 仮アプリ.帳票設定_日付線日数
            Case 1
                L警告.Visible = False
            Case Else
                L警告.Visible = True
        End Select
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call 設定仮更新()
        参親父.アプリ設定 = 仮アプリ
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ダイアログ_日区切り_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown
        ' Only a double click on the form itself enables GB.
        If e.Clicks = 2 Then
            GB.Enabled = True
        End If
    End Sub

    Private Sub R1_MouseDown(sender As Object, e As MouseEventArgs) Handles R1.MouseDown
        MsgBox("長期間の工程表で1日区切りを選ぶとメモリオーバーによる動作不良となる可能性があります" & vbCrLf & _
                    "また、1日区切りを選ぶとマスター工程表モードにはなりません" & vbCrLf & _
                    "5日区切り以上がマスター工程表モードになります")
        ' On Yes the value becomes 1, and the refresh then checks R1 and hides the warning.
        If MsgBox("1日区切りにしますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            仮アプリ.帳票設定_日付線日数 = 1
            Call 画面更新()

        End If

    End Sub

End Class
