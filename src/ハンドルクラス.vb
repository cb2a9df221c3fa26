' Keeps a set of Label controls on a panel that act as editing handles (move, start point, end
' point, upper and lower text, option button, target) for one bound object held in 参布袋. セット布袋 or
' セット布袋_大量用 binds the object and places and shows the handles that suit its kind, and ハンドル非表示再初期化
' hides them all and unbinds it. Every label shares the same mouse handlers, which branch on the
' label's Name. A left press records the cursor and the label's position, a move beyond 2 pixels
' turns the press into a drag and previews through the ハンドルドラッグ methods of 参PB, and the release
' either commits through the ハンドルドロップ methods or, without a drag, opens a text dialog. The press
' and drag flags live in private fields and are cleared by ドラッグ初期化 after each release and on mouse
' leave.
Option Explicit On
Imports System.Drawing.Drawing2D

Public Class ハンドルクラス

    ''' <summary>
    ''' Drawing surface that receives every drag, drop, option and text command from these handles;
    ''' most option actions end by calling its 工程作図状況初期化.
    ''' </summary>
    Public 参PB As オートシェイプPB
    ''' <summary>
    ''' Container that each handle label is added to; the constructor assigns it before any ラベル追加
    ''' call, so it is never Nothing when a label is added.
    ''' </summary>
    Public 参パネル As Panel
    ''' <summary>
    ''' The object being edited; Nothing while the handles are inactive, in which case マウスムーブ and
    ''' マウスアップ return at once.
    ''' </summary>
    Public 参布袋 As 布袋クラス
    ''' <summary>
    ''' Parent handle set; its 更新する flag is set before each option action and its 参親父 is passed to
    ''' the text and day-count calculations.
    ''' </summary>
    Public 参親ハンドルセットくん As ハンドルセットクラス
    ''' <summary>
    ''' -1 means no object is bound; セット布袋 sets it and ハンドル非表示再初期化 restores -1.
    ''' </summary>
    Public 布袋ID As Integer = -1
    Public 図形です As Boolean = False
    Public アクティブです As Boolean = False
    ''' <summary>
    ''' Point handles (H目標, H起点, H終点) are 10x10; a text label whose text is empty is shrunk to a
    ''' ハンドルサイズ文字 square so it stays visible and clickable, and the move handle is a 24-pixel
    ''' circle.
    ''' </summary>
    Dim ハンドルサイズ As New Size(10, 10)
    Dim ハンドルサイズ文字 As Integer = 10
    Dim 移動ハンドルサイズ As Integer = 24
    ''' <summary>
    ''' True after セット布袋_大量用 and False after セット布袋; passed to ハンドルドラッグ移動 during a move-handle drag.
    ''' </summary>
    Public 大量用ですねん As Boolean = False
    ''' <summary>
    ''' The mouse handlers tell these labels apart by the Name strings set in the constructor, so a
    ''' renamed label must also be renamed in every Select Case on il.Name.
    ''' </summary>
    Public WithEvents H目標 As New Label
    Public WithEvents Hオプ As New Label
    Public WithEvents H字上 As New Label
    Public WithEvents H字下 As New Label
    Public WithEvents H移動 As New Label
    Public WithEvents H起点 As New Label
    Public WithEvents H終点 As New Label
    ''' <summary>
    ''' Events the owner handles: photo dialog request, log line, right click on a handle, and a
    ''' request to hide the other labels once a drag starts.
    ''' </summary>
    Public Event イベント写真ダイアログ呼出(布袋ID As Integer)  'クラス内で定義
    Public Event イベント安藤ログ追加(文字列 As String)  'クラス内で定義
    Public Event イベントハンドル右クリック(id As Integer, 図形です As Boolean)  'クラス内で定義
    Public Event 他のラベル全消し(布袋ID As Integer)  'クラス内で定義

    ''' <summary>
    ''' Lets the handlers write a log line by raising the event instead of calling the owner
    ''' directly.
    ''' </summary>
    Public Sub 安藤ログ追加(文字列 As String)
        RaiseEvent イベント安藤ログ追加(文字列)
    End Sub

    ''' <summary>
    ''' Sets up the move handle as a transparent, borderless label of 移動ハンドルサイズ square; it is called
    ''' only with H移動, whose Region is set here.
    ''' </summary>
    Public Sub ラベル追加_移動(ByRef ラベル As Label)

        ラベル.Visible = False
        ラベル.BackColor = Color.Transparent
        ラベル.BorderStyle = BorderStyle.None
        ラベル.Size = New Size(移動ハンドルサイズ, 移動ハンドルサイズ)
        ' The ellipse is inscribed in the full square, so the clipped handle is a circle of
        ' diameter 移動ハンドルサイズ (24 px), and the corners outside it neither draw nor take clicks.
        Dim 矩形パス As New GraphicsPath()
        矩形パス.AddEllipse(New Rectangle(0, 0, 移動ハンドルサイズ, 移動ハンドルサイズ))
        H移動.Region = New Region(矩形パス)
        参パネル.Controls.Add(ラベル)
        ラベル.BringToFront()

        ' All handles share these four handlers; behaviour per handle is chosen inside them by the
        ' label's Name.
        AddHandler ラベル.MouseDown, AddressOf マウスダウン
        AddHandler ラベル.MouseMove, AddressOf マウスムーブ
        AddHandler ラベル.MouseUp, AddressOf マウスアップ
        AddHandler ラベル.MouseLeave, AddressOf マウスリーブ
    End Sub

    ''' <summary>
    ''' Option button handle: a fixed 28x16 white label whose image is assigned in the constructor.
    ''' </summary>
    Public Sub ラベル追加_オプ(ByRef ラベル As Label)

        ラベル.Visible = False
        ラベル.BackColor = Color.White
        ラベル.BorderStyle = BorderStyle.None
        ラベル.Size = New Size(28, 16)
        参パネル.Controls.Add(ラベル)
        ラベル.BringToFront()

        AddHandler ラベル.MouseDown, AddressOf マウスダウン
        AddHandler ラベル.MouseMove, AddressOf マウスムーブ
        AddHandler ラベル.MouseUp, AddressOf マウスアップ
        AddHandler ラベル.MouseLeave, AddressOf マウスリーブ
    End Sub

    ''' <summary>
    ''' Generic handle for the text labels and the point handles: a yellow label with a single
    ''' border at the given size.
    ''' </summary>
    Public Sub ラベル追加(ByRef ラベル As Label, サイズ As Size)

        ラベル.Visible = False
        ラベル.BackColor = Color.Yellow
        ラベル.BorderStyle = BorderStyle.FixedSingle
        ラベル.Size = サイズ
        参パネル.Controls.Add(ラベル)
        ラベル.BringToFront()

        AddHandler ラベル.MouseDown, AddressOf マウスダウン
        AddHandler ラベル.MouseMove, AddressOf マウスムーブ
        AddHandler ラベル.MouseUp, AddressOf マウスアップ
        AddHandler ラベル.MouseLeave, AddressOf マウスリーブ

    End Sub



    ''' <summary>
    ''' Clears the press and drag flags and restores the default cursor; it runs after each left
    ''' release, on mouse leave, and inside the pinpoint drop path before that path returns.
    ''' </summary>
    Public Sub ドラッグ初期化()
        Cursor.Current = Cursors.Default
        ドラッグ中です = False
        マウスダウンです = False
    End Sub

    ''' <summary>
    ''' Shared drag state: マウスダウンです is set by a left press and ドラッグ中です once the cursor has moved
    ''' more than 2 px, and only while both are set do moves reposition the label.
    ''' </summary>
    Private マウスダウンです As Boolean = False
    Private ドラッグ中です As Boolean = False
    Private 丸め起点 As Point
    Private 丸め現在点 As Point
    ''' <summary>
    ''' spos and epos are screen coordinates from Cursor.Position, so the delta between them does
    ''' not depend on which control reports the mouse event.
    ''' </summary>
    Private spos As Point
    Private epos As Point
    ''' <summary>
    ''' sx and sy hold the label's Left and Top at the press; a drag places the label at these plus
    ''' the cursor delta.
    ''' </summary>
    Private sx As Integer
    Private sy As Integer

    ''' <summary>
    ''' A right press raises the right-click event with the bound ID and 図形です; a left press records
    ''' the start state, handles double clicks, and for Hオプ runs the option action for the object's
    ''' kind.
    ''' </summary>
    Private Sub マウスダウン(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            '右クリ
            RaiseEvent イベントハンドル右クリック(布袋ID, 図形です)

        ElseIf e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' The cast holds because these handlers are attached only to Label controls in the
            ' ラベル追加 methods.
            Dim il As Label = CType(sender, Label)
            ' Example: a press at screen (500,300) on a label at (100,50), then a move to
            ' (520,310), gives dx=20, dy=10 and places the label at (120,60).
            spos = Cursor.Position
            sx = il.Left
            sy = il.Top
            マウスダウンです = True

            ' On the second click of a double click, Hオプ does nothing, H移動 raises the same
            ' right-click event as the right button, and any other handle resets the drawing
            ' state; it then returns before the option handling below.
            If e.Clicks = 2 Then
                '二度押し
                Select Case il.Name
                    Case "Hオプ"
                    Case "H移動"
                        '上だけね
                        RaiseEvent イベントハンドル右クリック(布袋ID, 図形です)
                    Case Else
                        参PB.工程作図状況初期化()
                End Select
                Exit Sub
            End If

            ' A single left press does something here only on Hオプ; every other handle acts later
            ' in マウスムーブ or マウスアップ.
            Select Case il.Name
                Case ""
                Case "Hオプ"
                    Select Case 参布袋.布種類
                        ' For an image, the photo dialog event is raised with the object's own
                        ' 布袋ID rather than the handle's 布袋ID field.
                        Case 宣言.布種.図8画像
                            RaiseEvent イベント写真ダイアログ呼出(参布袋.布袋ID)
                            参PB.工程作図状況初期化()
                            Exit Sub
                        ' Bar chart and angle arrow: prompts for the protrusion length, showing
                        ' the current オプ01 as a whole number by default, then checks the input and
                        ' applies it through ハンドルバーの突起変更 only when it is numeric and within 1 to
                        ' 20.
                        Case 宣言.布種.図93バーチャート, 宣言.布種.図94角矢
                            参親ハンドルセットくん.更新する = True
                            Dim src As Single = 参布袋.図形情報くん.オプ01
                            Dim w As String
                            ' These bounds are both shown in the prompt text and passed to
                            ' 判定_数値は範囲内です.
                            Dim 下限 As String = 1
                            Dim 上限 As String = 20
                            w = InputBox("バーチャートの突起長さを入力してください" & vbCrLf & "最小値　" & 下限 & vbCrLf & "最大値" & 上限, "バーチャートの突起長さ変更", CInt(src))
                            ' Converting to narrow width turns full-width digits typed with a
                            ' Japanese IME into ordinary digits before the numeric check.
                            w = StrConv(w, VbStrConv.Narrow, 0)
                            Dim 数値です As Boolean = 標準.判定数値かどうか(w)
                            If 標準.判定数値かどうか(w) Then
                                ' The value is rounded by 丸め_偶数丸め before the range check, so the
                                ' range applies to the rounded value.
                                Dim 候補 As Single = 丸め_偶数丸め(CSng(w), 1)
                                If 判定_数値は範囲内です(下限, 上限, 候補, True) Then
                                    参PB.ハンドルバーの突起変更(候補, 参布袋.布袋ID)
                                    参PB.工程作図状況初期化()
                                Else
                                    MsgBox("数値が範囲を超えています")
                                End If
                            Else
                                MsgBox("数値が入力されませんでした")
                            End If
                            Exit Sub
                        ' Cloud and exclamation shapes: asks whether to turn the background on or
                        ' off, depending on the current 背景あり; only a Yes answer changes it, writes
                        ' a log line and resets the drawing state.
                        Case 宣言.布種.図92くも, 宣言.布種.図95びっくり
                            参親ハンドルセットくん.更新する = True
                            Select Case 参布袋.図形情報くん.背景あり
                                Case False
                                    Dim answer = MsgBox("背景を表示しますか？", MsgBoxStyle.YesNo)
                                    If answer = MsgBoxResult.Yes Then
                                        参PB.ハンドル背景有無変更(True, 参布袋.布袋ID)
                                        安藤ログ追加("図形の背景を変更")
                                        参PB.工程作図状況初期化()
                                    End If
                                Case True
                                    Dim answer = MsgBox("背景を透明にしますか？", MsgBoxStyle.YesNo)
                                    If answer = MsgBoxResult.Yes Then
                                        参PB.ハンドル背景有無変更(False, 参布袋.布袋ID)
                                        安藤ログ追加("図形の背景を変更")
                                        参PB.工程作図状況初期化()
                                    End If
                            End Select
                            Exit Sub
                        ' Speech bubble: ふきだしオプションスイッチ turns the current option position into the
                        ' next one, and the preview is drawn straight onto the surface with the
                        ' new position.
                        Case 宣言.布種.図91ふきだし
                            参親ハンドルセットくん.更新する = True
                            参布袋.オプション位置 = 参布袋.画面座標くん.ふきだしオプションスイッチ(参布袋.オプション位置)
                            Dim id As Integer = 参布袋.オプション位置

                            参PB.Refresh()
                            ' The preview goes onto a temporary Graphics from CreateGraphics after
                            ' a Refresh; it is not part of normal painting, so the next repaint
                            ' replaces it, and the Graphics is disposed before returning.
                            Dim gfx As Graphics = 参PB.CreateGraphics
                            参布袋.画面座標くん.工程_線描画_図91ふきだし(id, gfx, オーナー描画.マイペン_仮工程線, Nothing)

                            ' Hides the upper text label so it does not cover the preview just
                            ' drawn.
                            H字上.Visible = False
                            gfx.Dispose()
                            Exit Sub
                        ' Half-circle block arrow: each press moves the option position along the
                        ' fixed cycle 0→2→5→7→4→3→1→6→0, and any value outside it restarts at 0;
                        ' for example, 7 becomes 4.
                        Case 宣言.布種.図6矢印ブロ半円
                            参親ハンドルセットくん.更新する = True
                            Select Case 参布袋.オプション位置
                                Case 0 : 参布袋.オプション位置 = 2
                                Case 2 : 参布袋.オプション位置 = 5
                                Case 5 : 参布袋.オプション位置 = 7
                                Case 7 : 参布袋.オプション位置 = 4
                                Case 4 : 参布袋.オプション位置 = 3
                                Case 3 : 参布袋.オプション位置 = 1
                                Case 1 : 参布袋.オプション位置 = 6
                                Case Else : 参布袋.オプション位置 = 0
                            End Select
                            参PB.Refresh()
                            Dim gfx As Graphics = 参PB.CreateGraphics
                            参布袋.画面座標くん.工程_線描画_図6矢印ブロ半円(参布袋, gfx, オーナー描画.マイペン_仮工程線, オーナー描画.マイブラシ_水)
                            gfx.Dispose()
                            Exit Sub
                        ' Dotted connector: each press steps the option position 0→1→…→10 and then
                        ' back to 0; -1 becomes 1 and any other value becomes 0.
                        Case 宣言.布種.接0点線
                            参親ハンドルセットくん.更新する = True
                            Select Case 参布袋.オプション位置
                                Case -1 : 参布袋.オプション位置 = 1
                                Case 0 : 参布袋.オプション位置 = 1
                                Case 1 : 参布袋.オプション位置 = 2
                                Case 2 : 参布袋.オプション位置 = 3
                                Case 3 : 参布袋.オプション位置 = 4
                                Case 4 : 参布袋.オプション位置 = 5
                                Case 5 : 参布袋.オプション位置 = 6
                                Case 6 : 参布袋.オプション位置 = 7
                                Case 7 : 参布袋.オプション位置 = 8
                                Case 8 : 参布袋.オプション位置 = 9
                                Case 9 : 参布袋.オプション位置 = 10
                                Case 10 : 参布袋.オプション位置 = 0
                                Case Else : 参布袋.オプション位置 = 0
                            End Select
                            参PB.Refresh()
                            Dim gfx As Graphics = 参PB.CreateGraphics
                            ' Position 0 or -1 previews the plain 接0点線, and any other position
                            ' previews the wave line with the position as its parameter; for
                            ' example, 10 wraps to 0 and draws the plain line.
                            Select Case 参布袋.オプション位置
                                Case -1, 0
                                    参布袋.画面座標くん.工程_線描画_接0点線(gfx, オーナー描画.マイペン_仮工程線)
                                Case Else
                                    参布袋.画面座標くん.工程_線描画_波線描画(gfx, オーナー描画.マイペン_仮工程線, 参布袋.オプション位置)
                            End Select
                            gfx.Dispose()
                            Exit Sub
                        ' Any other kind only resets the drawing state when its option button is
                        ' pressed.
                        Case Else
                            参PB.工程作図状況初期化()
                            Exit Sub
                    End Select
                Case Else
                    Exit Sub
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Edits the upper text of the bound object from the move handle: it seeds the dialog with
    ''' 文字列上プロパ, limits it to the main text box, and on confirm sends the main and sub strings to
    ''' ハンドル文字列更新 and writes a log line. The drawing state is reset whether or not the change is
    ''' confirmed.
    ''' </summary>
    Public Sub 文字枠呼出_移動ハンドルから()

        'これTBを抜くことを主目的にしてるため
        '前の書き方だと、抜けないのでへり
        Dim v As String = 参布袋.文字列上プロパ

        Dim 基本文字群ダイアログ As New 文字シンプルダイアログ(v, "", True, False, Nothing)
        基本文字群ダイアログ.セット図形モード読込_TBメインだけにする()
        基本文字群ダイアログ.ShowDialog()

        If 基本文字群ダイアログ.変更決定した Then
            Dim id As Integer
            Dim noSp As String = (基本文字群ダイアログ.新規文字列メイン)

            参PB.ハンドル文字列更新(参布袋, 基本文字群ダイアログ.新規文字列メイン, 基本文字群ダイアログ.新規文字列サブ, 布袋ID)
            安藤ログ追加("図形の文字を編集")
        End If
        参PB.工程作図状況初期化()

    End Sub

    ''' <summary>
    ''' Text dialog for a click on H字上 (True) or H字下 (False), seeded with both labels' current text.
    ''' Process items also load their property text through the parent's 参親父, while shapes are
    ''' limited to the main text box; a confirmed change is applied and logged as in 文字枠呼出_移動ハンドルから.
    ''' </summary>
    Public Sub 文字枠呼出(判定上文字です As Boolean)
        Dim 基本文字群ダイアログ As New 文字シンプルダイアログ(H字上.Text, H字下.Text, 判定上文字です, False, Nothing)

        Select Case 参布袋.大分類()
            Case 宣言.布種_大分類.工程
                Dim 工程名 As String = 参布袋.プロパティ文字(参親ハンドルセットくん.参親父)
                基本文字群ダイアログ.セット文字列(工程名)
            Case 宣言.布種_大分類.図形
                基本文字群ダイアログ.セット図形モード読込_TBメインだけにする()
        End Select

        基本文字群ダイアログ.ShowDialog()

        If 基本文字群ダイアログ.変更決定した Then
            Dim id As Integer
            Dim noSp As String = (基本文字群ダイアログ.新規文字列メイン)

            参PB.ハンドル文字列更新(参布袋, 基本文字群ダイアログ.新規文字列メイン, 基本文字群ダイアログ.新規文字列サブ, 布袋ID)
            安藤ログ追加("図形の文字を編集")
        End If
        参PB.工程作図状況初期化()
    End Sub


    ''' <summary>
    ''' Runs only while the left button is held after a press. Before a drag starts it watches the
    ''' 2-pixel threshold; after that it moves the label and sends a live preview to 参PB for the
    ''' handle being dragged.
    ''' </summary>
    Private Sub マウスムーブ(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        If IsNothing(参布袋) Then Exit Sub

        If (e.Button = System.Windows.Forms.MouseButtons.Left) Then
            If マウスダウンです Then
                Dim il As Label = CType(sender, Label)
                epos = Cursor.Position
                Dim dx As Integer = epos.X - spos.X
                Dim dy As Integer = epos.Y - spos.Y

                ' The option button never drags; every other handle continues to the code below.
                Select Case il.Name
                    Case "Hオプ"
                        Exit Sub
                    Case "H終点", "H起点"
                    Case "H目標"
                    Case Else
                End Select

                If ドラッグ中です Then
                    ' The label follows the cursor: its position at the press plus the screen
                    ' delta since then.
                    il.Location = New Point(sx + dx, sy + dy)

                    '丸め起点ここなんよ
                    '丸め現在点
                    '相対やさかいね
                    '絶対には近づける
                    '座標資源でも問題ない
                    Dim 丸め現在点 As New Point(il.Left - il.Width / 2, il.Top - il.Height / 2)

                    Select Case il.Name

                        ' Dragging the bubble target hides the other handles and converts the
                        ' top-centre of the label into an offset from 基本文字下, in day widths and row
                        ' heights, plus the stored 字下差日 and 字下差行.
                        Case "H目標"
                            H移動.Visible = False
                            Hオプ.Visible = False
                            H字上.Visible = False
                            H字下.Visible = False
                            H起点.Visible = False
                            H終点.Visible = False
                            'P1
                            Dim 丸め距離 As New Point(il.Left + il.Width / 2, il.Top)
                            Dim 丸め起点 As PointF = 参布袋.基本文字下()
                            ' Example: with 基本日幅画面用 = 20, a point 40 px to the right of 基本文字下 and
                            ' 字下差日 = 0.5, the day offset is 40/20 + 0.5 = 2.5.
                            Dim sa日 As Single = (丸め距離.X - 丸め起点.X) / 基本日幅画面用 + 参布袋.日時行列範囲くん.字下差日
                            Dim sa行 As Single = (丸め距離.Y - 丸め起点.Y) / 基本行高画面用 + 参布袋.日時行列範囲くん.字下差行
                            参PB.ハンドルドラッグふきだし(参布袋, sa日, sa行, 布袋ID)

                        ' While text labels are dragged, the other handles are only hidden; the
                        ' new text position is computed and committed on release.
                        Case "H字上"
                            H目標.Visible = False
                            H移動.Visible = False
                            Hオプ.Visible = False
                            H字下.Visible = False
                            H起点.Visible = False
                            H終点.Visible = False
                            '上文字
                        Case "H字下"
                            H目標.Visible = False
                            H移動.Visible = False
                            Hオプ.Visible = False
                            H字上.Visible = False
                            H起点.Visible = False
                            H終点.Visible = False
                        ' Move handle: when exactly one object is selected and it is a shape,
                        ' line-type shapes are moved straight to the label's location and other
                        ' shapes use the snap settings; otherwise the delta is rounded to half
                        ' days and whole rows.
                        Case "H移動"
                            H目標.Visible = False
                            Hオプ.Visible = False
                            H字上.Visible = False
                            H字下.Visible = False
                            H起点.Visible = False
                            H終点.Visible = False
                            '文字列幅
                            'では図形のときは、太文字 + バー突起 かな

                            Dim n_図形丸め列 As Single
                            Dim n_図形丸め行 As Single

                            Dim 選択布袋リスト As List(Of 布袋クラス) = 参PB.選択布袋リスト()
                            If (選択布袋リスト.Count = 1 And 参布袋.大分類() = 宣言.布種_大分類.図形) = True Then
                                Select Case 参布袋.布種類
                                    Case 宣言.布種.図3直線, 宣言.布種.図4矢印, 宣言.布種.図5矢印ブロ, 宣言.布種.図6矢印ブロ半円
                                        ' With Shift held, the label's X is pinned to the shape's
                                        ' 画面起点.X, so a line or arrow moves only vertically; this
                                        ' path returns without the generic move below.
                                        If (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                                            il.Location = New Point(参布袋.画面起点.X, il.Location.Y)
                                        End If
                                        参PB.ハンドルドラッグ移動ピンポイント(参布袋, il.Location)
                                        Exit Sub
                                    Case Else
                                End Select

                                Dim スナップファラス As Boolean = 参PB.スナップする図形()
                                Dim スタテカミナリ As Integer = 参PB.図形スナップタテ分割()
                                Dim スヨコカミナリ As Integer = 参PB.図形スナップヨコ分割()

                                n_図形丸め列 = 座標.取得_図形丸め列X相対(dx, スナップファラス, スタテカミナリ)
                                n_図形丸め行 = 座標.取得_図形丸め行Y相対(dy, スナップファラス, スヨコカミナリ)

                            Else
                                ' CInt rounds halves to even; for example, with a day width of 20
                                ' and dx = 27, 27*2/20 = 2.7 becomes 3 and then 1.5 days, and with
                                ' a row height of 24, dy = 30 gives 1.25 and thus 1 row.
                                n_図形丸め列 = CInt(dx * 2 / 基本日幅画面用) / 2
                                n_図形丸め行 = CInt(dy / 基本行高画面用)
                            End If

                            ' Shift zeroes the column offset, so the preview moves only by rows.
                            If (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                                n_図形丸め列 = 0
                            End If

                            参PB.ハンドルドラッグ移動(参布袋, n_図形丸め列, n_図形丸め行, 大量用ですねん)

                        ' Start and end handles pass the pixel point 丸め現在点 to the preview rather
                        ' than day and row offsets.
                        Case "H起点"
                            H目標.Visible = False
                            H移動.Visible = False
                            Hオプ.Visible = False
                            H字上.Visible = False
                            H字下.Visible = False
                            H終点.Visible = False
                            参PB.ハンドルドラッグ起点(参布袋, 丸め現在点)
                        Case "H終点"
                            H目標.Visible = False
                            H移動.Visible = False
                            Hオプ.Visible = False
                            H字上.Visible = False
                            H字下.Visible = False
                            H起点.Visible = False
                            参PB.ハンドルドラッグ終点(参布袋, 丸め現在点)
                    End Select
                Else
                    ' More than 2 px of travel on either axis starts the drag: for example, dx=2,
                    ' dy=1 stays a click while dx=3 starts a drag. The move that crosses the
                    ' threshold does not yet move the label.
                    If Math.Abs(dx) > 2 Or Math.Abs(dy) > 2 Then
                        ドラッグ中です = True
                        ' Raised with the bound object's ID when the drag starts.
                        RaiseEvent 他のラベル全消し(参布袋.布袋ID)
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' On a left release after a drag, the label is put at its final place and the change is
    ''' committed through the ハンドルドロップ methods, using the same geometry as the preview; without a
    ''' drag, a click on a text or move handle opens a text dialog. Every left release ends with
    ''' ドラッグ初期化 or returns from a path that has already called it.
    ''' </summary>
    Private Sub マウスアップ(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If IsNothing(参布袋) Then Exit Sub
        Dim il As Label = CType(sender, Label)
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            epos = Cursor.Position
            Dim dx As Integer = epos.X - spos.X
            Dim dy As Integer = epos.Y - spos.Y
            If ドラッグ中です Then
                il.Location = New Point(sx + dx, sy + dy)
                Dim 丸め現在点 As New Point(il.Left - il.Width / 2, il.Top - il.Height / 2)

                Select Case il.Name
                    ' The bubble target is committed with the same top-centre offset from 基本文字下 as
                    ' its preview, through ハンドルドロップ字下.
                    Case "H目標"
                        '文字の下のw端
                        Dim 丸め距離 As New Point(il.Left + il.Width / 2, il.Top)
                        Dim 丸め起点 As PointF = 参布袋.基本文字下()
                        Dim sa日 As Single = (丸め距離.X - 丸め起点.X) / 基本日幅画面用 + 参布袋.日時行列範囲くん.字下差日
                        Dim sa行 As Single = (丸め距離.Y - 丸め起点.Y) / 基本行高画面用 + 参布袋.日時行列範囲くん.字下差行
                        参PB.ハンドルドロップ字下(参布袋, sa日, sa行, 布袋ID)

                    Case "Hオプ"

                    Case "H字上"
                        '上文字
                        Dim 丸め距離 As Point
                        If 参布袋.図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.中下 Then
                            丸め距離 = New Point(il.Left + il.Width / 2, il.Top + il.Height)
                        ElseIf 参布袋.図形情報くん.文字情報上.文字位置 = 宣言.種文字位置.中中 Then
                            丸め距離 = New Point(il.Left + il.Width / 2, il.Top + il.Height / 2)
                        Else
                            丸め距離 = New Point(il.Left + il.Width / 2, il.Top + il.Height)
                        End If

                        ' The anchor point on the label follows the upper text's 文字位置: for
                        ' example, 右下 uses the bottom-right corner and 左中 uses (Left, Top +
                        ' Height/2), while any unlisted value uses the bottom-centre.
                        Select Case 参布袋.図形情報くん.文字情報上.文字位置
                            Case 宣言.種文字位置.中上
                                丸め距離 = New Point(il.Left + il.Width / 2, il.Top)
                            Case 宣言.種文字位置.中下
                                丸め距離 = New Point(il.Left + il.Width / 2, il.Top + il.Height)
                            Case 宣言.種文字位置.中中
                                丸め距離 = New Point(il.Left + il.Width / 2, il.Top + il.Height / 2)
                            Case 宣言.種文字位置.右上
                                丸め距離 = New Point(il.Left + il.Width, il.Top)
                            Case 宣言.種文字位置.右下
                                丸め距離 = New Point(il.Left + il.Width, il.Top + il.Height)
                            Case 宣言.種文字位置.右中
                                丸め距離 = New Point(il.Left + il.Width, il.Top + il.Height / 2)
                            Case 宣言.種文字位置.左上
                                丸め距離 = New Point(il.Left, il.Top)
                            Case 宣言.種文字位置.左下
                                丸め距離 = New Point(il.Left, il.Top + il.Height)
                            Case 宣言.種文字位置.左中
                                丸め距離 = New Point(il.Left, il.Top + il.Height / 2)
                            Case Else
                                丸め距離 = New Point(il.Left + il.Width / 2, il.Top + il.Height)
                        End Select
                        ' The offset from 基本文字上 is expressed in day widths and row heights plus
                        ' the stored 字上差日 and 字上差行.
                        Dim 丸め起点 As PointF = 参布袋.基本文字上()
                        Dim sa日 As Single = (丸め距離.X - 丸め起点.X) / 基本日幅画面用 + 参布袋.日時行列範囲くん.字上差日
                        Dim sa行 As Single = (丸め距離.Y - 丸め起点.Y) / 基本行高画面用 + 参布袋.日時行列範囲くん.字上差行
                        参PB.ハンドルドロップ字上(参布袋, sa日, sa行, 布袋ID)
                    ' The lower text is committed from its top-centre, measured from 基本文字下 plus
                    ' 字下差日 and 字下差行.
                    Case "H字下"
                        Dim 丸め距離 As New Point(il.Left + il.Width / 2, il.Top)
                        Dim 丸め起点 As PointF = 参布袋.基本文字下()
                        Dim sa日 As Single = (丸め距離.X - 丸め起点.X) / 基本日幅画面用 + 参布袋.日時行列範囲くん.字下差日
                        Dim sa行 As Single = (丸め距離.Y - 丸め起点.Y) / 基本行高画面用 + 参布袋.日時行列範囲くん.字下差行
                        参PB.ハンドルドロップ字下(参布袋, sa日, sa行, 布袋ID)
                    ' Rounds the move as in マウスムーブ; line-type shapes are committed pinpoint,
                    ' calling ドラッグ初期化 themselves before they return.
                    Case "H移動"
                        Dim n_図形丸め列 As Single
                        Dim n_図形丸め行 As Single

                        Dim 選択布袋リスト As List(Of 布袋クラス) = 参PB.選択布袋リスト()
                        If 選択布袋リスト.Count = 1 And 参布袋.大分類() = 宣言.布種_大分類.図形 Then
                            Select Case 参布袋.布種類
                                Case 宣言.布種.図3直線, 宣言.布種.図4矢印, 宣言.布種.図5矢印ブロ, 宣言.布種.図6矢印ブロ半円
                                    If (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                                        il.Location = New Point(参布袋.画面起点.X, il.Location.Y)
                                    End If
                                    参PB.ハンドルドロップ移動ピンポイント(参布袋, il.Location)
                                    ドラッグ初期化()
                                    Exit Sub
                                Case Else
                            End Select

                            Dim スナップファラス As Boolean = 参PB.スナップする図形()
                            Dim スタテカミナリ As Integer = 参PB.図形スナップタテ分割()
                            Dim スヨコカミナリ As Integer = 参PB.図形スナップヨコ分割()

                            n_図形丸め列 = 座標.取得_図形丸め列X相対(dx, スナップファラス, スタテカミナリ)
                            n_図形丸め行 = 座標.取得_図形丸め行Y相対(dy, スナップファラス, スヨコカミナリ)

                        Else
                            n_図形丸め列 = CInt(dx * 2 / 基本日幅画面用) / 2
                            n_図形丸め行 = CInt(dy / 基本行高画面用)
                        End If

                        Dim t工程 As Boolean = False
                        Dim t図形 As Boolean = False

                        For Each 布袋 In 選択布袋リスト
                            If 布袋.大分類() = 宣言.布種_大分類.図形 Then t図形 = True
                            If 布袋.大分類() = 宣言.布種_大分類.工程 Then t工程 = True
                        Next

                        Dim n_移動日数 As Single = 0

                        ' The rounded column offset is converted by 取得移動日数_絶対から実働 using the object
                        ' and the parent's 参親父, and is passed along with the raw column and row
                        ' offsets; Shift zeroes both the column offset and the day count.
                        n_移動日数 = 取得移動日数_絶対から実働(参布袋, n_図形丸め列, 参親ハンドルセットくん.参親父)
                        If (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                            n_図形丸め列 = 0
                            n_移動日数 = 0
                        End If

                        参PB.ハンドルドロップ移動(参布袋, n_図形丸め列, n_図形丸め行, n_移動日数)


                    ' Start and end are committed with the pixel point 丸め現在点 and the handle's
                    ' 布袋ID.
                    Case "H起点"
                        参PB.ハンドルドロップ起点(参布袋, 丸め現在点, 布袋ID)
                    Case "H所属"
                    Case "H終点"
                        参PB.ハンドルドロップ終点(参布袋, 丸め現在点, 布袋ID)
                    Case "H日数"

                End Select
            Else
                ' A release without a drag is a click: H字上 and H字下 open the text dialog for their
                ' own line, and H移動 opens the move-handle text dialog only for cloud, exclamation,
                ' line and arrow kinds.
                Select Case il.Name
                    Case "H目標"
                    Case "H字上"
                        文字枠呼出(True)
                    Case "H字下"
                        '下文字ですじゃ
                        文字枠呼出(False)
                    Case "H起点"
                    Case "H所属"

                    Case "H終点"
                    Case "H日数"

                    Case "H移動"
                        Select Case 参布袋.布種類
                            Case 宣言.布種.図92くも, 宣言.布種.図95びっくり
                                文字枠呼出_移動ハンドルから()
                            Case 宣言.布種.図3直線, 宣言.布種.図4矢印, 宣言.布種.図5矢印ブロ, 宣言.布種.図6矢印ブロ半円
                                文字枠呼出_移動ハンドルから()
                            Case Else
                        End Select
                End Select
            End If
            ドラッグ初期化()
        End If
    End Sub

    ''' <summary>
    ''' Leaving a handle clears the press and drag state, so later moves are ignored until the next
    ''' press.
    ''' </summary>
    Private Sub マウスリーブ(sender As Object, e As System.EventArgs)
        ドラッグ初期化()
    End Sub


    ''' <summary>
    ''' Bulk mode shows only the move handle, 20 px above the object's 起点, or 20 px below it when
    ''' the higher spot would fall under y=10; X is kept at 30 or more. This does not set 布袋ID. For
    ''' example, 起点 (12,25) gives ty 5, then 45, and tx 30.
    ''' </summary>
    Public Sub セット布袋_大量用(ByRef 引布袋 As 布袋クラス, 引親父 As 親父クラス)
        参布袋 = 引布袋
        アクティブです = True
        大量用ですねん = True

        Dim ty As Integer = 参布袋.画面座標くん.起点.Y - 20
        If ty < 10 Then ty = 参布袋.画面座標くん.起点.Y + 20
        Dim tx As Integer = 参布袋.画面座標くん.起点.X
        If tx < 30 Then tx = 30
        Dim zx As New Point(tx, ty)

        ラベル芯セット中中(H移動, zx)
        H移動.Visible = True
        H移動.BringToFront()

    End Sub

    ''' <summary>
    ''' Binds the object and ID and then places and shows the handles that suit its kind; handles a
    ''' branch does not touch keep their earlier position and visibility, and hiding them is left to
    ''' ハンドル非表示再初期化.
    ''' </summary>
    Public Sub セット布袋(ByRef 引布袋 As 布袋クラス, 引id As Integer, 引親父 As 親父クラス)
        参布袋 = 引布袋
        布袋ID = 引id
        アクティブです = True
        大量用ですねん = False
        Select Case 引布袋.布種類
            ' Auto-shrink and symbol kinds get only the move handle, at 基点移動ハンドル.
            Case 宣言.布種.図12自動縮小ヨコ, 宣言.布種.図13自動縮小タテ, 宣言.布種.図15記号
                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点移動ハンドル)
                H移動.Visible = True
                H移動.BringToFront()

            Case 宣言.布種.図14マイル
                ' The milestone's upper text label uses the font chosen for zoom 1 and auto-sizes
                ' to its text; an empty text gets a 10x10 box instead.
                H字上.Font = 引布袋.図形情報くん.文字情報上.採用フォント(引親父, ズームイチ)
                H字上.AutoSize = True
                H字上.Text = 引布袋.文字列上プロパ
                H字上.TextAlign = ContentAlignment.BottomCenter
                If H字上.Text = "" Then
                    H字上.AutoSize = False
                    H字上.Height = ハンドルサイズ文字
                    H字上.Width = ハンドルサイズ文字
                End If
                ' Option position 1 to 4 puts the label's bottom-centre, left-middle, top-centre
                ' or right-middle on 基点文字上; any other position leaves the label where it was.
                Select Case 参布袋.オプション位置
                    Case 1
                        ラベル芯セット中下(H字上, 参布袋.画面座標くん.基点文字上)
                    Case 2
                        ラベル芯セット左中(H字上, 参布袋.画面座標くん.基点文字上)
                    Case 3
                        ラベル芯セット中上(H字上, 参布袋.画面座標くん.基点文字上)
                    Case 4
                        ラベル芯セット右中(H字上, 参布袋.画面座標くん.基点文字上)
                End Select
                H字上.Visible = True
                ' The move handle point is kept within the screen range: left of 画面範囲左 it becomes
                ' 画面範囲左 + 30, and right of 画面範囲右 it becomes 画面範囲右 - 30; for example, with 画面範囲左 =
                ' 0, X = -50 becomes 30. The change is written back into the object's 画面座標くん.
                If 参布袋.画面座標くん.基点移動ハンドル.X < 画面範囲左 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲左 + 30
                End If
                If 参布袋.画面座標くん.基点移動ハンドル.X > 画面範囲右 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲右 - 30
                End If
                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点移動ハンドル)
                H移動.Visible = True
                H移動.BringToFront()
            ' Lines, arrows and line markers get start, end and move handles, brought to the front
            ' in that order.
            Case 宣言.布種.図3直線, 宣言.布種.図4矢印, 宣言.布種.図5矢印ブロ, 宣言.布種.図103矢印マーカー, 宣言.布種.図104直線マーカー
                ラベル芯セット中中(H起点, 参布袋.画面座標くん.起点)
                ラベル芯セット中中(H終点, 参布袋.画面座標くん.終点)
                If 参布袋.画面座標くん.基点移動ハンドル.X < 画面範囲左 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲左 + 30
                End If
                If 参布袋.画面座標くん.基点移動ハンドル.X > 画面範囲右 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲右 - 30
                End If
                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点移動ハンドル)
                H移動.Visible = True
                H起点.Visible = True
                H終点.Visible = True
                H移動.BringToFront()
                H起点.BringToFront()
                H終点.BringToFront()

            ' The half-circle arrow ends with the move handle at 基点中中右(12) and the option button
            ' at 基点中中左ずらし(12), half a move handle's width to either side of the centre.
            Case 宣言.布種.図6矢印ブロ半円
                ラベル芯セット中中(H起点, 参布袋.画面座標くん.起点)
                ラベル芯セット中中(H終点, 参布袋.画面座標くん.終点)
                If 参布袋.画面座標くん.基点移動ハンドル.X < 画面範囲左 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲左 + 30
                End If
                If 参布袋.画面座標くん.基点移動ハンドル.X > 画面範囲右 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲右 - 30
                End If
                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点移動ハンドル)
                H移動.Visible = True
                H起点.Visible = True
                H終点.Visible = True

                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点中中右(移動ハンドルサイズ / 2))
                H移動.Visible = True
                H移動.BringToFront()

                ラベル芯セット中中(Hオプ, 参布袋.画面座標くん.基点中中左ずらし(移動ハンドルサイズ / 2))
                Hオプ.Visible = True
                Hオプ.BringToFront()

                H起点.BringToFront()
                H終点.BringToFront()

            ' For circles, H字上 is sized to the outline rectangle, but this branch does not make it
            ' visible.
            Case 宣言.布種.図2円, 宣言.布種.図102円マーカー
                ラベル芯セット中中(H起点, 参布袋.画面座標くん.起点)
                ラベル芯セット中中(H終点, 参布袋.画面座標くん.終点)
                ラベル芯セットレクト(H字上, 参布袋.画面座標くん.終点)
                H起点.Visible = True
                H終点.Visible = True

                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点中中右(移動ハンドルサイズ / 2))
                H移動.Visible = True
                H移動.BringToFront()

                H起点.BringToFront()
                H終点.BringToFront()

            ' Box-like shapes show H字上 over the whole outline, with the shape's own text
            ' alignment, plus start, end and move handles; the inner Select adds an option button
            ' and, for the bubble, the target handle at 基点文字下.
            Case 宣言.布種.図11四角ヨコ, 宣言.布種.図8画像, 宣言.布種.図91ふきだし,
                宣言.布種.図92くも, 宣言.布種.図93バーチャート, 宣言.布種.図94角矢, 宣言.布種.図95びっくり,
                宣言.布種.図97影付き凡例枠, 宣言.布種.図98四角形文字無し, 宣言.布種.図101四角マーカー, 宣言.布種.図105塗潰マーカー
                H字上.Font = 引布袋.図形情報くん.文字情報上.採用フォント(引親父, ズームイチ)
                H字上.AutoSize = False
                H字上.TextAlign = 引布袋.図形情報くん.文字情報上.テキストアライン()
                H字上.Text = 引布袋.文字列上プロパ
                H字上.Visible = True
                H字上.BringToFront()

                ラベル芯セット中中(H起点, 参布袋.画面座標くん.起点)
                ラベル芯セット中中(H終点, 参布袋.画面座標くん.終点)
                ラベル芯セットレクト(H字上, 参布袋.画面座標くん.終点)
                H起点.Visible = True
                H終点.Visible = True
                Select Case 引布袋.布種類
                    Case 宣言.布種.図91ふきだし
                        ラベル芯セット中中(Hオプ, 参布袋.画面座標くん.基点中中左ずらし(移動ハンドルサイズ / 2))
                        ラベル芯セット中中(H目標, 参布袋.画面座標くん.基点文字下)
                        Hオプ.Visible = True
                        Hオプ.BringToFront()
                        H目標.Visible = True
                        H目標.BringToFront()
                    Case 宣言.布種.図8画像, 宣言.布種.図92くも, 宣言.布種.図95びっくり
                        ラベル芯セット中中(Hオプ, 参布袋.画面座標くん.基点中中左ずらし(移動ハンドルサイズ / 2))
                        Hオプ.Visible = True
                        Hオプ.BringToFront()
                    Case 宣言.布種.図93バーチャート, 宣言.布種.図94角矢
                        ラベル芯セット中中(Hオプ, 参布袋.画面座標くん.バー突起点())
                        Hオプ.Visible = True
                        Hオプ.BringToFront()
                    Case Else

                End Select

                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点中中右(移動ハンドルサイズ / 2))
                H移動.Visible = True
                H移動.BringToFront()

                H起点.BringToFront()
                H終点.BringToFront()

            ' The polyline gets start, end and move handles, and H字上 is sized to its outline
            ' without being shown.
            Case 宣言.布種.図96折線
                ラベル芯セット中中(H起点, 参布袋.画面座標くん.起点)
                ラベル芯セット中中(H終点, 参布袋.画面座標くん.終点)
                ラベル芯セットレクト(H字上, 参布袋.画面座標くん.終点)
                H起点.Visible = True
                H終点.Visible = True
                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点中中右(移動ハンドルサイズ / 2))
                H移動.Visible = True
                H移動.BringToFront()
                H起点.BringToFront()
                H終点.BringToFront()

            ' Process items: both text labels auto-size to their text, the upper one anchored
            ' above 基点文字上 (centred for bars other than バ6ブロ) and the lower one hanging below
            ' 基点文字下; dotted lines also get the option button at the centre.
            Case Else
                H字上.Font = 引布袋.図形情報くん.文字情報上.採用フォント(引親父, ズームイチ)
                H字上.AutoSize = True
                H字上.Text = 引布袋.文字列上プロパ
                H字上.TextAlign = ContentAlignment.BottomCenter
                If H字上.Text = "" Then
                    H字上.AutoSize = False
                    H字上.Height = ハンドルサイズ文字
                    H字上.Width = ハンドルサイズ文字
                End If
                Select Case 参布袋.中分類()
                    Case 宣言.布種_中分類.ネット
                        ラベル芯セット中下(H字上, 参布袋.画面座標くん.基点文字上)
                    Case 宣言.布種_中分類.点線
                        ラベル芯セット中下(H字上, 参布袋.画面座標くん.基点文字上)
                        ラベル芯セット中中(Hオプ, 参布袋.画面座標くん.基点中中)
                        Hオプ.Visible = True
                        Hオプ.BringToFront()
                    Case 宣言.布種_中分類.バー
                        If 参布袋.布種類 = 宣言.布種.バ6ブロ Then
                            ラベル芯セット中下(H字上, 参布袋.画面座標くん.基点文字上)
                        Else
                            ラベル芯セット中中(H字上, 参布袋.画面座標くん.基点文字上)
                        End If
                End Select
                H字下.Font = 引布袋.図形情報くん.文字情報下.採用フォント(引親父, ズームイチ)
                H字下.AutoSize = True
                H字下.Text = 引布袋.文字列下プロパ
                H字下.TextAlign = ContentAlignment.TopCenter
                If H字下.Text = "" Then
                    H字下.AutoSize = False
                    H字下.Height = ハンドルサイズ文字
                    H字下.Width = ハンドルサイズ文字
                End If
                ラベル芯セット中上(H字下, 参布袋.画面座標くん.基点文字下)
                ラベル芯セット中中(H起点, 参布袋.画面座標くん.起点)
                ラベル芯セット中中(H終点, 参布袋.画面座標くん.終点)
                If 参布袋.画面座標くん.基点移動ハンドル.X < 画面範囲左 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲左 + 30
                End If
                If 参布袋.画面座標くん.基点移動ハンドル.X > 画面範囲右 Then
                    参布袋.画面座標くん.基点移動ハンドル.X = 画面範囲右 - 30
                End If
                ラベル芯セット中中(H移動, 参布袋.画面座標くん.基点移動ハンドル)
                H字上.Visible = True
                H字下.Visible = True
                H移動.Visible = True
                H起点.Visible = True
                H終点.Visible = True
                H移動.BringToFront()
                H起点.BringToFront()
                H終点.BringToFront()

        End Select

    End Sub

    ''' <summary>
    ''' Hides every handle and clears the binding and the label texts; afterwards マウスムーブ and マウスアップ
    ''' find 参布袋 Nothing and return.
    ''' </summary>
    Public Sub ハンドル非表示再初期化()
        Hオプ.Visible = False
        H目標.Visible = False
        H字上.Visible = False
        H字下.Visible = False
        H移動.Visible = False
        H起点.Visible = False
        H終点.Visible = False
        アクティブです = False
        参布袋 = Nothing
        布袋ID = -1
        図形です = False

        H字上.Text = ""
        H字下.Text = ""
    End Sub

    ''' <summary>
    ''' Stores the parent set, panel and surface, names each label (the handlers dispatch on these
    ''' names), sets images and cursors, then adds every label to the panel hidden.
    ''' </summary>
    Public Sub New(ByRef 引ハンドルセット As ハンドルセットクラス, ByRef 引パネル As Panel, ByRef 引PB As オートシェイプPB)
        参親ハンドルセットくん = 引ハンドルセット
        参パネル = 引パネル
        参PB = 引PB

        H目標.Name = "H目標"
        Hオプ.Name = "Hオプ"
        H字上.Name = "H字上"
        H字下.Name = "H字下"
        H移動.Name = "H移動"
        H起点.Name = "H起点"
        H終点.Name = "H終点"

        H移動.Image = My.Resources._013移動ハンドル黄
        Hオプ.Image = My.Resources._015クリックボタン

        ' AutoSize is set before ラベル追加, so the sizes read from H字上.Size and H字下.Size are those of
        ' the labels after auto-sizing.
        H字上.AutoSize = True
        H字上.TextAlign = ContentAlignment.BottomCenter
        H字下.AutoSize = True
        H字下.TextAlign = ContentAlignment.TopCenter

        H字上.Cursor = Cursors.Hand
        H字下.Cursor = Cursors.Hand
        Hオプ.Cursor = Cursors.Hand

        ラベル追加(H字上, H字上.Size)
        ラベル追加(H字下, H字下.Size)

        ラベル追加_移動(H移動)

        ラベル追加_オプ(Hオプ)
        ラベル追加(H目標, ハンドルサイズ)
        ラベル追加(H起点, ハンドルサイズ)
        ラベル追加(H終点, ハンドルサイズ)
    End Sub

    ''' <summary>
    ''' Sets the label's bounds to the object's 外形レクト, so the text handle covers the shape's whole
    ''' outline.
    ''' </summary>
    Public Sub ラベル芯セットレクト(ByRef ラベル As Label, 基点 As PointF)
        ラベル.Top = 参布袋.画面座標くん.外形レクト.Top
        ラベル.Left = 参布袋.画面座標くん.外形レクト.Left
        ラベル.Height = 参布袋.画面座標くん.外形レクト.Height
        ラベル.Width = 参布袋.画面座標くん.外形レクト.Width
    End Sub


    ''' <summary>
    ''' Puts the label's right-middle point on 基点: the right edge at 基点.X, centred vertically.
    ''' </summary>
    Public Sub ラベル芯セット右中(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y - yh / 2
        Dim trx = 基点.X - xw
        ラベル.Left = trx
        ラベル.Top = ty
    End Sub
    ''' <summary>
    ''' Puts the label's left-middle point on 基点: the left edge at 基点.X, centred vertically.
    ''' </summary>
    Public Sub ラベル芯セット左中(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y - yh / 2
        Dim tlx = 基点.X
        ラベル.Left = tlx
        ラベル.Top = ty
    End Sub

    ''' <summary>
    ''' Puts the label's top-right corner on 基点.
    ''' </summary>
    Public Sub ラベル芯セット右上(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y
        Dim trx = 基点.X - xw
        ラベル.Left = trx
        ラベル.Top = ty
    End Sub

    ''' <summary>
    ''' Puts the label's top-left corner on 基点.
    ''' </summary>
    Public Sub ラベル芯セット左上(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y
        Dim tlx = 基点.X
        ラベル.Left = tlx
        ラベル.Top = ty
    End Sub

    ''' <summary>
    ''' Puts the label's bottom-right corner on 基点.
    ''' </summary>
    Public Sub ラベル芯セット右下(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y - yh
        Dim trx = 基点.X - xw
        ラベル.Left = trx
        ラベル.Top = ty
    End Sub

    ''' <summary>
    ''' Puts the label's bottom-left corner on 基点.
    ''' </summary>
    Public Sub ラベル芯セット左下(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y - yh
        Dim tlx = 基点.X
        ラベル.Left = tlx
        ラベル.Top = ty
    End Sub

    ''' <summary>
    ''' Puts the label's top-centre on 基点, so the label hangs below the point.
    ''' </summary>
    Public Sub ラベル芯セット中上(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y
        Dim tcx = 基点.X - xw / 2
        ラベル.Left = tcx
        ラベル.Top = ty
    End Sub
    ''' <summary>
    ''' Puts the label's bottom-centre on 基点, so the label sits above the point.
    ''' </summary>
    Public Sub ラベル芯セット中下(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y - yh
        Dim tcx = 基点.X - xw / 2
        ラベル.Left = tcx
        ラベル.Top = ty

    End Sub

    ''' <summary>
    ''' Centres the label on 基点; for example, a 24x24 label at point (100,80) gets Left 88 and Top
    ''' 68.
    ''' </summary>
    Public Sub ラベル芯セット中中(ByRef ラベル As Label, 基点 As PointF)
        Dim yh = ラベル.Height
        Dim xw = ラベル.Width
        Dim ty = 基点.Y - yh / 2
        Dim tcx = 基点.X - xw / 2
        ラベル.Left = tcx
        ラベル.Top = ty
    End Sub

End Class
