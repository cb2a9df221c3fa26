<Serializable>
Public Class アプリ帳票設定クラス
End Class
