''' <summary>
''' Turns the range between two corner cells into selection lists for one of six grids, and moves a
''' single-cell selection one step in any direction. The selection is held in three lists owned by
''' the caller (left, middle, right). The move functions treat the first non-empty list, tested in
''' that order, as the active grid. They clamp the new position to that grid's bounds, then replace
''' that list with just the new cell and also return it through カレントセル.
''' </summary>
Module 行列セット
    ''' <summary>
    ''' Always starts by replacing all five ByRef lists with new empty ones, so a False return
    ''' leaves them empty. It returns False when either corner is null, and for 左上 and 右上. Corners
    ''' may come in any order: start (列3, 行5) and end (列1, 行2) give columns 1..3 and rows 2..5,
    ''' which is 12 cells in row-major order.
    ''' </summary>
    Public Function セット_セル選択リスト(ByVal 開始行列 As 行列番号クラス, ByVal 終了行列 As 行列番号クラス, ByVal どれ As 宣言.種どのDGV, ByRef 選択列リスト As List(Of Integer), ByRef 選択行リスト As List(Of Integer), ByRef 選択セルリスト左 As List(Of 行列番号クラス), ByRef 選択セルリスト中 As List(Of 行列番号クラス), ByRef 選択セルリスト右 As List(Of 行列番号クラス)) As Boolean

        選択列リスト = New List(Of Integer)
        選択行リスト = New List(Of Integer)
        選択セルリスト左 = New List(Of 行列番号クラス)
        選択セルリスト中 = New List(Of 行列番号クラス)
        選択セルリスト右 = New List(Of 行列番号クラス)

        If 開始行列.ヌルです Then Return False
        If 終了行列.ヌルです Then Return False

        ' 列
        Dim 始列 As Integer
        Dim 終列 As Integer
        ' Orders the corners so 始列 <= 終列; equal columns give a one-column range.
        If 開始行列.列 < 終了行列.列 Then
            始列 = 開始行列.列
            終列 = 終了行列.列
        Else
            始列 = 終了行列.列
            終列 = 開始行列.列
        End If

        ' 行
        Dim 始行 As Integer
        Dim 終行 As Integer
        If 開始行列.行 < 終了行列.行 Then
            始行 = 開始行列.行
            終行 = 終了行列.行
        Else
            始行 = 終了行列.行
            終行 = 開始行列.行
        End If

        Select Case どれ
            Case 宣言.種どのDGV.左上
                Return False
            Case 宣言.種どのDGV.中上
                ' The upper middle grid selects whole columns: each column index in the range goes
                ' to 選択列リスト, and rows are ignored.
                For 現在行 = 始列 To 終列
                    選択列リスト.Add(現在行)
                Next
                Return True
            Case 宣言.種どのDGV.右上
                Return False
            Case 宣言.種どのDGV.左下
                ' Column 0 on either corner selects whole rows instead of cells; otherwise both
                ' columns are at least 1, so the cell range never includes column 0.
                If 開始行列.列 = 0 Or 終了行列.列 = 0 Then
                    For 現在行 = 始行 To 終行
                        選択行リスト.Add(現在行)
                    Next
                    Return True
                Else
                    For 現在行 = 始行 To 終行
                        For 現在列 = 始列 To 終列
                            Dim 行列 As New 行列番号クラス(現在列, 現在行)
                            選択セルリスト左.Add(行列)
                        Next
                    Next
                    Return True
                End If
            Case 宣言.種どのDGV.中下
                For 現在行 = 始行 To 終行
                    For 現在列 = 始列 To 終列
                        Dim 行列 As New 行列番号クラス(現在列, 現在行)
                        選択セルリスト中.Add(行列)
                    Next
                Next
                Return True
            Case 宣言.種どのDGV.右下
                For 現在行 = 始行 To 終行
                    For 現在列 = 始列 To 終列
                        Dim 行列 As New 行列番号クラス(現在列, 現在行)
                        選択セルリスト右.Add(行列)
                    Next
                Next
                Return True
        End Select
        ' Reached only for a どれ value that no case names.
        Return False
    End Function

    ''' <summary>
    ''' The upper bound differs per grid: the left grid uses 左下列リスト表示列数 itself, while the middle and
    ''' right grids use a count minus one. The step starts from the cell that 行列リストto左上行列 returns
    ''' for the active list, and a multi-cell selection becomes that single moved cell.
    ''' </summary>
    Public Function 窓判定_セル右に移動_選択リスト更新(ByRef リスト左 As List(Of 行列番号クラス), ByRef リスト中 As List(Of 行列番号クラス), ByRef リスト右 As List(Of 行列番号クラス), ByRef カレントセル As 行列番号クラス, ByRef 引親父 As 親父クラス) As Boolean

        Dim 最大列 As Integer
        Dim バッファ行列 As 行列番号クラス
        Dim 代入リスト As New List(Of 行列番号クラス)
        Select Case True


            Case リスト左.Count > 0
                代入リスト = リスト左
                最大列 = 引親父.アプリ設定.左下列リスト表示列数
            Case リスト中.Count > 0
                代入リスト = リスト中
                最大列 = 引親父.工程要素くん.中列リスト.Count - 1

            Case リスト右.Count > 0
                代入リスト = リスト右
                最大列 = 引親父.アプリ設定.右下枠リスト表示列数 - 1
            Case Else
                Return False
        End Select
        バッファ行列 = 共有メモリ.行列リストto左上行列(代入リスト)
        ' Clamped, not wrapped: with 最大列 = 4, column 4 stays 4 and the call still returns True.
        Dim 新規列 As Integer = バッファ行列.列 + 1
        If 新規列 > 最大列 Then 新規列 = 最大列
        Dim 新規行列 As New 行列番号クラス(新規列, バッファ行列.行)
        カレントセル = 新規行列
        ' Re-tests in the same order as the first Select; no list has changed yet, so it reaches
        ' the same branch. The caller's variable then points at a fresh one-element list, and the
        ' other two lists are untouched.
        Select Case True
            Case リスト左.Count > 0
                リスト左 = New List(Of 行列番号クラス)
                リスト左.Add(新規行列)
                Return True
            Case リスト中.Count > 0
                リスト中 = New List(Of 行列番号クラス)
                リスト中.Add(新規行列)
                Return True
            Case リスト右.Count > 0
                リスト右 = New List(Of 行列番号クラス)
                リスト右.Add(新規行列)
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Mirror of the right move with only a lower bound: the left grid stops at column 1 and the
    ''' others at column 0, so column 1 in the left grid stays 1.
    ''' </summary>
    Public Function 窓判定_セル左に移動_選択リスト更新(ByRef リスト左 As List(Of 行列番号クラス), ByRef リスト中 As List(Of 行列番号クラス), ByRef リスト右 As List(Of 行列番号クラス), ByRef カレントセル As 行列番号クラス) As Boolean
        Dim 最低列 As Integer
        Dim バッファ行列 As 行列番号クラス
        Dim 代入リスト As New List(Of 行列番号クラス)
        Select Case True


            Case リスト左.Count > 0
                代入リスト = リスト左
                最低列 = 1
            Case リスト中.Count > 0
                代入リスト = リスト中
                最低列 = 0
            Case リスト右.Count > 0
                代入リスト = リスト右
                最低列 = 0
            Case Else
                Return False
        End Select
        バッファ行列 = 共有メモリ.行列リストto左上行列(代入リスト)
        Dim 新規列 As Integer = バッファ行列.列 - 1
        If 新規列 < 最低列 Then 新規列 = 最低列
        Dim 新規行列 As New 行列番号クラス(新規列, バッファ行列.行)
        カレントセル = 新規行列
        Select Case True
            Case リスト左.Count > 0
                リスト左 = New List(Of 行列番号クラス)
                リスト左.Add(新規行列)
                Return True
            Case リスト中.Count > 0
                リスト中 = New List(Of 行列番号クラス)
                リスト中.Add(新規行列)
                Return True
            Case リスト右.Count > 0
                リスト右 = New List(Of 行列番号クラス)
                リスト右.Add(新規行列)
                Return True
            Case Else
                Return False
        End Select
    End Function

    Public Function 窓判定_セル下に移動_選択リスト更新(ByRef リスト左 As List(Of 行列番号クラス), ByRef リスト中 As List(Of 行列番号クラス), ByRef リスト右 As List(Of 行列番号クラス), ByRef カレントセル As 行列番号クラス, ByRef 引親父 As 親父クラス) As Boolean
        ' One row limit serves all three grids. If 下行リスト is empty, the limit is -1 and the new row
        ' clamps to -1, which ヌルです reports as null.
        Dim 最大行 As Integer = 引親父.工程要素くん.下行リスト.Count - 1
        Dim バッファ行列 As 行列番号クラス
        Dim 代入リスト As New List(Of 行列番号クラス)
        Console.WriteLine("１")
        Select Case True
            Case リスト左.Count > 0
                代入リスト = リスト左
            Case リスト中.Count > 0
                代入リスト = リスト中
            Case リスト右.Count > 0
                代入リスト = リスト右
            Case Else
                Console.WriteLine("２")
                Return False
        End Select
        Console.WriteLine("３")
        バッファ行列 = 共有メモリ.行列リストto左上行列(代入リスト)

        ' The column is kept and only the row advances; row 7 with 最大行 = 7 stays 7.
        Dim 新規行 As Integer = バッファ行列.行 + 1

        If 新規行 > 最大行 Then 新規行 = 最大行
        Dim 新規行列 As New 行列番号クラス(バッファ行列.列, 新規行)
        カレントセル = 新規行列
        Console.WriteLine("４")
        Select Case True
            Case リスト左.Count > 0
                リスト左 = New List(Of 行列番号クラス)
                リスト左.Add(新規行列)
                Return True
            Case リスト中.Count > 0
                リスト中 = New List(Of 行列番号クラス)
                リスト中.Add(新規行列)
                Return True
            Case リスト右.Count > 0
                リスト右 = New List(Of 行列番号クラス)
                リスト右.Add(新規行列)
                Return True
            Case Else
                Console.WriteLine("５")
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Row 0 is the floor for every grid, so no settings object is needed.
    ''' </summary>
    Public Function 窓判定_セル上に移動_選択リスト更新(ByRef リスト左 As List(Of 行列番号クラス), ByRef リスト中 As List(Of 行列番号クラス), ByRef リスト右 As List(Of 行列番号クラス), ByRef カレントセル As 行列番号クラス) As Boolean

        Dim 最小行 As Integer = 0
        Dim バッファ行列 As 行列番号クラス
        Dim 代入リスト As New List(Of 行列番号クラス)
        Select Case True
            Case リスト左.Count > 0
                代入リスト = リスト左
            Case リスト中.Count > 0
                代入リスト = リスト中
            Case リスト右.Count > 0
                代入リスト = リスト右
            Case Else
                Return False
        End Select
        バッファ行列 = 共有メモリ.行列リストto左上行列(代入リスト)
        Dim 新規行 As Integer = バッファ行列.行 - 1
        If 新規行 < 最小行 Then 新規行 = 最小行
        Dim 新規行列 As New 行列番号クラス(バッファ行列.列, 新規行)
        カレントセル = 新規行列

        Select Case True
            Case リスト左.Count > 0
                リスト左 = New List(Of 行列番号クラス)
                リスト左.Add(新規行列)
                Return True
            Case リスト中.Count > 0
                リスト中 = New List(Of 行列番号クラス)
                リスト中.Add(新規行列)
                Return True
            Case リスト右.Count > 0
                リスト右 = New List(Of 行列番号クラス)
                リスト右.Add(新規行列)
                Return True
            Case Else
                Return False
        End Select
    End Function
End Module
