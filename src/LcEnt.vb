' A license key entry form: each edit or mouse-leave splits the typed key into six fields and
' checks its format, and the OK button is enabled only when that check passes. On OK, the key is
' validated again, and the result is stored on the TestClass instance passed to the constructor.
' The key is then saved without spaces to an ini file, and the application ends.
Option Explicit On
Option Strict OFF


Public Class LcEnt
    Dim 脳テスト As TestClass
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgBox("ライセンスキーを登録します" & vbCrLf & "少し時間がかかる場合がありますが、しばらくそのままでお待ちください")
        Me.無効化()
        Dim R As Integer = DsoModel.LcCh(Tx0.Text)
        ' Only results 4, 5 or 6 are accepted. Any other result re-enables the form and stops
        ' before anything is saved.
        If R = 4 Or R = 5 Or R = 6 Then
        Else
            MsgBox("入力されたライセンスキーが間違っています")
            Me.有効化()
            Exit Sub
        End If
        脳テスト.CODECPARTS = R

        脳テスト.RockpertsDELL()


        'ファイルへの記述はここで行う。
        Try
            Dim filePath As String = ""
            filePath = IO.Path.Combine(宣言.パス_フォルダ_マイドキュ内他ファイル(), "ライセンスキー.ini")
            ' False overwrites any existing file, and code page 932 writes it as Shift-JIS.
            Dim writer As New System.IO.StreamWriter(filePath, False, System.Text.Encoding.GetEncoding(932))

            Dim abc As String = Tx0.Text
            abc = abc.Replace("　", "")
            abc = abc.Replace(" ", "")

            writer.Write(abc)
            writer.Close()
        Catch ex As Exception
            MsgBox("ライセンスPC保存時にエラー発生")
            Me.有効化()
        End Try

        Me.有効化()
        MsgBox("ライセンスキーを登録しました。" & vbCrLf & "一旦アプリを終了しますので再起動してください")
        End
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Close()

    End Sub
    Private Sub Tx0_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Tx0.MouseClick
        Tx0.SelectAll()
    End Sub

    ''' <summary>
    ''' OK is disabled first, so it ends up enabled only when LC.書式 is true for the current text.
    ''' </summary>
    Private Sub Tx0_TextChanged(sender As Object, e As EventArgs) Handles Tx0.TextChanged, Tx0.MouseLeave
        Button1.Enabled = False
        Dim LC As DsoModel.SpLc
        LC = New DsoModel.SpLc()
        LC.setSpLc(Tx0.Text)

        tx1.Text = LC.K1
        tx2.Text = LC.K2
        tx3.Text = LC.K3
        tx4.Text = LC.K4
        tx5.Text = LC.K5
        tx6.Text = LC.K6
        If LC.書式 Then
            Button1.Enabled = True
            LB2.Text = "上記ライセンスキーを登録する場合はOKボタンを押してください。"
            LB2.ForeColor = Color.Blue
        Else
            LB2.Text = "ライセンスキーが不適当です"
            LB2.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' The stored instance is used by the OK handler, so it must not be Nothing.
    ''' </summary>
    Public Sub New(ByRef 引脳テスト As TestClass)

        ' この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        脳テスト = 引脳テスト
    End Sub

    Sub 有効化()
        For Each setri As Control In Me.Controls
            setri.Enabled = True
        Next
    End Sub
    Sub 無効化()
        For Each setri As Control In Me.Controls
            setri.Enabled = False
        Next
    End Sub

End Class
