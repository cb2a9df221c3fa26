Imports System.Reflection
Imports System.Resources

''' <summary>
''' 実行時に読むリソース（My.Resources、フォームの resx、埋め込みカーソル）がそろっているかを、全フォームの構築で確かめる
''' </summary>
Public Class フォーム構築Tests

    <Fact>
    Public Sub 全フォームがリソース例外なしに構築できる()
        ' Any type from the application assembly would serve to reach it; _MForm is used because
        ' it is also the main screen built below.
        Dim アセンブリ = GetType(_MForm).Assembly
        Dim リソース失敗 As New List(Of String)
        Dim 他の失敗 As New List(Of String)

        ' My.Resources の画像とアイコンは、名前ごとに中身があること
        For Each プロパ In アセンブリ.GetType("VELLEVIK.My.Resources.Resources").GetProperties(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static)
            ' Only Bitmap and Icon properties are checked, and other resource properties such as
            ' strings are skipped. GetValue(Nothing) works because the generated resource
            ' properties are Shared.
            If プロパ.PropertyType Is GetType(Bitmap) OrElse プロパ.PropertyType Is GetType(Icon) Then
                If プロパ.GetValue(Nothing) Is Nothing Then リソース失敗.Add("My.Resources." & プロパ.Name)
            End If
        Next

        ' Program.Main と同じく、スプラッシュを出してからメイン画面を作る（カーソルはここで読まれる）
        Dim メイン As _MForm = Nothing
        メッセージに答えて実行(
            Sub()
                スプラッシュ.ShowSplash()
                メイン = CType(構築(GetType(_MForm).GetConstructor(Type.EmptyTypes), {}, リソース失敗, 他の失敗), _MForm)
            End Sub)
        ' The main form must exist before the loop, because every constructor that takes a 親父クラス
        ' is given its プラ親父. The message lists every failure collected so far, of both kinds.
        Assert.True(メイン IsNot Nothing, String.Join(vbLf, リソース失敗.Concat(他の失敗)))

        ' ほかの Form と UserControl は、親父クラスの引数にメイン画面の親父を、ほかは既定値を渡して構築する
        Dim 型達 = アセンブリ.GetTypes().Where(Function(t) (GetType(Form).IsAssignableFrom(t) OrElse GetType(UserControl).IsAssignableFrom(t)) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters AndAlso t IsNot GetType(_MForm)).ToList()
        For Each 型 In 型達
            ' The constructor with the fewest parameters is chosen so that as few default
            ' arguments as possible are needed. A type with no public constructor yields Nothing
            ' and is skipped.
            Dim 構築子 = 型.GetConstructors().OrderBy(Function(c) c.GetParameters().Length).FirstOrDefault()
            If 構築子 Is Nothing Then Continue For
            Dim 引数 = 構築子.GetParameters().Select(Function(p)
                                                       ' A ByRef parameter's type is unwrapped to its
                                                       ' element type so that Activator.CreateInstance can
                                                       ' build a value of it.
                                                       Dim 引型 = If(p.ParameterType.IsByRef, p.ParameterType.GetElementType(), p.ParameterType)
                                                       If 引型 Is GetType(親父クラス) Then Return CObj(メイン.プラ親父)
                                                       ' Value types get their default (0, False and so
                                                       ' on), and reference types get Nothing.
                                                       Return If(引型.IsValueType, Activator.CreateInstance(引型), Nothing)
                                                   End Function).ToArray()
            メッセージに答えて実行(Sub() 構築(構築子, 引数, リソース失敗, 他の失敗))
        Next
        メイン.Dispose()

        ' This guards against the reflection search quietly finding nothing. Failures that are not
        ' resource failures do not fail the test; they only appear in the message of the main-form
        ' assert.
        Assert.True(型達.Count > 40, "フォームが見つからない: " & 型達.Count)
        Assert.True(リソース失敗.Count = 0, String.Join(vbLf, リソース失敗))
    End Sub

    ''' <summary>
    ''' 構築子を呼び、できたものを返す（_MForm 以外はすぐ破棄）。例外はリソースによるものとそれ以外に分けて記録する
    ''' </summary>
    Private Shared Function 構築(構築子 As ConstructorInfo, 引数 As Object(), リソース失敗 As List(Of String), 他の失敗 As List(Of String)) As Object
        Try
            ' Every object except _MForm is disposed at once. The main form is returned alive and
            ' disposed by the caller after the loop. The cast to IDisposable holds because all
            ' Form and UserControl types are components.
            Dim できた = 構築子.Invoke(引数)
            If Not TypeOf できた Is _MForm Then CType(できた, IDisposable).Dispose()
            Return できた
        Catch ex As Exception
            ' Reflection wraps an exception thrown inside the constructor in a
            ' TargetInvocationException, so the inner exception is the one that gets classified.
            Dim 元 = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
            ' Each entry has the form "TypeName: full exception text".
            If リソース例外です(元) Then リソース失敗.Add(構築子.DeclaringType.Name & ": " & 元.ToString()) Else 他の失敗.Add(構築子.DeclaringType.Name & ": " & 元.ToString())
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' リソースが無い・読めないことによる例外か（マニフェストリソース欠落、またはリソース読み込みやカーソル・アイコン生成の中で起きた例外）
    ''' </summary>
    Private Shared Function リソース例外です(例外 As Exception) As Boolean
        ' This walks the inner-exception chain, and the first link that matches decides the
        ' result.
        Do While 例外 IsNot Nothing
            If TypeOf 例外 Is MissingManifestResourceException Then Return True
            Dim 経路 = If(例外.StackTrace, "")
            ' This matches on stack trace text: a frame whose name contains "Resources.", or a
            ' Cursor or Icon constructor. A missing stack trace counts as an empty string, so for
            ' such a link only the exception type test can match.
            If 経路.Contains("Resources.") OrElse 経路.Contains("Cursor..ctor") OrElse 経路.Contains("Icon..ctor") Then Return True
            例外 = 例外.InnerException
        Loop
        ' False is returned when no link matched, and also when Nothing was passed in.
        Return False
    End Function

End Class
