' Stand-in del server delle licenze del produttore (il servizio SOAP delle attivazioni che
' RegistrazioneCU2015WebServiceSer chiama): ascolta su 127.0.0.1 e rifiuta sempre,
' rispondendo a ogni operazione con un risultato vuoto (nessun numero di licenza).
' Uso: mono ServerLicenze.exe [porta]   (porta predefinita 50715, quella del client)
Imports System.IO
Imports System.Net

Module ServerLicenze

    Sub Main(ByVal args() As String)
        Dim Porta As String = If(args.Length > 0, args(0), "50715")
        Dim Ascolto As New HttpListener
        Ascolto.Prefixes.Add("http://127.0.0.1:" & Porta & "/")
        Ascolto.Start()
        Console.WriteLine("In ascolto su http://127.0.0.1:" & Porta & "/")
        Do
            Dim Contesto As HttpListenerContext = Ascolto.GetContext()
            ' SOAPAction: "http://tempuri.org/Operazione"
            Dim Operazione As String = If(Contesto.Request.Headers("SOAPAction"), "").Trim(""""c)
            Operazione = Operazione.Substring(Operazione.LastIndexOf("/"c) + 1)
            Dim Richiesta As String = New StreamReader(Contesto.Request.InputStream).ReadToEnd()
            Console.WriteLine(Operazione & ": " & Richiesta)
            Dim Risposta() As Byte = System.Text.Encoding.UTF8.GetBytes(
                "<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                "<" & Operazione & "Response xmlns=""http://tempuri.org/""><" & Operazione & "Result /></" & Operazione & "Response>" &
                "</soap:Body></soap:Envelope>")
            Contesto.Response.ContentType = "text/xml; charset=utf-8"
            Contesto.Response.OutputStream.Write(Risposta, 0, Risposta.Length)
            Contesto.Response.Close()
        Loop
    End Sub

End Module
