' Handles the main form's menu and toolbar commands for cell borders, highlighter markers on
' shapes, images placed in left and right side cells, and printing a row range. Border commands
' build a 罫線セットクラス preset, then apply it to the current selection (selected rows, left cells or
' right cells), or open the border dialog instead. Marker commands read and write the ぼ種 number on
' shapes selected in PB中下, or pick a number through ダイアログ_マーカー選択 and start a marker-insert mode.
' Image commands find the row span of the selected left or right cells, then add, edit, resize,
' clear or shift the image anchored on a row of プラ親父.工程要素くん.下行リスト. Most edits end with a screen
' refresh and a log entry.
Imports VELLEVIK.標準
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Partial Public Class _MForm
    Inherits Form

    ''' <summary>
    ''' Fills a 罫線セットクラス from the preset button, then applies it to one selection kind, checked in a
    ''' fixed order. Middle cells and columns are refused, selected rows win over left cells, and
    ''' left cells win over right cells. Z無指定 opens the border dialog instead, and the dialog's
    ''' result replaces the preset before it is applied.
    ''' </summary>
    Public Sub コマンドセル罫線指定形状(ByVal 引種罫線ボタン As 種罫線ボタン)

        Dim 罫線 As New 罫線セットクラス

        ' Sides that a preset does not name are set to Z規定値, not Aなし, so only Aなし writes Aなし to
        ' all six members. Case Else also covers Z無指定, whose all-Z規定値 set only holds a place until
        ' the dialog returns.
        Select Case 引種罫線ボタン

            '単に罫線クラスを作る
            Case 種罫線ボタン.Aなし
                罫線.上 = 種線アプリ選択.Aなし
                罫線.下 = 種線アプリ選択.Aなし
                罫線.左 = 種線アプリ選択.Aなし
                罫線.右 = 種線アプリ選択.Aなし
                罫線.タ = 種線アプリ選択.Aなし
                罫線.ヨ = 種線アプリ選択.Aなし

            Case 種罫線ボタン.B格子
                罫線.上 = 種線アプリ選択.D中線
                罫線.下 = 種線アプリ選択.D中線
                罫線.左 = 種線アプリ選択.D中線
                罫線.右 = 種線アプリ選択.D中線
                罫線.タ = 種線アプリ選択.D中線
                罫線.ヨ = 種線アプリ選択.D中線

            Case 種罫線ボタン.C外周
                罫線.上 = 種線アプリ選択.D中線
                罫線.下 = 種線アプリ選択.D中線
                罫線.左 = 種線アプリ選択.D中線
                罫線.右 = 種線アプリ選択.D中線
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値

            Case 種罫線ボタン.D外周太
                罫線.上 = 種線アプリ選択.E太線
                罫線.下 = 種線アプリ選択.E太線
                罫線.左 = 種線アプリ選択.E太線
                罫線.右 = 種線アプリ選択.E太線
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値

            Case 種罫線ボタン.E下線
                罫線.上 = 種線アプリ選択.Z規定値
                罫線.下 = 種線アプリ選択.D中線
                罫線.左 = 種線アプリ選択.Z規定値
                罫線.右 = 種線アプリ選択.Z規定値
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値

            Case 種罫線ボタン.F下線太
                罫線.上 = 種線アプリ選択.Z規定値
                罫線.下 = 種線アプリ選択.E太線
                罫線.左 = 種線アプリ選択.Z規定値
                罫線.右 = 種線アプリ選択.Z規定値
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値

            Case 種罫線ボタン.G下線極太
                罫線.上 = 種線アプリ選択.Z規定値
                罫線.下 = 種線アプリ選択.F極太
                罫線.左 = 種線アプリ選択.Z規定値
                罫線.右 = 種線アプリ選択.Z規定値
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値

            Case 種罫線ボタン.H上下
                罫線.上 = 種線アプリ選択.D中線
                罫線.下 = 種線アプリ選択.D中線
                罫線.左 = 種線アプリ選択.Z規定値
                罫線.右 = 種線アプリ選択.Z規定値
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値

            Case Else

                罫線.上 = 種線アプリ選択.Z規定値
                罫線.下 = 種線アプリ選択.Z規定値
                罫線.左 = 種線アプリ選択.Z規定値
                罫線.右 = 種線アプリ選択.Z規定値
                罫線.タ = 種線アプリ選択.Z規定値
                罫線.ヨ = 種線アプリ選択.Z規定値


        End Select

        ' The preset is built before these checks, so a refused selection simply discards it.
        If 選択セルリスト中.Count > 0 Then

            MsgBox("工程表内のセルは罫線を設定できません")
            Exit Sub

        End If

        If 選択列リスト.Count > 0 Then

            MsgBox("工程表内の列は罫線を設定できません")
            Exit Sub

        End If

        ' Rows are checked before the side cell lists, so when rows and cells are both selected,
        ' only the rows get the borders.
        If 選択行リスト.Count > 0 Then

            Dim 行一個 As Boolean = False
            ' The dialog is told whether exactly one row is chosen; for rows, the last flag is
            ' always passed as True.
            If 選択行リスト.Count = 1 Then 行一個 = True

            If 引種罫線ボタン = 種罫線ボタン.Z無指定 Then

                Dim ダイ罫線 As New ダイアログプロパティ_罫線(プラ親父, True, 行一個, True)
                ダイ罫線.ShowDialog()

                ' Only a confirmed change replaces the preset and writes it to the selected rows
                ' through セット今罫線_行リスト.
                If ダイ罫線.変更しました = True Then
                    罫線 = ダイ罫線.罫線くん
                    プラ親父.工程要素くん.セット今罫線_行リスト(プラ親父, 選択行リスト, 罫線)
                    画面更新_全て()
                    安藤ログ追加("「セルの罫線変更」")
                End If

                ' 各部編集します is checked even when nothing changed, so the dialog can hand over to the
                ' border-thickness command after it closes.
                If ダイ罫線.各部編集します Then
                    呼出コマンド罫線の太さ()
                End If

            Else
                '形状が指定されている時

                プラ親父.工程要素くん.セット今罫線_行リスト(プラ親父, 選択行リスト, 罫線)

                画面更新_全て()
                安藤ログ追加("「セルの罫線変更」")

            End If

            ' Every handled branch jumps to L99 and adds the extra log line there, even when the
            ' dialog was closed without a change.
            GoTo L99

        End If

        If 選択セルリスト左.Count > 0 Then

            Dim 行一個 As Boolean = True
            Dim 列一個 As Boolean = True
            Dim 行番号 As Integer = -1
            Dim 列番号 As Integer = -1

            ' Compares each cell with the first cell's row and column, using -1 as the unset
            ' marker. Example: cells (3,1) and (3,2) keep 行一個 True and turn 列一個 False.
            For Each 番号くん As 行列番号クラス In 選択セルリスト左

                If 行番号 = -1 Then

                    行番号 = 番号くん.行

                Else
                    If 行番号 = 番号くん.行 Then
                    Else
                        行一個 = False
                    End If

                End If

                If 列番号 = -1 Then

                    列番号 = 番号くん.列

                Else
                    If 列番号 = 番号くん.列 Then
                    Else
                        列一個 = False
                    End If

                End If

            Next

            If 引種罫線ボタン = 種罫線ボタン.Z無指定 Then
                'セル指定で罫線上下左右の動作は戻せない

                Dim ダイ罫線 As New ダイアログプロパティ_罫線(プラ親父, False, 行一個, 列一個)
                ダイ罫線.ShowDialog()

                If ダイ罫線.変更しました = True Then
                    罫線 = ダイ罫線.罫線くん
                    プラ親父.工程要素くん.セット今罫線_セルリスト左右(選択セルリスト左, 罫線, True)
                    画面更新_全て()
                    安藤ログ追加("「セルの罫線変更」")
                End If

                If ダイ罫線.各部編集します Then
                    呼出コマンド罫線の太さ()
                End If

            Else

                プラ親父.工程要素くん.セット今罫線_セルリスト左右(選択セルリスト左, 罫線, True)
                画面更新_全て()
                安藤ログ追加("「セルの罫線変更」")

            End If

            GoTo L99

        End If

        ' Reached only when no rows and no left cells are selected; it mirrors the left-cell
        ' branch using 選択セルリスト右.
        If 選択セルリスト右.Count > 0 Then

            Dim 行一個 As Boolean = True
            Dim 列一個 As Boolean = True
            Dim 行番号 As Integer = -1
            Dim 列番号 As Integer = -1

            For Each 番号くん As 行列番号クラス In 選択セルリスト右

                If 行番号 = -1 Then

                    行番号 = 番号くん.行

                Else
                    If 行番号 = 番号くん.行 Then
                    Else
                        行一個 = False
                    End If

                End If

                If 列番号 = -1 Then

                    列番号 = 番号くん.列

                Else

                    If 列番号 = 番号くん.列 Then
                    Else
                        列一個 = False
                    End If

                End If

            Next

            If 引種罫線ボタン = 種罫線ボタン.Z無指定 Then

                Dim ダイ罫線 As New ダイアログプロパティ_罫線(プラ親父, False, 行一個, 列一個)
                ダイ罫線.ShowDialog()

                If ダイ罫線.変更しました = True Then
                    罫線 = ダイ罫線.罫線くん
                    プラ親父.工程要素くん.セット今罫線_セルリスト左右(選択セルリスト右, 罫線, False)
                    画面更新_全て()
                    安藤ログ追加("「セルの罫線変更」")
                End If

                If ダイ罫線.各部編集します Then
                    呼出コマンド罫線の太さ()
                End If

            Else
                プラ親父.工程要素くん.セット今罫線_セルリスト左右(選択セルリスト右, 罫線, False)
                画面更新_全て()
                安藤ログ追加("「セルの罫線変更」")
            End If

            GoTo L99

        End If

        ' With every list empty, the L99 log line is skipped.
        MsgBox("セルが選択されていません")
        Exit Sub

