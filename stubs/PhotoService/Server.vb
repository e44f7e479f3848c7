' STAND-IN: a small working replacement, for this machine only, of the two outside services the
' program talks to: the photo service's SOAP API with its image upload, and the error-report
' service. It answers only the calls ExpressSend makes, from its data file (photoservice.xml) and
' what was uploaded to it. Photos go to photos/<set id>/ and error reports to error-reports.txt,
' both beside the data file.

Namespace PhotoService

    Public Class Program
        ''' <summary>
        ''' PhotoService.exe [prefix [data file]]; the prefix defaults to the port of the settings.
        ''' </summary>
        Public Shared Sub Main(ByVal args As String())
            Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8740/")
            Dim data As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "photoservice.xml"))
            Dim service As Server = New Server(prefix, data)
            service.Start()
            Console.WriteLine("Listening on " & prefix)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Sub
    End Class

    Public Class Server
        Public Const ApiPath As String = "/api/1.2/zfapi.asmx"
        Public Const ErrorPath As String = "/vip/mainService.asmx"
        Private Const ApiNs As String = "http://www.zenfolio.com/api"
        Private Const ErrorNs As String = "http://tempuri.org/"
        Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"

        Private ReadOnly _listener As HttpListener = New HttpListener
        Private ReadOnly _data As XmlDocument = New XmlDocument
        Private ReadOnly _folder As String
        Private ReadOnly _tokens As Collections.Generic.Dictionary(Of String, XmlElement) = New Collections.Generic.Dictionary(Of String, XmlElement)

        Public Sub New(ByVal prefix As String, ByVal dataFile As String)
            _listener.Prefixes.Add(prefix)
            _data.Load(dataFile)
            _folder = Path.GetDirectoryName(Path.GetFullPath(dataFile))
        End Sub

        Public Sub Start()
            _listener.Start()
            Dim loop_ As Threading.Thread = New Threading.Thread(AddressOf Listen)
            loop_.IsBackground = True
            loop_.Start()
        End Sub

        Private Sub Listen()
            While _listener.IsListening
                Dim context As HttpListenerContext = _listener.GetContext()
                Try
                    Handle(context)
                Catch ex As Exception
                    ' An exception thrown while handling a call is answered here as a plain-text
                    ' 500. An ASP.NET .asmx service, as the API path suggests, would answer with a
                    ' SOAP fault instead, so a SoapHttpClientProtocol caller gets an
                    ' InvalidOperationException about the content type rather than a
                    ' SoapException.
                    Reply(context, 500, "text/plain", ex.Message)
                End Try
            End While
        End Sub

        Private Sub Handle(ByVal context As HttpListenerContext)
            Dim request As HttpListenerRequest = context.Request
            Dim path_ As String = request.Url.AbsolutePath
            If path_.StartsWith("/upload/") AndAlso request.HttpMethod = "POST" Then
                Upload(context, path_.Substring("/upload/".Length))
                Return
            End If
            If request.HttpMethod <> "POST" OrElse (path_ <> ApiPath AndAlso path_ <> ErrorPath) Then
                Reply(context, 404, "text/plain", "Not found")
                Return
            End If

            Dim envelope As XmlDocument = New XmlDocument
            envelope.Load(request.InputStream)
            Dim ns As XmlNamespaceManager = New XmlNamespaceManager(envelope.NameTable)
            ns.AddNamespace("soap", SoapNs)
            Dim call_ As XmlElement = CType(envelope.SelectSingleNode("/soap:Envelope/soap:Body/*", ns), XmlElement)
            Dim op As String = call_.LocalName

            If path_ = ErrorPath Then
                If op <> "ErrorCatcher" Then
                    Fault(context, "Unknown operation " & op)
                    Return
                End If
                File.AppendAllText(Path.Combine(_folder, "error-reports.txt"), Arg(call_, "messagebody") & Environment.NewLine)
                Respond(context, ErrorNs, op, Sub(w) w.WriteString("true"))
                Return
            End If

            If op = "AuthenticatePlain" Then
                Dim account As XmlElement = FindAccount(Arg(call_, "loginName"))
                If account Is Nothing OrElse account.GetAttribute("password") <> Arg(call_, "password") Then
                    Fault(context, "Wrong login name or password")
                    Return
                End If
                Dim token As String = Guid.NewGuid().ToString("N")
                SyncLock _tokens
                    _tokens(token) = account
                End SyncLock
                Respond(context, ApiNs, op, Sub(w) w.WriteString(token))
                Return
            End If

            Dim signedIn As XmlElement = Account(request)
            If signedIn Is Nothing Then
                Fault(context, "Not signed in")
                Return
            End If

            Select Case op
                Case "LoadPrivateProfile"
                    ' Only these four profile fields are written. The real service's private
                    ' profile carries many more, and any field the client reads beyond these stays
                    ' at its default.
                    Respond(context, ApiNs, op, Sub(w)
                                                    w.WriteElementString("LoginName", ApiNs, signedIn.GetAttribute("loginName"))
                                                    w.WriteElementString("DisplayName", ApiNs, signedIn.GetAttribute("displayName"))
                                                    w.WriteElementString("PhotoBytes", ApiNs, PhotoBytes(signedIn).ToString())
                                                    w.WriteElementString("StorageQuota", ApiNs, signedIn.GetAttribute("storageQuota"))
                                                End Sub)
                Case "LoadGroupHierarchy"
                    Dim owner As XmlElement = FindAccount(Arg(call_, "loginName"))
                    If owner Is Nothing Then
                        Fault(context, "No such user")
                        Return
                    End If
                    Respond(context, ApiNs, op, Sub(w) WriteGroupContent(w, CType(owner.SelectSingleNode("group"), XmlElement)))
                Case "LoadPhotoSet"
                    Dim photoSet As XmlElement = FindSet(signedIn, Arg(call_, "photosetId"))
                    If photoSet Is Nothing Then
                        Fault(context, "No such photo set")
                        Return
                    End If
                    Respond(context, ApiNs, op, Sub(w) WriteSetContent(w, photoSet))
                ' Every API operation other than the four handled above gets a SOAP fault. The
                ' real photo service offers many more operations.
                Case Else
                    Fault(context, "Operation not offered by the stand-in: " & op)
            End Select
        End Sub

        ''' <summary>
        ''' POST /upload/{set id}?filename=NAME with the image as body: stores it as a photo of that
        ''' gallery and answers the new photo's id.
        ''' </summary>
        Private Sub Upload(ByVal context As HttpListenerContext, ByVal setId As String)
            ' The whole body is read first, so a refusal reaches the client as a status, not as a
            ' connection closed while it writes.
            Dim body As MemoryStream = New MemoryStream
            context.Request.InputStream.CopyTo(body)
            If body.Length < context.Request.ContentLength64 Then
                Reply(context, 400, "text/plain", "The image did not arrive whole")
                Return
            End If
            Dim signedIn As XmlElement = Account(context.Request)
            If signedIn Is Nothing Then
                Reply(context, 401, "text/plain", "Not signed in")
                Return
            End If
            Dim photoSet As XmlElement = FindSet(signedIn, setId)
            If photoSet Is Nothing Then
                Reply(context, 404, "text/plain", "No such photo set")
                Return
            End If
            If photoSet.Name <> "gallery" Then
                Reply(context, 400, "text/plain", "Photos can only be uploaded to galleries")
                Return
            End If
            Dim name As String = Path.GetFileName(If(context.Request.QueryString("filename"), String.Empty))
            If body.Length = 0 OrElse name = String.Empty Then
                Reply(context, 400, "text/plain", "No file name or no image")
                Return
            End If

            Dim photoId As Integer
            SyncLock _tokens
                Dim photos As String = Path.Combine(_folder, "photos")
                Directory.CreateDirectory(photos)
                For Each stored As String In Directory.GetFiles(photos, "*", SearchOption.AllDirectories)
                    photoId = Math.Max(photoId, CInt(Path.GetFileName(stored).Split("-"c)(0)))
                Next
                photoId += 1
                Dim folder As String = Path.Combine(photos, setId)
                Directory.CreateDirectory(folder)
                File.WriteAllBytes(Path.Combine(folder, photoId & "-" & name), body.ToArray())
            End SyncLock
            Reply(context, 200, "text/plain", photoId.ToString())
        End Sub

        Private Function Account(ByVal request As HttpListenerRequest) As XmlElement
            Dim token As String = If(request.Headers("X-Zenfolio-Token"), String.Empty)
            SyncLock _tokens
                If _tokens.ContainsKey(token) Then
                    Return _tokens(token)
                End If
            End SyncLock
            Return Nothing
        End Function

        Private Function FindAccount(ByVal loginName As String) As XmlElement
            Return _data.SelectNodes("/service/account").OfType(Of XmlElement)().FirstOrDefault(Function(a) a.GetAttribute("loginName") = loginName)
        End Function

        Private Shared Function FindSet(ByVal account As XmlElement, ByVal id As String) As XmlElement
            Return account.SelectNodes(".//gallery | .//collection").OfType(Of XmlElement)().FirstOrDefault(Function(e) e.GetAttribute("id") = id)
        End Function

        ''' <summary>
        ''' The bytes of every photo stored in the account's galleries.
        ''' </summary>
        Private Function PhotoBytes(ByVal account As XmlElement) As Long
            Dim total As Long = 0
            For Each gallery As XmlElement In account.SelectNodes(".//gallery")
                Dim folder As String = Path.Combine(_folder, "photos", gallery.GetAttribute("id"))
                If Directory.Exists(folder) Then
                    For Each stored As String In Directory.GetFiles(folder)
                        total += New FileInfo(stored).Length
                    Next
                End If
            Next
            Return total
        End Function

        Private Shared Sub WriteGroupContent(ByVal w As XmlWriter, ByVal group As XmlElement)
            w.WriteElementString("Id", ApiNs, group.GetAttribute("id"))
            w.WriteElementString("Title", ApiNs, group.GetAttribute("title"))
            w.WriteStartElement("Elements", ApiNs)
            For Each child As XmlElement In group.ChildNodes.OfType(Of XmlElement)()
                If child.Name = "group" Then
                    w.WriteStartElement("Group", ApiNs)
                    WriteGroupContent(w, child)
                Else
                    w.WriteStartElement("PhotoSet", ApiNs)
                    WriteSetContent(w, child)
                End If
                w.WriteEndElement()
            Next
            w.WriteEndElement()
        End Sub

        Private Shared Sub WriteSetContent(ByVal w As XmlWriter, ByVal photoSet As XmlElement)
            w.WriteElementString("Id", ApiNs, photoSet.GetAttribute("id"))
            w.WriteElementString("Title", ApiNs, photoSet.GetAttribute("title"))
            w.WriteElementString("Type", ApiNs, If(photoSet.Name = "gallery", "Gallery", "Collection"))
            w.WriteElementString("UploadUrl", ApiNs, "/upload/" & photoSet.GetAttribute("id"))
        End Sub

        Private Shared Function Arg(ByVal call_ As XmlElement, ByVal name As String) As String
            For Each child As XmlElement In call_.ChildNodes.OfType(Of XmlElement)()
                If child.LocalName = name Then
                    Return child.InnerText
                End If
            Next
            Return String.Empty
        End Function

        ''' <summary>
        ''' A document/literal wrapped reply: {op}Response holding {op}Result.
        ''' </summary>
        Private Shared Sub Respond(ByVal context As HttpListenerContext, ByVal ns As String, ByVal op As String, ByVal writeResult As Action(Of XmlWriter))
            Envelope(context, 200, Sub(w)
                                       w.WriteStartElement(op & "Response", ns)
                                       w.WriteStartElement(op & "Result", ns)
                                       writeResult(w)
                                       w.WriteEndElement()
                                       w.WriteEndElement()
                                   End Sub)
        End Sub

        Private Shared Sub Fault(ByVal context As HttpListenerContext, ByVal message As String)
            Envelope(context, 500, Sub(w)
                                       w.WriteStartElement("soap", "Fault", SoapNs)
                                       w.WriteElementString("faultcode", "soap:Client")
                                       w.WriteElementString("faultstring", message)
                                       w.WriteEndElement()
                                   End Sub)
        End Sub

        Private Shared Sub Envelope(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal writeBody As Action(Of XmlWriter))
            Dim text As StringWriter = New StringWriter
            Using w As XmlWriter = XmlWriter.Create(text, New XmlWriterSettings With {.OmitXmlDeclaration = True})
                w.WriteStartElement("soap", "Envelope", SoapNs)
                w.WriteStartElement("soap", "Body", SoapNs)
                writeBody(w)
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
            Reply(context, status, "text/xml; charset=utf-8", text.ToString())
        End Sub

        Private Shared Sub Reply(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal contentType As String, ByVal body As String)
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(body)
            context.Response.StatusCode = status
            context.Response.ContentType = contentType
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End Sub
    End Class
End Namespace
