Imports System.Reflection

''' <summary>
''' テストの共通補助：メッセージボックスを出す道筋を、タイマーで箱を閉じて最後まで通す
''' </summary>
Public Module テスト補助

    ''' <summary>
    ''' Program.Main と同じく、スプラッシュを出してからメイン画面を作る（その間のメッセージには答える）
    ''' </summary>
    Public Function メイン画面を作る() As _MForm
        ' The form is assigned inside the lambda, so the variable is declared outside it to carry
        ' the result out.
        Dim 画面 As _MForm = Nothing
        メッセージに答えて実行(Sub()
                           スプラッシュ.ShowSplash()
                           画面 = New _MForm()
                       End Sub)
        Return 画面
    End Function

    ''' <summary>
    ''' 動作を実行し、その間に開いたメッセージボックスへ答えて閉じる。表示された文を順に返す
    ''' </summary>
    Public Function メッセージに答えて実行(動作 As Action, Optional 答え As MsgBoxResult = MsgBoxResult.Ok) As List(Of String)
        ' The fixed answer is wrapped in a function that ignores the text, so both overloads share
        ' one implementation.
        Return メッセージに答えて実行(動作, Function(文) 答え)
    End Function

    ''' <summary>
    ''' 箱ごとの答えを、その文から決めて返す版
    ''' </summary>
    Public Function メッセージに答えて実行(動作 As Action, 答え方 As Func(Of String, MsgBoxResult)) As List(Of String)
        Dim 文リスト As New List(Of String)
        ' A box stays in OpenForms for a while after it is answered, so this set keeps each box
        ' from being recorded or answered twice across ticks.
        Dim 閉じた箱 As New HashSet(Of Form)
        ' A WinForms timer raises Tick on the UI thread, including while a message box runs its
        ' modal loop, so it can reach boxes that the action is blocked on.
        Dim タイマー As New Timer With {.Interval = 50}
        AddHandler タイマー.Tick,
            Sub()
                For Each 箱 As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' Message boxes are recognised by type name; ToList copies OpenForms first
                    ' because answering a box can close it while the loop is running.
                    If Not 箱.GetType().Name.Contains("MessageBoxForm") OrElse 閉じた箱.Contains(箱) Then Continue For
                    Dim 項目 = 箱.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    ' The body text is read from the private msgbox_text field, or from the
                    ' caption when that field is absent; MsgBoxResult values line up with
                    ' DialogResult, so the cast gives the matching button.
                    Dim 文 As String = If(項目 Is Nothing, 箱.Text, CStr(項目.GetValue(箱)))
                    文リスト.Add(文)
                    閉じた箱.Add(箱)
                    箱.DialogResult = CType(答え方(文), DialogResult)
                Next
            End Sub
        タイマー.Start()
        ' Finally stops and disposes the timer even when the action throws, so boxes from later
        ' code are not answered.
        Try
            動作()
        Finally
            タイマー.Stop()
            タイマー.Dispose()
        End Try
        Return 文リスト
    End Function

    ''' <summary>
    ''' 動作の間に開いたモーダルのフォーム（メッセージボックス以外、ColorDialog などの箱も含む）を一度ずつ 応答 に渡す。
    ''' 応答 は欄を埋めて OK を押す。メッセージボックスには 答え で答え、その文を返す
    ''' </summary>
    Public Function ダイアログに答えて実行(動作 As Action, 応答 As Action(Of Form), Optional 答え As MsgBoxResult = MsgBoxResult.Ok) As List(Of String)
        Dim 済み As New HashSet(Of Form)
        Dim タイマー As New Timer With {.Interval = 100}
        AddHandler タイマー.Tick,
            Sub()
                For Each フォーム As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' Checking Modal skips ordinary open forms such as the main screen;
                    ' HashSet.Add returns False for a form already handled, so 応答 runs once per
                    ' dialog.
                    If フォーム.Modal AndAlso Not フォーム.GetType().Name.Contains("MessageBoxForm") AndAlso 済み.Add(フォーム) Then 応答(フォーム)
                Next
            End Sub
        タイマー.Start()
        Try
            ' Both timers run during the action: this one answers modal forms and the inner one
            ' answers message boxes, and the return still passes through Finally.
            Return メッセージに答えて実行(動作, 答え)
        Finally
            タイマー.Stop()
            タイマー.Dispose()
        End Try
    End Function

End Module
