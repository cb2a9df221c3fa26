' Handles the form's toolbar buttons, menu items and title-cell clicks for drawing, title-frame,
' paper, holiday and layout settings. Most handlers pass straight to a 呼出コマンド or コマンド method.
' Those methods either pop up a context menu at the mouse, prompt for a number with InputBox, or
' show a modal dialog and then read its result fields to pick a follow-up command. They share
' state through the document object プラ親父 (アプリ設定, ポプリ設定, 表紙くん, 工程要素くん) and through 共有メモリ. The order
' is fixed: close the dialog, apply its result, run any print-range post-processing, then repaint.
' Many commands also add an operation-log entry at the end.
Partial Public Class _MForm
    Inherits System.Windows.Forms.Form


    '##################################################################################################


    Private Sub btn工程線2_Click(sender As Object, e As EventArgs) Handles BtnモードE点線.Click
        ' The full reset runs before the new mode is set, and the pen is reinitialised after it,
        ' so no state from the previous mode carries into dotted-line mode; the buttons are
        ' repainted last so they show the new mode.
        Call コマンド_完全リセット()
        Call 編集モード指定セット_これはライト(種モード編集モード.E点線モード)
        Call コマンドペン初期化()

        '##################################################################################################

        Call 画面更新_ボタン更新()
    End Sub


    '##################################################################################################

    Private Sub PB中上_イベント左下右下中上マウスダウン() Handles _
            PB中上.イベント左下右下中上マウスダウン_セルモードにする _
          , PB左上.イベント左下右下中上マウスダウン_セルモードにする _
          , PB左下.イベント左下右下中上マウスダウン_セルモードにする _
          , PB右上.イベント左下右下中上マウスダウン_セルモードにする _
          , PB右下.イベント左下右下中上マウスダウン_セルモードにする
        ' A mouse-down on any of the five surrounding picture boxes drops the current edit back to
        ' cell mode, but only when some edit mode is active. The handles and PB中下's selection and
        ' coordinates are renewed before the mode is set.
        If 共有メモリ.編集モード = 種モード編集モード.なし Then Exit Sub
        Me.ハンドルセット.クリア全部()
        Me.PB中下.選択布袋ニュー()
        Me.PB中下.プラ座標他ニュー()

        '#########################

        Call 編集モード指定セット_これはライト(種モード編集モード.Bセルモード)

    End Sub

    '#############################################################################################################################################

#Region "TS 傾斜する"

    ''' <summary>
    ''' These two items only set or clear the slant flag for drawing; nothing is repainted here, so
    ''' the change shows on the next redraw.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        プラ親父.アプリ設定.作図傾斜する = True
    End Sub


    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        プラ親父.アプリ設定.作図傾斜する = False
    End Sub


#End Region

#Region "傾斜幅の設定"

    ''' <summary>
    ''' Menu entry for the slant-width prompt, which is also public so other callers can use it.
    ''' </summary>
    Private Sub 傾斜幅の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 傾斜幅の設定ToolStripMenuItem.Click
        Call 呼出コマンド傾斜幅の設定()
    End Sub


    ''' <summary>
    ''' The bounds are held as strings, and the Integer literals convert implicitly, because they
    ''' are both shown in the prompt and passed to the range check. The default text is the current
    ''' width rounded to one decimal place by 丸め_偶数丸め.
    ''' </summary>
    Public Sub 呼出コマンド傾斜幅の設定()
        Dim 最小数値 As String = 1
        Dim 最大数値 As String = 20
        Dim newSTR As String = InputBox("傾斜幅(mm)を入力してください" & vbNewLine &
                                        "最小値　" & 最小数値 & vbNewLine &
                                        "最大値" & 最大数値, "傾斜幅の変更", 丸め_偶数丸め(プラ親父.アプリ設定.作図傾斜幅M, 1))
        ' Full-width input is narrowed to half-width before the numeric check, so typing "１５"
        ' becomes "15" and is accepted. Cancelling the InputBox gives an empty string, which fails
        ' the check and leads to the "no number entered" message.
        newSTR = StrConv(newSTR, VbStrConv.Narrow)
        Dim err As Boolean = 判定数値かどうか(newSTR)
        If 判定数値かどうか(newSTR) = True Then
            Dim num As Single = CType(newSTR, Single)
            ' Only a value inside 1..20 is stored, followed by a full repaint and a log entry. For
            ' example, "２５" narrows to "25", becomes 25, is outside the range and only shows the
            ' out-of-range message.
            If 判定_数値は範囲内です(最小数値, 最大数値, num, False) = True Then
                プラ親父.アプリ設定.作図傾斜幅M = num
                画面更新_全て()
                安藤ログ追加("「傾斜幅変更」")
            Else
                MsgBox("数値が範囲を超えています")
            End If
        Else
            MsgBox("数値が入力されませんでした")
        End If
    End Sub

#End Region

#Region "TS ハッチ種"

    ''' <summary>
    ''' The hatch-type button opens the background-colour command rather than a hatch-specific one.
    ''' </summary>
    Private Sub TSハッチ種_Click(sender As Object, e As EventArgs) Handles 図ボ1ハッチ種.Click
        Call 呼出コマンド背景色変更()
    End Sub

    '#######################################################################################

    Private Sub TS線色_Click(sender As Object, e As EventArgs) Handles 図ボ2線色.Click
        Call 呼出コマンド枠線色変更()
    End Sub

    '###################################################################################################

    Private Sub TSネット線種_Click(sender As Object, e As EventArgs) Handles 図ボ3ネット線種.Click
        Call コマンド工程線種変更()
    End Sub

    '###################################################################################################

    Private Sub TSバー種_Click(sender As Object, e As EventArgs) Handles 図ボ5バー種.Click
        ' The bar-type button goes through the context-menu command for choosing a bar type.
        Call 呼出コマンドCMSバータイプ選択()
    End Sub

