' Stand-in for the SOAP 1.1 web service that part 011's proxy (ServiceProxy.DorveTecWebService), part
' 005's activities and part 012's WCF client call, and for the database-list service that part 007's
' WCF client calls. It listens with HttpListener on http://127.0.0.1:PORT/ (any path), reads each
' request body with XmlSerializer into part 011's request class, answers it through StandInOperations
' from the StandInStore, and writes part 011's reply class back. A request that cannot be answered,
' and any operation the project does not call, comes back as an HTTP 500 SOAP fault carrying the
' ResponseErrorHeader, so the 011 helpers raise DorveTecWebServiceException with its text.

''' <summary>
''' The stand-in web service. Start one with Start(port) (port 0 picks a free port); Url is its
''' address, Store its data, and Stop ends it.
''' </summary>
Public NotInheritable Class StandInServer

    Public Const ApiNamespace As String = "Eltelix.DorveTec.WebService.API.1"
    Public Const DBListNamespace As String = "eltelix_dorvetec_ws_getdblist"
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const XsiNamespace As String = "http://www.w3.org/2001/XMLSchema-instance"
    Private Const XsdNamespace As String = "http://www.w3.org/2001/XMLSchema"

    ''' <summary>The data file the server seeds its store from, beside its assembly.</summary>
    Public Const DataFileName As String = "StandInData.xml"

    Private ReadOnly _listener As New HttpListener()
    Private ReadOnly _store As New StandInStore()
    Private ReadOnly _operations As StandInOperations
    Private ReadOnly _url As String
    ' Set by Stop: Mono's listener stays IsListening after Close.
    Private _stopping As Boolean

    Private Sub New(ByVal port As Integer, ByVal dataFile As String)
        _store.LoadDataFile(dataFile)
        _operations = New StandInOperations(_store)
        _url = String.Format("http://127.0.0.1:{0}/", If(port = 0, FreeLoopbackPort(), port))
        _listener.Prefixes.Add(_url)
    End Sub

    ''' <summary>
    ''' Starts a server seeded from the data file beside this assembly (its CodeBase, which stays
    ''' the build output folder when a test runner shadow-copies the assembly).
    ''' </summary>
    Public Shared Function Start(ByVal port As Integer) As StandInServer
        Dim folder As String = Path.GetDirectoryName(New Uri(GetType(StandInServer).Assembly.CodeBase).LocalPath)
        Return Start(port, Path.Combine(folder, DataFileName))
    End Function

    Public Shared Function Start(ByVal port As Integer, ByVal dataFile As String) As StandInServer
        Dim server As New StandInServer(port, dataFile)
        server._listener.Start()
        Dim listening As New Thread(AddressOf server.Listen)
        listening.IsBackground = True
        listening.Start()
        Return server
    End Function

    Public ReadOnly Property Url As String
        Get
            Return _url
        End Get
    End Property

    Public ReadOnly Property Store As StandInStore
        Get
            Return _store
        End Get
    End Property

    Public Sub [Stop]()
        _stopping = True
        _listener.Close()
    End Sub

    Private Shared Function FreeLoopbackPort() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    Private Sub Listen()
        While Not _stopping
            Dim context As HttpListenerContext
            Try
                context = _listener.GetContext()
            Catch ex As Exception When _stopping
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub(state) Answer(DirectCast(state, HttpListenerContext)), context)
        End While
    End Sub

#Region " Requests "

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim operationName As String = Nothing
        Try
            If context.Request.HttpMethod <> "POST" Then
                context.Response.StatusCode = 405
                context.Response.Close()
                Return
            End If
            Dim envelope As New XmlDocument()
            envelope.XmlResolver = Nothing
            envelope.Load(context.Request.InputStream)
            Dim payload As XmlElement = FirstElement(FirstElement(envelope.DocumentElement, "Body"), Nothing)
            If payload Is Nothing Then
                Throw New StandInFault(ServiceErrorCode.InvalidRequest, "The SOAP body holds no request.")
            End If
            If payload.NamespaceURI = DBListNamespace Then
                AnswerDBList(context, payload)
                Return
            End If
            operationName = GetOperationName(context.Request.Headers("SOAPAction"), payload)
            Dim writeReply As Action(Of XmlWriter) = Perform(operationName, payload)
            Respond(context, 200, Nothing, writeReply)
        Catch ex As Exception
            Dim fault As StandInFault = TryCast(ex, StandInFault)
            If fault Is Nothing Then fault = New StandInFault(ServiceErrorCode.ServiceExecutionError, ex.Message)
            Dim header As ResponseErrorHeader = fault.ToResponseErrorHeader(operationName)
            If Not TypeOf ex Is StandInFault Then header.ExceptionDetails = ex.ToString()
            Try
                Respond(context, 500, header, Sub(w) WriteFault(w, fault.Message))
            Catch
                context.Response.Abort()
            End Try
        End Try
    End Sub

    Private Shared Function FirstElement(ByVal parent As XmlElement, ByVal localName As String) As XmlElement
        If parent Is Nothing Then Return Nothing
        For Each node As XmlNode In parent.ChildNodes
            If node.NodeType = XmlNodeType.Element AndAlso (localName Is Nothing OrElse node.LocalName = localName) Then
                Return DirectCast(node, XmlElement)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The operation named by SOAPAction ("API/Op", quotes stripped), else the one whose request
    ''' element is the body's root.
    ''' </summary>
    Private Shared Function GetOperationName(ByVal soapAction As String, ByVal payload As XmlElement) As String
        Dim action As String = If(soapAction, String.Empty).Trim(""""c)
        Dim name As String = action.Substring(action.LastIndexOf("/"c) + 1)
        If Operations.ContainsKey(name) Then Return name
        Dim byElement As OperationInfo = Operations.Values.FirstOrDefault(Function(o) o.RequestElement = payload.LocalName)
        If byElement IsNot Nothing Then Return byElement.Name
        Return If(name.Length > 0, name, payload.LocalName)
    End Function

    ''' <summary>
    ''' Reads the request, runs the operation and returns what writes its reply element.
    ''' </summary>
    Private Function Perform(ByVal operationName As String, ByVal payload As XmlElement) As Action(Of XmlWriter)
        Dim info As OperationInfo = Nothing
        Dim handler As MethodInfo = GetType(StandInOperations).GetMethod(operationName)
        If handler Is Nothing OrElse Not Operations.TryGetValue(operationName, info) Then
            Throw New StandInFault(ServiceErrorCode.InvalidAPIUse, String.Format("The operation '{0}' is not supported by the stand-in web service.", operationName))
        End If

        Dim arguments As Object() = New Object() {}
        If info.RequestType IsNot Nothing Then
            Dim requestSerializer As XmlSerializer = GetSerializer(info.RequestType, info.RequestElement, payload.NamespaceURI)
            Dim request As Object
            Try
                request = requestSerializer.Deserialize(New XmlNodeReader(payload))
            Catch ex As InvalidOperationException
                Throw New StandInFault(ServiceErrorCode.InvalidRequest, String.Format("The {0} request cannot be read: {1}", operationName, If(ex.InnerException, ex).Message))
            End Try
            Dim serviceRequest As ServiceRequest = TryCast(request, ServiceRequest)
            If serviceRequest IsNot Nothing Then
                If serviceRequest.ClientAppInfo Is Nothing Then
                    Throw New StandInFault(ServiceErrorCode.InvalidRequest, "The request carries no ClientAppInfo.")
                End If
                _store.ValidateDatabase(serviceRequest.ClientAppInfo.REDatabaseToUse)
            End If
            arguments = New Object() {request}
        End If

        Dim reply As Object
        Try
            reply = handler.Invoke(_operations, arguments)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try

        Dim serializer As XmlSerializer = GetSerializer(info.ReplyType, info.ReplyElement, payload.NamespaceURI)
        If info.Wrapped Then
            Return Sub(w)
                       w.WriteStartElement(info.WrapperElement, ApiNamespace)
                       serializer.Serialize(w, reply)
                       w.WriteEndElement()
                   End Sub
        End If
        Return Sub(w) serializer.Serialize(w, reply)
    End Function

