' Exposes a remote SOAP web service as a .NET client class, so each remote operation can be called
' as an ordinary method. Each operation comes in three forms: a blocking method that calls Invoke,
' and a Begin/End pair built on BeginInvoke and EndInvoke. All three forms pass the same operation
' name string, which the base class matches to the blocking method's SOAP attribute to build the
' request and read the reply. Arguments go out as an object array in parameter order. The reply
' comes back as an object array whose slot 0 is the return value and whose later slots hold the
' ByRef values in signature order. The only state on an instance is what the base class holds,
' chiefly the endpoint Url set in the constructor.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Bralero
    
    ''' <summary>
    ''' Client proxy class over SoapHttpClientProtocol. DebuggerStepThrough makes the debugger step
    ''' over these members instead of into them. The two XmlInclude attributes tell the XML
    ''' serializer about Object() and cICP_ResponseBase, so values of those types can be written and
    ''' read where a member is declared more generally. The binding attribute names the SOAP binding
    ''' and its namespace. DesignerCategory "code" makes the IDE open the class in the code editor
    ''' rather than a designer surface.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object())),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cICP_ResponseBase)),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BraleRo Web Service PortalSoap", [Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BraleRoWebServicePortal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Builds a client aimed at a fixed HTTPS endpoint. Callers may assign Url again after
        ''' construction to reach another server; the base class reads Url when each request is
        ''' sent, so the change affects later calls only.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first so the protocol object is fully set up before its
            ' Url property is assigned.
            MyBase.New
            ' This default endpoint address is assigned only here in the class; no method below
            ' changes it.
            Me.Url = "https://app1.uk.bralero.net/rlxsoap112/rlxsoap.asmx"
        End Sub
        
        ''' <summary>
        ''' Sends SiteID, InterfaceID, OperatorCode, Password and SessionID as one wrapped, literal
        ''' request. SessionID is ByRef, so the caller's current value is serialized into the
        ''' request and is then overwritten with the value the reply carries. Every other operation
        ''' in the class except Diagnostics takes a SessionID string as its first argument, and
        ''' LogIn is the only one that writes one back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/LogIn", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogIn(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByRef SessionID As String) As cResponse
            ' Invoke looks up the method named "LogIn" on this class and reads its SOAP
            ' attributes. It serializes the five array slots as the parameters in the same
            ' positions, posts them to Url, and blocks until the reply is parsed. A SOAP fault
            ' surfaces as a SoapException, and network or timeout failures surface as a
            ' WebException.
            Dim results() As Object = Me.Invoke("LogIn", New Object() {SiteID, InterfaceID, OperatorCode, Password, SessionID})
            ' For LogIn the reply array is {cResponse, SessionID}, so slot 1 is the only ByRef
            ' value; the caller's variable receives it here.
            SessionID = CType(results(1),String)
            ' Slot 0 always carries the operation's return value. A reply that parses without a
            ' fault returns normally, and any status it carries stays inside the cResponse for the
            ' caller to read.
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts the LogIn request without blocking. SessionID is ByVal here because nothing can
        ''' be written back until the reply arrives; EndLogIn supplies the reply's value. The
        ''' "LogIn" string must match the blocking method's name, since that method's attributes
        ''' shape the request. The callback runs when the call completes, and asyncState comes back
        ''' unchanged through IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginLogIn(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByVal SessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LogIn", New Object() {SiteID, InterfaceID, OperatorCode, Password, SessionID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes a call started by BeginLogIn and needs that call's IAsyncResult. EndInvoke
        ''' waits if the request is still running and rethrows any error the request hit. It returns
        ''' the same two-slot array the blocking form reads.
        ''' </summary>
        Public Function EndLogIn(ByVal asyncResult As System.IAsyncResult, ByRef SessionID As String) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SessionID = CType(results(1),String)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends only SessionID. With no ByRef parameter, the reply array holds a single element,
        ''' the cResponse in slot 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/LogOut", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogOut(ByVal SessionID As String) As cResponse
            Dim results() As Object = Me.Invoke("LogOut", New Object() {SessionID})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of LogOut. Pass the returned IAsyncResult to EndLogOut to get the
        ''' cResponse or any error.
        ''' </summary>
        Public Function BeginLogOut(ByVal SessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("LogOut", New Object() {SessionID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for a pending BeginLogOut, then returns slot 0. There is no ByRef value to copy
        ''' because the reply array has one element.
        ''' </summary>
        Public Function EndLogOut(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Exchanges an Integer with the service through iResult. Because the parameter is ByRef,
        ''' the caller's current iResult is also serialized into the request, and the reply's value
        ''' then replaces it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/diag_SessionCount", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diag_SessionCount(ByVal SessionID As String, ByRef iResult As Integer) As cResponse
            ' The array order {SessionID, iResult} must follow the parameter order, because the
            ' base class pairs each slot with the parameter at the same position.
            Dim results() As Object = Me.Invoke("diag_SessionCount", New Object() {SessionID, iResult})
            ' Under VB conversion rules, CType to Integer turns Nothing into 0. A zero here
            ' therefore looks the same as a value the reply did not supply.
            iResult = CType(results(1),Integer)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts diag_SessionCount without blocking. iResult travels ByVal, so its new value is
        ''' only available through Enddiag_SessionCount.
        ''' </summary>
        Public Function Begindiag_SessionCount(ByVal SessionID As String, ByVal iResult As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("diag_SessionCount", New Object() {SessionID, iResult}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes a pending diag_SessionCount. The reply array is {cResponse, iResult}, read in
        ''' the same slots as the blocking form.
        ''' </summary>
        Public Function Enddiag_SessionCount(ByVal asyncResult As System.IAsyncResult, ByRef iResult As Integer) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            iResult = CType(results(1),Integer)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends SessionID and SecondsToSleep, both ByVal, so only a cResponse comes back. The
        ''' blocking call holds the calling thread for the whole round trip. If the reply takes
        ''' longer than the Timeout property inherited from the base class, Invoke throws a
        ''' WebException instead of returning.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/diag_Sleep", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diag_Sleep(ByVal SessionID As String, ByVal SecondsToSleep As Integer) As cResponse
            Dim results() As Object = Me.Invoke("diag_Sleep", New Object() {SessionID, SecondsToSleep})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Returns at once with an IAsyncResult. The reply, or any timeout or fault, surfaces only
        ''' when Enddiag_Sleep is called.
        ''' </summary>
        Public Function Begindiag_Sleep(ByVal SessionID As String, ByVal SecondsToSleep As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("diag_Sleep", New Object() {SessionID, SecondsToSleep}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes diag_Sleep, blocking until the reply arrives if it has not yet, and returns
        ''' slot 0.
        ''' </summary>
        Public Function Enddiag_Sleep(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Same shape as diag_SessionCount, but the ByRef value is a 64-bit Long rather than an
        ''' Integer. The caller's starting value is sent, and the reply's value replaces it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/diag_TimeToLive", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function diag_TimeToLive(ByVal SessionID As String, ByRef TimeToLive As Long) As cResponse
            Dim results() As Object = Me.Invoke("diag_TimeToLive", New Object() {SessionID, TimeToLive})
            ' CType to Long turns Nothing into 0, so an absent element and a real zero cannot be
            ' told apart here.
            TimeToLive = CType(results(1),Long)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts diag_TimeToLive. TimeToLive is ByVal here, and the reply's value is delivered
        ''' only by Enddiag_TimeToLive.
        ''' </summary>
        Public Function Begindiag_TimeToLive(ByVal SessionID As String, ByVal TimeToLive As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("diag_TimeToLive", New Object() {SessionID, TimeToLive}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes diag_TimeToLive. Slot 1 of the two-element reply array holds the Long written
        ''' to TimeToLive.
        ''' </summary>
        Public Function Enddiag_TimeToLive(ByVal asyncResult As System.IAsyncResult, ByRef TimeToLive As Long) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            TimeToLive = CType(results(1),Long)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends a RetrievalMethod enum, which the XML serializer writes as text, together with a
        ''' free-form RetrievalParameter string. The result comes back in the ByRef RoomFolioInfo.
        ''' Whatever object the caller passes in is serialized into the request as well, since ByRef
        ''' parameters travel both ways.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_RoomFolioInfo", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_RoomFolioInfo(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByRef RoomFolioInfo As cpmsbkg_RoomFolioInfo) As cResponse
            ' Four slots go out in signature order; the enum is boxed into the Object array and
            ' serialized from its runtime type.
            Dim results() As Object = Me.Invoke("pmsbkg_RoomFolioInfo", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfo})
            ' The reference the caller gets back is a new instance built by deserialization, not
            ' the object that was sent. The cast fails with InvalidCastException only if slot 1
            ' holds some other type.
            RoomFolioInfo = CType(results(1),cpmsbkg_RoomFolioInfo)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsbkg_RoomFolioInfo. RoomFolioInfo is ByVal, so it only contributes to the
        ''' request; the reply object comes from Endpmsbkg_RoomFolioInfo.
        ''' </summary>
        Public Function Beginpmsbkg_RoomFolioInfo(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByVal RoomFolioInfo As cpmsbkg_RoomFolioInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_RoomFolioInfo", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfo}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsbkg_RoomFolioInfo and copies slot 1 into the caller's RoomFolioInfo before
        ''' returning the cResponse.
        ''' </summary>
        Public Function Endpmsbkg_RoomFolioInfo(ByVal asyncResult As System.IAsyncResult, ByRef RoomFolioInfo As cpmsbkg_RoomFolioInfo) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            RoomFolioInfo = CType(results(1),cpmsbkg_RoomFolioInfo)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Takes the same enum and parameter string as pmsbkg_RoomFolioInfo but returns a single
        ''' cpmsbkg_RoomFolioInfoV2Item. The two are separate SOAP actions with their own
        ''' attributes, so editing one does not change the other's request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_GetRoomFolioInfoV2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_GetRoomFolioInfoV2(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByRef RoomFolioInfoItem As cpmsbkg_RoomFolioInfoV2Item) As cResponse
            ' The reply array for this operation is {cResponse, RoomFolioInfoItem}.
            Dim results() As Object = Me.Invoke("pmsbkg_GetRoomFolioInfoV2", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfoItem})
            RoomFolioInfoItem = CType(results(1),cpmsbkg_RoomFolioInfoV2Item)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of pmsbkg_GetRoomFolioInfoV2. The same four values go out in the same
        ''' order as the blocking call.
        ''' </summary>
        Public Function Beginpmsbkg_GetRoomFolioInfoV2(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByVal RoomFolioInfoItem As cpmsbkg_RoomFolioInfoV2Item, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_GetRoomFolioInfoV2", New Object() {SessionID, RetrievalMethod, RetrievalParameter, RoomFolioInfoItem}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the V2 call, placing the deserialized item into RoomFolioInfoItem and
        ''' returning slot 0.
        ''' </summary>
        Public Function Endpmsbkg_GetRoomFolioInfoV2(ByVal asyncResult As System.IAsyncResult, ByRef RoomFolioInfoItem As cpmsbkg_RoomFolioInfoV2Item) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            RoomFolioInfoItem = CType(results(1),cpmsbkg_RoomFolioInfoV2Item)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID as input. The whole result comes back in the ByRef
        ''' cpmsbkg_RoomFolioInfoV2All, so the reply array is {cResponse, RoomFolioInfoItems}.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_GetRoomFolioInfoV2All", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_GetRoomFolioInfoV2All(ByVal SessionID As String, ByRef RoomFolioInfoItems As cpmsbkg_RoomFolioInfoV2All) As cResponse
            Dim results() As Object = Me.Invoke("pmsbkg_GetRoomFolioInfoV2All", New Object() {SessionID, RoomFolioInfoItems})
            RoomFolioInfoItems = CType(results(1),cpmsbkg_RoomFolioInfoV2All)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsbkg_GetRoomFolioInfoV2All. The ByVal RoomFolioInfoItems is serialized but
        ''' never updated by this method.
        ''' </summary>
        Public Function Beginpmsbkg_GetRoomFolioInfoV2All(ByVal SessionID As String, ByVal RoomFolioInfoItems As cpmsbkg_RoomFolioInfoV2All, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_GetRoomFolioInfoV2All", New Object() {SessionID, RoomFolioInfoItems}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Finishes pmsbkg_GetRoomFolioInfoV2All and copies the reply object into the ByRef
        ''' argument.
        ''' </summary>
        Public Function Endpmsbkg_GetRoomFolioInfoV2All(ByVal asyncResult As System.IAsyncResult, ByRef RoomFolioInfoItems As cpmsbkg_RoomFolioInfoV2All) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            RoomFolioInfoItems = CType(results(1),cpmsbkg_RoomFolioInfoV2All)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends strProfileRef, strPassword and strEmail as separate elements after SessionID, and
        ''' receives a cpmsint_GetProfile through the ByRef GetProfile. Strings are written as
        ''' escaped text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetProfile", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetProfile(ByVal SessionID As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal strEmail As String, ByRef GetProfile As cpmsint_GetProfile) As cResponse
            ' Five slots: the four inputs followed by the current GetProfile reference, which also
            ' travels in the request.
            Dim results() As Object = Me.Invoke("pmsint_GetProfile", New Object() {SessionID, strProfileRef, strPassword, strEmail, GetProfile})
            GetProfile = CType(results(1),cpmsint_GetProfile)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsint_GetProfile. Its array must stay identical in order to the blocking form's
        ''' array, because both are matched against the blocking method's parameter list.
        ''' </summary>
        Public Function Beginpmsint_GetProfile(ByVal SessionID As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal strEmail As String, ByVal GetProfile As cpmsint_GetProfile, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetProfile", New Object() {SessionID, strProfileRef, strPassword, strEmail, GetProfile}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetProfile. Slot 1 becomes the caller's GetProfile and slot 0 is
        ''' returned.
        ''' </summary>
        Public Function Endpmsint_GetProfile(ByVal asyncResult As System.IAsyncResult, ByRef GetProfile As cpmsint_GetProfile) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetProfile = CType(results(1),cpmsint_GetProfile)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends strBookRef, strProfileRef and strPassword after SessionID. The result object is
        ''' returned through the ByRef CancelReservation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsres_CancelReservation", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsres_CancelReservation(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByRef CancelReservation As cpmsres_CancelReservation) As cResponse
            ' The order here (SessionID, strBookRef, strProfileRef, strPassword,
            ' CancelReservation) decides which XML element each value lands in.
            Dim results() As Object = Me.Invoke("pmsres_CancelReservation", New Object() {SessionID, strBookRef, strProfileRef, strPassword, CancelReservation})
            CancelReservation = CType(results(1),cpmsres_CancelReservation)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsres_CancelReservation. The result object is delivered only through
        ''' Endpmsres_CancelReservation.
        ''' </summary>
        Public Function Beginpmsres_CancelReservation(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByVal CancelReservation As cpmsres_CancelReservation, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsres_CancelReservation", New Object() {SessionID, strBookRef, strProfileRef, strPassword, CancelReservation}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsres_CancelReservation and writes slot 1 into CancelReservation.
        ''' </summary>
        Public Function Endpmsres_CancelReservation(ByVal asyncResult As System.IAsyncResult, ByRef CancelReservation As cpmsres_CancelReservation) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CancelReservation = CType(results(1),cpmsres_CancelReservation)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends seventeen positional values, from SessionID through strSecurityNumber plus the
        ''' ByRef CreateReservation. The four Date arguments go out as XML dateTime values.
        ''' iGuaranteeNumber is declared String, so it is written as text rather than a number.
        ''' Adding, removing or reordering a parameter means changing the signature, this array and
        ''' the Begin method's array together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsres_CreateReservation", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsres_CreateReservation(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByRef CreateReservation As cpmsres_CreateReservation) As cResponse
            ' The Invoke array mirrors the signature slot for slot. For example, iNumAdults sits
            ' in slot 6 and dtCardExpiry in slot 12, and a shift in either would send a value
            ' under the wrong element name.
            Dim results() As Object = Me.Invoke("pmsres_CreateReservation", New Object() {SessionID, strProfileRef, dtArrivalDate, dtDepartureDate, strPackageCode, strRoomTypeCode, iNumAdults, iNumChildren, iNumInfants, strGuaranteeType, iGuaranteeNumber, dtCardIssue, dtCardExpiry, strIssueNumber, strAuthoriseCode, strSecurityNumber, CreateReservation})
            CreateReservation = CType(results(1),cpmsres_CreateReservation)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsres_CreateReservation with the same seventeen values, then callback and
        ''' asyncState. CreateReservation is ByVal here.
        ''' </summary>
        Public Function Beginpmsres_CreateReservation(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByVal CreateReservation As cpmsres_CreateReservation, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsres_CreateReservation", New Object() {SessionID, strProfileRef, dtArrivalDate, dtDepartureDate, strPackageCode, strRoomTypeCode, iNumAdults, iNumChildren, iNumInfants, strGuaranteeType, iGuaranteeNumber, dtCardIssue, dtCardExpiry, strIssueNumber, strAuthoriseCode, strSecurityNumber, CreateReservation}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsres_CreateReservation. The reply array is {cResponse, CreateReservation}.
        ''' </summary>
        Public Function Endpmsres_CreateReservation(ByVal asyncResult As System.IAsyncResult, ByRef CreateReservation As cpmsres_CreateReservation) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CreateReservation = CType(results(1),cpmsres_CreateReservation)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' The widest request in the class: nineteen positional slots, SessionID through
        ''' strPassword plus the ByRef CreateProfile. dtDateOfBirth is the only Date and every other
        ''' input is a String. The result object comes back typed cpmsres_CreateNewProfile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsres_CreateNewProfile", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsres_CreateNewProfile(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByRef CreateProfile As cpmsres_CreateNewProfile) As cResponse
            ' Slot order follows the signature exactly; for example, strPostcode is slot 10 and
            ' strPassword slot 17.
            Dim results() As Object = Me.Invoke("pmsres_CreateNewProfile", New Object() {SessionID, strSalutation, strForename, strSurname, dtDateOfBirth, strEmail, strGender, strStreetAddress, strAreaAddress, strTown, strPostcode, strCounty, strCountry, strTelNumber, strFaxNumber, strNationality, strLanguage, strPassword, CreateProfile})
            CreateProfile = CType(results(1),cpmsres_CreateNewProfile)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking form of pmsres_CreateNewProfile. The parameter list and array must be kept
        ''' in step with the blocking method.
        ''' </summary>
        Public Function Beginpmsres_CreateNewProfile(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByVal CreateProfile As cpmsres_CreateNewProfile, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsres_CreateNewProfile", New Object() {SessionID, strSalutation, strForename, strSurname, dtDateOfBirth, strEmail, strGender, strStreetAddress, strAreaAddress, strTown, strPostcode, strCounty, strCountry, strTelNumber, strFaxNumber, strNationality, strLanguage, strPassword, CreateProfile}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsres_CreateNewProfile and writes the deserialized object into CreateProfile.
        ''' </summary>
        Public Function Endpmsres_CreateNewProfile(ByVal asyncResult As System.IAsyncResult, ByRef CreateProfile As cpmsres_CreateNewProfile) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CreateProfile = CType(results(1),cpmsres_CreateNewProfile)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends two Dates, four strings, MinCharge and MaxCharge as Decimal, and DateVariance as
        ''' Integer. The result returns through the ByRef AvailAndRate. Decimal values are written
        ''' as exact decimal text, so amounts such as 99.95 reach the service without binary
        ''' rounding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsavl_AvailAndRate", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsavl_AvailAndRate(ByVal SessionID As String, ByVal ArrivalDateTime As Date, ByVal DepartureDateTime As Date, ByVal PackageCode As String, ByVal RoomTypeCode As String, ByVal RoomTypeDescriptionLike As String, ByVal RoomTypeGroup As String, ByVal MinCharge As Decimal, ByVal MaxCharge As Decimal, ByVal DateVariance As Integer, ByRef AvailAndRate As cpmsavl_AvailAndRate) As cResponse
            ' Eleven slots go out; the reply array has two: cResponse and the new AvailAndRate.
            Dim results() As Object = Me.Invoke("pmsavl_AvailAndRate", New Object() {SessionID, ArrivalDateTime, DepartureDateTime, PackageCode, RoomTypeCode, RoomTypeDescriptionLike, RoomTypeGroup, MinCharge, MaxCharge, DateVariance, AvailAndRate})
            AvailAndRate = CType(results(1),cpmsavl_AvailAndRate)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsavl_AvailAndRate with the same eleven values. The returned IAsyncResult is the
        ''' handle Endpmsavl_AvailAndRate needs.
        ''' </summary>
        Public Function Beginpmsavl_AvailAndRate(ByVal SessionID As String, ByVal ArrivalDateTime As Date, ByVal DepartureDateTime As Date, ByVal PackageCode As String, ByVal RoomTypeCode As String, ByVal RoomTypeDescriptionLike As String, ByVal RoomTypeGroup As String, ByVal MinCharge As Decimal, ByVal MaxCharge As Decimal, ByVal DateVariance As Integer, ByVal AvailAndRate As cpmsavl_AvailAndRate, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsavl_AvailAndRate", New Object() {SessionID, ArrivalDateTime, DepartureDateTime, PackageCode, RoomTypeCode, RoomTypeDescriptionLike, RoomTypeGroup, MinCharge, MaxCharge, DateVariance, AvailAndRate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsavl_AvailAndRate, copying slot 1 into AvailAndRate.
        ''' </summary>
        Public Function Endpmsavl_AvailAndRate(ByVal asyncResult As System.IAsyncResult, ByRef AvailAndRate As cpmsavl_AvailAndRate) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            AvailAndRate = CType(results(1),cpmsavl_AvailAndRate)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends AccountCode and AccountName strings, and receives a cpmsint_GetCompanyAccounts
        ''' through the ByRef CompanyAccounts.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetCompanyAccounts", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetCompanyAccounts(ByVal SessionID As String, ByVal AccountCode As String, ByVal AccountName As String, ByRef CompanyAccounts As cpmsint_GetCompanyAccounts) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetCompanyAccounts", New Object() {SessionID, AccountCode, AccountName, CompanyAccounts})
            CompanyAccounts = CType(results(1),cpmsint_GetCompanyAccounts)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsint_GetCompanyAccounts; CompanyAccounts is only sent, not updated.
        ''' </summary>
        Public Function Beginpmsint_GetCompanyAccounts(ByVal SessionID As String, ByVal AccountCode As String, ByVal AccountName As String, ByVal CompanyAccounts As cpmsint_GetCompanyAccounts, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetCompanyAccounts", New Object() {SessionID, AccountCode, AccountName, CompanyAccounts}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetCompanyAccounts. The reply array is {cResponse, CompanyAccounts}.
        ''' </summary>
        Public Function Endpmsint_GetCompanyAccounts(ByVal asyncResult As System.IAsyncResult, ByRef CompanyAccounts As cpmsint_GetCompanyAccounts) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            CompanyAccounts = CType(results(1),cpmsint_GetCompanyAccounts)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' LineItems is a ByVal cpmschg_LedgerPosting, serialized into the request and never read
        ''' back. The reply carries only the cResponse, so the caller's LineItems object is left as
        ''' it was.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmschg_LedgerFreePosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmschg_LedgerFreePosting(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting) As cResponse
            Dim results() As Object = Me.Invoke("pmschg_LedgerFreePosting", New Object() {SessionID, AccountCode, LineItems})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmschg_LedgerFreePosting. There is no ByRef value, so the End method takes only
        ''' the IAsyncResult.
        ''' </summary>
        Public Function Beginpmschg_LedgerFreePosting(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmschg_LedgerFreePosting", New Object() {SessionID, AccountCode, LineItems}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmschg_LedgerFreePosting by returning the single cResponse in slot 0.
        ''' </summary>
        Public Function Endpmschg_LedgerFreePosting(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends nine ByVal values and no ByRef. PostingMethod is an enum, GrossTotal is Decimal,
        ''' and FolioID, Quantity and ShiftNo are Integer. With nothing written back, the cResponse
        ''' is the only result the caller gets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmschg_RoomFreePosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmschg_RoomFreePosting(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer) As cResponse
            ' Slot order is SessionID, PostingMethod, PostingParameter, FolioID, AnalCode,
            ' Description, Quantity, GrossTotal, ShiftNo; swapping the two Integer slots Quantity
            ' and ShiftNo would still compile but send each value under the other's element.
            Dim results() As Object = Me.Invoke("pmschg_RoomFreePosting", New Object() {SessionID, PostingMethod, PostingParameter, FolioID, AnalCode, Description, Quantity, GrossTotal, ShiftNo})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmschg_RoomFreePosting with the same nine values before callback and
        ''' asyncState.
        ''' </summary>
        Public Function Beginpmschg_RoomFreePosting(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmschg_RoomFreePosting", New Object() {SessionID, PostingMethod, PostingParameter, FolioID, AnalCode, Description, Quantity, GrossTotal, ShiftNo}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmschg_RoomFreePosting and returns slot 0.
        ''' </summary>
        Public Function Endpmschg_RoomFreePosting(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends a CheckOutMethod enum and a CheckOutParameter string. Only a cResponse returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_CheckOut", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_CheckOut(ByVal SessionID As String, ByVal CheckOutMethod As epmsbkg_CheckOutMethod, ByVal CheckOutParameter As String) As cResponse
            Dim results() As Object = Me.Invoke("pmsbkg_CheckOut", New Object() {SessionID, CheckOutMethod, CheckOutParameter})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsbkg_CheckOut; the result and any fault surface through Endpmsbkg_CheckOut.
        ''' </summary>
        Public Function Beginpmsbkg_CheckOut(ByVal SessionID As String, ByVal CheckOutMethod As epmsbkg_CheckOutMethod, ByVal CheckOutParameter As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_CheckOut", New Object() {SessionID, CheckOutMethod, CheckOutParameter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsbkg_CheckOut, returning the one-element reply's cResponse.
        ''' </summary>
        Public Function Endpmsbkg_CheckOut(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends a PeriodType enum. The result comes back through the ByRef ClosePeriod, and the
        ''' reply array is {cResponse, ClosePeriod}.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsfoh_ClosePeriod", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsfoh_ClosePeriod(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByRef ClosePeriod As cpmsfoh_ClosePeriod) As cResponse
            Dim results() As Object = Me.Invoke("pmsfoh_ClosePeriod", New Object() {SessionID, PeriodType, ClosePeriod})
            ClosePeriod = CType(results(1),cpmsfoh_ClosePeriod)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsfoh_ClosePeriod; ClosePeriod is ByVal and only sent.
        ''' </summary>
        Public Function Beginpmsfoh_ClosePeriod(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByVal ClosePeriod As cpmsfoh_ClosePeriod, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsfoh_ClosePeriod", New Object() {SessionID, PeriodType, ClosePeriod}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsfoh_ClosePeriod, copying slot 1 into ClosePeriod.
        ''' </summary>
        Public Function Endpmsfoh_ClosePeriod(ByVal asyncResult As System.IAsyncResult, ByRef ClosePeriod As cpmsfoh_ClosePeriod) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ClosePeriod = CType(results(1),cpmsfoh_ClosePeriod)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends TransID as an Integer and receives a cpmsfoh_GetMovements through the ByRef
        ''' GetMovements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsfoh_GetMovements", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsfoh_GetMovements(ByVal SessionID As String, ByVal TransID As Integer, ByRef GetMovements As cpmsfoh_GetMovements) As cResponse
            Dim results() As Object = Me.Invoke("pmsfoh_GetMovements", New Object() {SessionID, TransID, GetMovements})
            GetMovements = CType(results(1),cpmsfoh_GetMovements)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsfoh_GetMovements without blocking the caller.
        ''' </summary>
        Public Function Beginpmsfoh_GetMovements(ByVal SessionID As String, ByVal TransID As Integer, ByVal GetMovements As cpmsfoh_GetMovements, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsfoh_GetMovements", New Object() {SessionID, TransID, GetMovements}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsfoh_GetMovements and writes slot 1 into GetMovements.
        ''' </summary>
        Public Function Endpmsfoh_GetMovements(ByVal asyncResult As System.IAsyncResult, ByRef GetMovements As cpmsfoh_GetMovements) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetMovements = CType(results(1),cpmsfoh_GetMovements)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends StatusCode as an Integer. The result type is cpmsint_GetRoomsByStatusCode, though
        ''' the ByRef parameter is named GetStatusCodes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetRoomsByStatusCode", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetRoomsByStatusCode(ByVal SessionID As String, ByVal StatusCode As Integer, ByRef GetStatusCodes As cpmsint_GetRoomsByStatusCode) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetRoomsByStatusCode", New Object() {SessionID, StatusCode, GetStatusCodes})
            GetStatusCodes = CType(results(1),cpmsint_GetRoomsByStatusCode)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsint_GetRoomsByStatusCode with the same three values.
        ''' </summary>
        Public Function Beginpmsint_GetRoomsByStatusCode(ByVal SessionID As String, ByVal StatusCode As Integer, ByVal GetStatusCodes As cpmsint_GetRoomsByStatusCode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetRoomsByStatusCode", New Object() {SessionID, StatusCode, GetStatusCodes}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetRoomsByStatusCode, casting slot 1 to cpmsint_GetRoomsByStatusCode.
        ''' </summary>
        Public Function Endpmsint_GetRoomsByStatusCode(ByVal asyncResult As System.IAsyncResult, ByRef GetStatusCodes As cpmsint_GetRoomsByStatusCode) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetStatusCodes = CType(results(1),cpmsint_GetRoomsByStatusCode)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' RoomID is a String, so any text form is passed through unchanged. The result arrives in
        ''' the ByRef GetRoomStatus.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetRoomStatus", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetRoomStatus(ByVal SessionID As String, ByVal RoomID As String, ByRef GetRoomStatus As cpmsint_GetRoomStatus) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetRoomStatus", New Object() {SessionID, RoomID, GetRoomStatus})
            GetRoomStatus = CType(results(1),cpmsint_GetRoomStatus)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsint_GetRoomStatus; GetRoomStatus is ByVal here.
        ''' </summary>
        Public Function Beginpmsint_GetRoomStatus(ByVal SessionID As String, ByVal RoomID As String, ByVal GetRoomStatus As cpmsint_GetRoomStatus, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetRoomStatus", New Object() {SessionID, RoomID, GetRoomStatus}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetRoomStatus and writes slot 1 into GetRoomStatus.
        ''' </summary>
        Public Function Endpmsint_GetRoomStatus(ByVal asyncResult As System.IAsyncResult, ByRef GetRoomStatus As cpmsint_GetRoomStatus) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetRoomStatus = CType(results(1),cpmsint_GetRoomStatus)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' ArrivalDate is a Date, which the XML serializer writes as a dateTime including its time
        ''' of day, so the time component of the passed value travels with it. The result arrives in
        ''' the ByRef GetArrivals.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetArrivals", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetArrivals(ByVal SessionID As String, ByVal ArrivalDate As Date, ByRef GetArrivals As cpmsint_GetArrivals) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetArrivals", New Object() {SessionID, ArrivalDate, GetArrivals})
            GetArrivals = CType(results(1),cpmsint_GetArrivals)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsint_GetArrivals. The reply is read by Endpmsint_GetArrivals.
        ''' </summary>
        Public Function Beginpmsint_GetArrivals(ByVal SessionID As String, ByVal ArrivalDate As Date, ByVal GetArrivals As cpmsint_GetArrivals, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetArrivals", New Object() {SessionID, ArrivalDate, GetArrivals}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetArrivals, copying slot 1 into GetArrivals.
        ''' </summary>
        Public Function Endpmsint_GetArrivals(ByVal asyncResult As System.IAsyncResult, ByRef GetArrivals As cpmsint_GetArrivals) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetArrivals = CType(results(1),cpmsint_GetArrivals)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Mirrors pmsint_GetArrivals with DepartureDate as the Date input and
        ''' cpmsint_GetDepartures as the ByRef result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetDepartures", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetDepartures(ByVal SessionID As String, ByVal DepartureDate As Date, ByRef GetDepartures As cpmsint_GetDepartures) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetDepartures", New Object() {SessionID, DepartureDate, GetDepartures})
            GetDepartures = CType(results(1),cpmsint_GetDepartures)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsint_GetDepartures with the same three values.
        ''' </summary>
        Public Function Beginpmsint_GetDepartures(ByVal SessionID As String, ByVal DepartureDate As Date, ByVal GetDepartures As cpmsint_GetDepartures, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetDepartures", New Object() {SessionID, DepartureDate, GetDepartures}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetDepartures and writes slot 1 into GetDepartures.
        ''' </summary>
        Public Function Endpmsint_GetDepartures(ByVal asyncResult As System.IAsyncResult, ByRef GetDepartures As cpmsint_GetDepartures) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetDepartures = CType(results(1),cpmsint_GetDepartures)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID. The result comes back through the ByRef GetResidents in slot 1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetResidents", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetResidents(ByVal SessionID As String, ByRef GetResidents As cpmsint_GetResidents) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetResidents", New Object() {SessionID, GetResidents})
            GetResidents = CType(results(1),cpmsint_GetResidents)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsint_GetResidents; the result appears only after Endpmsint_GetResidents.
        ''' </summary>
        Public Function Beginpmsint_GetResidents(ByVal SessionID As String, ByVal GetResidents As cpmsint_GetResidents, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetResidents", New Object() {SessionID, GetResidents}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetResidents and copies slot 1 into GetResidents.
        ''' </summary>
        Public Function Endpmsint_GetResidents(ByVal asyncResult As System.IAsyncResult, ByRef GetResidents As cpmsint_GetResidents) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetResidents = CType(results(1),cpmsint_GetResidents)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID and returns a cpmsint_GetRoomBalances through the ByRef
        ''' GetRoomBalances.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetRoomBalances", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetRoomBalances(ByVal SessionID As String, ByRef GetRoomBalances As cpmsint_GetRoomBalances) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetRoomBalances", New Object() {SessionID, GetRoomBalances})
            GetRoomBalances = CType(results(1),cpmsint_GetRoomBalances)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsint_GetRoomBalances without blocking.
        ''' </summary>
        Public Function Beginpmsint_GetRoomBalances(ByVal SessionID As String, ByVal GetRoomBalances As cpmsint_GetRoomBalances, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetRoomBalances", New Object() {SessionID, GetRoomBalances}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetRoomBalances, casting slot 1 to cpmsint_GetRoomBalances.
        ''' </summary>
        Public Function Endpmsint_GetRoomBalances(ByVal asyncResult As System.IAsyncResult, ByRef GetRoomBalances As cpmsint_GetRoomBalances) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetRoomBalances = CType(results(1),cpmsint_GetRoomBalances)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' SelectionCriteria is an XmlNode, which the serializer embeds as raw XML inside the
        ''' request rather than mapping it to a typed object. The node must therefore already be
        ''' well-formed XML of the shape the service expects. PeriodID is an Integer, and the result
        ''' returns through the ByRef GetFinancialReport.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetFinancialReport", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetFinancialReport(ByVal SessionID As String, ByVal SelectionCriteria As System.Xml.XmlNode, ByVal PeriodID As Integer, ByRef GetFinancialReport As cpmsint_GetFinancialReport) As cResponse
            ' The XmlNode in slot 1 is written as markup, unlike String slots, which are escaped
            ' as text.
            Dim results() As Object = Me.Invoke("pmsint_GetFinancialReport", New Object() {SessionID, SelectionCriteria, PeriodID, GetFinancialReport})
            GetFinancialReport = CType(results(1),cpmsint_GetFinancialReport)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsint_GetFinancialReport. The XmlNode is serialized when the request is
        ''' sent.
        ''' </summary>
        Public Function Beginpmsint_GetFinancialReport(ByVal SessionID As String, ByVal SelectionCriteria As System.Xml.XmlNode, ByVal PeriodID As Integer, ByVal GetFinancialReport As cpmsint_GetFinancialReport, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetFinancialReport", New Object() {SessionID, SelectionCriteria, PeriodID, GetFinancialReport}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetFinancialReport and writes slot 1 into GetFinancialReport.
        ''' </summary>
        Public Function Endpmsint_GetFinancialReport(ByVal asyncResult As System.IAsyncResult, ByRef GetFinancialReport As cpmsint_GetFinancialReport) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetFinancialReport = CType(results(1),cpmsint_GetFinancialReport)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' The only operation with no parameters and no SessionID. It returns a String array
        ''' directly instead of a cResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/Diagnostics", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Diagnostics() As String()
            ' New Object(-1) {} declares an upper bound of -1, which makes an empty array of
            ' length 0, so the wrapped request element has no children.
            Dim results() As Object = Me.Invoke("Diagnostics", New Object(-1) {})
            ' Slot 0 holds the String() reply and is returned as is; if the reply has no array,
            ' Nothing passes through the cast unchanged.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Starts Diagnostics with the same empty argument array; only callback and asyncState are
        ''' supplied.
        ''' </summary>
        Public Function BeginDiagnostics(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Diagnostics", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes Diagnostics and returns the String array from slot 0.
        ''' </summary>
        Public Function EndDiagnostics(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Sends Recipient, Subject and Body as plain strings after SessionID. The strings are
        ''' escaped as text, so markup in Body arrives as literal characters. Only a cResponse comes
        ''' back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_SendEmail", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_SendEmail(ByVal SessionID As String, ByVal Recipient As String, ByVal Subject As String, ByVal Body As String) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_SendEmail", New Object() {SessionID, Recipient, Subject, Body})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsint_SendEmail; any fault is rethrown by Endpmsint_SendEmail.
        ''' </summary>
        Public Function Beginpmsint_SendEmail(ByVal SessionID As String, ByVal Recipient As String, ByVal Subject As String, ByVal Body As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_SendEmail", New Object() {SessionID, Recipient, Subject, Body}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_SendEmail and returns slot 0.
        ''' </summary>
        Public Function Endpmsint_SendEmail(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends iPeriodID as Integer and enmPeriodType as Short, so the second value must fit the
        ''' 16-bit range -32768 to 32767. The result returns through the ByRef GetPeriodList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsint_GetPeriodList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsint_GetPeriodList(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByRef GetPeriodList As cpmsint_GetPeriodList) As cResponse
            Dim results() As Object = Me.Invoke("pmsint_GetPeriodList", New Object() {SessionID, iPeriodID, enmPeriodType, GetPeriodList})
            GetPeriodList = CType(results(1),cpmsint_GetPeriodList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsint_GetPeriodList with the same four values.
        ''' </summary>
        Public Function Beginpmsint_GetPeriodList(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByVal GetPeriodList As cpmsint_GetPeriodList, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsint_GetPeriodList", New Object() {SessionID, iPeriodID, enmPeriodType, GetPeriodList}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsint_GetPeriodList and writes slot 1 into GetPeriodList.
        ''' </summary>
        Public Function Endpmsint_GetPeriodList(ByVal asyncResult As System.IAsyncResult, ByRef GetPeriodList As cpmsint_GetPeriodList) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            GetPeriodList = CType(results(1),cpmsint_GetPeriodList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID and returns a cpmscfg_HouseKeepingCodes through the ByRef argument.
        ''' The reply array is {cResponse, HouseKeepingCodes}.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_HouseKeepingCodes", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_HouseKeepingCodes(ByVal SessionID As String, ByRef HouseKeepingCodes As cpmscfg_HouseKeepingCodes) As cResponse
            Dim results() As Object = Me.Invoke("pmscfg_HouseKeepingCodes", New Object() {SessionID, HouseKeepingCodes})
            HouseKeepingCodes = CType(results(1),cpmscfg_HouseKeepingCodes)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmscfg_HouseKeepingCodes.
        ''' </summary>
        Public Function Beginpmscfg_HouseKeepingCodes(ByVal SessionID As String, ByVal HouseKeepingCodes As cpmscfg_HouseKeepingCodes, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmscfg_HouseKeepingCodes", New Object() {SessionID, HouseKeepingCodes}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmscfg_HouseKeepingCodes and copies slot 1 into HouseKeepingCodes.
        ''' </summary>
        Public Function Endpmscfg_HouseKeepingCodes(ByVal asyncResult As System.IAsyncResult, ByRef HouseKeepingCodes As cpmscfg_HouseKeepingCodes) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            HouseKeepingCodes = CType(results(1),cpmscfg_HouseKeepingCodes)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID. The ByRef result is typed cpmscfg_AnalList but the parameter is
        ''' named AnalysisCodeList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_AnalList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_AnalList(ByVal SessionID As String, ByRef AnalysisCodeList As cpmscfg_AnalList) As cResponse
            Dim results() As Object = Me.Invoke("pmscfg_AnalList", New Object() {SessionID, AnalysisCodeList})
            AnalysisCodeList = CType(results(1),cpmscfg_AnalList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmscfg_AnalList without blocking.
        ''' </summary>
        Public Function Beginpmscfg_AnalList(ByVal SessionID As String, ByVal AnalysisCodeList As cpmscfg_AnalList, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmscfg_AnalList", New Object() {SessionID, AnalysisCodeList}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmscfg_AnalList, casting slot 1 to cpmscfg_AnalList.
        ''' </summary>
        Public Function Endpmscfg_AnalList(ByVal asyncResult As System.IAsyncResult, ByRef AnalysisCodeList As cpmscfg_AnalList) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            AnalysisCodeList = CType(results(1),cpmscfg_AnalList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID and returns a cpmscfg_PayTypeList through the ByRef PayTypeList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_PayTypeList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_PayTypeList(ByVal SessionID As String, ByRef PayTypeList As cpmscfg_PayTypeList) As cResponse
            Dim results() As Object = Me.Invoke("pmscfg_PayTypeList", New Object() {SessionID, PayTypeList})
            PayTypeList = CType(results(1),cpmscfg_PayTypeList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmscfg_PayTypeList.
        ''' </summary>
        Public Function Beginpmscfg_PayTypeList(ByVal SessionID As String, ByVal PayTypeList As cpmscfg_PayTypeList, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmscfg_PayTypeList", New Object() {SessionID, PayTypeList}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmscfg_PayTypeList and writes slot 1 into PayTypeList.
        ''' </summary>
        Public Function Endpmscfg_PayTypeList(ByVal asyncResult As System.IAsyncResult, ByRef PayTypeList As cpmscfg_PayTypeList) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            PayTypeList = CType(results(1),cpmscfg_PayTypeList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends strAnalCode and a Decimal dAmount, and receives a Boolean through the ByRef
        ''' bSuccess. The caller's starting bSuccess is serialized into the request too. The outcome
        ''' is therefore reported twice: in the cResponse and in bSuccess.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_SalesZPosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsped_SalesZPosting(ByVal SessionID As String, ByVal strAnalCode As String, ByVal dAmount As Decimal, ByRef bSuccess As Boolean) As cResponse
            Dim results() As Object = Me.Invoke("pmsped_SalesZPosting", New Object() {SessionID, strAnalCode, dAmount, bSuccess})
            ' CType to Boolean turns Nothing into False, so a missing value reads the same as an
            ' explicit False.
            bSuccess = CType(results(1),Boolean)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsped_SalesZPosting; bSuccess is ByVal and gets its reply value only in
        ''' Endpmsped_SalesZPosting.
        ''' </summary>
        Public Function Beginpmsped_SalesZPosting(ByVal SessionID As String, ByVal strAnalCode As String, ByVal dAmount As Decimal, ByVal bSuccess As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsped_SalesZPosting", New Object() {SessionID, strAnalCode, dAmount, bSuccess}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsped_SalesZPosting. The reply array is {cResponse, bSuccess}.
        ''' </summary>
        Public Function Endpmsped_SalesZPosting(ByVal asyncResult As System.IAsyncResult, ByRef bSuccess As Boolean) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bSuccess = CType(results(1),Boolean)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Same shape as pmsped_SalesZPosting, with strPayCode in place of strAnalCode and the same
        ''' ByRef Boolean bSuccess.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_PaymentZPosting", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsped_PaymentZPosting(ByVal SessionID As String, ByVal strPayCode As String, ByVal dAmount As Decimal, ByRef bSuccess As Boolean) As cResponse
            Dim results() As Object = Me.Invoke("pmsped_PaymentZPosting", New Object() {SessionID, strPayCode, dAmount, bSuccess})
            ' As in the sales form, Nothing becomes False through CType.
            bSuccess = CType(results(1),Boolean)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsped_PaymentZPosting with the same four values.
        ''' </summary>
        Public Function Beginpmsped_PaymentZPosting(ByVal SessionID As String, ByVal strPayCode As String, ByVal dAmount As Decimal, ByVal bSuccess As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsped_PaymentZPosting", New Object() {SessionID, strPayCode, dAmount, bSuccess}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsped_PaymentZPosting and writes slot 1 into bSuccess.
        ''' </summary>
        Public Function Endpmsped_PaymentZPosting(ByVal asyncResult As System.IAsyncResult, ByRef bSuccess As Boolean) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            bSuccess = CType(results(1),Boolean)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends strDeviceParam, strClientLanIPAddress and strClientLanName as plain strings; the
        ''' code does not check their format. The result returns through the ByRef objHeartBeat.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsdev_HeartBeat", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsdev_HeartBeat(ByVal SessionID As String, ByVal strDeviceParam As String, ByVal strClientLanIPAddress As String, ByVal strClientLanName As String, ByRef objHeartBeat As cpmsdev_HeartBeat) As cResponse
            Dim results() As Object = Me.Invoke("pmsdev_HeartBeat", New Object() {SessionID, strDeviceParam, strClientLanIPAddress, strClientLanName, objHeartBeat})
            objHeartBeat = CType(results(1),cpmsdev_HeartBeat)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsdev_HeartBeat without blocking, which lets a caller send it on a timer without
        ''' holding a thread for the round trip.
        ''' </summary>
        Public Function Beginpmsdev_HeartBeat(ByVal SessionID As String, ByVal strDeviceParam As String, ByVal strClientLanIPAddress As String, ByVal strClientLanName As String, ByVal objHeartBeat As cpmsdev_HeartBeat, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsdev_HeartBeat", New Object() {SessionID, strDeviceParam, strClientLanIPAddress, strClientLanName, objHeartBeat}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsdev_HeartBeat and copies slot 1 into objHeartBeat.
        ''' </summary>
        Public Function Endpmsdev_HeartBeat(ByVal asyncResult As System.IAsyncResult, ByRef objHeartBeat As cpmsdev_HeartBeat) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            objHeartBeat = CType(results(1),cpmsdev_HeartBeat)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends RoomID as a String and FolioID and ItemFormat as Integers. The result returns
        ''' through the ByRef RoomFolioItemsAndBalance.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_RoomFolioItemsAndBalance", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_RoomFolioItemsAndBalance(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByRef RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance) As cResponse
            Dim results() As Object = Me.Invoke("pmsbkg_RoomFolioItemsAndBalance", New Object() {SessionID, RoomID, FolioID, ItemFormat, RoomFolioItemsAndBalance})
            RoomFolioItemsAndBalance = CType(results(1),cpmsbkg_RoomFolioItemsAndBalance)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsbkg_RoomFolioItemsAndBalance with the same five values.
        ''' </summary>
        Public Function Beginpmsbkg_RoomFolioItemsAndBalance(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByVal RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_RoomFolioItemsAndBalance", New Object() {SessionID, RoomID, FolioID, ItemFormat, RoomFolioItemsAndBalance}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsbkg_RoomFolioItemsAndBalance, writing slot 1 into the ByRef argument.
        ''' </summary>
        Public Function Endpmsbkg_RoomFolioItemsAndBalance(ByVal asyncResult As System.IAsyncResult, ByRef RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            RoomFolioItemsAndBalance = CType(results(1),cpmsbkg_RoomFolioItemsAndBalance)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends RoomID, AlarmCall as a Date, and SetAlarmCall as a Boolean. There is no ByRef
        ''' output, so the cResponse is the only result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_UpdateAlarmCall", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_UpdateAlarmCall(ByVal SessionID As String, ByVal RoomID As String, ByVal AlarmCall As Date, ByVal SetAlarmCall As Boolean) As cResponse
            Dim results() As Object = Me.Invoke("pmsbkg_UpdateAlarmCall", New Object() {SessionID, RoomID, AlarmCall, SetAlarmCall})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsbkg_UpdateAlarmCall; the outcome is read with Endpmsbkg_UpdateAlarmCall.
        ''' </summary>
        Public Function Beginpmsbkg_UpdateAlarmCall(ByVal SessionID As String, ByVal RoomID As String, ByVal AlarmCall As Date, ByVal SetAlarmCall As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_UpdateAlarmCall", New Object() {SessionID, RoomID, AlarmCall, SetAlarmCall}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsbkg_UpdateAlarmCall and returns slot 0.
        ''' </summary>
        Public Function Endpmsbkg_UpdateAlarmCall(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends RoomID and an Integer HouseKeepingCode. Only a cResponse comes back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_SetHouseKeepingCode", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_SetHouseKeepingCode(ByVal SessionID As String, ByVal RoomID As String, ByVal HouseKeepingCode As Integer) As cResponse
            Dim results() As Object = Me.Invoke("pmsbkg_SetHouseKeepingCode", New Object() {SessionID, RoomID, HouseKeepingCode})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsbkg_SetHouseKeepingCode.
        ''' </summary>
        Public Function Beginpmsbkg_SetHouseKeepingCode(ByVal SessionID As String, ByVal RoomID As String, ByVal HouseKeepingCode As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_SetHouseKeepingCode", New Object() {SessionID, RoomID, HouseKeepingCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsbkg_SetHouseKeepingCode, returning the single cResponse.
        ''' </summary>
        Public Function Endpmsbkg_SetHouseKeepingCode(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Separate SOAP action from pmsbkg_SetHouseKeepingCode. It adds an
        ''' epmsbkg_SetHouseKeepingCodeMethod enum in slot 1, ahead of RoomID and HouseKeepingCode.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsbkg_SetHouseKeepingCodev2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsbkg_SetHouseKeepingCodev2(ByVal SessionID As String, ByVal enmSetHouseKeepingCodeMethod As epmsbkg_SetHouseKeepingCodeMethod, ByVal RoomID As String, ByVal HouseKeepingCode As Integer) As cResponse
            ' Slot order is SessionID, enum, RoomID, HouseKeepingCode; this differs from the older
            ' operation, where RoomID is slot 1.
            Dim results() As Object = Me.Invoke("pmsbkg_SetHouseKeepingCodev2", New Object() {SessionID, enmSetHouseKeepingCodeMethod, RoomID, HouseKeepingCode})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsbkg_SetHouseKeepingCodev2 with the same four values.
        ''' </summary>
        Public Function Beginpmsbkg_SetHouseKeepingCodev2(ByVal SessionID As String, ByVal enmSetHouseKeepingCodeMethod As epmsbkg_SetHouseKeepingCodeMethod, ByVal RoomID As String, ByVal HouseKeepingCode As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsbkg_SetHouseKeepingCodev2", New Object() {SessionID, enmSetHouseKeepingCodeMethod, RoomID, HouseKeepingCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsbkg_SetHouseKeepingCodev2 and returns slot 0.
        ''' </summary>
        Public Function Endpmsbkg_SetHouseKeepingCodev2(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends only SessionID and returns only a cResponse, the same request shape as LogOut but
        ''' under a different SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_ServerStatus", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ICP_ServerStatus(ByVal SessionID As String) As cResponse
            Dim results() As Object = Me.Invoke("ICP_ServerStatus", New Object() {SessionID})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking ICP_ServerStatus.
        ''' </summary>
        Public Function BeginICP_ServerStatus(ByVal SessionID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ICP_ServerStatus", New Object() {SessionID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes ICP_ServerStatus, returning slot 0.
        ''' </summary>
        Public Function EndICP_ServerStatus(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' The XmlElement attribute on CommideaPayerAuthCheck puts that element in its own
        ''' namespace instead of the request namespace. Because IsNullable is True, passing Nothing
        ''' sends an element marked xsi:nil rather than leaving it out. The result returns through
        ''' the ByRef objICP_PayerAuthResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_PayerAuth", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ICP_PayerAuth(ByVal SessionID As String, <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.commidea.webservices.com", IsNullable:=True)> ByVal CommideaPayerAuthCheck As cICP_PayerAuthRequest, ByRef objICP_PayerAuthResponse As cICP_PayerAuthResponse) As cResponse
            ' The Begin form declares no XmlElement attribute, but it builds the same XML, because
            ' both forms are shaped from this method's metadata via the "ICP_PayerAuth" name.
            Dim results() As Object = Me.Invoke("ICP_PayerAuth", New Object() {SessionID, CommideaPayerAuthCheck, objICP_PayerAuthResponse})
            objICP_PayerAuthResponse = CType(results(1),cICP_PayerAuthResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts ICP_PayerAuth. The namespace and nil handling of the request element come from
        ''' the blocking method's parameter attribute.
        ''' </summary>
        Public Function BeginICP_PayerAuth(ByVal SessionID As String, ByVal CommideaPayerAuthCheck As cICP_PayerAuthRequest, ByVal objICP_PayerAuthResponse As cICP_PayerAuthResponse, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ICP_PayerAuth", New Object() {SessionID, CommideaPayerAuthCheck, objICP_PayerAuthResponse}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes ICP_PayerAuth and copies slot 1 into objICP_PayerAuthResponse.
        ''' </summary>
        Public Function EndICP_PayerAuth(ByVal asyncResult As System.IAsyncResult, ByRef objICP_PayerAuthResponse As cICP_PayerAuthResponse) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            objICP_PayerAuthResponse = CType(results(1),cICP_PayerAuthResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Unlike ICP_PayerAuth and ICP_ConfirmTxn, the request object here has no XmlElement
        ''' override, so it is written in the request namespace and a Nothing value follows the
        ''' serializer's default handling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_CardTxn", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ICP_CardTxn(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByRef objICP_CardTxnResponse As cICP_CardTxnResponse) As cResponse
            ' The reply array is {cResponse, objICP_CardTxnResponse}; the response object sent in
            ' slot 2 is replaced by the one read back.
            Dim results() As Object = Me.Invoke("ICP_CardTxn", New Object() {SessionID, objICP_CardTxnRequest, objICP_CardTxnResponse})
            objICP_CardTxnResponse = CType(results(1),cICP_CardTxnResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking ICP_CardTxn with the same three values.
        ''' </summary>
        Public Function BeginICP_CardTxn(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByVal objICP_CardTxnResponse As cICP_CardTxnResponse, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ICP_CardTxn", New Object() {SessionID, objICP_CardTxnRequest, objICP_CardTxnResponse}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes ICP_CardTxn and writes slot 1 into objICP_CardTxnResponse.
        ''' </summary>
        Public Function EndICP_CardTxn(ByVal asyncResult As System.IAsyncResult, ByRef objICP_CardTxnResponse As cICP_CardTxnResponse) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            objICP_CardTxnResponse = CType(results(1),cICP_CardTxnResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' CommideaConfirmation carries the same namespace override and nillable setting as the
        ''' payer-auth request. The result type is cICP_ConfirmTransactionResponse, returned through
        ''' the ByRef argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/ICP_ConfirmTxn", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ICP_ConfirmTxn(ByVal SessionID As String, <System.Xml.Serialization.XmlElementAttribute([Namespace]:="https://www.commidea.webservices.com", IsNullable:=True)> ByVal CommideaConfirmation As cICP_ConfirmTransactionRequest, ByRef objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse) As cResponse
            ' As with ICP_PayerAuth, the request element's namespace comes from the parameter
            ' attribute on this method.
            Dim results() As Object = Me.Invoke("ICP_ConfirmTxn", New Object() {SessionID, CommideaConfirmation, objICP_ConfirmTxnResponse})
            objICP_ConfirmTxnResponse = CType(results(1),cICP_ConfirmTransactionResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts ICP_ConfirmTxn; the parameter attribute on the blocking method still governs the
        ''' XML.
        ''' </summary>
        Public Function BeginICP_ConfirmTxn(ByVal SessionID As String, ByVal CommideaConfirmation As cICP_ConfirmTransactionRequest, ByVal objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ICP_ConfirmTxn", New Object() {SessionID, CommideaConfirmation, objICP_ConfirmTxnResponse}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes ICP_ConfirmTxn and casts slot 1 to cICP_ConfirmTransactionResponse.
        ''' </summary>
        Public Function EndICP_ConfirmTxn(ByVal asyncResult As System.IAsyncResult, ByRef objICP_ConfirmTxnResponse As cICP_ConfirmTransactionResponse) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            objICP_ConfirmTxnResponse = CType(results(1),cICP_ConfirmTransactionResponse)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Unlike pmsped_SalesZPosting, there is no ByRef bSuccess; the outcome comes only through
        ''' cResponse. Description, UserTag1 and UserTag2 strings accompany AnalCode and the Decimal
        ''' Amount.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_SalesZPostingV2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsped_SalesZPostingV2(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
            ' Six ByVal slots go out; the reply array has just the cResponse.
            Dim results() As Object = Me.Invoke("pmsped_SalesZPostingV2", New Object() {SessionID, AnalCode, Amount, Description, UserTag1, UserTag2})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking pmsped_SalesZPostingV2.
        ''' </summary>
        Public Function Beginpmsped_SalesZPostingV2(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsped_SalesZPostingV2", New Object() {SessionID, AnalCode, Amount, Description, UserTag1, UserTag2}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsped_SalesZPostingV2 and returns slot 0.
        ''' </summary>
        Public Function Endpmsped_SalesZPostingV2(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Payment counterpart of pmsped_SalesZPostingV2, with PayTypeCode in slot 1. As with the
        ''' sales form, there is no Boolean output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsped_PaymentZPostingV2", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsped_PaymentZPostingV2(ByVal SessionID As String, ByVal PayTypeCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
            ' Same six-slot layout as the sales V2 call.
            Dim results() As Object = Me.Invoke("pmsped_PaymentZPostingV2", New Object() {SessionID, PayTypeCode, Amount, Description, UserTag1, UserTag2})
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsped_PaymentZPostingV2.
        ''' </summary>
        Public Function Beginpmsped_PaymentZPostingV2(ByVal SessionID As String, ByVal PayTypeCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsped_PaymentZPostingV2", New Object() {SessionID, PayTypeCode, Amount, Description, UserTag1, UserTag2}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsped_PaymentZPostingV2 and returns the single cResponse.
        ''' </summary>
        Public Function Endpmsped_PaymentZPostingV2(ByVal asyncResult As System.IAsyncResult) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends ReportName and an Integer Version, and returns a CustomReport through the ByRef
        ''' Report. The reply array is {cResponse, Report}.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_GetSpecificReport", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cusrpt_GetSpecificReport(ByVal SessionID As String, ByVal ReportName As String, ByVal Version As Integer, ByRef Report As CustomReport) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_GetSpecificReport", New Object() {SessionID, ReportName, Version, Report})
            Report = CType(results(1),CustomReport)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking cusrpt_GetSpecificReport.
        ''' </summary>
        Public Function Begincusrpt_GetSpecificReport(ByVal SessionID As String, ByVal ReportName As String, ByVal Version As Integer, ByVal Report As CustomReport, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("cusrpt_GetSpecificReport", New Object() {SessionID, ReportName, Version, Report}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes cusrpt_GetSpecificReport and writes slot 1 into Report.
        ''' </summary>
        Public Function Endcusrpt_GetSpecificReport(ByVal asyncResult As System.IAsyncResult, ByRef Report As CustomReport) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Report = CType(results(1),CustomReport)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Needs only SessionID and returns a LatestAvailableReports through the ByRef Reports.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_GetLatestAvailableReports", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cusrpt_GetLatestAvailableReports(ByVal SessionID As String, ByRef Reports As LatestAvailableReports) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_GetLatestAvailableReports", New Object() {SessionID, Reports})
            Reports = CType(results(1),LatestAvailableReports)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts cusrpt_GetLatestAvailableReports without blocking.
        ''' </summary>
        Public Function Begincusrpt_GetLatestAvailableReports(ByVal SessionID As String, ByVal Reports As LatestAvailableReports, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("cusrpt_GetLatestAvailableReports", New Object() {SessionID, Reports}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes cusrpt_GetLatestAvailableReports and copies slot 1 into Reports.
        ''' </summary>
        Public Function Endcusrpt_GetLatestAvailableReports(ByVal asyncResult As System.IAsyncResult, ByRef Reports As LatestAvailableReports) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Reports = CType(results(1),LatestAvailableReports)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' reportXML is a String, so its markup is escaped as text in the request rather than
        ''' embedded as XML, unlike the XmlNode taken by pmsint_GetFinancialReport. The ByRef
        ''' Integer newVersion is sent with its current value and replaced by the reply's.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_UploadReport", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cusrpt_UploadReport(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByRef newVersion As Integer) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_UploadReport", New Object() {SessionID, reportName, comments, reportXML, newVersion})
            ' CType to Integer turns Nothing into 0, so a reply without a version reads as 0.
            newVersion = CType(results(1),Integer)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts cusrpt_UploadReport. newVersion is ByVal, and the reply's number comes from
        ''' Endcusrpt_UploadReport.
        ''' </summary>
        Public Function Begincusrpt_UploadReport(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByVal newVersion As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("cusrpt_UploadReport", New Object() {SessionID, reportName, comments, reportXML, newVersion}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes cusrpt_UploadReport. The reply array is {cResponse, newVersion}.
        ''' </summary>
        Public Function Endcusrpt_UploadReport(ByVal asyncResult As System.IAsyncResult, ByRef newVersion As Integer) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            newVersion = CType(results(1),Integer)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends reportName and an Integer numberOfVersions, and returns a ReportHistory through
        ''' the ByRef reportHistory.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/cusrpt_GetReportHistory", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cusrpt_GetReportHistory(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByRef reportHistory As ReportHistory) As cResponse
            Dim results() As Object = Me.Invoke("cusrpt_GetReportHistory", New Object() {SessionID, reportName, numberOfVersions, reportHistory})
            reportHistory = CType(results(1),ReportHistory)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking cusrpt_GetReportHistory with the same four values.
        ''' </summary>
        Public Function Begincusrpt_GetReportHistory(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByVal reportHistory As ReportHistory, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("cusrpt_GetReportHistory", New Object() {SessionID, reportName, numberOfVersions, reportHistory}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes cusrpt_GetReportHistory and writes slot 1 into reportHistory.
        ''' </summary>
        Public Function Endcusrpt_GetReportHistory(ByVal asyncResult As System.IAsyncResult, ByRef reportHistory As ReportHistory) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            reportHistory = CType(results(1),ReportHistory)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Has two ByRef values, so the reply array has three slots: {cResponse, Nights,
        ''' Availability}, ordered as the ByRef parameters appear in the signature. Sites and
        ''' PAXConfigurations are arrays, which the serializer writes as repeated child elements; an
        ''' empty array yields no children. The caller's Nights is sent, and the value in the reply
        ''' then overwrites it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsavl_CheckAvailability", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsavl_CheckAvailability(ByVal SessionID As String, ByVal Sites() As String, ByVal ArrivalDate As Date, ByRef Nights As Integer, ByVal PAXConfigurations() As cPAXConfiguration, ByVal PromotionalCode As String, ByRef Availability As cpmsavl_CheckAvailability) As cResponse
            ' Seven slots go out in signature order, with Nights in slot 3 and Availability in
            ' slot 6.
            Dim results() As Object = Me.Invoke("pmsavl_CheckAvailability", New Object() {SessionID, Sites, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, Availability})
            ' Nights is read from slot 1 and Availability from slot 2. Moving either ByRef
            ' parameter in the signature changes these indices; Nothing in slot 1 becomes 0.
            Nights = CType(results(1),Integer)
            Availability = CType(results(2),cpmsavl_CheckAvailability)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmsavl_CheckAvailability. Both Nights and Availability are ByVal here, so their
        ''' reply values come only from the End method.
        ''' </summary>
        Public Function Beginpmsavl_CheckAvailability(ByVal SessionID As String, ByVal Sites() As String, ByVal ArrivalDate As Date, ByVal Nights As Integer, ByVal PAXConfigurations() As cPAXConfiguration, ByVal PromotionalCode As String, ByVal Availability As cpmsavl_CheckAvailability, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsavl_CheckAvailability", New Object() {SessionID, Sites, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, Availability}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmsavl_CheckAvailability, reading slots 1 and 2 into the two ByRef arguments
        ''' in the same order as the blocking form.
        ''' </summary>
        Public Function Endpmsavl_CheckAvailability(ByVal asyncResult As System.IAsyncResult, ByRef Nights As Integer, ByRef Availability As cpmsavl_CheckAvailability) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Nights = CType(results(1),Integer)
            Availability = CType(results(2),cpmsavl_CheckAvailability)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Same three-slot reply layout as pmsavl_CheckAvailability, but it takes a single SiteID
        ''' string instead of a Sites array and returns a
        ''' cpmsavl_GetDetailedCheapestRateAvailability.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmsavl_GetDetailedCheapestRateAvailability", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmsavl_GetDetailedCheapestRateAvailability(ByVal SessionID As String, ByVal SiteID As String, ByVal ArrivalDate As Date, ByRef Nights As Integer, ByVal PAXConfigurations() As cPAXConfiguration, ByVal PromotionalCode As String, ByRef DetailedAvailability As cpmsavl_GetDetailedCheapestRateAvailability) As cResponse
            Dim results() As Object = Me.Invoke("pmsavl_GetDetailedCheapestRateAvailability", New Object() {SessionID, SiteID, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, DetailedAvailability})
            ' Slot 1 is Nights and slot 2 is DetailedAvailability, matching the order of the ByRef
            ' parameters.
            Nights = CType(results(1),Integer)
            DetailedAvailability = CType(results(2),cpmsavl_GetDetailedCheapestRateAvailability)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Non-blocking form; the seven values keep the blocking method's order.
        ''' </summary>
        Public Function Beginpmsavl_GetDetailedCheapestRateAvailability(ByVal SessionID As String, ByVal SiteID As String, ByVal ArrivalDate As Date, ByVal Nights As Integer, ByVal PAXConfigurations() As cPAXConfiguration, ByVal PromotionalCode As String, ByVal DetailedAvailability As cpmsavl_GetDetailedCheapestRateAvailability, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmsavl_GetDetailedCheapestRateAvailability", New Object() {SessionID, SiteID, ArrivalDate, Nights, PAXConfigurations, PromotionalCode, DetailedAvailability}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes the call, reading Nights from slot 1 and DetailedAvailability from slot 2.
        ''' </summary>
        Public Function Endpmsavl_GetDetailedCheapestRateAvailability(ByVal asyncResult As System.IAsyncResult, ByRef Nights As Integer, ByRef DetailedAvailability As cpmsavl_GetDetailedCheapestRateAvailability) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Nights = CType(results(1),Integer)
            DetailedAvailability = CType(results(2),cpmsavl_GetDetailedCheapestRateAvailability)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Sends a Sites string array and a PackageCode, and returns a cpmscfg_GetProductUpSellList
        ''' through the ByRef SiteProducts. Sites goes out as repeated elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RLXSOAP19/RLXSOAP19/pmscfg_GetProductUpSellList", RequestNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", ResponseNamespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pmscfg_GetProductUpSellList(ByVal SessionID As String, ByVal Sites() As String, ByVal PackageCode As String, ByRef SiteProducts As cpmscfg_GetProductUpSellList) As cResponse
            Dim results() As Object = Me.Invoke("pmscfg_GetProductUpSellList", New Object() {SessionID, Sites, PackageCode, SiteProducts})
            SiteProducts = CType(results(1),cpmscfg_GetProductUpSellList)
            Return CType(results(0),cResponse)
        End Function
        
        ''' <summary>
        ''' Starts pmscfg_GetProductUpSellList without blocking.
        ''' </summary>
        Public Function Beginpmscfg_GetProductUpSellList(ByVal SessionID As String, ByVal Sites() As String, ByVal PackageCode As String, ByVal SiteProducts As cpmscfg_GetProductUpSellList, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("pmscfg_GetProductUpSellList", New Object() {SessionID, Sites, PackageCode, SiteProducts}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Completes pmscfg_GetProductUpSellList and writes slot 1 into SiteProducts before
        ''' returning the cResponse.
        ''' </summary>
        Public Function Endpmscfg_GetProductUpSellList(ByVal asyncResult As System.IAsyncResult, ByRef SiteProducts As cpmscfg_GetProductUpSellList) As cResponse
            Dim results() As Object = Me.EndInvoke(asyncResult)
            SiteProducts = CType(results(1),cpmscfg_GetProductUpSellList)
            Return CType(results(0),cResponse)
        End Function
    End Class
    
End Namespace
