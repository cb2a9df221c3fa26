''' <summary>
''' Startup dialog that closes after setting at most one public flag for the caller to read: 作成する
''' from Button1, ファイル選びます from BTN開く, or ファイル開きます together with 決定ファイルパス from double-clicking a
''' recent file. Button2 closes with every flag left False. 最近使ったファイルセット should be called before
''' showing, to enlarge the form and fill the list.
''' </summary>
Public Class なにするダイアログ
    Public 作成する As Boolean = False
    Public ファイル開きます As Boolean = False
    Public 決定ファイルパス As String = ""
    Public ファイル選びます As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Compact size without the recent-files list; 最近使ったファイルセット enlarges the height to 600.
        Me.Height = 152
        Me.Width = 779
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        作成する = True
        Me.Close()
    End Sub

    Friend Sub 最近使ったファイルセット(最近使ったファイルリスト As List(Of String))
        Me.Height = 600
        Me.Width = 779
        Lファイルリスト.View = System.Windows.Forms.View.Details
        Dim c As System.Windows.Forms.ColumnHeader
        c = New System.Windows.Forms.ColumnHeader
        Dim c2 As System.Windows.Forms.ColumnHeader
        c2 = New System.Windows.Forms.ColumnHeader
        c.Text = ("ファイル名")
        c.Width = 350
        c2.Text = ("ファイルパス")
        c2.Width = 1000
        '配列を作成する
        Dim lvwColHead() As System.Windows.Forms.ColumnHeader
        lvwColHead = New System.Windows.Forms.ColumnHeader() {c, c2}
        '列ヘッダの追加
        Lファイルリスト.Columns.AddRange(lvwColHead)

        For Each ファイル名 As String In 最近使ったファイルリスト
            Dim li As New ListViewItem()
            'Tagプロパティにみえない情報、Textプロパティに表示される情報、サブアイテムにそれ以外を持つ
            li.Tag = ファイル名
            li.Text = 標準.文字列_拡張子有りファイル名(ファイル名)
            li.SubItems.Add(ファイル名)
            Lファイルリスト.Items.Add(li)
        Next

    End Sub


    Private Sub Lファイルリスト_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Lファイルリスト.MouseDoubleClick
        'ダブルクリックでOK
        Dim selectItem As ListView.SelectedListViewItemCollection = Lファイルリスト.SelectedItems
        ' A double-click with nothing selected does nothing.
        If selectItem.Count < 1 Then
            Exit Sub
        End If

        Dim Path As String = selectItem(0).Tag
        ' An empty path keeps the dialog open and shows a message instead of returning.
        If Path <> "" Then
            決定ファイルパス = Path
            ファイル開きます = True
            Me.Close()
        Else
            MsgBox("ファイルが見つかりませんでした")
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BTN開く.Click
        ファイル選びます = True
        Me.Close()

    End Sub
End Class
