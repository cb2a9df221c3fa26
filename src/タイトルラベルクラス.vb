''' <summary>
''' Label subclass that adds no members, so it behaves as Label.
''' </summary>
Public Class タイトルラベルクラス
    Inherits Label

End Class
