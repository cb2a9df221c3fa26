''' <summary>
''' 起動：Program.Main がスプラッシュを出し、メイン画面を作って動かす
''' </summary>
Public Class 起動Tests

    <Fact>
    Public Sub 引数なしの起動でメイン画面が開いて閉じる()
        Dim メイン画面が見えた As Boolean = False
        Dim 開いたダイアログ As New List(Of String)
        Dim タイマー As New Timer With {.Interval = 200}
        AddHandler タイマー.Tick,
            Sub()
                ' A snapshot is taken so the loop and the check below see the same set of forms,
                ' even while dialogs are being cancelled.
                Dim 開いている = Application.OpenForms.Cast(Of Form).ToList()
                For Each フォーム In 開いている
                    ' 起動時の案内ダイアログ（初回チェック、なにするダイアログ）は閉じる。メッセージボックスは補助が答える
                    If フォーム.Modal AndAlso Not フォーム.GetType().Name.Contains("MessageBoxForm") Then
                        開いたダイアログ.Add(フォーム.GetType().Name)
                        フォーム.DialogResult = DialogResult.Cancel
                    End If
                Next
                ' The main form is closed only once it is visible and no other modal form remains
                ' open, so no startup dialog is left behind.
                If メイン画面 IsNot Nothing AndAlso メイン画面.Visible AndAlso 開いている.All(Function(f) f Is メイン画面 OrElse Not f.Modal) Then
                    メイン画面が見えた = True
                    メイン画面.Close()
                End If
            End Sub
        タイマー.Start()
        メッセージに答えて実行(Sub() Program.Main(New String() {}), MsgBoxResult.No)
        タイマー.Stop()

        Assert.True(メイン画面が見えた)
        Assert.NotNull(スプラッシュ.Form)
        ' Each cancelled modal dialog's type name was recorded, so this confirms that one was
        ' shown during startup.
        Assert.Contains("なにするダイアログ", 開いたダイアログ)
        Assert.NotNull(メイン画面.プラ親父)
    End Sub

End Class
