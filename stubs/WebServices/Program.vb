' Stands in for the outside SOAP servers (head office, SMS gateway, e-invoice services): one HTTP listener on 127.0.0.1.
Imports System.IO
Imports System.Net

Module Program
    ''' <summary>WebServices [--port 8088] [--data folder] [--store ID ...] [--sms-account ID:PIN:Balance ...]</summary>
    Sub Main(args As String())
        Dim port = 8088, dataDir = "data"
        Dim stores As New List(Of String), accounts As New List(Of String)
        Dim i = 0
        While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--data" : i += 1 : dataDir = args(i)
                Case "--store" : i += 1 : stores.Add(args(i))
                Case "--sms-account" : i += 1 : accounts.Add(args(i))
            End Select
            i += 1
        End While
        Directory.CreateDirectory(dataDir)
        Dim hq As New HQService(dataDir, stores)
        Dim einv As New EInvoiceService(dataDir)
        ' Services by the last part of the address path.
        Dim services As New Dictionary(Of String, Store)(StringComparer.OrdinalIgnoreCase) From {
            {"Service.asmx", hq},
            {"ServiceTransSMS.asmx", New SmsService(dataDir, accounts)},
            {"BusinessService.asmx", einv}, {"PublishService.asmx", einv}, {"PortalService.asmx", einv},
            {"UploadDH_VNPT.asmx", einv}, {"WebServiceViettel.asmx", einv}, {"Service1.asmx", einv}}
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("SOAP stand-ins listening on http://127.0.0.1:" & port & "/ (" & String.Join(", ", services.Keys) & "), data in " & Path.GetFullPath(dataDir))
        Do
            Dim ctx = listener.GetContext()
            Dim bytes As Byte()
            Dim svc As Store = Nothing
            services.TryGetValue(ctx.Request.Url.Segments.Last(), svc)
            Try
                ' Only POST is served; anything else gets an empty 404 here, whereas an ASMX
                ' service answers a GET on its address with a help page and ?wsdl with its service
                ' description.
                If svc Is Nothing OrElse ctx.Request.HttpMethod <> "POST" Then
                    ctx.Response.StatusCode = 404
                    bytes = Array.Empty(Of Byte)()
                Else
                    Dim c = ReadCall(ctx.Request.InputStream)
                    Console.WriteLine(Now.ToString("HH:mm:ss") & " " & ctx.Request.Url.AbsolutePath & " " & c.Name)
                    bytes = Reply(c, svc.Handle(c))
                    svc.Save()
                End If
            Catch ex As Exception
                Console.WriteLine("  fault: " & ex.Message)
                ctx.Response.StatusCode = 500
                bytes = Fault(ex.Message)
            End Try
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
