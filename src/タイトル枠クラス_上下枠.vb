' Splits a rectangle into a top cell of fixed height and a bottom cell that takes the rest. Reads
' and writes go to one of the two single cells by row index: 0 for the top and anything else for
' the bottom. The column index is passed through untouched, because single cells ignore it.
' Besides being the upper/lower title layout, it also serves as one column of ハンコ枠.
Imports Newtonsoft.Json
<System.Serializable()>
Public Class タイトル枠クラス_上下枠
    ''' <summary>
    ''' Top cell height in millimetres. ハンコ枠 overwrites it before each draw.
    ''' </summary>
    Public タイトル高M As Integer = 6
    ''' <summary>
    ''' Zero means automatic width in ハンコ枠.各列幅, and any nonzero value is a fixed width in
    ''' millimetres.
    ''' </summary>
    Public 指定幅M As Integer = 0
    Public 上タイトル枠くん As New タイトル枠クラス_単枠
    Public 下タイトル枠くん As New タイトル枠クラス_単枠

    Public Function 画像IDありました(ByVal 仮ID As Integer) As Boolean
        If Me.上タイトル枠くん.画像IDありました(仮ID) Then Return True
        If Me.下タイトル枠くん.画像IDありました(仮ID) Then Return True
        Return False
    End Function
    Public Function 取得単枠(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As タイトル枠クラス_単枠
        Select Case 仮行
            Case 0
                Return 上タイトル枠くん.取得単枠(仮列, 仮行)
            Case Else
                Return 下タイトル枠くん.取得単枠(仮列, 仮行)
        End Select
    End Function
    Public Function 取得文字情報(ByVal 仮列 As Integer, ByVal 仮行 As Integer) As テキスト情報クラス
        Select Case 仮行
            Case 0
                Return 上タイトル枠くん.取得文字情報(仮列, 仮行)
            Case Else
                Return 下タイトル枠くん.取得文字情報(仮列, 仮行)
        End Select
    End Function

    Public Sub セット文字情報(ByVal 仮列 As Integer, 仮行 As Integer, ByVal 引文字情報 As テキスト情報クラス)
        Select Case 仮行
            Case 0
                上タイトル枠くん.セット文字情報(仮列, 仮行, 引文字情報)
            Case Else
                下タイトル枠くん.セット文字情報(仮列, 仮行, 引文字情報)
        End Select
    End Sub

    Public Sub セット文字(ByVal 仮列 As Integer, ByVal 仮行 As Integer, ByVal 引文字列 As String)
        Select Case 仮行
            Case 0
                上タイトル枠くん.セット文字(仮列, 仮行, 引文字列)
            Case Else
                下タイトル枠くん.セット文字(仮列, 仮行, 引文字列)
        End Select
    End Sub

    Public Property 文字列上 As String
        Get
            Return 上タイトル枠くん.文字列
        End Get
        Set(value As String)
            上タイトル枠くん.文字列 = value
        End Set
    End Property
    Public Property 文字列下 As String
        Get
            Return 下タイトル枠くん.文字列
        End Get
        Set(value As String)
            下タイトル枠くん.文字列 = value
        End Set
    End Property
    Public Sub 描画(ByRef g As Graphics, ByVal レクト As RectangleF, ByVal 比率m2p As Single, ByVal 引親父 As 親父クラス, ByVal 印刷です As Boolean)
        ' Assigning to Integer rounds the pixel height; for example, 6 times 6.5 gives 39. If the
        ' result exceeds the rectangle height, the bottom rectangle gets a negative height.
        Dim 上下枠p As Integer = タイトル高M * 比率m2p
        Dim 上枠レクト As New RectangleF(レクト.Left, レクト.Top, レクト.Width, 上下枠p)
        Dim 下枠レクト As New RectangleF(レクト.Left, レクト.Top + 上下枠p, レクト.Width, レクト.Height - 上下枠p)
        Dim 黒鉛筆 As Pen
        If 印刷です Then
            黒鉛筆 = 引親父.色線文字くん.印刷罫線ペン(宣言.種線罫線対象.D枠内線, 引親父.印刷設定くん.用紙拡大率 * 引親父.印刷設定くん.調整線他イチ)
        Else
            黒鉛筆 = オーナー描画.マイペン_黒1
        End If
        ' The separator is drawn before the cells, so anything the cells paint can cover it.
        g.DrawLine(黒鉛筆, レクト.Left, 下枠レクト.Top, レクト.Right, 下枠レクト.Top)
        上タイトル枠くん.描画(g, 上枠レクト, 比率m2p, 引親父, 印刷です)
        下タイトル枠くん.描画(g, 下枠レクト, 比率m2p, 引親父, 印刷です)
    End Sub
End Class
