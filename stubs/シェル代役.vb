' Windows のシェル（COM の WScript.Shell）の代役：ここには COM が無いので、CreateObject("WScript.Shell") はこのクラスを作る。
' 呼ばれる CreateShortcut と、そのショートカットの TargetPath・WorkingDirectory・Save だけを持つ。
' Save は指定のパスに、行き先とその作業フォルダを書いたテキストを置く（.lnk の形式ではない）
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WScriptShell代役

    Public Function CreateShortcut(パス As String) As ショートカット代役
        Return New ショートカット代役 With {.FullName = パス}
    End Function

End Class

Public Class ショートカット代役

    Public FullName As String
    Public TargetPath As String = ""
    Public WorkingDirectory As String = ""

    Public Sub Save()
        File.WriteAllLines(FullName, {TargetPath, WorkingDirectory})
    End Sub

End Class
