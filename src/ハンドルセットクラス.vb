''' <summary>
''' Keeps a pool of reusable handle objects and passes their events outward; a handle is free when
''' アクティブです is False.
''' </summary>
Public Class ハンドルセットクラス
    Public ハンドルリスト As List(Of ハンドルクラス)
    Public 参PB As オートシェイプPB
    Public 参パネル As Panel
    Public 参布袋 As 布袋クラス
    Public 参親父 As 親父クラス
    Public 更新する As Boolean = False
    ''' <summary>
    ''' Creates 15 free handles up front, so activation can reuse them.
    ''' </summary>
    Public Sub New(ByRef 引パネル As Panel, ByRef 引PB As オートシェイプPB)
        参パネル = 引パネル
        参PB = 引PB
        ハンドルリスト = New List(Of ハンドルクラス)
        '必要個数の空ハンドル生成
        Call 空ハンドル追加(15)
    End Sub
    ''' <summary>
    ''' Call this before ハンドルアクティブ化_重複チェックなし, which looks up the 布袋 through 参親父 rather than its own
    ''' 引親父 argument.
    ''' </summary>
    Public Sub 親父セット(ByRef 引親父 As 親父クラス)
        参親父 = 引親父
    End Sub
    ''' <summary> 全部クリア </summary>
    Public Sub クリア全部()
        For Each hd As ハンドルクラス In ハンドルリスト
            If hd.アクティブです Then
                hd.ハンドル非表示再初期化()
            End If
        Next
        ' The refresh event fires only when 更新する is True, and the flag is reset first, so one
        ' clear raises at most one refresh.
        If 更新する Then
            更新する = False
            RaiseEvent イベントパネル親パネル更新()
        End If
    End Sub
    ''' <summary> 大量モード 最初の空を選択 </summary>
    Public Sub ハンドルアクティブ化_大量モード(ByVal 引布袋 As 布袋クラス, 引親父 As 親父クラス)
        ' Uses the first free handle; if every handle is active, nothing is assigned and no handle
        ' is added.
        For I As Integer = 0 To ハンドルリスト.Count - 1
            If ハンドルリスト.Item(I).アクティブです = False Then
                'ここが一番最初に空のハンドル
                ハンドルリスト(I).セット布袋_大量用(引布袋, 引親父)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' A null or empty list does nothing; each id takes the no-duplicate-check path, so an id
    ''' listed twice occupies two handles.
    ''' </summary>
    Public Sub PBの選択IDリストをハンドルリストと同期(ByRef 引布袋idリスト As List(Of Integer), 引親父 As 親父クラス)
        If IsNothing(引布袋idリスト) = False Then
            If 引布袋idリスト.Count > 0 Then
                For I As Integer = 0 To 引布袋idリスト.Count - 1
                    Dim m_Id As Integer = 引布袋idリスト(I)
                    Call ハンドルアクティブ化_重複チェックなし(m_Id, 引親父)
                Next
            End If
        End If
    End Sub
    Public Event イベント写真ダイアログ呼出(ByVal 布袋ID As Integer)
    Public Event イベント安藤ログ追加(ByVal 文字列 As String)
    Public Sub 右クリック布袋(ByVal id As Integer, ByVal 図形です As Boolean)
        RaiseEvent イベントハンドル布袋右クリック(id, 図形です)
    End Sub
    ''' <summary> newする前のidはわかっているのでid指定 </summary>
    Public Sub ハンドルアクティブ化_重複チェックなし(ByVal 引id As Integer, 引親父 As 親父クラス)
        ' Negative ids are ignored, and an id with no matching 布袋 leaves all handles untouched.
        If 引id < 0 Then Exit Sub
        Dim m_布袋 As 布袋クラス = 参親父.工程要素くん.指定布袋(引id)
        If IsNothing(m_布袋) = False Then
            For I As Integer = 0 To ハンドルリスト.Count - 1
                If ハンドルリスト(I).アクティブです = False Then
                    ハンドルリスト(I).セット布袋(m_布袋, 引id, 引親父)
                    Exit For
                End If
            Next
        End If
    End Sub
    Friend Sub クリア_指定ハンドル(ID As Integer)
        For Each hd As ハンドルクラス In ハンドルリスト
            ' Reinitialises every handle whose 布袋ID matches, whether it is active or not.
            If hd.布袋ID = ID Then
                hd.ハンドル非表示再初期化()
            End If
        Next
    End Sub
    Friend Sub ハンドル追加_重複チェック有り(ID As Integer, 引親父 As 親父クラス)
        For Each hd As ハンドルクラス In ハンドルリスト
            ' Returns early if any handle, active or not, already holds this id.
            If hd.布袋ID = ID Then Exit Sub
        Next
        ハンドルアクティブ化_重複チェックなし(ID, 引親父)
    End Sub
    Friend Sub 空ハンドル追加(v As Integer)
        For I As Integer = 1 To v
            ' Each handle gets this set plus the shared panel and PB, and its four events are
            ' wired to the forwarding methods below.
            Dim m_ハンドル As New ハンドルクラス(Me, 参パネル, 参PB)
            AddHandler m_ハンドル.イベント写真ダイアログ呼出, AddressOf 写真ダイアログ呼出
            AddHandler m_ハンドル.イベントハンドル右クリック, AddressOf 右クリック布袋
            AddHandler m_ハンドル.イベント安藤ログ追加, AddressOf 安藤ログ追加
            AddHandler m_ハンドル.他のラベル全消し, AddressOf 他のラベル全消し
            ハンドルリスト.Add(m_ハンドル)
        Next
    End Sub
    ''' <summary> 布袋ID指す </summary>
    Public Sub 写真ダイアログ呼出(ByVal 布袋ID As Integer)
        RaiseEvent イベント写真ダイアログ呼出(布袋ID)
    End Sub
    ''' <summary> 布袋ID指す </summary>
    Public Sub 他のラベル全消し(ByVal 布袋ID As Integer)
        For Each hd As ハンドルクラス In ハンドルリスト
            If hd.アクティブです = True Then
                ' Hides every active handle except those showing the given id.
                If hd.参布袋.布袋ID <> 布袋ID Then
                    hd.ハンドル非表示再初期化()
                End If
            End If
        Next
    End Sub
    Public Sub 安藤ログ追加(ByVal 文字列 As String)
        RaiseEvent イベント安藤ログ追加(文字列)
    End Sub
    Public Event イベントパネル親パネル更新()

    Public Event イベントハンドル布袋右クリック(id As Integer, 図形です As Boolean)

End Class
