''' <summary>
''' Pairs a left and a right single cell in one row, with the left cell at a fixed width. It is used
''' as one row of 表枠. The column index selects the cell, 0 for left and anything else for right, and
''' the row index is passed through unused.
''' </summary>
<Serializable()>
Public Class タイトル枠クラス_左右枠
    ''' <summary>
    ''' Zero means automatic height in 表枠.各行高, and a nonzero value is a fixed height in millimetres.
    ''' </summary>
    Public 指定高M As Integer
    Public 左セル As New タイトル枠クラス_単枠
    Public 右セル As New タイトル枠クラス_単枠

    Public Function 画像IDありました(ByVal 仮ID As Integer) As Boolean
        If Me.左セル.画像IDありました(仮ID) Then Return True
        If Me.右セル.画像IDありました(仮ID) Then Return True
        Return False
    End Function
    Public Function 取得文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As テキスト情報クラス
        Select Case 仮列
            Case 0
                Return 左セル.取得文字情報(仮列, 仮行)
            Case Else
                Return 右セル.取得文字情報(仮列, 仮行)
        End Select
    End Function
    Public Sub セット文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字情報 As テキスト情報クラス)
        Select Case 仮列
            Case 0
                左セル.セット文字情報(仮列, 仮行, 引文字情報)
            Case Else
                右セル.セット文字情報(仮列, 仮行, 引文字情報)
        End Select
    End Sub
    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String)
        Select Case 仮列
            Case 0
                左セル.セット文字(仮列, 仮行, 引文字列)
            Case Else
                右セル.セット文字(仮列, 仮行, 引文字列)
        End Select
    End Sub
    Public Property 文字列左 As String
        Get
            Return 左セル.文字列
        End Get
        Set(value As String)
            左セル.文字列 = value
        End Set
    End Property

    Public Property 文字列右 As String
        Get
            Return 右セル.文字列
        End Get
        Set(value As String)
            右セル.文字列 = value
        End Set
    End Property
    Public Sub 画面描画(ByRef g As Graphics, レクト As RectangleF, 比率m2p As Single, 引幅M As Integer, 引比率m2p As Single, 引親父 As 親父クラス, ByVal 印刷です As Boolean)
        '幅M=15mm 14mm
        Dim 枠幅p As Single = 引幅M * 引比率m2p
        '130=15*6.666
        'RectangleF(LEFT, TOP, WIDTH, HEIGHT)
        Dim 左レクト As New Rectangle(レクト.Left, レクト.Top, 枠幅p, レクト.Height)
        ' Building an integer Rectangle from Single values rounds each coordinate, so the two
        ' halves can differ by a pixel from the float rectangle.
        Dim 右レクト As New Rectangle(レクト.Left + 枠幅p, レクト.Top, レクト.Width - 枠幅p, レクト.Height)
        Dim 黒鉛筆 As Pen
        If 印刷です Then
            黒鉛筆 = 引親父.色線文字くん.印刷罫線ペン(宣言.種線罫線対象.D枠内線, 引親父.印刷設定くん.用紙拡大率)
        Else
            黒鉛筆 = オーナー描画.マイペン_黒1
        End If
        ' The separator sits on the left edge of the right cell. When printing, its pen width is
        ' scaled by the paper scale alone.
        g.DrawLine(黒鉛筆, 右レクト.Left, レクト.Top, 右レクト.Left, レクト.Bottom)
        左セル.描画(g, 左レクト, 引比率m2p, 引親父, 印刷です)
        右セル.描画(g, 右レクト, 引比率m2p, 引親父, 印刷です)
    End Sub
End Class
