' Stand-in for the invoicing provider's ConexionRemota web service, a server that can't be had
' here. It serves ObtenerComprobantes and ObtenerXMLPorUUID as SOAP 1.1 over HTTPS, for the
' actions of the program's IConexionRemota contract, from a folder of stamped CFDI XML files that
' it reads on each call, to the one set of credentials that it was started with.
'
' Usage: ConexionRemota.exe FOLDER USUARIO CUENTA PASSWORD CERTIFICATE.pfx [PORT]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Xml

Module Servicio
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const TempuriNs As String = "http://tempuri.org/"
    Private Const NegociosNs As String = "http://schemas.datacontract.org/2004/07/TES.V33.CFDI.Negocios"
    Private Const CfdiNs As String = "http://www.sat.gob.mx/cfd/3"
    Private Const TfdNs As String = "http://www.sat.gob.mx/TimbreFiscalDigital"
    Private Const BlockSize As Integer = 20
    Private folder, usuario, cuenta, password As String

    Sub Main(args As String())
        folder = args(0)
        usuario = args(1)
        cuenta = args(2)
        password = args(3)
        Dim certificate As New X509Certificate2(args(4), "")
        ' Listens only on the loopback address, on port 443 unless a sixth argument gives another,
        ' so unlike the provider's remote server it can be reached only from this machine.
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 5, CInt(args(5)), 443))
        listener.Start()
        Console.WriteLine("ConexionRemota: listening on " & listener.LocalEndpoint.ToString() & ", invoices in " & folder)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Call New Threading.Thread(Sub() Serve(client, certificate)) With {.IsBackground = True}.Start()
        Loop
    End Sub

    ''' <summary>Answers the one request of a connection, then closes it.</summary>
    Private Sub Serve(client As TcpClient, certificate As X509Certificate2)
        Try
            Using ssl As New SslStream(client.GetStream())
                ssl.AuthenticateAsServer(certificate, False, System.Security.Authentication.SslProtocols.Tls12, False)
                Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Dim requestLine As String = ReadLine(ssl)
                If Not String.IsNullOrEmpty(requestLine) Then
                    Dim line As String = ReadLine(ssl)
                    While line <> ""
                        headers(line.Substring(0, line.IndexOf(":"c))) = line.Substring(line.IndexOf(":"c) + 1).Trim()
                        line = ReadLine(ssl)
                    End While
                    If headers.ContainsKey("Expect") Then Write(ssl, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                    ' The body is read by its Content-Length alone. A request without that header,
                    ' such as a chunked one, throws here and the connection closes with no answer,
                    ' where an HTTP/1.1 server would take a chunked body.
                    Dim body(CInt(headers("Content-Length")) - 1) As Byte
                    Dim read As Integer = 0
                    While read < body.Length
                        read += ssl.Read(body, read, body.Length - read)
                    End While
                    Dim status As String = "200 OK"
                    Dim answer As String
                    Try
                        answer = Respond(headers("SOAPAction").Trim(""""c), Encoding.UTF8.GetString(body))
                    Catch ex As Exception
                        status = "500 Internal Server Error"
                        answer = Envelope("<s:Fault><faultcode>s:Client</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></s:Fault>")
                    End Try
                    Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
                    Write(ssl, "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/xml; charset=utf-8" & vbCrLf & "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & answer)
                    Console.WriteLine("ConexionRemota: " & headers("SOAPAction") & " " & status)
                End If
            End Using
        Catch ex As Exception
            Console.WriteLine("ConexionRemota: connection ended: " & ex.GetBaseException().Message)
        Finally
            client.Close()
        End Try
    End Sub

    Private Function ReadLine(stream As Stream) As String
        Dim text As New StringBuilder
        Do
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Return If(text.Length = 0, Nothing, text.ToString())
            If b = 10 Then Return text.ToString().TrimEnd(ChrW(13))
            text.Append(ChrW(b))
        Loop
    End Function

    Private Sub Write(stream As Stream, text As String)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>The SOAP answer to one call of the contract.</summary>
    Private Function Respond(action As String, request As String) As String
        Dim doc As New XmlDocument()
        doc.LoadXml(request)
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("s", SoapNs)
        ns.AddNamespace("t", TempuriNs)
        ns.AddNamespace("a", NegociosNs)
        Dim operation As String = action.Substring(action.LastIndexOf("/"c) + 1)
        If action <> "http://tempuri.org/IConexionRemota/" & operation OrElse (operation <> "ObtenerComprobantes" AndAlso operation <> "ObtenerXMLPorUUID") Then
            Throw New InvalidOperationException("Operación no disponible: " & action)
        End If
        Dim invocation As XmlNode = doc.SelectSingleNode("/s:Envelope/s:Body/t:" & operation, ns)
        Dim text As Func(Of String, String) = Function(path) invocation.SelectSingleNode(path, ns)?.InnerText

        Dim members As New List(Of String)
        If text("t:credenciales/a:Usuario") <> usuario OrElse text("t:credenciales/a:Cuenta") <> cuenta OrElse text("t:credenciales/a:Password") <> password Then
            members.Add(Member("ErrorGeneral", "Usuario, cuenta o contraseña incorrectos."))
            members.Add(Member("OperacionExitosa", "false"))
        ElseIf operation = "ObtenerComprobantes" Then
            Dim desde As Date = XmlConvert.ToDateTime(text("t:fechaInicial"), XmlDateTimeSerializationMode.Unspecified)
            Dim hasta As Date = XmlConvert.ToDateTime(text("t:fechaFinal"), XmlDateTimeSerializationMode.Unspecified)
            Dim periodo As List(Of Invoice) = Invoices().Where(Function(i) i.Fecha >= desde AndAlso i.Fecha <= hasta).OrderBy(Function(i) i.Fecha).ThenBy(Function(i) i.UUID).ToList()
            Dim block As IEnumerable(Of Invoice) = periodo.Skip(Math.Max(CInt(text("t:filaInicial")), 1) - 1).Take(BlockSize)
            members.Add("<a:ListaComprobantes>" & String.Concat(block.Select(Function(i) "<a:RegistroCFDICR>" & Member("UUID", i.UUID) & "</a:RegistroCFDICR>")) & "</a:ListaComprobantes>")
            members.Add(Member("OperacionExitosa", "true"))
            members.Add(Member("TotalComprobantesPeriodo", periodo.Count.ToString()))
        Else
            Dim found As Invoice = Invoices().FirstOrDefault(Function(i) String.Equals(i.UUID, text("t:uuid"), StringComparison.OrdinalIgnoreCase))
            If found Is Nothing Then
                members.Add(Member("ErrorGeneral", "No existe el comprobante con UUID " & text("t:uuid") & "."))
                members.Add(Member("OperacionExitosa", "false"))
            Else
                members.Add(Member("OperacionExitosa", "true"))
                members.Add(Member("XML", File.ReadAllText(found.Path)))
            End If
        End If
        Return Envelope("<" & operation & "Response xmlns=""" & TempuriNs & """><" & operation & "Result xmlns:a=""" & NegociosNs & """ xmlns:i=""http://www.w3.org/2001/XMLSchema-instance"">" &
                        String.Concat(members) & "</" & operation & "Result></" & operation & "Response>")
    End Function

    Private Function Member(name As String, value As String) As String
        Return "<a:" & name & ">" & System.Security.SecurityElement.Escape(value) & "</a:" & name & ">"
    End Function

    Private Function Envelope(body As String) As String
        Return "<s:Envelope xmlns:s=""" & SoapNs & """><s:Body>" & body & "</s:Body></s:Envelope>"
    End Function

    Private Class Invoice
        Public Path As String
        Public UUID As String
        Public Fecha As Date
    End Class

    ''' <summary>The stamped invoices in the folder, read now.</summary>
    Private Function Invoices() As List(Of Invoice)
        Dim result As New List(Of Invoice)
        For Each file As String In Directory.GetFiles(folder, "*.xml")
            Dim doc As New XmlDocument()
            Try
                doc.Load(file)
            Catch ex As XmlException
                Continue For
            End Try
            Dim ns As New XmlNamespaceManager(doc.NameTable)
            ns.AddNamespace("cfdi", CfdiNs)
            ns.AddNamespace("tfd", TfdNs)
            Dim stamp As XmlElement = CType(doc.SelectSingleNode("/cfdi:Comprobante/cfdi:Complemento/tfd:TimbreFiscalDigital", ns), XmlElement)
            If stamp Is Nothing Then Continue For
            result.Add(New Invoice With {.Path = file, .UUID = stamp.GetAttribute("UUID"),
                                         .Fecha = XmlConvert.ToDateTime(doc.DocumentElement.GetAttribute("Fecha"), XmlDateTimeSerializationMode.Unspecified)})
        Next
        Return result
    End Function
End Module
