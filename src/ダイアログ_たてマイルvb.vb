''' <summary>
''' Dialog for viewing, adding, editing, deleting and clearing the emphasis vertical lines stored as
''' 進捗線クラス objects in 参親父.工程要素くん.オプ注意_たてマイルリスト. 画面更新 rebuilds the ListView from that list and tags
''' each row with its list index. A mouse-up on a single row stores that index in 選択idx and opens
''' the context menu, whose edit and delete commands act on it. Line settings come from a ダイアログ_進捗
''' dialog and are applied through 参親父's 強調たて線追加 and 強調たて線削除idx指定, and any change sets the public
''' flag 変更しました.
''' </summary>
Public Class ダイアログ_たてマイルvb

    Private 参親父 As 親父クラス
    Public 変更しました As Boolean = False
    Dim 工程表開始日 As DateTime
    ''' <summary>
    ''' Index into オプ注意_たてマイルリスト of the row last chosen; 画面更新 renumbers the rows, so it matches only
    ''' the list as it was when the row was clicked.
    ''' </summary>
    Dim 選択idx As Integer

    Public Sub New(ByRef 引親父 As 親父クラス, 引開始日 As DateTime)


        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        工程表開始日 = 引開始日
        画面更新()
        ' Details view is needed for the column headers built in 画面更新 to show.
        Lリスト.View = View.Details


    End Sub

    ''' <summary>
    ''' Removes the entry at 選択idx through 参親父, then redraws so the Tag indices match the shorter
    ''' list.
    ''' </summary>
    Public Sub コマンド既存削除()
        Dim Dum = 参親父.工程要素くん.オプ注意_たてマイルリスト.Item(選択idx)

        参親父.強調たて線削除idx指定(選択idx)
        変更しました = True


        画面更新()
    End Sub
    Public Sub コマンド既存編集()
        Dim f2 As ダイアログ_進捗
        f2 = New ダイアログ_進捗(参親父, False)

        Dim Dum = 参親父.工程要素くん.オプ注意_たてマイルリスト.Item(選択idx)
        Dim 名前 As String = Dum.オプ要注意_名前

        f2.たて線_既存変更時の初期値セット(Dum)

        f2.ShowDialog()

        ' An edit replaces the entry: the old one is removed by index and a new 進捗線クラス is built
        ' from the dialog's results, keeping only the old name.
        If f2.強調たて線決定しました = True Then

            参親父.強調たて線削除idx指定(選択idx)
            変更しました = True
            Dim 進捗線 As New 進捗線クラス
            進捗線.オプ要注意_強調たて線です = True
            進捗線.線太 = f2.決定幅
            進捗線.進捗線基準日 = f2.決定日付
            進捗線.線色 = f2.決定色
            進捗線.半透明にする = f2.決定透過する
            進捗線.オプ要注意_名前 = 名前
            参親父.強調たて線追加(進捗線)
            画面更新()

        End If

    End Sub

    Public Sub コマンド新規追加()

        Dim f2 As ダイアログ_進捗
        f2 = New ダイアログ_進捗(参親父, False)

        ' New lines open the dialog at the schedule start date passed to the constructor.
        f2.セット日付(工程表開始日)

        f2.ShowDialog()
        If f2.強調たて線決定しました = True Then
            変更しました = True
            Dim Dum As New 進捗線クラス
            Dum.オプ要注意_強調たて線です = True

            Dum.線太 = f2.決定幅
            Dum.進捗線基準日 = f2.決定日付
            Dum.線色 = f2.決定色
            Dum.半透明にする = f2.決定透過する


            ' The label is optional; if chosen, the text becomes the line's name and is also
            ' inserted as a separate label at the line's date and colour.
            If MsgBox("強調線に縦書きのテキストを挿入しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim 入力テキスト As String = InputBox("ラベルの文字を入力", "ラベルの文字を入力")
                Dum.オプ要注意_名前 = 入力テキスト
                参親父.強調たて線ラベル挿入(入力テキスト, Dum.進捗線基準日, Dum.線色)

            End If

            参親父.強調たて線追加(Dum)

            画面更新()
        End If


    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        コマンド新規追加()
    End Sub


    Public Sub 画面更新()
        ' Clear removes the columns as well as the rows, so the headers are rebuilt on every
        ' refresh.
        Lリスト.Clear()

        Dim A1 As New ColumnHeader
        Dim A2 As New ColumnHeader
        Dim A3 As New ColumnHeader
        Dim A4 As New ColumnHeader


        A2.Text = "日付"
        A1.Text = "たて線の名前"
        A3.Text = "線の幅"
        A4.Text = "半透明にするか"

        A2.Width = 100
        A1.Width = 200
        A3.Width = 50
        A4.Width = 100


        ' The date column is added first, so the date is the item's own Text, and the name, width
        ' and transparency sub-items follow in the same order.
        Lリスト.Columns.Add(A2)
        Lリスト.Columns.Add(A1)
        Lリスト.Columns.Add(A3)
        Lリスト.Columns.Add(A4)

        ' A missing list is replaced with an empty one, so the Count and Item calls below and in
        ' the commands have a list to use.
        If IsNothing(参親父.工程要素くん.オプ注意_たてマイルリスト) = True Then
            参親父.工程要素くん.オプ注意_たてマイルリスト = New List(Of 進捗線クラス)
        End If

        If 参親父.工程要素くん.オプ注意_たてマイルリスト.Count > 0 Then

            For ct As Integer = 0 To 参親父.工程要素くん.オプ注意_たてマイルリスト.Count - 1

                Dim DUM As 進捗線クラス = 参親父.工程要素くん.オプ注意_たてマイルリスト.Item(ct)
                Dim itm As New ListViewItem
                itm.Text = DUM.進捗線基準日.ToShortDateString
                itm.ForeColor = DUM.線色
                itm.SubItems.Add(DUM.オプ要注意_名前)
                itm.SubItems.Add(CStr(DUM.線太))
                If DUM.半透明にする = True Then itm.SubItems.Add("半透明にする") Else itm.SubItems.Add("半透明にしない")

                ' The Tag holds the list index; the third line gets Tag 2, which the mouse-up
                ' handler copies into 選択idx.
                itm.Tag = ct

                Lリスト.Items.Add(itm)


            Next

        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If MsgBox("強調たて線を全てクリアしますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            変更しました = True
            参親父.工程要素くん.強調たて線初期化()
            画面更新()
            ' The message warns that inserted label text stays after the lines are cleared.
            MsgBox("削除しました" & vbCrLf & vbCrLf & "テキストを挿入している場合、テキストは削除されません" & vbCrLf & "手動で削除してください")
        End If

    End Sub

    Private Sub ボタンOK_Click(sender As Object, e As EventArgs) Handles ボタンOK.Click
        Me.Close()

    End Sub

    Private Sub Lリスト_MouseUp(sender As Object, e As MouseEventArgs) Handles Lリスト.MouseUp
        ' The menu opens only when exactly one row is selected, so edit and delete act on a single
        ' index.
        If Lリスト.SelectedItems.Count = 1 Then
            選択idx = CInt(Lリスト.SelectedItems.Item(0).Tag)

            呼出コマンドCMS()
        End If

    End Sub

    Private Sub 編集ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 編集ToolStripMenuItem.Click
        コマンド既存編集()
    End Sub

    Private Sub 削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 削除ToolStripMenuItem.Click
        If MsgBox("削除しますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            コマンド既存削除()
        End If
    End Sub

    Private Sub 新規挿入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 新規挿入ToolStripMenuItem.Click
        コマンド新規追加()
    End Sub


    Public Sub 呼出コマンドCMS()

        Dim posX As Integer
        Dim posY As Integer
        ' Cursor.Position is in screen coordinates, which is what the context menu's Show(Point)
        ' takes.
        With Cursor.Position
            posX = .X
            posY = .Y
        End With

        CMS編集.Show(New System.Drawing.Point(posX, posY))

    End Sub

End Class
