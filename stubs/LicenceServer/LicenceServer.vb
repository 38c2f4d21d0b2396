' Stand-in for the vendor's licence server, which clsLicensing asks (appSetting "LicenceServer").
' It listens on http://127.0.0.1:<port>/ (port from the first argument, default 14380) and answers
' every request with a refusal, always: HTTP 403 "Refused".
Imports System.Net

Module LicenceServer

    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & If(args.Length > 0, args(0), "14380") & "/")
        listener.Start()
        Console.WriteLine("Licence server stand-in: refusing every request on " & listener.Prefixes.First())
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Console.WriteLine(Now.ToString("s") & " refused " & ctx.Request.Url.AbsolutePath)
            Dim reply As Byte() = Text.Encoding.UTF8.GetBytes("Refused")
            ctx.Response.StatusCode = 403
            ctx.Response.OutputStream.Write(reply, 0, reply.Length)
            ctx.Response.Close()
        Loop
    End Sub

End Module
