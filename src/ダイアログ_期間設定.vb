''' <summary>
''' Lets the user pick a print date range, preloading both pickers from the parent's app settings
''' and validating the inclusive day count in Button1. Callers should read パブ開始日 and パブ終了日 only when
''' 変更しました is True, since Button2 closes without setting them.
''' </summary>
Public Class ダイアログ_期間設定

    Private 参親父 As 親父クラス
    Public 変更しました As Boolean = False

    Public パブ開始日 As 日時クラス
    Public パブ終了日 As 日時クラス

    Public Sub New(ByRef 引親父 As 親父クラス)

        ' デザイナーは、この呼び出しを必要とします。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父

        ' A missing stored date falls back to today, so both pickers always start with a value.
        With 参親父.アプリ設定
            If IsNothing(.印刷開始日) = False Then
                D印刷開始日.Value = .印刷開始日.デートタイム
            Else
                D印刷開始日.Value = Today
            End If

            If IsNothing(.印刷終了日) = False Then
                D印刷終了日.Value = .印刷終了日.デートタイム
            Else
                D印刷終了日.Value = Today
            End If
        End With


    End Sub

    ''' <summary>
    ''' Counts days inclusively from the pickers' date parts, so the same start and end date gives
    ''' 1.
    ''' </summary>
    Public Function 日数() As Double

        Dim s As Double = D印刷開始日.Value.Date.ToOADate
        Dim e As Double = D印刷終了日.Value.Date.ToOADate
        日数 = e - s + 1
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sfrom As Integer = CInt(D印刷開始日.Value.Date.ToOADate)
        Dim sto As Integer = CInt(D印刷終了日.Value.Date.ToOADate)
        ' Inclusive span: the 1st to the 7th gives 7, which is rejected below, and a reversed
        ' range gives zero or less and is rejected too.
        Dim smin As Integer = sto - sfrom + 1

        If smin < 8 Then
            MsgBox("印刷範囲が不正です。" & vbCrLf & "短すぎるか、マイナスです" & vbCrLf & "日付けを修正してください")
            Exit Sub
        End If

        ' Spans over 24 days depend on the startup state: the free and viewing states stop here,
        ' the trial state warns only while the shared flag is False and then proceeds, and the
        ' approved state proceeds silently.
        If smin > 24 Then
            Select Case 共有メモリ.起動状態くん
                Case 共有メモリ.起動状態フラグ.無料
                    MsgBox("無料版では週間工程表が作成できます" & vbCrLf & "22日以上の工程表を作成する場合は製品版をご利用ください" & vbCrLf & "製品版は画面右上のヘルプからホームページからダウンロードできます")
                    MsgBox("日付を修正してください")
                    Exit Sub
                Case 共有メモリ.起動状態フラグ.試験
                    If 共有メモリ.お試し期間完了したら購入必要を今日は警告した = False Then
                        If smin > 24 Then
                            MsgBox("24日以上の工程表の作成はライセンスキーが必要です。" & vbCrLf & "（現在は試用期間です）" & vbCrLf & vbCrLf & "継続的にご利用される場合はライセンスキーをお求めください。" & vbCrLf & "ライセンスキーは画面右上のヘルプからお求めいただけます。")
                            共有メモリ.お試し期間完了したら購入必要を今日は警告した = True
                        End If
                    End If
                Case 共有メモリ.起動状態フラグ.閲覧
                    MsgBox("24日以上の工程表の作成はライセンスキーが必要です。" & vbCrLf & "製品版は画面右上のヘルプからホームページからダウンロードできます" & vbCrLf & "ライセンスキーは画面右上のヘルプからお求めいただけます。")
                    MsgBox("日付を修正してください")
                    Exit Sub

                Case 共有メモリ.起動状態フラグ.承認
            End Select
        End If

        パブ開始日 = New 日時クラス(D印刷開始日.Value)
        パブ終了日 = New 日時クラス(D印刷終了日.Value)

        変更しました = True
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
