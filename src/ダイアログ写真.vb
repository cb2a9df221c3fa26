''' <summary>
''' Picture dialog for a picture shape, a left/right table cell and a title cell. A new image comes
''' from a JPG file or the clipboard, as in タイトル画像登録ダイアログ, and is registered in 親父 only on OK.
''' For a shape the new image is also set on the shape here, because its caller only refreshes.
''' </summary>
Public Class ダイアログ写真
    Private 参親父 As 親父クラス
    ''' <summary>
    ''' -1 unless the dialog is for a picture shape.
    ''' </summary>
    Private 参布袋id As Integer = -1
    ''' <summary>
    ''' True only for a table cell, whose image spans rows.
    ''' </summary>
    Private 行数指定します As Boolean = False

    Public 新規画像 As Image
    Private 新規ファイルパス As String = ""

    Public 変更しました As Boolean = False
    Public 削除します As Boolean = False
    Public 決定画像ID As Integer = -1
    Public 決定画像行数 As Integer = 0

    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 引布袋id As Integer)
        InitializeComponent()
        参親父 = 引親父
        参布袋id = 引布袋id
        Dim 対象布袋 As 布袋クラス = 参親父.指定布袋(参布袋id)
        決定画像ID = 対象布袋.画像ID
        ' Only a table cell spans rows.
        G行数.Visible = False
        Call 画面更新()
    End Sub
    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 引単枠 As タイトル枠クラス_単枠)
        InitializeComponent()
        参親父 = 引親父
        決定画像ID = 引単枠.画像ID
        G行数.Visible = False
        Call 画面更新()
    End Sub
    ''' <summary>
    ''' 引行数 is the number of selected rows; the image spans that many rows unless changed here.
    ''' </summary>
    Public Sub New(ByRef 引親父 As 親父クラス, ByVal 引セル As セル要素クラス左右, ByVal 引行数 As Integer)
        InitializeComponent()
        参親父 = 引親父
        決定画像ID = 引セル.画像ID
        行数指定します = True
        N行数.Value = 引行数
        Call 画面更新()
    End Sub
    ''' <summary>
    ''' Shows the new image, or else the current one (none when the ID is not registered).
    ''' </summary>
    Public Sub 画面更新()
        If IsNothing(新規画像) Then
            PB1.Image = 参親父.指定フル画像(決定画像ID)
        Else
            PB1.Image = 新規画像
        End If
    End Sub

    Private Sub Bクリップボード_Click(sender As Object, e As EventArgs) Handles Bクリップボード.Click
        Call コマンドクリップボード取込()
    End Sub
    Public Sub コマンドクリップボード取込()
        Dim d As IDataObject = Clipboard.GetDataObject()
        If Not d Is Nothing Then
            Dim img As Image = CType(d.GetData(DataFormats.Bitmap), Image)
            If Not img Is Nothing Then
                新規画像 = img
                新規ファイルパス = ""
                Call 画面更新()
            Else
                MsgBox("クリップボードに画像がみつかりませんでした")
            End If
        Else
            MsgBox("クリップボードにデータがありませんでした")
        End If
    End Sub

    Private Sub Bファイル_Click(sender As Object, e As EventArgs) Handles Bファイル.Click
        Call コマンドファイルから取込()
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
                Dim 旧新規画像 As Image = 新規画像
                新規画像 = Image.FromFile(F)
                新規ファイルパス = F
                Call 画面更新()
                If Not IsNothing(旧新規画像) Then
                    旧新規画像.Dispose()
                End If
            Catch ex As Exception
                MsgBox("画像の読込に失敗しました")
            End Try
        Else
            MsgBox("ファイルがみつかりませんでした")
        End If
    End Sub

    ''' <summary>
    ''' The caller does the deleting; 変更しました stays False so that 削除します is read.
    ''' </summary>
    Private Sub B削除_Click(sender As Object, e As EventArgs) Handles B削除.Click
        削除します = True
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A file is registered by its path, a clipboard image as an image. Without a new image only a
    ''' table cell that already has one can change (its row count).
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If IsNothing(新規画像) Then
            If 決定画像ID <= 0 OrElse 行数指定します = False Then
                MsgBox("新しい画像が指定されていません" & vbCrLf & "何もせず終了します。")
                Me.Close()
                Exit Sub
            End If
        ElseIf 新規ファイルパス <> "" Then
            If 参布袋id <> -1 Then
                決定画像ID = 参親父.新画像登録_同時に布袋にもセット(新規ファイルパス, 参布袋id)
            Else
                決定画像ID = 参親父.新画像登録布袋なし(新規ファイルパス)
            End If
        Else
            If 参布袋id <> -1 Then
                決定画像ID = 参親父.新画像登録_同時に布袋にもセットイメージから(新規画像, 参布袋id)
            Else
                決定画像ID = 参親父.新画像登録イメージから(新規画像)
            End If
        End If
        決定画像行数 = CInt(N行数.Value)
        変更しました = True
        Me.Close()
    End Sub
End Class
