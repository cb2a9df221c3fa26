''' <summary>
''' One date column of the middle panes. A column lies within one month and spans 起算日 to 終了日
''' (one day, or several with 帳票設定_日付線日数 &gt; 1). 工程要素クラス.列要素追加 builds it and fills
''' the day counts; the layout values are not saved and are set again by layout.
''' </summary>
<Serializable>
Public Class 列要素工程クラス

    Public 起算日 As 日時クラス
    Public 終了日 As 日時クラス
    Public 所有日数 As Integer

    Public 所有実働日数 As Integer
    Public 表示される実働日 As Integer
    Public 表示述べ日数 As Integer

    Public 曜日背景 As 宣言.種列背景

    ''' <summary>
    ''' These layout values are not saved, so after deserializing they are zero until layout
    ''' runs again.
    ''' </summary>
    <NonSerialized()> Public ノンシリ背景 As Color = Color.Empty
    <NonSerialized()> Public 画面左P As Integer
    <NonSerialized()> Public 画面右P As Integer
    <NonSerialized()> Public 画面幅P As Integer
    <NonSerialized()> Public 印刷左P As Single
    <NonSerialized()> Public 印刷右P As Single
    <NonSerialized()> Public 印刷幅P As Single

    Sub New(ByVal 年 As Integer, ByVal 月 As Integer, ByVal 左日 As Integer, ByVal 右日 As Integer)
        起算日 = New 日時クラス(年, 月, 左日)
        終了日 = New 日時クラス(年, 月, 右日)
        '' 左日から右日まで両端を含む
        所有日数 = 右日 - 左日 + 1
    End Sub

    ''' <summary>
    ''' Takes the colour of the 中列背景リスト entry on the same day as 起算日, or Empty when there is
    ''' none.
    ''' </summary>
    Public Sub ノンシリ列背景更新(ByRef 引親父 As 親父クラス)
        For Each 背景 As セル列背景クラス In 引親父.工程要素くん.中列背景リスト
            If 起算日.判定同一日(背景.日時.デートタイム) Then
                ノンシリ背景 = 背景.背景
                Exit Sub
            End If
        Next
        ノンシリ背景 = Color.Empty
    End Sub

    '' 起算日から終了日まで(両端含む)に入っていれば真 時刻は見ない
    Public Function 指定デート含む(ByVal デート As Date) As Boolean
        Return 起算日.デートタイム <= デート.Date And デート.Date <= 終了日.デートタイム
    End Function

    '' 1月1日を含む列
    Public ReadOnly Property 判定年頭です() As Boolean
        Get
            Return 起算日.月 = 1 And 起算日.日 = 1
        End Get
    End Property

    '' 1日を含む列 (列は月をまたがないので起算日が1日)
    Public ReadOnly Property 判定月頭です() As Boolean
        Get
            Return 起算日.日 = 1
        End Get
    End Property

    '' 週は月曜始まり
    Public ReadOnly Property 判定週頭です() As Boolean
        Get
            Return 起算日.曜日 = 宣言.種曜日.月
        End Get
    End Property

    Public ReadOnly Property 判定週末です() As Boolean
        Get
            Return 起算日.曜日 = 宣言.種曜日.日
        End Get
    End Property

End Class

''' <summary>
''' One column of the left or right panes. Only 幅M is saved; the positions mirror those of
''' 行要素クラス and are set again by layout.
''' </summary>
<Serializable>
Public Class 列要素左右クラス

    Public 幅M As Single

    ''' <summary>
    ''' These layout values are not saved, so after deserializing they are zero until layout
    ''' runs again.
    ''' </summary>
    <NonSerialized()> Public 画面左P As Integer
    <NonSerialized()> Public 画面右P As Integer
    <NonSerialized()> Public 画面幅P As Integer
    <NonSerialized()> Public 印刷左P As Single
    <NonSerialized()> Public 印刷右P As Single
    <NonSerialized()> Public 印刷幅P As Single

End Class
