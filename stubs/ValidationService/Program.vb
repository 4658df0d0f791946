' Stand-in for the invoice validation web service (Service1, SOAP 1.1): a console program that
' listens on 127.0.0.1:8733 (the endpoint of src/app.config) and answers ValidaFoliosCFD and ValidaCSD from datos.txt beside it.
Module Program

    Private Const Ns As String = "http://tempuri.org/"
    Private ReadOnly Folios As New List(Of String())
    Private ReadOnly Certificados As New List(Of String())

    Sub Main()
        For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "datos.txt"))
            Dim fields() As String = line.Split("|"c)
            If fields(0) = "F" Then Folios.Add(fields)
            If fields(0) = "C" Then Certificados.Add(fields)
        Next
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:8733/")
        listener.Start()
        Console.WriteLine("Listening on port 8733")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                context.Response.StatusCode = 500
                context.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As New XmlDocument()
        request.LoadXml(New StreamReader(context.Request.InputStream).ReadToEnd())
        Dim body As XmlNode = request.GetElementsByTagName("Body", "http://schemas.xmlsoap.org/soap/envelope/")(0)
        Dim operation As XmlElement = DirectCast(body.FirstChild, XmlElement)
        Dim arg = Function(name As String) operation(name, Ns).InnerText
        Dim result As Integer
        If operation.LocalName = "ValidaFoliosCFD" Then
            result = ValidaFoliosCFD(arg("rfc"), arg("serie"), CLng(arg("folio")), arg("noAprobacion"), arg("anoAprobacion"))
        Else
            result = ValidaCSD(arg("rfc"), DateTime.Parse(arg("fecha"), Globalization.CultureInfo.InvariantCulture), arg("noCertificado"))
        End If
        Dim reply As String = "<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><" & operation.LocalName &
            "Response xmlns=""" & Ns & """><" & operation.LocalName & "Result>" & result & "</" & operation.LocalName &
            "Result></" & operation.LocalName & "Response></s:Body></s:Envelope>"
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(reply)
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    ''' <summary>0 approved; 1 no block of the RFC holds the serie and folio; 2 the block's year
    ''' differs; 3 the year matches and the approval number differs.</summary>
    Private Function ValidaFoliosCFD(ByVal rfc As String, ByVal serie As String, ByVal folio As Long, ByVal noAprobacion As String, ByVal anoAprobacion As String) As Integer
        Dim result As Integer = 1
        For Each block As String() In Folios
            If block(1) <> rfc OrElse block(2) <> serie OrElse folio < CLng(block(3)) OrElse folio > CLng(block(4)) Then Continue For
            If block(6) <> anoAprobacion Then
                result = 2
            ElseIf block(5) <> noAprobacion Then
                result = 3
            Else
                Return 0
            End If
        Next
        Return result
    End Function

    ''' <summary>0 valid; 1 unknown certificate; 2 certificate of another RFC; 3 date outside its validity.</summary>
    Private Function ValidaCSD(ByVal rfc As String, ByVal fecha As DateTime, ByVal noCertificado As String) As Integer
        Dim certificado As String() = Certificados.Find(Function(c) c(1) = noCertificado)
        If certificado Is Nothing Then Return 1
        If certificado(2) <> rfc Then Return 2
        If fecha < DateTime.Parse(certificado(3)) OrElse fecha >= DateTime.Parse(certificado(4)).AddDays(1) Then Return 3
        Return 0
    End Function

End Module
