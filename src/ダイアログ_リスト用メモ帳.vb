''' <summary>
''' Dialog that shows a row element's string list one item per line and, on OK, replaces that list
''' with the one 標準.文字列リスト取得_テキストから builds from the text. It writes through the shared 参行要素
''' reference, and callers check 変更しました afterwards.
''' </summary>
Public Class ダイアログ_リスト用メモ帳

    Public 変更しました = False '呼び出し元は適宜参照してください
    Public 決定文字列 As String = ""
    Public 参行要素 As 行要素クラス

    Public Sub New(ByRef 引行要素 As 行要素クラス)

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期処理をこの下に記述

        ''すでにデータが登録されている場合


        参行要素 = 引行要素
        ' A missing list becomes an empty one.
        If IsNothing(参行要素.文字リスト) Then
            参行要素.文字リスト = New List(Of String) From {
            }
        Else
            If 参行要素.文字リスト.Count = 0 Then Exit Sub
            Dim 文字 As String = ""
            For 回数 = 0 To 参行要素.文字リスト.Count - 1
                ' Empty leading items are dropped, so {"","b"} shows as "b".
                If 文字 = "" Then
                    文字 = 参行要素.文字リスト(回数)
                Else
                    文字 += vbCrLf & 参行要素.文字リスト(回数)
                End If
            Next
            Tx1.Text = 文字
        End If
    End Sub

    Private Sub Bキャンセル_Click(sender As Object, e As EventArgs) Handles Bキャンセル.Click

        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles BOK.Click
        ' Empty text blocks OK, so the list cannot be cleared here.
        If Tx1.Text = "" Then
            MsgBox("リストが空白です")
            Exit Sub
        End If

        Dim リスト As New List(Of String)
        リスト = 標準.文字列リスト取得_テキストから(Tx1.Text)


        If Not IsNothing(リスト) Then

            ' A null or empty result keeps the old list, yet 変更しました is still set.
            If リスト.Count > 0 Then
                参行要素.文字リスト = リスト
            End If

        End If


        変更しました = True
        Close()
    End Sub
End Class
