Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LoyaltyWebService
    
    ''' <summary>
    ''' Client for the loyalty service. Every public member is a thin wrapper: it packs its
    ''' arguments into a SOAP document, sends it, and hands back the first element of the reply. The
    ''' namespace given here and in each method attribute qualifies every request and response
    ''' element, so it has to agree with the service's description or the reply will not
    ''' deserialize. DebuggerStepThrough makes the debugger step over these wrappers.
    ''' DesignerCategory("code") opens the class in the code view rather than a design surface.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="LoyaltyWebServiceSoap", [Namespace]:="http://www.tellerio-systems.co.uk/LoyaltyWebService")>  _
    Public Class LoyaltyWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Sub New()
            ' VB requires MyBase.New as the first statement. It also sets up the protocol
            ' defaults, such as the Timeout, before Url is assigned.
            MyBase.New
            ' This is the default endpoint only. To reach another server, set Url after
            ' construction and before the call. Each call reads Url when it is made, so a change
            ' affects only later calls on this instance.
            Me.Url = "https://server1.tellerio-systems.co.uk/LoyaltyWebService/LoyaltyWebService.asmx"
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetLastError", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLastError() As String
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 means no
            ' elements, so the request element has no children. The string passed to Invoke must
            ' equal this method's name exactly. Invoke uses that name to find the serialization
            ' metadata on this class, so renaming one without the other fails at call time. Invoke
            ' blocks the calling thread until the reply arrives or Timeout expires. A SOAP fault
            ' from the service is thrown as SoapException, and a transport failure or timeout as
            ' WebException.
            Dim results() As Object = Me.Invoke("GetLastError", New Object(-1) {})
            ' If the reply holds no result element, results(0) is Nothing and CType leaves it
            ' Nothing. Callers must allow for a null message.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Function BeginGetLastError(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The callback may be Nothing. When it is
            ' given, it runs on a worker thread, not the thread that called Begin. asyncState
            ' comes back unchanged as IAsyncResult.AsyncState.
            Return Me.BeginInvoke("GetLastError", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetLastError(ByVal asyncResult As System.IAsyncResult) As String
            ' Pass EndInvoke the IAsyncResult from the matching Begin call. It blocks until the
            ' reply is in. Any fault or transport error from the request is thrown here, not from
            ' Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Because GetLastError declares no ByRef parameters, the results array holds only the
            ' return value, at index 0. A Nothing from an empty reply passes through CType
            ' unchanged, so test for Nothing before reading string members such as Length, which
            ' would otherwise throw NullReferenceException.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/ServiceTest", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' With literal use and wrapped style, each parameter name becomes the name of a child
            ' element in the request. Renaming szCompanyCode, szLocation, iTerminalNo, szWebUser
            ' or szWebPass therefore changes what the service receives. The array is read by
            ' position against the parameter list, so its order must follow the signature.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            ' The result is a class. A reply without the result element gives Nothing rather than
            ' an empty object, so callers must test for Nothing before reading fields.
            Return CType(results(0),cServiceTestResult)
        End Function
        
        '''<remarks/>
        Public Function BeginServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin variant carries no serialization attributes of its own. It is paired with
            ' the synchronous method of the same name, so both send identical XML.
            Return Me.BeginInvoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndServiceTest(ByVal asyncResult As System.IAsyncResult) As cServiceTestResult
            ' EndInvoke matches the IAsyncResult to the request that BeginServiceTest started and
            ' returns that request's decoded reply array. Waiting here blocks just as ServiceTest
            ' would, so calling End straight after Begin gains nothing over the plain call.
            ' Calling it from the callback avoids the wait, because the callback runs only once
            ' the request has completed.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The deserializer built this object from the cServiceTestResult type declared on
            ' ServiceTest, so CType is a reference conversion, not a copy of data. Nothing
            ' survives it unchanged when the reply has no result element.
            Return CType(results(0),cServiceTestResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/AddMember", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddMember(ByVal lStudentID As Long, ByVal szTitle As String, ByVal szFirstName As String, ByVal szLastName As String, ByVal lPoints As Long, ByVal szCompanyName As String) As Boolean
            ' Long parameters are written as xs:long and Integer ones as xs:int. Changing a
            ' parameter's .NET type changes the schema type the request claims.
            Dim results() As Object = Me.Invoke("AddMember", New Object() {lStudentID, szTitle, szFirstName, szLastName, lPoints, szCompanyName})
            ' CType(Nothing, Boolean) is False. A reply that leaves the result out therefore reads
            ' the same as an explicit false.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddMember(ByVal lStudentID As Long, ByVal szTitle As String, ByVal szFirstName As String, ByVal szLastName As String, ByVal lPoints As Long, ByVal szCompanyName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The six arguments are boxed into the array in signature order, so lStudentID and
            ' lPoints are captured as Long values at this moment. ByVal parameters already hold
            ' copies, so changing the caller's variables after BeginAddMember returns cannot
            ' change what is sent.
            Return Me.BeginInvoke("AddMember", New Object() {lStudentID, szTitle, szFirstName, szLastName, lPoints, szCompanyName}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddMember(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' A SoapException or WebException from the AddMember request is raised by this
            ' EndInvoke. A try block around BeginAddMember alone will therefore not catch a failed
            ' add. The handler has to surround the End call as well.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same Nothing-to-False conversion applies to the asynchronous result.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/UseVoucher", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UseVoucher(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double) As cUseVoucherResult
            ' The date and time travel as six separate integers, in the order day, month, year,
            ' hour, minute, second. None is range-checked here, so day 31 of month 2 is sent as
            ' given. For example, 14:05:09 goes as iHour 14, iMinute 5, iSecond 9. The voucher's
            ' effect comes back inside cUseVoucherResult, not as an exception, unless the service
            ' raises a fault.
            Dim results() As Object = Me.Invoke("UseVoucher", New Object() {szCompanyCode, szLocation, iTillNo, lClerkID, szVoucherCode, iDay, iMonth, iYear, iHour, iMinute, iSecond, lCurrentPriceLevel, dSaleTotal})
            ' Option Strict is Off, so a mismatched type here would show up as
            ' InvalidCastException at run time rather than as a compile error. The deserializer
            ' builds results(0) from the cUseVoucherResult type declared on this method, so the
            ' two agree as long as the declaration and the CType change together.
            Return CType(results(0),cUseVoucherResult)
        End Function
        
        '''<remarks/>
        Public Function BeginUseVoucher(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' All thirteen arguments are packed in UseVoucher's order. The six time integers carry
            ' the most risk. Swapping iDay and iMonth still compiles, since both are Integer, and
            ' sends day 3 of month 7 as day 7 of month 3.
            Return Me.BeginInvoke("UseVoucher", New Object() {szCompanyCode, szLocation, iTillNo, lClerkID, szVoucherCode, iDay, iMonth, iYear, iHour, iMinute, iSecond, lCurrentPriceLevel, dSaleTotal}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUseVoucher(ByVal asyncResult As System.IAsyncResult) As cUseVoucherResult
            ' The IAsyncResult must come from BeginUseVoucher. One from a different Begin method
            ' would return that operation's reply array, and the CType below would then fail or
            ' convert a value that belongs to another operation.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Nothing here means the reply had no result element. That is separate from any
            ' outcome the returned object would report, so check for Nothing before reading the
            ' voucher outcome.
            Return CType(results(0),cUseVoucherResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/TestCompanyMail", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCompanyMail(ByVal szCompanyCode As String, ByVal szToAddress As String) As cMailResult
            ' szToAddress is forwarded exactly as given. No format check happens on this side.
            Dim results() As Object = Me.Invoke("TestCompanyMail", New Object() {szCompanyCode, szToAddress})
            ' Unless the service raises a fault, the outcome of the test mail can be read only
            ' from the cMailResult object. Nothing here means the reply had no result element at
            ' all.
            Return CType(results(0),cMailResult)
        End Function
        
        '''<remarks/>
        Public Function BeginTestCompanyMail(ByVal szCompanyCode As String, ByVal szToAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' szCompanyCode and szToAddress make up the whole request body. Both are strings, so
            ' passing them in the wrong order compiles and sends the address under the
            ' company-code element.
            Return Me.BeginInvoke("TestCompanyMail", New Object() {szCompanyCode, szToAddress}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTestCompanyMail(ByVal asyncResult As System.IAsyncResult) As cMailResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As with the synchronous TestCompanyMail, handle a Nothing result before reading any
            ' of its fields.
            Return CType(results(0),cMailResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CardDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CardDetails(ByVal lStudentID As Long, ByVal lSchemeNo As Long, ByVal lPoints As Long, ByVal bEnabled As Boolean, ByVal szExpireDate As String) As Boolean
            ' szExpireDate is plain text. No date format is imposed here, so the string the caller
            ' builds is exactly what the service has to parse.
            Dim results() As Object = Me.Invoke("CardDetails", New Object() {lStudentID, lSchemeNo, lPoints, bEnabled, szExpireDate})
            ' bEnabled is sent as its own xs:boolean element among the card fields. The Boolean
            ' returned is a separate value, read from the reply's result element, and tells the
            ' caller nothing about the flag's stored state.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCardDetails(ByVal lStudentID As Long, ByVal lSchemeNo As Long, ByVal lPoints As Long, ByVal bEnabled As Boolean, ByVal szExpireDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' lStudentID, lSchemeNo and lPoints are all Long and sit next to each other. Swapping
            ' two of them compiles and sends each number under the other's element name. For
            ' example, scheme 4 and points 250 passed in reverse arrive as scheme 250 with 4
            ' points.
            Return Me.BeginInvoke("CardDetails", New Object() {lStudentID, lSchemeNo, lPoints, bEnabled, szExpireDate}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCardDetails(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndCardDetails blocks the calling thread until the reply has been decoded. Calling
            ' it from inside the callback given to BeginCardDetails avoids that wait, because the
            ' callback runs only after the request has finished.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CreditBalance", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditBalance(ByVal lStudentID As Long, ByVal lPoints As Long) As Boolean
            ' lPoints is sent with whatever sign it has. This wrapper does not check for negative
            ' or zero values.
            Dim results() As Object = Me.Invoke("CreditBalance", New Object() {lStudentID, lPoints})
            ' Only a Boolean comes back, with no resulting balance. A caller that needs the new
            ' points total has to fetch it through another operation, such as GetCardDetails,
            ' after this one returns True.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCreditBalance(ByVal lStudentID As Long, ByVal lPoints As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' lStudentID and lPoints are both Long. Reversing them compiles and sends a points
            ' value as the student ID, because the position in this array is all that ties each
            ' value to its element.
            Return Me.BeginInvoke("CreditBalance", New Object() {lStudentID, lPoints}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCreditBalance(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CheckCompanyCode", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCompanyCode(ByVal sCompanyCode As String) As Boolean
            ' This parameter is spelled sCompanyCode, while some other operations use
            ' szCompanyCode. Each spelling is the element name the service expects for that
            ' operation, so both must stay as they stand.
            Dim results() As Object = Me.Invoke("CheckCompanyCode", New Object() {sCompanyCode})
            ' The deserializer supplies a boxed Boolean, and CType unboxes it. With Option Strict
            ' Off, this conversion is checked at run time rather than at compile time.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckCompanyCode(ByVal sCompanyCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback passed here may run on a worker thread. Code inside it that updates a
            ' user interface has to marshal back to that interface's thread before touching any
            ' controls.
            Return Me.BeginInvoke("CheckCompanyCode", New Object() {sCompanyCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckCompanyCode(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The conversion matches CheckCompanyCode, so the synchronous and asynchronous paths
            ' give the same Boolean for the same reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetGiftCardDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGiftCardDetails(ByVal sCompanyCode As String, ByVal szCardNo As String) As GiftCardStruct
            ' GetGiftCardDetails and GetGiftCardDetailsv2 are separate operations with separate
            ' SOAP actions and return types. Switching a caller from one to the other changes the
            ' request itself, not just the client signature.
            Dim results() As Object = Me.Invoke("GetGiftCardDetails", New Object() {sCompanyCode, szCardNo})
            ' GiftCardStruct is also the result of CreditGiftCard, CreditGiftCardv2,
            ' CreditGiftCardv3, DebitGiftCard and DebitGiftCardv3. Code that reads a gift card
            ' after any of those calls can share one handler with this lookup.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetGiftCardDetails(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the company code and the card number are sent. Both are String, so swapping
            ' them compiles and sends the card number as the company code.
            Return Me.BeginInvoke("GetGiftCardDetails", New Object() {sCompanyCode, szCardNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetGiftCardDetails(ByVal asyncResult As System.IAsyncResult) As GiftCardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result type matches GetGiftCardDetails, not the v2 structure. Moving a caller to
            ' this asynchronous pair keeps the same handling.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetGiftCardDetailsv2", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGiftCardDetailsv2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String) As GiftCardStructv2
            ' The v2 request adds szLocation and iTillNo between the company code and the card
            ' number. The positional array must keep that order.
            Dim results() As Object = Me.Invoke("GetGiftCardDetailsv2", New Object() {sCompanyCode, szLocation, iTillNo, szCardNo})
            ' The reply is read under the v2 operation's own response element. Nothing comes back
            ' when that element has no result child, so check for it before reading the
            ' GiftCardStructv2 fields.
            Return CType(results(0),GiftCardStructv2)
        End Function
        
        '''<remarks/>
        Public Function BeginGetGiftCardDetailsv2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' iTillNo is the only argument protected by its type. The three String values could be
            ' exchanged with one another without any compile error, each then going out under the
            ' wrong element name.
            Return Me.BeginInvoke("GetGiftCardDetailsv2", New Object() {sCompanyCode, szLocation, iTillNo, szCardNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetGiftCardDetailsv2(ByVal asyncResult As System.IAsyncResult) As GiftCardStructv2
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GiftCardStructv2)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CreditGiftCard", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditGiftCard(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double) As GiftCardStruct
            ' dValueToCredit is written in round-trip form. The service receives exactly the
            ' Double the caller holds, including any binary rounding from earlier arithmetic. For
            ' example, 0.1 + 0.2 is sent as 0.30000000000000004.
            Dim results() As Object = Me.Invoke("CreditGiftCard", New Object() {sCompanyCode, szCardNo, dValueToCredit})
            ' No arithmetic on the balance is done on this side. The credited amount and any
            ' resulting balance come only from the GiftCardStruct that the service returns.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginCreditGiftCard(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Rounding the amount before the call keeps binary noise out of the request. For
            ' example, Math.Round(0.1 + 0.2, 2) gives 0.3, which is sent as 0.3 rather than with
            ' trailing digits.
            Return Me.BeginInvoke("CreditGiftCard", New Object() {sCompanyCode, szCardNo, dValueToCredit}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCreditGiftCard(ByVal asyncResult As System.IAsyncResult) As GiftCardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Callers that start the credit asynchronously read the same GiftCardStruct shape as
            ' the synchronous CreditGiftCard.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetCodes", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodes(ByVal sCompanyCode As String, ByVal szCodeGroup As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CodesStruct()
            ' IsNullable:=false on the return fixes how each array item element is read and must
            ' agree with the service's schema. An absent result element gives Nothing. A result
            ' element with no items gives a zero-length array. Callers should handle both.
            Dim results() As Object = Me.Invoke("GetCodes", New Object() {sCompanyCode, szCodeGroup})
            ' CType converts the whole array reference. It neither copies nor inspects the
            ' elements, so each CodesStruct in the array is exactly the object the deserializer
            ' produced.
            Return CType(results(0),CodesStruct())
        End Function
        
        '''<remarks/>
        Public Function BeginGetCodes(ByVal sCompanyCode As String, ByVal szCodeGroup As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginGetCodes has no attribute on its return type. The reply is still decoded under
            ' the array-item rule declared on GetCodes, because the metadata is found through the
            ' name string "GetCodes".
            Return Me.BeginInvoke("GetCodes", New Object() {sCompanyCode, szCodeGroup}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetCodes(ByVal asyncResult As System.IAsyncResult) As CodesStruct()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Nothing and a zero-length array both mean there is nothing to loop over. Only
            ' Nothing throws, on Length or in For Each, so test for Nothing first.
            Return CType(results(0),CodesStruct())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CreditGiftCardv2", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditGiftCardv2(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long) As GiftCardStruct
            ' lIssueReasonCode, lPluNo and lClerkNo go as xs:long, after szLocation, in this exact
            ' order.
            Dim results() As Object = Me.Invoke("CreditGiftCardv2", New Object() {sCompanyCode, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo})
            ' v2 sends seven values where CreditGiftCard sends three. Moving a caller between the
            ' two therefore changes what the request carries, not only which method is called.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginCreditGiftCardv2(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' lPluNo and lClerkNo are both Long and sit next to each other at the end. Swapping
            ' them compiles and sends a PLU number of 1001 as clerk 1001. lIssueReasonCode, also a
            ' Long, is kept apart from them only by szLocation.
            Return Me.BeginInvoke("CreditGiftCardv2", New Object() {sCompanyCode, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCreditGiftCardv2(ByVal asyncResult As System.IAsyncResult) As GiftCardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CreditGiftCardv3", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreditGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean) As GiftCardStruct
            ' In v3, iTillNo is inserted second as an xs:int and bRefund is added last. Any
            ' reordering of the array without the signature sends values under the wrong element
            ' names.
            Dim results() As Object = Me.Invoke("CreditGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo, bRefund})
            ' Compared with v2, v3 adds only iTillNo and bRefund. The other seven fields keep
            ' their v2 order, with the till placed directly after the company code.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginCreditGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' bRefund is boxed last. Setting it to True changes only that one element. The wrapper
            ' does not change the sign of dValueToCredit for a refund, so the amount goes out
            ' exactly as passed.
            Return Me.BeginInvoke("CreditGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToCredit, lIssueReasonCode, szLocation, lPluNo, lClerkNo, bRefund}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCreditGiftCardv3(ByVal asyncResult As System.IAsyncResult) As GiftCardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The v3 result is the same GiftCardStruct type as the earlier credits, so callers can
            ' keep the reading code they already use.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/DebitGiftCard", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DebitGiftCard(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String) As GiftCardStruct
            ' Here the location element is named szLocationCode, while the credit operations use
            ' szLocation. The names are per operation and not interchangeable.
            Dim results() As Object = Me.Invoke("DebitGiftCard", New Object() {sCompanyCode, szCardNo, dValueToDebit, szLocationCode})
            ' dValueToDebit is sent exactly as passed, whether positive or negative. The wrapper
            ' neither flips its sign nor compares it with any balance before sending.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginDebitGiftCard(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Double fixes only its own position. szCardNo and szLocationCode are both
            ' strings, so exchanging them compiles and sends each under the other's element name.
            Return Me.BeginInvoke("DebitGiftCard", New Object() {sCompanyCode, szCardNo, dValueToDebit, szLocationCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDebitGiftCard(ByVal asyncResult As System.IAsyncResult) As GiftCardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/DebitGiftCardv3", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DebitGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean) As GiftCardStruct
            ' This operation names the clerk lClerkID, while CreditGiftCardv3 uses lClerkNo. Each
            ' name is what its own operation expects on the wire.
            Dim results() As Object = Me.Invoke("DebitGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToDebit, szLocationCode, lClerkID, bRefund})
            ' Compared with DebitGiftCard, v3 inserts iTillNo second and adds lClerkID and bRefund
            ' after szLocationCode.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginDebitGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Seven values go in the order company, till, card, amount, location, clerk and refund
            ' flag. As in CreditGiftCardv3, the till is sent as xs:int.
            Return Me.BeginInvoke("DebitGiftCardv3", New Object() {sCompanyCode, iTillNo, szCardNo, dValueToDebit, szLocationCode, lClerkID, bRefund}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndDebitGiftCardv3(ByVal asyncResult As System.IAsyncResult) As GiftCardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same GiftCardStruct conversion applies, so a debit result is read exactly as a
            ' synchronous one would be.
            Return CType(results(0),GiftCardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetAllCardRecords", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCardRecords(ByVal sCompanyCode As String) As SmallCardReturnStruct
            ' All records come back wrapped in one SmallCardReturnStruct, not as a bare array. A
            ' missing reply element gives Nothing.
            Dim results() As Object = Me.Invoke("GetAllCardRecords", New Object() {sCompanyCode})
            ' SmallCardReturnStruct is one object, so the records have to be read from its
            ' members. Nothing here means the reply had no result element, not necessarily that
            ' there are no cards.
            Return CType(results(0),SmallCardReturnStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllCardRecords(ByVal sCompanyCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Only the company code is sent, so every call asks for the full set of records. For
            ' paging, GetAllCardRecordsV2 takes lAfterID and lGetCount.
            Return Me.BeginInvoke("GetAllCardRecords", New Object() {sCompanyCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllCardRecords(ByVal asyncResult As System.IAsyncResult) As SmallCardReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SmallCardReturnStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetAllCardRecordsV2", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllCardRecordsV2(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long) As SmallCardReturnStruct
            ' The V here is a capital letter, unlike the gift-card v2 methods. The method name and
            ' the string must match exactly. lAfterID and lGetCount are passed on unchecked, so
            ' zero or negative values reach the service as given.
            Dim results() As Object = Me.Invoke("GetAllCardRecordsV2", New Object() {sCompanyCode, lAfterID, lGetCount})
            ' lAfterID and lGetCount are two adjacent Long values. Passing them reversed compiles.
            ' For example, a request meant as after ID 500 with count 100 would go out as after ID
            ' 100 with count 500.
            Return CType(results(0),SmallCardReturnStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllCardRecordsV2(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The asynchronous V2 call sends the same three elements. The name string keeps the
            ' capital V, so that the metadata stored under GetAllCardRecordsV2 is found.
            Return Me.BeginInvoke("GetAllCardRecordsV2", New Object() {sCompanyCode, lAfterID, lGetCount}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllCardRecordsV2(ByVal asyncResult As System.IAsyncResult) As SmallCardReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing result here has the same meaning as in GetAllCardRecordsV2 and needs the
            ' same check before the members are read.
            Return CType(results(0),SmallCardReturnStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetAllSchemeRecords", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSchemeRecords(ByVal sCompanyCode As String) As SmallSchemeReturnStruct
            ' Only the company code is sent. The scheme set returned is not narrowed by location
            ' or till.
            Dim results() As Object = Me.Invoke("GetAllSchemeRecords", New Object() {sCompanyCode})
            ' The result is one SmallSchemeReturnStruct, decoded as a whole. Any scheme list lives
            ' inside it, so there is no array at this level to test for zero length.
            Return CType(results(0),SmallSchemeReturnStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllSchemeRecords(ByVal sCompanyCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllSchemeRecords", New Object() {sCompanyCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllSchemeRecords(ByVal asyncResult As System.IAsyncResult) As SmallSchemeReturnStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Check the returned object for Nothing, exactly as with the synchronous
            ' GetAllSchemeRecords.
            Return CType(results(0),SmallSchemeReturnStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetAllSchemeCardRanges", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSchemeCardRanges(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As SmallLoyaltyCardRangeStruct
            ' Location and till are sent alongside the company code. The ranges come back inside a
            ' single SmallLoyaltyCardRangeStruct.
            Dim results() As Object = Me.Invoke("GetAllSchemeCardRanges", New Object() {sCompanyCode, szLocation, iTillNo})
            ' iTillNo goes as xs:int after szLocation. sCompanyCode and szLocation are both
            ' strings and can be exchanged by mistake without a compile error.
            Return CType(results(0),SmallLoyaltyCardRangeStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllSchemeCardRanges(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three values are captured when this array is built. The ranges are available
            ' only after EndGetAllSchemeCardRanges decodes the reply.
            Return Me.BeginInvoke("GetAllSchemeCardRanges", New Object() {sCompanyCode, szLocation, iTillNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllSchemeCardRanges(ByVal asyncResult As System.IAsyncResult) As SmallLoyaltyCardRangeStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SmallLoyaltyCardRangeStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetCustomerDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomerDetails(ByVal sCompanyCode As String, ByVal lCustomerNo As Long) As CustomerStruct
            ' A customer number the service does not know still returns normally unless the
            ' service raises a fault. Check the returned object for Nothing.
            Dim results() As Object = Me.Invoke("GetCustomerDetails", New Object() {sCompanyCode, lCustomerNo})
            ' lCustomerNo is a Long, so a customer number above the Integer range, such as
            ' 3000000000, passes through unchanged. The conversion on the result is a plain
            ' reference cast.
            Return CType(results(0),CustomerStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetCustomerDetails(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginGetCustomerDetails returns as soon as the request has started. The
            ' CustomerStruct exists only once EndGetCustomerDetails has decoded the reply.
            Return Me.BeginInvoke("GetCustomerDetails", New Object() {sCompanyCode, lCustomerNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetCustomerDetails(ByVal asyncResult As System.IAsyncResult) As CustomerStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CustomerStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/UpdateCustomerDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomerDetails(ByVal sCompanyCode As String, ByVal stCustomer As CustomerStruct, ByVal szCardNo As String) As Boolean
            ' stCustomer is serialized in full when the call is made. Changes to the object after
            ' Invoke returns are not sent. szCardNo goes as a separate element after the customer.
            Dim results() As Object = Me.Invoke("UpdateCustomerDetails", New Object() {sCompanyCode, stCustomer, szCardNo})
            ' Only True or False comes back. The stored customer record is not returned, so a
            ' caller that needs the saved copy has to call GetCustomerDetails afterwards.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateCustomerDetails(ByVal sCompanyCode As String, ByVal stCustomer As CustomerStruct, ByVal szCardNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Leave stCustomer unchanged until EndUpdateCustomerDetails returns. Otherwise the
            ' result depends on exactly when the asynchronous request is written.
            Return Me.BeginInvoke("UpdateCustomerDetails", New Object() {sCompanyCode, stCustomer, szCardNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateCustomerDetails(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetSearchFields", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSearchFields(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As cSearchOptions()
            ' The element type returned here is the same cSearchOptions used by CustomerSearch's
            ' criteria array.
            Dim results() As Object = Me.Invoke("GetSearchFields", New Object() {szCompanyCode, szLocation, iTillNo})
            ' No array-item rule is declared on this return, unlike GetCodes. The items are read
            ' under the serializer's default handling for cSearchOptions elements.
            Return CType(results(0),cSearchOptions())
        End Function
        
        '''<remarks/>
        Public Function BeginGetSearchFields(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSearchFields", New Object() {szCompanyCode, szLocation, iTillNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetSearchFields(ByVal asyncResult As System.IAsyncResult) As cSearchOptions()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' An absent result element gives Nothing here rather than an empty array, so test for
            ' Nothing before iterating the search fields.
            Return CType(results(0),cSearchOptions())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/CustomerSearch", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CustomerSearch(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions) As cCustomerSearchRec()
            ' arrSearchCriteria is sent as one array element holding every criterion. An empty
            ' array still produces the wrapper element with no items.
            Dim results() As Object = Me.Invoke("CustomerSearch", New Object() {szCompanyCode, szLocation, iTillNo, arrSearchCriteria})
            ' The array is the whole result of a single call. No paging argument is sent, unlike
            ' GetAllCardRecordsV2.
            Return CType(results(0),cCustomerSearchRec())
        End Function
        
        '''<remarks/>
        Public Function BeginCustomerSearch(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The criteria array is read when the request is written, so keep its contents
            ' unchanged until EndCustomerSearch returns.
            Return Me.BeginInvoke("CustomerSearch", New Object() {szCompanyCode, szLocation, iTillNo, arrSearchCriteria}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCustomerSearch(ByVal asyncResult As System.IAsyncResult) As cCustomerSearchRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The array conversion is a reference cast. Nothing and zero-length results need the
            ' same checks as for the synchronous CustomerSearch.
            Return CType(results(0),cCustomerSearchRec())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/AddNewCard", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddNewCard(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String) As NewCardAddedStruct
            ' The element order is company, location, customer, card, PLU value, scheme, sign-up
            ' code. dPLUValue uses round-trip Double formatting, like the gift-card values.
            Dim results() As Object = Me.Invoke("AddNewCard", New Object() {sCompanyCode, szLocation, lCustomer, szCardNo, dPLUValue, lUsedSchemeNo, szSignUpCode})
            ' The NewCardAddedStruct is the only report of the new card. If the result is Nothing,
            ' the reply had no result element, so this call alone cannot show that the card
            ' exists.
            Return CType(results(0),NewCardAddedStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginAddNewCard(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' lCustomer and lUsedSchemeNo are both Long and can be swapped without a compile
            ' error. For example, customer 42 on scheme 7 passed in reverse would go out as
            ' customer 7 with scheme 42.
            Return Me.BeginInvoke("AddNewCard", New Object() {sCompanyCode, szLocation, lCustomer, szCardNo, dPLUValue, lUsedSchemeNo, szSignUpCode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddNewCard(ByVal asyncResult As System.IAsyncResult) As NewCardAddedStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The asynchronous result uses the same NewCardAddedStruct conversion, so a Nothing
            ' check is needed here too.
            Return CType(results(0),NewCardAddedStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/TopUpCashByCard", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TopUpCashByCard(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double) As RedeemStruct
            ' The till number is a Long here, so it goes as xs:long, while most other operations
            ' send iTillNo as xs:int. The parameter types must stay as they are for each
            ' operation.
            Dim results() As Object = Me.Invoke("TopUpCashByCard", New Object() {sCompanyCode, sLocation, lTill, szCardNo, dCashVal})
            ' RedeemStruct is also returned by UsePoints and by the PosLink and StockLink points
            ' operations, so one reader can handle a top-up result and a points result alike.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginTopUpCashByCard(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' lTill is boxed as a Long. A till value of 7 still serializes as 7. Only the schema
            ' type it claims differs from the Integer tills used elsewhere.
            Return Me.BeginInvoke("TopUpCashByCard", New Object() {sCompanyCode, sLocation, lTill, szCardNo, dCashVal}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTopUpCashByCard(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As with TopUpCashByCard, the RedeemStruct may be Nothing when the reply has no
            ' result element.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/TopUpCash", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TopUpCash(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double) As Boolean
            ' This operation identifies the account by customer number only. No card number or
            ' location goes with it.
            Dim results() As Object = Me.Invoke("TopUpCash", New Object() {sCompanyCode, lCustomer, dCashVal})
            ' This returns a Boolean, while TopUpCashByCard returns a RedeemStruct. It therefore
            ' reports success or failure but no resulting values.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginTopUpCash(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The array is typed Object, so the compiler does not check it against the signature.
            ' A value placed where another type is expected, such as the Double in the Long
            ' position, fails only when the request is written.
            Return Me.BeginInvoke("TopUpCash", New Object() {sCompanyCode, lCustomer, dCashVal}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndTopUpCash(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A missing result converts to False here, the same as in the synchronous TopUpCash.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetCardDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String) As CardStruct
            ' Only company code and card number are sent, with no business date or location.
            Dim results() As Object = Me.Invoke("GetCardDetails", New Object() {sCompanyCode, sCardNo})
            ' CardStruct is the result of all five single-card lookups in this class:
            ' GetCardDetails, PosLinkGetCardDetails, StockLinkGetCardDetails,
            ' PosLinkGetCardDetailsV2 and PosLinkGetCardDetailsV3. Handling written for one
            ' applies to the others.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' sCompanyCode and sCardNo are both strings. Reversing them compiles and sends the
            ' company code as the card number.
            Return Me.BeginInvoke("GetCardDetails", New Object() {sCompanyCode, sCardNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetCardDetails(ByVal asyncResult As System.IAsyncResult) As CardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkGetCardDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As CardStruct
            ' The business date goes as separate day, month and year integers. None is validated
            ' before sending.
            Dim results() As Object = Me.Invoke("PosLinkGetCardDetails", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear})
            ' Compared with GetCardDetails, this operation adds the business day, month and year
            ' after the card number.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkGetCardDetails(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' For example, business day 5 of month 11 goes as iBusDay 5 and iBusMonth 11.
            ' Exchanging the two still compiles and sends day 11 of month 5.
            Return Me.BeginInvoke("PosLinkGetCardDetails", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkGetCardDetails(ByVal asyncResult As System.IAsyncResult) As CardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The result is converted as in PosLinkGetCardDetails, so the same Nothing check
            ' applies.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/StockLinkGetCardDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockLinkGetCardDetails(ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As CardStruct
            ' The StockLink operations send no company code. Their request elements contain only
            ' the card and date fields.
            Dim results() As Object = Me.Invoke("StockLinkGetCardDetails", New Object() {sCardNo, iBusDay, iBusMonth, iBusYear})
            ' The array begins with the card number and holds four values, one fewer than
            ' PosLinkGetCardDetails. Copying that operation's array here would shift every
            ' element.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginStockLinkGetCardDetails(ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockLinkGetCardDetails", New Object() {sCardNo, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndStockLinkGetCardDetails(ByVal asyncResult As System.IAsyncResult) As CardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The asynchronous StockLink lookup returns the same CardStruct type as its
            ' synchronous form.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkGetCardDetailsV3", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGetCardDetailsV3(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean) As CardStruct
            ' V3 adds location, till and bAllowAddCardIfNotFound after the card number. Its
            ' position in the class before V2 does not matter, because each call is found by name.
            Dim results() As Object = Me.Invoke("PosLinkGetCardDetailsV3", New Object() {sCompanyCode, sCardNo, szLocation, iTillNo, iBusDay, iBusMonth, iBusYear, bAllowAddCardIfNotFound})
            ' bAllowAddCardIfNotFound goes last as xs:boolean. The wrapper passes it through and
            ' returns the same CardStruct type whether the flag is set or not.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkGetCardDetailsV3(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Eight values go in the order company, card, location, till, day, month, year and
            ' flag. iTillNo and the three date integers are all Integer, so swapping any two of
            ' them compiles silently.
            Return Me.BeginInvoke("PosLinkGetCardDetailsV3", New Object() {sCompanyCode, sCardNo, szLocation, iTillNo, iBusDay, iBusMonth, iBusYear, bAllowAddCardIfNotFound}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkGetCardDetailsV3(ByVal asyncResult As System.IAsyncResult) As CardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The V3 result is read with the same CardStruct conversion as the other lookups.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkGetCardDetailsV2", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGetCardDetailsV2(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As CardStruct
            ' V2 has the same parameter list as PosLinkGetCardDetails but a different operation
            ' name and SOAP action.
            Dim results() As Object = Me.Invoke("PosLinkGetCardDetailsV2", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear})
            ' V2 and the original take identical arguments. The name string passed to Invoke is
            ' the only difference in this call, and it selects the SOAP action that is sent.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkGetCardDetailsV2(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkGetCardDetailsV2", New Object() {sCompanyCode, sCardNo, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkGetCardDetailsV2(ByVal asyncResult As System.IAsyncResult) As CardStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same conversion as PosLinkGetCardDetailsV2, including Nothing for a missing result
            ' element.
            Return CType(results(0),CardStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetLoyaltyScheme", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLoyaltyScheme(ByVal sCompanyCode As String, ByVal lSchemeNo As Long) As SchemeStruct
            ' A scheme number the service does not hold gives Nothing or an empty SchemeStruct,
            ' depending on the reply. Test before use.
            Dim results() As Object = Me.Invoke("GetLoyaltyScheme", New Object() {sCompanyCode, lSchemeNo})
            ' lSchemeNo is sent as xs:long. CardDetails and PosLinkGainPointsV3 send scheme
            ' numbers under the same parameter name, also as Long.
            Return CType(results(0),SchemeStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginGetLoyaltyScheme(ByVal sCompanyCode As String, ByVal lSchemeNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLoyaltyScheme", New Object() {sCompanyCode, lSchemeNo}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetLoyaltyScheme(ByVal asyncResult As System.IAsyncResult) As SchemeStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The asynchronous path needs the same test on the SchemeStruct before use.
            Return CType(results(0),SchemeStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/UsePoints", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UsePoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long) As RedeemStruct
            ' Both amounts go as Doubles and lBonusPoints as xs:long. dCashTotalRedeemed comes
            ' before dCashTotalSpent, and swapping their positions would send each amount under
            ' the other's name.
            Dim results() As Object = Me.Invoke("UsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints})
            ' The returned RedeemStruct is the only account of what the request did. No balance is
            ' worked out from dCashTotalRedeemed or dCashTotalSpent on this side.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginUsePoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' For example, 5.0 redeemed and 20.0 spent, passed in reverse, compile and go out as
            ' 20.0 redeemed and 5.0 spent.
            Return Me.BeginInvoke("UsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUsePoints(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkUsePoints", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkUsePoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' This has the same fields as UsePoints with the business day, month and year appended
            ' in that order.
            Dim results() As Object = Me.Invoke("PosLinkUsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear})
            ' With nine positional values, the three trailing Integer date fields are the easiest
            ' to misorder, because any order of them compiles.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkUsePoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkUsePoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkUsePoints(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkUsePointsV2", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkUsePointsV2(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' V2 drops dCashTotalSpent and lBonusPoints but keeps lCustomerNo.
            Dim results() As Object = Me.Invoke("PosLinkUsePointsV2", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear})
            ' V2 carries only the redeemed amount as money. A caller moving from PosLinkUsePoints
            ' has to drop the spent total and bonus points from the array as well as from the
            ' signature.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkUsePointsV2(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkUsePointsV2", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkUsePointsV2(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkUsePointsV3", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkUsePointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' V3 drops lCustomerNo as well, so the card number alone identifies the account in
            ' this request.
            Dim results() As Object = Me.Invoke("PosLinkUsePointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear})
            ' Six values are sent: company, card, redeemed amount and the three date integers.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkUsePointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkUsePointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkUsePointsV3(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/StockLinkUsePoints", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockLinkUsePoints(ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' There is no company code here. Only card, amount and business date are sent.
            Dim results() As Object = Me.Invoke("StockLinkUsePoints", New Object() {szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear})
            ' szCardNo comes first because there is no company element. The amount and date follow
            ' in the same order as in PosLinkUsePointsV3.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginStockLinkUsePoints(ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockLinkUsePoints", New Object() {szCardNo, dCashTotalRedeemed, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndStockLinkUsePoints(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkGainPoints", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGainPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' Only the amount spent and bonus points are sent for earning. No redeemed amount goes
            ' with it.
            Dim results() As Object = Me.Invoke("PosLinkGainPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear})
            ' lBonusPoints goes as its own xs:long element next to dCashTotalSpent. The bonus is
            ' not added into the spend amount on this side.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkGainPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkGainPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkGainPoints(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkGainPointsV2", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGainPointsV2(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
            ' V2 drops lCustomerNo, so the card number alone identifies the account.
            Dim results() As Object = Me.Invoke("PosLinkGainPointsV2", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear})
            ' V2 sends seven values. With lCustomerNo gone, szCardNo moves to second place,
            ' directly after the company code.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkGainPointsV2(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkGainPointsV2", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkGainPointsV2(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkGainPointsV3", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkGainPointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String) As RedeemStruct
            ' V3 appends lSchemeNo, bOffLineLoyaltyScheme and szLocation after the business date.
            ' Location is last here, not near the front as in other operations.
            Dim results() As Object = Me.Invoke("PosLinkGainPointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, lSchemeNo, bOffLineLoyaltyScheme, szLocation})
            ' Ten values are sent, with szLocation last. sCompanyCode and szLocation are both
            ' strings, so moving location forward as in other operations would compile but send it
            ' under the wrong name.
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkGainPointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkGainPointsV3", New Object() {sCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iBusDay, iBusMonth, iBusYear, lSchemeNo, bOffLineLoyaltyScheme, szLocation}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkGainPointsV3(ByVal asyncResult As System.IAsyncResult) As RedeemStruct
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),RedeemStruct)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/UpdateLoyaltyPoints", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLoyaltyPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dAwardedPoints As Double) As Boolean
            ' dAwardedPoints is a Double, unlike the Long point counts elsewhere. Fractional
            ' values are sent as given.
            Dim results() As Object = Me.Invoke("UpdateLoyaltyPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dAwardedPoints})
            ' For example, an award of 12.5 points goes out as 12.5. The Boolean result does not
            ' include the new points total.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdateLoyaltyPoints(ByVal sCompanyCode As String, ByVal lCustomerNo As Long, ByVal szCardNo As String, ByVal dAwardedPoints As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateLoyaltyPoints", New Object() {sCompanyCode, lCustomerNo, szCardNo, dAwardedPoints}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdateLoyaltyPoints(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/ChangeScheme", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeScheme(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal lNewScheme As Long) As Boolean
            ' lNewScheme is forwarded unchecked. The Boolean result is False also when the reply
            ' carries no result.
            Dim results() As Object = Me.Invoke("ChangeScheme", New Object() {sCompanyCode, sCardNo, lNewScheme})
            ' Only success or failure comes back. The new scheme's details can be fetched with
            ' GetLoyaltyScheme using the same number.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginChangeScheme(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal lNewScheme As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ChangeScheme", New Object() {sCompanyCode, sCardNo, lNewScheme}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndChangeScheme(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetUpdated_Customers", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CustomerStruct()
            ' The underscore is part of the operation name and must stay in both the method name
            ' and the string. Items are read without nil entries, as set by IsNullable:=false.
            Dim results() As Object = Me.Invoke("GetUpdated_Customers", New Object() {sCompanyCode, szMasterLocation})
            ' szMasterLocation is the second element, sent as plain text. The array holds whole
            ' CustomerStruct items, the same type GetCustomerDetails returns for a single
            ' customer.
            Return CType(results(0),CustomerStruct())
        End Function
        
        '''<remarks/>
        Public Function BeginGetUpdated_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdated_Customers", New Object() {sCompanyCode, szMasterLocation}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUpdated_Customers(ByVal asyncResult As System.IAsyncResult) As CustomerStruct()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CustomerStruct())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetPending_Customers", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPending_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CustomerStruct()
            ' This has the same shape as GetUpdated_Customers but is a separate operation. An
            ' absent result gives Nothing, and an empty one a zero-length array.
            Dim results() As Object = Me.Invoke("GetPending_Customers", New Object() {sCompanyCode, szMasterLocation})
            ' Nothing and a zero-length array need separate handling. Iterating Nothing throws
            ' NullReferenceException, while a zero-length array simply runs no iterations.
            Return CType(results(0),CustomerStruct())
        End Function
        
        '''<remarks/>
        Public Function BeginGetPending_Customers(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetPending_Customers", New Object() {sCompanyCode, szMasterLocation}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetPending_Customers(ByVal asyncResult As System.IAsyncResult) As CustomerStruct()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CustomerStruct())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetUpdated_PendingRewards", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_PendingRewards(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> PendingRewardsStruct()
            ' The result is an array of PendingRewardsStruct, read under the same item rule as the
            ' other GetUpdated_ lists.
            Dim results() As Object = Me.Invoke("GetUpdated_PendingRewards", New Object() {sCompanyCode, szMasterLocation})
            ' PendingRewardsStruct is used only by this operation in this class. The array
            ' conversion is a reference cast with no check on each item.
            Return CType(results(0),PendingRewardsStruct())
        End Function
        
        '''<remarks/>
        Public Function BeginGetUpdated_PendingRewards(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdated_PendingRewards", New Object() {sCompanyCode, szMasterLocation}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUpdated_PendingRewards(ByVal asyncResult As System.IAsyncResult) As PendingRewardsStruct()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),PendingRewardsStruct())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetUpdated_Cards", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_Cards(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CardStruct()
            ' Card changes come back as full CardStruct items, the same type the single-card
            ' lookups return.
            Dim results() As Object = Me.Invoke("GetUpdated_Cards", New Object() {sCompanyCode, szMasterLocation})
            ' A Nothing result means the reply had no result element. A zero-length array means
            ' the reply held the element with no items.
            Return CType(results(0),CardStruct())
        End Function
        
        '''<remarks/>
        Public Function BeginGetUpdated_Cards(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdated_Cards", New Object() {sCompanyCode, szMasterLocation}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUpdated_Cards(ByVal asyncResult As System.IAsyncResult) As CardStruct()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CardStruct())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetUpdated_Schemes", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdated_Schemes(ByVal sCompanyCode As String, ByVal szMasterLocation As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> SchemeStruct()
            ' Scheme changes come back as full SchemeStruct items, the same type GetLoyaltyScheme
            ' returns.
            Dim results() As Object = Me.Invoke("GetUpdated_Schemes", New Object() {sCompanyCode, szMasterLocation})
            ' The scheme array is converted by reference, so each SchemeStruct is the object the
            ' deserializer created.
            Return CType(results(0),SchemeStruct())
        End Function
        
        '''<remarks/>
        Public Function BeginGetUpdated_Schemes(ByVal sCompanyCode As String, ByVal szMasterLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUpdated_Schemes", New Object() {sCompanyCode, szMasterLocation}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetUpdated_Schemes(ByVal asyncResult As System.IAsyncResult) As SchemeStruct()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SchemeStruct())
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/UpdatePlus", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As PluStruct) As Boolean
            ' The XmlArrayItem attribute on arrLines sits on this synchronous method only.
            ' BeginUpdatePlus uses the same metadata, looked up by the name "UpdatePlus", so both
            ' write the lines identically. The whole array travels in one request.
            Dim results() As Object = Me.Invoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrLines})
            ' One Boolean covers the whole array. For example, 200 lines yield one result, not
            ' 200, so a caller that needs an outcome for each line has to send smaller batches.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginUpdatePlus(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal arrLines() As PluStruct, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' arrLines is held in the array by reference and read when the request is written.
            ' Keep it unchanged until EndUpdatePlus returns.
            Return Me.BeginInvoke("UpdatePlus", New Object() {sCompanyCode, szLocation, arrLines}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndUpdatePlus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/AddTransactionDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As TRANS_DETAIL_STRUCT) As Boolean
            ' The header and every line travel in one request, and the single Boolean covers the
            ' whole batch. A False gives no indication of which line the service objected to.
            Dim results() As Object = Me.Invoke("AddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines})
            ' objHeader and arrLines are written as separate sibling elements after the company
            ' code. The lines are not nested inside the header.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginAddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddTransactionDetails(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetNearestStore", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNearestStore(ByVal szCompanyCode As String, ByVal sPostcode As String) As cNearestStoreResult
            ' sPostcode is sent exactly as typed. Spacing and case are not normalised here.
            Dim results() As Object = Me.Invoke("GetNearestStore", New Object() {szCompanyCode, sPostcode})
            ' cNearestStoreResult comes back as decoded. No distance or store choice is worked out
            ' on this side.
            Return CType(results(0),cNearestStoreResult)
        End Function
        
        '''<remarks/>
        Public Function BeginGetNearestStore(ByVal szCompanyCode As String, ByVal sPostcode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetNearestStore", New Object() {szCompanyCode, sPostcode}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetNearestStore(ByVal asyncResult As System.IAsyncResult) As cNearestStoreResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cNearestStoreResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/AddressFromPostCode", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddressFromPostCode(ByVal szCompanyCode As String, ByVal szPostCode As String, ByVal szUserIP As String) As cGetAddressResult
            ' szUserIP is forwarded as given, with no format check on this side.
            Dim results() As Object = Me.Invoke("AddressFromPostCode", New Object() {szCompanyCode, szPostCode, szUserIP})
            ' szUserIP is last. Because all three arguments are strings, any mistake in their
            ' order compiles and could, for example, send the postcode as the IP.
            Return CType(results(0),cGetAddressResult)
        End Function
        
        '''<remarks/>
        Public Function BeginAddressFromPostCode(ByVal szCompanyCode As String, ByVal szPostCode As String, ByVal szUserIP As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddressFromPostCode", New Object() {szCompanyCode, szPostCode, szUserIP}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddressFromPostCode(ByVal asyncResult As System.IAsyncResult) As cGetAddressResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cGetAddressResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/GetAddressFromPostCode", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAddressFromPostCode(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean) As cAddressResult
            ' This operation takes no company code. bLngLatOnly is sent as xs:boolean.
            Dim results() As Object = Me.Invoke("GetAddressFromPostCode", New Object() {szPostCode, bLngLatOnly})
            ' The same postcode can be sent here and to AddressFromPostCode, but the two
            ' operations return different types, cAddressResult and cGetAddressResult.
            Return CType(results(0),cAddressResult)
        End Function
        
        '''<remarks/>
        Public Function BeginGetAddressFromPostCode(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAddressFromPostCode", New Object() {szPostCode, bLngLatOnly}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAddressFromPostCode(ByVal asyncResult As System.IAsyncResult) As cAddressResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cAddressResult)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/PosLinkAddTransactionDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PosLinkAddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
            ' The business date is followed by hour and minute only. No seconds are sent, unlike
            ' UseVoucher.
            Dim results() As Object = Me.Invoke("PosLinkAddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute})
            ' The header and lines come before the date and time integers. For example, a sale at
            ' 14:05:30 goes as iHour 14 and iMinute 5, and the 30 seconds are dropped.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginPosLinkAddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("PosLinkAddTransactionDetails", New Object() {sCompanyCode, objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndPosLinkAddTransactionDetails(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.tellerio-systems.co.uk/LoyaltyWebService/StockLinkAddTransactionDetails", RequestNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", ResponseNamespace:="http://www.tellerio-systems.co.uk/LoyaltyWebService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockLinkAddTransactionDetails(ByVal objHeader As TRANS_HEADER_STRUCT, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
            ' There is no company code in this request. The header, lines, business date, hour and
            ' minute make up the whole element.
            Dim results() As Object = Me.Invoke("StockLinkAddTransactionDetails", New Object() {objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute})
            ' Seven values are sent, starting with the header object rather than a company code.
            ' arrLines keeps the array-item rule through the attribute declared on this method's
            ' parameter.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Function BeginStockLinkAddTransactionDetails(ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockLinkAddTransactionDetails", New Object() {objHeader, arrLines, iBusDay, iBusMonth, iBusYear, iHour, iMinute}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndStockLinkAddTransactionDetails(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' A fault from the service surfaces here as SoapException. A missing result converts
            ' to False, as with the synchronous call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The conversion is the same as in StockLinkAddTransactionDetails, so both paths give
            ' the same Boolean for the same reply.
            Return CType(results(0),Boolean)
        End Function
    End Class
End Namespace