#End Region

#Region " Database-list service (part 007) "

    ''' <summary>
    ''' Answers the database-list service: the store's databases as a list, as one string joined by
    ''' ";", for one site, and the password help address.
    ''' </summary>
    Private Sub AnswerDBList(ByVal context As HttpListenerContext, ByVal payload As XmlElement)
        Dim writeReply As Action(Of XmlWriter)
        Select Case payload.LocalName
            Case "GetDBListRequest"
                writeReply = Sub(w) WriteDBList(w, "GetDBListReply", "Databases", _store.GetDatabaseNames())
            Case "GetDBListStringRequest"
                writeReply = Sub(w) WriteDBListValue(w, "GetDBListStringReply", "dblist", String.Join(";", _store.GetDatabaseNames()))
            Case "GetDBListForSiteRequest"
                Dim site As XmlElement = FirstElement(payload, "SiteInfoID")
                Dim siteInfoID As Guid = If(site Is Nothing, Guid.Empty, XmlConvert.ToGuid(site.InnerText))
                writeReply = Sub(w) WriteDBList(w, "GetDBListForSiteReply", "SiteDatabases", _store.GetDatabaseNames(siteInfoID))
            Case "GetPwdHelpUrlRequest"
                Dim helpUrl As String = If(String.IsNullOrEmpty(_store.PwdHelpUrl), String.Empty, New Uri(New Uri(_url), _store.PwdHelpUrl).ToString())
                writeReply = Sub(w) WriteDBListValue(w, "GetPwdHelpUrlReply", "pwdhelpurl", helpUrl)
            Case Else
                Dim message As String = String.Format("The operation '{0}' is not supported by the stand-in database-list service.", payload.LocalName)
                Respond(context, 500, Nothing, Sub(w) WriteFault(w, message))
                Return
        End Select
        Respond(context, 200, Nothing, writeReply)
    End Sub

    Private Shared Sub WriteDBList(ByVal w As XmlWriter, ByVal replyName As String, ByVal listName As String, ByVal names As String())
        w.WriteStartElement(replyName, DBListNamespace)
        w.WriteStartElement(listName, DBListNamespace)
        For Each name As String In names
            w.WriteElementString("string", DBListNamespace, name)
        Next
        w.WriteEndElement()
        w.WriteEndElement()
    End Sub

    Private Shared Sub WriteDBListValue(ByVal w As XmlWriter, ByVal replyName As String, ByVal valueName As String, ByVal value As String)
        w.WriteStartElement(replyName, DBListNamespace)
        w.WriteElementString(valueName, DBListNamespace, value)
        w.WriteEndElement()
    End Sub

