' Dialog for four display preferences: line thickness, bar shape, connector style and holiday
' colouring. The constructor reads the current values from the passed 親父クラス instance into radio
' buttons, and Button1 writes the checked choices back to that same instance before closing. The
' holiday choice is the exception: it goes only into the field カラフルにする, not into 色線文字くん.日曜文字黒くする.
Option Strict On
Public Class ダイアログ_好みの分かれる設定
    Public 工程線太さ As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.D中線
    Public バー形状 As 宣言.布種 = 宣言.布種.図94角矢
    Public 接続線形状 As Integer = 1
    Public カラフルにする As Boolean = False
    Public 参親父 As 親父クラス
    Public Sub New(ByRef 引親父 As 親父クラス)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        参親父 = 引親父
        ' Any width outside the four listed values falls back to the 普通 button, so confirming
        ' afterwards rewrites it as D中線.
        Select Case 参親父.色線文字くん.基本線1普通
            Case 宣言.種線アプリ選択.C細線
                R太さ細目.Checked = True
            Case 宣言.種線アプリ選択.D中線
                R太さ普通.Checked = True
            Case 宣言.種線アプリ選択.E太線
                R太さ太目.Checked = True
            Case 宣言.種線アプリ選択.F極太
                R太さ極太.Checked = True
            Case Else
                R太さ普通.Checked = True
        End Select

        ' Only four bar shapes have buttons; any other stored shape shows as 行内 and becomes バ3面 if
        ' Button1 is pressed.
        Select Case 参親父.色線文字くん.基本バー形
            Case 宣言.布種.バ1矢
                Rバーマタギ.Checked = True
            Case 宣言.布種.バ3面
                Rバー行内.Checked = True
            Case 宣言.布種.バ7矢無
                Rバー円無し.Checked = True
            Case 宣言.布種.バ6ブロ
                Rバーブロック.Checked = True
            Case Else
                Rバー行内.Checked = True
        End Select
        ' 点線波線にするオプションが-1なら未設定（レジストリなどを読んだとき）だから0と同じに扱う
        Select Case 参親父.ポプリ設定.オプ要注意_点線波線にする
            Case -1, 0
                R接続直線.Checked = True
            Case Else
                R接続波線.Checked = True
        End Select
        Select Case 参親父.色線文字くん.日曜文字黒くする
            Case True
                R休日モノクロ.Checked = True
            Case False
                R休日カラフル.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Select Case True takes the first checked button in each group; if none in a group is
    ''' checked, that stored value stays as it was.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Select Case True
            Case R太さ細目.Checked
                参親父.色線文字くん.基本線1普通 = 宣言.種線アプリ選択.C細線
            Case R太さ普通.Checked
                参親父.色線文字くん.基本線1普通 = 宣言.種線アプリ選択.D中線
            Case R太さ太目.Checked
                参親父.色線文字くん.基本線1普通 = 宣言.種線アプリ選択.E太線
            Case R太さ極太.Checked
                参親父.色線文字くん.基本線1普通 = 宣言.種線アプリ選択.F極太
        End Select

        Select Case True
            Case Rバーマタギ.Checked
                参親父.色線文字くん.基本バー形 = 宣言.布種.バ1矢
            Case Rバー行内.Checked
                参親父.色線文字くん.基本バー形 = 宣言.布種.バ3面
            Case Rバー円無し.Checked
                参親父.色線文字くん.基本バー形 = 宣言.布種.バ7矢無
            Case Rバーブロック.Checked
                参親父.色線文字くん.基本バー形 = 宣言.布種.バ6ブロ
        End Select

        Select Case True
            Case R接続直線.Checked
                参親父.ポプリ設定.オプ要注意_点線波線にする = 0
            Case R接続波線.Checked
                参親父.ポプリ設定.オプ要注意_点線波線にする = 1
        End Select
        カラフルにする = R休日カラフル.Checked

        Me.Close()
    End Sub
End Class
