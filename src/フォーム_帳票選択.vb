''' <summary>
''' Step 1 of the new-chart wizard: paper size, period and the kind of chart. The values are read by
''' 呼出コマンド帳票選択 only when 変更しました is True.
''' </summary>
Public Class フォーム_帳票選択
    Private 参親父 As 親父クラス

    Public 変更しました As Boolean = False
    Public 用紙サイズ As 宣言.種用紙サイズ
    Public 開始日時 As Date
    Public 日数 As Integer
    Public ゼロ工程です As Boolean = False
    Public マスターです As Boolean = False

    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父
        ' The dialog opens on the chart's current paper and period.
        Select Case 参親父.アプリ設定.帳票設定_用紙サイズ
            Case 種用紙サイズ.A4タテ : RA4タテ.Checked = True
            Case 種用紙サイズ.A4ヨコ : RA4ヨコ.Checked = True
            Case 種用紙サイズ.A3タテ : RA3タテ.Checked = True
            Case 種用紙サイズ.A3ヨコ : RA3ヨコ.Checked = True
            Case 種用紙サイズ.A2タテ : RA2タテ.Checked = True
            Case 種用紙サイズ.A2ヨコ : RA2ヨコ.Checked = True
            Case 種用紙サイズ.A1タテ : RA1タテ.Checked = True
            Case 種用紙サイズ.A1ヨコ : RA1ヨコ.Checked = True
        End Select
        If IsNothing(参親父.アプリ設定.印刷開始日) = False AndAlso IsNothing(参親父.アプリ設定.印刷終了日) = False Then
            D開始日.Value = 参親父.アプリ設定.印刷開始日.デートタイム
            N日数.Value = 参親父.取得工程表日数()
        Else
            D開始日.Value = Today
        End If

    End Sub

    Private Function 取得選択用紙サイズ() As 宣言.種用紙サイズ
        Select Case True
            Case RA4タテ.Checked : Return 種用紙サイズ.A4タテ
            Case RA4ヨコ.Checked : Return 種用紙サイズ.A4ヨコ
            Case RA3タテ.Checked : Return 種用紙サイズ.A3タテ
            Case RA3ヨコ.Checked : Return 種用紙サイズ.A3ヨコ
            Case RA2タテ.Checked : Return 種用紙サイズ.A2タテ
            Case RA2ヨコ.Checked : Return 種用紙サイズ.A2ヨコ
            Case RA1タテ.Checked : Return 種用紙サイズ.A1タテ
            Case RA1ヨコ.Checked : Return 種用紙サイズ.A1ヨコ
        End Select
        Return 種用紙サイズ.A3ヨコ
    End Function

    ''' <summary>
    ''' The end date is the start plus 日数 days, as 呼出コマンド帳票選択 computes it. The same
    ''' creation-days check as the print-range dialog runs first; when it refuses, the dialog stays open.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim 開始日 As New 日時クラス(D開始日.Value.Date)
        Dim 終了日 As 日時クラス = 開始日.取得日時_小数日増減(CInt(N日数.Value))
        If 判定_変更前確認_作成日数問題なしメッセージ付き(開始日, 終了日) = False Then Exit Sub

        用紙サイズ = 取得選択用紙サイズ()
        開始日時 = D開始日.Value.Date
        日数 = CInt(N日数.Value)
        ゼロ工程です = Rゼロ工程.Checked
        マスターです = Rマスター.Checked
        変更しました = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel leaves 変更しました False, so nothing is applied.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
