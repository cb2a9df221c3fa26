''' <summary>
''' Holds a column background choice, defaulting to 無指定, plus a date-time and index.
''' </summary>
<Serializable>
Public Class 書式背景クラス
    Public 背景 As 宣言.種列背景
    Public 日時 As 日時クラス
    Public idx As Integer 'それが配列の何個目の物か確認用カウンタ、生成される時に"リスト作成"で計算する
    Public Sub New()
        背景 = 宣言.種列背景.無指定
    End Sub

End Class
