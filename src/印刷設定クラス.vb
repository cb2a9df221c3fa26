''' <summary>
''' Holds print layout settings as public fields that binary serialization saves and restores,
''' except the scale factors marked NonSerialized.
''' </summary>
<Serializable>
Public Class 印刷設定クラス

    Public 帳票設定_用紙の余白上M As Integer = 15

    Public 帳票設定_用紙の余白下M As Integer = 10

    Public 帳票設定_用紙の余白左M As Integer = 15

    Public 帳票設定_用紙の余白右M As Integer = 10

    Public 詳細曜日ハッチ使う As Boolean = True

    Public 調整線他イチ As Single = 1

    Public 調整線図イチ As Single = 1

    Public 調整字他イチ As Single = 1

    Public 調整字図イチ As Single = 1


    '判定範囲 160809 項目追加
    Public 開始列 As Integer = -1

    ''' <summary>
    ''' Both range columns default to -1, a value no non-negative column index can take.
    ''' </summary>
    Public 終了列 As Integer = -1

    Public 判定列にあわせて文字自動縮小 As Boolean = False

    ''' <summary>
    ''' These six fields are never serialized, so each is zero after deserialization.
    ''' </summary>
    <NonSerialized>
    Public 用紙拡大率 As Decimal

    <NonSerialized>
    Public たて拡大率 As Decimal

    <NonSerialized>
    Public よこ拡大率 As Decimal

    <NonSerialized>
    Public 未使用比率 As Decimal

    <NonSerialized>
    Public 文字縮小率 As Decimal

    <NonSerialized>
    Public 印刷比率M2P As Single

End Class
