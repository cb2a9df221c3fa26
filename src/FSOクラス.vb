Imports System.Runtime.Serialization

''' <summary>
''' TestClass holds a set of registration values that RockpertsDELL writes out as one binary object.
''' Fields marked OptionalField let files written before those fields existed still load. On such a
''' load the missing fields keep their type defaults (0 and Nothing), because BinaryFormatter runs
''' neither the constructor nor the field initialisers.
''' </summary>
<Serializable>
Public Class TestClass
    'シリアライズ可能であることを指定します。
    'メンバを追加、削除、あるいは名称を変更した場合は[OptionalField]を定義
    Public Sub New()
        ' The constructor repeats the field initialisers and adds InstallUNIT. A deserialised
        ' instance skips this constructor, so InstallUNIT then comes from the file.
        CODECPARTS = -1
        メルアド = ""
        使用者 = ""
        合言葉登録済み = False
        T = 0
        RIREKI = False
        InstallUNIT = Today
    End Sub
    ''' <summary>
    ''' Holds an OLE Automation date number (whole days for a date with no time part). The value 0
    ''' means not yet set, and あの日セット treats anything above 1 as already recorded.
    ''' </summary>
    <OptionalField(VersionAdded:=2)>
    Friend あの日 As Double = 0

    Friend CODECPARTS As Integer = -1
    <OptionalField(VersionAdded:=2)>
    Friend だいに As String
    Friend メルアド As String = ""
    Friend 使用者 As String = ""
    ''' <summary>
    ''' Base date from which BUTDropDELLETE counts days. It is set once in the constructor.
    ''' </summary>
    Friend InstallUNIT As Date
    Friend 合言葉登録済み As Boolean = False
    Friend T As Integer = 0
    Friend RIREKI As Boolean = False

    ''' <summary>
    ''' Persists the whole object to the path that SHELLDeleteFPS returns. Every method here that
    ''' changes a field calls this afterwards, so the file stays in step with memory.
    ''' </summary>
    Public Sub RockpertsDELL()
        Dim HAHIN As String = ""
        HAHIN = SHELLDeleteFPS()


        ' This calls TestClass's own Shared SaveToBinaryFile, which has no Try, so I/O or
        ' serialisation errors reach the caller instead of becoming a False result.
        SaveToBinaryFile(Me, HAHIN)

        Return
    End Sub
    ''' <summary>
    ''' Counts days from InstallUNIT to today through 取得_絶対日数_整数. Both ends are taken from Today, so
    ''' the time of day does not affect the count.
    ''' </summary>
    Public Function BUTDropDELLETE() As Integer
        Dim date1 As Date = Today
        Dim 日数 As Integer = 取得_絶対日数_整数(InstallUNIT, date1)
        Return 日数
    End Function

    ''' <summary>
    ''' Unlike あの日セット, this overwrites あの日 unconditionally, stores the given string in だいに, saves,
    ''' and then reports success.
    ''' </summary>
    Public Sub その日セット(文字列 As String)
        だいに = 文字列
        Dim d As Date = Today
        Dim あの日_仮 As Double = d.ToOADate
        あの日 = あの日_仮
        RockpertsDELL()
        MsgBox("第２パスの登録に成功しました")
    End Sub
    Public Sub あの日セット()
        ' Only the first registration stamps the date. A stored value such as 45000.0 is above 1
        ' and is kept, while 0 (the default or a missing field in an old file) gets today's value
        ' and is saved.
        If あの日 > 1 Then
        Else
            Dim d As Date = Today
            Dim あの日_仮 As Double = d.ToOADate
            あの日 = あの日_仮
            RockpertsDELL()
            MsgBox("１年ライセンスキーの登録に成功しました")
        End If


    End Sub
    ''' <summary>
    ''' Returns the days elapsed since あの日. If あの日 is 100.0 and today converts to 465.0, the result
    ''' is 365. If あの日 is still 0, the result is today's full OLE date number. Both values are whole
    ''' days, so CInt does not round.
    ''' </summary>
    Public Function BUTDropDELLETE2() As Integer
        Dim d As Date = Today
        Dim あの日B As Double = d.ToOADate()


        Dim nissuu As Integer = CInt(あの日B - あの日)
        Return nissuu
    End Function

    ''' <summary>
    ''' Makes the parent folder if it is missing, then opens the file with FileMode.Create, which
    ''' truncates any existing file before writing.
    ''' </summary>
    Public Shared Sub SaveToBinaryFile(ByVal obj As Object, ByVal path As String)
        Dim 仮フォルダ As String = 文字列フォルダパス取得_ファイルパスから_円有り(path)
        If 判定_フォルダは存在します(仮フォルダ) = True Then
        Else
            FSOフォルダ作成_例外処理後(仮フォルダ)
        End If
        'ファイルを開く
        Dim f As New System.IO.FileStream(
            path,
            System.IO.FileMode.Create,
            System.IO.FileAccess.Write)
        'シリアル化　バイナリデータに変換
        Dim bf As System.Runtime.Serialization.IFormatter =
            New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        ' Serialize walks the whole object graph. Any referenced object whose type is not
        ' serialisable raises SerializationException here.
        bf.Serialize(f, obj)
        'ファイルを閉じる
        f.Close()
        f.Dispose()
    End Sub
