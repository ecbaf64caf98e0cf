''' <summary>
''' Stand-in host, not a real server: a small SOAP 1.1 host over HttpListener that serves the
''' stand-in web services of this folder. The last segment of the request path picks the stand-in
''' and the SOAPAction header picks the operation. Every message is read and written from the
''' generated proxy class's own method, so the wire format is the proxy's. Requests are served one
''' at a time, so the stand-ins keep their state without locks.
''' </summary>
Public Class cSoapHost
    Implements IDisposable

    ''' <summary>
    ''' Only SOAP 1.1 is read and written. A SOAP 1.2 request, whose envelope uses another namespace
    ''' and whose action rides in the Content-Type header, gets a fault here, whereas an ASMX
    ''' service answers both versions.
    ''' </summary>
    Private Const SOAP_NS As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Private m_objListener As HttpListener = Nothing
    Private m_iPort As Integer = 0
    Private m_dictStandIns As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
    Private m_dictProxies As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)
    Private m_dictMappings As New Dictionary(Of MethodInfo, XmlSerializer())

    Public ReadOnly Property Port() As Integer
        Get
            Return m_iPort
        End Get
    End Property

    '******************************************************************************
    'Procedure:     StartAll
    'Description:   Starts every stand-in on the given port (0 picks a free one)
    '******************************************************************************
    Public Shared Function StartAll(ByVal iPort As Integer) As cSoapHost
        Dim objHost As New cSoapHost

        objHost.AddService("LoyaltyWebService.asmx", New cLoyaltyStandIn, GetType(LoyaltyWebService.LoyaltyWebService))
        objHost.AddService("EposDataImport.asmx", New cDataImportStandIn, GetType(EposDataImport.EPOSDataImport))
        objHost.AddService("FileImportService.asmx", New cFileImportStandIn, GetType(FileImportService.FileImportService))
        objHost.AddService("rlxsoap.asmx", New cPmsStandIn, GetType(Bralero.BraleRoWebServicePortal))
        objHost.AddService("fhapi.asmx", New cFourthStandIn, GetType(Fourthhospitality.fhAPI))
        objHost.AddService("KxEPOS.asmx", New cKxStandIn, GetType(KXEpos.KxEPOS))
        objHost.Start(iPort)
        Return objHost
    End Function

    Public Sub AddService(ByVal szPath As String, ByVal objStandIn As Object, ByVal objProxyType As Type)
        m_dictStandIns(szPath) = objStandIn
        m_dictProxies(szPath) = objProxyType
    End Sub

    ''' <summary>The stand-in that serves a path, for a caller that looks at what it received.</summary>
    Public Function StandIn(ByVal szPath As String) As Object
        Return m_dictStandIns(szPath)
    End Function

    ''' <summary>A port on this machine that nothing listens on.</summary>
    Public Shared Function FreePort() As Integer
        Dim objProbe As New Sockets.TcpListener(IPAddress.Loopback, 0)

        objProbe.Start()
        FreePort = CType(objProbe.LocalEndpoint, IPEndPoint).Port
        objProbe.Stop()
    End Function

    Public Sub Start(ByVal iPort As Integer)
        Dim objThread As Threading.Thread

        If iPort = 0 Then iPort = FreePort()

        m_iPort = iPort
        m_objListener = New HttpListener
        m_objListener.Prefixes.Add("http://*:" & iPort & "/")
        m_objListener.Start()

        objThread = New Threading.Thread(AddressOf Listen)
        objThread.IsBackground = True
        objThread.Start()
    End Sub

    Private Sub Listen()
        Dim objContext As HttpListenerContext

        Do While m_objListener IsNot Nothing AndAlso m_objListener.IsListening
            Try
                objContext = m_objListener.GetContext()
            Catch ex As Exception
                Exit Do
            End Try
            Serve(objContext)
        Loop
    End Sub

    Private Sub Serve(ByVal objContext As HttpListenerContext)
        Dim szPath As String = objContext.Request.Url.Segments.Last()
        Dim szAction As String = If(objContext.Request.Headers("SOAPAction"), "").Trim(""""c)
        Dim objStandIn As Object = Nothing
        Dim objReply As New IO.MemoryStream
        Dim iStatus As Integer = 200

        Try
            If Not m_dictStandIns.TryGetValue(szPath, objStandIn) Then
                Throw New InvalidOperationException("No stand-in serves " & szPath)
            End If
            Answer(m_dictProxies(szPath), objStandIn, szAction, objContext.Request.InputStream, objReply)
        Catch ex As Exception
            If TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing Then ex = ex.InnerException
            objReply = New IO.MemoryStream
            WriteFault(objReply, ex.Message)
            iStatus = 500
        End Try

        Try
            objContext.Response.StatusCode = iStatus
            objContext.Response.ContentType = "text/xml; charset=utf-8"
            objContext.Response.ContentLength64 = objReply.Length
            objReply.WriteTo(objContext.Response.OutputStream)
            objContext.Response.Close()
        Catch ex As Exception
            'the caller has gone; nothing to answer
        End Try
    End Sub

    '******************************************************************************
    'Procedure:     Answer
    'Description:   Reads the request with the proxy method's own mapping, calls the
    '               stand-in's method of the same name and signature, and writes the
    '               result and the ByRef parameters back in the response mapping
    '******************************************************************************
    Private Sub Answer(ByVal objProxyType As Type, ByVal objStandIn As Object, ByVal szAction As String, ByVal objInput As IO.Stream, ByVal objOutput As IO.Stream)
        Dim objProxyMethod As MethodInfo = Nothing
        Dim objSoapAttr As SoapDocumentMethodAttribute = Nothing
        Dim objDoc As New XmlDocument
        Dim objNs As XmlNamespaceManager
        Dim objBody As XmlElement = Nothing
        Dim arrArgs() As Object
        Dim arrParams() As ParameterInfo
        Dim objTarget As MethodInfo
        Dim objResult As Object
        Dim lstReply As New List(Of Object)

        For Each objMethod As MethodInfo In objProxyType.GetMethods()
            objSoapAttr = objMethod.GetCustomAttribute(Of SoapDocumentMethodAttribute)()
            If objSoapAttr IsNot Nothing AndAlso objSoapAttr.Action = szAction Then
                objProxyMethod = objMethod
                Exit For
            End If
        Next
        If objProxyMethod Is Nothing Then Throw New InvalidOperationException("Unknown SOAPAction " & szAction)

        objDoc.Load(objInput)
        objNs = New XmlNamespaceManager(objDoc.NameTable)
        objNs.AddNamespace("soap", SOAP_NS)
        For Each objNode As XmlNode In objDoc.SelectSingleNode("/soap:Envelope/soap:Body", objNs).ChildNodes
            If TypeOf objNode Is XmlElement Then
                objBody = CType(objNode, XmlElement)
                Exit For
            End If
        Next

        arrParams = objProxyMethod.GetParameters()
        objTarget = objStandIn.GetType().GetMethod(objProxyMethod.Name, arrParams.Select(Function(p) p.ParameterType).ToArray())
        If objTarget Is Nothing Then Throw New InvalidOperationException("The stand-in has no operation " & objProxyMethod.Name)

        arrArgs = CType(GetMappings(objProxyType, objProxyMethod)(0).Deserialize(New XmlNodeReader(objBody)), Object())
        SetHeaders(objProxyType, objProxyMethod, objStandIn, objDoc, objNs)

        objResult = objTarget.Invoke(objStandIn, arrArgs)

        If objProxyMethod.ReturnType IsNot GetType(Void) Then lstReply.Add(objResult)
        For i As Integer = 0 To arrParams.Length - 1
            If arrParams(i).ParameterType.IsByRef Then lstReply.Add(arrArgs(i))
        Next

        Using objWriter As XmlWriter = XmlWriter.Create(objOutput, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            objWriter.WriteStartDocument()
            objWriter.WriteStartElement("soap", "Envelope", SOAP_NS)
            objWriter.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            objWriter.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            objWriter.WriteStartElement("soap", "Body", SOAP_NS)
            GetMappings(objProxyType, objProxyMethod)(1).Serialize(objWriter, lstReply.ToArray())
            objWriter.WriteEndElement()
            objWriter.WriteEndElement()
            objWriter.WriteEndDocument()
        End Using
    End Sub

    ''' <summary>
    ''' Request and response mappings of one proxy method, built once: the parameters wrapped in
    ''' the operation's element, and the result with the ByRef parameters in its Response element.
    ''' </summary>
    Private Function GetMappings(ByVal objProxyType As Type, ByVal objMethod As MethodInfo) As XmlSerializer()
        Dim arrSerializers() As XmlSerializer = Nothing
        Dim objSoapAttr As SoapDocumentMethodAttribute
        Dim objBinding As System.Web.Services.WebServiceBindingAttribute
        Dim objImporter As XmlReflectionImporter
        Dim lstRequest As New List(Of XmlReflectionMember)
        Dim lstResponse As New List(Of XmlReflectionMember)
        Dim szRequest, szResponse As String

        If m_dictMappings.TryGetValue(objMethod, arrSerializers) Then Return arrSerializers

        objSoapAttr = objMethod.GetCustomAttribute(Of SoapDocumentMethodAttribute)()
        objBinding = objProxyType.GetCustomAttribute(Of System.Web.Services.WebServiceBindingAttribute)()
        objImporter = New XmlReflectionImporter(If(objBinding Is Nothing, Nothing, objBinding.Namespace))

        If objMethod.ReturnType IsNot GetType(Void) Then
            lstResponse.Add(New XmlReflectionMember With {.MemberName = objMethod.Name & "Result", .MemberType = objMethod.ReturnType, .XmlAttributes = New XmlAttributes(objMethod.ReturnTypeCustomAttributes)})
        End If
        For Each objParam As ParameterInfo In objMethod.GetParameters()
            Dim objMember As New XmlReflectionMember With {.MemberName = objParam.Name, .XmlAttributes = New XmlAttributes(objParam)}
            If objParam.ParameterType.IsByRef Then
                objMember.MemberType = objParam.ParameterType.GetElementType()
                lstResponse.Add(New XmlReflectionMember With {.MemberName = objParam.Name, .MemberType = objMember.MemberType, .XmlAttributes = New XmlAttributes(objParam)})
            Else
                objMember.MemberType = objParam.ParameterType
            End If
            lstRequest.Add(objMember)
        Next

        szRequest = If(String.IsNullOrEmpty(objSoapAttr.RequestElementName), objMethod.Name, objSoapAttr.RequestElementName)
        szResponse = If(String.IsNullOrEmpty(objSoapAttr.ResponseElementName), objMethod.Name & "Response", objSoapAttr.ResponseElementName)
        arrSerializers = XmlSerializer.FromMappings(New XmlMapping() {
            objImporter.ImportMembersMapping(szRequest, objSoapAttr.RequestNamespace, lstRequest.ToArray(), True),
            objImporter.ImportMembersMapping(szResponse, objSoapAttr.ResponseNamespace, lstResponse.ToArray(), True)})
        m_dictMappings(objMethod) = arrSerializers
        Return arrSerializers
    End Function

    ''' <summary>
    ''' Hands each SOAP header that the proxy method declares to the stand-in's member of the same
    ''' name, as an ASMX service receives it; a header that was not sent is handed on as Nothing.
    ''' </summary>
    Private Sub SetHeaders(ByVal objProxyType As Type, ByVal objMethod As MethodInfo, ByVal objStandIn As Object, ByVal objDoc As XmlDocument, ByVal objNs As XmlNamespaceManager)
        Dim objHeaderType As Type
        Dim objValue As Object
        Dim objSerializer As XmlSerializer

        For Each objAttr As SoapHeaderAttribute In objMethod.GetCustomAttributes(Of SoapHeaderAttribute)()
            objHeaderType = CType(objProxyType.GetMember(objAttr.MemberName)(0), PropertyInfo).PropertyType
            objSerializer = New XmlSerializer(objHeaderType)
            objValue = Nothing
            For Each objNode As XmlNode In objDoc.SelectNodes("/soap:Envelope/soap:Header/*", objNs)
                If objSerializer.CanDeserialize(New XmlNodeReader(objNode)) Then
                    objValue = objSerializer.Deserialize(New XmlNodeReader(objNode))
                    Exit For
                End If
            Next
            ' Every declared header is set whatever its direction, and none is written back into
            ' the response, so out headers never reach the caller as they would from ASMX. A
            ' header that is sent but not declared by the method is ignored here even when it is
            ' marked mustUnderstand.
            objStandIn.GetType().GetField(objAttr.MemberName).SetValue(objStandIn, objValue)
        Next
    End Sub

    Private Sub WriteFault(ByVal objOutput As IO.Stream, ByVal szMessage As String)
        Using objWriter As XmlWriter = XmlWriter.Create(objOutput, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            objWriter.WriteStartElement("soap", "Envelope", SOAP_NS)
            objWriter.WriteStartElement("soap", "Body", SOAP_NS)
            objWriter.WriteStartElement("soap", "Fault", SOAP_NS)
            objWriter.WriteElementString("faultcode", "soap:Server")
            objWriter.WriteElementString("faultstring", szMessage)
            objWriter.WriteEndElement()
            objWriter.WriteEndElement()
            objWriter.WriteEndElement()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If m_objListener IsNot Nothing Then
            m_objListener.Close()
            m_objListener = Nothing
        End If
    End Sub

End Class
