<Serializable>
Public Class 列要素工程クラス
End Class

<Serializable>
Public Class 列要素左右クラス
End Class
