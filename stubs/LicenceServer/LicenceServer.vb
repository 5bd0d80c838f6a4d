' Stand-in for the maker's licence server (the LanraVio web service), which can't be had. It
' answers the six operations of LanraVioSoap in SOAP 1.1 at the address given (by default the one
' in the program's config, on this machine) and always refuses: the validations answer a refusal
' text, registering and surrendering answer false, and the code and today's date answer a fault.
Imports System.IO
Imports System.Net
Imports System.Text

Public Module LicenceServer

    Public Const Refusal As String = "This licence server refuses every request: no licence can be issued here."

    Public Sub Main(ByVal args As String())
        Serve(If(args.Length > 0, args(0), "http://127.0.0.1:8733/"))
    End Sub

    Public Sub Serve(ByVal prefix As String)
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Licence server stand-in listening at " & prefix)
        While True
            Answer(listener.GetContext())
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim action As String = If(context.Request.Headers("SOAPAction"), String.Empty).Trim(""""c)
        Dim operation As String = action.Substring(action.LastIndexOf("/"c) + 1)
        Dim body As String
        Select Case operation
            Case "RapidInv_Validate", "RapidInv_Validate_Surrender"
                body = Result(operation, Net.WebUtility.HtmlEncode(Refusal))
            Case "RapidInv_Register", "RapidInv_Surrender"
                body = Result(operation, "false")
            Case Else
                context.Response.StatusCode = 500
                body = "<s:Fault><faultcode>s:Server</faultcode><faultstring>" & operation & " refused by the licence server.</faultstring></s:Fault>"
        End Select
        Dim bytes As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body>" & body & "</s:Body></s:Envelope>")
        ' Each answer closes its connection: a client on Mono, calling from a window, can wait in vain
        ' for an answer on a kept-alive connection.
        context.Response.KeepAlive = False
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Function Result(ByVal operation As String, ByVal value As String) As String
        Return "<" & operation & "Response xmlns=""http://tempuri.org/""><" & operation & "Result>" & value & "</" & operation & "Result></" & operation & "Response>"
    End Function
End Module
