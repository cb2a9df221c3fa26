' ライセンスサーバーの代役：ユーザー情報フォームがWEB申請で送るJSONを 127.0.0.1 で受けて表示し、必ず断る（試験用。キーは発行しない）
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Module 代役サーバー

    ''' <summary>
    ''' 断りの返事の文。返事はユーザー情報フォームの ApiResponse と同じ形（result と message）の JSON
    ''' </summary>
    Public Const 断りの文 As String = "代役サーバーのため、ライセンスキーの申請は受け付けません"

    ''' <summary>
    ''' 引数１つ目は待ち受けるポート番号（省略時は 8080）。Ctrl+C で終わるまで、来た申請を順に断る
    ''' </summary>
    Sub Main(args As String())

        Dim ポート As Integer = 8080
        If args.Length > 0 Then ポート = CInt(args(0))

        Dim 受付 As HttpListener = 開始(ポート)
        Console.WriteLine("ライセンスサーバー代役：http://127.0.0.1:" & ポート & "/ で待ち受け中（Ctrl+C で終了）")
        Do
            一件受けて断る(受付)
        Loop

    End Sub

    ''' <summary>
    ''' 127.0.0.1 の指定ポートで待ち受けを始める
    ''' </summary>
    Public Function 開始(ポート As Integer) As HttpListener

        Dim 受付 As New HttpListener
        受付.Prefixes.Add("http://127.0.0.1:" & ポート & "/")
        受付.Start()
        Return 受付

    End Function

    ''' <summary>
    ''' 申請を一件待って、送られたJSONを表示し、断りの JSON を返す。受けた JSON の文字列を返す
    ''' </summary>
    Public Function 一件受けて断る(受付 As HttpListener) As String

        Dim 文脈 As HttpListenerContext = 受付.GetContext()

        Dim 受けたJSON As String
        Using 読み As New StreamReader(文脈.Request.InputStream, Encoding.UTF8)
            受けたJSON = 読み.ReadToEnd()
        End Using
        Console.WriteLine("【受信】" & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") & "　" & 文脈.Request.HttpMethod & " " & 文脈.Request.RawUrl)
        Console.WriteLine(JToken.Parse(受けたJSON).ToString(Formatting.Indented))

        ' 必ず断る
        Dim 返事 As String = JsonConvert.SerializeObject(New With {.result = "error", .message = 断りの文})
        Dim バイト列() As Byte = Encoding.UTF8.GetBytes(返事)
        文脈.Response.ContentType = "application/json; charset=utf-8"
        文脈.Response.ContentLength64 = バイト列.Length
        文脈.Response.OutputStream.Write(バイト列, 0, バイト列.Length)
        文脈.Response.Close()
        Console.WriteLine("【返信】" & 返事)

        Return 受けたJSON

    End Function

End Module
