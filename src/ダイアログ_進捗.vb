''' <summary>
''' Edits either the schedule's progress line (進捗くん under 参親父.工程要素くん) or an emphasis vertical line,
''' with the mode fixed by the constructor. The constructor seeds the controls. OK then dispatches
''' to the matching handler: progress mode writes straight into 進捗くん and every row's 進捗日, while line
''' mode only fills the public 決定 fields and 強調たて線決定しました for the caller to read after Close.
''' </summary>
Public Class ダイアログ_進捗

    Private 参親父 As 親父クラス

    Public 進捗線挿入開始します As Boolean = False
    Private 進捗線モードです As Boolean = True

    ''' <summary>
    ''' Replaces the add-mode defaults with an existing line's values, so it must run after the
    ''' constructor.
    ''' </summary>
    Friend Sub たて線_既存変更時の初期値セット(仮たて線 As 進捗線クラス)
        Me.Text = "強調たて線を編集ダイアログ"
        Lタイトル.Text = "強調たて線を編集します"
        D挿入日.Value = 仮たて線.進捗線基準日
        N線太.Value = 仮たて線.線太
        C色.BackColor = 仮たて線.線色

        Ch半透明.Checked = 仮たて線.半透明にする

    End Sub

    Public Sub New(ByRef 引親父 As 親父クラス, 引進捗線モードです As Boolean)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父

        ' Progress mode copies the current width, colour and transparency, but leaves D挿入日 at its
        ' initial value.
        If 引進捗線モードです Then
            進捗線モードです = True
            N線太.Value = 参親父.工程要素くん.進捗くん.線太
            C色.BackColor = 参親父.工程要素くん.進捗くん.線色

            Ch半透明.Checked = 参親父.工程要素くん.進捗くん.半透明にする

        Else
            進捗線モードです = False
            Me.Text = "強調たて線を追加ダイアログ"
            Lタイトル.Text = "強調たて線を追加します"

            ' A new line defaults to today, width 2, red and semi-transparent.
            D挿入日.Value = Today
            N線太.Value = 2
            C色.BackColor = Color.Red

            Ch半透明.Checked = True

        End If

    End Sub
    Public Sub セット日付(デート As Date)
        D挿入日.Value = デート

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Public 決定日付 As Date

    Public 決定色 As Color

    Public 決定幅 As Single

    Public 決定透過する As Boolean

    Public 強調たて線決定しました As Boolean = False

    Public Sub たて線_決定ボタン押した処理()
        決定日付 = D挿入日.Value.Date

        If 進捗線モードです Then
            For Each 進捗行くん As 行要素クラス In 参親父.工程要素くん.下行リスト
                進捗行くん.進捗日 = 決定日付
            Next

        End If

        決定色 = C色.BackColor
        決定幅 = CSng(N線太.Value)
        決定透過する = Ch半透明.Checked

        強調たて線決定しました = True

        Me.Close()
    End Sub

    Public Sub 進捗線_決定ボタン押した処理()

        Dim 決定日付 As Date = D挿入日.Value.Date

        ' An out-of-range date only shows a message; the dialog stays open and nothing is written.
        If 参親父.判定日付範囲入ってます(決定日付) = False Then
            MsgBox("指定した日付は工程表の範囲に入っていません")
            Exit Sub

        End If

        参親父.工程要素くん.進捗くん.進捗線基準日 = 決定日付

        参親父.工程要素くん.進捗くん.線太 = CSng(N線太.Value)
        参親父.工程要素くん.進捗くん.線色 = C色.BackColor

        参親父.工程要素くん.進捗くん.半透明にする = Ch半透明.Checked

        ' Every row in 下行リスト receives the same progress date as the line.
        For Each 親仮行 As 行要素クラス In 参親父.工程要素くん.下行リスト
            親仮行.進捗日 = 決定日付

        Next

        参親父.工程要素くん.進捗くん.進捗線表示する = True

        進捗線挿入開始します = True
        Me.Close()

    End Sub

    Private Sub ボタンOK_Click(sender As Object, e As EventArgs) Handles ボタンOK.Click
        If 進捗線モードです Then
            進捗線_決定ボタン押した処理()

        Else
            たて線_決定ボタン押した処理()

        End If

    End Sub

    Private Sub C色_MouseDown(sender As Object, e As MouseEventArgs) Handles C色.MouseDown

        ' An Empty result from 標準.色取得 leaves the current colour unchanged.
        Dim col As Color = 標準.色取得(C色.BackColor)

        If col <> Color.Empty Then
            C色.BackColor = col

            Exit Sub

        End If


        Exit Sub

    End Sub


End Class
