''' <summary>
''' Dialog for choosing a new title image, taken from the clipboard or from a file, with a preview
''' and toggles for stretching and a borderless frame before the user accepts or cancels. The
''' constructor stores the current image, both flags and the title size, then calls 画面更新. 画面更新 shows
''' 新規画像 when one is set, stretched to the title size if stretching is on, and otherwise shows 現在画像.
''' It also syncs both toggle buttons. After Close, 変更しました is True only when Button2 was pressed
''' while 新規画像 was set.
''' </summary>
Public Class タイトル画像登録ダイアログ
    Public 新規画像 As Image

    Public 現在画像 As Image
    Public ストレッチ画像 As Image
    Public ストレッチする As Boolean = False
    Public 枠なしにする As Boolean = False

    Public 変更しました As Boolean = False
    ''' <summary>
    ''' Stored once in the constructor and handed to the stretch helper on every redraw.
    ''' </summary>
    Dim プラタイトルサイズ As Size
    Public Sub New(引画像 As Image, 引ストレッチする As Boolean, 引枠なしにする As Boolean, タイトルサイズ As Size)
        InitializeComponent()
        現在画像 = 引画像
        ストレッチする = 引ストレッチする
        枠なしにする = 引枠なしにする
        プラタイトルサイズ = タイトルサイズ
        Call 画面更新()
    End Sub
    Public Sub 画面更新()

        PB1.SizeMode = PictureBoxSizeMode.Zoom
        If IsNothing(新規画像) Then
            If Not IsNothing(現在画像) Then
                PB1.Image = 現在画像
            Else
                PB1.Image = Nothing
            End If
        Else
            ' Kept so the previous stretched copy can be released after it has been replaced.
            Dim 旧ストレッチ画像 As Image = ストレッチ画像
            Select Case ストレッチする
                Case True
                    ストレッチ画像 = 標準.取得指定サイズのストレッチ画像(新規画像, プラタイトルサイズ)
                Case Else
                    ストレッチ画像 = 新規画像
            End Select
            PB1.Image = ストレッチ画像
            ' When stretching is off, ストレッチ画像 is the same object as 新規画像, so the old copy is
            ' disposed only when it is neither the new result nor the current source.
            If Not IsNothing(旧ストレッチ画像) AndAlso 旧ストレッチ画像 IsNot ストレッチ画像 AndAlso 旧ストレッチ画像 IsNot 新規画像 Then
                旧ストレッチ画像.Dispose()
            End If
        End If

        ' Runs on every redraw so the buttons always mirror the flags after the click handlers
        ' flip them.
        Select Case ストレッチする
            Case True
                Tストレッチボタン.Checked = True
            Case Else
                Tストレッチボタン.Checked = False
        End Select
        Select Case 枠なしにする
            Case True
                T枠なしボタン.Checked = True
            Case Else
                T枠なしボタン.Checked = False
        End Select

    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        共通モジュール.コマンドタイマー画面コピー()

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Call コマンドクリップボード取込()

    End Sub
    Public Sub コマンドクリップボード取込()
        Dim d As IDataObject = Clipboard.GetDataObject()
        If Not d Is Nothing Then
            Dim img As Image = CType(d.GetData(DataFormats.Bitmap), Image)
            ' The first GetData result is used only to test that a bitmap is present.
            If Not img Is Nothing Then
                新規画像 = CType(d.GetData(DataFormats.Bitmap), Image)
                Call 画面更新()
            Else
                MsgBox("クリップボードに画像がみつかりませんでした")
            End If
        Else
            MsgBox("クリップボードにデータがありませんでした")
        End If
    End Sub

    ''' <summary>
    ''' Flipping the flag and redrawing rebuilds ストレッチ画像 from 新規画像 in the new mode.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles Tストレッチボタン.Click

        ストレッチする = Not ストレッチする
        Call 画面更新()


    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        コマンドファイルから取込()
    End Sub
    Public Sub コマンドファイルから取込()
        'ファイルダイアログ処理
        Dim F As String = ""
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "JPGファイル(*.jpeg;*.jpg)|*.jpeg;*.jpg|すべてのファイル(*.*)|*.*"
        ofd.FilterIndex = 1
        ofd.Title = "開くファイルを選択してください"
        ofd.RestoreDirectory = True
        If ofd.ShowDialog() = DialogResult.OK Then
            F = ofd.FileName
        End If
        If 標準.判定_ファイルは存在します(F) = True Then
            Try
                ' The old image is disposed only after 画面更新 has moved the preview to the new one.
                Dim 旧新規画像 As Image = 新規画像
                新規画像 = Image.FromFile(F)
                Call 画面更新()
                If Not IsNothing(旧新規画像) Then
                    旧新規画像.Dispose()
                End If
            Catch ex As Exception
                ' If FromFile throws, 新規画像 keeps its previous value.
                MsgBox("画像の読込に失敗しました")
            End Try
        Else
            MsgBox("ファイルがみつかりませんでした")
        End If
    End Sub

    Private Sub ToolStripButton4_Click_1(sender As Object, e As EventArgs)
        コマンドリセット()

    End Sub
    ''' <summary>
    ''' With 新規画像 cleared, 画面更新 falls back to showing 現在画像.
    ''' </summary>
    Public Sub コマンドリセット()
        新規画像 = Nothing
        Call 画面更新()
    End Sub

    ''' <summary>
    ''' Cancel reports no change, even if an image was picked.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        変更しました = False

        Close()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Accepting without a new image is treated the same as cancelling.
        If IsNothing(新規画像) = True Then
            MsgBox("新しい画像が指定されていません" & vbCrLf & "何もせず終了します。")
            変更しました = False
        Else
            変更しました = True

        End If

        Close()

    End Sub

    ''' <summary>
    ''' The redraw only updates the button state, and the flag is left for the caller to read.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles T枠なしボタン.Click
        枠なしにする = Not 枠なしにする
        Call 画面更新()

    End Sub

    Private Sub ToolStripButton4_Click_2(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        ' The manual opens only after the user confirms.
        If MsgBox("使い方の説明書のPDFを開きますか？", vbYesNo) = vbYes Then
            '開く処理
            System.Diagnostics.Process.Start("https://manuals.example/DLDATA000/PHPGOTITLE.pdf")
        End If
    End Sub
End Class