#End Region

#Region "斜め"

    Private Sub TS斜め_Click(sender As Object, e As EventArgs)
        Call 呼出コマンド斜めにする()
    End Sub


    ''' <summary>
    ''' Cursor.Position is in screen coordinates, which is what ContextMenuStrip.Show(Point)
    ''' expects, so the slant menu opens right under the mouse wherever the toolbar is.
    ''' </summary>
    Public Sub 呼出コマンド斜めにする()
        Dim x As Integer
        Dim y As Integer
        Dim localMP As System.Drawing.Point = System.Windows.Forms.Cursor.Position
        x = localMP.X
        y = localMP.Y
        CMS斜め.Show(New Point(x, y))
    End Sub


#End Region

#Region "Icon 角矢"

    ''' <summary>
    ''' Each menu item in this region applies one fixed 布種 bar type to the bar chart through the
    ''' same command; only the enum value differs.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        Call コマンドバーチャートタイプ変更(布種.バ2角)
    End Sub


    Private Sub 角矢ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 角矢ToolStripMenuItem.Click
        Call コマンドバーチャートタイプ変更(布種.バ3面)
    End Sub

    Private Sub 半面取半面取ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 半面取半面取ToolStripMenuItem.Click
        Call コマンドバーチャートタイプ変更(布種.バ4片面)
    End Sub

    Private Sub 角矢_Click(sender As Object, e As EventArgs) Handles 面取面取ToolStripMenuItem.Click
        Call コマンドバーチャートタイプ変更(布種.バ5角矢)
    End Sub

    Private Sub ブロックToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ブロックToolStripMenuItem.Click
        Call コマンドバーチャートタイプ変更(布種.バ6ブロ)
    End Sub

#End Region


#Region "Icon 倍率"

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs)
        Call 呼出コマンド_バーチャート倍率設定()
    End Sub

    ''' <summary>
    ''' This uses the same prompt pattern as the slant width, but the range is 1..10 and the value
    ''' goes to the ポプリ設定 bar height factor. Afterwards only the buttons are refreshed and no log
    ''' entry is written.
    ''' </summary>
    Public Sub 呼出コマンド_バーチャート倍率設定()
        Dim 最小数値 As String = 1
        Dim 最大数値 As String = 10
        Dim newSTR As String = InputBox("バーチャートの高さ倍率を入力してください" & vbNewLine &
                                        "最小値　" & 最小数値 & vbNewLine &
                                        "最大値" & 最大数値, "バーチャート" &
                                        "の高さ倍率設定", 丸め_偶数丸め(プラ親父.ポプリ設定.現在図形倍バー, 1))
        newSTR = StrConv(newSTR, VbStrConv.Narrow)
        Dim err As Boolean = 判定数値かどうか(newSTR)
        If 判定数値かどうか(newSTR) = True Then
            Dim num As Single = CType(newSTR, Single)
            If 判定_数値は範囲内です(最小数値, 最大数値, num, False) = True Then
                プラ親父.ポプリ設定.現在図形倍バー = num
                画面更新_ボタン更新()

            Else
                MsgBox("数値が範囲を超えています")
            End If
        Else
            MsgBox("数値が入力されませんでした")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The frame line-type button calls the command directly instead of through a menu.
    ''' </summary>
    Private Sub TS枠線種_Click(sender As Object, e As EventArgs) Handles 図ボ6枠線種.Click
        Call コマンド枠線種変更()
    End Sub


#Region "Icon 端部塗潰"

    Private Sub TS端部塗潰_Click(sender As Object, e As EventArgs) Handles TS端部塗潰.Click
        Call 呼出コマンド端部塗潰()
    End Sub

    ''' <summary>
    ''' As with the slant menu, the fill menu is shown at the current screen position of the cursor.
    ''' </summary>
    Public Sub 呼出コマンド端部塗潰()
        Dim x As Integer
        Dim y As Integer
        Dim localMP As System.Drawing.Point = System.Windows.Forms.Cursor.Position
        x = localMP.X
        y = localMP.Y
        CMS塗潰.Show(New Point(x, y))


    End Sub


