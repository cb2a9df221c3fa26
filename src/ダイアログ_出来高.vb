''' <summary>
''' A dialog for editing the progress curve (出来高くん) held by 参親父.工程要素くん. The constructor puts the
''' result of 拡張.深コピ of that curve, or Nothing, into 仮出来高くん, and 画面更新 shows one of two modes from
''' that field: a setup mode where Button1 builds a new curve from the row spinners and month-head
''' dates, or an edit mode with a grid of planned and actual percentages plus line styling. Edits
''' stay on 仮出来高くん until ボタンOK_Click checks every grid row, writes it back to 参親父 and sets 変更しました.
''' Button2 closes without writing anything back.
''' </summary>
Public Class ダイアログ_出来高
    Dim 参親父 As 親父クラス

    ''' <summary>
    ''' Nothing means no curve exists yet, which makes 画面更新 show the setup mode.
    ''' </summary>
    Dim 仮出来高くん As 出来高曲線クラス
    ''' <summary>
    ''' Set True only when ボタンOK_Click reaches its end, so it stays False after a cancel or a failed
    ''' check.
    ''' </summary>
    Public 変更しました As Boolean = False

    Sub New(ByRef 引親父 As 親父クラス)


        変更しました = False

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父


        ' Everything from here on changes 仮出来高くん, and 参親父 is only updated in ボタンOK_Click.
        If IsNothing(参親父.工程要素くん.出来高くん) Then
            仮出来高くん = Nothing
        Else
            '全てコピー
            仮出来高くん = 拡張.深コピ(Of 出来高曲線クラス)(参親父.工程要素くん.出来高くん)
        End If

        ' The spinners count rows from 1, so with 50 rows in 下行リスト the 100% row can go up to 49
        ' and the 0% row up to 50.
        N上行.Maximum = 参親父.工程要素くん.下行リスト.Count - 1
        N下行.Maximum = 参親父.工程要素くん.下行リスト.Count
        画面更新()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '出来高作成

        If Not IsNothing(仮出来高くん) Then
            If Not MsgBox("現在の出来高リストをクリアして、" & vbCrLf & "新しいリストを作成しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Return

        End If

        If N上行.Value > 参親父.工程要素くん.下行リスト.Count Then
            MsgBox("100％の上行が大きすぎます")
            Return
        End If

        If N下行.Value > 参親父.工程要素くん.下行リスト.Count Then
            MsgBox("0％の行が大きすぎます")
            Return
        End If
        ' The 100% row must lie above the 0% row, so the top row number must be strictly smaller.
        If N上行.Value >= N下行.Value Then
            MsgBox("100％の行は0％の行より小さくしてください")
            Return
        End If

        If D開始日.Value.Date.ToOADate >= D終了日.Value.ToOADate Then
            MsgBox("出来高の開始日は出来高の終了日よりも小さくしてください")
            Return
        End If

        ' Two dates in the same month and year are rejected, so the curve always spans at least
        ' one month boundary.
        If D開始日.Value.Date.Month = D終了日.Value.Date.Month AndAlso D開始日.Value.Year = D終了日.Value.Date.Year Then
            MsgBox("出来高の開始日と出来高の終了日は異なる月としてください")
            Return
        End If

        If D開始日.Value.Date.Day <> 1 Then
            MsgBox("開始日は１日を指定してください")
            Return
        End If

        If D終了日.Value.Date.Day <> 1 Then
            MsgBox("終了日は１日を指定してください")
            Return
        End If


        ' ToOADate counts days, so these checks compare whole days against the chart's print
        ' range.
        If D開始日.Value.Date.ToOADate < 参親父.アプリ設定.印刷開始日.デートタイム.ToOADate Then
            MsgBox("出来高の開始日が工程表の範囲に入っていません")
            Return
        End If

        ' The two days of slack let an end date on the first of the next month pass: with a print
        ' end of March 31 the limit is April 2, so April 1 is accepted.
        If D終了日.Value.Date.ToOADate > 参親父.アプリ設定.印刷終了日.デートタイム.ToOADate + 2 Then
            MsgBox("出来高の終了日が工程表の範囲に入っていません")
            Return
        End If


        仮出来高くん = New 出来高曲線クラス(D開始日.Value.Date, D終了日.Value.Date, N上行.Value, N下行.Value)


        画面更新()



    End Sub

    ''' <summary>
    ''' Closes without touching 参親父, so 変更しました stays False.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()


    End Sub


    Sub 画面更新()
        '今の出来高のリストよりは情報更新等々

        If IsNothing(仮出来高くん) Then
            'まだ作られていない

            Chずらす.Checked = False


            L説明.Visible = False
            ボタンOK.Visible = False
            DGV.Visible = False

            ' 俺月頭になる is applied to the values returned by 拡張.深コピ, not to the アプリ設定 objects
            ' themselves.
            Dim work1 = 拡張.深コピ(Of 日時クラス)(参親父.アプリ設定.印刷開始日)
            Dim work2 = 拡張.深コピ(Of 日時クラス)(参親父.アプリ設定.印刷終了日)
            work1.俺月頭になる()
            work2.俺月頭になる()

            D開始日.Value = work1.デートタイム
            D終了日.Value = work2.デートタイム
            ' Default rows are 2 for 100% and the second-to-last row for 0%.
            N上行.Value = 2
            N下行.Value = 参親父.工程要素くん.下行リスト.Count - 1

            数値更新()
            G設定.Visible = False

        Else

            Button1.Visible = False
            G設定.Visible = True
            L説明.Visible = True
            ボタンOK.Visible = True
            DGV.Visible = True


            ' The date pickers take the first and last entries, so this mode expects 出来高リスト to
            ' have at least one entry.
            D開始日.Value = 仮出来高くん.出来高リスト(0).デート
            D終了日.Value = 仮出来高くん.出来高リスト(仮出来高くん.出来高リスト.Count - 1).デート

            N上行.Maximum = 参親父.工程要素くん.下行リスト.Count - 1
            N下行.Maximum = 参親父.工程要素くん.下行リスト.Count

            ' Stored indexes are 0-based and the spinners are 1-based, so clamping 上行idx to
            ' Count-2 keeps 上行idx+1 within N上行.Maximum (Count-1), and likewise for 下行idx.
            If 仮出来高くん.上行idx > 参親父.工程要素くん.下行リスト.Count - 2 Then 仮出来高くん.上行idx = 参親父.工程要素くん.下行リスト.Count - 2
            If 仮出来高くん.下行idx > 参親父.工程要素くん.下行リスト.Count - 1 Then 仮出来高くん.下行idx = 参親父.工程要素くん.下行リスト.Count - 1

            N上行.Value = 仮出来高くん.上行idx + 1
            N下行.Value = 仮出来高くん.下行idx + 1

            N線太.Value = 仮出来高くん.出来高太さ
            C色.BackColor = 仮出来高くん.出来高色

            N線太実.Value = 仮出来高くん.オプ要注意_出来高太さ実
            C色実.BackColor = 仮出来高くん.オプ要注意_出来高色実

            Chずらす.Checked = 仮出来高くん.オプ要注意_ずらす
            ' The shift days are forced into 1 to 28: 0 becomes 20 and 35 becomes 28, which keeps
            ' the value inside Nずらす日数's range.
            If 仮出来高くん.オプ要注意_ずらす日数 < 1 Then 仮出来高くん.オプ要注意_ずらす日数 = 20
            If 仮出来高くん.オプ要注意_ずらす日数 > 28 Then 仮出来高くん.オプ要注意_ずらす日数 = 28

            Nずらす日数.Value = 仮出来高くん.オプ要注意_ずらす日数

            画面更新_表初期レイアウト()
            画面更新_テキスト更新()

        End If



    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch with three columns and one row per 出来高リスト entry, and
    ''' 画面更新_テキスト更新 fills it afterwards.
    ''' </summary>
    Sub 画面更新_表初期レイアウト()
        'セルスタイル

        DGV.Rows.Clear() : DGV.Columns.Clear()
        DGV.ColumnCount = 3

        'セル色々  書式設定
        Dim フォント_Z全体 = オーナー描画.フォント_Z全体
        Dim ns As New DataGridViewCellStyle
        ns.Font = フォント_Z全体
        ns.Alignment = DataGridViewContentAlignment.MiddleLeft
        ns.WrapMode = DataGridViewTriState.[False]
        ns.SelectionBackColor = Color.PowderBlue
        ns.SelectionForeColor = Color.Black
        DGV.DefaultCellStyle = ns

        DGV.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DGV.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        DGV.AllowUserToOrderColumns = False '順序入れ替え禁止
        DGV.AllowUserToAddRows = False '行追加禁止
        DGV.AllowUserToDeleteRows = False '行削除禁止　 
        DGV.AllowUserToResizeRows = False  '行高さの手動調整

        DGV.AllowUserToResizeColumns = False  '列幅の手動調整
        DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing : DGV.ColumnHeadersHeight = 30 '列見出し　手動調整無し　高さ30
        DGV.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing : DGV.RowHeadersWidth = 30 '行見出し　手動調整無し　幅30
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None '列　オートサイズ　無効
        DGV.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None  '行　オートサイズ　無効
        DGV.RowHeadersVisible = True '行の見出し　有効
        DGV.ColumnHeadersVisible = True '列の見出し　有効 
        DGV.ScrollBars = ScrollBars.Both     'スクロールバー常に表示
        DGV.GridColor = Color.Black  '罫線

        DGV.Columns(0).DefaultCellStyle.BackColor = Color.Silver  'セル薄い灰色

        For idx = 0 To 仮出来高くん.出来高リスト.Count - 1
            DGV.Rows.Add()
        Next

        For idx = 0 To 仮出来高くん.出来高リスト.Count - 1
            DGV.Rows(idx).Height = 20
        Next

        DGV.Columns(0).Width = 100
        DGV.Columns(1).Width = 100
        DGV.Columns(2).Width = 100


        For Each col As DataGridViewColumn In DGV.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable   '列ソート禁止 
            ' The date column is editable too, but ボタンOK_Click reads only columns 1 and 2, so
            ' edits to dates are discarded.
            col.ReadOnly = False
        Next

        DGV.Columns(0).HeaderText = "日付"
        DGV.Columns(1).HeaderText = "出来高（％）"
        DGV.Columns(2).HeaderText = "出来高実績（％）"



    End Sub

    Sub 画面更新_テキスト更新()

        For idx = 0 To 仮出来高くん.出来高リスト.Count - 1
            Dim 論処理 = 仮出来高くん.出来高リスト(idx)
            ' Row idx matches 出来高リスト(idx), and ボタンOK_Click relies on this when it writes values
            ' back.
            DGV(0, idx).Value = 論処理.デート.ToLongDateString
            DGV(1, idx).Value = 論処理.出来高
            DGV(2, idx).Value = 論処理.取扱注意_実施出来高

        Next


    End Sub



    ''' <summary>
    ''' The control values are copied into 仮出来高くん before the grid check. A rejected row leaves them
    ''' set there, but 参親父 still keeps its old curve.
    ''' </summary>
    Private Sub ボタンOK_Click(sender As Object, e As EventArgs) Handles ボタンOK.Click

        仮出来高くん.オプ要注意_ずらす = Chずらす.Checked
        仮出来高くん.オプ要注意_ずらす日数 = Nずらす日数.Value
        仮出来高くん.出来高太さ = N線太.Value
        仮出来高くん.出来高色 = C色.BackColor

        仮出来高くん.オプ要注意_出来高太さ実 = N線太実.Value
        仮出来高くん.オプ要注意_出来高色実 = C色実.BackColor


        仮出来高くん.上行idx = N上行.Value - 1
        仮出来高くん.下行idx = N下行.Value - 1

        '値変換コード↓
        For idx = 0 To 仮出来高くん.出来高リスト.Count - 1
            Dim 論処理 = 仮出来高くん.出来高リスト(idx)

            ' Every row is checked before anything is written. If row index 2 holds 120, the
            ' message reads "3行目…" and no list entry is changed.
            If 標準.判定数値かどうか(DGV(1, idx).Value) = False Then
                MsgBox((idx + 1).ToString & "行目の入力値が数値ではありません")
                Exit Sub
            End If
            ' The range test applies to the raw cell value, which is what gets stored below.
            If CDbl(DGV(1, idx).Value) > 100 Then
                MsgBox((idx + 1).ToString & "行目の入力値が100を超えています")
                Exit Sub
            End If

            If CDbl(DGV(1, idx).Value) < 0 Then
                MsgBox((idx + 1).ToString & "行目の入力値が0より小さいです")
                Exit Sub
            End If


            If 標準.判定数値かどうか(DGV(2, idx).Value) = False Then
                MsgBox((idx + 1).ToString & "行目の入力値が数値ではありません")
                Exit Sub
            End If
            If CDbl(DGV(2, idx).Value) > 100 Then
                MsgBox((idx + 1).ToString & "行目の入力値が100を超えています")
                Exit Sub
            End If

            If CDbl(DGV(2, idx).Value) < 0 Then
                MsgBox((idx + 1).ToString & "行目の入力値が0より小さいです")
                Exit Sub
            End If

        Next

        ' This runs only after every row in both columns passed the numeric and 0–100 checks.
        For idx = 0 To 仮出来高くん.出来高リスト.Count - 1
            Dim 論処理 = 仮出来高くん.出来高リスト(idx)
            論処理.出来高 = DGV(1, idx).Value
            論処理.取扱注意_実施出来高 = DGV(2, idx).Value
        Next


        参親父.工程要素くん.出来高くん = 仮出来高くん
        変更しました = True
        ' The caller sees the result through 変更しました and 参親父.工程要素くん.出来高くん.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Both spinners trigger this, although the hint text depends only on N上行.
    ''' </summary>
    Private Sub N上行_ValueChanged(sender As Object, e As EventArgs) Handles N上行.ValueChanged, N下行.ValueChanged
        数値更新()

    End Sub

    Sub 数値更新()

        ' These are hints at 10-row steps from the 100% row. With N上行 at 5 the label shows 15行目,
        ' 25行目 and 35行目.
        Dim 計算1 = (N上行.Value + 10).ToString
        Dim 計算2 = (N上行.Value + 20).ToString
        Dim 計算3 = (N上行.Value + 30).ToString

        Lおすすめ行目.Text = "※罫線と位置を合わせる場合10行単位で指定" & vbCrLf & 計算1 & "行目," & 計算2 & "行目," & 計算3 & "行目"

    End Sub

    Private Sub C色_MouseDown(sender As Object, e As MouseEventArgs) Handles C色.MouseDown
        Dim Cdg As ColorDialog = New ColorDialog
        ' The dialog starts from the stored colour in 仮出来高くん, not from what C色 shows now, so a
        ' colour picked earlier but not yet saved with OK is not preselected.
        Cdg.Color = 仮出来高くん.出来高色

        If Cdg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If Cdg.Color = Color.Empty Then
                Cdg.Color = System.Drawing.Color.Black  'コンボボックスは色なしが扱いにくいので黒
            End If


            ' Only the swatch changes here, and ボタンOK_Click copies C色.BackColor into 出来高色.
            C色.BackColor = Cdg.Color


        End If

    End Sub


    ''' <summary>
    ''' Works the same way as C色_MouseDown but for the actual-progress line colour, which is saved
    ''' to オプ要注意_出来高色実 on OK.
    ''' </summary>
    Private Sub C色実_MouseDown(sender As Object, e As MouseEventArgs) Handles C色実.MouseDown
        Dim Cdg As ColorDialog = New ColorDialog
        Cdg.Color = 仮出来高くん.オプ要注意_出来高色実

        If Cdg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If Cdg.Color = Color.Empty Then
                Cdg.Color = System.Drawing.Color.Black  'コンボボックスは色なしが扱いにくいので黒
            End If


            C色実.BackColor = Cdg.Color


        End If

    End Sub

End Class
