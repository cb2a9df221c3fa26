''' <summary>
''' Six public line-style fields, each starting at Z規定値, kept together in one serializable object.
''' </summary>
<Serializable()>
Public Class 罫線セットクラス

    Public 上 As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値
    Public 下 As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値
    Public 左 As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値
    Public 右 As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値
    Public ヨ As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値
    Public タ As 宣言.種線アプリ選択 = 宣言.種線アプリ選択.Z規定値

End Class
