''' <summary>
''' A dialog for date-row settings (era, row height, which rows show, unit text) that edits 仮アプリ, a
''' working object made from the parent's アプリ設定, and hands it back only through Button1. The
''' constructor fills the controls from 仮アプリ, 設定仮更新 reads them back, and Button1_Click assigns the
''' result to the parent. Every button closes the form; the public flags tell the caller which one
''' was used.
''' </summary>
Public Class ダイアログ_日付欄設定
    Private 参親父 As 親父クラス
    Private 仮アプリ As アプリ帳票設定クラス
    Private 起動時です As Boolean = True
    Public 変更しました As Boolean = False
    Public 曜日起動する As Boolean = False
    Public 日区切り変更する As Boolean = False

    Public Sub New(ByRef 引親父 As 親父クラス)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        仮アプリ = 拡張.深コピ(Of アプリ帳票設定クラス)(参親父.アプリ設定)
        画面更新()
        起動時です = False
    End Sub
    Public Sub 設定仮更新()
        仮アプリ.帳票設定_和暦にする = Ch和暦にする.Checked
        仮アプリ.帳票設定_和暦元号 = T元号.Text
        仮アプリ.帳票設定_和暦の西暦から引く年数 = CInt(N西暦から引く数値.Value)
        仮アプリ.帳票設定_月に年も表示する = Ch月の前に年も表示する.Checked
        '行高さの設定
        仮アプリ.行高日付M = CSng(N日付け高.Value)
        '日付の追加行の設定する
        仮アプリ.日付行表示する_年 = Ch年.Checked
        仮アプリ.日付行表示する_月 = Ch月.Checked
        仮アプリ.日付行表示する_日 = Ch日.Checked
        仮アプリ.日付行表示する_曜 = Ch曜日.Checked
        仮アプリ.文字列年 = T単位年.Text
        仮アプリ.文字列月 = T単位月.Text
    End Sub

    ''' <summary>
    ''' 現在の設定を入力する
    ''' </summary>
    Public Sub 画面更新()
        Ch和暦にする.Checked = 仮アプリ.帳票設定_和暦にする
        T元号.Text = 仮アプリ.帳票設定_和暦元号
        ' A NumericUpDown throws if the stored value lies outside its Minimum–Maximum range.
        N西暦から引く数値.Value = CDec(仮アプリ.帳票設定_和暦の西暦から引く年数)
        Ch月の前に年も表示する.Checked = 仮アプリ.帳票設定_月に年も表示する
        Ch年.Checked = 仮アプリ.日付行表示する_年
        Ch月.Checked = 仮アプリ.日付行表示する_月
        Ch日.Checked = 仮アプリ.日付行表示する_日
        Ch曜日.Checked = 仮アプリ.日付行表示する_曜
        N日付け高.Value = CDec(仮アプリ.行高日付M)
        '単位の表示
        T単位年.Enabled = 仮アプリ.日付行表示する_年
        T単位月.Enabled = 仮アプリ.日付行表示する_月
        T単位年.Text = 仮アプリ.文字列年
        T単位月.Text = 仮アプリ.文字列月
        '区切りの表示
        G区切り.Visible = True
    End Sub

    ''' <summary>
    ''' 設定仮更新 must run before the assignment, or the parent receives values without the latest
    ''' edits.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        設定仮更新()
        参親父.アプリ設定 = 仮アプリ
        変更しました = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving, leaving all three flags False.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        曜日起動する = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        日区切り変更する = True
        Me.Close()
    End Sub
End Class
