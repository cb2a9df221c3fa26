''' <summary>
''' Panel whose ScrollToControl keeps the current position, so focusing children never scrolls.
''' </summary>
Public Class パネル拡張
    Inherits Panel

    'スクロール量を固定化
    Protected Overrides Function ScrollToControl(activeControl As Control) As System.Drawing.Point

        Return AutoScrollPosition

    End Function

End Class