#End Region

#Region "TS画像・印刷"

    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles TSB印刷親.Click
    End Sub

#End Region

#Region "タイトル画像変更"

    ''' <summary>
    ''' Each upper title cell pN上 and the matching lower cell pN下 open the same editor for column
    ''' index N-1, so the six pairs cover indexes 0 to 5. The dialog opens on MouseDown.
    ''' </summary>
    Private Sub p1上_Click(sender As Object, e As MouseEventArgs) Handles p1上.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 0)
    End Sub

    Private Sub p2上_Click(sender As Object, e As MouseEventArgs) Handles p2上.MouseDown, p2上.Click
        Call コマンド編集ダイアログ起動(プラ親父, 1)
    End Sub

    Private Sub p3上_Click(sender As Object, e As MouseEventArgs) Handles p3上.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 2)
    End Sub

    Private Sub p4上_Click(sender As Object, e As MouseEventArgs) Handles p4上.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 3)
    End Sub

    Private Sub p5上_Click(sender As Object, e As MouseEventArgs) Handles p5上.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 4)
    End Sub

    Private Sub p6上_Click(sender As Object, e As MouseEventArgs) Handles p6上.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 5)
    End Sub


    Private Sub p1下_Click(sender As Object, e As MouseEventArgs) Handles p1下.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 0)
    End Sub

    Private Sub p2下_Click(sender As Object, e As MouseEventArgs) Handles p2下.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 1)
    End Sub

    Private Sub p3下_Click(sender As Object, e As MouseEventArgs) Handles p3下.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 2)
    End Sub

    Private Sub p4下_Click(sender As Object, e As MouseEventArgs) Handles p4下.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 3)
    End Sub

    Private Sub p5下_Click(sender As Object, e As MouseEventArgs) Handles p5下.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 4)
    End Sub

    Private Sub p6下_Click(sender As Object, e As MouseEventArgs) Handles p6下.MouseDown
        Call コマンド編集ダイアログ起動(プラ親父, 5)
    End Sub


#End Region

#Region "指定画面"

    '#############################################################################################################################################

    Public Sub コマンド編集ダイアログ起動(ByRef 参親父 As 親父クラス, 列idx As Integer)
        ' When the cover is set to show a designated title image, clicking any title cell
        ' refreshes that image instead of opening the frame editor. The column index is then not
        ' used.
        If プラ親父.表紙くん.判定指定タイトル画像を表示します() = True Then
            Call コマンドタイトル画像更新()
        Else
            ' The dialog receives the document passed in, while the image check above and the text
            ' sync below read プラ親父.
            Dim f As New タイトル枠編集ダイアログ(参親父, 列idx)
            f.ShowDialog()
            ' The title frame is repainted only when the dialog reports a change. The text box is
            ' then brought in line with the centre cell's text, and it is written only when the
            ' two differ.
            If f.変更されました Then
                Call 画面更新_タイトル枠()
                If TBタイトル名.Text <> プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列 Then
                    TBタイトル名.Text = プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列
                End If
            End If
        End If
        ' The lock and grey-out repaint runs on every path, including the image branch and a
        ' cancelled dialog.
        Me.画面更新_仮描画_画面ロックグレーアウト()

    End Sub


#End Region

