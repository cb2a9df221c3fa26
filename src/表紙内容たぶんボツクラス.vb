''' <summary>
''' Layout settings for a cover page built from four panels (main, table, free field, stamp boxes):
''' their display order, widths, text and stamp labels. The constructor runs セット書式, which loads one
''' of three presets, so some field initializers are overwritten at once. メイン枠幅M takes the main
''' panel's width from the paper width minus every shown panel. ハンコ名リスト supplies the stamp count
''' that it subtracts.
''' </summary>
<Serializable> Public Class 表紙内容たぶんボツクラス

    Public 文字属性_タイトル枠 As テキスト情報クラス
    ''' <summary>
    ''' A display order of 0 hides a panel; メイン枠幅M subtracts only the panels whose order is above 0.
    ''' </summary>
    Public 表示順序_メイン枠 As Integer = 1
    Public 表示順序_表組 As Integer = 2
    Public 表示順序_自由枠 As Integer = 3
    Public 表示順序_ハンコ枠 As Integer = 4
    ' メイン枠
    Public 大きさ_高 As Integer = 30
    ''' <summary>
    ''' This class never gives any テキスト情報クラス field a value other than Nothing.
    ''' </summary>
    Public 文字属性_メイン枠_左上 As テキスト情報クラス = Nothing
    Public 文字属性_メイン枠_左下 As テキスト情報クラス = Nothing
    Public 文字属性_メイン枠_中央 As テキスト情報クラス = Nothing
    Public 文字属性_メイン枠_右上 As テキスト情報クラス = Nothing
    Public 文字属性_メイン枠_右下 As テキスト情報クラス = Nothing
    ' 表組
    Public 文字属性_表組_項目 As テキスト情報クラス = Nothing
    Public 文字属性_表組_内容 As テキスト情報クラス = Nothing
    Public 表組_行数 As Integer = 3
    Public 表組_列数 As Integer = 1
    Public 表組_項目幅 As Integer = 10
    Public 表組_内容幅1 As Integer = 30
    Public 表組_内容幅2 As Integer = 20
    Public 表組_項目1 As String = ""
    Public 表組_内容1 As String = ""
    Public 表組_項目2 As String = ""
    Public 表組_内容2 As String = ""
    Public 表組_項目3 As String = ""
    Public 表組_内容3 As String = ""
    Public 表組_項目4 As String = ""
    Public 表組_内容4 As String = ""
    Public 表組_項目5 As String = ""
    Public 表組_内容5 As String = ""
    Public 表組_項目6 As String = ""
    Public 表組_内容6 As String = ""
    Public 表組_項目7 As String = ""
    Public 表組_内容7 As String = ""
    Public 表組_項目8 As String = ""
    Public 表組_内容8 As String = ""
    Public 表組_項目9 As String = ""
    Public 表組_内容9 As String = ""
    Public 表組_項目10 As String = ""
    Public 表組_内容10 As String = ""
    ' 自由枠
    Public 自由枠_幅 As Integer = 40
    Public 文字属性_自由枠_項目 As テキスト情報クラス = Nothing
    Public 文字属性_自由枠_内容 As テキスト情報クラス = Nothing
    Public 自由枠_項目名表示する As Boolean = True
    Public 自由枠_項目 As String = "自由欄"
    Public 自由枠_内容 As String = ""
    ' ハンコ枠
    Public ハンコ枠_表示幅 As Integer = 10
    Public ハンコ枠_文字属性 As テキスト情報クラス = Nothing
    Public ハンコ枠_文字1 As String = ""
    Public ハンコ枠_文字2 As String = ""
    Public ハンコ枠_文字3 As String = ""
    Public ハンコ枠_文字4 As String = ""
    Public ハンコ枠_文字5 As String = ""
    Public ハンコ枠_文字6 As String = ""
    Public ハンコ枠_文字1表示 As Boolean = False
    Public ハンコ枠_文字2表示 As Boolean = False
    Public ハンコ枠_文字3表示 As Boolean = False
    Public ハンコ枠_文字4表示 As Boolean = False
    Public ハンコ枠_文字5表示 As Boolean = False
    Public ハンコ枠_文字6表示 As Boolean = False

    ''' <summary>
    ''' Returns the visible labels in reverse slot order, 6 down to 1, so preset 2 yields 担当者, 所長,
    ''' 承認. Its Count is the number of stamp boxes shown.
    ''' </summary>
    Public ReadOnly Property ハンコ名リスト As List(Of String)
        Get
            Dim バッファ As New List(Of String)
            If Me.ハンコ枠_文字6表示 = True Then バッファ.Add(Me.ハンコ枠_文字6)
            If Me.ハンコ枠_文字5表示 = True Then バッファ.Add(Me.ハンコ枠_文字5)
            If Me.ハンコ枠_文字4表示 = True Then バッファ.Add(Me.ハンコ枠_文字4)
            If Me.ハンコ枠_文字3表示 = True Then バッファ.Add(Me.ハンコ枠_文字3)
            If Me.ハンコ枠_文字2表示 = True Then バッファ.Add(Me.ハンコ枠_文字2)
            If Me.ハンコ枠_文字1表示 = True Then バッファ.Add(Me.ハンコ枠_文字1)
            Return バッファ
        End Get
    End Property

    ''' <summary>
    ''' Subtracts the table (項目幅 + 内容幅1, plus 項目幅 + 内容幅2 again when it has two columns), the free
    ''' field, and one 表示幅 per visible stamp, then floors the result at 0. Preset 3 with paper width
    ''' W removes 50+100+50+100 + 150 + 4*40 = 610, giving W - 610, or 0 when W &lt; 610.
    ''' </summary>
    Public Function メイン枠幅M(ByVal 引親父 As 親父クラス) As Decimal
        Dim 用紙幅 As Decimal = 引親父.アプリ設定.取得現在用紙サイズM.Width
        Dim バッファ As Decimal = 用紙幅
        If Me.表示順序_表組 > 0 Then
            ' Only exactly 2 adds the second column; any other count is treated as one.
            If Me.表組_列数 = 2 Then
                バッファ -= 表組_項目幅
                バッファ -= 表組_内容幅2
            End If
            バッファ -= 表組_項目幅
            バッファ -= 表組_内容幅1
        End If
        If Me.表示順序_自由枠 > 0 Then
            バッファ -= 自由枠_幅
        End If
        If Me.表示順序_ハンコ枠 > 0 Then
            バッファ -= (Me.ハンコ名リスト.Count * ハンコ枠_表示幅)
        End If
        If バッファ < 0 Then
            Return 0
        Else
            Return バッファ
        End If
    End Function

    ''' <summary>
    ''' Applies preset 1, which falls to Case Else.
    ''' </summary>
    Public Sub New()
        セット書式()
    End Sub
    ''' <summary>
    ''' Each preset assigns only some fields and the rest keep their values. Switching presets on an
    ''' existing instance therefore carries over settings such as the 自由枠 fields from the previous
    ''' preset.
    ''' </summary>
    Public Sub セット書式(Optional ByVal 指定番号 As Integer = 1)
        Select Case 指定番号
            Case 2
                Me.表示順序_メイン枠 = 1
                Me.表示順序_表組 = 2
                Me.表示順序_自由枠 = 0
                Me.表示順序_ハンコ枠 = 4
                ' メイン枠
                Me.大きさ_高 = 20
                ' 表組
                Me.表組_行数 = 3
                Me.表組_列数 = 1
                Me.表組_項目幅 = 15
                Me.表組_内容幅1 = 35
                Me.表組_内容幅2 = 25
                ' ハンコ枠
                Me.ハンコ枠_表示幅 = 15
                Me.ハンコ枠_文字1 = "承認"
                Me.ハンコ枠_文字2 = "所長"
                Me.ハンコ枠_文字3 = "担当者"
                Me.ハンコ枠_文字1表示 = True
                Me.ハンコ枠_文字2表示 = True
                Me.ハンコ枠_文字3表示 = True
                Me.ハンコ枠_文字4表示 = False
                Me.ハンコ枠_文字5表示 = False
                Me.ハンコ枠_文字6表示 = False
            Case 3
                Me.表示順序_メイン枠 = 1
                Me.表示順序_表組 = 2
                Me.表示順序_自由枠 = 3
                Me.表示順序_ハンコ枠 = 4
                ' メイン枠
                Me.大きさ_高 = 30
                ' 表組
                Me.表組_行数 = 3
                Me.表組_列数 = 2
                Me.表組_項目幅 = 50
                Me.表組_内容幅1 = 100
                Me.表組_内容幅2 = 100
                ' 自由枠
                Me.自由枠_幅 = 150
                Me.自由枠_項目名表示する = True
                Me.自由枠_項目 = ""
                Me.自由枠_内容 = ""
                ' ハンコ枠
                Me.ハンコ枠_表示幅 = 40
                Me.ハンコ枠_文字1 = "承認"
                Me.ハンコ枠_文字2 = "所長"
                Me.ハンコ枠_文字3 = "担当者"
                Me.ハンコ枠_文字1表示 = True
                Me.ハンコ枠_文字2表示 = True
                Me.ハンコ枠_文字3表示 = True
                Me.ハンコ枠_文字4表示 = True
                Me.ハンコ枠_文字5表示 = False
                Me.ハンコ枠_文字6表示 = False

            ' Two stamps of width 50 and no table or free field, so メイン枠幅M gives the paper width
            ' minus 100.
            Case Else
                Me.表示順序_メイン枠 = 1
                Me.表示順序_表組 = 0
                Me.表示順序_自由枠 = 0
                Me.表示順序_ハンコ枠 = 4
                ' メイン枠
                Me.大きさ_高 = 30
                ' ハンコ枠
                Me.ハンコ枠_表示幅 = 50
                ' Only this preset resets ハンコ枠_文字属性.
                Me.ハンコ枠_文字属性 = Nothing
                Me.ハンコ枠_文字1 = "所長"
                Me.ハンコ枠_文字2 = "担当者"
                Me.ハンコ枠_文字3 = ""
                Me.ハンコ枠_文字1表示 = True
                Me.ハンコ枠_文字2表示 = True
                Me.ハンコ枠_文字3表示 = False
                Me.ハンコ枠_文字4表示 = False
                Me.ハンコ枠_文字5表示 = False
                Me.ハンコ枠_文字6表示 = False
        End Select
    End Sub
End Class
