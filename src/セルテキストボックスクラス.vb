''' <summary>
''' A pop-up text editor for one grid cell. A 呼び出し method places it over the cell rectangle, loads
''' the text and focuses TB1; the control then grows as needed and raises イベント画面内に戻す so the owner
''' can reposition it. Enter, Ctrl+Enter in multi-line mode, the OK button, or losing focus while
''' compact all commit through 確定処理, which returns the IME mode and editing flag to VELLEVIK.共有メモリ
''' and reports changed text. Escape restores the original text instead, and both paths end in 終了する.
''' </summary>
Public Class セルテキストボックスクラス
    Public Event イベントセルテキスト破棄してよ(ByRef 私 As セルテキストボックスクラス)
    Public Event イベント文字列編集した(ByVal どれ As VELLEVIK.宣言.種どのDGV, ByVal セル As VELLEVIK.行列番号クラス, ByVal 文字列 As String) 'OK　か　Enter　か破棄のとき
    Public Event イベント画面内に戻す(ByRef 私 As セルテキストボックスクラス)
    ''' <summary>
    ''' Text at call time; commit compares against it to decide whether to report an edit, and
    ''' Escape restores it.
    ''' </summary>
    Dim 元の文字列 As String
    Dim どれ As VELLEVIK.宣言.種どのDGV
    Dim セル As 行列番号クラス
    ''' <summary>
    ''' Set on the first Leave so a second focus loss cannot commit twice.
    ''' </summary>
    Dim リーブ済み As Boolean = False
    ''' <summary>
    ''' True while the box is single-line; Enter handling and auto-widening depend on it.
    ''' </summary>
    Dim 拡大してません As Boolean = True
    ''' <summary>
    ''' While True, losing focus commits; every path that commits or cancels clears it first, so
    ''' clearing ActiveControl does not re-enter the commit.
    ''' </summary>
    Dim リーブで終了する As Boolean = True
    '************************************************************************************************
    '	コンストラクタ
    '************************************************************************************************
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()
        Me.Visible = False ' セルテキストボックス
        ' Marks a cell edit as in progress in shared state; 確定処理 resets it.
        VELLEVIK.共有メモリ.セル編集中です = True
        ' 初期化を InitializeComponent() 呼び出しの後で追加します。
        BtnOK.Visible = False

    End Sub
    '************************************************************************************************
    '	呼び出し
    '************************************************************************************************
    Friend Sub 呼び出しタイトル(引レクト As RectangleF, ByVal 引文字列 As String, ByVal 引行列 As 行列番号クラス)

        ' H and W carry the rectangle's X and Y and become Left and Top; Single values are rounded
        ' to Integer.
        Dim H As Integer = 引レクト.X
        Dim W As Integer = 引レクト.Y
        Dim N As Integer = 引レクト.Height
        ' Width only grows: for a 120-wide cell the target is 210, and a control already wider
        ' keeps its width.
        Dim 幅 As Integer = CInt(引レクト.Width) + 90
        Me.Left = H
        Me.Top = W
        If Me.Width < 幅 Then Me.Width = 幅
        If Me.Height < N Then Me.Height = N
        セル = 引行列
        元の文字列 = 引文字列
        TB1.Text = 引文字列
        Me.Visible = True
        TB1.Focus()
        ' Restores the IME mode left by the last commit.
        TB1.ImeMode = VELLEVIK.共有メモリ.IME元状態
        ' Only this variant moves the caret to the end; it also leaves どれ as it was, so the edit
        ' event reports its current value.
        TB1.SelectionStart = TB1.Text.Length

        ' The pending shared key is passed on once, then cleared so the next call does not resend
        ' it.
        VELLEVIK.共有メモリ.キー送る(VELLEVIK.共有メモリ.送付キー) : VELLEVIK.共有メモリ.送付キー = Keys.None
        RaiseEvent イベント画面内に戻す(Me) : 元の文字に改行あれば改行モードにする()
    End Sub

    Friend Sub 呼び出し(ByVal 引親父 As VELLEVIK.親父クラス, ByVal 引レクト As RectangleF, ByVal 引どれ As VELLEVIK.宣言.種どのDGV, ByVal 引セル As 行列番号クラス, ByVal 引文字列 As String)

        Dim H As Integer = 引レクト.X
        Dim W As Integer = 引レクト.Y
        Dim N As Integer = 引レクト.Height
        Dim 幅 As Integer = CInt(引レクト.Width) + 90
        Me.Left = H
        Me.Top = W
        If Me.Width < 幅 Then Me.Width = 幅
        If Me.Height < N Then Me.Height = N
        元の文字列 = 引文字列
        TB1.Text = 引文字列
        どれ = 引どれ
        セル = 引セル
        Me.Visible = True
        TB1.Focus()

        '直近の操作方法をIME元状態へ
        TB1.ImeMode = VELLEVIK.共有メモリ.IME元状態

        VELLEVIK.共有メモリ.キー送る(VELLEVIK.共有メモリ.送付キー) : VELLEVIK.共有メモリ.送付キー = Keys.None
        RaiseEvent イベント画面内に戻す(Me) : 元の文字に改行あれば改行モードにする()
    End Sub

    Sub 元の文字に改行あれば改行モードにする()
        ' Text containing vbCrLf opens directly in multi-line mode.
        If 判定_指定文字列を含む2018(TB1.Text, vbCrLf) Then : 改行状態にする()
        Else : If 判定_指定文字列を含む2018(TB1.Text, vbCrLf) Then : 改行状態にする()
            Else
            End If
        End If
    End Sub

    '************************************************************************************************
    '	テキストボックスからフォーカスが外れたとき
    '************************************************************************************************
    Private Sub TB1_Leave(sender As Object, e As EventArgs) Handles TB1.Leave
        ' Commits on focus loss only once and only while leave-commit is still enabled.
        If リーブで終了する Then
            リーブで終了する = False : If リーブ済み Then Exit Sub
            リーブ済み = True : 確定処理()
        End If
    End Sub

    '************************************************************************************************
    '	確定処理
    '************************************************************************************************
    Sub 確定処理()

        リーブで終了する = False : Me.ActiveControl = Nothing : VELLEVIK.共有メモリ.IME元状態 = TB1.ImeMode

        VELLEVIK.共有メモリ.共有コマンド＿セル編集中ですをリセット()
        Dim 変換後S = TB1.Text
        ' Hidden first; the edit event fires only when the text differs, e.g. unchanged "abc"
        ' raises none, but the discard event still follows.
        Me.Visible = False : If 元の文字列 <> 変換後S Then RaiseEvent イベント文字列編集した(どれ, セル, 変換後S)
        終了する()

    End Sub
    '************************************************************************************************
    '	終了する
    '************************************************************************************************
    Sub 終了する()
        RaiseEvent イベントセルテキスト破棄してよ(Me)
    End Sub

    Private Sub TB1_KeyDown(sender As Object, e As KeyEventArgs) Handles TB1.KeyDown

        Select Case e.KeyCode

            ' Escape reverts the text and asks for discard without raising the edit event or
            ' touching the IME mode.
            Case Keys.Escape
                リーブで終了する = False : TB1.Text = 元の文字列 : Me.ActiveControl = Nothing : e.Handled = True
                終了する()

            Case Keys.Enter
                If 拡大してません Then  '小さい状態のとき
                    ' In compact mode Alt+Enter or Shift+Enter switches to multi-line; plain Enter
                    ' commits.
                    If (e.KeyCode = Keys.Enter AndAlso e.Alt) Or (e.KeyCode = Keys.Enter AndAlso e.Shift) Then : 改行状態にする() : e.Handled = True
                    Else
                        リーブで終了する = False : e.Handled = True : 確定処理()
                    End If
                Else
                    ' In multi-line mode only Ctrl+Enter commits; plain Enter is left to the
                    ' textbox.
                    If e.KeyCode = Keys.Enter AndAlso e.Control Then : リーブで終了する = False : 確定処理() : e.Handled = True
                    Else
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Multi-line mode stops focus loss from committing, shows OK and hides 改行ボタン.
    ''' </summary>
    Sub 改行状態にする()
        拡大してません = False : リーブで終了する = False : BtnOK.Visible = True : 改行ボタン.Visible = False : RaiseEvent イベント画面内に戻す(Me)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        リーブで終了する = False : 確定処理()
    End Sub

    Private Sub TB1_TextChanged(sender As Object, e As EventArgs) Handles TB1.TextChanged
        If 拡大してません Then
            Dim g = Graphics.FromImage(VELLEVIK.共有メモリ.計測用図)
            Dim フォント = TB1.Font
            Dim SF作成_フォーマティッドテキスト = VELLEVIK.共有メモリ.計測用sf
            ' Measured at a 1000-pixel layout width; if text measures 250 against a width of 210,
            ' the control becomes 270.
            Dim vv = g.MeasureString(TB1.Text, フォント, 1000, SF作成_フォーマティッドテキスト)
            g.Dispose()
            If vv.Width > Me.Width Then : Me.Width = vv.Width + 20 : RaiseEvent イベント画面内に戻す(Me)
            End If
        End If
    End Sub

    Friend Sub カラフルにする()

        BtnOK.BackColor = Color.Yellow


    End Sub

End Class
