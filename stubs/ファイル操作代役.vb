' My.Computer.FileSystem の代役：Mono の Microsoft.VisualBasic では UIOption 付きの FileSystem.CopyFile が
' フォルダのコピーとして動いて例外になる。このプログラムが呼ぶ CopyFile と CreateDirectory だけを System.IO で行う
Imports System.IO

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem As ファイル操作代役
            Get
                Return New ファイル操作代役
            End Get
        End Property

    End Class

End Namespace

Friend Class ファイル操作代役

    Public Sub CopyFile(元のパス As String, 先のパス As String, 表示 As FileIO.UIOption, 取消時 As FileIO.UICancelOption)
        File.Copy(元のパス, 先のパス, True)
    End Sub

    Public Sub CreateDirectory(フォルダ As String)
        Directory.CreateDirectory(フォルダ)
    End Sub

End Class
