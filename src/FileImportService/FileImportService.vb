Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService
    
    ''' <summary>
    ''' The binding name and namespace must match the service description the server publishes.
    ''' Every operation below sends its SOAPAction and wrapper elements under that same namespace,
    ''' so changing one without the others leaves the server unable to match the requests. The class
    ''' is a Component, and the designer category makes it open as code rather than in a design
    ''' surface. The step-through attribute makes the debugger step over these wrappers, so
    ''' breakpoints belong in the callers.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="FileImportServiceSoap", [Namespace]:="http://www.jalnodex.co.uk/FileImportService"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class FileImportService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Only the address is set here. Timeout, credentials and proxy keep the base class
        ''' defaults unless the caller sets them after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Each call reads Url when it is made, so assigning another address after construction
            ' redirects every later call, including Begin calls not yet started.
            Me.Url = "https://server1.jalnodex.co.uk/FileImportService/FileImportService.asmx"
        End Sub
        
        ''' <summary>
        ''' The first string is the SOAPAction header the server dispatches on. With wrapped literal
        ''' style, the request element takes this method's name and each child element takes a
        ''' parameter's name. Renaming the method or any parameter therefore changes the XML on the
        ''' wire, even though every caller still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ServiceTest", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' Invoke finds the attributed method by this name and serializes the array by position
            ' against that method's parameters, so the order here must follow the signature
            ' exactly. iTerminalNo is Integer, so it goes out as a 32-bit value, while the other
            ' operations send terminal numbers as 64-bit Long. The credentials come last here, an
            ' order that differs from other operations.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            ' Element 0 holds the return value. There are no ByRef parameters, so nothing follows
            ' it. A SOAP fault or a transport error throws from Invoke before this line runs.
            Return CType(results(0),cServiceTestResult)
        End Function
        
        ''' <summary>
        ''' This method carries no attribute of its own. BeginInvoke uses the metadata of the
        ''' synchronous method named by the string, so that string must stay identical to the
        ''' attributed method's name.
        ''' </summary>
        Public Function BeginServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass in the IAsyncResult returned by the matching Begin call. An error raised during the
        ''' call surfaces here, not from Begin.
        ''' </summary>
        Public Function EndServiceTest(ByVal asyncResult As System.IAsyncResult) As cServiceTestResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cServiceTestResult)
        End Function
        
        ''' <summary>
        ''' The arrBuff buffer travels as base64 text, which grows by a third: a 3,000-byte block is
        ''' sent as 4,000 characters, before the rest of the envelope. Each call sends exactly one
        ''' buffer. Nothing here splits the data or checks lStartBytePos and lCompleteDataLen
        ''' against arrBuff, so the caller keeps those values and bLastBlock consistent across
        ''' successive calls. szPassword goes in the body as an ordinary string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/EmailFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean) As cResult
            ' Six String parameters come before the buffer, so swapping two of them still compiles
            ' and only shows up as wrong data on the server. Keep this array in the same order as
            ' the signature.
            Dim results() As Object = Me.Invoke("EmailFile", New Object() {szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock})
            Return CType(results(0),cResult)
        End Function
        
        ''' <summary>
        ''' This overload has no base64 attribute on arrBuff. The buffer is still sent as base64,
        ''' because serialization follows the attributed EmailFile signature.
        ''' </summary>
        Public Function BeginEmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EmailFile", New Object() {szPassword, szCompanyCode, szLocation, szSubject, szBody, szFileName, arrBuff, lCompleteDataLen, lStartBytePos, bLastBlock}, callback, asyncState)
        End Function
        
        Public Function EndEmailFile(ByVal asyncResult As System.IAsyncResult) As cResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResult)
        End Function
        
        ''' <summary>
        ''' lCategory is a 64-bit Long and is sent as such. A value from a 32-bit source widens
        ''' without loss.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetCategory", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long) As CategoryReturnStruct
            Dim results() As Object = Me.Invoke("GetCategory", New Object() {sCompanyCode, sLocation, lCategory})
            Return CType(results(0),CategoryReturnStruct)
        End Function
        
        Public Function BeginGetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCategory", New Object() {sCompanyCode, sLocation, lCategory}, callback, asyncState)
        End Function
        
        Public Function EndGetCategory(ByVal asyncResult As System.IAsyncResult) As CategoryReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CategoryReturnStruct)
        End Function
        
        ''' <summary>
        ''' This makes exactly one request. Any stepping through results with lAfterID and lGetCount
        ''' is the caller's job. All four numeric parameters are Long, so a transposed pair compiles
        ''' silently; check the order against the signature.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetStockItems", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long) As ProductReturnStruct
            Dim results() As Object = Me.Invoke("GetStockItems", New Object() {sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum})
            Return CType(results(0),ProductReturnStruct)
        End Function
        
        Public Function BeginGetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetStockItems", New Object() {sCompanyCode, sLocation, lAfterID, lGetCount, bInUseOnly, lCategory, lLevelNum}, callback, asyncState)
        End Function
        
        Public Function EndGetStockItems(ByVal asyncResult As System.IAsyncResult) As ProductReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ProductReturnStruct)
        End Function
        
        ''' <summary>
        ''' The odd capitalisation is part of the SOAPAction and of the wrapper element name, so it
        ''' has to stay exactly as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/UpDateComplete", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpDateComplete(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("UpDateComplete", New Object() {szCompanyCode, szLocation, lTerminalNo, bKVMonitor})
            ' If the response carries no value, converting it to Boolean yields False, so False
            ' here does not by itself prove the server answered false.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpDateComplete(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTerminalNo As Long, ByVal bKVMonitor As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpDateComplete", New Object() {szCompanyCode, szLocation, lTerminalNo, bKVMonitor}, callback, asyncState)
        End Function
        
        Public Function EndUpDateComplete(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This operation takes no arguments, but it still needs the same SOAPAction and namespace
        ''' as the rest.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/TestEmail", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestEmail() As cCompanyResult
            ' An array with upper bound -1 has no elements. This matches the parameterless
            ' signature, so no child elements are sent.
            Dim results() As Object = Me.Invoke("TestEmail", New Object(-1) {})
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
        ''' An array result may arrive as Nothing rather than as an empty array, so test for Nothing
        ''' before reading Length or looping.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/ListRequests", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListRequests() As cSentUpdateRequest()
            Dim results() As Object = Me.Invoke("ListRequests", New Object(-1) {})
            Return CType(results(0),cSentUpdateRequest())
        End Function
        
        Public Function BeginListRequests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ListRequests", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndListRequests(ByVal asyncResult As System.IAsyncResult) As cSentUpdateRequest()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cSentUpdateRequest())
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/CurrentRequests", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CurrentRequests() As Long
            Dim results() As Object = Me.Invoke("CurrentRequests", New Object(-1) {})
            ' The Long return is unboxed here. If the response carries no value, the result is 0.
            Return CType(results(0),Long)
        End Function
        
        Public Function BeginCurrentRequests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CurrentRequests", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndCurrentRequests(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' HeartBeatv2 and HeartBeat are separate operations with different result types, so their
        ''' results cannot be swapped. objBeatRec is serialized as nested XML from cEcrInfo's public
        ''' members, so any change to that type changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/HeartBeatv2", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result2
            Dim results() As Object = Me.Invoke("HeartBeatv2", New Object() {objBeatRec, bKVMonitor})
            Return CType(results(0),HeartBearResult_Result2)
        End Function
        
        Public Function BeginHeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("HeartBeatv2", New Object() {objBeatRec, bKVMonitor}, callback, asyncState)
        End Function
        
        Public Function EndHeartBeatv2(ByVal asyncResult As System.IAsyncResult) As HeartBearResult_Result2
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),HeartBearResult_Result2)
        End Function
        
        ''' <summary>
        ''' This operation returns HeartBearResult_Result, not the Result2 type used by HeartBeatv2.
        ''' A caller moving between the two must change its result handling as well as the call.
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
        ''' This returns the same result type as GetUpdateFile, so the same handling code can serve
        ''' both. szPathFromCompanyPosLink is passed as given; nothing here joins or normalises
        ''' paths.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/GetImageFile", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImageFile(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String) As cGetUpdateFileResult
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
        ''' The V2 form inserts the location and the till number between the company code and the
        ''' file name. Moving a caller between the two means rebuilding the argument list, not
        ''' appending to it.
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
        ''' The argument order is company, location, till, file, folder. RemoveUpdateFileV2 uses the
        ''' same order, so a caller can pass the same values to both.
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
        ''' This returns a single cPosLinkReleaseResult, whereas GetPosLinkReleases returns an array
        ''' of the same type.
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
        ''' A missing value in the response also converts to False, the same as an explicit
        ''' rejection.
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
        ''' There are five String parameters in a fixed order, so transposing two compiles silently.
        ''' szLocationSerial is the only extra field compared with StockNetUpDateRec, and it comes
        ''' last.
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
        ''' This returns the same result type as StockNetLicenceRequest, with the same first four
        ''' parameters minus the serial.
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
        ''' Like the other array results, this may come back as Nothing, so check before indexing.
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
        ''' The licence number comes first as a 64-bit Long, and the serial string follows. The same
        ''' number type is used by GetLicenceFile.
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
        ''' The only argument is the 64-bit licence number. The file contents, if any, come back
        ''' inside cLicenceFileResult.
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
        ''' This keeps the same parameter order as GetUpdateFileV2, so values used to fetch a file
        ''' can be passed unchanged.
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
        ''' This is the three-argument form, matching GetUpdateFile. It omits location and till,
        ''' unlike RemoveUpdateFileV2.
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
        ''' The credentials sit between the company code and the location here, unlike ServiceTest,
        ''' where they come last. Callers building arguments for both must not reuse one ordering.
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
        ''' lDataLength is sent as supplied. Nothing here derives it from arrBuff.Length, so the
        ''' caller must keep the two in agreement. As with every byte array here, the buffer is sent
        ''' as base64, about a third larger on the wire.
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
        ''' Each call sends one buffer. Whether it continues an earlier upload is signalled only by
        ''' bIsContinueFile, so the caller tracks that state between calls.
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
        ''' The v2 form adds lOffset and szOffsetField after bIsContinueFile. A caller switching
        ''' from ImportPosLinkFile must append both at the end and keep the first six arguments
        ''' unchanged.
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
        ''' This returns cPluFile records, the same type UpdatePlus sends back. The array may be
        ''' Nothing as well as empty.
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
        ''' The whole arrRecords array goes in one envelope, so the request size grows with the
        ''' record count; nothing here divides it into batches. A Nothing array sends no records.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.jalnodex.co.uk/FileImportService/UpdatePlus", RequestNamespace:="http://www.jalnodex.co.uk/FileImportService", ResponseNamespace:="http://www.jalnodex.co.uk/FileImportService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile) As Import_Result
            Dim results() As Object = Me.Invoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrRecords})
            Return CType(results(0),Import_Result)
        End Function
        
        Public Function BeginUpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrRecords() As cPluFile, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form serializes arrRecords by the synchronous signature, exactly as
            ' UpdatePlus does.
            Return Me.BeginInvoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrRecords}, callback, asyncState)
        End Function
        
        Public Function EndUpdatePlus(ByVal asyncResult As System.IAsyncResult) As Import_Result
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Import_Result)
        End Function
    End Class
    
End Namespace
