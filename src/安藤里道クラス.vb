''' <summary>
''' Keeps two histories of 安藤里道構造体 entries, newest at index 0 and each capped at ログ保管数. ログ追加 records
''' a step and empties 里道リスト. 安藤実行 gives the state below the newest entry to 参大親分.安藤里道実行 and moves
''' the newest entry to 里道リスト. 里道実行 reapplies the head of 里道リスト and moves it back, and 今文字 holds the
''' latest step text.
''' </summary>
Public Class 安藤里道クラス
    Public 安藤リスト As List(Of 安藤里道構造体)
    Public 里道リスト As List(Of 安藤里道構造体)
    Public 今文字 As String = ""
    Private 参大親分 As 親父クラス    'テストのため、外部変数にする
    ''' <summary>
    ''' Both lists share this cap: an insert that brings a list to 31 entries drops its oldest one,
    ''' which is the last index.
    ''' </summary>
    Private ログ保管数 As Integer = 30
    Public Sub New(ByRef 引親分 As 親父クラス)
        参大親分 = 引親分
        Call 初期化()
    End Sub
    Public Sub 初期化()
        安藤リスト = New List(Of 安藤里道構造体)
        里道リスト = New List(Of 安藤里道構造体)
        今文字 = ""
    End Sub
    Public Sub 安藤リスト追加(引安藤 As 安藤里道構造体)
        Dim 安藤構造 As 安藤里道構造体 = 拡張.深コピ(Of 安藤里道構造体)(引安藤)
        Call 安藤リスト.Insert(0, 安藤構造)
        If 安藤リスト.Count > ログ保管数 Then
            Call 安藤リスト.RemoveAt(安藤リスト.Count - 1)
        End If
    End Sub
    Public Sub 里道リスト追加(引安藤 As 安藤里道構造体)
        Dim 安藤構造 As 安藤里道構造体 = 拡張.深コピ(Of 安藤里道構造体)(引安藤)
        Call 里道リスト.Insert(0, 安藤構造)
        If 里道リスト.Count > ログ保管数 Then
            Call 里道リスト.RemoveAt(里道リスト.Count - 1)
        End If
    End Sub
    Public Sub ログ追加(引工程要素 As 工程要素クラス, 引説明文 As String)
        Dim 工程要素 As 工程要素クラス = 拡張.深コピ(Of 工程要素クラス)(引工程要素)
        Dim 安藤里道 As New 安藤里道構造体(工程要素, 引説明文)
        今文字 = 引説明文
        Call Me.安藤リスト追加(安藤里道)
        ' Recording a new step discards any pending redo entries.
        If 里道リスト.Count <> 0 Then
            里道リスト = New List(Of 安藤里道構造体)
        End If
    End Sub
    Public Sub 安藤実行()
        If 安藤リスト.Count <= 1 Then Exit Sub  '取消対象なし
        今文字 = "「" & 安藤リスト(0).説明文 & "」の取り消し"
        ' Index 1 is the state before the newest step, so applying it reverses index 0.
        Call 参大親分.安藤里道実行(安藤リスト(1))
        Call 里道リスト追加(安藤リスト(0))
        Call 安藤リスト.RemoveAt(0)
    End Sub
    Public Sub 里道実行()
        If 里道リスト.Count = 0 Then Exit Sub   '取消対象なし
        今文字 = "「" & 里道リスト(0).説明文 & "」のやり直し"
        ' Unlike 安藤実行, this applies the head entry itself.
        Call 参大親分.安藤里道実行(里道リスト(0))
        Call Me.安藤リスト追加(里道リスト(0))
        Call 里道リスト.RemoveAt(0)
    End Sub
    Public ReadOnly Property 文字列リスト As String
        Get
            ' The text starts with both counts, then lists each list's 説明文 newest first.
            Dim 文字列 As String = "■安藤■" & 安藤リスト.Count & "■里道■" & 里道リスト.Count
            文字列 &= vbCrLf & "安藤リスト"
            For Each 構造体 In 安藤リスト
                文字列 &= vbCrLf & 構造体.説明文
            Next
            文字列 &= vbCrLf & "里道リスト"
            For Each 構造体 In 里道リスト
                文字列 &= vbCrLf & 構造体.説明文
            Next
            Return 文字列
        End Get
    End Property
End Class
<Serializable>
Public Class 安藤里道構造体
    Public ノード As 工程要素クラス
    Public 説明文 As String
    Public Sub New(引ノード As 工程要素クラス, 引説明文 As String)
        ノード = 引ノード
        説明文 = 引説明文
    End Sub
End Class
