''' <summary>
''' A modal text-entry form that edits a main string and an optional sub string, then hands the
''' result back through public fields. The constructor fills both text boxes, picks single-line or
''' multi-line layout, and sizes the window through 画面更新. A caller may then reshape it with one of
''' the セット図形モード読込 methods. Every confirming path ends in 文字決定終了: the OK button, Enter, Ctrl+Enter,
''' or a Ctrl-click on a tree node. That method copies the boxes into 新規文字列メイン and 新規文字列サブ and sets
''' 変更決定した only when the text changed. When 参親父 is set, an option panel shows lists from its ポプリ設定
''' as tree views, and clicking a node inserts text into whichever box was clicked last, as tracked
''' by 今メインです.
''' </summary>
Public Class 文字シンプルダイアログ
    ''' <summary>
    ''' Original main text, compared with the main box in 文字決定終了 to decide whether anything changed.
    ''' </summary>
    Private 元の文字列 As String
    Private 元の文字列サブ As String
    ''' <summary>
    ''' Results for the caller to read after the form closes; they stay empty unless 文字決定終了 runs.
    ''' </summary>
    Public 新規文字列メイン As String = ""
    Public 新規文字列サブ As String = ""
    ''' <summary>
    ''' True only when the confirming path ran and the main or sub text differs from its original;
    ''' Escape and Cancel leave it False.
    ''' </summary>
    Public 変更決定した As Boolean = False
    ''' <summary>
    ''' Chooses which box gets focus and the caret in カレットを最後にして選択.
    ''' </summary>
    Public メインから呼び出し As Boolean
    ''' <summary>
    ''' Once True, plain Enter goes to the text box as a newline instead of confirming; nothing in
    ''' this class sets it back to False.
    ''' </summary>
    Public 改行モードです As Boolean = False
    ''' <summary>
    ''' Height in pixels given to the main box when it becomes multi-line.
    ''' </summary>
    Private 半分 As Integer = 57

    Private 参親父 As 親父クラス = Nothing
    ''' <summary>
    ''' Target box for text inserted from the tree views; it starts True and is changed by a
    ''' mouse-down on either box.
    ''' </summary>
    Private 今メインです As Boolean = True
    ''' <summary>
    ''' Copy of the constructor flag: when True, the option panel may open and confirmed text is
    ''' added to the history.
    ''' </summary>
    Private 初期入力です As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because every later step touches the controls. 画面更新 comes
    ''' last because the window size depends on 参親父 and 初期入力です, which are set earlier in this
    ''' constructor.
    ''' </summary>
    Sub New(ByVal 引元の文字列 As String, ByVal 引サブ文字列 As String, ByVal 判定上文字です As Boolean, ByVal 初期布袋です As Boolean, ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーに必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        初期入力です = 初期布袋です
        ' If the flag is False, the dialog opens already in multi-line mode, so plain Enter will
        ' not confirm.
        If 初期布袋です = False Then
            改行モードにする()
        End If
        元の文字列 = 引元の文字列
        元の文字列サブ = 引サブ文字列
        TBメイン.Text = 元の文字列
        TBサブ.Text = 引サブ文字列
        TBメイン.ImeMode = 共有メモリ.IME元状態
        TBサブ.ImeMode = 共有メモリ.IME元状態
        メインから呼び出し = 判定上文字です
        参親父 = 引親父
        画面更新()
    End Sub


    ''' <summary>
    ''' Sets the window title.
    ''' </summary>
    Public Sub セット文字列(ByVal 文字列 As String)
        Text = 文字列
    End Sub
    ''' <summary>
    ''' Picks one of two sizes. For example, with 参親父 set, 初期入力です True and the option setting on,
    ''' the check box is ticked, the form becomes 674×385 and the lists are filled. Every other case
    ''' gives 448×180 with the lists unfilled, and without 参親父 the check box is also disabled.
    ''' </summary>
    Public Sub 画面更新()
        If Not IsNothing(参親父) Then
            Chオプ.Enabled = True
            If 初期入力です And 参親父.ポプリ設定.文字オプション表示する Then
                Chオプ.Checked = True
                Me.Height = 385
                Me.Width = 674
                リスト更新()
            Else
                Chオプ.Checked = False
                Me.Height = 180
                Me.Width = 448
            End If
        Else
            Chオプ.Enabled = False
            Me.Height = 180
            Me.Width = 448
        End If

    End Sub

    ''' <summary>
    ''' Layout for graphic reading: the main box fills the form and the sub box and newline button
    ''' are hidden. Because 改行モードです becomes True, plain Enter adds a line instead of confirming.
    ''' </summary>
    Public Sub セット図形モード読込_TBメインだけにする()
        改行モードです = True
        TBメイン.Multiline = True
        TBメイン.Dock = DockStyle.Fill
        BTN改行.Visible = False
        TBサブ.Visible = False
    End Sub
    ''' <summary>
    ''' Multi-line layout with the sub box hidden.
    ''' </summary>
    Public Sub セット図形モード読込_改行オン()
        改行モードにする()
        TBサブ.Visible = False
    End Sub
    Public Sub セット図形モード読込_改行オフ()
        TBサブ.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BTNOK.Click
        文字決定終了()
    End Sub
    ''' <summary>
    ''' For example, if the original main text is "A" with an empty sub and the user types "AB",
    ''' 変更決定した becomes True. If the text is unchanged, the form just closes.
    ''' </summary>
    Public Sub 文字決定終了()


        新規文字列メイン = TBメイン.Text
        新規文字列サブ = TBサブ.Text


        ' The history entry is the main and sub text joined with no separator. It is added even
        ' when nothing changed.
        If 初期入力です = True Then
            参親父.ポプリ設定.文字履歴追加(新規文字列メイン & 新規文字列サブ)
        End If


        If 新規文字列サブ = 元の文字列サブ And 新規文字列メイン = 元の文字列 Then
            Me.Close()
        Else
            変更決定した = True
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Btnキャンセル.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Turns the main box multi-line at the fixed height 半分 and hides the button that would do the
    ''' same thing.
    ''' </summary>
    Public Sub 改行モードにする()
        改行モードです = True
        TBメイン.Multiline = True
        TBメイン.Height = 半分
        TBサブ.BackColor = Color.White
        BTN改行.Visible = False
    End Sub
    ''' <summary>
    ''' Puts the caret after the last character of the chosen box, with nothing selected, so typing
    ''' appends.
    ''' </summary>
    Public Sub カレットを最後にして選択()


        If メインから呼び出し Then
            '選択対象のテキストボックスにフォーカスを当てる
            TBメイン.Focus()

            'テキストの文字数を取得 (全選択にする場合は、ゼロを開始地点にする。)
            TBメイン.Select(TBメイン.Text.Length, 0)
        Else
            '選択対象のテキストボックスにフォーカスを当てる
            TBサブ.Focus()

            'テキストの文字数を取得 (全選択にする場合は、ゼロを開始地点にする。)
            TBサブ.Select(TBサブ.Text.Length, 0)
        End If
    End Sub

    ''' <summary>
    ''' Escape closes without setting 変更決定した. Shift+Enter in single-line mode switches to
    ''' multi-line. Ctrl+Enter always confirms. Plain Enter confirms only in single-line mode;
    ''' otherwise it reaches the box as a newline.
    ''' </summary>
    Private Sub TB1_KeyDown(sender As Object, e As KeyEventArgs) Handles TBメイン.KeyDown, TBサブ.KeyDown
        Select Case (e.KeyCode)
            Case Keys.Escape
                ' Marking the key handled stops it from also reaching the text box, for example as
                ' a typed newline.
                e.Handled = True
                Me.Close()

            Case Keys.Enter

                If (e.Modifiers And Keys.Shift) = Keys.Shift Then
                    If 改行モードです = False Then
                        改行モードにする()
                        カレットを最後にして選択()
                        BTN改行.Visible = False
                        e.Handled = True
                    Else
                    End If
                Else
                    If (e.Modifiers And Keys.Control) = Keys.Control Then
                        文字決定終了()
                        e.Handled = True
                    Else
                        If 改行モードです = False Then
                            文字決定終了()
                            e.Handled = True
                        Else
                        End If
                    End If

                End If

        End Select

    End Sub

    Private Sub TB1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TBメイン.KeyPress, TBサブ.KeyPress

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BTN改行.Click
        改行モードにする()
        カレットを最後にして選択()
    End Sub

    Private Sub 文字シンプルダイアログ_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        カレットを最後にして選択()

    End Sub

    ''' <summary>
    ''' Clicking the sub box sends later tree insertions there and switches to multi-line layout.
    ''' </summary>
    Private Sub TBサブ_MouseDown(sender As Object, e As MouseEventArgs) Handles TBサブ.MouseDown
        今メインです = False
        If 改行モードです = False Then
            改行モードにする()
        End If
    End Sub

    ''' <summary>
    ''' Flips the stored option setting and re-lays out the form. While 初期入力です is False, 画面更新 keeps
    ''' the panel closed whatever the setting.
    ''' </summary>
    Private Sub Chオプ_MouseDown(sender As Object, e As MouseEventArgs) Handles Chオプ.MouseDown
        If Not IsNothing(参親父) Then
            If 参親父.ポプリ設定.文字オプション表示する = True Then
                参親父.ポプリ設定.文字オプション表示する = False
            Else
                参親父.ポプリ設定.文字オプション表示する = True
            End If
            画面更新()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        If Not IsNothing(参親父) Then
            参親父.ポプリ設定.文字リスト履歴 = New List(Of String)
            画面更新()
        End If
    End Sub

    ''' <summary>
    ''' Opens the frequently-used-strings editor modally, disposes it, then refreshes so any edited
    ''' lists appear.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ダイアログ As New ダイアログ_よく使う文字(参親父)
        ダイアログ.ShowDialog()
        ダイアログ.Dispose()
        画面更新()
    End Sub

    ''' <summary>
    ''' Fills the trees by fixed index: entries 0 to 9 of 文字リスト1, 2 and 3, and entries 0 to 29 of
    ''' the history. Each list must hold at least that many entries for the lookups to succeed. This
    ''' is only called from 画面更新 after 参親父 is confirmed present.
    ''' </summary>
    Public Sub リスト更新()

        ' Clearing first keeps repeated refreshes from adding a second copy of each node.
        TreeView1.Nodes.Clear()
        TreeView2.Nodes.Clear()
        TreeView3.Nodes.Clear()
        TreeView4.Nodes.Clear()


        Dim ノード1 As New TreeNode
        ノード1.Text = 参親父.ポプリ設定.文字リスト1(0)
        TreeView1.Nodes.Add(ノード1)

        Dim ノード2 As New TreeNode
        ノード2.Text = 参親父.ポプリ設定.文字リスト1(1)
        TreeView1.Nodes.Add(ノード2)

        Dim ノード3 As New TreeNode
        ノード3.Text = 参親父.ポプリ設定.文字リスト1(2)
        TreeView1.Nodes.Add(ノード3)

        Dim ノード4 As New TreeNode
        ノード4.Text = 参親父.ポプリ設定.文字リスト1(3)
        TreeView1.Nodes.Add(ノード4)

        Dim ノード5 As New TreeNode
        ノード5.Text = 参親父.ポプリ設定.文字リスト1(4)
        TreeView1.Nodes.Add(ノード5)

        Dim ノード6 As New TreeNode
        ノード6.Text = 参親父.ポプリ設定.文字リスト1(5)
        TreeView1.Nodes.Add(ノード6)

        Dim ノード7 As New TreeNode
        ノード7.Text = 参親父.ポプリ設定.文字リスト1(6)
        TreeView1.Nodes.Add(ノード7)

        Dim ノード8 As New TreeNode
        ノード8.Text = 参親父.ポプリ設定.文字リスト1(7)
        TreeView1.Nodes.Add(ノード8)

        Dim ノード9 As New TreeNode
        ノード9.Text = 参親父.ポプリ設定.文字リスト1(8)
        TreeView1.Nodes.Add(ノード9)

        Dim ノード10 As New TreeNode
        ノード10.Text = 参親父.ポプリ設定.文字リスト1(9)
        TreeView1.Nodes.Add(ノード10)


        '2----------------------
        Dim ノード2_1 As New TreeNode
        ノード2_1.Text = 参親父.ポプリ設定.文字リスト2(0)
        TreeView2.Nodes.Add(ノード2_1)

        Dim ノード2_2 As New TreeNode
        ノード2_2.Text = 参親父.ポプリ設定.文字リスト2(1)
        TreeView2.Nodes.Add(ノード2_2)

        Dim ノード2_3 As New TreeNode
        ノード2_3.Text = 参親父.ポプリ設定.文字リスト2(2)
        TreeView2.Nodes.Add(ノード2_3)

        Dim ノード2_4 As New TreeNode
        ノード2_4.Text = 参親父.ポプリ設定.文字リスト2(3)
        TreeView2.Nodes.Add(ノード2_4)

        Dim ノード2_5 As New TreeNode
        ノード2_5.Text = 参親父.ポプリ設定.文字リスト2(4)
        TreeView2.Nodes.Add(ノード2_5)

        Dim ノード2_6 As New TreeNode
        ノード2_6.Text = 参親父.ポプリ設定.文字リスト2(5)
        TreeView2.Nodes.Add(ノード2_6)

        Dim ノード2_7 As New TreeNode
        ノード2_7.Text = 参親父.ポプリ設定.文字リスト2(6)
        TreeView2.Nodes.Add(ノード2_7)

        Dim ノード2_8 As New TreeNode
        ノード2_8.Text = 参親父.ポプリ設定.文字リスト2(7)
        TreeView2.Nodes.Add(ノード2_8)

        Dim ノード2_9 As New TreeNode
        ノード2_9.Text = 参親父.ポプリ設定.文字リスト2(8)
        TreeView2.Nodes.Add(ノード2_9)

        Dim ノード2_10 As New TreeNode
        ノード2_10.Text = 参親父.ポプリ設定.文字リスト2(9)
        TreeView2.Nodes.Add(ノード2_10)

        '3----------------------
        Dim ノード3_1 As New TreeNode
        ノード3_1.Text = 参親父.ポプリ設定.文字リスト3(0)
        TreeView3.Nodes.Add(ノード3_1)

        Dim ノード3_2 As New TreeNode
        ノード3_2.Text = 参親父.ポプリ設定.文字リスト3(1)
        TreeView3.Nodes.Add(ノード3_2)

        Dim ノード3_3 As New TreeNode
        ノード3_3.Text = 参親父.ポプリ設定.文字リスト3(2)
        TreeView3.Nodes.Add(ノード3_3)

        Dim ノード3_4 As New TreeNode
        ノード3_4.Text = 参親父.ポプリ設定.文字リスト3(3)
        TreeView3.Nodes.Add(ノード3_4)

        Dim ノード3_5 As New TreeNode
        ノード3_5.Text = 参親父.ポプリ設定.文字リスト3(4)
        TreeView3.Nodes.Add(ノード3_5)

        Dim ノード3_6 As New TreeNode
        ノード3_6.Text = 参親父.ポプリ設定.文字リスト3(5)
        TreeView3.Nodes.Add(ノード3_6)

        Dim ノード3_7 As New TreeNode
        ノード3_7.Text = 参親父.ポプリ設定.文字リスト3(6)
        TreeView3.Nodes.Add(ノード3_7)

        Dim ノード3_8 As New TreeNode
        ノード3_8.Text = 参親父.ポプリ設定.文字リスト3(7)
        TreeView3.Nodes.Add(ノード3_8)

        Dim ノード3_9 As New TreeNode
        ノード3_9.Text = 参親父.ポプリ設定.文字リスト3(8)
        TreeView3.Nodes.Add(ノード3_9)

        Dim ノード3_10 As New TreeNode
        ノード3_10.Text = 参親父.ポプリ設定.文字リスト3(9)
        TreeView3.Nodes.Add(ノード3_10)

        '4----------------------
        Dim ノード4_1 As New TreeNode
        ノード4_1.Text = 参親父.ポプリ設定.文字リスト履歴(0)
        TreeView4.Nodes.Add(ノード4_1)

        Dim ノード4_2 As New TreeNode
        ノード4_2.Text = 参親父.ポプリ設定.文字リスト履歴(1)
        TreeView4.Nodes.Add(ノード4_2)

        Dim ノード4_3 As New TreeNode
        ノード4_3.Text = 参親父.ポプリ設定.文字リスト履歴(2)
        TreeView4.Nodes.Add(ノード4_3)

        Dim ノード4_4 As New TreeNode
        ノード4_4.Text = 参親父.ポプリ設定.文字リスト履歴(3)
        TreeView4.Nodes.Add(ノード4_4)

        Dim ノード4_5 As New TreeNode
        ノード4_5.Text = 参親父.ポプリ設定.文字リスト履歴(4)
        TreeView4.Nodes.Add(ノード4_5)

        Dim ノード4_6 As New TreeNode
        ノード4_6.Text = 参親父.ポプリ設定.文字リスト履歴(5)
        TreeView4.Nodes.Add(ノード4_6)

        Dim ノード4_7 As New TreeNode
        ノード4_7.Text = 参親父.ポプリ設定.文字リスト履歴(6)
        TreeView4.Nodes.Add(ノード4_7)

        Dim ノード4_8 As New TreeNode
        ノード4_8.Text = 参親父.ポプリ設定.文字リスト履歴(7)
        TreeView4.Nodes.Add(ノード4_8)

        Dim ノード4_9 As New TreeNode
        ノード4_9.Text = 参親父.ポプリ設定.文字リスト履歴(8)
        TreeView4.Nodes.Add(ノード4_9)

        Dim ノード4_10 As New TreeNode
        ノード4_10.Text = 参親父.ポプリ設定.文字リスト履歴(9)
        TreeView4.Nodes.Add(ノード4_10)


        Dim ノード4_11 As New TreeNode
        ノード4_11.Text = 参親父.ポプリ設定.文字リスト履歴(10)
        TreeView4.Nodes.Add(ノード4_11)

        Dim ノード4_12 As New TreeNode
        ノード4_12.Text = 参親父.ポプリ設定.文字リスト履歴(11)
        TreeView4.Nodes.Add(ノード4_12)

        Dim ノード4_13 As New TreeNode
        ノード4_13.Text = 参親父.ポプリ設定.文字リスト履歴(12)
        TreeView4.Nodes.Add(ノード4_13)

        Dim ノード4_14 As New TreeNode
        ノード4_14.Text = 参親父.ポプリ設定.文字リスト履歴(13)
        TreeView4.Nodes.Add(ノード4_14)

        Dim ノード4_15 As New TreeNode
        ノード4_15.Text = 参親父.ポプリ設定.文字リスト履歴(14)
        TreeView4.Nodes.Add(ノード4_15)

        Dim ノード4_16 As New TreeNode
        ノード4_16.Text = 参親父.ポプリ設定.文字リスト履歴(15)
        TreeView4.Nodes.Add(ノード4_16)

        Dim ノード4_17 As New TreeNode
        ノード4_17.Text = 参親父.ポプリ設定.文字リスト履歴(16)
        TreeView4.Nodes.Add(ノード4_17)

        Dim ノード4_18 As New TreeNode
        ノード4_18.Text = 参親父.ポプリ設定.文字リスト履歴(17)
        TreeView4.Nodes.Add(ノード4_18)

        Dim ノード4_19 As New TreeNode
        ノード4_19.Text = 参親父.ポプリ設定.文字リスト履歴(18)
        TreeView4.Nodes.Add(ノード4_19)

        Dim ノード4_20 As New TreeNode
        ノード4_20.Text = 参親父.ポプリ設定.文字リスト履歴(19)
        TreeView4.Nodes.Add(ノード4_20)

        Dim ノード4_21 As New TreeNode
        ノード4_21.Text = 参親父.ポプリ設定.文字リスト履歴(20)
        TreeView4.Nodes.Add(ノード4_21)

        Dim ノード4_22 As New TreeNode
        ノード4_22.Text = 参親父.ポプリ設定.文字リスト履歴(21)
        TreeView4.Nodes.Add(ノード4_22)

        Dim ノード4_23 As New TreeNode
        ノード4_23.Text = 参親父.ポプリ設定.文字リスト履歴(22)
        TreeView4.Nodes.Add(ノード4_23)

        Dim ノード4_24 As New TreeNode
        ノード4_24.Text = 参親父.ポプリ設定.文字リスト履歴(23)
        TreeView4.Nodes.Add(ノード4_24)

        Dim ノード4_25 As New TreeNode
        ノード4_25.Text = 参親父.ポプリ設定.文字リスト履歴(24)
        TreeView4.Nodes.Add(ノード4_25)

        Dim ノード4_26 As New TreeNode
        ノード4_26.Text = 参親父.ポプリ設定.文字リスト履歴(25)
        TreeView4.Nodes.Add(ノード4_26)

        Dim ノード4_27 As New TreeNode
        ノード4_27.Text = 参親父.ポプリ設定.文字リスト履歴(26)
        TreeView4.Nodes.Add(ノード4_27)

        Dim ノード4_28 As New TreeNode
        ノード4_28.Text = 参親父.ポプリ設定.文字リスト履歴(27)
        TreeView4.Nodes.Add(ノード4_28)

        Dim ノード4_29 As New TreeNode
        ノード4_29.Text = 参親父.ポプリ設定.文字リスト履歴(28)
        TreeView4.Nodes.Add(ノード4_29)

        Dim ノード4_30 As New TreeNode
        ノード4_30.Text = 参親父.ポプリ設定.文字リスト履歴(29)
        TreeView4.Nodes.Add(ノード4_30)

    End Sub

    ''' <summary>
    ''' Inserts into the last clicked box, depending on the modifier keys held. With Ctrl, the text
    ''' is appended and the dialog confirms at once. With Shift, it goes on a new line: for main
    ''' text "AB" and node "C" the result is "AB", CRLF, "C". Only the main-box branch also switches
    ''' to multi-line mode.
    ''' </summary>
    Public Sub 文字列打込(ByVal 文字列 As String)
        If 今メインです Then

            If (ModifierKeys And Keys.Control) = Keys.Control Then
                TBメイン.Text &= 文字列
                文字決定終了()
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                改行モードにする()
                TBメイン.Text &= vbCrLf & 文字列
            Else
                TBメイン.Text &= 文字列
            End If
            ' Returns focus to the box so the user can keep typing there after clicking a tree.
            TBメイン.Select()
        Else
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                TBサブ.Text &= 文字列
                文字決定終了()
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                TBサブ.Text &= vbCrLf & 文字列
            Else
                TBサブ.Text &= 文字列
            End If
            TBサブ.Select()

        End If

    End Sub


    ''' <summary>
    ''' All four trees share this handler, and the clicked node's text is what gets inserted.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick, TreeView2.NodeMouseClick, TreeView3.NodeMouseClick, TreeView4.NodeMouseClick
        文字列打込(e.Node.Text)

    End Sub

    ''' <summary>
    ''' Sends later tree insertions back to the main box.
    ''' </summary>
    Private Sub TBメイン_MouseDown(sender As Object, e As MouseEventArgs) Handles TBメイン.MouseDown
        今メインです = True

    End Sub

End Class
