''' <summary>
''' A modal editor for drawing and print-layout settings. The constructor keeps the parent and
''' copies its アプリ設定 and ポプリ設定 through 拡張.深コピ. It then loads those copies into the controls with
''' 画面更新. 設定仮更新 does the reverse, reading every control back into 仮アプリ and 仮ポプリ. Only Button1 calls
''' it, before setting 変更しました and closing. Nothing here writes to 参親父, so after the form closes the
''' caller must check 変更しました and read the two copies, and check 線太さ設定を呼び出す in case a line-width
''' label closed the form.
''' </summary>
Public Class ダイアログ_作図設定
    Public 参親父 As 親父クラス
    Public 仮アプリ As アプリ帳票設定クラス
    Public 仮ポプリ As ポプリ動作設定クラス
    Public 変更しました As Boolean = False
    ''' <summary>線の太さの設定を呼び出す 
    ''' </summary>
    Public 線太さ設定を呼び出す As Boolean = False
    Private 起動前 As Boolean = True
    Private Sub ダイアログ_作図設定_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        起動前 = False
    End Sub
    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.参親父 = 引親父
        ' 画面更新 below reads these copies, so they must be assigned before it runs.
        Me.仮アプリ = 拡張.深コピ(Of アプリ帳票設定クラス)(引親父.アプリ設定)
        Me.仮ポプリ = 拡張.深コピ(Of ポプリ動作設定クラス)(引親父.ポプリ設定)
        画面更新()
    End Sub

    ''' <summary>
    ''' The order is save, flag, close, so the caller sees 変更しました True only once the copies hold the
    ''' control values.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        設定仮更新()
        変更しました = True
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        'フォントの基本設定
        Dim d As New ダイアログ_規定値設定_フォント(参親父)
        d.ShowDialog()
        If d.変更しました = True Then
            MsgBox("フォントの基本設定が更新されました" & vbCrLf &
                   "一旦設定ダイアログを閉じます")
            変更しました = True
            Me.Close()
        End If
    End Sub

    ''' <summary>現在の設定項目を保存領域に保存する</summary>
    Public Sub 設定仮更新()
        ' The first checked button wins, and any other state stores 0. A stored value such as 1
        ' shows as R実働0 in 画面更新 and is written back as 0 here.
        Select Case True
            Case R実働2.Checked
                仮アプリ.帳票設定_実働日数表示形式 = 2
            Case R実働3.Checked
                仮アプリ.帳票設定_実働日数表示形式 = 3
            Case Else
                仮アプリ.帳票設定_実働日数表示形式 = 0
        End Select
        仮アプリ.矢印なし工程 = Ch矢印なし工程.Checked
        仮アプリ.矢印なし点線 = Ch矢印なし点線.Checked
        仮アプリ.作図傾斜する = Chネット斜め.Checked
        仮アプリ.オプ要注意_影幅M = N影幅.Value
        仮アプリ.作図曲げ半径M = Nネット曲げ半径.Value
        仮アプリ.作図傾斜幅M = Nネット傾斜幅.Value
        ' If the bend radius exceeds the slope width, the slope width is raised to just past it,
        ' but never above the slope width control's Maximum.
        ' For example, a radius of 3.0 with a width of 2.0 is stored as a width of 3.1.
        If 仮アプリ.作図曲げ半径M > 仮アプリ.作図傾斜幅M Then 仮アプリ.作図傾斜幅M = 仮アプリ.作図曲げ半径M + 0.1
        If 仮アプリ.作図傾斜幅M > Nネット傾斜幅.Maximum Then 仮アプリ.作図傾斜幅M = Nネット傾斜幅.Maximum
        仮アプリ.作図端部円半径M = N端部円サイズ.Value
        仮アプリ.作図端部矢印倍率 = N端部矢印サイズ.Value
        ' If none of the four buttons is checked, the previous value is kept. This does not happen
        ' after 画面更新, which always checks one of them.
        If R波線0.Checked Then 仮ポプリ.オプ要注意_点線波線にする = 0
        If R波線1.Checked Then 仮ポプリ.オプ要注意_点線波線にする = 1
        If R波線2.Checked Then 仮ポプリ.オプ要注意_点線波線にする = 2
        If R波線3.Checked Then 仮ポプリ.オプ要注意_点線波線にする = 3
        Select Case True
            Case R端部塗り黒.Checked
                仮アプリ.標準端部塗潰 = 種作図円塗.黒
            Case R端部塗り透.Checked
                仮アプリ.標準端部塗潰 = 種作図円塗.透
            Case Else
                仮アプリ.標準端部塗潰 = 種作図円塗.白
        End Select
        仮アプリ.行内の作図位置 = N行内の作図位置.Value
        ' There is no Case Else here, so with no button checked 印刷設定交差 keeps its old value.
        Select Case True
            Case R交差なし.Checked
                仮アプリ.印刷設定交差 = 種作図印刷交差.なし
            Case R交差スキマ.Checked
                仮アプリ.印刷設定交差 = 種作図印刷交差.スリット
            Case R交差半円.Checked
                仮アプリ.印刷設定交差 = 種作図印刷交差.半円
        End Select
        仮アプリ.印刷設定交差半円半径 = N交差半円サイズ.Value
        仮アプリ.標準ブロ高M = Nブロ基本高.Value
        仮アプリ.標準バー高M = Nバー基本高.Value
        仮アプリ.作図バー面取M = Nバー面取.Value
        仮アプリ.作図バー突起M = Nバー突起.Value
        仮アプリ.文字離れ上M = N文字離れ上.Value
        仮アプリ.文字離れ下M = N文字離れ下.Value
        仮アプリ.文字余白M = N文字余白上.Value
        仮アプリ.図1ブロ幅M = N図1ブロ高.Value
        仮アプリ.図2矢倍率 = N図2矢幅.Value
        仮アプリ.図3ふ幅M = N図3ふ幅.Value
        仮アプリ.図4バ突起M = N図4突起.Value
        仮アプリ.図5雲高M = N図5雲高.Value
        仮アプリ.図6雲幅M = N図6雲幅.Value
        仮アプリ.図7び高M = N図7び高.Value
        仮アプリ.図8び幅M = N図8び幅.Value
    End Sub

    ''' <summary>現在の設定保存領域から画面にセットする</summary>
    Public Sub 画面更新()
        ' Each group is cleared first so that exactly one button ends up checked, whatever state
        ' the form was in before.
        R実働0.Checked = False
        R実働2.Checked = False
        R実働3.Checked = False
        Select Case 仮アプリ.帳票設定_実働日数表示形式
            Case 2
                R実働2.Checked = True
            Case 3
                R実働3.Checked = True
            Case Else
                R実働0.Checked = True
        End Select
        Ch矢印なし工程.Checked = 仮アプリ.矢印なし工程
        Ch矢印なし点線.Checked = 仮アプリ.矢印なし点線
        Chネット斜め.Checked = 仮アプリ.作図傾斜する
        ' Setting a NumericUpDown Value outside its Minimum to Maximum range raises
        ' ArgumentOutOfRangeException, so every stored value here must fit the control's designer
        ' range.
        N影幅.Value = 仮アプリ.オプ要注意_影幅M
        Nネット曲げ半径.Value = 仮アプリ.作図曲げ半径M
        Nネット傾斜幅.Value = 仮アプリ.作図傾斜幅M
        N端部円サイズ.Value = 仮アプリ.作図端部円半径M
        N端部矢印サイズ.Value = 仮アプリ.作図端部矢印倍率
        R端部塗り黒.Checked = False
        R端部塗り白.Checked = False
        R端部塗り透.Checked = False
        Select Case 仮アプリ.標準端部塗潰
            Case 種作図円塗.黒
                R端部塗り黒.Checked = True
            Case 種作図円塗.透
                R端部塗り透.Checked = True
            Case Else
                R端部塗り白.Checked = True
        End Select
        R波線0.Checked = False
        R波線1.Checked = False
        R波線2.Checked = False
        R波線3.Checked = False
        Select Case 仮ポプリ.オプ要注意_点線波線にする
            Case 1
                R波線1.Checked = True
            Case 2
                R波線2.Checked = True
            Case 3
                R波線3.Checked = True
            Case Else
                R波線0.Checked = True
        End Select
        N行内の作図位置.Value = 仮アプリ.行内の作図位置
        R交差なし.Checked = False
        R交差スキマ.Checked = False
        R交差半円.Checked = False
        ' A value outside the three listed members leaves all three buttons unchecked. 設定仮更新 then
        ' keeps that value unchanged.
        Select Case 仮アプリ.印刷設定交差
            Case 種作図印刷交差.なし
                R交差なし.Checked = True
            Case 種作図印刷交差.スリット
                R交差スキマ.Checked = True
            Case 種作図印刷交差.半円
                R交差半円.Checked = True
        End Select
        N交差半円サイズ.Value = 仮アプリ.印刷設定交差半円半径
        Nブロ基本高.Value = 仮アプリ.標準ブロ高M
        Nバー基本高.Value = 仮アプリ.標準バー高M
        Nバー面取.Value = 仮アプリ.作図バー面取M
        Nバー突起.Value = 仮アプリ.作図バー突起M
        N文字離れ上.Value = 仮アプリ.文字離れ上M
        N文字離れ下.Value = 仮アプリ.文字離れ下M
        N文字余白上.Value = 仮アプリ.文字余白M
        N図1ブロ高.Value = 仮アプリ.図1ブロ幅M
        N図2矢幅.Value = 仮アプリ.図2矢倍率
        N図3ふ幅.Value = 仮アプリ.図3ふ幅M
        N図4突起.Value = 仮アプリ.図4バ突起M
        N図5雲高.Value = 仮アプリ.図5雲高M
        N図6雲幅.Value = 仮アプリ.図6雲幅M
        N図7び高.Value = 仮アプリ.図7び高M
        N図8び幅.Value = 仮アプリ.図8び幅M
    End Sub

    ''' <summary>
    ''' Closes without calling 設定仮更新, so 変更しました stays False and all edits on the form are discarded.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This and the four handlers after it close the form without saving. The caller decides what
    ''' to do from 線太さ設定を呼び出す.
    ''' </summary>
    Private Sub Label32_Click(sender As Object, e As EventArgs) Handles Label32.Click
        線太さ設定を呼び出す = True
        Me.Close()
    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click
        線太さ設定を呼び出す = True
        Me.Close()
    End Sub

    Private Sub Label36_Click(sender As Object, e As EventArgs) Handles Label36.Click
        線太さ設定を呼び出す = True
        Me.Close()
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click
        線太さ設定を呼び出す = True
        Me.Close()
    End Sub

    Private Sub Label38_Click(sender As Object, e As EventArgs) Handles Label38.Click
        線太さ設定を呼び出す = True
        Me.Close()
    End Sub
End Class