#Region "タイトル枠の高さと列数"


    ''' <summary>
    ''' This prompts for the title height in millimetres, from 1 to 150, and offers the current
    ''' integer height as the default. It uses the same narrow, numeric-check and range-check
    ''' sequence as the other prompts.
    ''' </summary>
    Private Sub コマンドタイトル高変更()
        Dim Now高M As Integer = プラ親父.表紙くん.高M
        Dim newSTR As String
        Dim 最小数値 As String = 1
        Dim 最大数値 As String = 150
        newSTR = InputBox("タイトル欄の高さ(mm)を入力してください" & vbNewLine &
                          "最小値　" & 最小数値 & vbNewLine &
                          "最大値" & 最大数値, "タイトル枠高さの変更", Now高M)
        newSTR = StrConv(newSTR, VbStrConv.Narrow)
        Dim err As Boolean = 判定数値かどうか(newSTR)
        If 判定数値かどうか(newSTR) = True Then
            Dim num As Single = CType(newSTR, Single)
            If 判定_数値は範囲内です(最小数値, 最大数値, num, False) = True Then
                プラ親父.表紙くん.高M = newSTR
                画面更新_ボタン更新()
            Else
                MsgBox("数値が範囲を超えています")
            End If
        Else
            MsgBox("数値が入力されませんでした")
        End If
    End Sub


    '#############################################################################################################################################

    Private Sub ToolStripButton3_Click_1(sender As Object, e As EventArgs) Handles ボタン高さ.Click
        Call コマンドタイトル高変更()
    End Sub

    '#############################################################################################################################################

    Public Sub コマンドタイトル列増やす()
        ' Case Is <> 6 has an empty body, so every column count except 6 falls through to the
        ' increment; only 6 reaches Case Else and stops. For example, 5 becomes 6, and a second
        ' click at 6 shows the limit message.
        Dim localINT As Integer = プラ親父.表紙くん.列数
        Select Case localINT
            Case Is <> 6
            Case Else
                MsgBox("これ以上増やせません")
                Exit Sub
        End Select

        プラ親父.表紙くん.列数 += 1
        画面更新_ボタン更新()
    End Sub

    '#############################################################################################################################################

    Public Sub コマンドタイトル列減らす()
        ' This mirrors the increase: only a count of 1 is refused, and any other count is
        ' decremented.
        Dim localINT As Integer = プラ親父.表紙くん.列数
        Select Case localINT
            Case Is <> 1
            Case Else
                MsgBox("これ以上減らせません")
                Exit Sub
        End Select
        プラ親父.表紙くん.列数 -= 1
        画面更新_ボタン更新()
    End Sub

    '#############################################################################################################################################

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ボタン列増.Click
        Call コマンドタイトル列増やす()
    End Sub

    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ボタン列減.Click
        Call コマンドタイトル列減らす()
    End Sub

    ''' <summary>
    ''' Closing the title screen hides the frame flag and refreshes the buttons. It then clears the
    ''' shared cell-editing state before the full reset, so the reset does not run while a cell edit
    ''' is still marked active.
    ''' </summary>
    Public Sub コマンドタイトル画面閉じる()
        プラ親父.ポプリ設定.画面表示タイトル枠表示する = False
        画面更新_ボタン更新()
        Call 共有メモリ.共有コマンド＿セル編集中ですをリセット()
        Call コマンド_完全リセット()
    End Sub

    Private Sub ToolStripButton5_Click_1(sender As Object, e As EventArgs)
        Call コマンドタイトル画面閉じる()
    End Sub
    Private Sub ToolStripButton10_Click_1(sender As Object, e As EventArgs)
        Call コマンドタイトル画面閉じる()
    End Sub
    Private Sub ToolStripButton3_Click_2(sender As Object, e As EventArgs)
        Call コマンドタイトル画面閉じる()
    End Sub


    ''' <summary>
    ''' This is the one title-close button wired to an event here; it uses the same close command.
    ''' </summary>
    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        Call コマンドタイトル画面閉じる()
    End Sub

#Region "ホイールムーブ"


    ''' <summary>
    ''' The panel's starting position is recorded when a wheel move begins, and every later move
    ''' event is measured from it.
    ''' </summary>
    Private Sub PB中下_イベントホイールムーブ初期値セット() Handles PB中下.イベントホイールムーブ初期値セット
        ホイールムーブ初期X = パネルハンドル用.Left
        ホイールムーブ初期Y = パネルハンドル用.Top

    End Sub

    ''' <summary>
    ''' The new position is the stored start plus the total displacement, not the previous position
    ''' plus a step. For example, a start Left of 100 with events of -30 and then -50 gives Left 70,
    ''' then 50.
    ''' </summary>
    Private Sub PB中下_イベントホイールムーブ(ByVal 移動距離X As Integer, ByVal 移動距離Y As Integer, どれ As 種どのDGV) Handles PB中下.イベントホイールムーブ
        Dim OSX As Integer : If OSX < 0 Then OSX = 0
        Dim OSY As Integer : If OSY < 0 Then OSY = 0
        If OSX + パネルハンドル用.Width < パネル中下.Width Then OSX = 0
        If OSY + パネルハンドル用.Height < パネル中下.Height Then OSY = 0
        パネルハンドル用.Left = ホイールムーブ初期X + 移動距離X
        パネルハンドル用.Top = ホイールムーブ初期Y + 移動距離Y
    End Sub

