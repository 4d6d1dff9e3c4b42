' Stand-in for the web service WebService1 and for the central file server, which this machine
' lacks. An HttpListener on 127.0.0.1 answers the SOAP 1.1 ObtenerTabla request (the only
' operation that the updater calls) by running the query on the SQLite file <carpeta>/propuestas.db,
' the database that the ADODB stand-in writes to, and serves the files of <carpeta> by GET.
' Use: mono ServidorPropuestas.exe <carpeta> [puerto]   (puerto 8765 as in app.config)
Imports System.IO
Imports System.Net
Imports System.Security
Imports System.Xml
Imports System.Xml.Serialization
Imports Mono.Data.Sqlite

Module Servidor
    Sub Main(ByVal args() As String)
        Dim carpeta As String = args(0)
        Dim puerto As String = If(args.Length > 1, args(1), "8765")
        Dim escucha As New HttpListener()
        escucha.Prefixes.Add("http://127.0.0.1:" & puerto & "/")
        escucha.Start()
        Console.WriteLine("ServidorPropuestas en http://127.0.0.1:" & puerto & "/, carpeta " & carpeta)
        Do
            Dim contexto As HttpListenerContext = escucha.GetContext()
            Try
                If contexto.Request.HttpMethod = "POST" Then
                    ' Every POST is answered as ObtenerTabla here, whatever its path or SOAPAction
                    ' header, whereas an ASMX service picks the operation from the SOAPAction
                    ' header.
                    ObtenerTabla(contexto, Path.Combine(carpeta, "propuestas.db"))
                Else
                    Servir(contexto, carpeta)
                End If
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
            contexto.Response.Close()
        Loop
    End Sub

    Sub Servir(ByVal contexto As HttpListenerContext, ByVal carpeta As String)
        Dim ruta As String = Path.Combine(carpeta, Uri.UnescapeDataString(contexto.Request.Url.AbsolutePath.TrimStart("/"c)))
        If File.Exists(ruta) Then
            Dim datos() As Byte = File.ReadAllBytes(ruta)
            contexto.Response.OutputStream.Write(datos, 0, datos.Length)
        Else
            contexto.Response.StatusCode = 404
        End If
    End Sub

    Sub ObtenerTabla(ByVal contexto As HttpListenerContext, ByVal basedatos As String)
        Dim peticion As New XmlDocument()
        peticion.Load(contexto.Request.InputStream)
        Dim ns As New XmlNamespaceManager(peticion.NameTable)
        ns.AddNamespace("t", "http://tempuri.org/")
        Dim cuerpo As String
        Try
            Dim tabla As New DataTable("Tabla")
            Using adaptador As New SqliteDataAdapter(peticion.SelectSingleNode("//t:ObtenerTabla/t:Consulta", ns).InnerText, "Data Source=" & basedatos & ";FailIfMissing=True")
                adaptador.Fill(tabla)
            End Using
            Dim texto As New StringWriter()
            Using escritor As XmlWriter = XmlWriter.Create(texto, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                Dim raiz As New XmlRootAttribute("ObtenerTablaResult") With {.Namespace = "http://tempuri.org/"}
                Call New XmlSerializer(GetType(DataTable), raiz).Serialize(escritor, tabla)
            End Using
            cuerpo = "<ObtenerTablaResponse xmlns=""http://tempuri.org/"">" & texto.ToString() & "</ObtenerTablaResponse>"
        Catch ex As Exception
            contexto.Response.StatusCode = 500
            cuerpo = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & SecurityElement.Escape(ex.Message) & "</faultstring><detail /></soap:Fault>"
        End Try
        Dim datos() As Byte = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & cuerpo & "</soap:Body></soap:Envelope>")
        contexto.Response.ContentType = "text/xml; charset=utf-8"
        contexto.Response.OutputStream.Write(datos, 0, datos.Length)
    End Sub
End Module
