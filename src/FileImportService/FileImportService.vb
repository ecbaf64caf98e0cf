' Wraps a remote SOAP web service so the rest of the program can call its operations as ordinary
' Visual Basic methods, and defines the classes that requests and replies are serialized to and
' from. FileImportService inherits SoapHttpClientProtocol, and each operation appears three times:
' a blocking method that hands its arguments to Invoke, and a Begin/End pair that does the same
' through BeginInvoke and EndInvoke. The Begin and End methods carry no SOAP attribute of their
' own; they name the blocking method as a string, and the framework reads that method's metadata.
' One instance holds Url and any inherited settings such as Timeout or Credentials, and every call
' made through it uses them. The remaining classes are property bags that XmlSerializer fills from
' reply bodies or writes into request bodies.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Math
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization

Namespace FileImportService
    
    ''' <summary>
    ''' Declares the SOAP binding name and namespace that the operations below belong to, and each
    ''' SoapDocumentMethodAttribute repeats that namespace for its request and response wrapper
    ''' elements. DebuggerStepThrough makes the debugger step over these members instead of into
    ''' them, so tracing a call means looking at the framework's Invoke path or the reply objects
    ''' rather than single-stepping here. DesignerCategory("code") only makes the designer open the
    ''' class as code.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="FileImportServiceSoap", [Namespace]:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class FileImportService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' MyBase.New must run first so that the inherited protocol settings exist before Url is
        ''' overwritten. Every call made through this instance then goes to the address assigned
        ''' below, unless a caller sets Url again; the new value applies from the next call onward,
        ''' because each call reads Url when it sends.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The https scheme means each request is carried over TLS, and if the runtime rejects
            ' the server certificate or cannot connect, Invoke throws a WebException rather than
            ' returning a result.
            Me.Url = "https://server1.jalnodex.co.uk/FileImportService/FileImportService.asmx"
        End Sub
        
        ''' <summary>
        ''' Document/literal with wrapped parameters: the five arguments become child elements of
        ''' one ServiceTest request element, named after this method's parameters, so renaming a
        ''' parameter changes the XML the service receives. Under Option Strict Off a caller may
        ''' pass a Long where iTerminalNo expects an Integer; the narrowing happens at run time, so
        ''' a value such as 3000000000, above Int32.MaxValue of 2147483647, throws OverflowException
        ''' before any request is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ServiceTest", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' Invoke pairs these values with the method's parameters by position, so the array
            ' order must follow the parameter list exactly. It serializes them, posts the request,
            ' and returns the deserialized reply parts. For an operation with a return value and
            ' no ByRef parameters, that return value sits at index 0.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            ' A SOAP fault from the service never reaches this line, because Invoke throws
            ' SoapException instead of returning. If the reply carries no result element,
            ' results(0) is Nothing, and CType passes Nothing on to the caller for a class type
            ' such as this one.
            Return CType(results(0),cServiceTestResult)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking the caller. The string "ServiceTest" is how the
        ''' framework finds the SOAP metadata of the blocking method above, so renaming that method
        ''' without changing this string fails at run time rather than at compile time. callback is
        ''' invoked once the reply has arrived, and asyncState comes back unchanged as
        ''' IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Expects the IAsyncResult that BeginServiceTest returned on this same instance. EndInvoke
        ''' blocks until the reply has arrived, so calling it straight after Begin behaves like the
        ''' blocking call. A fault or network error raised during the exchange is thrown here, not
        ''' from BeginServiceTest.
        ''' </summary>
        Public Function EndServiceTest(ByVal asyncResult As System.IAsyncResult) As cServiceTestResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cServiceTestResult)
        End Function
        
        ''' <summary>
        ''' arrBuff is sent as a single base64 text element, which takes four characters for every
        ''' three bytes: a 3000-byte block becomes 4000 characters of XML, and the whole buffer is
        ''' held in memory while the request is built. lCompleteDataLen, lStartBytePos and
        ''' bLastBlock pass through unchanged, and this client does not check them against
        ''' arrBuff.Length or against each other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/EmailFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean) As cResult
            ' Each call is a separate HTTP request carrying its own buffer. Whatever links several
            ' EmailFile calls into one file lies only in the values the caller passes and in how
            ' the service reads them. szPassword travels as an ordinary string element in the
            ' body, alongside the other nine values.
            Dim results() As Object = Me.Invoke("EmailFile", New Object() {szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock})
            Return CType(results(0),cResult)
        End Function
        
        ''' <summary>
        ''' The base64Binary marking exists only on the blocking method's parameter. Because
        ''' BeginInvoke looks that method up by name, the asynchronous path encodes arrBuff in
        ''' exactly the same way.
        ''' </summary>
        Public Function BeginEmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EmailFile", New Object() {szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same cResult the blocking EmailFile would return. If the Begin call's
        ''' request failed, the exception surfaces here when the caller ends the operation.
        ''' </summary>
        Public Function EndEmailFile(ByVal asyncResult As System.IAsyncResult) As cResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResult)
        End Function
        
        ''' <summary>
        ''' lCategory is a Visual Basic Long, which is 64-bit, so it is serialized as a 64-bit
        ''' integer element. The two strings are sent as given, and a Nothing string is left out of
        ''' the request rather than sent as an empty element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetCategory", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long) As CategoryReturnStruct
            ' Same positional contract as the other operations: company code, location, then
            ' category, in the parameter order of GetCategory.
            Dim results() As Object = Me.Invoke("GetCategory", New Object() {sCompanyCode, sLocation, lCategory})
            Return CType(results(0),CategoryReturnStruct)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetCategory. It can run alongside other calls, but they all share
        ''' this instance's Url and settings.
        ''' </summary>
        Public Function BeginGetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCategory", New Object() {sCompanyCode, sLocation, lCategory}, callback, asyncState)
        End Function
        
        Public Function EndGetCategory(ByVal asyncResult As System.IAsyncResult) As CategoryReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CategoryReturnStruct)
        End Function
        
        ''' <summary>
        ''' Seven arguments are wrapped into one GetStockItems element, with bInUseOnly written as
        ''' the text true or false. The client forwards lAfterID, lGetCount, lCategory and lLevelNum
        ''' as given, so how many items come back, and from which point, is decided entirely by the
        ''' service from these values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetStockItems", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long) As ProductReturnStruct
            ' The object array mirrors the seven parameters in order. Swapping lAfterID and
            ' lGetCount here would still compile, because both are Long, but it would send each
            ' value under the other's element name.
            Dim results() As Object = Me.Invoke("GetStockItems", New Object() {sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum})
            Return CType(results(0),ProductReturnStruct)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetStockItems. The seven values are fixed into the request when
        ''' Begin runs, so changing the caller's variables afterwards has no effect on the call
        ''' already started.
        ''' </summary>
        Public Function BeginGetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetStockItems", New Object() {sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum}, callback, asyncState)
        End Function
        
        Public Function EndGetStockItems(ByVal asyncResult As System.IAsyncResult) As ProductReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ProductReturnStruct)
        End Function
        
        ''' <summary>
        ''' Here the terminal number is lTerminalNo, typed Long, whereas ServiceTest sends
        ''' iTerminalNo as an Integer. Each is serialized by its own declared type, so the two
        ''' operations expect differently sized integer elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/UpDateComplete", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpDateComplete(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("UpDateComplete", New Object() {szCompanyCode, szLocation, lTerminalNo, bKVMonitor})
            ' Converts the boxed reply to Boolean. In Visual Basic, CType(Nothing, Boolean) yields
            ' False, so an absent result reads the same as a real False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpDateComplete(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpDateComplete", New Object() {szCompanyCode, szLocation, lTerminalNo, bKVMonitor}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Same conversion as the blocking form: a Nothing reply part becomes False.
        ''' </summary>
        Public Function EndUpDateComplete(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes no arguments, so the request wrapper element is sent with no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/TestEmail", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestEmail() As cCompanyResult
            ' New Object(-1) {} is a zero-length array, because -1 is its upper bound; Invoke
            ' needs an array even when there are no parameters, and passing Nothing instead is not
            ' the same thing.
            Dim results() As Object = Me.Invoke("TestEmail", New Object(-1) {})
            ' cCompanyResult comes back with its connection string, mail server name, user name
            ' and password as plain string properties, so whatever the caller does with this
            ' object holds those strings in memory.
            Return CType(results(0),cCompanyResult)
        End Function
        
        Public Function BeginTestEmail(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TestEmail", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndTestEmail(ByVal asyncResult As System.IAsyncResult) As cCompanyResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cCompanyResult)
        End Function
        
        ''' <summary>
        ''' The reply is a sequence of cSentUpdateRequest elements, which XmlSerializer builds into
        ''' an array. If the result element is missing, the cast below yields Nothing rather than an
        ''' empty array, so callers should test for both before looping.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ListRequests", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListRequests() As cSentUpdateRequest()
            Dim results() As Object = Me.Invoke("ListRequests", New Object(-1) {})
            ' CType to the array type succeeds because the serializer creates a
            ' cSentUpdateRequest() instance itself, not an Object() holding the items.
            Return CType(results(0),cSentUpdateRequest())
        End Function
        
        Public Function BeginListRequests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ListRequests", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndListRequests(ByVal asyncResult As System.IAsyncResult) As cSentUpdateRequest()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cSentUpdateRequest())
        End Function
        
        ''' <summary>
        ''' Returns a count as a 64-bit Long. CType(Nothing, Long) gives 0, so a reply without a
        ''' value reads as zero requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/CurrentRequests", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CurrentRequests() As Long
            Dim results() As Object = Me.Invoke("CurrentRequests", New Object(-1) {})
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of CurrentRequests with no arguments: only callback and asyncState are
        ''' passed on.
        ''' </summary>
        Public Function BeginCurrentRequests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CurrentRequests", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndCurrentRequests(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' objBeatRec is written as one nested element with a child for every public property of
        ''' cEcrInfo, including its proxy settings and arrays, followed by bKVMonitor. The reply
        ''' type differs from HeartBeat's: HeartBearResult_Result2 has no bUpdateRequired, and adds
        ''' lTerminalCommand, lPosUpdatesAvailable and bMaxDownloadsReached.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/HeartBeatv2", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result2
            ' If objBeatRec is Nothing, its element is left out of the request and only bKVMonitor
            ' is sent; the client does not stop such a call.
            Dim results() As Object = Me.Invoke("HeartBeatv2", New Object() {objBeatRec, bKVMonitor})
            Return CType(results(0),HeartBearResult_Result2)
        End Function
        
        ''' <summary>
        ''' The cEcrInfo object is serialized when Begin builds the request, so changing its
        ''' properties while the call is running does not alter what was sent.
        ''' </summary>
        Public Function BeginHeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("HeartBeatv2", New Object() {objBeatRec, bKVMonitor}, callback, asyncState)
        End Function
        
        Public Function EndHeartBeatv2(ByVal asyncResult As System.IAsyncResult) As HeartBearResult_Result2
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),HeartBearResult_Result2)
        End Function
        
        ''' <summary>
        ''' Older sibling of HeartBeatv2 with the same two arguments. Its reply type,
        ''' HeartBearResult_Result, has a bUpdateRequired flag and lacks the terminal command and
        ''' download fields, so callers cannot swap one result type for the other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/HeartBeat", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HeartBeat(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result
            Dim results() As Object = Me.Invoke("HeartBeat", New Object() {objBeatRec, bKVMonitor})
            Return CType(results(0),HeartBearResult_Result)
        End Function
        
        Public Function BeginHeartBeat(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("HeartBeat", New Object() {objBeatRec, bKVMonitor}, callback, asyncState)
        End Function
        
        Public Function EndHeartBeat(ByVal asyncResult As System.IAsyncResult) As HeartBearResult_Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),HeartBearResult_Result)
        End Function
        
        ''' <summary>
        ''' Returns the file inside a cGetUpdateFileResult, the same reply type as GetUpdateFile and
        ''' GetUpdateFileV2. The whole file therefore arrives base64-encoded in one reply and is
        ''' held in memory as one byte array, with its length reported separately in m_lFileLength.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetImageFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImageFile(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String) As cGetUpdateFileResult
            ' The three strings are sent in the order company code, file name, then path. Swapping
            ' the two path-like arguments compiles, because all three are String, but it puts each
            ' value under the wrong element name.
            Dim results() As Object = Me.Invoke("GetImageFile", New Object() {sCompanyCode, szFileName, szPathFromCompanyPosLink})
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        Public Function BeginGetImageFile(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetImageFile", New Object() {sCompanyCode, szFileName, szPathFromCompanyPosLink}, callback, asyncState)
        End Function
        
        Public Function EndGetImageFile(ByVal asyncResult As System.IAsyncResult) As cGetUpdateFileResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        ''' <summary>
        ''' Identifies the file by company code, file name and folder only. The V2 form below adds a
        ''' location and till number between the company code and the file name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetUpdateFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFile(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult
            Dim results() As Object = Me.Invoke("GetUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder})
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        Public Function BeginGetUpdateFile(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder}, callback, asyncState)
        End Function
        
        Public Function EndGetUpdateFile(ByVal asyncResult As System.IAsyncResult) As cGetUpdateFileResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        ''' <summary>
        ''' lTillNo is a 64-bit Long, and szLocation comes second. Positional mistakes between the
        ''' four strings compile silently, because they share one type, so the argument order must
        ''' follow this signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetUpdateFileV2", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult
            Dim results() As Object = Me.Invoke("GetUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder})
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        Public Function BeginGetUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder}, callback, asyncState)
        End Function
        
        Public Function EndGetUpdateFileV2(ByVal asyncResult As System.IAsyncResult) As cGetUpdateFileResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cGetUpdateFileResult)
        End Function
        
        ''' <summary>
        ''' Returns a single cPosLinkReleaseResult for one company and location, whereas
        ''' GetPosLinkReleases returns an array of the same type, each element carrying its own
        ''' error flag and text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/LocationUpdateToVersion", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LocationUpdateToVersion(ByVal szCompanyCode As String, ByVal szLocation As String) As cPosLinkReleaseResult
            Dim results() As Object = Me.Invoke("LocationUpdateToVersion", New Object() {szCompanyCode, szLocation})
            Return CType(results(0),cPosLinkReleaseResult)
        End Function
        
        Public Function BeginLocationUpdateToVersion(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LocationUpdateToVersion", New Object() {szCompanyCode, szLocation}, callback, asyncState)
        End Function
        
        Public Function EndLocationUpdateToVersion(ByVal asyncResult As System.IAsyncResult) As cPosLinkReleaseResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPosLinkReleaseResult)
        End Function
        
        ''' <summary>
        ''' Sends one version string and returns a Boolean; an absent reply value converts to False,
        ''' the same as a rejected version.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/PosLinkVersionValid", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkVersionValid(ByVal szVersion As String) As Boolean
            Dim results() As Object = Me.Invoke("PosLinkVersionValid", New Object() {szVersion})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginPosLinkVersionValid(ByVal szVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkVersionValid", New Object() {szVersion}, callback, asyncState)
        End Function
        
        Public Function EndPosLinkVersionValid(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Both licence operations, this one and StockNetUpDateRec, return cStockNetLicenceResult.
        ''' This one also sends szLocationSerial, as a fifth string after the location name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/StockNetLicenceRequest", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockNetLicenceRequest(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal szLocationSerial As String) As cStockNetLicenceResult
            Dim results() As Object = Me.Invoke("StockNetLicenceRequest", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName, szLocationSerial})
            Return CType(results(0),cStockNetLicenceResult)
        End Function
        
        Public Function BeginStockNetLicenceRequest(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal szLocationSerial As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockNetLicenceRequest", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName, szLocationSerial}, callback, asyncState)
        End Function
        
        Public Function EndStockNetLicenceRequest(ByVal asyncResult As System.IAsyncResult) As cStockNetLicenceResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cStockNetLicenceResult)
        End Function
        
        ''' <summary>
        ''' Same argument list as StockNetLicenceRequest without the serial, and the same reply
        ''' type, so result handling can be shared between the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/StockNetUpDateRec", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockNetUpDateRec(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String) As cStockNetLicenceResult
            Dim results() As Object = Me.Invoke("StockNetUpDateRec", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName})
            Return CType(results(0),cStockNetLicenceResult)
        End Function
        
        Public Function BeginStockNetUpDateRec(ByVal szCompanyCode As String, ByVal szCompanyName As String, ByVal szLocationCode As String, ByVal szLocationName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockNetUpDateRec", New Object() {szCompanyCode, szCompanyName, szLocationCode, szLocationName}, callback, asyncState)
        End Function
        
        Public Function EndStockNetUpDateRec(ByVal asyncResult As System.IAsyncResult) As cStockNetLicenceResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cStockNetLicenceResult)
        End Function
        
        ''' <summary>
        ''' Returns an array of cPosLinkReleaseResult. A missing result element gives Nothing, not
        ''' an empty array, which matters before any For Each over the result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetPosLinkReleases", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPosLinkReleases() As cPosLinkReleaseResult()
            Dim results() As Object = Me.Invoke("GetPosLinkReleases", New Object(-1) {})
            Return CType(results(0),cPosLinkReleaseResult())
        End Function
        
        Public Function BeginGetPosLinkReleases(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPosLinkReleases", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetPosLinkReleases(ByVal asyncResult As System.IAsyncResult) As cPosLinkReleaseResult()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPosLinkReleaseResult())
        End Function
        
        ''' <summary>
        ''' lLicenceNo is sent as a 64-bit Long, followed by szSerialNo. The reply's pay code is a
        ''' string, and m_bError and m_szError say whether it can be used.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetPaymentCode", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPaymentCode(ByVal lLicenceNo As Long, ByVal szSerialNo As String) As cPaymentCodeResult
            Dim results() As Object = Me.Invoke("GetPaymentCode", New Object() {lLicenceNo, szSerialNo})
            Return CType(results(0),cPaymentCodeResult)
        End Function
        
        Public Function BeginGetPaymentCode(ByVal lLicenceNo As Long, ByVal szSerialNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPaymentCode", New Object() {lLicenceNo, szSerialNo}, callback, asyncState)
        End Function
        
        Public Function EndGetPaymentCode(ByVal asyncResult As System.IAsyncResult) As cPaymentCodeResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPaymentCodeResult)
        End Function
        
        ''' <summary>
        ''' Returns the licence file's bytes in cLicenceFileResult.m_arrData, with the length in a
        ''' separate field. The client does not compare the two values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetLicenceFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLicenceFile(ByVal lLicenceNo As Long) As cLicenceFileResult
            Dim results() As Object = Me.Invoke("GetLicenceFile", New Object() {lLicenceNo})
            Return CType(results(0),cLicenceFileResult)
        End Function
        
        Public Function BeginGetLicenceFile(ByVal lLicenceNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLicenceFile", New Object() {lLicenceNo}, callback, asyncState)
        End Function
        
        Public Function EndGetLicenceFile(ByVal asyncResult As System.IAsyncResult) As cLicenceFileResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cLicenceFileResult)
        End Function
        
        ''' <summary>
        ''' Mirror of GetUpdateFileV2's arguments, with the same five values in the same order, so a
        ''' caller that has just fetched a file can pass the identical values to remove it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/RemoveUpdateFileV2", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
            Dim results() As Object = Me.Invoke("RemoveUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder})
            Return CType(results(0),cRemoveUpdateFileResult)
        End Function
        
        Public Function BeginRemoveUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RemoveUpdateFileV2", New Object() {sCompanyCode, szLocation, lTillNo, szUpdateFile, szFolder}, callback, asyncState)
        End Function
        
        Public Function EndRemoveUpdateFileV2(ByVal asyncResult As System.IAsyncResult) As cRemoveUpdateFileResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cRemoveUpdateFileResult)
        End Function
        
        ''' <summary>
        ''' Mirror of GetUpdateFile's three arguments. The reply holds only an error flag and text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/RemoveUpdateFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RemoveUpdateFile(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
            Dim results() As Object = Me.Invoke("RemoveUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder})
            Return CType(results(0),cRemoveUpdateFileResult)
        End Function
        
        Public Function BeginRemoveUpdateFile(ByVal sCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RemoveUpdateFile", New Object() {sCompanyCode, szUpdateFile, szFolder}, callback, asyncState)
        End Function
        
        Public Function EndRemoveUpdateFile(ByVal asyncResult As System.IAsyncResult) As cRemoveUpdateFileResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cRemoveUpdateFileResult)
        End Function
        
        ''' <summary>
        ''' szUserName and szPassword are sent as ordinary string elements in the SOAP body, between
        ''' the company code and the location. The reply lists files as cFileList entries, together
        ''' with a found count and an error flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/CheckForUpdates", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckForUpdates(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long) As cCheckForUpdatesResult
            Dim results() As Object = Me.Invoke("CheckForUpdates", New Object() {sCompanyCode, szUserName, szPassword, sLocation, lTerminalNo})
            Return CType(results(0),cCheckForUpdatesResult)
        End Function
        
        Public Function BeginCheckForUpdates(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckForUpdates", New Object() {sCompanyCode, szUserName, szPassword, sLocation, lTerminalNo}, callback, asyncState)
        End Function
        
        Public Function EndCheckForUpdates(ByVal asyncResult As System.IAsyncResult) As cCheckForUpdatesResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cCheckForUpdatesResult)
        End Function
        
        ''' <summary>
        ''' arrBuff is base64-encoded like the other byte parameters. lDataLength is sent as its own
        ''' value and is not derived from arrBuff.Length, so the caller must set both; the client
        ''' sends whatever pair it is given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ImportPosLinkImageFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPosLinkImageFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String) As Import_Result
            Dim results() As Object = Me.Invoke("ImportPosLinkImageFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, szPathFromCompanyPosLink, szFileName})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Function BeginImportPosLinkImageFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ImportPosLinkImageFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, szPathFromCompanyPosLink, szFileName}, callback, asyncState)
        End Function
        
        Public Function EndImportPosLinkImageFile(ByVal asyncResult As System.IAsyncResult) As Import_Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Import_Result)
        End Function
        
        ''' <summary>
        ''' Sends a data block plus bIsContinueFile. Each call is an independent request, so
        ''' continuing a file across calls depends only on the flag the caller sets and on the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ImportPosLinkFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPosLinkFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean) As Import_Result
            Dim results() As Object = Me.Invoke("ImportPosLinkFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Function BeginImportPosLinkFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ImportPosLinkFile", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile}, callback, asyncState)
        End Function
        
        Public Function EndImportPosLinkFile(ByVal asyncResult As System.IAsyncResult) As Import_Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Import_Result)
        End Function
        
        ''' <summary>
        ''' Extends ImportPosLinkFile with lOffset and szOffsetField, placed after bIsContinueFile.
        ''' All three import forms return Import_Result, so callers can share the code that checks
        ''' lErrors and szLastError.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ImportPosLinkFilev2", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ImportPosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String) As Import_Result
            Dim results() As Object = Me.Invoke("ImportPosLinkFilev2", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile, lOffset, szOffsetField})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Function BeginImportPosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ImportPosLinkFilev2", New Object() {sCompanyCode, sLocation, lTerminalNo, arrBuff, lDataLength, bIsContinueFile, lOffset, szOffsetField}, callback, asyncState)
        End Function
        
        Public Function EndImportPosLinkFilev2(ByVal asyncResult As System.IAsyncResult) As Import_Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Import_Result)
        End Function
        
        ''' <summary>
        ''' Returns the records as an array of cPluFile. The same type is what UpdatePlus accepts,
        ''' so records read here can be changed and sent back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetPluInfo", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPluInfo(ByVal sCompanyCode As String, ByVal szLocation As String) As cPluFile()
            Dim results() As Object = Me.Invoke("GetPluInfo", New Object() {sCompanyCode, szLocation})
            Return CType(results(0),cPluFile())
        End Function
        
        Public Function BeginGetPluInfo(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPluInfo", New Object() {sCompanyCode, szLocation}, callback, asyncState)
        End Function
        
        Public Function EndGetPluInfo(ByVal asyncResult As System.IAsyncResult) As cPluFile()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPluFile())
        End Function
        
        ''' <summary>
        ''' arrRecords is written as one wrapper element holding a cPluFile element for each entry,
        ''' and each entry serializes all of its public properties. If arrRecords is Nothing, the
        ''' element is omitted, and the service receives no records at all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/UpdatePlus", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile) As Import_Result
            Dim results() As Object = Me.Invoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrRecords})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Function BeginUpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrRecords}, callback, asyncState)
        End Function
        
        Public Function EndUpdatePlus(ByVal asyncResult As System.IAsyncResult) As Import_Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Import_Result)
        End Function
    End Class
    
    ''' <summary>
    ''' Reply to ServiceTest. Like each data class below, it has a public parameterless constructor
    ''' and read/write properties, which XmlSerializer needs: it creates the object with New and
    ''' assigns each property whose element appears in the XML. Element names come from the property
    ''' names, so renaming a property means its value is silently no longer filled. The XmlType
    ''' attribute sets the namespace these types' elements are written under.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService")> _
    Public Class cServiceTestResult

        ''' <summary>
        ''' Only the public properties are serialized, not these private fields. A property whose
        ''' element is missing from the reply keeps its field's default: Nothing for strings, False
        ''' for Boolean, and the zero value for numbers and enums.
        ''' </summary>
        Private m_szVersionField As String
        ''' <summary>
        ''' Enums are serialized by member name. A reply holding a name that eNumErrorStatus does
        ''' not define makes XmlSerializer throw InvalidOperationException while the reply is read,
        ''' so the whole call fails rather than yielding a default.
        ''' </summary>
        Private m_eCompanyErrorField As eNumErrorStatus
        Private m_szCompanyErrorField As String
        Private m_eLocationErrorField As eNumErrorStatus
        Private m_szLocationErrorField As String
        Private m_bWebServiceCredentialsValidField As Boolean

        ''' <summary>
        ''' Does nothing beyond MyBase.New. DebuggerNonUserCode keeps the debugger from treating it
        ''' as user code, and the object starts with every field at its default.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_szVersion() As String
            Get
                Return Me.m_szVersionField
            End Get
            Set(ByVal value As String)
                Me.m_szVersionField = value
            End Set
        End Property

        ''' <summary>
        ''' Company and location each report status twice, as an enum and as a text message. The two
        ''' values are filled independently, so the text can be Nothing even when the enum shows a
        ''' problem.
        ''' </summary>
        Public Property m_eCompanyError() As eNumErrorStatus
            Get
                Return Me.m_eCompanyErrorField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eCompanyErrorField = value
            End Set
        End Property

        Public Property m_szCompanyError() As String
            Get
                Return Me.m_szCompanyErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyErrorField = value
            End Set
        End Property

        Public Property m_eLocationError() As eNumErrorStatus
            Get
                Return Me.m_eLocationErrorField
            End Get
            Set(ByVal value As eNumErrorStatus)
                Me.m_eLocationErrorField = value
            End Set
        End Property

        Public Property m_szLocationError() As String
            Get
                Return Me.m_szLocationErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean value type, so it is always present on the object: it reads False both when the
        ''' service says so and when the element is missing.
        ''' </summary>
        Public Property m_bWebServiceCredentialsValid() As Boolean
            Get
                Return Me.m_bWebServiceCredentialsValidField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bWebServiceCredentialsValidField = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' One item record, used both for GetPluInfo's reply elements and for UpdatePlus's request
    ''' elements. Every whole-number field is a 64-bit Long, the price is a Double, and the array
    ''' and strings may be Nothing.
    ''' </summary>
    <System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class cPluFile

        Private m_lPluNoField As Long
        Private m_szDescriptionField As String
        Private m_lSalesGroupField As Long
        ''' <summary>
        ''' Array property: it is serialized as a wrapper element with one child per value. When it
        ''' is Nothing, the element is left out and comes back as Nothing rather than as an empty
        ''' array, so readers should test for both.
        ''' </summary>
        Private m_arrCondListField() As Long
        Private m_lPrinterFlagField As Long
        Private m_lPrinterControlField As Long
        Private m_lFlag1Field As Long
        Private m_lKitchenVideoFlagField As Long
        Private m_lMinAgeCheckField As Long
        Private m_lMaxQtyPerSaleField As Long
        Private m_lRoomChargeIDField As Long
        ''' <summary>
        ''' A record sent through UpdatePlus always carries m_bDisabled, m_bAllowSalesBelowZero and
        ''' m_bCountDownEnabled, because Boolean fields cannot be left out. A record built with New
        ''' therefore sends all three as False unless they are set.
        ''' </summary>
        Private m_bDisabledField As Boolean
        Private m_lKeyboardGroupField As Long
        Private m_szNotesField As String
        Private m_bAllowSalesBelowZeroField As Boolean
        Private m_bCountDownEnabledField As Boolean
        Private m_lPluCountDownLevelField As Long
        ''' <summary>
        ''' Double holds binary fractions, so prices are approximations: adding an m_dPrice of 0.1
        ''' to one of 0.2 gives 0.30000000000000004, not 0.3. Round before comparing or displaying
        ''' totals built from this value.
        ''' </summary>
        Private m_dPriceField As Double

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_lPluNo() As Long
            Get
                Return Me.m_lPluNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lPluNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

        Public Property m_lSalesGroup() As Long
            Get
                Return Me.m_lSalesGroupField
            End Get
            Set(ByVal value As Long)
                Me.m_lSalesGroupField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so changing an element through
        ''' it changes this record, and two records given the same array share it.
        ''' </summary>
        Public Property m_arrCondList() As Long()
            Get
                Return Me.m_arrCondListField
            End Get
            Set(ByVal value As Long())
                Me.m_arrCondListField = value
            End Set
        End Property

        Public Property m_lPrinterFlag() As Long
            Get
                Return Me.m_lPrinterFlagField
            End Get
            Set(ByVal value As Long)
                Me.m_lPrinterFlagField = value
            End Set
        End Property

        Public Property m_lPrinterControl() As Long
            Get
                Return Me.m_lPrinterControlField
            End Get
            Set(ByVal value As Long)
                Me.m_lPrinterControlField = value
            End Set
        End Property

        Public Property m_lFlag1() As Long
            Get
                Return Me.m_lFlag1Field
            End Get
            Set(ByVal value As Long)
                Me.m_lFlag1Field = value
            End Set
        End Property

        Public Property m_lKitchenVideoFlag() As Long
            Get
                Return Me.m_lKitchenVideoFlagField
            End Get
            Set(ByVal value As Long)
                Me.m_lKitchenVideoFlagField = value
            End Set
        End Property

        Public Property m_lMinAgeCheck() As Long
            Get
                Return Me.m_lMinAgeCheckField
            End Get
            Set(ByVal value As Long)
                Me.m_lMinAgeCheckField = value
            End Set
        End Property

        Public Property m_lMaxQtyPerSale() As Long
            Get
                Return Me.m_lMaxQtyPerSaleField
            End Get
            Set(ByVal value As Long)
                Me.m_lMaxQtyPerSaleField = value
            End Set
        End Property

        Public Property m_lRoomChargeID() As Long
            Get
                Return Me.m_lRoomChargeIDField
            End Get
            Set(ByVal value As Long)
                Me.m_lRoomChargeIDField = value
            End Set
        End Property

        Public Property m_bDisabled() As Boolean
            Get
                Return Me.m_bDisabledField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bDisabledField = value
            End Set
        End Property

        Public Property m_lKeyboardGroup() As Long
            Get
                Return Me.m_lKeyboardGroupField
            End Get
            Set(ByVal value As Long)
                Me.m_lKeyboardGroupField = value
            End Set
        End Property

        Public Property m_szNotes() As String
            Get
                Return Me.m_szNotesField
            End Get
            Set(ByVal value As String)
                Me.m_szNotesField = value
            End Set
        End Property

        Public Property m_bAllowSalesBelowZero() As Boolean
            Get
                Return Me.m_bAllowSalesBelowZeroField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bAllowSalesBelowZeroField = value
            End Set
        End Property

        Public Property m_bCountDownEnabled() As Boolean
            Get
                Return Me.m_bCountDownEnabledField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bCountDownEnabledField = value
            End Set
        End Property

        Public Property m_lPluCountDownLevel() As Long
            Get
                Return Me.m_lPluCountDownLevelField
            End Get
            Set(ByVal value As Long)
                Me.m_lPluCountDownLevelField = value
            End Set
        End Property

        Public Property m_dPrice() As Double
            Get
                Return Me.m_dPriceField
            End Get
            Set(ByVal value As Double)
                Me.m_dPriceField = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Reply of the three import operations and of UpdatePlus. Its properties have no m_ prefix, so
    ''' the element names are lErrors, szLastError and lUpdated exactly. The two counts are separate
    ''' values, and nothing here ties a nonzero lErrors to szLastError being filled.
    ''' </summary>
    <System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService")> _
    Public Class Import_Result

        ''' <summary>
        ''' Both counts are 64-bit Long and default to 0, so a reply missing lUpdated reads as zero
        ''' records updated.
        ''' </summary>
        Private lErrorsField As Long
        Private szLastErrorField As String
        Private lUpdatedField As Long

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property lErrors() As Long
            Get
                Return Me.lErrorsField
            End Get
            Set(ByVal value As Long)
                Me.lErrorsField = value
            End Set
        End Property

        Public Property szLastError() As String
            Get
                Return Me.szLastErrorField
            End Get
            Set(ByVal value As String)
                Me.szLastErrorField = value
            End Set
        End Property

        Public Property lUpdated() As Long
            Get
                Return Me.lUpdatedField
            End Get
            Set(ByVal value As Long)
                Me.lUpdatedField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One listed file inside cCheckForUpdatesResult, holding a folder, a file name, a size and an
    ''' id. m_lFileSize is a 64-bit Long, so sizes above 2147483647 bytes still fit.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class cFileList

        Private m_szUpdateFolderField As String
        Private m_szFileNameField As String
        Private m_lFileSizeField As Long
        Private m_lUpdateIDField As Long

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_szUpdateFolder() As String
            Get
                Return Me.m_szUpdateFolderField
            End Get
            Set(ByVal value As String)
                Me.m_szUpdateFolderField = value
            End Set
        End Property

        Public Property m_szFileName() As String
            Get
                Return Me.m_szFileNameField
            End Get
            Set(ByVal value As String)
                Me.m_szFileNameField = value
            End Set
        End Property

        Public Property m_lFileSize() As Long
            Get
                Return Me.m_lFileSizeField
            End Get
            Set(ByVal value As Long)
                Me.m_lFileSizeField = value
            End Set
        End Property

        Public Property m_lUpdateID() As Long
            Get
                Return Me.m_lUpdateIDField
            End Get
            Set(ByVal value As Long)
                Me.m_lUpdateIDField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' m_lUpdatesFound and m_arrFiles are filled independently by the serializer. Loop over
    ''' m_arrFiles after a Nothing check rather than indexing by the count: with m_lUpdatesFound set
    ''' to 3 and two files present, index 2 is out of range.
    ''' </summary>
    <System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService")> _
    Public Class cCheckForUpdatesResult

        Private m_arrFilesField() As cFileList
        ''' <summary>
        ''' m_bError and m_szError follow the pattern shared by most result classes here: a flag
        ''' plus text, each defaulting to False and Nothing when absent.
        ''' </summary>
        Private m_bErrorField As Boolean
        Private m_szErrorField As String
        Private m_lUpdatesFoundField As Long

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_arrFiles() As cFileList()
            Get
                Return Me.m_arrFilesField
            End Get
            Set(ByVal value As cFileList())
                Me.m_arrFilesField = value
            End Set
        End Property

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

        Public Property m_lUpdatesFound() As Long
            Get
                Return Me.m_lUpdatesFoundField
            End Get
            Set(ByVal value As Long)
                Me.m_lUpdatesFoundField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reply to both RemoveUpdateFile forms, holding only the error flag and its text. A reply that
    ''' omits both reads as no error with no message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class cRemoveUpdateFileResult

        Private m_bErrorField As Boolean
        Private m_szErrorField As String

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Carries a licence file as raw bytes plus a separately reported length. The base64 text is
    ''' about a third larger than the data: 1024 bytes arrive as 1368 characters, because 1024 bytes
    ''' round up to 342 groups of three, and each group becomes four characters.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService")> _
    Public Class cLicenceFileResult

        Private m_arrDataField() As Byte
        Private m_bErrorField As Boolean
        Private m_szErrorField As String
        Private m_lFileLengthField As Long

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' DataType base64Binary makes the serializer read and write the array as one base64 text
        ''' element, not as one element per byte.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> _
        Public Property m_arrData() As Byte()
            Get
                Return Me.m_arrDataField
            End Get
            Set(ByVal value As Byte())
                Me.m_arrDataField = value
            End Set
        End Property

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

        ''' <summary>
        ''' Filled only from its own element, never from m_arrData.Length. Code copying the data
        ''' should use the array's real length and check it against this value.
        ''' </summary>
        Public Property m_lFileLength() As Long
            Get
                Return Me.m_lFileLengthField
            End Get
            Set(ByVal value As Long)
                Me.m_lFileLengthField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reply to GetPaymentCode: the pay code string plus the usual error flag and text. m_szPayCode
    ''' can be Nothing when the element is absent.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class cPaymentCodeResult

        Private m_bErrorField As Boolean
        Private m_szErrorField As String
        Private m_szPayCodeField As String

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

        Public Property m_szPayCode() As String
            Get
                Return Me.m_szPayCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szPayCodeField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The error text here is m_szErrorDesc, not m_szError as in the other result classes, so
    ''' shared handling code cannot use a single property name. m_bRecordFound and m_bRecordAdded
    ''' are two independent Booleans.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService")> _
    Public Class cStockNetLicenceResult

        Private m_bErrorField As Boolean
        Private m_szErrorDescField As String
        Private m_szPayCodeField As String
        Private m_bRecordFoundField As Boolean
        Private m_bRecordAddedField As Boolean
        ''' <summary>
        ''' Returned as its own element, separate from the location code the caller sent, so it need
        ''' not equal that argument.
        ''' </summary>
        Private m_szLocationCodeField As String

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szErrorDesc() As String
            Get
                Return Me.m_szErrorDescField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorDescField = value
            End Set
        End Property

        Public Property m_szPayCode() As String
            Get
                Return Me.m_szPayCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szPayCodeField = value
            End Set
        End Property

        Public Property m_bRecordFound() As Boolean
            Get
                Return Me.m_bRecordFoundField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bRecordFoundField = value
            End Set
        End Property

        Public Property m_bRecordAdded() As Boolean
            Get
                Return Me.m_bRecordAddedField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bRecordAddedField = value
            End Set
        End Property

        Public Property m_szLocationCode() As String
            Get
                Return Me.m_szLocationCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationCodeField = value
            End Set
        End Property

    End Class



    ''' <summary>
    ''' Describes a release as a version string plus separate date and time parts. To get a Date, a
    ''' caller must combine them, and zeros from a missing element fail: New Date(m_iYear, m_iMonth,
    ''' m_iDay) throws ArgumentOutOfRangeException when month or day is 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class cPosLinkReleaseResult

        Private m_szReleaseField As String
        ''' <summary>
        ''' Each date and time part is a 32-bit Integer with no range checks here; values such as
        ''' m_iHour 25 are stored as given.
        ''' </summary>
        Private m_iDayField As Integer
        Private m_iMonthField As Integer
        Private m_iYearField As Integer
        Private m_iHourField As Integer
        Private m_iMinField As Integer
        Private m_iSecField As Integer
        Private m_szErrorField As String
        Private m_bErrorField As Boolean

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_szRelease() As String
            Get
                Return Me.m_szReleaseField
            End Get
            Set(ByVal value As String)
                Me.m_szReleaseField = value
            End Set
        End Property

        Public Property m_iDay() As Integer
            Get
                Return Me.m_iDayField
            End Get
            Set(ByVal value As Integer)
                Me.m_iDayField = value
            End Set
        End Property

        Public Property m_iMonth() As Integer
            Get
                Return Me.m_iMonthField
            End Get
            Set(ByVal value As Integer)
                Me.m_iMonthField = value
            End Set
        End Property

        Public Property m_iYear() As Integer
            Get
                Return Me.m_iYearField
            End Get
            Set(ByVal value As Integer)
                Me.m_iYearField = value
            End Set
        End Property

        Public Property m_iHour() As Integer
            Get
                Return Me.m_iHourField
            End Get
            Set(ByVal value As Integer)
                Me.m_iHourField = value
            End Set
        End Property

        Public Property m_iMin() As Integer
            Get
                Return Me.m_iMinField
            End Get
            Set(ByVal value As Integer)
                Me.m_iMinField = value
            End Set
        End Property

        Public Property m_iSec() As Integer
            Get
                Return Me.m_iSecField
            End Get
            Set(ByVal value As Integer)
                Me.m_iSecField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Same four members as cLicenceFileResult but a separate type. It is returned by GetImageFile,
    ''' GetUpdateFile and GetUpdateFileV2, so the file download paths share one way of reading the
    ''' data, the length and the error flag.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class cGetUpdateFileResult

        Private m_arrDataField() As Byte
        Private m_bErrorField As Boolean
        Private m_szErrorField As String
        Private m_lFileLengthField As Long

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Serialized as one base64 element, like the licence data, so the whole file is decoded
        ''' into memory in one piece.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> _
        Public Property m_arrData() As Byte()
            Get
                Return Me.m_arrDataField
            End Get
            Set(ByVal value As Byte())
                Me.m_arrDataField = value
            End Set
        End Property

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szErrorField = value
            End Set
        End Property

        Public Property m_lFileLength() As Long
            Get
                Return Me.m_lFileLengthField
            End Get
            Set(ByVal value As Long)
                Me.m_lFileLengthField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reply to HeartBeat. lErrorCode and szErrorDesc report status; bUpdateRequired and the four
    ''' date parts, together with szUpdateToVersion, describe an update. All of these are read only
    ''' from their own elements.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class HeartBearResult_Result

        Private lErrorCodeField As Long
        Private szErrorDescField As String
        Private bUpdateRequiredField As Boolean
        ''' <summary>
        ''' The update moment is split into hour, day, month and year with no minutes. Combining
        ''' them needs the same care as cPosLinkReleaseResult, since zeros make an invalid date.
        ''' </summary>
        Private iHourToUpdateField As Integer
        Private iDayToUpdateField As Integer
        Private iMonthToUpdateField As Integer
        Private iYearToUpdateField As Integer
        Private szUpdateToVersionField As String

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property lErrorCode() As Long
            Get
                Return Me.lErrorCodeField
            End Get
            Set(ByVal value As Long)
                Me.lErrorCodeField = value
            End Set
        End Property

        Public Property szErrorDesc() As String
            Get
                Return Me.szErrorDescField
            End Get
            Set(ByVal value As String)
                Me.szErrorDescField = value
            End Set
        End Property

        Public Property bUpdateRequired() As Boolean
            Get
                Return Me.bUpdateRequiredField
            End Get
            Set(ByVal value As Boolean)
                Me.bUpdateRequiredField = value
            End Set
        End Property

        Public Property iHourToUpdate() As Integer
            Get
                Return Me.iHourToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iHourToUpdateField = value
            End Set
        End Property

        Public Property iDayToUpdate() As Integer
            Get
                Return Me.iDayToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iDayToUpdateField = value
            End Set
        End Property

        Public Property iMonthToUpdate() As Integer
            Get
                Return Me.iMonthToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iMonthToUpdateField = value
            End Set
        End Property

        Public Property iYearToUpdate() As Integer
            Get
                Return Me.iYearToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iYearToUpdateField = value
            End Set
        End Property

        Public Property szUpdateToVersion() As String
            Get
                Return Me.szUpdateToVersionField
            End Get
            Set(ByVal value As String)
                Me.szUpdateToVersionField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reply to HeartBeatv2. It keeps the error and update-time members of HeartBearResult_Result
    ''' but has no bUpdateRequired, so callers of the v2 form must judge an update from the other
    ''' fields.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class HeartBearResult_Result2

        Private lErrorCodeField As Long
        Private szErrorDescField As String

        Private iHourToUpdateField As Integer
        Private iDayToUpdateField As Integer
        Private iMonthToUpdateField As Integer
        Private iYearToUpdateField As Integer
        Private szUpdateToVersionField As String

        ''' <summary>
        ''' These three members exist only in the v2 reply. lTerminalCommand and
        ''' lPosUpdatesAvailable are 64-bit Long, and bMaxDownloadsReached is always present,
        ''' reading False when the element is absent.
        ''' </summary>
        Private lTerminalCommandField As Long
        Private lPosUpdatesAvailableField As Long
        Private bMaxDownloadsReachedField As Boolean

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property lErrorCode() As Long
            Get
                Return Me.lErrorCodeField
            End Get
            Set(ByVal value As Long)
                Me.lErrorCodeField = value
            End Set
        End Property

        Public Property szErrorDesc() As String
            Get
                Return Me.szErrorDescField
            End Get
            Set(ByVal value As String)
                Me.szErrorDescField = value
            End Set
        End Property

        Public Property iHourToUpdate() As Integer
            Get
                Return Me.iHourToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iHourToUpdateField = value
            End Set
        End Property

        Public Property iDayToUpdate() As Integer
            Get
                Return Me.iDayToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iDayToUpdateField = value
            End Set
        End Property

        Public Property iMonthToUpdate() As Integer
            Get
                Return Me.iMonthToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iMonthToUpdateField = value
            End Set
        End Property

        Public Property iYearToUpdate() As Integer
            Get
                Return Me.iYearToUpdateField
            End Get
            Set(ByVal value As Integer)
                Me.iYearToUpdateField = value
            End Set
        End Property

        Public Property szUpdateToVersion() As String
            Get
                Return Me.szUpdateToVersionField
            End Get
            Set(ByVal value As String)
                Me.szUpdateToVersionField = value
            End Set
        End Property

        Public Property lTerminalCommand() As Long
            Get
                Return Me.lTerminalCommandField
            End Get
            Set(ByVal value As Long)
                Me.lTerminalCommandField = value
            End Set
        End Property

        Public Property lPosUpdatesAvailable() As Long
            Get
                Return Me.lPosUpdatesAvailableField
            End Get
            Set(ByVal value As Long)
                Me.lPosUpdatesAvailableField = value
            End Set
        End Property

        Public Property bMaxDownloadsReached() As Boolean
            Get
                Return Me.bMaxDownloadsReachedField
            End Get
            Set(ByVal value As Boolean)
                Me.bMaxDownloadsReachedField = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' Sent as objBeatRec to HeartBeat and HeartBeatv2. Every public property is written into the
    ''' request, including the proxy user, password and domain strings and the printer array, so
    ''' anything set on this object is sent with each heartbeat.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class cEcrInfo

        Private m_szCompanyCodeField As String
        Private m_szLocationField As String
        Private m_lTerminalNoField As Long
        Private m_szDescriptionField As String
        Private m_szIPADDRESSField As String
        Private m_szHostNameField As String
        Private m_lReceiptPrinterField As Long
        Private m_bIsMasterField As Boolean
        ''' <summary>
        ''' Typed Integer, so it is serialized as a 32-bit int, unlike the 64-bit Long fields around
        ''' it that share the l prefix.
        ''' </summary>
        Private m_lBackupEcrField As Integer
        Private m_iLocationField As Integer
        Private m_bHandHeldField As Boolean
        Private m_iDefaultKeyboardLevelField As Integer
        Private m_iDefaultPriceLevelField As Integer
        Private m_iDefaultFloorPlanLevelField As Integer
        Private m_iClerkTimeoutField As Integer
        Private m_lVLanNoField As Long
        Private m_bMultiAddressesDetectedField As Boolean
        ''' <summary>
        ''' Date is a value type, so it is always written. When it is never set, the minimum date
        ''' value is sent rather than being left out.
        ''' </summary>
        Private m_dtBusinessDateField As Date
        Private m_lEcrModelField As Long
        Private m_szBroadCastAddressField As String
        ''' <summary>
        ''' Nothing here is left out of the request, while an empty array is sent as an empty
        ''' wrapper element. The two cases can look different to the service.
        ''' </summary>
        Private m_arrEnabledPrintersField() As Boolean
        Private m_lLicenceNoField As Long
        Private m_lFlags1Field As Long
        ''' <summary>
        ''' Business day start is kept as separate hour and minute Integers, with no range check, so
        ''' any values are sent as set.
        ''' </summary>
        Private m_iBusDayStartHourField As Integer
        Private m_iBusDayStartMinField As Integer
        Private m_szLocalRangeField As String
        Private m_bPosLinkUpdateUsesProxyField As Boolean
        Private m_szProxyServerField As String
        Private m_szProxyUserField As String
        Private m_szProxyPasswordField As String
        Private m_szProxyDomainField As String
        ''' <summary>
        ''' The proxy port is an Integer like the serial port fields below. The three UsesProxy
        ''' flags that follow are Booleans, always sent, and False on a new object.
        ''' </summary>
        Private m_iProxyPortField As Integer
        Private m_bLoyaltyUsesProxyField As Boolean
        Private m_bRoomsUsesProxyField As Boolean
        Private m_bSendTransUsesProxyField As Boolean
        Private m_lDefaultSeatAreaField As Long
        Private m_iRearDispCommPortField As Integer
        Private m_lQuickServiceTopKeyboardField As Long
        Private m_lQuickServiceBottomKeyboardField As Long
        Private m_lCashDrawerTypeField As Long
        Private m_lEFTSystemField As Long
        Private m_iEFTComPortField As Integer
        Private m_lEFTBaudRateField As Long
        Private m_szCurrentVersionField As String
        Private m_szComputerIDField As String

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_szCompanyCode() As String
            Get
                Return Me.m_szCompanyCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyCodeField = value
            End Set
        End Property

        Public Property m_szLocation() As String
            Get
                Return Me.m_szLocationField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationField = value
            End Set
        End Property

        Public Property m_lTerminalNo() As Long
            Get
                Return Me.m_lTerminalNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lTerminalNoField = value
            End Set
        End Property

        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property

        Public Property m_szIPADDRESS() As String
            Get
                Return Me.m_szIPADDRESSField
            End Get
            Set(ByVal value As String)
                Me.m_szIPADDRESSField = value
            End Set
        End Property

        Public Property m_szHostName() As String
            Get
                Return Me.m_szHostNameField
            End Get
            Set(ByVal value As String)
                Me.m_szHostNameField = value
            End Set
        End Property

        Public Property m_lReceiptPrinter() As Long
            Get
                Return Me.m_lReceiptPrinterField
            End Get
            Set(ByVal value As Long)
                Me.m_lReceiptPrinterField = value
            End Set
        End Property

        Public Property m_bIsMaster() As Boolean
            Get
                Return Me.m_bIsMasterField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bIsMasterField = value
            End Set
        End Property

        Public Property m_lBackupEcr() As Integer
            Get
                Return Me.m_lBackupEcrField
            End Get
            Set(ByVal value As Integer)
                Me.m_lBackupEcrField = value
            End Set
        End Property

        Public Property m_iLocation() As Integer
            Get
                Return Me.m_iLocationField
            End Get
            Set(ByVal value As Integer)
                Me.m_iLocationField = value
            End Set
        End Property

        Public Property m_bHandHeld() As Boolean
            Get
                Return Me.m_bHandHeldField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bHandHeldField = value
            End Set
        End Property

        Public Property m_iDefaultKeyboardLevel() As Integer
            Get
                Return Me.m_iDefaultKeyboardLevelField
            End Get
            Set(ByVal value As Integer)
                Me.m_iDefaultKeyboardLevelField = value
            End Set
        End Property

        Public Property m_iDefaultPriceLevel() As Integer
            Get
                Return Me.m_iDefaultPriceLevelField
            End Get
            Set(ByVal value As Integer)
                Me.m_iDefaultPriceLevelField = value
            End Set
        End Property

        Public Property m_iDefaultFloorPlanLevel() As Integer
            Get
                Return Me.m_iDefaultFloorPlanLevelField
            End Get
            Set(ByVal value As Integer)
                Me.m_iDefaultFloorPlanLevelField = value
            End Set
        End Property

        Public Property m_iClerkTimeout() As Integer
            Get
                Return Me.m_iClerkTimeoutField
            End Get
            Set(ByVal value As Integer)
                Me.m_iClerkTimeoutField = value
            End Set
        End Property

        Public Property m_lVLanNo() As Long
            Get
                Return Me.m_lVLanNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lVLanNoField = value
            End Set
        End Property

        Public Property m_bMultiAddressesDetected() As Boolean
            Get
                Return Me.m_bMultiAddressesDetectedField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bMultiAddressesDetectedField = value
            End Set
        End Property

        Public Property m_dtBusinessDate() As Date
            Get
                Return Me.m_dtBusinessDateField
            End Get
            Set(ByVal value As Date)
                Me.m_dtBusinessDateField = value
            End Set
        End Property

        Public Property m_lEcrModel() As Long
            Get
                Return Me.m_lEcrModelField
            End Get
            Set(ByVal value As Long)
                Me.m_lEcrModelField = value
            End Set
        End Property

        Public Property m_szBroadCastAddress() As String
            Get
                Return Me.m_szBroadCastAddressField
            End Get
            Set(ByVal value As String)
                Me.m_szBroadCastAddressField = value
            End Set
        End Property

        Public Property m_arrEnabledPrinters() As Boolean()
            Get
                Return Me.m_arrEnabledPrintersField
            End Get
            Set(ByVal value As Boolean())
                Me.m_arrEnabledPrintersField = value
            End Set
        End Property

        Public Property m_lLicenceNo() As Long
            Get
                Return Me.m_lLicenceNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lLicenceNoField = value
            End Set
        End Property

        Public Property m_lFlags1() As Long
            Get
                Return Me.m_lFlags1Field
            End Get
            Set(ByVal value As Long)
                Me.m_lFlags1Field = value
            End Set
        End Property

        Public Property m_iBusDayStartHour() As Integer
            Get
                Return Me.m_iBusDayStartHourField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusDayStartHourField = value
            End Set
        End Property

        Public Property m_iBusDayStartMin() As Integer
            Get
                Return Me.m_iBusDayStartMinField
            End Get
            Set(ByVal value As Integer)
                Me.m_iBusDayStartMinField = value
            End Set
        End Property

        Public Property m_szLocalRange() As String
            Get
                Return Me.m_szLocalRangeField
            End Get
            Set(ByVal value As String)
                Me.m_szLocalRangeField = value
            End Set
        End Property

        Public Property m_bPosLinkUpdateUsesProxy() As Boolean
            Get
                Return Me.m_bPosLinkUpdateUsesProxyField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bPosLinkUpdateUsesProxyField = value
            End Set
        End Property

        Public Property m_szProxyServer() As String
            Get
                Return Me.m_szProxyServerField
            End Get
            Set(ByVal value As String)
                Me.m_szProxyServerField = value
            End Set
        End Property

        Public Property m_szProxyUser() As String
            Get
                Return Me.m_szProxyUserField
            End Get
            Set(ByVal value As String)
                Me.m_szProxyUserField = value
            End Set
        End Property

        Public Property m_szProxyPassword() As String
            Get
                Return Me.m_szProxyPasswordField
            End Get
            Set(ByVal value As String)
                Me.m_szProxyPasswordField = value
            End Set
        End Property

        Public Property m_szProxyDomain() As String
            Get
                Return Me.m_szProxyDomainField
            End Get
            Set(ByVal value As String)
                Me.m_szProxyDomainField = value
            End Set
        End Property

        Public Property m_iProxyPort() As Integer
            Get
                Return Me.m_iProxyPortField
            End Get
            Set(ByVal value As Integer)
                Me.m_iProxyPortField = value
            End Set
        End Property

        Public Property m_bLoyaltyUsesProxy() As Boolean
            Get
                Return Me.m_bLoyaltyUsesProxyField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bLoyaltyUsesProxyField = value
            End Set
        End Property

        Public Property m_bRoomsUsesProxy() As Boolean
            Get
                Return Me.m_bRoomsUsesProxyField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bRoomsUsesProxyField = value
            End Set
        End Property

        Public Property m_bSendTransUsesProxy() As Boolean
            Get
                Return Me.m_bSendTransUsesProxyField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bSendTransUsesProxyField = value
            End Set
        End Property

        Public Property m_lDefaultSeatArea() As Long
            Get
                Return Me.m_lDefaultSeatAreaField
            End Get
            Set(ByVal value As Long)
                Me.m_lDefaultSeatAreaField = value
            End Set
        End Property

        Public Property m_iRearDispCommPort() As Integer
            Get
                Return Me.m_iRearDispCommPortField
            End Get
            Set(ByVal value As Integer)
                Me.m_iRearDispCommPortField = value
            End Set
        End Property

        Public Property m_lQuickServiceTopKeyboard() As Long
            Get
                Return Me.m_lQuickServiceTopKeyboardField
            End Get
            Set(ByVal value As Long)
                Me.m_lQuickServiceTopKeyboardField = value
            End Set
        End Property

        Public Property m_lQuickServiceBottomKeyboard() As Long
            Get
                Return Me.m_lQuickServiceBottomKeyboardField
            End Get
            Set(ByVal value As Long)
                Me.m_lQuickServiceBottomKeyboardField = value
            End Set
        End Property

        Public Property m_lCashDrawerType() As Long
            Get
                Return Me.m_lCashDrawerTypeField
            End Get
            Set(ByVal value As Long)
                Me.m_lCashDrawerTypeField = value
            End Set
        End Property

        Public Property m_lEFTSystem() As Long
            Get
                Return Me.m_lEFTSystemField
            End Get
            Set(ByVal value As Long)
                Me.m_lEFTSystemField = value
            End Set
        End Property

        Public Property m_iEFTComPort() As Integer
            Get
                Return Me.m_iEFTComPortField
            End Get
            Set(ByVal value As Integer)
                Me.m_iEFTComPortField = value
            End Set
        End Property

        Public Property m_lEFTBaudRate() As Long
            Get
                Return Me.m_lEFTBaudRateField
            End Get
            Set(ByVal value As Long)
                Me.m_lEFTBaudRateField = value
            End Set
        End Property

        Public Property m_szCurrentVersion() As String
            Get
                Return Me.m_szCurrentVersionField
            End Get
            Set(ByVal value As String)
                Me.m_szCurrentVersionField = value
            End Set
        End Property

        Public Property m_szComputerID() As String
            Get
                Return Me.m_szComputerIDField
            End Get
            Set(ByVal value As String)
                Me.m_szComputerIDField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' One entry of ListRequests' reply, identifying a company, a location and a till number. The
    ''' till number is a 64-bit Long.
    ''' </summary>
    <System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService")> _
    Public Class cSentUpdateRequest

        Private m_szCompanyField As String
        Private m_szLocationField As String
        Private m_lTillNoField As Long

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property m_szCompany() As String
            Get
                Return Me.m_szCompanyField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyField = value
            End Set
        End Property

        Public Property m_szLocation() As String
            Get
                Return Me.m_szLocationField
            End Get
            Set(ByVal value As String)
                Me.m_szLocationField = value
            End Set
        End Property

        Public Property m_lTillNo() As Long
            Get
                Return Me.m_lTillNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lTillNoField = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Reply of TestEmail. The property ErrorMessage is capitalized, while its field is not; the
    ''' serializer uses the property name, so the element is ErrorMessage. The other members keep
    ''' their sz prefix in their element names.
    ''' </summary>
    <System.Xml.Serialization.XmlType([Namespace]:="http://www.posvendor.example/FileImportService"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class cCompanyResult

        ''' <summary>
        ''' Serialized by enum member name. A name that eNumCompanyResult lacks makes reading the
        ''' reply throw, the same as for eNumErrorStatus.
        ''' </summary>
        Private eStatusField As eNumCompanyResult
        Private szConnStrField As String
        Private errorMessageField As String
        Private szMailServerField As String
        Private szEmailDomainField As String
        Private szCompanyNameField As String
        ''' <summary>
        ''' The mail server user name and password are plain string properties, set from the reply
        ''' like the others and left as Nothing when absent.
        ''' </summary>
        Private szMailServerUserNameField As String
        Private szMailServerPasswordField As String

        <System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property eStatus() As eNumCompanyResult
            Get
                Return Me.eStatusField
            End Get
            Set(ByVal value As eNumCompanyResult)
                Me.eStatusField = value
            End Set
        End Property

        Public Property szConnStr() As String
            Get
                Return Me.szConnStrField
            End Get
            Set(ByVal value As String)
                Me.szConnStrField = value
            End Set
        End Property

        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set(ByVal value As String)
                Me.errorMessageField = value
            End Set
        End Property

        Public Property szMailServer() As String
            Get
                Return Me.szMailServerField
            End Get
            Set(ByVal value As String)
                Me.szMailServerField = value
            End Set
        End Property

        Public Property szEmailDomain() As String
            Get
                Return Me.szEmailDomainField
            End Get
            Set(ByVal value As String)
                Me.szEmailDomainField = value
            End Set
        End Property

        Public Property szCompanyName() As String
            Get
                Return Me.szCompanyNameField
            End Get
            Set(ByVal value As String)
                Me.szCompanyNameField = value
            End Set
        End Property

        Public Property szMailServerUserName() As String
            Get
                Return Me.szMailServerUserNameField
            End Get
            Set(ByVal value As String)
                Me.szMailServerUserNameField = value
            End Set
        End Property

        Public Property szMailServerPassword() As String
            Get
                Return Me.szMailServerPasswordField
            End Get
            Set(ByVal value As String)
                Me.szMailServerPasswordField = value
            End Set
        End Property

    End Class

End Namespace