End Class
#Region "クラス定義"


''' <summary>
''' Groups the file dialogs and the binary save and load helpers. Each dialog function returns the
''' chosen full path or "" on cancel. Each save wrapper returns SaveToBinaryFile's Boolean, and each
''' load helper fills a ByRef argument through LoadFromBinaryFile.
''' </summary>
Public Class FSOクラス

#Region "表紙ファイル"
    ''' <summary>
    ''' Opens in the calendar folder with the calendar extension as the first filter.
    ''' RestoreDirectory puts the process's current directory back after the dialog closes.
    ''' </summary>
    Public Function ファイル保存ダイアログからファイル名取得_カレンダー() As String
        Dim 仮SaveFileDialog1 As New SaveFileDialog()

        仮SaveFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_カレンダー保存先()
        仮SaveFileDialog1.Filter = "カレンダーファイル(*" & 拡張子_カレンダー & ")|*" & 拡張子_カレンダー & "|すべてのファイル(*.*)|*.*"
        仮SaveFileDialog1.FilterIndex = 1
        仮SaveFileDialog1.Title = "名前をつけて保存"
        仮SaveFileDialog1.RestoreDirectory = True


        ' Callers must treat "" as cancel and must not pass it on to a save function.
        If 仮SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            Return 仮SaveFileDialog1.FileName

        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function

    Public Function ファイル開くダイアログからファイル名取得_カレンダー() As String
        '形式ファイル
        Dim 仮OpenFileDialog1 As New OpenFileDialog()

        仮OpenFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_カレンダー保存先()
        仮OpenFileDialog1.Filter =
        "カレンダーファイル(*" & 拡張子_カレンダー & ")|*" & 拡張子_カレンダー & "|すべてのファイル(*.*)|*.*"
        仮OpenFileDialog1.FilterIndex = 1
        仮OpenFileDialog1.Title = "開く"
        仮OpenFileDialog1.RestoreDirectory = True

        If 仮OpenFileDialog1.ShowDialog() =
DialogResult.OK Then
            Return 仮OpenFileDialog1.FileName
        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function
#End Region
    ''' <summary>
    ''' Pre-fills a file name made of 今の日時_数字's result, a fixed label and the 布袋達リスト extension, so
    ''' each suggestion differs from the last.
    ''' </summary>
    Public Function ファイル保存ダイアログからファイル名取得_子明細用() As String
        '並べ替えた子明細保存用
        Dim 仮SaveFileDialog1 As New SaveFileDialog()

        Dim 拡張子抜きOUT As String = 今の日時_数字() & "_新しい保存図形" & 拡張子_布袋達リスト
        仮SaveFileDialog1.FileName = 拡張子抜きOUT

        仮SaveFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_子明細保存先()
        仮SaveFileDialog1.Filter =
            "図形ファイル(*" & 拡張子_布袋達リスト & ")|*" & 拡張子_布袋達リスト & "|すべてのファイル(*.*)|*.*"
        仮SaveFileDialog1.FilterIndex = 1
        仮SaveFileDialog1.Title = "名前をつけて保存"
        仮SaveFileDialog1.RestoreDirectory = True

        If 仮SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            Return 仮SaveFileDialog1.FileName

        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Mirrors the save dialog above: same folder and filter, returning "" on cancel.
    ''' </summary>
    Public Function ファイル開くダイアログからファイル名取得_子明細用() As String
        '並べ替えた子明細保存用
        Dim 仮OpenFileDialog1 As New OpenFileDialog()

        仮OpenFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_子明細保存先()
        仮OpenFileDialog1.Filter =
        "図形ファイル(*" & 拡張子_布袋達リスト & ")|*" & 拡張子_布袋達リスト & "|すべてのファイル(*.*)|*.*"
        仮OpenFileDialog1.FilterIndex = 1
        仮OpenFileDialog1.Title = "開く"
        仮OpenFileDialog1.RestoreDirectory = True

        If 仮OpenFileDialog1.ShowDialog() =