#End Region

#Region " Replies "

    ''' <summary>
    ''' Writes a SOAP 1.1 envelope declaring xsi and xsd (form values refer to them by prefix), with
    ''' the ResponseErrorHeader when there is one.
    ''' </summary>
    Private Shared Sub Respond(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal header As ResponseErrorHeader, ByVal writeBody As Action(Of XmlWriter))
        Dim buffer As New MemoryStream()
        Using w As XmlWriter = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapNamespace)
            w.WriteAttributeString("xmlns", "xsi", Nothing, XsiNamespace)
            w.WriteAttributeString("xmlns", "xsd", Nothing, XsdNamespace)
            If header IsNot Nothing Then
                w.WriteStartElement("soap", "Header", SoapNamespace)
                GetSerializer(GetType(ResponseErrorHeader), Nothing).Serialize(w, header)
                w.WriteEndElement()
            End If
            w.WriteStartElement("soap", "Body", SoapNamespace)
            writeBody(w)
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndDocument()
        End Using
        Dim bytes As Byte() = buffer.ToArray()
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.OutputStream.Close()
    End Sub

    Private Shared Sub WriteFault(ByVal w As XmlWriter, ByVal message As String)
        w.WriteStartElement("soap", "Fault", SoapNamespace)
        w.WriteElementString("faultcode", "soap:Server")
        w.WriteElementString("faultstring", message)
        w.WriteEndElement()
    End Sub

