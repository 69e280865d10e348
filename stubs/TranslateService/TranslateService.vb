' Stand-in for Google's translation service (Cloud Translation API v2, basic), which can't be
' reached from here. Started as "TranslateService.exe PORT", it answers GET /language/translate/v2
' on localhost with the text and the language pair in front: q=Hello, source=en, target=it gives
' "[en>it] Hello". A request with no q or no target gets HTTP 400.
Imports System.Net
Imports System.Text
Imports System.Web
Imports System.Web.Script.Serialization

Module TranslateService

    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://localhost:" & args(0) & "/language/translate/v2/")
        listener.Start()
        Console.WriteLine("Listening on port " & args(0))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim query = HttpUtility.ParseQueryString(context.Request.Url.Query, Encoding.UTF8)
            Dim body As Object
            If query("q") Is Nothing Or query("target") Is Nothing Then
                context.Response.StatusCode = 400
                body = New With {.error = New With {.code = 400, .message = "Required parameter: q and target"}}
            Else
                Dim text As String = "[" & query("source") & ">" & query("target") & "] " & query("q")
                body = New With {.data = New With {.translations = {New With {.translatedText = text}}}}
            End If
            Dim bytes() As Byte = Encoding.UTF8.GetBytes(New JavaScriptSerializer().Serialize(body))
            context.Response.ContentType = "application/json; charset=UTF-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