#End Region

#End Region

#Region "工程枠"

    '#############################################################################################################################################
    Public Sub 呼出コマンド工程枠()
        ' Nothing opens while the document is read-only. After the settings hub closes, its button
        ' number picks a single follow-up command. Numbers 1 and 21 both open holiday settings, 8
        ' just turns the title frame on, and any number not listed does nothing.
        If プラ親父.判定_現状確認_作成日数問題なし = False Then MsgBox("現在、読み取り専用です") : Exit Sub
        Dim myFORM As New フォーム_工程枠(プラ親父)
        myFORM.ShowDialog()
        Select Case myFORM.ボタン番号
            Case 1 : Call 呼出コマンド休日設定()
            Case 2 : Call 呼出コマンド印刷範囲設定()
            Case 3 : Call 呼出コマンド用紙設定()
            Case 4 : Call 呼出コマンド日区割()
            Case 5 : Call 呼出コマンド左上ダイアログ()
            Case 6 : Call 呼出コマンド右上ダイアログ()
            Case 7 : Call 呼出コマンド日付欄の表示内容()
            Case 8 : プラ親父.ポプリ設定.画面表示タイトル枠表示する = True : Call 画面更新_ボタン更新()
            Case 9 : Call 呼出コマンド曜日の背景設定()
            Case 10 : Call 呼出コマンド罫線の太さ()
            Case 11 : Call 呼出コマンド_既定線の印刷太さ()
            Case 12 : Call 呼出コマンド_ハッチの規定値登録()
            Case 13 : Call 呼出コマンド_全体フォント()
            Case 14 : Call 呼出コマンド作図設定()
            Case 15 : Call 呼出コマンドデフォルト工程線()
            Case 16 : Call 呼出コマンドセル文字配置の規定値()
            Case 21 : Call 呼出コマンド休日設定()
            Case 22 : Call 呼出コマンド_好みの分かれる設定()
            Case 23 : Call コマンド初期設定ウィザード()
            Case 24 : Call 呼出コマンドレイアウト()

        End Select
    End Sub


    '#############################################################################################################################################

#End Region

#Region "セル文字配置"

    '#############################################################################################################################################

    Public Sub 呼出コマンドセル文字配置の規定値()
        ' The repaint and log entry happen only when the default cell-text style dialog reports a
        ' change.
        Dim myFORM As New ダイアログ_既定のセル文字スタイル(プラ親父)
        myFORM.ShowDialog()
        If myFORM.変更しました = False Then Exit Sub
        Call 画面更新_全て()
        Call 安藤ログ追加("「セル文字配置の変更」")
    End Sub


#End Region

#Region "日区切り線"
    '#############################################################################################################################################


    Public Sub 呼出コマンド日区割()
        'モーダルダイアログ
        Dim myFORM As New ダイアログ_日区切り(プラ親父)
        ' Whatever the user did in the dialog, the print-range post-processing, the full period
        ' repaint and the log entry always run after it closes.
        myFORM.ShowDialog()

        プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
        Call 画面更新_表示期間変更_本当の全部()


        Call 安藤ログ追加("「日付けの区切りを変更」")
    End Sub


#End Region