#End Region

#Region " Operation descriptions "

    ''' <summary>
    ''' An operation as part 011's proxy declares it: its request and reply classes and elements.
    ''' </summary>
    Private NotInheritable Class OperationInfo
        Public Name As String
        Public RequestType As Type
        Public RequestElement As String
        Public ReplyType As Type
        Public ReplyElement As String
        Public Wrapped As Boolean
        Public WrapperElement As String
    End Class

    Private Shared ReadOnly _operationInfos As New Lazy(Of Dictionary(Of String, OperationInfo))(AddressOf DescribeOperations)
    Private Shared ReadOnly _serializers As New Dictionary(Of String, XmlSerializer)

    Private Shared ReadOnly Property Operations As Dictionary(Of String, OperationInfo)
        Get
            Return _operationInfos.Value
        End Get
    End Property

    ''' <summary>
    ''' Reads the operations from the SoapDocumentMethod methods of part 011's proxy. Bare operations
    ''' take one request element and return one reply element; wrapped ones take none and return
    ''' their result inside the response element.
    ''' </summary>
    Private Shared Function DescribeOperations() As Dictionary(Of String, OperationInfo)
        Dim infos As New Dictionary(Of String, OperationInfo)
        For Each method As MethodInfo In GetType(DorveTecWebService).GetMethods(BindingFlags.Public Or BindingFlags.Instance)
            Dim soap As System.Web.Services.Protocols.SoapDocumentMethodAttribute = method.GetCustomAttribute(Of System.Web.Services.Protocols.SoapDocumentMethodAttribute)()
            If soap Is Nothing OrElse soap.OneWay Then Continue For
            Dim info As New OperationInfo With {.Name = method.Name, .ReplyType = method.ReturnType}
            info.ReplyElement = ElementName(method.ReturnParameter.GetCustomAttribute(Of XmlElementAttribute)(), method.Name & "Reply")
            If soap.ParameterStyle = System.Web.Services.Protocols.SoapParameterStyle.Wrapped Then
                info.Wrapped = True
                info.RequestElement = soap.RequestElementName
                info.WrapperElement = soap.ResponseElementName
            Else
                Dim parameter As ParameterInfo = method.GetParameters()(0)
                info.RequestType = parameter.ParameterType
                info.RequestElement = ElementName(parameter.GetCustomAttribute(Of XmlElementAttribute)(), parameter.Name)
            End If
            infos(method.Name) = info
        Next
        Return infos
    End Function

    Private Shared Function ElementName(ByVal attribute As XmlElementAttribute, ByVal fallback As String) As String
        If attribute Is Nothing OrElse String.IsNullOrEmpty(attribute.ElementName) Then Return fallback
        Return attribute.ElementName
    End Function

    ''' <summary>
    ''' One serializer per class, element and namespace, made once: serializers made with a root
    ''' override are not cached by the framework. The reply takes the namespace the request came in
    ''' (the API namespace from 011; none from Mono's WCF client of part 012).
    ''' </summary>
    Private Shared Function GetSerializer(ByVal type As Type, ByVal element As String, Optional ByVal ns As String = ApiNamespace) As XmlSerializer
        Dim key As String = type.FullName & "|" & element & "|" & ns
        SyncLock _serializers
            Dim serializer As XmlSerializer = Nothing
            If Not _serializers.TryGetValue(key, serializer) Then
                If element Is Nothing Then
                    serializer = New XmlSerializer(type)
                Else
                    serializer = New XmlSerializer(type, New XmlRootAttribute(element) With {.Namespace = ns})
                End If
                _serializers.Add(key, serializer)
            End If
            Return serializer
        End SyncLock
    End Function

#End Region

End Class
