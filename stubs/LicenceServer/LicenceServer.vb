' Stand-in for the maker's licence server: a console program listening on 127.0.0.1, on the port
' given as its argument (8642 when none is given). It answers the four scripts that the licence
' screens request, by the script's name in the path, and always refuses, as a licence-server
' stand-in must: activation and trial answer a page whose title begins with VID, transfer one
' that begins with NART, the licence request a refusal page (REFUS). Each page's title, after
' its code, and its text name the values of the query it received. Any other path gets 404.
Imports System.Net

Module LicenceServer

    Private ReadOnly refusals As New Dictionary(Of String, String) From {
        {"demande_licence_", "REFUS"},
        {"activation_licence_", "VID"},
        {"activation_essai_", "VID"},
        {"transfert_licence_", "NART"}}

    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "8642")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Licence-server stand-in on http://127.0.0.1:" & port & "/")
        Do
            Answer(listener.GetContext())
        Loop
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim script As String = IO.Path.GetFileName(context.Request.Url.AbsolutePath)
        Dim code As String = refusals.FirstOrDefault(Function(r) script.StartsWith(r.Key) AndAlso script.EndsWith(".php")).Value
        Dim page As String
        If code Is Nothing Then
            context.Response.StatusCode = 404
            page = "<html><head><title>404</title></head><body>Not found</body></html>"
        Else
            Dim query = context.Request.QueryString
            Dim received As String = WebUtility.HtmlEncode(String.Join("; ", query.AllKeys.Select(Function(key) key & "=" & query(key))))
            page = "<html><head><title>" & code & " " & received & "</title></head><body><p>" & code &
                   " : demande refusée.</p><p>Reçu : " & received & "</p></body></html>"
        End If
        Dim body As Byte() = Text.Encoding.UTF8.GetBytes(page)
        context.Response.ContentType = "text/html; charset=utf-8"
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub
End Module
