''' <summary>
''' A dialog that shows and edits the default text style and anchor for three cell areas (left,
''' middle, right), which are kept in the parent's app settings. On load and after each accepted
''' edit, 画面更新 rebuilds the three labels from those settings. Each edit button opens a sub-dialog
''' through スタイルバック or 基点バック. A non-Nothing result goes to the parent's matching setter, the labels
''' are refreshed and a message is shown. 変更しました becomes True once any sub-dialog reports a change,
''' so the opener can read it after the dialog closes.
''' </summary>
Public Class ダイアログ_既定のセル文字スタイル
    ''' <summary>
    ''' Every read and write of the defaults goes through this parent's アプリ設定 and its setter
    ''' methods.
    ''' </summary>
    Public 参親父 As 親父クラス
    Public 変更しました As Boolean = False
    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
    End Sub
    Public Sub 画面更新()
        ' The labels are rebuilt from the stored settings rather than from the dialog results, so
        ' they show whatever the parent actually kept.
        Dim 左 As String = 宣言.取得文字スタイル文字列(参親父.アプリ設定.既定セル文字スタイル左)
        Dim 左位置 As String = 宣言.取得文字基点文字列(参親父.アプリ設定.既定セル文字基点左)
        Dim 中 As String = 宣言.取得文字スタイル文字列(参親父.アプリ設定.既定セル文字スタイル中)
        Dim 中位置 As String = 宣言.取得文字基点文字列(参親父.アプリ設定.既定セル文字基点中)
        Dim 右 As String = 宣言.取得文字スタイル文字列(参親父.アプリ設定.既定セル文字スタイル右)
        Dim 右位置 As String = 宣言.取得文字基点文字列(参親父.アプリ設定.既定セル文字基点右)

        ' Each label has two bulleted lines, with the style text first and the anchor text second.
        LB左.Text = "・" & 左 & vbCrLf & "・" & 左位置
        LB中.Text = "・" & 中 & vbCrLf & "・" & 中位置
        LB右.Text = "・" & 右 & vbCrLf & "・" & 右位置
    End Sub
    ''' <summary>
    ''' Without a reported change this returns Nothing, and the caller leaves the setting as it is.
    ''' </summary>
    Private Function スタイルバック(引スタイル As 宣言.種文字スタイル) As 宣言.種文字スタイル?
        Dim 位置 As New ダイアログフォントスタイル
        位置.セットスタイル(引スタイル)
        位置.ShowDialog()
        If 位置.変更しました Then
            変更しました = True
            Return 位置.決定スタイル
        Else
            Return Nothing
        End If

    End Function
    Private Function 基点バック(引位置 As 宣言.種文字位置) As 宣言.種文字位置?
        Dim 位置 As New ダイアログフォント文字位置
        位置.セット文字配置(引位置)
        位置.ShowDialog()
        ' If the anchor dialog asks for はみだし縮小, a fresh dialog is opened recursively with the
        ' original anchor, so any choice made in the first one is dropped.
        If 位置.はみだし縮小呼び出す Then
            Return 基点バック(引位置)
        Else
            If 位置.変更しました Then
                変更しました = True
                Return 位置.決定配置
            Else
                ' Nothing goes back to the caller, which then leaves the anchor as it is.
                Return Nothing
            End If

        End If
    End Function
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim 写し As 宣言.種文字スタイル? = スタイルバック(参親父.アプリ設定.既定セル文字スタイル左)
        ' A nullable with no value counts as Nothing here, which means the user made no change.
        If Not IsNothing(写し) Then
            変更しました = True
            参親父.新スタイルセット左(写し)
            画面更新()
            MsgBox("工程名欄の文字の配置を変更しました")
        End If

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim 写し As 宣言.種文字スタイル? = スタイルバック(参親父.アプリ設定.既定セル文字スタイル中)
        If Not IsNothing(写し) Then
            変更しました = True
            参親父.新スタイルセット中(写し)
            画面更新()
            MsgBox("工程表セルの文字の配置を変更しました")
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim 写し As 宣言.種文字スタイル? = スタイルバック(参親父.アプリ設定.既定セル文字スタイル右)
        If Not IsNothing(写し) Then
            変更しました = True
            参親父.新スタイルセット右(写し)
            画面更新()
            MsgBox("備考欄の文字の配置を変更しました")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim 写し As 宣言.種文字位置? = 基点バック(参親父.アプリ設定.既定セル文字基点左)
        If Not IsNothing(写し) Then
            変更しました = True
            参親父.新基点セット左(写し)
            画面更新()
            MsgBox("工程名欄の文字の配置を変更しました")
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim 写し As 宣言.種文字位置? = 基点バック(参親父.アプリ設定.既定セル文字基点中)
        If Not IsNothing(写し) Then
            変更しました = True
            参親父.新基点セット中(写し)
            画面更新()
            MsgBox("工程表セルの文字の配置を変更しました")
        End If
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim 写し As 宣言.種文字位置? = 基点バック(参親父.アプリ設定.既定セル文字基点右)
        If Not IsNothing(写し) Then
            変更しました = True
            参親父.新基点セット右(写し)
            画面更新()
            MsgBox("備考欄の文字の配置を変更しました")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing undoes nothing, because each change was already written through the parent.
        Me.Close()
    End Sub

    Private Sub ダイアログ_既定のセル文字スタイル_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call 画面更新()

    End Sub
End Class
