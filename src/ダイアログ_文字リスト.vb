''' <summary>
''' Shows the row element's string list as tree nodes so the user can pick one entry; the caller
''' reads the public fields after the dialog closes. Clicking a node stores its text in 決定文字列 and
''' sets 変更しました. Button2 sets 直接編集する instead. Button1 opens a memo editor on the same row element,
''' and the tree is rebuilt from its list if that editor reports a change.
''' </summary>
Public Class ダイアログ_文字リスト

    Public 変更しました As Boolean = False
    Public 決定文字列 As String = ""

    Public 直接編集する As Boolean = False

    Public 参行要素 As 行要素クラス

    Sub New(ByRef 引行要素 As 行要素クラス)

        InitializeComponent()

        参行要素 = 引行要素

        画面更新()

    End Sub

    Private Sub Bキャンセル_Click(sender As Object, e As EventArgs) Handles Bキャンセル.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to TreeView4, the only tree the dialog fills.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView4.NodeMouseClick
        決定文字列 = e.Node.Text

        変更しました = True

        Me.Close()

    End Sub

    Public Sub 画面更新()

        Me.TreeView4.Nodes.Clear()

        ' A row with no list yet gets three placeholder strings, written onto the row element
        ' itself rather than a local copy.
        If IsNothing(参行要素.文字リスト) Then

            参行要素.文字リスト = New List(Of String)
            参行要素.文字リスト.Add("文字列１")
            参行要素.文字リスト.Add("文字列２")
            参行要素.文字リスト.Add("文字列３")

        End If

        If 参行要素.文字リスト.Count = 0 Then Exit Sub

        For i1 As Integer = 0 To 参行要素.文字リスト.Count - 1
            Dim 仮ノード As New TreeNode
            仮ノード.Text = 参行要素.文字リスト(i1)
            Me.TreeView4.Nodes.Add(仮ノード)

        Next

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim 仮ダイアログ = New ダイアログ_リスト用メモ帳(参行要素)
        仮ダイアログ.ShowDialog()

        If 仮ダイアログ.変更しました = True Then
            画面更新()

        End If
        仮ダイアログ.Dispose()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        直接編集する = True

        Me.Close()

    End Sub
End Class