#Region "レイアウト"
    '#############################################################################################################################################

    Public Sub 呼出コマンドレイアウト()
        ' Select Case True runs the first flag that is true, in the listed order, so only one
        ' follow-up opens. Both 選択5タイトル and 選択90中下 lead to the title screen. The setup wizard asks
        ' for confirmation first, and when no flag is set the method just exits.
        If プラ親父.判定_現状確認_作成日数問題なし = False Then MsgBox("現在、読み取り専用です") : Exit Sub
        Dim newForm As New ダイアログ_レイアウト
        newForm.ShowDialog()
        Select Case True
            Case newForm.選択1フォント : 呼出コマンド_全体フォント()
            Case newForm.選択2罫線 : 呼出コマンド罫線の太さ()
            Case newForm.選択3背景 : 呼出コマンド曜日の背景設定()
            Case newForm.選択4用紙 : 呼出コマンド用紙設定()
            Case newForm.選択5タイトル : 呼出コマンドタイトル画面()
            Case newForm.選択6中上 : 呼出コマンド日付欄の表示内容()
            Case newForm.選択7左 : 呼出コマンド左上ダイアログ()
            Case newForm.選択8右 : 呼出コマンド右上ダイアログ()
            Case newForm.選択90中下 : 呼出コマンドタイトル画面()
            Case newForm.選択91作成期間 : 呼出コマンド印刷範囲設定()
            Case newForm.選択92休日 : 呼出コマンド休日設定()
            Case newForm.選択93帳票選択 : 呼出コマンド帳票選択()
            Case newForm.初期設定ウィザード
                Dim rST4 As MsgBoxResult = MsgBox("工程表用紙の初期設定をしますか?", vbYesNo)
                If rST4 = vbYes Then コマンド初期設定ウィザード()
            Case newForm.選択94強調たて線
                Call 呼出コマンド_強調たて線()
            Case Else
                Exit Sub
        End Select


    End Sub


    '#############################################################################################################################################

#End Region

#Region "用紙基本"
    '#############################################################################################################################################

    Public Sub 呼出コマンド用紙設定()
        ' After the read-only guard and the paper dialog, the print-range dialog can follow. The
        ' full repaint and log entry run whether or not anything was changed.
        If プラ親父.判定_現状確認_作成日数問題なし = False Then MsgBox("現在、読み取り専用です") : Exit Sub
        Dim myForm As New ダイアログ_用紙設定(プラ親父)
        myForm.ShowDialog()
        If myForm.印刷範囲編集する Then Call 呼出コマンド印刷範囲設定()

        Call 画面更新_全て()
        Call 安藤ログ追加("「用紙設定変更」")
    End Sub

#End Region

#Region "行を増やす"

    ''' <summary>
    ''' The row IDs of the element list are refreshed before rows are added, and the row indexes are
    ''' recomputed after. Keep 行追加 between these two calls.
    ''' </summary>
    Public Sub コマンド指定行数追加(ByVal 加算数 As Integer)
        プラ親父.工程要素くん.布袋リストの行ID更新()

        プラ親父.工程要素くん.行追加(加算数)

        プラ親父.工程要素くん.布袋リストの行インデックス更新()

        Call 画面更新_全て()
        Call 安藤ログ追加("「行を挿入」")
    End Sub


    '#############################################################################################################################################

#End Region

#Region "ボタン工程枠"
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        Call 呼出コマンド工程枠()
    End Sub
#End Region

#Region "行の初期設定"
    Public Sub 呼出コマンド行の初期設定()
        Dim newF As New ダイアログ_行の初期設定(プラ親父)
        newF.ShowDialog()
        ' Nothing changes unless the row-setup dialog reports a change.
        If newF.変更しました = False Then Exit Sub
        Dim new行数 As Integer = newF.指定行数

        ' Rows are only ever added. With 30 rows and 40 requested, 10 are added; with 20 requested
        ' the difference is -10 and no rows are removed.
        Dim 差分 As Integer = new行数 - プラ親父.工程要素くん.下行リスト.Count
        If 差分 > 0 Then プラ親父.工程要素くん.行追加(差分)
        Dim 最終IDX As Integer = プラ親父.工程要素くん.下行リスト.Count - 1
        ' The last row, taken after any growth, becomes a vertical-text row using the dialog's
        ' factor, but only when that factor is positive. The rule-line pitch is applied in every
        ' case.
        Dim 行要素 As 行要素クラス = プラ親父.工程要素くん.下行リスト(最終IDX)

        If newF.タテ文字倍率 > 0 Then
            行要素.パブ行属性 = 行属性.J文字タテ
            行要素.行高倍率 = newF.タテ文字倍率
        End If

        プラ親父.罫線ピッチセット(newF.罫線ピッチ)


        画面更新_全て()
        Call 安藤ログ追加("「行数の変更」")
    End Sub

#End Region

