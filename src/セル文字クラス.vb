''' <summary>
''' Holds the per-cell text and background data for one date cell. The cell is keyed by 所属日, and its
''' column is found on demand through 工程要素くん.日列取得 rather than stored. Each drawing method takes an
''' optional テキスト情報クラス: when it is given, that object receives this cell's string and draws it in
''' place of 文字書式. The vertical variant forces a vertical, top-centre, auto-shrink layout and then
''' restores the three settings it changed.
''' </summary>
<Serializable>
Public Class セル文字クラス
    Public 所属日 As 日時クラス　　　'関連付けているだけ　書式全部入りにした方が便利だけど、セルを識別する必要がある
    Public 文字書式 As テキスト情報クラス　　　'関連付けているだけ　書式全部入りにした方が便利
    Public 種別 As 種フォント分類用   '縦に書く？
    Public Sub New(日時 As 日時クラス, ByRef 引親父 As 親父クラス)
        所属日 = 日時
        文字書式 = New テキスト情報クラス(種フォント分類用.Iセル中)
    End Sub
    ''' <summary>
    ''' Declared without a type, so the result of 日列取得 comes back as Object.
    ''' </summary>
    Default Public ReadOnly Property 所属列(ByVal 引親父 As 親父クラス)   'これでも良いかも
        Get
            Return 引親父.工程要素くん.日列取得(所属日)
        End Get
    End Property

    ''' <summary>
    ''' The three layout settings are forced only when the text is not already vertical, and they
    ''' are restored after drawing, so the stored format comes out unchanged.
    ''' </summary>
    Friend Sub 行属性により強制文字描画たて(ByVal g As Graphics, ByVal レクト As RectangleF, 文字ズーム As Single, ByRef 引親父 As 親父クラス, Optional 印刷です As Boolean = False, Optional 引文字情報 As テキスト情報クラス = Nothing)

        'もしone行属性がタテだったら？　他の用途　タテ書き設定してたら
        If IsNothing(引文字情報) Then
            Dim 元タテ書き As Boolean = 文字書式.タテ書き
            Dim 元文字位置 As 種文字位置 = 文字書式.文字位置
            Dim 元スタイル As 種文字スタイル = 文字書式.スタイル
            If 文字書式.タテ書き = False Then
                文字書式.タテ書き = True
                文字書式.文字位置 = 種文字位置.中上
                文字書式.スタイル = 種文字スタイル.B自動縮小
            End If
            文字書式.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)
            文字書式.タテ書き = 元タテ書き
            文字書式.文字位置 = 元文字位置
            文字書式.スタイル = 元スタイル
        Else
            ' The supplied object receives this cell's string, and that string is not restored
            ' after drawing.
            Dim 元タテ書き As Boolean = 引文字情報.タテ書き
            Dim 元文字位置 As 種文字位置 = 引文字情報.文字位置
            Dim 元スタイル As 種文字スタイル = 引文字情報.スタイル
            If 引文字情報.タテ書き = False Then
                引文字情報.タテ書き = True
                引文字情報.文字位置 = 種文字位置.中上
                引文字情報.スタイル = 種文字スタイル.B自動縮小
            End If
            'もしで複数ようが合ったら
            引文字情報.文字列 = 文字書式.文字列
            引文字情報.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)
            引文字情報.タテ書き = 元タテ書き
            引文字情報.文字位置 = 元文字位置
            引文字情報.スタイル = 元スタイル
        End If
    End Sub

    '行属性によってタテヨコ変えたい引数要素入れときたい
    Friend Sub 範囲文字描画(ByVal g As Graphics, ByVal レクト As RectangleF, 文字ズーム As Single, ByRef 引親父 As 親父クラス, Optional 印刷です As Boolean = False, Optional 引文字情報 As テキスト情報クラス = Nothing)

        ' Same body as 文字描画: it draws with 文字書式, or copies the string into 引文字情報 and draws with
        ' it.
        If IsNothing(引文字情報) = True Then
            文字書式.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)
        Else
            引文字情報.文字列 = 文字書式.文字列
            引文字情報.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)
        End If


    End Sub
    Friend Sub 文字描画(ByVal g As Graphics, ByVal レクト As RectangleF, 文字ズーム As Single, ByRef 引親父 As 親父クラス, Optional 印刷です As Boolean = False, Optional 引文字情報 As テキスト情報クラス = Nothing)

        If IsNothing(引文字情報) = True Then
            文字書式.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)
        Else
            引文字情報.文字列 = 文字書式.文字列
            引文字情報.文字描画_レクト指定(g, レクト, 引親父, 文字ズーム, 印刷です, False)
        End If


    End Sub


End Class
<Serializable>
Public Class セル背景クラス
    Public 所属日 As 日時クラス
    ''' <summary>
    ''' Color.Empty means no background has been set for this cell.
    ''' </summary>
    Public 背景 As Color = System.Drawing.Color.Empty
    Public Sub New(日時 As 日時クラス, ByRef 引親父 As 親父クラス)
        所属日 = 日時
    End Sub
    Default Public ReadOnly Property 所属列(ByVal 引親父 As 親父クラス)   'これでも良いかも
        Get
            Return 引親父.工程要素くん.日列取得(所属日)
        End Get
    End Property
End Class