DialogResult.OK Then
            Return 仮OpenFileDialog1.FileName
        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns False for a missing file, for a Nothing result, or for any exception. That includes
    ''' a type rejected by the loader's binder and a file whose object cannot be converted to 表紙クラス.
    ''' </summary>
    Public Function 既存ファイル開く_表紙設定ファイル(ByVal 仮ファイルフルパス As String, ByRef 引データ As 表紙クラス) As Boolean
        Try
            If 判定_ファイルは存在します(仮ファイルフルパス) = False Then
                Return False
            Else
                Dim xpath1 As String = 仮ファイルフルパス
                引データ = LoadFromBinaryFile(xpath1)
                If IsNothing(引データ) = True Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Starts in the calendar folder but filters on the 表紙 extension.
    ''' </summary>
    Public Function ファイル開くダイアログからファイル名取得_表紙用(ByRef 引親父 As 親父クラス) As String
        '表紙　形式ファイル
        Dim 仮OpenFileDialog1 As New OpenFileDialog()

        仮OpenFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_カレンダー保存先()
        仮OpenFileDialog1.Filter =
        "表紙内容ファイル(*" & 拡張子_表紙 & ")|*" & 拡張子_表紙 & "|すべてのファイル(*.*)|*.*"
        仮OpenFileDialog1.FilterIndex = 1
        仮OpenFileDialog1.Title = "開く"
        仮OpenFileDialog1.RestoreDirectory = True

        If 仮OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Return 仮OpenFileDialog1.FileName
        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Only 表紙くん is serialised, not the whole 親父クラス, so this file can later be read back by
    ''' 既存ファイル開く_表紙設定ファイル.
    ''' </summary>
    Public Function 現在ファイル保存_表紙設定(ByRef 引親父 As 親父クラス, ByVal 仮ファイルフルパス As String) As Boolean
        '　形式ファイル
        'データへの変換

        Return SaveToBinaryFile(引親父.表紙くん, 仮ファイルフルパス)
    End Function


    ''' <summary>
    ''' Picks the starting folder in this order. When 自分と同じフォルダです is set, it uses the folder of the
    ''' running assembly. Otherwise an empty 現在フォルダフルパス gives the 見積書 folder, and an existing folder
    ''' gives that folder.
    ''' </summary>
    Public Function ファイル開くダイアログからファイル名取得_親か子(ByRef 引親父 As 親父クラス, Optional 自分と同じフォルダです As Boolean = False) As String
        Dim 仮OpenFileDialog1 As New OpenFileDialog()
        If 自分と同じフォルダです Then
            Dim 自分のフル As String = System.Reflection.Assembly.GetExecutingAssembly.Location
            Dim 自分のフォルダ As String = 文字列フォルダパス取得_ファイルパスから_円有り(自分のフル)
            仮OpenFileDialog1.InitialDirectory = 自分のフォルダ
        Else

            If 引親父.現在フォルダフルパス = "" Then
                仮OpenFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_見積書保存先()
            Else
                ' A remembered folder that no longer exists leaves InitialDirectory unset, so the
                ' dialog falls back to its own default.
                If 判定_フォルダは存在します(引親父.現在フォルダフルパス) = True Then
                    仮OpenFileDialog1.InitialDirectory = 引親父.現在フォルダフルパス
                End If
            End If
        End If

        '        The [filter string] consists of one or more criteria. 
        '        Each criteria consists of a description of the files to appear in Files of type list box 
        '(a string displayed to the user commonly used in Windows), Then the file type filter 
        '(a file type filter, separated by a semicolon, such as *.txt;*.htm). 
        '*.* is a popular selection And can be embedded within the string of individual types 
        '(*.txt;*.htm;*.*). Criteria are separated by a vertical bar (|).

        仮OpenFileDialog1.Filter =
        "工程表(*" & 拡張子_親父 & ")|*" & 拡張子_親父 & "|すべてのファイル(*.*)|*.*"
        仮OpenFileDialog1.FilterIndex = 1
        仮OpenFileDialog1.Title = "開く"
        仮OpenFileDialog1.RestoreDirectory = True

        If 仮OpenFileDialog1.ShowDialog() =
        DialogResult.OK Then
            Return 仮OpenFileDialog1.FileName
        Else
            'キャンセルされたとき
            Return ""
        End If



    End Function

    ''' <summary>
    ''' Starts in the 帳票設定 folder and filters on the 帳票 extension.
    ''' </summary>
    Public Function ファイル開くダイアログからファイル名取得_アプリ設定用(ByRef 引親父 As 親父クラス) As String
        '形式ファイル
        Dim 仮OpenFileDialog1 As New OpenFileDialog()

        仮OpenFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_帳票設定保存先()

        '        The [filter string] consists of one or more criteria. 
        '        Each criteria consists of a description of the files to appear in Files of type list box 
        '(a string displayed to the user commonly used in Windows), Then the file type filter 
        '(a file type filter, separated by a semicolon, such as *.txt;*.htm). 
        '*.* is a popular selection And can be embedded within the string of individual types 
        '(*.txt;*.htm;*.*). Criteria are separated by a vertical bar (|).

        仮OpenFileDialog1.Filter =
        "帳票設定ファイル(*" & 拡張子_帳票 & ")|*" & 拡張子_帳票 & "|すべてのファイル(*.*)|*.*"
        仮OpenFileDialog1.FilterIndex = 1
        仮OpenFileDialog1.Title = "開く"
        仮OpenFileDialog1.RestoreDirectory = True

        If 仮OpenFileDialog1.ShowDialog() =
        DialogResult.OK Then
            Return 仮OpenFileDialog1.FileName
        Else
            'キャンセルされたとき
            Return ""
        End If



    End Function
    ''' <summary>
    ''' Starts in the 動作設定 folder and filters on the 動作 extension.
    ''' </summary>
    Public Function ファイル開くダイアログからファイル名取得_動作設定用(ByRef 引親父 As 親父クラス) As String
        '形式ファイル
        Dim 仮OpenFileDialog1 As New OpenFileDialog()

        仮OpenFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_動作設定保存先()

        '        The [filter string] consists of one or more criteria. 
        '        Each criteria consists of a description of the files to appear in Files of type list box 
        '(a string displayed to the user commonly used in Windows), Then the file type filter 
        '(a file type filter, separated by a semicolon, such as *.txt;*.htm). 
        '*.* is a popular selection And can be embedded within the string of individual types 
        '(*.txt;*.htm;*.*). Criteria are separated by a vertical bar (|).

        仮OpenFileDialog1.Filter =
        "動作設定ファイル(*" & 拡張子_動作 & ")|*" & 拡張子_動作 & "|すべてのファイル(*.*)|*.*"
        仮OpenFileDialog1.FilterIndex = 1
        仮OpenFileDialog1.Title = "開く"
        仮OpenFileDialog1.RestoreDirectory = True

        If 仮OpenFileDialog1.ShowDialog() =
        DialogResult.OK Then
            Return 仮OpenFileDialog1.FileName
        Else
            'キャンセルされたとき
            Return ""
        End If



    End Function

    ''' <summary>
    ''' Pre-fills the current file name and uses the same folder rules as the non-assembly branch of
    ''' the open dialog above.
    ''' </summary>
    Public Function ファイル保存ダイアログからファイル名取得_親父(ByRef 引親父 As 親父クラス) As String
        Dim 仮SaveFileDialog1 As New SaveFileDialog()
        仮SaveFileDialog1.FileName = 引親父.現在ファイル名

        If 引親父.現在フォルダフルパス = "" Then
            仮SaveFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_見積書保存先()
        Else
            If 判定_フォルダは存在します(引親父.現在フォルダフルパス) = True Then
                仮SaveFileDialog1.InitialDirectory = 引親父.現在フォルダフルパス
            End If
        End If

        仮SaveFileDialog1.Filter =
        "工程表ファイル(*" & 拡張子_親父 & ")|*" & 拡張子_親父 & "|すべてのファイル(*.*)|*.*"
        仮SaveFileDialog1.FilterIndex = 1
        仮SaveFileDialog1.Title = "名前をつけて保存"
        仮SaveFileDialog1.RestoreDirectory = True


        If 仮SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            Return 仮SaveFileDialog1.FileName

        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function

    Public Function ファイル保存ダイアログからファイル名取得_帳票設定(ByRef 引親父 As 親父クラス) As String
        Dim 仮SaveFileDialog1 As New SaveFileDialog()
        If 引親父.現在ファイルフルパス <> "" Then
            ' For a current file C:\x\工事A plus an extension, the suggestion is 今の日時_数字前's result,
            ' then "_工事A_新しい帳票設定", then the 帳票 extension.
            Dim 拡張子抜きOUT As String = 今の日時_数字前() & "_" & 文字列_拡張子抜きファイル名(引親父.現在ファイルフルパス) & "_新しい帳票設定" & 拡張子_帳票
            仮SaveFileDialog1.FileName = 拡張子抜きOUT
        Else
            ' With no current file, the suggestion is just the fixed label plus the extension.
            Dim 拡張子抜きOUT As String = "新しい帳票設定" & 拡張子_帳票
            仮SaveFileDialog1.FileName = 拡張子抜きOUT
        End If


        仮SaveFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_帳票設定保存先()
        仮SaveFileDialog1.Filter =
        "帳票設定ファイル(*" & 拡張子_帳票 & ")|*" & 拡張子_帳票 & "|すべてのファイル(*.*)|*.*"
        仮SaveFileDialog1.FilterIndex = 1
        仮SaveFileDialog1.Title = "名前をつけて保存"
        仮SaveFileDialog1.RestoreDirectory = True

        If 仮SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            Return 仮SaveFileDialog1.FileName

        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function
    Public Function ファイル保存ダイアログからファイル名取得_動作設定(ByRef 引親父 As 親父クラス) As String
        Dim 仮SaveFileDialog1 As New SaveFileDialog()
        If 引親父.現在ファイルフルパス <> "" Then
            ' Builds the name the same way as the 帳票設定 dialog, with the 動作 label and extension.
            Dim 拡張子抜きOUT As String = 今の日時_数字前() & "_" & 文字列_拡張子抜きファイル名(引親父.現在ファイルフルパス) & "_新しい動作設定" & 拡張子_動作
            仮SaveFileDialog1.FileName = 拡張子抜きOUT
        Else
            Dim 拡張子抜きOUT As String = "新しい動作設定" & 拡張子_動作
            仮SaveFileDialog1.FileName = 拡張子抜きOUT
        End If


        仮SaveFileDialog1.InitialDirectory = パス_フォルダ_マイドキュ内_動作設定保存先()
        仮SaveFileDialog1.Filter =
        "動作設定ファイル(*" & 拡張子_動作 & ")|*" & 拡張子_動作 & "|すべてのファイル(*.*)|*.*"
        仮SaveFileDialog1.FilterIndex = 1
        仮SaveFileDialog1.Title = "名前をつけて保存"
        仮SaveFileDialog1.RestoreDirectory = True

        If 仮SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            Return 仮SaveFileDialog1.FileName

        Else
            'キャンセルされたとき
            Return ""
        End If
    End Function
    ''' <summary>
    ''' These wrappers add nothing to SaveToBinaryFile, so a False result can mean a folder, open or
    ''' serialisation failure.
    ''' </summary>
    Public Function ファイル保存_クリップボード布袋達リスト(ByVal 仮ファイルフルパス As String, 仮データ As 布袋たちクラス) As Boolean
        Return SaveToBinaryFile(仮データ, 仮ファイルフルパス)
    End Function
    Public Function ファイル保存_クリップボード行リスト(ByVal 仮ファイルフルパス As String, 仮データ As List(Of 行要素クラス)) As Boolean
        '保存　選択ブロック要素
        'データへの変換
        Return SaveToBinaryFile(仮データ, 仮ファイルフルパス)
    End Function
    Public Function ファイル保存_帳票設定(ByVal 仮ファイルフルパス As String, 引設定 As アプリ帳票設定クラス) As Boolean
        Return SaveToBinaryFile(引設定, 仮ファイルフルパス)
    End Function
    Public Function ファイル保存_動作設定(ByVal 仮ファイルフルパス As String, 引設定 As ポプリ動作設定クラス) As Boolean
        Return SaveToBinaryFile(引設定, 仮ファイルフルパス)
    End Function

    Public Function ファイル保存_子明細(ByVal 仮ファイルフルパス As String, 仮リスト As List(Of 工程要素クラス)) As Boolean
        'データへの変換
        Return SaveToBinaryFile(仮リスト, 仮ファイルフルパス)
    End Function

    Public Function ファイル保存_カレンダー(ByVal 仮ファイルフルパス As String, 仮休日 As 休日クラス) As Boolean
        Return SaveToBinaryFile(仮休日, 仮ファイルフルパス)
    End Function
    Public Function 現在ファイル保存_動作設定(ByRef 引親父 As 親父クラス, ByVal 仮ファイルフルパス As String) As Boolean
        '　形式ファイル
        'データへの変換
        Return SaveToBinaryFile(引親父.ポプリ設定, 仮ファイルフルパス)
    End Function
    Public Function 現在ファイル保存_帳票設定(ByRef 引親父 As 親父クラス, ByVal 仮ファイルフルパス As String) As Boolean
        ' Gives the same result as returning SaveToBinaryFile directly.
        If SaveToBinaryFile(引親父.アプリ設定, 仮ファイルフルパス) = False Then Return False
        ' 　形式ファイル
        'データへの変換
        Return True
    End Function
    ''' <summary>
    ''' Writes the whole 親父クラス to the given path without changing 現在ファイルフルパス, so later overwrites
    ''' still go to the working file.
    ''' </summary>
    Public Function バックアップ保存_親父(ByRef 引親父 As 親父クラス, バックアップファイルパス As String) As Boolean
        '　形式ファイル
        'データへの変換
        Dim 仮ファイル As String = バックアップファイルパス
        Return SaveToBinaryFile(引親父, 仮ファイル)
    End Function

    Public Function 現在ファイル保存_親父だけ(ByRef 引親父 As 親父クラス) As Boolean
        '　形式ファイル
        'データへの変換
        Dim 仮ファイル As String = 引親父.現在ファイルフルパス
        ' An empty 現在ファイルフルパス makes the write fail inside SaveToBinaryFile's Try, so this returns
        ' False.
        Return SaveToBinaryFile(引親父, 仮ファイル)
    End Function

    ''' <summary>
    ''' Has no Try, so a load exception reaches the caller. After loading, the folder and file name
    ''' are taken from the path actually opened rather than from the values stored in the file.
    ''' </summary>
    Public Function 既存ファイル開く_親父ファイル(ByVal 仮ファイルフルパス As String, ByRef 引親父 As 親父クラス) As Boolean

        If 判定_ファイルは存在します(仮ファイルフルパス) = False Then
            ' Only the 親父 and 布袋達リスト loaders show a message for a missing file; the setting
            ' loaders return False silently.
            MsgBox("ファイルが見つかりません。")
            Return False
        Else
            Dim xpath1 As String = 仮ファイルフルパス
            引親父 = LoadFromBinaryFile(xpath1)

            引親父.現在フォルダフルパス = 文字列フォルダパス取得_ファイルパスから_円有り(仮ファイルフルパス)
            引親父.現在ファイル名 = 文字列_拡張子有りファイル名(仮ファイルフルパス)
            Return True
        End If
    End Function
    ''' <summary>
    ''' Also has no Try, so a rejected or corrupt file throws to the caller instead of returning
    ''' False.
    ''' </summary>
    Public Function 既存ファイル開く_クリップボード布袋達リスト(ByVal 仮ファイルフルパス As String, ByRef 引データ As 布袋たちクラス) As Boolean
        If 判定_ファイルは存在します(仮ファイルフルパス) = False Then
            MsgBox("ファイルが見つかりません。")
            Return False
        Else
            Dim xpath1 As String = 仮ファイルフルパス
            引データ = LoadFromBinaryFile(xpath1)
            If IsNothing(引データ) = True Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' Follows the same pattern as the 表紙 loader: missing file, Nothing result or any exception all
    ''' give False.
    ''' </summary>
    Public Function 既存ファイル開く_アプリ帳票設定ファイル(ByVal 仮ファイルフルパス As String, ByRef 引データ As アプリ帳票設定クラス) As Boolean
        Try
            If 判定_ファイルは存在します(仮ファイルフルパス) = False Then
                Return False
            Else
                Dim xpath1 As String = 仮ファイルフルパス
                引データ = LoadFromBinaryFile(xpath1)
                If IsNothing(引データ) = True Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same pattern, typed to ポプリ動作設定クラス.
    ''' </summary>
    Public Function 既存ファイル開く_ポプリ動作設定ファイル(ByVal 仮ファイルフルパス As String, ByRef 引データ As ポプリ動作設定クラス) As Boolean
        Try
            If 判定_ファイルは存在します(仮ファイルフルパス) = False Then
                Return False
            Else
                Dim xpath1 As String = 仮ファイルフルパス
                引データ = LoadFromBinaryFile(xpath1)
                If IsNothing(引データ) = True Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Same pattern, typed to 休日クラス.
    ''' </summary>
    Public Function 既存ファイル開く_カレンダー(ByVal 仮ファイルフルパス As String, ByRef 引データ As 休日クラス) As Boolean
        Try
            If 判定_ファイルは存在します(仮ファイルフルパス) = False Then
                Return False
            Else
                Dim xpath1 As String = 仮ファイルフルパス
                引データ = LoadFromBinaryFile(xpath1)
                If IsNothing(引データ) = True Then
                    Return False
                Else
                    Return True
                End If

            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the deserialised object as Object, and each caller converts it to its own type.
    ''' Exceptions are not caught here, but the Using closes the stream even when Deserialize
    ''' throws.
    ''' </summary>
    Public Shared Function LoadFromBinaryFile(ByVal path As String) As Object
        Dim obj As Object
        'ファイルを開く
        Using f As New System.IO.FileStream(
            path,
            System.IO.FileMode.Open,
            System.IO.FileAccess.Read)
            'デシリアライズ　 復元
            Dim bf As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter =
                New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            ' The binder must be in place before Deserialize, because every type named in the
            ' stream is resolved through BindToType.
            bf.Binder = New 読込型限定バインダー
            obj = DirectCast(bf.Deserialize(f), Object)
            'ファイルを閉じる
            f.Close()
        End Using
        Return obj
    End Function
    ''' <summary>
    ''' Lets LoadFromBinaryFile make only this program's own types and the framework types that its
    ''' files hold; any other type in a file stops the read with a SerializationException.
    ''' </summary>
    Private Class 読込型限定バインダー
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' The framework types accepted besides primitives and this assembly's own types. List(Of )
        ''' is the open definition, which 許す compares against after stripping type arguments.
        ''' </summary>
        Private Shared ReadOnly 許す型 As Type() = {GetType(String), GetType(Date), GetType(List(Of )), GetType(Color), GetType(Point), GetType(Bitmap)}
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            ' With throwOnError True, a type name that cannot be resolved throws at once instead
            ' of returning Nothing.
            Dim 型 As Type = Type.GetType(typeName & ", " & assemblyName, True)
            If 許す(型) Then Return 型
            Throw New System.Runtime.Serialization.SerializationException("読み込めない型です：" & typeName)
        End Function
        Private Shared Function 許す(型 As Type) As Boolean
            ' Arrays are judged by their element type: Point() passes because Point is listed, and
            ' nested arrays recurse.
            If 型.IsArray Then Return 許す(型.GetElementType())
            ' Every type argument must pass first, then the bare definition is checked. List(Of
            ' Integer) passes, but Dictionary(Of String, Integer) fails because its definition is
            ' not listed.
            If 型.IsGenericType Then
                If Not 型.GetGenericArguments().All(AddressOf 許す) Then Return False
                型 = 型.GetGenericTypeDefinition()
            End If
            ' IsPrimitive covers Integer, Double, Boolean and similar types. String and Date are
            ' not primitive, so they need the list. Decimal matches none of the three tests and is
            ' rejected.
            Return 型.Assembly Is GetType(FSOクラス).Assembly OrElse 型.IsPrimitive OrElse 許す型.Contains(型)
        End Function
    End Class
    ''' <summary>
    ''' Any failure, whether creating the folder, opening the file or serialising, is turned into a
    ''' False result.
    ''' </summary>
    Public Shared Function SaveToBinaryFile(ByVal obj As Object, ByVal path As String) As Boolean
        Try
            '親フォルダが存在してないと、エラーに成ることを告げる
            Dim 仮フォルダ As String = 文字列フォルダパス取得_ファイルパスから_円有り(path)
            ' FileStream does not create folders, so the parent has to exist before the file is
            ' opened.
            If 判定_フォルダは存在します(仮フォルダ) = True Then
            Else
                FSOフォルダ作成_例外処理後(仮フォルダ)
            End If

            'ファイルを開く
            Using f As New System.IO.FileStream(
                path,
                System.IO.FileMode.Create,
                System.IO.FileAccess.Write)
                'シリアル化　バイナリデータに変換
                Dim bf As System.Runtime.Serialization.IFormatter =
                    New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
                bf.Serialize(f, obj)
                'ファイルを閉じる
                f.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' 指定されたフォルダのファイルを全て削除する。再帰なし
    ''' </summary>
    ''' <param name="指定フォルダフルパス"></param>
    ''' <returns></returns>
    Public Function フォルダ内のファイル全て削除(指定フォルダフルパス As String) As Boolean
        ' Deletes files in the top folder only. A missing folder makes GetFiles throw into the
        ' outer Catch and return False without a message.
        Dim r As Boolean = False
        Try
            Dim 仮ファイル名配列 As String() = System.IO.Directory.GetFiles(指定フォルダフルパス)
            ' The first file that cannot be deleted (for example a read-only one) shows a message
            ' and returns False. Files deleted before it stay deleted.
            Try
                For Each f As String In 仮ファイル名配列
                    System.IO.File.Delete(f)

                Next
            Catch ex As Exception
                MsgBox("ファイル削除時エラー")
                Return False
            End Try
            r = True

        Catch ex As Exception
            Return False
        End Try
        Return r
    End Function

End Class

#End Region