#Region "帳票選択"

    Public Sub 呼出コマンド帳票選択()
        Dim newF As New フォーム_帳票選択(プラ親父)
        newF.ShowDialog()

        ' Nothing is applied unless the form-selection dialog reports a change. Otherwise the
        ' paper size is set and the print range runs from the chosen start date to that date plus
        ' the dialog's day count.
        If newF.変更しました = False Then Exit Sub

        プラ親父.アプリ設定.帳票設定_用紙サイズ = newF.用紙サイズ
        Dim 加算日数 As Integer = newF.日数
        Dim 開始日 As New 日時クラス(newF.開始日時)
        Dim 終了日 As 日時クラス = 開始日.取得日時_小数日増減(加算日数)
        プラ親父.アプリ設定.印刷範囲セット(開始日, 終了日, プラ親父)

        プラ今回ゼロ工程作成中です = False
        ' The zero-schedule flag is cleared on every run and set again only here. Zero mode resets
        ' both the app settings and the colour, line and text settings, draws a date line every
        ' day, and sets the title text.
        If newF.ゼロ工程です Then
            プラ今回ゼロ工程作成中です = True
            プラ親父.アプリ設定.ゼロ設定する()
            プラ親父.色線文字くん.ゼロ設定する()
            プラ親父.アプリ設定.帳票設定_日付線日数 = 1
            プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列 = "ゼロ工程表"

        End If


        ' A master form hides the weekday row and draws date lines every 10 days, then opens the
        ' day-division dialog before the common print-range processing.
        If newF.マスターです Then
            プラ親父.アプリ設定.日付行表示する_曜 = False
            プラ親父.アプリ設定.帳票設定_日付線日数 = 10
            Dim newF2 As New ダイアログ_日区切り(プラ親父)
            newF2.ShowDialog()
        End If

        プラ親父.アプリ設定.印刷範囲変更後共通処理(プラ親父)
        ' The period repaint rebuilds the view for the new range before the general repaint and
        ' the log entry.
        Call 画面更新_表示期間変更_本当の全部()

        Call 画面更新_全て()
        Call 安藤ログ追加("「用紙と作成範囲変更」")

    End Sub

#End Region

#Region "休日設定"

    Public Sub 呼出コマンド休日設定()
        'モーダルダイアログ
        Dim myFORM As New ダイアログ_休日設定(プラ親父)
        ' The selected cells are drawn before the modal dialog opens.
        Call 画面更新_選択セルを描画()
        myFORM.ShowDialog()
        ' When the dialog asks for holiday colours, control passes to the weekday background
        ' command, and the repaint and log in the other branch are skipped. Otherwise those run
        ' only when something changed.
        If myFORM.休日の色設定する Then
            Call 呼出コマンド曜日の背景設定()
        ElseIf myFORM.変更しました Then
            Call 画面更新_表示期間変更_本当の全部()
            Call 安藤ログ追加("「休日設定変更」")
        End If
    End Sub


    Public Sub コマンド選択列を指定作業日にする()
        ' An empty selection only shows the message; the loops then run over nothing, and the
        ' repaint and log still follow.
        If 選択列リスト.Count < 1 Then MsgBox("列が選択されていません")

        ' Every selected column's start date first loses any designated-holiday mark. Only after
        ' the whole selection is cleared does the second pass mark the dates as designated
        ' workdays.
        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定休日やめる(起算日, プラ親父)
        Next


        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定作業日にする(起算日, プラ親父)
        Next


        Call 画面更新_全て()
        Call 安藤ログ追加("「休日設定変更」")

    End Sub


    Public Sub コマンド選択列を休工日にする()
        If 選択列リスト.Count < 1 Then MsgBox("列が選択されていません")

        ' This is the reverse of the workday command: designated-workday marks are cleared for the
        ' whole selection first, then each date is made a holiday.
        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定作業日やめる(起算日, プラ親父)
        Next


        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定日を休日にする(起算日, プラ親父)
        Next

        Call 画面更新_全て()
        Call 安藤ログ追加("「休日設定変更」")
    End Sub

    Public Sub コマンド選択列を平日にする()

        ' The three passes run in this order over the whole selection: clear designated holiday,
        ' clear designated workday, mark as workday.
        If 選択列リスト.Count < 1 Then MsgBox("セルが選択されていません")
        ' Each pass looks up the column again by the selected index in 中列リスト and uses the date
        ' part of its start date.
        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定休日やめる(起算日, プラ親父)
        Next


        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定作業日やめる(起算日, プラ親父)
        Next


        For Each idx In 選択列リスト
            Dim 列 As 列要素工程クラス = プラ親父.工程要素くん.中列リスト(idx)
            Dim 起算日 As Date = 列.起算日.デートタイム
            プラ親父.アプリ設定.休日くん.指定日を作業日にする(起算日, プラ親父)
        Next


        Call 画面更新_全て()
        Call 安藤ログ追加("「休日設定変更」")

    End Sub


