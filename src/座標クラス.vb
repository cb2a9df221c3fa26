''' <summary>
''' Converts points between screen coordinates and a control's client coordinates with
''' Control.PointToClient and PointToScreen, and tests whether the mouse lies over a control. Both
''' hit tests build a rectangle in the control's client coordinates and pass it to one shared check.
''' That check reads the mouse in screen coordinates, converts it into the same client coordinates,
''' and calls Rectangle.Contains. The window-area hit test relies on レクト取得_ウインドウの領域_引数コントロール基点
''' returning its rectangle in that same client base. The last two conversion methods are not
''' Shared, so they need an instance.
''' </summary>
Public Class 座標クラス

    Public Shared Function レクト取得_クライアント領域_引数コントロール基点(ByVal ctrl As Control) As Rectangle

        ' The asserts run only in Debug builds. ClientRectangle is always based at (0,0) in client
        ' coordinates, so the result can be passed straight to the hit test.
        Debug.Assert(ctrl.ClientRectangle.Location.Equals(New Point(0, 0)))
        Debug.Assert(ctrl.ClientRectangle.Size.Equals(ctrl.ClientSize))
        Return ctrl.ClientRectangle

    End Function

    '============================================================
    Public Shared Function レクト取得_ウインドウの領域_引数コントロール基点(ByVal ctrl As Control) As Rectangle
        Debug.Assert(ctrl.Bounds.Location.Equals(ctrl.Location))
        Debug.Assert(ctrl.Location.Equals(New Point(ctrl.Left, ctrl.Top)))

        '大きさ
        Debug.Assert(ctrl.Bounds.Size.Equals(ctrl.Size))

        '大きさ
        Debug.Assert(ctrl.Size.Equals(New Size((ctrl.Right - ctrl.Left), (ctrl.Bottom - ctrl.Top))))

        ' A Form's Bounds are in screen coordinates, so one PointToClient is enough. The resulting
        ' location is usually negative by the border and caption size.
        If TypeOf ctrl Is System.Windows.Forms.Form Then

            Dim 仮 As Point = ctrl.PointToClient(ctrl.Bounds.Location)
            Dim res As New Rectangle(仮, ctrl.Bounds.Size)
            Return res

        Else

            ' A child control's Bounds are in its parent's client coordinates, so the point goes
            ' from parent to screen and then into this control's client space. A control with no
            ' Parent that is not a Form fails here with NullReferenceException.
            Dim 仮座標 As Point = ctrl.Parent.PointToScreen(ctrl.Bounds.Location)
            Dim 仮ボアンズ座標 As Point = ctrl.PointToClient(仮座標)
            Dim 仮 As New Rectangle(仮ボアンズ座標, ctrl.Bounds.Size)
            Return 仮

        End If

    End Function

    '============================================================
    Public Shared Function 判定_現在のマウス位置は指定コントロール内に含まれる_クライアント領域(ByVal ctrl As Control) As Boolean
        Dim 指定コントロール内座標のレクト As Rectangle = ctrl.ClientRectangle
        Return 判定_現在のマウス位置は指定コントロール内の指定レクト内に含まれる(ctrl, 指定コントロール内座標のレクト)
    End Function

    Public Shared Function 判定_現在のマウス位置は指定コントロール内に含まれる_ウインドウ領域(ByVal ctrl As Control) As Boolean
        Dim 指定コントロール内座標のレクト As Rectangle = レクト取得_ウインドウの領域_引数コントロール基点(ctrl)
        Return 判定_現在のマウス位置は指定コントロール内の指定レクト内に含まれる(ctrl, 指定コントロール内座標のレクト)
    End Function

    ''' <summary>
    ''' The mouse is read at call time, and the rectangle must already be in the control's client
    ''' coordinates. Rectangle.Contains counts the left and top edges as inside and the right and
    ''' bottom edges as outside.
    ''' </summary>
    Public Shared Function 判定_現在のマウス位置は指定コントロール内の指定レクト内に含まれる(ByVal 指定コントロール As Control,
                                                                   ByVal 指定コントロール内座標のレクト As Rectangle) As Boolean

        Dim 画面座標上のマウス位置 As Point = Control.MousePosition
        Dim 指定コントロール内の座標上のマウス位置 As Point = 指定コントロール.PointToClient(画面座標上のマウス位置)
        Dim res As Boolean = 指定コントロール内座標のレクト.Contains(指定コントロール内の座標上のマウス位置)
        Return res

    End Function

    Public Shared Function 座標取得_画面基点_マウス位置() As Point
        Return System.Windows.Forms.Cursor.Position
    End Function

    ''' <summary>
    ''' The result is negative or past the control's size when the mouse is outside the control.
    ''' </summary>
    Public Shared Function 座標取得_指定コントロール基点_マウス位置(ByVal 指定コントロール As Control) As Point

        Dim 画面座標上のマウス位置 As Point = System.Windows.Forms.Cursor.Position
        Dim 指定コントロール内の座標上のマウス位置 As Point = 指定コントロール.PointToClient(画面座標上のマウス位置)
        Return 指定コントロール内の座標上のマウス位置

    End Function
    '============================================================
    Public Shared Function 座標取得_画面基点_指定コントロール位置(ByVal 指定コントロール As Control) As Point

        ' Because ClientRectangle starts at (0,0), this gives the screen position of the client
        ' area's top-left corner, not of the window's outer corner.
        Dim 起点 As Point = 指定コントロール.ClientRectangle.Location '左上がゼロゼロ
        Dim res As Point = 指定コントロール.PointToScreen(起点)
        Return res

    End Function

    Public Shared Function 座標取得_指定コントロール基点_画面座標をクライアント座標に変換(ByVal 指定コントロール As Control,
                                                                     ByVal 画面座標 As Point) As Point
        Dim res As Point = 指定コントロール.PointToClient(画面座標)
        Return res

    End Function

    Public Function 座標取得_画面基点_指定コントロール基点の座標を画面座標に変換(ByVal 指定コントロール As Control,
                                                                  ByVal 指定コントロール基点の座標 As Point) As Point

        Dim res As Point = 指定コントロール.PointToScreen(指定コントロール基点の座標)
        Return res

    End Function

    'PointToClientの分からない座標ゲットバージョン
    Public Function 座標取得_画面基点_指定コントロール基点の座標を画面座標に変換(ByVal 指定コントロール As Control,
                                                                  ByVal 指定コントロール基点の座標x As Integer,
                                                                  ByVal 指定コントロール基点の座標y As Integer) As Point

        ' Same conversion as the overload above, with x and y passed as separate values.
        Dim 仮座標 As New Point(指定コントロール基点の座標x, 指定コントロール基点の座標y)
        Dim res As Point = 指定コントロール.PointToScreen(仮座標)
        Return res

    End Function


End Class
