' Stand-in for the catalogue server: it answers GET /PROGRAMMAdatabase.aspx with the catalogue as
' DataSet XML, read from catalogo.xml beside it, as the real page did from its database. Any other
' path gets 404. It listens on 127.0.0.1 on the port given on its command line; the program reaches
' it through http_proxy, so the request target may be the full URL.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Catalogo

    Sub Main(ByVal args() As String)
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "catalogo.xml")
        Dim server As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        server.Start()
        Console.WriteLine("Catalogo su 127.0.0.1:" & args(0))
        Do
            Using client As TcpClient = server.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim request() As String = (reader.ReadLine() & "").Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim target As String = If(request.Length > 1, request(1), "")
                If target.StartsWith("http://") Then target = New Uri(target).AbsolutePath
                Dim status As String = "404 Not Found"
                Dim body() As Byte = {}
                If request(0) = "GET" And target = "/PROGRAMMAdatabase.aspx" Then
                    Dim data As New DataSet("Celiachia")
                    data.ReadXml(file)
                    Dim xml As New MemoryStream
                    data.WriteXml(xml, XmlWriteMode.WriteSchema)
                    body = xml.ToArray()
                    status = "200 OK"
                End If
                Dim header() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/xml; charset=utf-8" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(header, 0, header.Length)
                stream.Write(body, 0, body.Length)
                Console.WriteLine(request(0) & " " & target & " " & status)
            End Using
        Loop
    End Sub

End Module