#End Region

#Region "色線文字設定"

    ''' <summary>
    ''' The colour, line and text hub opens one follow-up command chosen by button number 1..7; any
    ''' other number exits.
    ''' </summary>
    Public Sub 呼出コマンド色線文字設定()
        Dim myFORM As New フォーム_色線文字の設定
        myFORM.ShowDialog()
        Select Case myFORM.ボタン番号
            Case 1 : Call 呼出コマンドデフォルト工程線()
            Case 2 : Call 呼出コマンド罫線の太さ()
            Case 3 : Call 呼出コマンド_既定線の印刷太さ()
            Case 4 : Call 呼出コマンド_ハッチの規定値登録()
            Case 5 : Call 呼出コマンド曜日の背景設定()
            Case 6 : Call 呼出コマンド_全体フォント()
            Case 7 : Call 呼出コマンド作図設定()
            Case Else
                Exit Sub
        End Select


    End Sub

    Private Sub 色と線と文字の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 色と線と文字の設定ToolStripMenuItem.Click
        Call 呼出コマンド色線文字設定()
    End Sub

    Private Sub 曜日背景色ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 曜日背景色ToolStripMenuItem.Click
        Call 呼出コマンド曜日の背景設定()

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' The inquiry page opens in the default handler through Process.Start, but only after the
        ' user confirms with Yes.
        Dim result1 As MsgBoxResult = MsgBox("ご意見お問い合わせのホームページを開きますか?", vbYesNo)
        If result1 = vbYes Then
            System.Diagnostics.Process.Start("https://ralremex.example/CGIBOX/newCGI001/")
        End If
    End Sub


    Private Sub ToolStripMenuItem26_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem26.Click
        System.Diagnostics.Process.Start("https://ralremex.example/index.htm")
    End Sub

    Private Sub ToolStripMenuItem36_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem36.Click
        ' Shift is tested first, so Shift+Ctrl takes this path, which writes the action-log text
        ' and saves it, then stops.
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            Call 共有メモリ.ライトライン(共有メモリ.動作ログ文字列())
            Call 共有メモリ.ライトライン保存()
            Exit Sub
        End If
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            ' With Ctrl held, two TsetDLL values are set, the second being a fixed reference
            ' date's OLE Automation day number minus 10. RockpertsDELL is then called.
            Me.TsetDLL.CODECPARTS = 6


            Dim 基準日 As New DateTime(2019, 11, 1)
            Me.TsetDLL.あの日 = 基準日.ToOADate - 10
            Me.TsetDLL.RockpertsDELL()

            Exit Sub
        End If
        ' Without either modifier, a message is built from the version, startup and approval
        ' strings, followed by the TsetDLL start, day-count and use-count values.
        Dim LOCAL_STR As String = 共有メモリ.文字列_バージョン() & vbNewLine & 共有メモリ.文字列_起動状態() & vbNewLine & 共有メモリ.文字列_承認状態()
        LOCAL_STR &= vbNewLine & "ご利用開始日" & Me.TsetDLL.InstallUNIT
        LOCAL_STR &= vbNewLine & "ご利用日数" & Me.TsetDLL.BUTDropDELLETE() & "日"
        LOCAL_STR &= vbNewLine & "ご利用回数" & Me.TsetDLL.T & "回"

        '#################################################################


        MsgBox(LOCAL_STR)


    End Sub


#End Region

#Region "新しい工程表"

    Private Sub 新しい工程表を作成するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 新しい工程表を作成するToolStripMenuItem.Click
        Call ファイルコマンド_新規作成()
    End Sub


    Public Function ファイルコマンド_新規作成() As Boolean
        Call 画面更新_コマンド文字更新("工程表の新規作成")
        ' The auto-save settings are saved first, and the same executable is then started as a
        ' separate process; the current window and its document stay open. The function always
        ' returns True.
        Call ファイルコマンド_保存_自動保存ポプリ設定()
        Dim NewEXEpath As String = System.Reflection.Assembly.GetExecutingAssembly.Location
        System.Diagnostics.Process.Start(NewEXEpath)

        Return True
    End Function

#End Region

#Region "ファイルを開く"
    Private Sub 開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 開くToolStripMenuItem.Click, 開くToolStripMenuItem1.Click
        ' Both open menu items call the same loader with False.
        Call ファイルコマンド_読込_ファイル開く_親父または子明細(False)
    End Sub

#End Region


End Class
