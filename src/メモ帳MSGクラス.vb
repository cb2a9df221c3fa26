' Shows a message by writing it as a Shift_JIS text file and opening that file with its default
' shell handler. Either constructor stores a folder and a file name, and プラファイルパス joins them on
' each call. MsgBox creates the folder, clears any read-only flag, replaces the file, marks it
' read-only, then starts it.
Imports System.Diagnostics
Imports System.IO

Public Class メモ帳MSGクラス
    Private プラ保存フォルダフルパス As String
    Private プラファイル名 As String

    Public Sub MsgBox(ByVal 引数文字列 As String)

        Try
            ' If creating the folder fails, two message boxes appear and nothing is written.
            If Not Directory.Exists(プラ保存フォルダフルパス) Then
                My.Computer.FileSystem.CreateDirectory(プラ保存フォルダフルパス)
            End If
        Catch ex As Exception
            ' メモ帳書き込みでエラー発生
            Interaction.MsgBox("メッセージ表示のプログラム内でエラーが発生しました")
            Interaction.MsgBox("そのまま継続します")
            Exit Sub
        End Try


        Dim 属性値 As FileAttributes

        ' A file left by a previous call is read-only, and File.Delete fails on read-only files,
        ' so the flag is cleared first.
        If File.Exists(プラファイルパス) Then
            属性値 = File.GetAttributes(プラファイルパス)
            File.SetAttributes(プラファイルパス, 属性値 And Not FileAttributes.ReadOnly)
        Else

        End If

        File.Delete(プラファイルパス)


        Using swWriter As StreamWriter = New StreamWriter(プラファイルパス, False,
    System.Text.Encoding.GetEncoding("shift_jis"))
            swWriter.Write(引数文字列)
            swWriter.Close()
        End Using

        属性値 = File.GetAttributes(プラファイルパス)
        File.SetAttributes(プラファイルパス, 属性値 Or FileAttributes.ReadOnly)

        Try

            Process.Start(プラファイルパス)


        Catch ex As Exception
            ' メモ帳開き込みでエラー発生
            Interaction.MsgBox("メッセージが開けません")
        End Try


    End Sub

    Public Sub New(ByVal 引数保存フォルダフルパス As String, 引数ファイル名 As String)
        プラ保存フォルダフルパス = 引数保存フォルダフルパス
        プラファイル名 = 引数ファイル名
    End Sub
    Public Sub New(ByVal 引数保存ファイルフルパス As String)
        プラ保存フォルダフルパス = Path.GetDirectoryName(引数保存ファイルフルパス)
        プラファイル名 = Path.GetFileName(引数保存ファイルフルパス)
    End Sub
    Public Function プラファイルパス() As String
        Return Path.Combine(プラ保存フォルダフルパス, プラファイル名)
    End Function
End Class
