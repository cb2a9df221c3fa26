''' <summary>
''' A grid cell given as a row and a column, where a negative part means no cell.
''' </summary>
<Serializable> Public Class 行列番号クラス

    Public 行 As Integer = -1
    Public 列 As Integer = -1
    ''' <summary>
    ''' Default property: a(b) is True when both row and column match.
    ''' </summary>
    ReadOnly Default Public Property 判定同じ(ByVal 引行列 As 行列番号クラス) As Boolean
        Get
            If Me.行 <> 引行列.行 Then Return False
            If Me.列 <> 引行列.列 Then Return False
            Return True
        End Get
    End Property

    Public ReadOnly Property ヌルです
        Get
            If Me.行 < 0 Then Return True
            If Me.列 < 0 Then Return True
            If Me.行 >= 0 And Me.列 >= 0 Then Return False
            Return True
        End Get
    End Property

    ''' <summary>
    ''' The column comes first, then the row.
    ''' </summary>
    Public Sub New(ByVal 引列 As Integer, ByVal 引行 As Integer)
        Me.行 = 引行
        Me.列 = 引列
    End Sub

End Class
