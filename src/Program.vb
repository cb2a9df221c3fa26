' Runs the Windows Forms application and routes every exception reported on the UI thread or left
' unhandled to one error routine. When the first argument parses as an integer, only a user
' information form runs; otherwise a splash appears and the main form, kept in a public field,
' runs. The error routine writes and saves the exception details, shows advice boxes, and offers
' to open the backup folder.
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.IO
Imports VELLEVIK.標準
Imports VELLEVIK.宣言
Imports VELLEVIK.共有メモリ

Module Program
    Public メイン画面 As _MForm

    ''' <summary>
    ''' アプリケーションのメイン エントリ ポイントです。
    ''' </summary>
    <STAThread()>
    Sub Main(args As String())

        Application.EnableVisualStyles()
        ' Both handlers are attached before either form runs, so errors from either form reach
        ' ShowErrorMessage.
        AddHandler Application.ThreadException, AddressOf Application_ThreadException
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf Application_UnhandledException

        ' 最初の引数が整数（アプリ番号、次にバージョン）ならユーザー情報フォームを表示
        If args.Length > 0 AndAlso Integer.TryParse(args(0), Nothing) Then
            ' The whole argument array goes to this form, and Return skips the splash and main
            ' form.
            Application.Run(New ユーザー情報フォーム(args))
            Return
        End If

        ' スプラッシュを出してからメイン画面を作る（ファイルパスの引数はメイン画面が Shown で開く）
        スプラッシュ.ShowSplash()
        メイン画面 = New _MForm()
        Application.Run(メイン画面)

    End Sub

    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ShowErrorMessage(e.Exception, "Application.ThreadExceptionによる例外通知です。")
    End Sub


    Public Sub Application_UnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        Dim ex = CType(e.ExceptionObject, Exception)
        ' This guard only skips a null object.
        If ex IsNot Nothing Then
            ShowErrorMessage(ex, "Application.UnhandledExceptionによる例外通知です。")
        End If
    End Sub

    Sub ShowErrorMessage(ex As Exception, extraMessage As String)
        ライトライン(ex.Message)
        ライトライン(ex.StackTrace)
        ライトライン(動作ログ文字列)
        ライトライン保存()

        MsgBox("処理中にエラーコードを感知しました。" & vbCrLf & "一旦、別の名前で保存をして、アプリを再起動したほうがよいかもしれません")
        MsgBox("元に戻す（アンドゥ）時のエラーの場合" & vbCrLf & "進む（リドゥ）で復帰する可能性がありますのでお試しください。")
        MsgBox("本アプリでは下記のバックアップファイルを自動保存しています" & vbCrLf & vbCrLf & "●ファイル起動時の状態のファイル" & vbCrLf & "●一定時間毎の自動バックアップファイル" & vbCrLf)
        If (MsgBox("バックアップフォルダを開きますか?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then

            Dim path As String = パス_フォルダ_マイドキュ内バックアップ()
            ' The folder opens only if it already exists.
            If 判定_フォルダは存在します(path) Then
                System.Diagnostics.Process.Start(path)
            End If

        End If

    End Sub

End Module
