' Stand-in for the membership (sign-in) web service of com/calvatia/www/Reference.vb (Service1,
' namespace http://tempuri.org/, SOAP 1.1 document/literal wrapped): answers myisUserExist,
' myAddUser, mygetUserInfo and myupdateCounter at <address>Service1.asmx.
' Usage: MembershipService.exe [address] [member file]
'   address      default http://localhost:8731/
'   member file  default Members.xml beside the exe
Imports System.Xml.Serialization

Module Program

    Private Const Tempuri As String = "http://tempuri.org/"
    Private Const SoapEnvelope As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private Members As MemberStore

    Sub Main(ByVal args As String())
        Dim address As String = If(args.Length > 0, args(0), "http://localhost:8731/")
        If Not address.EndsWith("/") Then address &= "/"
        Dim memberFile As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Members.xml"))
        Members = New MemberStore(memberFile)

        Dim servicePath As String = address.Substring(address.IndexOf("/"c, address.IndexOf("://") + 3)) & "Service1.asmx"
        Dim listener As New HttpListener
        listener.Prefixes.Add(address)
        listener.Start()
        Console.WriteLine("Membership service at {0}Service1.asmx, members in {1}", address, memberFile)

        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                If Not String.Equals(context.Request.Url.AbsolutePath, servicePath, StringComparison.OrdinalIgnoreCase) Then
                    context.Response.StatusCode = 404
                ElseIf context.Request.HttpMethod <> "POST" Then
                    context.Response.StatusCode = 405
                Else
                    Answer(context)
                End If
            Catch ex As Exception
                Console.WriteLine(ex)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim action As String = If(context.Request.Headers("SOAPAction"), "").Trim(""""c)
        Dim status As Integer = 200
        Dim body As Byte()
        Try
            Dim request As New XmlDocument
            request.Load(context.Request.InputStream)
            Dim ns As New XmlNamespaceManager(request.NameTable)
            ns.AddNamespace("soap", SoapEnvelope)
            Dim operation As XmlElement = CType(request.SelectSingleNode("/soap:Envelope/soap:Body/*", ns), XmlElement)
            If operation Is Nothing OrElse Not action.StartsWith(Tempuri) OrElse operation.LocalName <> action.Substring(Tempuri.Length) OrElse operation.NamespaceURI <> Tempuri Then
                Throw New SoapFault("soap:Client", "Unknown operation: " & action)
            End If
            Dim arg = Function(name As String) As String
                          Dim node As XmlNode = operation.Item(name, Tempuri)
                          Return If(node Is Nothing, Nothing, node.InnerText)
                      End Function

            Dim result As Object
            Select Case operation.LocalName
                Case "myisUserExist"
                    result = Members.CountEmail(arg("email"))
                Case "myAddUser"
                    result = Members.Add(arg("email"), arg("sifre"), arg("AdiSoyadi"), XmlConvert.ToInt32(arg("IlceID")), arg("FirmaAdi"), arg("Telefon"), arg("Cep"), arg("adres"),
                                         XmlConvert.ToInt32(arg("Kullanim")), XmlConvert.ToByte(arg("Program")), XmlConvert.ToBoolean(arg("Lisansli")),
                                         XmlConvert.ToDateTime(arg("Baslangic"), XmlDateTimeSerializationMode.RoundtripKind))
                Case "mygetUserInfo"
                    result = Members.GetInfo(arg("email"), arg("sifre"))
                Case "myupdateCounter"
                    result = Members.UpdateCounter(arg("ID"), arg("Kullanim"), XmlConvert.ToBoolean(arg("Lisansli")),
                                                   XmlConvert.ToDateTime(arg("Baslangic"), XmlDateTimeSerializationMode.RoundtripKind))
                Case Else
                    Throw New SoapFault("soap:Client", "Unknown operation: " & action)
            End Select
            body = Envelope(Sub(w)
                                w.WriteStartElement(operation.LocalName & "Response", Tempuri)
                                w.WriteStartElement(operation.LocalName & "Result", Tempuri)
                                If TypeOf result Is DataTable Then
                                    CType(result, IXmlSerializable).WriteXml(w)
                                ElseIf TypeOf result Is Boolean Then
                                    w.WriteString(XmlConvert.ToString(CBool(result)))
                                Else
                                    w.WriteString(result.ToString())
                                End If
                                w.WriteEndElement()
                                w.WriteEndElement()
                            End Sub)
        Catch ex As Exception
            status = 500
            Dim code As String = If(TypeOf ex Is SoapFault, CType(ex, SoapFault).Code, "soap:Server")
            body = Envelope(Sub(w)
                                w.WriteStartElement("soap", "Fault", SoapEnvelope)
                                w.WriteElementString("faultcode", code)
                                w.WriteElementString("faultstring", ex.Message)
                                w.WriteEndElement()
                            End Sub)
        End Try
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
    End Sub

    Private Function Envelope(ByVal writeBody As Action(Of XmlWriter)) As Byte()
        Using stream As New MemoryStream
            Using w As XmlWriter = XmlWriter.Create(stream, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                w.WriteStartElement("soap", "Envelope", SoapEnvelope)
                w.WriteStartElement("soap", "Body", SoapEnvelope)
                writeBody(w)
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
            Return stream.ToArray()
        End Using
    End Function

    Private Class SoapFault
        Inherits Exception
        Public ReadOnly Code As String
        Public Sub New(ByVal code As String, ByVal message As String)
            MyBase.New(message)
            Me.Code = code
        End Sub
    End Class

End Module
