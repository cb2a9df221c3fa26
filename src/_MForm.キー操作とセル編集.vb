' Handles keyboard and mouse commands on the main form: cancelling and cycling edit modes,
' deleting selected shapes or cell text, routing arrow, Enter and shortcut keys, and opening an
' in-place cell text box. Selection state lives in the column list, the row list, the three
' per-pane cell lists (left, middle, right) and PB中下's selected shape id list, and most commands
' act on the first non-empty one, checked in the order columns, rows, left, middle, right. Cell
' editing runs as a sequence: the single selected cell is found, its rectangle is moved from pane
' coordinates to form coordinates, and a セルテキストボックスクラス is added to Controls. The box's events
' either write the text back, clear the shared editing flag and move down, or remove and dispose
' the box. While 共有メモリ.セル編集中です is set, both key handlers return at once so keys reach the text
' box, and mouse events from six picture boxes feed the current cell, context menus and selection
' rebuilding.
Partial Public Class _MForm
    Inherits Form
    Public Sub 矢印コマンド_コントロール下ボタン()
        MsgBox("スクロール実装中")
    End Sub
    Public Sub 矢印コマンド_コントロール左ボタン()
        MsgBox("スクロール実装中")
    End Sub
    Public Sub 矢印コマンド_コントロール右ボタン()
        MsgBox("スクロール実装中")
    End Sub
    ''' <summary>
    ''' Leaves 共有メモリ.編集モード and the current pen untouched; only handles, cell selections and PB中下's
    ''' shape selection are reset before every picture box repaints.
    ''' </summary>
    Public Sub コマンドキャンセル_モードまま_ペンまま()
        ハンドルセット.クリア全部()
        全選択セルニュー()
        PB中下.選択布袋ニュー()
        PB中下.プラ座標他ニュー()
        Me.全PBリフレッシュ()
    End Sub
    ''' <summary>
    ''' Repeated calls cycle C範囲 → D工程線 → E点線 → Fバー, and any other mode, Fバー and Bセル included, wraps
    ''' to C範囲. If more than 2 seconds passed since the previous call it cancels instead. Example: a
    ''' first call with an old 前のクリック cancels; a call 1 s later in C範囲モード switches to D工程線モード; a
    ''' call 3 s after that cancels again.
    ''' </summary>
    Public Sub コマンド編集モード順番切替()
        Dim 今 As DateTime = DateTime.Now
        Dim 経過時間 As TimeSpan = 今 - Me.前のクリック
        ' The test is strictly greater than 2, so a gap of exactly 2.0 seconds still advances the
        ' mode.
        If 経過時間.TotalSeconds > 2 Then
            コマンドキャンセル()
        Else
            Select Case 共有メモリ.編集モード
                Case 宣言.種モード編集モード.C範囲モード
                    共有メモリ.編集モード = 宣言.種モード編集モード.D工程線モード
                Case 宣言.種モード編集モード.D工程線モード
                    共有メモリ.編集モード = 宣言.種モード編集モード.E点線モード
                Case 宣言.種モード編集モード.E点線モード
                    共有メモリ.編集モード = 宣言.種モード編集モード.Fバーモード
                Case Else
                    共有メモリ.編集モード = 宣言.種モード編集モード.C範囲モード
            End Select
        End If
        ' Decorations on the three panes are cleared after either branch, so no highlight from the
        ' previous mode stays visible.
        PB中上.装飾クリア()
        PB中下.装飾クリア()
        PB左下.装飾クリア()
        画面更新_ボタン更新()
        ' Stored after both branches, so the 2-second window is measured from the last call
        ' whether it cancelled or advanced.
        Me.前のクリック = 今
    End Sub
    ''' <summary>
    ''' Raised by PB中下; the selection is reset here and reset again inside 編集モード指定セット_これはライト before
    ''' the pen is reinitialised.
    ''' </summary>
    Private Sub コマンド編集モードセットこれライト(細部 As 宣言.種モード編集モード) Handles PB中下.イベント編集モードセットこれはライト
        コマンドキャンセル_モードまま_ペンまま()
        編集モード指定セット_これはライト(細部)
    End Sub
    ''' <summary>
    ''' Sets mode and the shape type to insert without clearing the selection, the pen or any
    ''' decorations.
    ''' </summary>
    Public Sub 編集モード指定セット図形(モード As 宣言.種モード編集モード, 引布種 As 宣言.布種)
        共有メモリ.編集モード = モード
        共有メモリ.現在挿入中図形 = 引布種
        画面更新_ボタン更新()
    End Sub
    ''' <summary>
    ''' The mode is stored before the cancel, and that cancel keeps the mode, so the new mode
    ''' survives while selection and pen go back to defaults.
    ''' </summary>
    Public Sub 編集モード指定セット_これはライト(モード As 宣言.種モード編集モード)
        共有メモリ.編集モード = モード
        コマンドキャンセル_モードまま_ペンまま()
        コマンドペン初期化()
        PB中上.装飾クリア()
        PB中下.装飾クリア()
        PB左下.装飾クリア()
        画面更新_ボタン更新()
    End Sub
    ''' <summary>
    ''' Shape selection wins: if any shape in PB中下 is selected, only shapes are deleted and cell
    ''' selections are left as they are. Otherwise text is deleted when any column, row or cell list
    ''' is non-empty, and the selection is redrawn either way.
    ''' </summary>
    Public Sub コマンド削除()
        If PB中下.選択布袋idリスト.Count > 0 Then
            コマンド図形削除()
        Else
            If 選択列リスト.Count > 0 Then
                コマンドセル文字削除()
            ElseIf 選択行リスト.Count > 0 Then
                コマンドセル文字削除()
            ElseIf 選択セルリスト左.Count > 0 Then
                コマンドセル文字削除()
            ElseIf 選択セルリスト中.Count > 0 Then
                コマンドセル文字削除()
            ElseIf 選択セルリスト右.Count > 0 Then
                コマンドセル文字削除()
            End If
            画面更新_選択セルを描画()
        End If
    End Sub
    Public Sub コマンド図形削除()
        PB中下.図形削除()
    End Sub
    ''' <summary>
    ''' Arrow and Enter keys are processed as dialog keys before KeyDown sees them; handling them
    ''' here lets them drive the cell cursor. Returning True marks the key as consumed.
    ''' </summary>
    <Security.Permissions.UIPermission(Security.Permissions.SecurityAction.Demand, Window:=Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Returning False without calling the base lets the open cell text box receive arrow and
        ' Enter keys itself.
        If 共有メモリ.セル編集中です Then
            Return False
        End If
        ' Masking with Keys.KeyCode drops modifiers, so Shift or Ctrl with an arrow takes the same
        ' path as the bare arrow.
        Select Case keyData And Keys.KeyCode
            Case Keys.Down
                Dim 状態 As Boolean = False
                矢印コマンド_下ボタン()
                Return True
            Case Keys.Up
                Dim 状態 As Boolean = False
                矢印コマンド_上ボタン()
                Return True
            Case Keys.Right
                Dim 状態 As Boolean = False
                矢印コマンド_右ボタン()
                Return True
            Case Keys.Left
                Dim 状態 As Boolean = False
                矢印コマンド_左ボタン()
                Return True
            ' Enter goes to the same handler as the Down arrow.
            Case Keys.Enter
                矢印コマンド_下ボタン()
                Return True
        End Select
        ' Keys not listed, such as Tab, keep the default dialog-key behaviour.
        Return MyBase.ProcessDialogKey(keyData)
    End Function
    ''' <summary>
    ''' Shortcut dispatcher; nothing here runs while a cell is being edited.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If 共有メモリ.セル編集中です Then
            Exit Sub
        End If
        Select Case e.KeyValue
            ' Key values 243 and 244 toggle 共有メモリ.IME元状態 between On and Off; this does not end
            ' processing, so the same key still reaches the checks below.
            Case 243, 244
                If 共有メモリ.IME元状態 = ImeMode.On Then
                    共有メモリ.IME元状態 = ImeMode.Off
                Else
                    共有メモリ.IME元状態 = ImeMode.On
                End If
        End Select
        ' Each handled shortcut exits early so it can never also start cell editing at the end.
        ' Letter cases act only with Ctrl held; a bare letter falls through to the typing check.
        ' Ctrl+P and Ctrl+Q exit without setting e.Handled.
        Select Case e.KeyCode
            Case Keys.Escape
                コマンドキャンセル()
                e.Handled = True
                Exit Sub
            Case Keys.Delete
                コマンド削除()
                e.Handled = True
                Exit Sub
            ' F2 starts editing only when exactly one cell is selected; otherwise it falls
            ' through, and the final check fails for the same reason.
            Case Keys.F2
                If 判定_いちセル選択中() Then
                    e.Handled = True
                    コマンド_セル編集開始テキスト呼出(Keys.None)
                    Exit Sub
                End If
            Case Keys.F5
                コマンド画面更新()
                e.Handled = True
                Exit Sub
            Case Keys.C
                If e.KeyCode = Keys.C AndAlso e.Control Then
                    コマンドコピー_セルと布袋両方()
                    e.Handled = True
                    Exit Sub
                End If
            Case Keys.M
                If e.KeyCode = Keys.M AndAlso e.Control Then
                    コマンドクリップ図形の貼付()
                    e.Handled = True
                    Exit Sub
                End If
            Case Keys.V
                If e.KeyCode = Keys.V AndAlso e.Control Then
                    コマンドセル貼付()
                    e.Handled = True
                    Exit Sub
                End If
            Case Keys.S
                If e.KeyCode = Keys.S AndAlso e.Control Then
                    ファイルコマンド_上書き保存()
                    e.Handled = True
                    Exit Sub
                End If
            Case Keys.Z
                If e.KeyCode = Keys.Z AndAlso e.Control Then
                    コマンド_安藤里道_元に戻る()
                    e.Handled = True
                    Exit Sub
                End If
            Case Keys.Y
                If e.KeyCode = Keys.Y AndAlso e.Control Then
                    コマンド_安藤里道_やり直し()
                    e.Handled = True
                    Exit Sub
                End If
            Case Keys.P
                If e.KeyCode = Keys.P AndAlso e.Control Then
                    コマンド印刷(False)
                    Exit Sub
                End If
            Case Keys.Q
                If e.KeyCode = Keys.Q AndAlso e.Control Then
                    呼出コマンド記号スタンプ()
                    Exit Sub
                End If
            Case Keys.A

        End Select
        ' With one cell selected, a key accepted by 判定_一般キーです opens the editor and is passed on,
        ' ending up in 共有メモリ.送付キー.
        If 判定_いちセル選択中() Then
            If 共有メモリ.判定_一般キーです(e.KeyCode) Then
                e.Handled = True
                コマンド_セル編集開始テキスト呼出(e.KeyCode)
            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Clears text for exactly one selection kind, the first non-empty list in the order columns,
    ''' rows, left, middle, right; lower-priority lists are ignored even if filled.
    ''' </summary>
    Private Sub コマンドセル文字削除()
        If 選択列リスト.Count > 0 Then
            ' Column deletion visits every row and removes each middle-pane cell entry whose 所属列
            ' is in 選択列リスト; left and right panes are not touched.
            For 初から終わり = 0 To プラ親父.工程要素くん.下行リスト.Count - 1
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(初から終わり)
                ' Rows whose middle cell list is Nothing have no cells to remove and are skipped.
                If IsNothing(行要素.中セル文字リスト) Then
                    Continue For
                End If
                If 行要素.中セル文字リスト.Count > 0 Then
                    ' Walks the list backwards so RemoveAt does not shift entries not yet visited.
                    For すべて = 行要素.中セル文字リスト.Count - 1 To 0 Step -1
                        Dim セル As セル文字クラス = 行要素.中セル文字リスト(すべて)
                        Dim 対象列 As Integer = セル.所属列(プラ親父)
                        For 選択リストの数だけ = 選択列リスト.Count - 1 To 0 Step -1
                            Dim 列 As Integer = 選択列リスト(選択リストの数だけ)
                            If 対象列 = 列 Then
                                行要素.中セル文字リスト.RemoveAt(すべて)
                            End If
                        Next
                    Next
                End If
            Next
            Me.画面更新_全て()
            安藤ログ追加("「セルの文字書式を削除」")
        ElseIf 選択行リスト.Count > 0 Then
            ' Every row index is compared with each selected row, so out-of-range entries in
            ' 選択行リスト simply never match. Example: 選択行リスト {2, 5} with 4 rows clears only row 2.
            For 行の数だけ = 0 To プラ親父.工程要素くん.下行リスト.Count - 1
                For 選択行の数だけ = 選択行リスト.Count - 1 To 0 Step -1
                    Dim 選択行番号 = 選択行リスト(選択行の数だけ)
                    If 行の数だけ = 選択行番号 Then
                        Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行の数だけ)
                        行要素.行クリア()
                    End If
                Next
            Next
            ' The row highlight is redrawn on the three lower panes after clearing.
            PB左下.選択行リストを描画(Me.選択行リスト)
            PB中下.選択行リストを描画(Me.選択行リスト)
            PB右下.選択行リストを描画(Me.選択行リスト)
            Me.画面更新_全て()
            安藤ログ追加("「セルの文字書式を削除」")
        ElseIf 選択セルリスト左.Count > 0 Then
            ' Each selected cell gives a row and column; the row removes its cell at that column
            ' if one exists. The row index must be valid for 下行リスト.
            For 行き先から後ろから = 選択セルリスト左.Count - 1 To 0 Step -1
                Dim 行列番号 As 行列番号クラス = Me.選択セルリスト左(行き先から後ろから)
                Dim x行 = 行列番号.行
                Dim x列 = 行列番号.列
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(x行)
                行要素.あればセル削除_左(x列)
            Next
            PB左下.画面更新左下()
            安藤ログ追加("「セルの文字書式を削除」")
        ElseIf 選択セルリスト中.Count > 0 Then
            ' Same as the left pane, but the middle-pane removal also needs プラ親父, and repaint and
            ' log entry are done by one combined call.
            For 行き先から後ろから = 選択セルリスト中.Count - 1 To 0 Step -1
                Dim 行列番号 As 行列番号クラス = Me.選択セルリスト中(行き先から後ろから)
                Dim x行 = 行列番号.行
                Dim x列 = 行列番号.列
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(x行)
                行要素.あればセル削除_中(x列, プラ親父)
            Next
            画面更新_中下のみ安藤セット("「セルの文字書式を削除」")
        ElseIf 選択セルリスト右.Count > 0 Then
            For 行き先から後ろから = 選択セルリスト右.Count - 1 To 0 Step -1
                Dim 行列番号 As 行列番号クラス = Me.選択セルリスト右(行き先から後ろから)
                Dim x行 = 行列番号.行
                Dim x列 = 行列番号.列
                Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(x行)
                行要素.あればセル削除_右(x列)
            Next
            PB右下.画面更新右下()
            安藤ログ追加("「セルの文字書式を削除」")
        Else
            画面更新_選択セルを描画()
        End If
    End Sub

    ''' <summary>
    ''' Opens the editor for the single selected cell. With 単純呼出です True the sent key is forced to
    ''' None and the per-row-type dialogs are skipped, which is how the 文字リスト dialog's direct-edit
    ''' choice re-enters this method.
    ''' </summary>
    Public Sub コマンド_セル編集開始テキスト呼出(キー As Keys, Optional 単純呼出です As Boolean = False)
        If 単純呼出です Then
            共有メモリ.送付キー = Keys.None
        Else
            共有メモリ.送付キー = キー
        End If
        Dim セル As 行列番号クラス = 取得_単一選択セル()
        If IsNothing(セル) Then
            Exit Sub
        End If
        If セル.ヌルです = True Then
            Exit Sub
        End If
        Dim どのDGV As 宣言.種どのDGV
        ' Picks the pane by the first list holding exactly one cell, the same order 取得_単一選択セル
        ' uses, so the cell and pane always match.
        If Me.選択セルリスト左.Count = 1 Then
            どのDGV = 宣言.種どのDGV.左下
        ElseIf Me.選択セルリスト中.Count = 1 Then
            どのDGV = 宣言.種どのDGV.中下
        ElseIf Me.選択セルリスト右.Count = 1 Then
            どのDGV = 宣言.種どのDGV.右下
        Else
            Exit Sub
        End If

        ' These bounds checks guard the 下行リスト lookup below against stale or out-of-range rows.
        If セル.行 < 0 Then
            Exit Sub
        End If
        If セル.行 > プラ親父.工程要素くん.下行リスト.Count - 1 Then
            Exit Sub
        End If
        Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(セル.行)

        ' Only a normal call on a middle-pane cell gets special handling; left and right panes go
        ' straight to the text box.
        If 単純呼出です = False Then
            If どのDGV <> 宣言.種どのDGV.中下 Then

            Else
                ' P文字リスト rows show a list dialog: direct edit re-enters in simple mode, a changed
                ' choice writes 決定文字列 through the same handler the text box uses, and cancel ends
                ' with no change. R数値行 opens the numeric menu instead of a text box.
                Select Case 行要素.パブ行属性
                    Case 宣言.行属性.P文字リスト
                        Using ダイアログ As New ダイアログ_文字リスト(行要素)
                            ダイアログ.ShowDialog()
                            If ダイアログ.直接編集する Then
                                コマンド_セル編集開始テキスト呼出(Keys.None, True)
                                Exit Sub
                            ElseIf ダイアログ.変更しました Then
                                Me.セルTB_イベント文字列編集した(どのDGV, セル, ダイアログ.決定文字列)
                                Exit Sub
                            Else
                                Exit Sub
                            End If
                        End Using
                    Case 宣言.行属性.R数値行
                        呼出コマンドCMS数値()
                        Exit Sub
                    Case Else

                End Select
            End If
        End If

        ' Initial text normally comes from セル文字列取得; for K/L/M rows in the middle pane it is
        ' replaced by the text registered for the column's 起算日, or "" when none is registered.
        Dim t文字列 As String = プラ親父.工程要素くん.セル文字列取得(プラ親父, セル, どのDGV)
        Select Case 行要素.パブ行属性
            Case 宣言.行属性.K文字週間, 宣言.行属性.L文字月間, 宣言.行属性.M文字年間
                If どのDGV <> 宣言.種どのDGV.中下 Then

                Else
                    Dim 中列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(セル.列)
                    Dim 中セル文字 As セル文字クラス = Nothing
                    Select Case 行要素.パブ行属性
                        Case 宣言.行属性.K文字週間
                            ' In master mode, K文字週間 cells cannot be edited at all; L and M rows
                            ' are unaffected.
                            If 共有メモリ.マスターモードです Then
                                Exit Sub
                            Else
                                中セル文字 = 行要素.文字週間登録セル文字(中列.起算日)
                            End If
                        Case 宣言.行属性.L文字月間
                            中セル文字 = 行要素.文字月間登録セル文字(中列.起算日)
                        Case 宣言.行属性.M文字年間
                            中セル文字 = 行要素.文字年間登録セル文字(中列.起算日)
                    End Select
                    If IsNothing(中セル文字) Then
                        t文字列 = ""
                    Else
                        t文字列 = 中セル文字.文字書式.文字列
                    End If
                End If
        End Select
        ' The cell rectangle is relative to its pane; it is shifted to client coordinates by the
        ' pane offset, then to absolute position with the pane's form rectangle, keeping its size
        ' throughout.
        Dim c相対座標 As Rectangle = 座標.セルレクト取得(セル, どのDGV, プラ親父)
        Dim cクラレクト As Rectangle = セルレクトtoクラレクト(どのDGV, c相対座標)
        ' Only the three lower panes can reach this point, so the 中上 case is not taken from here.
        Dim cタブレクト As Rectangle
        Select Case どのDGV
            Case 宣言.種どのDGV.中上
                cタブレクト = Me.フォーム座標レクト_中上()
            Case 宣言.種どのDGV.中下
                cタブレクト = Me.フォーム座標レクト_中下()
            Case 宣言.種どのDGV.左下
                cタブレクト = Me.フォーム座標レクト_左下()
            Case 宣言.種どのDGV.右下
                cタブレクト = Me.フォーム座標レクト_右下()
        End Select
        Dim 表示位置 As PointF = 座標.絶対座標取得(cクラレクト.Location, cタブレクト.Location)
        Dim sフォームレクト As New RectangleF(表示位置, cクラレクト.Size)
        Dim 枠 As New セルテキストボックスクラス
        ' These handlers tie the box back to the form: writing the text, removing and disposing
        ' the box, and pulling it back inside the form's width.
        AddHandler 枠.イベント文字列編集した, AddressOf セルTB_イベント文字列編集した
        AddHandler 枠.イベントセルテキスト破棄してよ, AddressOf セルtb_破棄
        AddHandler 枠.イベント画面内に戻す, AddressOf セルテキストボックス画面内に戻す
        Me.Controls.Add(枠)
        枠.BringToFront()
        枠.呼び出し(プラ親父, sフォームレクト, どのDGV, セル, t文字列)
        ' Keeps the right edge inside the form. Example: form Width 1000, box Left 900 and Width
        ' 200 → Left becomes 800.
        If 枠.Left + 枠.Width > Me.Width Then
            枠.Left = Me.Width - 枠.Width
        End If
    End Sub
    Public Sub セルテキストボックス画面内に戻す(ByRef 枠 As セルテキストボックスクラス)
        If 枠.Left + 枠.Width > Me.Width Then
            枠.Left = Me.Width - 枠.Width
        End If
    End Sub
    ''' <summary>
    ''' Removes the box from Controls, disposes it, and clears the editing flag so the key handlers
    ''' act again.
    ''' </summary>
    Public Sub セルtb_破棄(ByRef 私 As セルテキストボックスクラス)
        Me.Controls.Remove(私)
        私.Dispose()
        共有メモリ.共有コマンド＿セル編集中ですをリセット()
    End Sub
    ''' <summary>
    ''' Repaints only the edited pane, clears the editing flag, then moves the cursor down as Enter
    ''' does; used by both the text box and the 文字リスト dialog.
    ''' </summary>
    Private Sub セルTB_イベント文字列編集した(どれ As 宣言.種どのDGV, セル As 行列番号クラス, 文字列 As String)
        プラ親父.工程要素くん.セル文字セット(どれ, セル, 文字列, プラ親父)
        安藤ログ追加("「セルを編集」" & 文字列)
        Select Case どれ
            Case 宣言.種どのDGV.左下
                PB左下.画面更新左下()
            Case 宣言.種どのDGV.中下
                PB中下.画面更新中下_全画面()
            Case 宣言.種どのDGV.右下
                PB右下.画面更新右下()
        End Select
        共有メモリ.共有コマンド＿セル編集中ですをリセット()
        Me.矢印コマンド_下ボタン()
        画面更新_ボタン更新()
    End Sub

    ''' <summary>
    ''' Returns the first list's cell when that list holds exactly one, in order left, middle,
    ''' right; unlike 判定_いちセル選択中 the other lists need not be empty. Example: left 1 and middle 3
    ''' returns the left cell.
    ''' </summary>
    Private Function 取得_単一選択セル() As 行列番号クラス
        Dim セル As 行列番号クラス
        If Me.選択セルリスト左.Count = 1 Then
            セル = 選択セルリスト左(0)
        ElseIf Me.選択セルリスト中.Count = 1 Then
            セル = 選択セルリスト中(0)
        ElseIf Me.選択セルリスト右.Count = 1 Then
            セル = 選択セルリスト右(0)
        Else
            Return Nothing
        End If
        If IsNothing(セル) Then
            Return Nothing
        End If
        If セル.ヌルです = True Then
            Return Nothing
        End If
        Return セル
    End Function
    Public Function セルレクトtoクラレクト(どれ As 宣言.種どのDGV, セルレクト As Rectangle) As Rectangle
        Dim クラ座標 As Point = セル座標toクラ座標(どれ, セルレクト.Location)
        Dim 結果 = New Rectangle(クラ座標, セルレクト.Size)
        Return 結果
    End Function
    ''' <summary>
    ''' Adds the pane's offset: 中上 uses PB中上.Left only, 中下 the handle panel's Left and Top, 左下 and
    ''' 右下 only their Top; other panes get no offset. Example: 右下 with PB右下.Top 120 turns (30, 40)
    ''' into (30, 160).
    ''' </summary>
    Public Function セル座標toクラ座標(どれ As 宣言.種どのDGV, セル座標 As Point) As Point
        Dim x As Integer = セル座標.X
        Dim y As Integer = セル座標.Y
        Dim pb左 As Integer = 0
        Dim pb上 As Integer = 0
        Select Case どれ
            Case 宣言.種どのDGV.中上
                pb左 = PB中上.Left
                pb上 = 0
            Case 宣言.種どのDGV.中下
                pb左 = パネルハンドル用.Left
                pb上 = パネルハンドル用.Top
            Case 宣言.種どのDGV.左下
                pb左 = 0
                pb上 = PB左下.Top
            Case 宣言.種どのDGV.右下
                pb左 = 0
                pb上 = PB右下.Top
        End Select
        Dim 結果 = New Point(x + pb左, y + pb上)
        Return 結果
    End Function
    ''' <summary>
    ''' Subtracts the same offsets as セル座標toクラ座標, so a round trip returns the original point while
    ''' the controls stay put.
    ''' </summary>
    Public Function クラ座標toセル座標(どれ As 宣言.種どのDGV, クラ座標 As Point) As Point
        Dim x As Integer = クラ座標.X
        Dim y As Integer = クラ座標.Y
        Dim pb左 As Integer = 0
        Dim pb上 As Integer = 0
        Select Case どれ
            Case 宣言.種どのDGV.中上
                pb左 = PB中上.Left
                pb上 = 0
            Case 宣言.種どのDGV.中下
                pb左 = パネルハンドル用.Left
                pb上 = パネルハンドル用.Top
            Case 宣言.種どのDGV.左下
                pb左 = 0
                pb上 = PB左下.Top
            Case 宣言.種どのDGV.右下
                pb左 = 0
                pb上 = PB右下.Top
        End Select
        Dim 結果 = New Point(x - pb左, y - pb上)
        Return 結果
    End Function

    ''' <summary>
    ''' Position is the panel's position plus the outer panel's offset; the height is the lower
    ''' panel's Top, the space above it.
    ''' </summary>
    Public Function フォーム座標_左上() As Rectangle
        Dim 結果左上 As Rectangle = New Rectangle(パネル左.Left + パネル外.Left, パネル左.Top + パネル外.Top, パネル左.Width, パネル左下.Top)
        Return 結果左上
    End Function
    Public Function フォーム座標レクト_中上() As Rectangle
        Dim 結果中上 As Rectangle = New Rectangle(パネル中.Left + パネル外.Left, パネル中.Top + パネル外.Top, パネル中.Width, パネル中下.Top)
        Return 結果中上
    End Function
    Public Function フォーム座標_右上() As Rectangle
        Dim 結果右上 As Rectangle = New Rectangle(パネル右.Left + パネル外.Left, パネル右.Top + パネル外.Top, パネル右.Width, パネル右下.Top)
        Return 結果右上
    End Function

    ''' <summary>
    ''' Lower rectangles also add the lower panel's Top to Y and use that panel's Height.
    ''' </summary>
    Public Function フォーム座標レクト_左下() As Rectangle
        Dim 結果左下 As Rectangle = New Rectangle(パネル左.Left + パネル外.Left, パネル左.Top + パネル左下.Top + パネル外.Top, パネル左.Width, パネル左下.Height)
        Return 結果左下
    End Function
    Public Function フォーム座標レクト_中下() As Rectangle
        Dim 結果中下 As Rectangle = New Rectangle(パネル中.Left + パネル外.Left, パネル中.Top + パネル中下.Top + パネル外.Top, パネル中.Width, パネル中下.Height)
        Return 結果中下
    End Function
    Public Function フォーム座標レクト_右下() As Rectangle
        Dim 結果右下 As Rectangle = New Rectangle(パネル右.Left + パネル外.Left, パネル右.Top + パネル右下.Top + パネル外.Top, パネル右.Width, パネル右下.Height)
        Return 結果右下
    End Function
    ''' <summary>
    ''' True only when the three lists hold one cell in total. Example: counts 1/0/0 → True, 1/1/0 →
    ''' False.
    ''' </summary>
    Public Function 判定_いちセル選択中() As Boolean
        If 選択セルリスト左.Count = 1 And 選択セルリスト中.Count = 0 And 選択セルリスト右.Count = 0 Then
            Return True
        ElseIf 選択セルリスト左.Count = 0 And 選択セルリスト中.Count = 1 And 選択セルリスト右.Count = 0 Then
            Return True
        ElseIf 選択セルリスト左.Count = 0 And 選択セルリスト中.Count = 0 And 選択セルリスト右.Count = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Left mouse down in any of the six panes only records カレントセル; the selection is built on mouse
    ''' up.
    ''' </summary>
    Private Sub PB中上_セルモードで左マウスダウン(クリック行列 As 行列番号クラス, どれ As 宣言.種どのDGV) Handles PB中下.セルモードで左マウスダウン, PB中上.セルモードで左マウスダウン, PB左下.セルモードで左マウスダウン, PB左上.セルモードで左マウスダウン, PB右下.セルモードで左マウスダウン, PB右上.セルモードで左マウスダウン
        Me.カレントセル = クリック行列
    End Sub

    ''' <summary>
    ''' Records the clicked cell and the menu's source pane, then picks a menu by what is selected
    ''' and whether the click falls inside that selection.
    ''' </summary>
    Private Sub PB中上_セルモードで右クリック(クリック行列 As 行列番号クラス, どれ As 宣言.種どのDGV) Handles PB中下.セルモードで右マウスダウン, PB中上.セルモードで右マウスダウン, PB左下.セルモードで右マウスダウン, PB左上.セルモードで右マウスダウン, PB右下.セルモードで右マウスダウン, PB右上.セルモードで右マウスダウン
        Me.カレントセル = クリック行列
        Select Case どれ
            Case 宣言.種どのDGV.中上
                Me.右クリックCMSどこから呼出 = 宣言.種どのDGV.中上
                If 選択列リスト.Count > 0 Then
                    Dim t列 As Integer = クリック行列.列
                    If 選択列リスト.Contains(t列) Then
                        呼出コマンド列右クリック()
                        Exit Sub
                    End If
                End If
                呼出コマンドCMS中上右クリック()
            ' In the middle pane only the first non-empty list among columns, rows and cells is
            ' tested; a click outside it cycles the edit mode instead of showing a menu.
            Case 宣言.種どのDGV.中下
                Me.右クリックCMSどこから呼出 = 宣言.種どのDGV.中下
                If 選択列リスト.Count > 0 Then
                    Dim t列 As Integer = クリック行列.列
                    If 選択列リスト.Contains(t列) Then
                        呼出コマンド列右クリック()
                        Exit Sub
                    End If
                ElseIf 選択行リスト.Count > 0 Then
                    Dim t行 As Integer = クリック行列.行
                    If 選択行リスト.Contains(t行) Then
                        Me.呼出コマンドCMS行右クリック()
                        Exit Sub
                    End If
                ElseIf 選択セルリスト中.Count > 0 Then
                    For Each セル As 行列番号クラス In 選択セルリスト中
                        If セル.行 = クリック行列.行 And セル.列 = クリック行列.列 Then
                            Me.呼出コマンドCMS中下右クリック()
                            Exit Sub
                        End If
                    Next
                End If
                コマンド編集モード順番切替()
            Case 宣言.種どのDGV.右上
                Me.右クリックCMSどこから呼出 = 宣言.種どのDGV.右上
                呼出コマンド右上ダイアログ()
            Case 宣言.種どのDGV.左上
                Me.右クリックCMSどこから呼出 = 宣言.種どのDGV.左上
                呼出コマンド左上ダイアログ()
            ' In the right pane a click outside the current row or cell selection shows no menu.
            Case 宣言.種どのDGV.右下
                Me.右クリックCMSどこから呼出 = 宣言.種どのDGV.右下
                If 選択行リスト.Count > 0 Then
                    Dim t行 As Integer = クリック行列.行
                    If 選択行リスト.Contains(t行) Then
                        呼出コマンドCMS行右クリック()
                    Else
                    End If
                ElseIf 選択セルリスト右.Count > 0 Then
                    For Each セル As 行列番号クラス In 選択セルリスト右
                        If セル.行 = クリック行列.行 And セル.列 = クリック行列.列 Then
                            呼出コマンドCMS左下右下右クリック()
                            Exit Sub
                        End If
                    Next
                End If
            ' In the left pane a click outside the selection makes the clicked row the only
            ' selected row, leaving column and cell lists as they are, and shows the row menu.
            Case 宣言.種どのDGV.左下
                Me.右クリックCMSどこから呼出 = 宣言.種どのDGV.左下
                If 選択行リスト.Count > 0 Then
                    Dim t行 As Integer = クリック行列.行
                    If 選択行リスト.Contains(t行) Then
                        Me.呼出コマンドCMS行右クリック()
                        Exit Sub
                    End If
                ElseIf 選択セルリスト左.Count > 0 Then
                    For Each セル As 行列番号クラス In 選択セルリスト左
                        If セル.行 = クリック行列.行 And セル.列 = クリック行列.列 Then
                            呼出コマンドCMS左下右下右クリック()
                            Exit Sub
                        End If
                    Next
                End If
                Me.選択行リスト = New List(Of Integer)
                Me.選択行リスト.Add(クリック行列.行)
                画面更新_選択セルを描画()
                呼出コマンドCMS行右クリック()
        End Select
    End Sub

    ''' <summary>
    ''' A click on the cell that is already the only selected cell in a lower pane opens the editor,
    ''' so a second click edits. Anything else clears all selections and rebuilds them from the
    ''' start and end cells.
    ''' </summary>
    Private Sub PB右下_PBマウスアップ(開始行列 As 行列番号クラス, 終了行列 As 行列番号クラス, どれ As 宣言.種どのDGV) Handles PB中下.セルモード_左マウスアップ, PB中上.セルモード_左マウスアップ, PB左下.セルモード_左マウスアップ, PB左上.セルモード_左マウスアップ, PB右下.セルモード_左マウスアップ, PB右上.セルモード_左マウスアップ
        If 開始行列.行 = 終了行列.行 And 開始行列.列 = 終了行列.列 Then
            If Me.判定_いちセル選択中 Then
                Dim 文セル As 行列番号クラス = Nothing
                Select Case どれ
                    Case 宣言.種どのDGV.中下
                        If 選択セルリスト中.Count = 1 Then
                            文セル = Me.選択セルリスト中(0)
                        End If
                    Case 宣言.種どのDGV.左下
                        If 選択セルリスト左.Count = 1 Then
                            文セル = Me.選択セルリスト左(0)
                        End If
                    Case 宣言.種どのDGV.右下
                        If 選択セルリスト右.Count = 1 Then
                            文セル = Me.選択セルリスト右(0)
                        End If
                End Select
                If IsNothing(文セル) Then
                Else
                    If 開始行列.行 = 文セル.行 And 開始行列.列 = 文セル.列 Then
                        コマンド_セル編集開始テキスト呼出(Keys.None)
                        Exit Sub
                    End If
                End If
            End If
        End If
        全選択セルニュー()
        ' セット_セル選択リスト fills the passed lists; on False the redraw is skipped and the cleared
        ' selection is not drawn.
        Dim 結果 = 行列セット.セット_セル選択リスト(開始行列, 終了行列, どれ, Me.選択列リスト, Me.選択行リスト, Me.選択セルリスト左, Me.選択セルリスト中, Me.選択セルリスト右)
        If 結果 = False Then
            Exit Sub
        End If
        Me.画面更新_選択セルを描画()
    End Sub
    ''' <summary>
    ''' Stores the mode, cancels the selection while keeping the mode, and resets the pen to
    ''' defaults.
    ''' </summary>
    Public Sub コマンド_ボタンからモード更新(モード As 宣言.種モード編集モード)
        共有メモリ.編集モード = モード
        Me.コマンドキャンセル_モードまま_ペンまま()
        Me.コマンドペン初期化()
        ' Only a positive pending value is copied into 現在図形ぼ種; it is then reset to -1 in every
        ' case.
        If ぼやり線登録中です > 0 Then
            プラ親父.ポプリ設定.現在図形ぼ種 = ぼやり線登録中です
        End If
        ぼやり線登録中です = -1
        Me.全PBリフレッシュ()
        画面更新_ボタン更新()
    End Sub
    ''' <summary>
    ''' Each mode button does a full reset first, then applies its mode through the common path.
    ''' </summary>
    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles BtnモードBセル.Click
        Me.コマンド_完全リセット()
        コマンド_ボタンからモード更新(宣言.種モード編集モード.Bセルモード)
    End Sub
    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles BtnモードC選択.Click
        Me.コマンド_完全リセット()
        コマンド_ボタンからモード更新(宣言.種モード編集モード.C範囲モード)
    End Sub
    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles BtnモードD工程線.Click
        Me.コマンド_完全リセット()
        コマンド_ボタンからモード更新(宣言.種モード編集モード.D工程線モード)

    End Sub

    Public Sub コマンドペン初期化()
        プラ親父.現在ペン書式ポプリ初期化()
    End Sub
    ''' <summary>
    ''' The new shape joins the model first; an image shape with a negative 画像ID opens the photo
    ''' dialog for that shape's ID before the repaint.
    ''' </summary>
    Private Sub PB中下_新規布袋追加(ByRef 引布袋 As 布袋クラス) Handles PB中下.イベント新規布袋追加
        プラ親父.工程要素くん.布袋追加(引布袋)
        If 引布袋.布種類 = 宣言.布種.図8画像 Then
            If 引布袋.画像ID < 0 Then
                呼出コマンド写真ダイアログ(引布袋.布袋ID)
            End If
        End If
        PB中下.画面更新中下_全画面()
    End Sub

    ''' <summary>
    ''' More than 5 selected shapes use bulk mode: the matching shapes are wrapped in a 布袋たちクラス,
    ''' stored as PB中下's clipboard list, and one handle is activated from its 起点布袋. Five or fewer
    ''' get handles synced one per id.
    ''' </summary>
    Private Sub PB中下_イベント選択図形更新(選択布袋IDリスト As List(Of Integer)) Handles PB中下.イベント選択図形更新
        Me.ハンドルセット.クリア全部()
        '大量モード判定
        If 選択布袋IDリスト.Count > 5 Then
            '大量モード
            Dim 選択布袋リスト As New List(Of 布袋クラス)
            If 選択布袋IDリスト.Count > 0 Then
                ' Scans all shapes in reverse against each selected id, so the list is in reverse
                ' storage order; ids with no matching shape are skipped.
                For すべて = プラ親父.工程要素くん.布袋リスト.Count - 1 To 0 Step -1
                    Dim b布袋 As 布袋クラス = プラ親父.工程要素くん.布袋リスト(すべて)
                    For Each 選択布袋ID As Integer In 選択布袋IDリスト
                        If b布袋.布袋ID = 選択布袋ID Then
                            選択布袋リスト.Add(b布袋)
                        End If
                    Next
                Next
            End If
            Dim a工程群 As New 布袋たちクラス(選択布袋リスト, プラ親父)
            PB中下.クリップボード布袋リスト = a工程群
            Me.ハンドルセット.ハンドルアクティブ化_大量モード(a工程群.パブ起点布袋, プラ親父)
            PB中下.選択リスト仮描画()
        Else
            Me.ハンドルセット.PBの選択IDリストをハンドルリストと同期(選択布袋IDリスト, プラ親父)
            PB中下.選択リスト仮描画()
        End If
        TSプロパティラベル初期化()
        ' Only a single selected shape of category 工程 fills the property label, highlighted
        ' yellow; otherwise the label stays cleared.
        If 選択布袋IDリスト.Count = 1 Then
            Dim ID = 選択布袋IDリスト(0)
            Dim b布袋 As 布袋クラス = プラ親父.工程要素くん.指定布袋(ID)
            Select Case b布袋.大分類
                Case 宣言.布種_大分類.工程
                    Dim prop文字 As String = b布袋.プロパティ文字(プラ親父)
                    TSプロパティラベル.Text = prop文字
                    TSプロパティラベル.BackColor = Color.Yellow
                Case Else
            End Select
        End If
        ' The top and left panes get deep copies of PB中下's own list, not of the event argument, so
        ' each pane can change its copy independently.
        PB中上.選択布袋idリスト = 拡張.深コピ(PB中下.選択布袋idリスト)
        PB中上.選択日程仮描画()
        PB左下.選択布袋idリスト = 拡張.深コピ(PB中下.選択布袋idリスト)
        PB左下.選択行仮描画()
    End Sub

    ''' <summary>
    ''' Empties the label and restores the system control background colour.
    ''' </summary>
    Public Sub TSプロパティラベル初期化()
        Me.TSプロパティラベル.Text = ""
        TSプロパティラベル.BackColor = System.Drawing.SystemColors.Control
    End Sub
    ''' <summary>
    ''' Removes only the handle with this ID.
    ''' </summary>
    Private Sub PB中下_イベント指定ハンドル削除(ID As Integer) Handles PB中下.イベント指定ハンドル削除
        Me.ハンドルセット.クリア_指定ハンドル(ID)
    End Sub

End Class
