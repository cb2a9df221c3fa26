''' <summary>
''' A stamp-picking dialog that records the user's choice in public fields and then closes itself,
''' so the caller reads those fields after the dialog returns. Clicking a fixed-symbol checkbox
''' stores that checkbox's text in 決定文字列. Clicking one of the four free-text checkboxes stores the
''' TB字 text and a frame symbol, and writes the text back to 共有メモリ.記号スタンプ前の文字. Other controls close
''' the dialog with マイル呼出 or デフォルトサイズ変更呼び出し set instead. The free-text previews are redrawn whenever
''' the text changes, but only after the Shown event has set 起動後です.
''' </summary>
Public Class ダイアログ_スタンプ

    Public 決定文字列 As String = ""
    Public 決定枠形状 As String = ""
    Public 変更しました As Boolean = False
    Public マイル呼出 As Boolean = False
    Public 自由文字を選びました As Boolean = False
    Public デフォルトサイズ変更呼び出し As Boolean = False
    ''' <summary>
    ''' Gates ラベル更新 so that preview bitmaps are drawn only after the form is shown; any call made
    ''' before that returns without drawing.
    ''' </summary>
    Private 起動後です As Boolean = False
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' Setting this text can raise TextChanged, but 起動後です is still False here, so neither that
        ' call nor the next one draws anything.
        TB字.Text = 共有メモリ.記号スタンプ前の文字
        ラベル更新()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' The clicked checkbox's own text becomes the result. 決定枠形状 is not touched, so the caller gets
    ''' a plain symbol with no frame.
    ''' </summary>
    Private Sub Ch黒四角_MouseDown(sender As Object, e As MouseEventArgs) Handles _
        Ch丸01.MouseDown,
        Ch丸02.MouseDown,
        Ch丸03.MouseDown,
        Ch丸04.MouseDown,
        Ch丸05.MouseDown,
        Ch丸06.MouseDown,
        Ch丸07.MouseDown,
        Ch丸08.MouseDown,
        Ch丸09.MouseDown,
        Ch丸10.MouseDown,
        Ch丸11.MouseDown,
        Ch丸12.MouseDown,
        Ch丸13.MouseDown,
        Ch丸14.MouseDown,
        Ch丸15.MouseDown,
        Ch丸16.MouseDown,
        Ch丸17.MouseDown,
        Ch丸18.MouseDown,
        Ch丸19.MouseDown,
        Ch丸20.MouseDown,
        Ch白円.MouseDown,
        Ch白星.MouseDown,
        Ch白三角上向.MouseDown,
        Ch白三角下向.MouseDown,
        Ch白四角.MouseDown,
        Ch白菱形.MouseDown,
        Ch黒円.MouseDown,
        Ch黒星.MouseDown,
        Ch黒三角上向.MouseDown,
        Ch黒三角下向.MouseDown,
        Ch黒四角.MouseDown,
        Ch黒菱形.MouseDown
        Dim tb As CheckBox
        tb = sender
        決定文字列 = tb.Text
        変更しました = True
        Me.Close()
    End Sub

    Private Sub Ch自由_MouseDown(sender As Object, e As MouseEventArgs) Handles _
        Ch自由白円.MouseDown,
        Ch自由白四角.MouseDown,
        Ch自由黒円.MouseDown,
        Ch自由黒四角.MouseDown
        ' 決定文字列 can be empty if TB字 is empty.
        Dim tb As CheckBox
        tb = sender
        決定文字列 = TB字.Text
        ' The frame symbol is chosen by control name. A name not listed leaves 決定枠形状 unchanged.
        Select Case tb.Name
            Case "Ch自由白円"
                決定枠形状 = "○"
            Case "Ch自由黒円"
                決定枠形状 = "●"
            Case "Ch自由白四角"
                決定枠形状 = "□"
            Case "Ch自由黒四角"
                決定枠形状 = "■"
        End Select
        共有メモリ.記号スタンプ前の文字 = TB字.Text
        自由文字を選びました = True
        変更しました = True
        Me.Close()
    End Sub


    Private Sub TB字_Leave(sender As Object, e As EventArgs) Handles TB字.Leave
        ラベル更新()
    End Sub

    Sub ラベル更新()

        If 起動後です = False Then Return
        ''起動する前に実行するとエラーになるため
        Call 描画チェックボックス(Ch自由白円, "○")
        Call 描画チェックボックス(Ch自由白四角, "□")
        Call 描画チェックボックス(Ch自由黒円, "●")
        Call 描画チェックボックス(Ch自由黒四角, "■")

    End Sub

    ''' <summary>
    ''' Draws the frame symbol in 24pt black. It then centres the typed text over it in 12pt: white
    ''' on the filled ● and ■, so it stays visible, and black on the outlined ○ and □. For example,
    ''' "A" with "●" gives a white A inside a black disc.
    ''' </summary>
    Public Sub 描画チェックボックス(ByRef ラベル As CheckBox, ByVal ベース文字 As String)
        Dim フォント白黒 As New Font("MS UI Gothic", 12)
        Dim フォント記号 As New Font("MS UI Gothic", 24)
        Dim 文字 As String = TB字.Text
        Dim oImage As New Bitmap(ラベル.Width, ラベル.Height)
        Dim g As Graphics = Graphics.FromImage(oImage)
        Dim mRect As New Rectangle(0, 0, ラベル.Width, ラベル.Height)
        g.DrawString(ベース文字, フォント記号, オーナー描画.マイブラシ_黒, mRect, オーナー描画.SF中中)
        Select Case ベース文字
            Case "●", "■"
                g.DrawString(文字, フォント白黒, オーナー描画.マイブラシ_白, mRect, オーナー描画.SF中中)
            Case "○", "□"
                g.DrawString(文字, フォント白黒, オーナー描画.マイブラシ_黒, mRect, オーナー描画.SF中中)
        End Select
        g.Dispose()
        フォント白黒.Dispose()
        フォント記号.Dispose()
        ' The old image is disposed only after the new one is assigned, so the checkbox never
        ' shows a disposed bitmap.
        Dim 旧画像 As Image = ラベル.Image
        ラベル.Image = oImage
        If 旧画像 IsNot Nothing Then 旧画像.Dispose()
    End Sub

    Private Sub CheckBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles CheckBox1.MouseDown
        マイル呼出 = True
        Me.Close()
    End Sub

    Private Sub TB字_TextChanged(sender As Object, e As EventArgs) Handles TB字.TextChanged

        ラベル更新()

    End Sub

    Private Sub ダイアログ_スタンプ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        起動後です = True
        ラベル更新()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' The flag is set and the dialog closes only on Yes; No leaves the dialog open.
        If MsgBox("●スタンプのサイズはプロパティ「文字サイズ」で決まります" & vbCrLf &
                 "　　■標準サイズの変更→「デフォルト文字サイズ」→「記号スタンプ」" & vbCrLf &
                 "　　■個別サイズの変更→「右クリック」→「文字サイズ」" & vbCrLf &
                 "　" & vbCrLf &
                 "　" & vbCrLf &
                 "●スタンプの「デフォルトサイズ」を変更しますか？", MsgBoxStyle.YesNo
                 ) = MsgBoxResult.Yes Then
            デフォルトサイズ変更呼び出し = True
            MsgBox("今からデフォルトサイズの設定を開きますので" & vbCrLf & "「記号スタンプ」の文字サイズで調整してください")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Lists the history in reverse, so the newest entry comes first; for example, {"A","B","C"}
    ''' shows C, B, A. Nothing is treated as an empty list and just clears the box.
    ''' </summary>
    Friend Sub セット履歴(引リスト As List(Of String))
        If IsNothing(引リスト) Then 引リスト = New List(Of String)
        L履歴リスト.Items.Clear()
        If 引リスト.Count > 0 Then
            For I As Integer = 引リスト.Count - 1 To 0 Step -1
                L履歴リスト.Items.Add(引リスト(I))
            Next
        End If

    End Sub

    Private Sub L履歴リスト_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L履歴リスト.SelectedIndexChanged
        ' Copying a selected entry into TB字 raises TextChanged, which redraws the previews; an
        ' empty selection is ignored.
        Dim A As String = L履歴リスト.Text
        If IsNothing(A) Then
            Exit Sub
        End If
        If A = "" Then Exit Sub
        TB字.Text = A
    End Sub

End Class