L99:
        安藤ログ追加("「罫線を編集」")

    End Sub
    ''' <summary>
    ''' Always opens the border dialog, since Z無指定 matches no preset case.
    ''' </summary>
    Public Sub 呼出コマンドセル罫線()

        コマンドセル罫線指定形状(種罫線ボタン.Z無指定)

    End Sub
    Private Sub ToolStripMenuItem49_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem49.Click

        呼出コマンドセル罫線()

    End Sub
    ''' <summary>
    ''' Each of these menu items maps to one preset of 種罫線ボタン.
    ''' </summary>
    Private Sub ToolStripMenuItem50_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem50.Click

        コマンドセル罫線指定形状(種罫線ボタン.Aなし)

    End Sub
    Private Sub ToolStripMenuItem51_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem51.Click

        コマンドセル罫線指定形状(種罫線ボタン.B格子)

    End Sub
    Private Sub ToolStripMenuItem52_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem52.Click

        コマンドセル罫線指定形状(種罫線ボタン.C外周)

    End Sub
    Private Sub ToolStripMenuItem53_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem53.Click

        コマンドセル罫線指定形状(種罫線ボタン.D外周太)

    End Sub
    Private Sub ToolStripMenuItem54_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem54.Click

        コマンドセル罫線指定形状(種罫線ボタン.E下線)

    End Sub
    Private Sub ToolStripMenuItem55_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem55.Click

        コマンドセル罫線指定形状(種罫線ボタン.F下線太)

    End Sub
    Private Sub ToolStripMenuItem56_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem56.Click

        コマンドセル罫線指定形状(種罫線ボタン.G下線極太)

    End Sub
    Private Sub ToolStripMenuItem61_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem61.Click

        コマンドセル罫線指定形状(種罫線ボタン.H上下)

    End Sub
    ''' <summary>
    ''' Cursor.Position is in screen coordinates, which ContextMenuStrip.Show(Point) expects, so the
    ''' menu opens at the mouse pointer.
    ''' </summary>
    Public Sub 呼出コマンドCMS罫線()

        Dim 座標X As Integer
        Dim 座標Y As Integer

        Dim CP = System.Windows.Forms.Cursor.Position

        座標X = CP.X
        座標Y = CP.Y

        CMS罫線.Show(New Point(座標X, 座標Y))

    End Sub

    Private Sub ToolStripButton28_Click_1(sender As Object, e As EventArgs) Handles ToolStripButton28.Click

        呼出コマンドCMS罫線()

    End Sub
    Private Sub BtnモードG実施工程線_Click(sender As Object, e As EventArgs) Handles BtnモードG実施工程線.Click

        コマンド実働線モード開始()

    End Sub
    ''' <summary>
    ''' Clears any current command first. It then builds a straight-line 布袋クラス whose line thickness
    ''' and frame color come from the app settings, sets it as the current pen and enters edit mode
    ''' with it.
    ''' </summary>
    Public Sub コマンド実働線モード開始()

        コマンド_完全リセット()

        '実働線を製作する時の共通のパラメータを作る

        Dim ネット実働線ポプリ As New 布袋クラス(プラ親父, 布種.図3直線)
        ネット実働線ポプリ.図形情報くん.ネット線種 = プラ親父.アプリ設定.実働線太
        ネット実働線ポプリ.図形情報くん.枠線色 = プラ親父.アプリ設定.実働線色

        プラ親父.現在ペン書式ポプリにセット(ネット実働線ポプリ)
        編集モード指定セット既存布袋から(ネット実働線ポプリ)

    End Sub
    Private Sub ToolStripButton8_Click_1(sender As Object, e As EventArgs) Handles T右蛍光ボタン.Click

        呼出コマンド枠線蛍光色変更()

    End Sub
    Private Sub 蛍光ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光ToolStripMenuItem.Click

        呼出コマンド枠線蛍光色変更()

    End Sub
    Private Sub ToolStripMenuItem64_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem64.Click

        呼出コマンドCMSマーカー挿入()

    End Sub
    ''' <summary>
    ''' Shows CMSマーカー挿入 at the pointer in the same way as the border menu.
    ''' </summary>
    Public Sub 呼出コマンドCMSマーカー挿入()

        Dim 座標X As Integer
        Dim 座標Y As Integer

        Dim CP = System.Windows.Forms.Cursor.Position

        座標X = CP.X
        座標Y = CP.Y

        CMSマーカー挿入.Show(New Point(座標X, 座標Y))

    End Sub
    Private Sub 蛍光ペンを選ぶToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光ペンを選ぶToolStripMenuItem.Click

        呼出コマンドぼ種変更()

    End Sub
    Private Sub 蛍光なしToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光なしToolStripMenuItem.Click

        コマンド蛍光をクリア()

    End Sub
    ''' <summary>
    ''' Sets ぼ種 to 0, which the checks below never treat as a marker, since they accept only values
    ''' above 0. The refresh and log run even with an empty selection, and the full reset runs last.
    ''' </summary>
    Public Sub コマンド蛍光をクリア()

        Dim 中下選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト

        If 中下選択布袋リスト.Count > 0 Then

            For Each ポプリ As 布袋クラス In 中下選択布袋リスト
                ポプリ.図形情報くん.ぼ種 = 0
            Next

        End If

        画面更新_中下のみ安藤セット("「工程線の書式変更」蛍光クリア")
        コマンド_完全リセット()

    End Sub
    ''' <summary>
    ''' Encodes the shape selection. The results are -1 for none, -2 for one shape with ぼ種 of 0 or
    ''' less, the ぼ種 itself for one shape that carries a marker, and -3 for two or more shapes.
    ''' Example: one shape with ぼ種 3 returns 3.
    ''' </summary>
    Friend Function 判定蛍光選択状態() As Integer


        Dim 中下選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト
        If 中下選択布袋リスト.Count = 0 Then Return -1
        If 中下選択布袋リスト.Count = 1 Then

            Dim ぼ種番号 As Integer = -1

            ' The list holds exactly one item here, so the loop just reads that shape's value.
            For Each ポプリ As 布袋クラス In 中下選択布袋リスト
                ぼ種番号 = ポプリ.図形情報くん.ぼ種
            Next

            If ぼ種番号 > 0 Then
                Return ぼ種番号
            Else
                Return -2
            End If

        End If
        Return -3

    End Function
    Public Sub 呼出コマンド枠線蛍光色変更()

        ' -2 goes straight to the picker dialog, while a positive number and -3 both fall to Case
        ' Else and open CMS蛍光ペン選択 at the pointer.
        Select Case 判定蛍光選択状態()

            Case -1

                MsgBox("図形が選択されていません")
                Exit Sub

            Case -2

                呼出コマンドぼ種変更()

            Case Else

                呼出コマンドCMS蛍光ペン操作選ぶ()

        End Select

    End Sub
    Public Sub 呼出コマンドCMS蛍光ペン操作選ぶ()

        Dim 座標X As Integer
        Dim 座標Y As Integer

        Dim CP = System.Windows.Forms.Cursor.Position

        座標X = CP.X
        座標Y = CP.Y

        CMS蛍光ペン選択.Show(New Point(座標X, 座標Y))

        Exit Sub

    End Sub
    ''' <summary>
    ''' Asks for a number. When one above 0 comes back, it stores it as 現在図形ぼ種 in プラ親父.ポプリ設定 and
    ''' writes it into every selected shape. A cancelled dialog yields -1 and changes nothing.
    ''' </summary>
    Public Sub 呼出コマンドぼ種変更()

        Dim 中下選択布袋リスト As List(Of 布袋クラス) = PB中下.選択布袋リスト

        If 中下選択布袋リスト.Count = 0 Then
            MsgBox("図形が選択されていません")
            Exit Sub
        End If
        Dim ぼ種番号 As Integer = 取得ダイアログからぼ種()

        If ぼ種番号 > 0 Then

            プラ親父.ポプリ設定.現在図形ぼ種 = ぼ種番号

            If 中下選択布袋リスト.Count > 0 Then

                For Each ポプリ As 布袋クラス In 中下選択布袋リスト
                    ポプリ.図形情報くん.ぼ種 = ぼ種番号
                Next

            End If

            画面更新_中下のみ安藤セット("「工程線の書式変更」")

        End If

    End Sub
    ''' <summary>
    ''' Centers the picker dialog on the pointer before showing it. Example: a pointer at (800, 500)
    ''' and a 300 by 200 dialog give the location (650, 400). 画面内に戻す改 gets the dialog after that
    ''' placement and before ShowDialog. Returns 決定番号 when 決定しました is set, otherwise -1, which
    ''' callers read as a cancel.
    ''' </summary>
    Friend Function 取得ダイアログからぼ種() As Integer

        Dim ダイ幅 As Integer
        Dim ダイ高 As Integer

        Dim ダイ As New ダイアログ_マーカー選択

        Dim CP = System.Windows.Forms.Cursor.Position

        ' ダイ幅 / 2 is a Double, so the subtraction result is rounded back to Integer on assignment,
        ' and half values round to even.
        Dim 座標X As Integer
        Dim 座標Y As Integer
        座標X = CP.X
        座標Y = CP.Y

        ダイ幅 = ダイ.Width
        ダイ高 = ダイ.Height

        座標X = 座標X - ダイ幅 / 2
        座標Y = 座標Y - ダイ高 / 2

        ダイ.Location = New Point(座標X, 座標Y)

        画面内に戻す改(ダイ)

        ダイ.ShowDialog()

        If ダイ.決定しました Then
            Return ダイ.決定番号
        End If

        Return -1

    End Function
    Private Sub 蛍光マーカー風円ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光マーカー風円ToolStripMenuItem.Click

        呼び出しコマンド蛍光種別を選択してマーカー描画開始(2)

    End Sub
    Private Sub 栄光マーカー風矢印ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 栄光マーカー風矢印ToolStripMenuItem.Click

        呼び出しコマンド蛍光種別を選択してマーカー描画開始(3)

    End Sub
    Private Sub 蛍光マーカー風線ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光マーカー風線ToolStripMenuItem.Click

        呼び出しコマンド蛍光種別を選択してマーカー描画開始(4)

    End Sub
    Private Sub 蛍光マーカー風四角形ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光マーカー風四角形ToolStripMenuItem.Click

        '四角マーカー
        呼び出しコマンド蛍光種別を選択してマーカー描画開始(1)

    End Sub
    ''' <summary>
    ''' Resets first, then asks for the marker number. Only a positive result is stored in ぼやり線登録中です
    ''' and starts an insert mode, so a cancelled dialog leaves the form reset with no mode started.
    ''' The handlers pass 1 for square, 2 for circle, 3 for arrow, 4 for line and 5 for fill. Any
    ''' other number would store the marker but start no mode.
    ''' </summary>
    Private Sub 呼び出しコマンド蛍光種別を選択してマーカー描画開始(ByVal 指定形状 As Integer)

        コマンド_完全リセット()

        Dim ぼ種番号 As Integer = 取得ダイアログからぼ種()

        If ぼ種番号 > 0 Then
            ぼやり線登録中です = ぼ種番号
        Else
            Exit Sub
        End If

        Select Case 指定形状

            Case 1 '四角マーカー
                コマンド図形挿入モード開始(布種.図101四角マーカー)

            Case 2 '円マーカー
                コマンド図形挿入モード開始(布種.図102円マーカー)

            Case 3 '矢印マーカー
                コマンド図形挿入モード開始(布種.図103矢印マーカー)

            Case 4 '直線マーカー
                コマンド図形挿入モード開始(布種.図104直線マーカー)

            Case 5 '塗潰マーカー
                コマンド図形挿入モード開始(布種.図105塗潰マーカー)

        End Select

        Exit Sub

    End Sub
    Private Sub ToolStripMenuItem74_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem74.Click

        呼出コマンド_既定線の印刷太さ()

    End Sub
    Private Sub 蛍光の描画設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光の描画設定ToolStripMenuItem.Click

        呼出コマンド_既定線の印刷太さ()

    End Sub
    ''' <summary>
    ''' These handlers pass 1 to 4 to コマンド左右セル画像編集; the move handlers further down pass 100 plus a
    ''' signed row offset.
    ''' </summary>
    Private Sub B左右セル画像４_Click_1(sender As Object, e As EventArgs) Handles B左右セル画像４.Click


        コマンド左右セル画像編集(4)

    End Sub
    Private Sub B左右セル画像２_Click(sender As Object, e As EventArgs) Handles B左右セル画像２.Click

        コマンド左右セル画像編集(2)


    End Sub
    Private Sub B左右セル画像３_Click(sender As Object, e As EventArgs) Handles B左右セル画像３.Click


        コマンド左右セル画像編集(3)


    End Sub
    Private Sub ToolStripMenuItem62_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem62.Click

        コマンド左右セル画像編集(1)

    End Sub
    ''' <summary>
    ''' One routine serves every side-cell image action, chosen by 処理番号. 1 adds through the photo
    ''' dialog, 2 edits through it, 3 clears, 4 resizes to the selected row count, and anything
    ''' above 90 moves the image by 処理番号 minus 100 rows. An image lives on one anchor cell as 画像ID
    ''' above 0 plus 画像行数, the number of rows it covers. Left selections use 左セル要素リスト(1) and right
    ''' selections use 右セル要素リスト(0); left takes precedence.
    ''' </summary>
    Public Sub コマンド左右セル画像編集(ByVal 処理番号 As Integer)

        Dim 開始行 As Integer = 930304
        Dim 終了行 As Integer = 0

        If 選択セルリスト左.Count > 0 Then

        ElseIf 選択セルリスト右.Count > 0 Then

        Else
            MsgBox("セルが選択されていません")
            Exit Sub
        End If

        開始行 = プラ親父.工程要素くん.下行リスト.Count - 1
        終了行 = 0

        ' 開始行 starts at the last row index and 終了行 at 0, so the loop narrows them to the
        ' selection's lowest and highest row. Example: cells on rows 5, 3 and 4 give 開始行 3, 終了行 5
        ' and 今行数 3.
        If 選択セルリスト左.Count > 0 Then

            For Each セルrown As 行列番号クラス In 選択セルリスト左

                If 開始行 > セルrown.行 Then
                    開始行 = セルrown.行
                End If

                If 終了行 < セルrown.行 Then
                    終了行 = セルrown.行
                End If

            Next


        ElseIf 選択セルリスト右.Count > 0 Then

            For Each セルrown As 行列番号クラス In 選択セルリスト右

                If 開始行 > セルrown.行 Then
                    開始行 = セルrown.行
                End If

                If 終了行 < セルrown.行 Then
                    終了行 = セルrown.行
                End If

            Next

        Else

            Exit Sub

        End If

        Dim 作業行 As 行要素クラス

        Dim 中セル As セル要素クラス左右 = Nothing

        Dim 先頭行 As Integer

        Dim 今行数 As Integer = 終了行 - 開始行 + 1

        Select Case 処理番号

            Case 1:

            Case 2:

            Case 3:

                ' Clearing resets every anchor whose row lies inside the span to -1 and 0. Cases 1
                ' and 2 pass through this Select unchanged.
                Dim カウント個数 As Integer = 0
                Dim 作業セル As セル要素クラス左右 = Nothing

                For pi As Integer = 開始行 To 終了行

                    作業行 = プラ親父.工程要素くん.下行リスト(pi)

                    作業セル = Nothing

                    If 選択セルリスト左.Count > 0 Then
                        作業セル = 作業行.左セル要素リスト(1)
                    ElseIf 選択セルリスト右.Count > 0 Then
                        作業セル = 作業行.右セル要素リスト(0)
                    End If

                    If IsNothing(作業セル) Then
                        Continue For
                    End If

                    If 作業セル.画像ID > 0 Then

                        作業セル.画像ID = -1
                        作業セル.画像行数 = 0
                        カウント個数 += 1


                    End If

                Next

                '一行も画像がなかった時のバックアップ

                If カウント個数 = 0 Then

                    ' Example: an image anchored on row 2 that covers 4 rows, with rows 4 and 5
                    ' selected, clears nothing in the first loop. Walking up from row 5 then
                    ' reaches row 2 and clears only that image.
                    For ri As Integer = 終了行 To 0 Step -1

                        作業行 = プラ親父.工程要素くん.下行リスト(ri)

                        作業セル = Nothing

                        If 選択セルリスト左.Count > 0 Then
                            作業セル = 作業行.左セル要素リスト(1)
                        ElseIf 選択セルリスト右.Count > 0 Then
                            作業セル = 作業行.右セル要素リスト(0)
                        End If

                        If IsNothing(作業セル) Then
                            Continue For
                        End If

                        If 作業セル.画像ID > 0 Then

                            作業セル.画像ID = -1
                            作業セル.画像行数 = 0
                            カウント個数 += 1
                            Exit For

                        End If

                    Next

                End If

                If カウント個数 > 0 Then
                    画面更新_全て()
                    安藤ログ追加("「項目欄の画像クリア」")

                Else
                    MsgBox("削除できませんでした")
                End If

                ' Clearing ends here, so the dialog and move steps below never run for case 3.
                Exit Sub

        End Select

        先頭行 = 開始行
        作業行 = プラ親父.工程要素くん.下行リスト(開始行)

        ' From here, 中セル is the top selected row's cell for the add, edit, resize and move
        ' actions.
        If 選択セルリスト左.Count > 0 Then
            中セル = 作業行.左セル要素リスト(1)
        ElseIf 選択セルリスト右.Count > 0 Then
            中セル = 作業行.右セル要素リスト(0)
        End If

        If IsNothing(中セル) Then
            MsgBox("不明の原因でセルが見つかりませんでした")
            Exit Sub
        End If

        Dim 新しい行数 As Integer = 終了行 - 開始行 + 1

        ' 新しい行数 uses the same span formula as 今行数.
        Select Case 新しい行数

            Case Is > 0

            Case Else

                MsgBox("選択行数がゼロのエラー")
                Exit Sub

        End Select


        Select Case 処理番号

            Case 1:

                ' Adding refuses a top row that already carries an image, so case 1 never
                ' overwrites an existing image.
                If 中セル.画像ID > 0 Then
                    MsgBox("既に画像が登録されています。")
                    Exit Sub
                End If

            ' If the top row has no image, the loop walks up from 終了行 to the nearest anchor and
            ' makes it 中セル. 先頭行 follows it, so a move starts from that row. If no anchor is found,
            ' 中セル stays on the top row without an image.
            Case 2, 4, Is > 90

                If 中セル.画像ID > 0 Then

                    '今の画像点を使う

                Else

                    For bup As Integer = 終了行 To 0 Step -1

                        作業行 = プラ親父.工程要素くん.下行リスト(bup)

                        Dim 作業セル As セル要素クラス左右 = Nothing

                        If 選択セルリスト左.Count > 0 Then
                            作業セル = 作業行.左セル要素リスト(1)
                        ElseIf 選択セルリスト右.Count > 0 Then
                            作業セル = 作業行.右セル要素リスト(0)
                        End If

                        If IsNothing(作業セル) Then
                            Continue For
                        End If

                        If 作業セル.画像ID > 0 Then

                            中セル = 作業セル
                            先頭行 = bup
                            Exit For

                        End If

                    Next

                End If

            Case 3

        End Select

        Select Case 処理番号

            Case 4

                ' Example: with rows 3 to 6 selected, 新しい行数 is 4. An image already covering 4 rows
                ' triggers the message; otherwise 画像行数 becomes 4 and the anchor row stays put.
                If 新しい行数 = 中セル.画像行数 Then
                    MsgBox("現在のサイズと同じ行数を選択しています" & vbCrLf & "サイズを変更できません。")
                Else
                    中セル.画像行数 = 新しい行数
                    画面更新_全て()
                    安藤ログ追加("「項目欄の画像の大きさを変更」")
                End If

                Exit Sub

        End Select

        Select Case 処理番号
            ' Cases 3 and 4 have already returned, so only 1, 2 and move codes reach this point.
            Case Is > 90

                ' Recovers the offset from the 100 base: 103 gives +3 and 97 gives -3. Example: an
                ' anchor on row 5 with 103 targets row 8. The target is clamped between 0 and the
                ' last row index, so moving up by 5 from row 1 lands on row 0.
                Dim 移動量 As Integer = 処理番号 - 100
                Dim 先頭へ移動 As Integer = 先頭行 + 移動量
                Dim 業数 As Integer = プラ親父.工程要素くん.下行リスト.Count - 1

                If 先頭へ移動 < 0 Then
                    先頭へ移動 = 0
                End If

                If 先頭へ移動 > 業数 Then
                    先頭へ移動 = 業数
                End If

                Dim 入り先行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(先頭へ移動)

                Dim 移動先セル As セル要素クラス左右 = Nothing

                If 選択セルリスト左.Count > 0 Then
                    移動先セル = 入り先行.左セル要素リスト(1)
                ElseIf 選択セルリスト右.Count > 0 Then
                    移動先セル = 入り先行.右セル要素リスト(0)
                End If

                ' Copies the ID and row count to the target cell and resets the source. If the
                ' target row has no cell at that index, nothing moves, yet the refresh and log
                ' below still run.
                If IsNothing(移動先セル) Then
                Else
                    移動先セル.画像ID = 中セル.画像ID
                    移動先セル.画像行数 = 中セル.画像行数
                    中セル.画像ID = -1
                    中セル.画像行数 = 0
                End If

                画面更新_全て()
                安藤ログ追加("「項目欄の画像を移動」")


            Case Else

                ' Adding and editing share ダイアログ写真, which gets the anchor cell and the selected
                ' row count. A change copies its chosen ID and row count back, and a delete
                ' request clears the anchor instead.
                Dim ダイ As New ダイアログ写真(プラ親父, 中セル, 今行数)
                ダイ.ShowDialog()

                If ダイ.変更しました Then

                    中セル.画像ID = ダイ.決定画像ID
                    中セル.画像行数 = ダイ.決定画像行数
                    画面更新_全て()
                    安藤ログ追加("「項目欄の画像を編集」")

                Else

                    If ダイ.削除します Then


                        中セル.画像ID = -1
                        中セル.画像行数 = 0
                        画面更新_全て()
                        安藤ログ追加("「項目欄の画像クリア」")

                    End If

                End If

        End Select

    End Sub
    ''' <summary>
    ''' Opens the image menu when the selected side-cell span touches any image, otherwise the plain
    ''' cell menu, both at the pointer, then redraws the selected cells.
    ''' </summary>
    Public Sub 呼出コマンドCMS左下右下右クリック()

        Dim 座標X As Integer
        Dim 座標Y As Integer

        Dim CP = System.Windows.Forms.Cursor.Position

        座標X = CP.X
        座標Y = CP.Y

        If 判定選択範囲に画像セルを含みます() Then

            CMS左右画像.Show(New Point(座標X, 座標Y))

            画面更新_選択セルを描画()

        Else

            CMSセル左下右下.Show(New Point(座標X, 座標Y))

            画面更新_選択セルを描画()

        End If

    End Sub
    ''' <summary>
    ''' Builds the selection's row span the same way as the image editor. It then scans every row
    ''' for an anchor and treats that image as covering rows i through i + 画像行数 - 1, returning True
    ''' on any overlap.
    ''' </summary>
    Public Function 判定選択範囲に画像セルを含みます() As Boolean

        Dim 開始行 As Integer = 930304
        Dim 終了行 As Integer = 0

        If 選択セルリスト左.Count > 0 Then

        ElseIf 選択セルリスト右.Count > 0 Then

        Else
            Return False
        End If

        開始行 = プラ親父.工程要素くん.下行リスト.Count - 1
        終了行 = 0

        If 選択セルリスト左.Count > 0 Then

            For Each セルrown As 行列番号クラス In 選択セルリスト左

                If 開始行 > セルrown.行 Then
                    開始行 = セルrown.行
                End If

                If 終了行 < セルrown.行 Then
                    終了行 = セルrown.行
                End If

            Next


        ElseIf 選択セルリスト右.Count > 0 Then

            For Each セルrown As 行列番号クラス In 選択セルリスト右

                If 開始行 > セルrown.行 Then
                    開始行 = セルrown.行
                End If

                If 終了行 < セルrown.行 Then
                    終了行 = セルrown.行
                End If

            Next

        Else

            Return False

        End If

        For i As Integer = 0 To プラ親父.工程要素くん.下行リスト.Count - 1

            Dim 調査行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(i)

            Dim セル As セル要素クラス左右 = Nothing

            If 選択セルリスト左.Count > 0 Then
                セル = 調査行.左セル要素リスト(1)
            ElseIf 選択セルリスト右.Count > 0 Then
                セル = 調査行.右セル要素リスト(0)
            End If

            If IsNothing(セル) Then
                Continue For
            End If

            ' Example: an anchor on row 4 with 画像行数 3 covers rows 4 to 6. A selection of rows 6 to
            ' 8 fails the first three tests and matches the last, since 4 <= 6 <= 6.
            If セル.画像ID > 0 Then

                Dim 開始行a As Integer = i
                Dim 終了行a As Integer = i + セル.画像行数 - 1

                '調査範囲がセルの中
                If (開始行a <= 開始行 And 終了行 <= 終了行a) Then Return True

                'セルが調査範囲の中
                If (開始行 <= 開始行a And 終了行a <= 終了行) Then Return True

                '調査範囲の始がセルの中
                If (開始行a <= 終了行 And 終了行 <= 終了行a) Then Return True

                '調査範囲の終がセルの中
                If (開始行a <= 開始行 And 開始行 <= 終了行a) Then Return True

            End If

        Next


        Return False

    End Function
    ''' <summary>
    ''' Adds 100 so the signed offset lands above 90 in the image editor; offsets from -5 to 5
    ''' become 95 to 105.
    ''' </summary>
    Public Sub コマンド左右セル画像を上下移動(ByVal 引数 As Integer)


        コマンド左右セル画像編集(100 + 引数)

    End Sub
    ''' <summary>
    ''' These handlers pass -1 to -5 to move up and 1 to 5 to move down.
    ''' </summary>
    Private Sub 行上に移動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行上に移動ToolStripMenuItem.Click

        コマンド左右セル画像を上下移動(-1)

    End Sub
    Private Sub 行上に移動ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 行上に移動ToolStripMenuItem1.Click

        コマンド左右セル画像を上下移動(-2)

    End Sub
    Private Sub 行上に移動ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles 行上に移動ToolStripMenuItem2.Click

        コマンド左右セル画像を上下移動(-3)

    End Sub
    Private Sub 行上に移動ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles 行上に移動ToolStripMenuItem3.Click

        コマンド左右セル画像を上下移動(-4)

    End Sub
    Private Sub 行上に移動ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles 行上に移動ToolStripMenuItem4.Click

        コマンド左右セル画像を上下移動(-5)

    End Sub
    Private Sub 下に移動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 下に移動ToolStripMenuItem.Click

        コマンド左右セル画像を上下移動(1)

    End Sub
    Private Sub 行下に移動ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行下に移動ToolStripMenuItem.Click

        コマンド左右セル画像を上下移動(2)

    End Sub
    Private Sub 行下に移動ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 行下に移動ToolStripMenuItem1.Click

        コマンド左右セル画像を上下移動(3)

    End Sub
    Private Sub 行下に移動ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles 行下に移動ToolStripMenuItem2.Click

        コマンド左右セル画像を上下移動(4)

    End Sub
    Private Sub 行下に移動ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles 行下に移動ToolStripMenuItem3.Click

        コマンド左右セル画像を上下移動(5)

    End Sub
    Private Sub ToolStripButton5_Click_2(sender As Object, e As EventArgs) Handles ToolStripButton5.Click

        ' Hands a fixed web address to Process.Start, which opens it with the system's default
        ' handler.
        Process.Start("https://ralremex.net/hoteiask.htm")

    End Sub
    Private Sub 蛍光マーカー風塗りつぶしToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 蛍光マーカー風塗りつぶしToolStripMenuItem.Click

        呼び出しコマンド蛍光種別を選択してマーカー描画開始(5)

    End Sub
    Private Sub 指定範囲印刷ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 指定範囲印刷ToolStripMenuItem.Click

        コマンド選択行だけ印刷()

    End Sub
    ''' <summary>
    ''' Prints only the rows spanned by the row selection and refuses fewer than five selected rows.
    ''' Example: rows 12, 7, 9, 15 and 8 print rows 7 to 15, including the unselected rows between
    ''' them.
    ''' </summary>
    Public Sub コマンド選択行だけ印刷()

        If 選択行リスト.Count > 0 Then

            If 選択行リスト.Count < 5 Then
                MsgBox("選択行が少なすぎます")
                Exit Sub
            End If

        Else
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        Dim 先頭行 As Integer
        Dim 最終行 As Integer

        先頭行 = プラ親父.工程要素くん.下行リスト.Count - 1
        最終行 = 0

        ' 先頭行 starts at the last row index and 最終行 at 0, so each comparison can only narrow them
        ' toward the selection's lowest and highest row.
        For Each i As Integer In 選択行リスト

            For Each j As Integer In 選択行リスト

                If 先頭行 > i Then 先頭行 = i
                If 最終行 < i Then 最終行 = i

            Next

        Next

        コマンド指定行範囲印刷(先頭行, 最終行, False)

    End Sub

End Class
