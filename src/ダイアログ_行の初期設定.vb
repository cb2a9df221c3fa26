' Dialog that proposes a row count from the page's printable height and the chosen row height. On
' OK it leaves the row count, ruling pitch and vertical-text multiplier in public fields for the
' caller and sets 変更しました; cancel leaves it False.
Option Explicit On
Public Class ダイアログ_行の初期設定
    Public 指定行数 As Integer
    Public 罫線ピッチ As Integer
    Public タテ文字倍率 As Single
    Public 変更しました As Boolean = False
    Dim 起動完了済み As Boolean = False
    Dim 参親父 As 親父クラス

    Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        Call 画面更新()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Call Me.Close() 'キャンセル
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        変更しました = True
        ' Recomputes 指定行数 from the spinners first, so the vertical-text deduction below starts
        ' fresh on each OK.
        Call 画面更新()
        If Ch下はタテ行.Checked = False Then
            タテ文字倍率 = 0
        Else
            タテ文字倍率 = N高さ倍率.Value
        End If
        ' Only the first checked radio button sets the pitch; if none is checked, 罫線ピッチ keeps its
        ' earlier value.
        Select Case True
            Case R罫線1.Checked
                罫線ピッチ = 1
            Case R罫線2.Checked
                罫線ピッチ = 2
            Case R罫線3.Checked
                罫線ピッチ = 3
            Case R罫線4.Checked
                罫線ピッチ = 4
            Case R罫線5.Checked
                罫線ピッチ = 5

        End Select
        ' Multiplier 3 on 40 rows gives 38.
        If タテ文字倍率 > 0 Then
            指定行数 = CInt(指定行数 - (タテ文字倍率 - 1))
        End If
        Call Me.Close()
    End Sub
    Sub 画面更新()
        Dim su As アプリ帳票設定クラス = 参親父.アプリ設定
        Dim 標準用紙サイズ As SizeF = 宣言.標準用紙サイズM(su.帳票設定_用紙サイズ)
        Dim 標準印刷サイズ As SizeF = 宣言.標準印刷サイズM(su.帳票設定_用紙サイズ)
        Dim 印字横幅 As Single = 標準印刷サイズ.Width
        Dim 左余白 As Single = su.列幅M_左枠(参親父, True)
        Dim 右余白 As Single = su.列幅M_右枠(参親父)
        印字横幅 -= 左余白
        印字横幅 -= 右余白
        If 印字横幅 < 0 Then
            印字横幅 = 10
        End If
        Dim 印字縦幅 As Single = 標準印刷サイズ.Height
        Dim 上余白 As Single = 参親父.表紙くん.高M
        Dim 日付高さ As Single = su.日付高M()
        印字縦幅 -= 上余白
        印字縦幅 -= 日付高さ
        If 印字縦幅 < 0 Then
            印字縦幅 = 10
        End If
        ' A height of 200, less 20 on top and 10 for the date, gives 170; less 25 is 145, and a
        ' row height of 5 gives 29 rows.
        Dim 罫線幅 As Single = CInt(印字縦幅 - 25)
        指定行数 = CInt(罫線幅 / CSng(N行高さ.Value))
        Lタテ行高さ.Text = "タテ文字行の高さ：" & N行高さ.Value * N高さ倍率.Value
    End Sub
    Private Sub N行高さ_ValueChanged(sender As Object, e As EventArgs) Handles N行高さ.ValueChanged
        ' Ignores value changes made before Shown; the constructor calls 画面更新 itself.
        If 起動完了済み = False Then Exit Sub
        Call 画面更新()
    End Sub
    Private Sub N高さ倍率_ValueChanged(sender As Object, e As EventArgs) Handles N高さ倍率.ValueChanged
        If 起動完了済み = False Then Exit Sub
        Call 画面更新()
    End Sub
    Private Sub ダイアログ_行の初期設定_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        起動完了済み = True
    End Sub
End Class
