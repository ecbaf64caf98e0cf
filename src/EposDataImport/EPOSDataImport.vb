Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EposDataImport

    ''' <summary>
    ''' Each operation has three members: a blocking call, a Begin that starts it, and an End that
    ''' collects it. Only the blocking member carries the SOAP attribute. The base class finds the
    ''' operation by the name string given to Invoke or BeginInvoke and serializes against that
    ''' member's parameter list. Renaming the blocking method without changing the string, or the
    ''' other way round, breaks all three members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="EPOSDataImportSoap", [Namespace]:="http://server1.vendor.example/")>  _
    Public Class EPOSDataImport
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Sets the endpoint, nothing else. Timeout, proxy and credentials keep the base class
        ''' defaults unless the caller sets them.
        ''' </summary>
        Public Sub New()
            ' MyBase.New must be the first statement in a VB constructor. It runs the
            ' SoapHttpClientProtocol constructor, so the base class settings exist before Url is
            ' assigned. Any other setup added to this constructor has to come after it.
            MyBase.New
            ' This is only the default endpoint. Url is a public property of the base class, so a
            ' caller can point the proxy elsewhere after construction and before the first call.
            Me.Url = "http://server1.vendor.example/EposDataImport/EPOSDataImport.asmx"
        End Sub

        ''' <summary>
        ''' Document/literal, wrapped. The request body is one DeletePreSales element in the service
        ''' namespace, with one child element per parameter, named after the VB parameter. Renaming
        ''' a parameter therefore changes the message itself. The first string is sent as the
        ''' SOAPAction header and must stay paired with the operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/DeletePreSales", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeletePreSales(ByVal szCompanyCode As String, ByVal szBookingRef As String) As cPreSalesBookingResult
            ' The object array is bound to the parameters of DeletePreSales by position, not by
            ' name. Its order must follow the declaration exactly. Two swapped strings would still
            ' compile and would be sent under each other's element names.
            Dim results() As Object = Me.Invoke("DeletePreSales", New Object() {szCompanyCode, szBookingRef})
            ' The deserializer builds results(0) as the declared return type. With Option Strict
            ' Off this CType is a run-time conversion that only restates that type.
            Return CType(results(0),cPreSalesBookingResult)
        End Function

        ''' <summary>
        ''' Starts DeletePreSales without blocking. The Object array repeats the blocking call's two
        ''' strings in the same order. BeginInvoke finds the operation by the string DeletePreSales
        ''' and serializes against that method's parameter list, not this one's. The matching result
        ''' comes from EndDeletePreSales, given the IAsyncResult returned here.
        ''' </summary>
        Public Function BeginDeletePreSales(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns without waiting for the reply. callback may be Nothing when the caller waits
            ' on the IAsyncResult instead. asyncState comes back unchanged as AsyncState.
            Return Me.BeginInvoke("DeletePreSales", New Object() {szCompanyCode, szBookingRef}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Yields the same cPreSalesBookingResult that DeletePreSales would return for the same
        ''' request; only the wait moves here. If a callback was given to BeginDeletePreSales,
        ''' calling this inside that callback finds the reply already arrived.
        ''' </summary>
        Public Function EndDeletePreSales(ByVal asyncResult As System.IAsyncResult) As cPreSalesBookingResult
            ' EndInvoke blocks until the reply arrives. A SOAP fault or transport error from the
            ' call is raised here, not in Begin. Pass only an IAsyncResult returned by
            ' BeginDeletePreSales; one from another operation yields a result array that the cast
            ' below does not expect.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' DeletePreSales has no ByRef parameters, so the reply array holds only the return
            ' value and slot 0 is the only one read.
            Return CType(results(0),cPreSalesBookingResult)
        End Function

        ''' <summary>
        ''' This is one of two operations here with a ByRef parameter; ListPreSales is the other.
        ''' bFinalize is written as true or false. lClerkID is a Long, which holds values up to
        ''' 9,223,372,036,854,775,807, while iTillNo is an Integer that stops at 2,147,483,647. The
        ''' two are separate elements, and each type is part of the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/GetPreSalesBooking", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPreSalesBooking(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByRef objResult As cPreSalesBookingResult) As cPreSalesDetail()
            ' objResult is ByRef, so its current value is sent in the request as well as read
            ' back. The reply array holds the return value first, then each ByRef parameter in
            ' declaration order. That puts the details array in results(0) and the booking result
            ' in results(1).
            Dim results() As Object = Me.Invoke("GetPreSalesBooking", New Object() {szCompanyCode, szBookingRef, bFinalize, szLocation, iTillNo, lClerkID, objResult})
            ' The caller's variable is replaced with the value deserialized from the reply. Fields
            ' set on the object passed in do not survive unless the service sends them back.
            objResult = CType(results(1),cPreSalesBookingResult)
            ' The return cast runs after objResult is assigned. If the cast on results(1) throws,
            ' the assignment never happens and the caller's variable keeps its old value, even
            ' though the request was already sent and answered.
            Return CType(results(0),cPreSalesDetail())
        End Function

        ''' <summary>
        ''' Begin takes objResult ByVal because it can only send it. The value the service returns
        ''' comes back through the ByRef parameter of EndGetPreSalesBooking.
        ''' </summary>
        Public Function BeginGetPreSalesBooking(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal objResult As cPreSalesBookingResult, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same seven entries as GetPreSalesBooking, in the same order, with objResult last.
            ' BeginInvoke serializes against the blocking member's list, so objResult still goes
            ' out as that method's ByRef element even though this parameter is ByVal.
            Return Me.BeginInvoke("GetPreSalesBooking", New Object() {szCompanyCode, szBookingRef, bFinalize, szLocation, iTillNo, lClerkID, objResult}, callback, asyncState)
        End Function

        ''' <summary>
        ''' The objResult given here need not be the variable passed to BeginGetPreSalesBooking.
        ''' Whatever it holds is overwritten from the reply, so a caller that wants to keep the
        ''' value it sent must hold its own reference.
        ''' </summary>
        Public Function EndGetPreSalesBooking(ByVal asyncResult As System.IAsyncResult, ByRef objResult As cPreSalesBookingResult) As cPreSalesDetail()
            ' EndInvoke hands back the same array shape as Invoke does in the blocking call:
            ' details in slot 0, booking result in slot 1. Reading them the other way round would
            ' make both casts throw InvalidCastException at run time.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If this cast throws, objResult keeps what the caller put there, and the details
            ' array is not returned either.
            objResult = CType(results(1),cPreSalesBookingResult)
            Return CType(results(0),cPreSalesDetail())
        End Function

        ''' <summary>
        ''' Here the till number is a Long sent as element lTillNo, while GetPreSalesBooking sends
        ''' an Integer element named iTillNo. Each follows its own parameter, so the two operations
        ''' share neither a till element name nor a type. dtBusDate is a full Date, and the proxy
        ''' does not drop its time of day.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ListPreSales", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListPreSales(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByRef objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean) As cPreSalesHeader()
            ' objResult sits between dtBusDate and bNonCompleteOnly, and the array keeps it there.
            ' Its returned value is still results(1), because reply slots count only the return
            ' value and ByRef parameters, not plain inputs.
            Dim results() As Object = Me.Invoke("ListPreSales", New Object() {szCompanyCode, szLocation, lTillNo, dtBusDate, objResult, bNonCompleteOnly})
            ' As in GetPreSalesBooking, the ByRef value is read from results(1) and written back
            ' before the header array is returned. objResult is therefore already updated when the
            ' caller sees the headers.
            objResult = CType(results(1),cPreSalesBookingResult)
            ' CType passes Nothing through unchanged for an array type. If results(0) is Nothing,
            ' the caller gets Nothing rather than an empty array, because the proxy supplies no
            ' default.
            Return CType(results(0),cPreSalesHeader())
        End Function

        ''' <summary>
        ''' objResult stays fifth, between dtBusDate and bNonCompleteOnly, exactly as in
        ''' ListPreSales. callback and asyncState are appended after the operation's own parameters
        ''' and never enter the message.
        ''' </summary>
        Public Function BeginListPreSales(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByVal objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ListPreSales", New Object() {szCompanyCode, szLocation, lTillNo, dtBusDate, objResult, bNonCompleteOnly}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Only the header array and objResult come back. bNonCompleteOnly and the other plain
        ''' inputs are not echoed in the reply. A caller that needs them when the call completes
        ''' must keep them, for example in asyncState.
        ''' </summary>
        Public Function EndListPreSales(ByVal asyncResult As System.IAsyncResult, ByRef objResult As cPreSalesBookingResult) As cPreSalesHeader()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            objResult = CType(results(1),cPreSalesBookingResult)
            Return CType(results(0),cPreSalesHeader())
        End Function

        ''' <summary>
        ''' The header and the detail array are written as two sibling elements after the company
        ''' code. The proxy does not link them: a header with three details goes as one header
        ''' element and one array element of three entries. Any consistency between the two is left
        ''' to the caller and the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/AddPreSales", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPreSales(ByVal szCompanyCode As String, ByVal objPreSalesHeader As cPreSalesHeader, ByVal arrPreSalesDetails() As cPreSalesDetail) As cPreSalesBookingResult
            ' The header and the detail array become two separate child elements of the request.
            ' The order of details in the array is the order they are written.
            Dim results() As Object = Me.Invoke("AddPreSales", New Object() {szCompanyCode, objPreSalesHeader, arrPreSalesDetails})
            ' With no ByRef parameters, the booking result in slot 0 is the whole reply.
            Return CType(results(0),cPreSalesBookingResult)
        End Function

        Public Function BeginAddPreSales(ByVal szCompanyCode As String, ByVal objPreSalesHeader As cPreSalesHeader, ByVal arrPreSalesDetails() As cPreSalesDetail, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same three entries as AddPreSales, in the same order. callback and asyncState belong
            ' to the call, not the message, so the request sent is identical to the blocking one.
            Return Me.BeginInvoke("AddPreSales", New Object() {szCompanyCode, objPreSalesHeader, arrPreSalesDetails}, callback, asyncState)
        End Function

        Public Function EndAddPreSales(ByVal asyncResult As System.IAsyncResult) As cPreSalesBookingResult
            ' Any fault from the add surfaces here. A caller that starts AddPreSales through Begin
            ' and never calls this member does not see a failed add.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPreSalesBookingResult)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ResetCompanyAlertsCache", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResetCompanyAlertsCache(ByVal szCompany As String) As Boolean
            ' The parameter here is szCompany, not szCompanyCode as elsewhere. The element name
            ' follows the parameter, so the request carries a differently named element.
            Dim results() As Object = Me.Invoke("ResetCompanyAlertsCache", New Object() {szCompany})
            ' With Option Strict Off, CType converts whatever results(0) holds. If that slot were
            ' Nothing, the conversion would give False instead of raising, so a False result alone
            ' does not show which case occurred.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginResetCompanyAlertsCache(ByVal szCompany As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the single szCompany element, matching the blocking call's one-entry array.
            ' The Boolean comes back only through EndResetCompanyAlertsCache.
            Return Me.BeginInvoke("ResetCompanyAlertsCache", New Object() {szCompany}, callback, asyncState)
        End Function

        Public Function EndResetCompanyAlertsCache(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This is the same Boolean conversion as in ResetCompanyAlertsCache, so the
            ' asynchronous pair and the blocking call report the result the same way.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' The six StockTaker_ lookups share one request shape: company, location, device number
        ''' and the bGetAll flag. They differ only in operation name and in the element type of the
        ''' returned array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetCategories", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cCategoryRec()
            ' The parameter keeps the spelling iDeviviceNo because the request element takes its
            ' name from it. Bringing it in line with other members would change the message the
            ' service receives.
            Dim results() As Object = Me.Invoke("StockTaker_GetCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            ' The deserializer builds results(0) as cCategoryRec() because that is the blocking
            ' member's declared return type. Each of the six StockTaker_ lookups must keep its own
            ' element type, both here and in its End member, or the cast fails at run time.
            Return CType(results(0),cCategoryRec())
        End Function

        ''' <summary>
        ''' bGetAll is written as true or false. The four entries follow the blocking call's order,
        ''' with iDeviviceNo third as a 32-bit Integer.
        ''' </summary>
        Public Function BeginStockTaker_GetCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockTaker_GetCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetCategories(ByVal asyncResult As System.IAsyncResult) As cCategoryRec()
            ' The End member repeats the cCategoryRec() cast of the blocking call. If one cast
            ' were changed without the other, the two paths would disagree only at run time.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cCategoryRec())
        End Function

        ''' <summary>
        ''' Every element of this request matches StockTaker_GetCategories. Only the SOAPAction and
        ''' the operation string decide which list comes back and that it is read as
        ''' cSubCategoryRec().
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetSubCategories", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetSubCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cSubCategoryRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetSubCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cSubCategoryRec())
        End Function

        Public Function BeginStockTaker_GetSubCategories(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockTaker_GetSubCategories", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetSubCategories(ByVal asyncResult As System.IAsyncResult) As cSubCategoryRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cSubCategoryRec())
        End Function

        ''' <summary>
        ''' Another of the four-entry StockTaker_ lookups; its reply is read as cUnitsRec(). Passing
        ''' the IAsyncResult of a different lookup to EndStockTaker_GetUnits would hand this cast a
        ''' differently typed array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetUnits", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetUnits(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cUnitsRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetUnits", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cUnitsRec())
        End Function

        Public Function BeginStockTaker_GetUnits(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockTaker_GetUnits", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetUnits(ByVal asyncResult As System.IAsyncResult) As cUnitsRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cUnitsRec())
        End Function

        ''' <summary>
        ''' The element type is cSupplierRec, while the operation name is StockTaker_GetSupliers.
        ''' Only the operation name is bound to the wire, through the SOAPAction and the Invoke
        ''' string; the record type's spelling plays no part in choosing the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetSupliers", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetSupliers(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cSupplierRec()
            ' The operation name StockTaker_GetSupliers appears three times: in the SOAPAction, in
            ' the Invoke string, and as the method name. All three must stay spelled alike.
            Dim results() As Object = Me.Invoke("StockTaker_GetSupliers", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cSupplierRec())
        End Function

        Public Function BeginStockTaker_GetSupliers(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin path uses the same operation string, so it must keep the same spelling as
            ' the attribute on the blocking member.
            Return Me.BeginInvoke("StockTaker_GetSupliers", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetSupliers(ByVal asyncResult As System.IAsyncResult) As cSupplierRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cSupplierRec())
        End Function

        ''' <summary>
        ''' Returns cProductRec(). As with the other StockTaker_ lookups, bGetAll and iDeviviceNo
        ''' are only passed along. The proxy does no filtering or paging of the returned array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetProducts", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetProducts(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cProductRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetProducts", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cProductRec())
        End Function

        Public Function BeginStockTaker_GetProducts(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockTaker_GetProducts", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetProducts(ByVal asyncResult As System.IAsyncResult) As cProductRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cProductRec())
        End Function

        ''' <summary>
        ''' StockTaker_GetRecipies appears in the SOAPAction, in the Invoke string here and in
        ''' BeginStockTaker_GetRecipies, and as the method name. All of these must keep the same
        ''' spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetRecipies", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetRecipies(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cRecipieRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetRecipies", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            Return CType(results(0),cRecipieRec())
        End Function

        Public Function BeginStockTaker_GetRecipies(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockTaker_GetRecipies", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetRecipies(ByVal asyncResult As System.IAsyncResult) As cRecipieRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cRecipieRec())
        End Function

        ''' <summary>
        ''' Same request shape as the other lookups, and the same cLocationRec element type that
        ''' GetLocations returns. The two operations differ in operation name and in the two extra
        ''' elements sent here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/StockTaker_GetLocations", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StockTaker_GetLocations(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean) As cLocationRec()
            Dim results() As Object = Me.Invoke("StockTaker_GetLocations", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll})
            ' The element type is the one GetLocations also returns, so code that handles the
            ' array can serve both operations.
            Return CType(results(0),cLocationRec())
        End Function

        Public Function BeginStockTaker_GetLocations(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iDeviviceNo As Integer, ByVal bGetAll As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StockTaker_GetLocations", New Object() {sCompanyCode, szLocation, iDeviviceNo, bGetAll}, callback, asyncState)
        End Function

        Public Function EndStockTaker_GetLocations(ByVal asyncResult As System.IAsyncResult) As cLocationRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cLocationRec())
        End Function

        ''' <summary>
        ''' Two parameters against four in StockTaker_GetLocations, which returns the same element
        ''' type. The two operations are distinct on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/GetLocations", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocations(ByVal sCompanyCode As String, ByVal szLocation As String) As cLocationRec()
            ' Only company and location are sent, inside a wrapper element named GetLocations. The
            ' device number and bGetAll of StockTaker_GetLocations are not part of this request.
            Dim results() As Object = Me.Invoke("GetLocations", New Object() {sCompanyCode, szLocation})
            Return CType(results(0),cLocationRec())
        End Function

        Public Function BeginGetLocations(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLocations", New Object() {sCompanyCode, szLocation}, callback, asyncState)
        End Function

        Public Function EndGetLocations(ByVal asyncResult As System.IAsyncResult) As cLocationRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cLocationRec())
        End Function

        ''' <summary>
        ''' Same two-string request as GetLocations, with elements sCompanyCode and szLocation,
        ''' under a different operation name. The reply is read as cSessionSalesRec().
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/GetSessionSales", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSessionSales(ByVal sCompanyCode As String, ByVal szLocation As String) As cSessionSalesRec()
            ' Location is sent as given. The proxy adds no filtering of its own to the returned
            ' array.
            Dim results() As Object = Me.Invoke("GetSessionSales", New Object() {sCompanyCode, szLocation})
            Return CType(results(0),cSessionSalesRec())
        End Function

        Public Function BeginGetSessionSales(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSessionSales", New Object() {sCompanyCode, szLocation}, callback, asyncState)
        End Function

        Public Function EndGetSessionSales(ByVal asyncResult As System.IAsyncResult) As cSessionSalesRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cSessionSalesRec())
        End Function

        ''' <summary>
        ''' lTillNo and lSessionNo are Long. Under Option Strict Off, a Double passed here converts
        ''' implicitly with banker's rounding: 3.5 becomes 4 and 2.5 becomes 2. The rounded value is
        ''' what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/Import", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Import(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal dtDate As Date, ByVal lTillNo As Long, ByVal lSessionNo As Long) As cImportResult
            Dim results() As Object = Me.Invoke("Import", New Object() {sCompanyCode, szLocation, dtDate, lTillNo, lSessionNo})
            ' Slot 0 holds the cImportResult; Import has no ByRef parameters.
            Return CType(results(0),cImportResult)
        End Function

        Public Function BeginImport(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal dtDate As Date, ByVal lTillNo As Long, ByVal lSessionNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Five entries in the blocking call's order. The date is one Date placed third,
            ' between location and till, unlike the uploads, which split a date into three
            ' integers.
            Return Me.BeginInvoke("Import", New Object() {sCompanyCode, szLocation, dtDate, lTillNo, lSessionNo}, callback, asyncState)
        End Function

        Public Function EndImport(ByVal asyncResult As System.IAsyncResult) As cImportResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cImportResult)
        End Function

        ''' <summary>
        ''' Takes only the company code, named sCompanyCode, and returns a COMPANY_RESULT that the
        ''' proxy hands back without inspecting.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/SetCompany", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SetCompany(ByVal sCompanyCode As String) As COMPANY_RESULT
            ' The result comes back as a COMPANY_RESULT. The proxy does not keep the company code
            ' for later calls, so every other operation still sends its own.
            Dim results() As Object = Me.Invoke("SetCompany", New Object() {sCompanyCode})
            Return CType(results(0),COMPANY_RESULT)
        End Function

        Public Function BeginSetCompany(ByVal sCompanyCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetCompany", New Object() {sCompanyCode}, callback, asyncState)
        End Function

        Public Function EndSetCompany(ByVal asyncResult As System.IAsyncResult) As COMPANY_RESULT
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),COMPANY_RESULT)
        End Function

        ''' <summary>
        ''' The reply is a 64-bit Long. Assigning it to an Integer under Option Strict Off is an
        ''' implicit narrowing conversion, and it throws OverflowException for any count above
        ''' 2,147,483,647.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ProcessCount", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessCount() As Long
            ' New Object(-1) {} is a zero-length array, since -1 is its upper bound. Invoke is
            ' always given an array, even for an operation with no parameters.
            Dim results() As Object = Me.Invoke("ProcessCount", New Object(-1) {})
            ' CType converts the value the deserializer built for the declared Long return type,
            ' so no narrowing happens here.
            Return CType(results(0),Long)
        End Function

        Public Function BeginProcessCount(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin path also passes an empty array. callback and asyncState complete the pair
            ' even for an operation with no inputs.
            Return Me.BeginInvoke("ProcessCount", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndProcessCount(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function

        ''' <summary>
        ''' Same shape as ProcessCount: no inputs and a Long reply in slot 0. Only the operation
        ''' name tells the two apart on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/SalesProcessCount", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SalesProcessCount() As Long
            Dim results() As Object = Me.Invoke("SalesProcessCount", New Object(-1) {})
            Return CType(results(0),Long)
        End Function

        Public Function BeginSalesProcessCount(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SalesProcessCount", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndSalesProcessCount(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/SalesProcessCountReset", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SalesProcessCountReset()
            ' The reply array is discarded. Returning without an exception means only that the
            ' service answered without a SOAP fault.
            Me.Invoke("SalesProcessCountReset", New Object(-1) {})
        End Sub

        ''' <summary>
        ''' Even with nothing to return, this yields an IAsyncResult. If a callback is given, it
        ''' runs when the reset finishes, and calling EndSalesProcessCountReset inside it is the
        ''' step that raises any error from the call.
        ''' </summary>
        Public Function BeginSalesProcessCountReset(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SalesProcessCountReset", New Object(-1) {}, callback, asyncState)
        End Function

        Public Sub EndSalesProcessCountReset(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Location and terminal go as sLocation and iTerminalNo, as in the file uploads, not as
        ''' szLocation and lTillNo. iTerminalNo and iType are 32-bit Integers. A Long passed for
        ''' either converts implicitly and throws OverflowException above 2,147,483,647.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/GetLastRec", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLastRec(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iType As Integer) As cLastFileProcessed
            ' iType is passed through unchanged. The proxy gives it no meaning and does no range
            ' check.
            Dim results() As Object = Me.Invoke("GetLastRec", New Object() {sCompanyCode, sLocation, iTerminalNo, iType})
            Return CType(results(0),cLastFileProcessed)
        End Function

        Public Function BeginGetLastRec(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iType As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLastRec", New Object() {sCompanyCode, sLocation, iTerminalNo, iType}, callback, asyncState)
        End Function

        Public Function EndGetLastRec(ByVal asyncResult As System.IAsyncResult) As cLastFileProcessed
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cLastFileProcessed)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ClearCache", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ClearCache()
            ' Unlike ClearAllTempFiles, which reports a CLEARTEMPFILES_RESULT, this operation
            ' gives the caller nothing to inspect beyond the absence of an exception.
            Me.Invoke("ClearCache", New Object(-1) {})
        End Sub

        Public Function BeginClearCache(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' An empty Object array again, because ClearCache declares no parameters.
            Return Me.BeginInvoke("ClearCache", New Object(-1) {}, callback, asyncState)
        End Function

        Public Sub EndClearCache(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke is still needed even though nothing is returned. It is where a fault from
            ' ClearCache surfaces, and skipping it leaves such an error unobserved.
            Me.EndInvoke(asyncResult)
        End Sub

        ''' <summary>
        ''' Takes no inputs and returns a String from slot 0. CType to String under Option Strict
        ''' Off passes Nothing through, so the caller should allow for a Nothing result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/GetLastError", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLastError() As String
            ' The proxy keeps no per-call state. Nothing ties this reply to any earlier call made
            ' through the same instance.
            Dim results() As Object = Me.Invoke("GetLastError", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Function BeginGetLastError(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetLastError", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetLastError(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' bFullFile is written as true or false after the three date integers. Day, month and year
        ''' go in that order, matching the file uploads but not SavePosLinkWastage.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/TriggerOptimaImport", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TriggerOptimaImport(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bFullFile As Boolean) As cOptimaResult
            ' The date goes as three separate integers, day, month, year. The proxy does not check
            ' that they form a valid date; 31, 2 and any year are sent as they are.
            Dim results() As Object = Me.Invoke("TriggerOptimaImport", New Object() {sCompanyCode, iDay, iMonth, iYear, bFullFile})
            ' Only slot 0 is read, because all five inputs are plain ByVal parameters.
            Return CType(results(0),cOptimaResult)
        End Function

        Public Function BeginTriggerOptimaImport(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bFullFile As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TriggerOptimaImport", New Object() {sCompanyCode, iDay, iMonth, iYear, bFullFile}, callback, asyncState)
        End Function

        Public Function EndTriggerOptimaImport(ByVal asyncResult As System.IAsyncResult) As cOptimaResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cOptimaResult)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/TriggerOptimaExport", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TriggerOptimaExport(ByVal sCompanyCode As String) As cOptimaResult
            ' Unlike the import trigger above, no date parts or flag are sent. Both replies are
            ' read as the same result type.
            Dim results() As Object = Me.Invoke("TriggerOptimaExport", New Object() {sCompanyCode})
            Return CType(results(0),cOptimaResult)
        End Function

        Public Function BeginTriggerOptimaExport(ByVal sCompanyCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TriggerOptimaExport", New Object() {sCompanyCode}, callback, asyncState)
        End Function

        Public Function EndTriggerOptimaExport(ByVal asyncResult As System.IAsyncResult) As cOptimaResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cOptimaResult)
        End Function

        ''' <summary>
        ''' Eleven entries. Besides the file bytes, the request carries the file name as given,
        ''' three date integers and a session number. The proxy checks none of them against arrBuff.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceivePosLinkFilev2", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long) As eNumReturnStatus
            ' arrBuff travels as base64 text: 4 characters for every 3 bytes. A 300,000-byte file
            ' becomes 400,000 characters in the body. lDataLength is sent exactly as given; the
            ' proxy does not derive it from arrBuff.Length.
            Dim results() As Object = Me.Invoke("ReceivePosLinkFilev2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, lSessionNo})
            ' The enum arrives as the member name in XML text. A name the client's
            ' eNumReturnStatus does not define makes deserialization fail before this cast runs.
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' arrBuff here has no XmlElement attribute, yet it is still sent as base64. BeginInvoke
        ''' serializes against the parameter list of ReceivePosLinkFilev2, attribute included.
        ''' Adding or dropping that attribute on the blocking member changes both paths.
        ''' </summary>
        Public Function BeginReceivePosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' arrBuff is sent in full, and lDataLength does not trim it. A 4,096-byte buffer that
            ' holds 1,000 meaningful bytes still sends all 4,096 bytes, as 5,464 base64
            ' characters, while lDataLength says 1,000.
            Return Me.BeginInvoke("ReceivePosLinkFilev2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, lSessionNo}, callback, asyncState)
        End Function

        Public Function EndReceivePosLinkFilev2(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' Neither bDeleteFirst nor lSessionNo is sent. The request is the first nine parameters of
        ''' ReceivePosLinkFilev2, under a different operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ResendSales", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResendSales(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long) As eNumReturnStatus
            ' Same file payload as ReceivePosLinkFile but without bDeleteFirst. The array ends at
            ' lDataLength, nine entries in all.
            Dim results() As Object = Me.Invoke("ResendSales", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength})
            ' eNumReturnStatus is an enum, so this cast converts the deserialized enum value. A
            ' value of any other type in slot 0 would make it throw.
            Return CType(results(0),eNumReturnStatus)
        End Function

        Public Function BeginResendSales(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin path sends the same nine entries. Like every Begin member here, its
            ' arrBuff has no attribute of its own and is serialized by the blocking member's
            ' declaration.
            Return Me.BeginInvoke("ResendSales", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength}, callback, asyncState)
        End Function

        Public Function EndResendSales(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' This is the only file upload that carries an instance id. szInstanceID, sFileName and
        ''' sLocation are all Strings, so several misplacements of them compile without warning.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceivePosLinkTransaction", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkTransaction(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal szInstanceID As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long) As eNumReturnStatus
            ' szInstanceID comes fourth, before the date parts. In AddPosLinkJournalToDatabase it
            ' comes last. Reusing one argument list for both calls misplaces it.
            Dim results() As Object = Me.Invoke("ReceivePosLinkTransaction", New Object() {sCompanyCode, sLocation, iTerminalNo, szInstanceID, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength})
            Return CType(results(0),eNumReturnStatus)
        End Function

        Public Function BeginReceivePosLinkTransaction(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal szInstanceID As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceivePosLinkTransaction", New Object() {sCompanyCode, sLocation, iTerminalNo, szInstanceID, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength}, callback, asyncState)
        End Function

        Public Function EndReceivePosLinkTransaction(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' This is the only upload that returns cPosLinkJournalResult rather than eNumReturnStatus
        ''' or Boolean. It is also the only one that sends a version string, szPosLinkVer, with the
        ''' file.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/AddPosLinkJournalToDatabase", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddPosLinkJournalToDatabase(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String) As cPosLinkJournalResult
            ' Twelve entries. bDeleteFirst, szPosLinkVer and szInstanceID follow lDataLength in
            ' that order. Two adjacent strings in the wrong order would still compile.
            Dim results() As Object = Me.Invoke("AddPosLinkJournalToDatabase", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, szPosLinkVer, szInstanceID})
            Return CType(results(0),cPosLinkJournalResult)
        End Function

        Public Function BeginAddPosLinkJournalToDatabase(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddPosLinkJournalToDatabase", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst, szPosLinkVer, szInstanceID}, callback, asyncState)
        End Function

        Public Function EndAddPosLinkJournalToDatabase(ByVal asyncResult As System.IAsyncResult) As cPosLinkJournalResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPosLinkJournalResult)
        End Function

        ''' <summary>
        ''' Uses szCompanyCode and szLocation, the names of the pre-sales and time-attendance calls,
        ''' together with iTerminalNo from the uploads. The elements sent follow exactly these
        ''' names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ServiceTest", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
            ' szWebUser and szWebPass are ordinary body elements like the rest. The proxy sets
            ' nothing on the base class's Credentials for this call.
            Dim results() As Object = Me.Invoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass})
            ' The cServiceTestResult is returned as the deserializer built it; the proxy does not
            ' interpret it.
            Return CType(results(0),cServiceTestResult)
        End Function

        Public Function BeginServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ServiceTest", New Object() {szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass}, callback, asyncState)
        End Function

        Public Function EndServiceTest(ByVal asyncResult As System.IAsyncResult) As cServiceTestResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cServiceTestResult)
        End Function

        ''' <summary>
        ''' Returns eNumReturnStatus. Ten entries, ending with bDeleteFirst; unlike
        ''' ReceivePosLinkFilev2, there is no lSessionNo here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceivePosLinkJournalv2", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkJournalv2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As eNumReturnStatus
            ' ReceivePosLinkJournalv2 and ReceivePosLinkJournalv3 take identical parameters. Which
            ' server operation runs depends only on which member is called.
            Dim results() As Object = Me.Invoke("ReceivePosLinkJournalv2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),eNumReturnStatus)
        End Function

        Public Function BeginReceivePosLinkJournalv2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceivePosLinkJournalv2", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, callback, asyncState)
        End Function

        Public Function EndReceivePosLinkJournalv2(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' Same ten-entry request and eNumReturnStatus result as ReceivePosLinkJournalv2. Only the
        ''' SOAPAction and the operation string, both ReceivePosLinkJournalv3, select this
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceivePosLinkJournalv3", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkJournalv3(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As eNumReturnStatus
            Dim results() As Object = Me.Invoke("ReceivePosLinkJournalv3", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),eNumReturnStatus)
        End Function

        Public Function BeginReceivePosLinkJournalv3(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceivePosLinkJournalv3", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, callback, asyncState)
        End Function

        Public Function EndReceivePosLinkJournalv3(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' Nine entries. dtDateTime is one Date that carries both date and time, where the uploads
        ''' split the date into three integers. szCardNo and szTransNo are Strings, so a value such
        ''' as 0012 keeps its leading zeros, which a numeric type would drop.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/HandleLANREVIALoyalty", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HandleLANREVIALoyalty(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean) As cLANREVIAResult
            ' dValue is a Double, so an amount such as 0.10 is carried as a binary fraction, not
            ' an exact decimal. lTerminalNo is Long here, while the file uploads use an Integer
            ' terminal number.
            Dim results() As Object = Me.Invoke("HandleLANREVIALoyalty", New Object() {sCompanyCode, sLocation, lTerminalNo, szWorldPointsSiteCode, szTransNo, dtDateTime, szCardNo, dValue, bIsRefund})
            Return CType(results(0),cLANREVIAResult)
        End Function

        Public Function BeginHandleLANREVIALoyalty(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' bIsRefund is the last entry and is written as true or false. dValue is sent with
            ' whatever sign the caller gives it; the proxy does not negate it for a refund.
            Return Me.BeginInvoke("HandleLANREVIALoyalty", New Object() {sCompanyCode, sLocation, lTerminalNo, szWorldPointsSiteCode, szTransNo, dtDateTime, szCardNo, dValue, bIsRefund}, callback, asyncState)
        End Function

        Public Function EndHandleLANREVIALoyalty(ByVal asyncResult As System.IAsyncResult) As cLANREVIAResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cLANREVIAResult)
        End Function

        ''' <summary>
        ''' dtBusDate is a full Date and is sent with any time of day it holds. Location is named
        ''' sLocation here, as in the uploads, not szLocation as in the pre-sales calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/EndTheSession", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EndTheSession(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date) As EOS_RESULT
            ' The tills go as one string and are passed through unchanged. Any list format inside
            ' it is agreed with the service, not checked here.
            Dim results() As Object = Me.Invoke("EndTheSession", New Object() {sCompanyCode, sLocation, szTills, dtBusDate})
            Return CType(results(0),EOS_RESULT)
        End Function

        ''' <summary>
        ''' This is the Begin member for the operation EndTheSession. Its result is collected by
        ''' EndEndTheSession; the member named EndTheSession is the blocking call itself.
        ''' </summary>
        Public Function BeginEndTheSession(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EndTheSession", New Object() {sCompanyCode, sLocation, szTills, dtBusDate}, callback, asyncState)
        End Function

        ''' <summary>
        ''' The doubled End is the End prefix on the operation name EndTheSession. This member
        ''' collects the result of BeginEndTheSession.
        ''' </summary>
        Public Function EndEndTheSession(ByVal asyncResult As System.IAsyncResult) As EOS_RESULT
            ' Slot 0 holds the EOS_RESULT, as in the blocking call, because EndTheSession has no
            ' ByRef parameters.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),EOS_RESULT)
        End Function

        ''' <summary>
        ''' Same ten-entry request as the v2 and v3 journal uploads, sent under the operation name
        ''' ReceivePosLinkJournal.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceivePosLinkJournal", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkJournal(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As Boolean
            ' This operation returns Boolean, while the v2 and v3 journal operations return
            ' eNumReturnStatus. Moving a caller between them means handling a different result
            ' type.
            Dim results() As Object = Me.Invoke("ReceivePosLinkJournal", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginReceivePosLinkJournal(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceivePosLinkJournal", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, callback, asyncState)
        End Function

        Public Function EndReceivePosLinkJournal(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Only the company code is sent. The reply is read as an array of
        ''' cProcessErrorFile_Result, and the cast leaves it as Nothing if slot 0 is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ProcessErrorFiles", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcessErrorFiles(ByVal sCompanyCode As String) As cProcessErrorFile_Result()
            ' A single company code yields an array with one entry per error file handled.
            Dim results() As Object = Me.Invoke("ProcessErrorFiles", New Object() {sCompanyCode})
            Return CType(results(0),cProcessErrorFile_Result())
        End Function

        Public Function BeginProcessErrorFiles(ByVal sCompanyCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ProcessErrorFiles", New Object() {sCompanyCode}, callback, asyncState)
        End Function

        Public Function EndProcessErrorFiles(ByVal asyncResult As System.IAsyncResult) As cProcessErrorFile_Result()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cProcessErrorFile_Result())
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ClearAllTempFiles", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClearAllTempFiles() As CLEARTEMPFILES_RESULT
            ' No parameters, but a structured result comes back. The caller should read it rather
            ' than treat a return without exception as full success.
            Dim results() As Object = Me.Invoke("ClearAllTempFiles", New Object(-1) {})
            Return CType(results(0),CLEARTEMPFILES_RESULT)
        End Function

        Public Function BeginClearAllTempFiles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the clear with no inputs. The CLEARTEMPFILES_RESULT arrives only through
            ' EndClearAllTempFiles.
            Return Me.BeginInvoke("ClearAllTempFiles", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndClearAllTempFiles(ByVal asyncResult As System.IAsyncResult) As CLEARTEMPFILES_RESULT
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),CLEARTEMPFILES_RESULT)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReprocessPosLinkFile", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReprocessPosLinkFile(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iSessionNo As Integer, ByVal szLocationCode As String, ByVal lTillNo As Long) As Boolean
            ' Location and till follow the date parts and session number here, unlike most calls,
            ' where location comes second. iSessionNo is Integer here but Long in Import and
            ' ReceivePosLinkFilev2.
            Dim results() As Object = Me.Invoke("ReprocessPosLinkFile", New Object() {sCompanyCode, iDay, iMonth, iYear, iSessionNo, szLocationCode, lTillNo})
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' iSessionNo is an Integer here. A Long session number passed to this member converts
        ''' implicitly under Option Strict Off, and it throws OverflowException above 2,147,483,647
        ''' before BeginInvoke is reached.
        ''' </summary>
        Public Function BeginReprocessPosLinkFile(ByVal sCompanyCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iSessionNo As Integer, ByVal szLocationCode As String, ByVal lTillNo As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReprocessPosLinkFile", New Object() {sCompanyCode, iDay, iMonth, iYear, iSessionNo, szLocationCode, lTillNo}, callback, asyncState)
        End Function

        Public Function EndReprocessPosLinkFile(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Ten entries and a Boolean reply. This request matches ReceivePosLinkJournal and
        ''' ReceiveCustomerSalesFile in every element name and in order; only the operation name
        ''' tells them apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceivePosLinkFile", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceivePosLinkFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As Boolean
            ' The original file upload returns Boolean. ReceivePosLinkFilev2 returns
            ' eNumReturnStatus and also sends lSessionNo after bDeleteFirst.
            Dim results() As Object = Me.Invoke("ReceivePosLinkFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginReceivePosLinkFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceivePosLinkFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, callback, asyncState)
        End Function

        Public Function EndReceivePosLinkFile(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Two entries, the header record and the detail array, in that order. An empty array and
        ''' Nothing are both passed on as given. The proxy does not check that details exist for the
        ''' header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/AddKVStatsDetail", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKVStatsDetail(ByVal objStatHeaderRec As cKVStatHeaderRec, ByVal arrStatDetailRecs() As cKVStatDetailRec) As eNumReturnStatus
            ' No company or location parameter is sent. This request carries only the header
            ' record and its detail records.
            Dim results() As Object = Me.Invoke("AddKVStatsDetail", New Object() {objStatHeaderRec, arrStatDetailRecs})
            Return CType(results(0),eNumReturnStatus)
        End Function

        Public Function BeginAddKVStatsDetail(ByVal objStatHeaderRec As cKVStatHeaderRec, ByVal arrStatDetailRecs() As cKVStatDetailRec, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddKVStatsDetail", New Object() {objStatHeaderRec, arrStatDetailRecs}, callback, asyncState)
        End Function

        Public Function EndAddKVStatsDetail(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' Sends one cKVStatRec and nothing else. AddKVStatsDetail sends a header and a detail
        ''' array instead, and the two operations share the eNumReturnStatus result type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/AddKVStats", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddKVStats(ByVal objStatRec As cKVStatRec) As eNumReturnStatus
            Dim results() As Object = Me.Invoke("AddKVStats", New Object() {objStatRec})
            Return CType(results(0),eNumReturnStatus)
        End Function

        Public Function BeginAddKVStats(ByVal objStatRec As cKVStatRec, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddKVStats", New Object() {objStatRec}, callback, asyncState)
        End Function

        Public Function EndAddKVStats(ByVal asyncResult As System.IAsyncResult) As eNumReturnStatus
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),eNumReturnStatus)
        End Function

        ''' <summary>
        ''' bDeleteFirst is written as true or false and is sent last. The proxy only forwards it
        ''' and acts on nothing itself.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/ReceiveCustomerSalesFile", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReceiveCustomerSalesFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As Boolean
            Dim results() As Object = Me.Invoke("ReceiveCustomerSalesFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst})
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginReceiveCustomerSalesFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReceiveCustomerSalesFile", New Object() {sCompanyCode, sLocation, iTerminalNo, iDay, iMonth, iYear, sFileName, arrBuff, lDataLength, bDeleteFirst}, callback, asyncState)
        End Function

        Public Function EndReceiveCustomerSalesFile(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Nine entries. lWastageNo and the arrRecs array come before the date parts, and
        ''' szComments is last. All three date parts are Integers, so swapping any two of them
        ''' compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/SavePosLinkWastage", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SavePosLinkWastage(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String) As cPosLinkWastageResult
            ' The date parts go year, month, day here. Every other operation that splits a date
            ' sends day, month, year. Copying an argument list from another call silently swaps
            ' day and year.
            Dim results() As Object = Me.Invoke("SavePosLinkWastage", New Object() {sCompanyCode, sLocation, iTerminalNo, lWastageNo, arrRecs, iYear, iMonth, iDay, szComments})
            ' Slot 0 holds the cPosLinkWastageResult. The arrRecs sent are not returned.
            Return CType(results(0),cPosLinkWastageResult)
        End Function

        Public Function BeginSavePosLinkWastage(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin path keeps the year, month, day order as well, since it serializes against
            ' the blocking member's list.
            Return Me.BeginInvoke("SavePosLinkWastage", New Object() {sCompanyCode, sLocation, iTerminalNo, lWastageNo, arrRecs, iYear, iMonth, iDay, szComments}, callback, asyncState)
        End Function

        Public Function EndSavePosLinkWastage(ByVal asyncResult As System.IAsyncResult) As cPosLinkWastageResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cPosLinkWastageResult)
        End Function

        ''' <summary>
        ''' dQty, dSize, dNet and dVat are Doubles. A Decimal such as 12.34D passed here converts
        ''' implicitly under Option Strict Off to the nearest binary Double, and that approximation
        ''' is what goes into the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/SaveWastageRow", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWastageRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal MoveDate As Date, ByVal lLineNum As Long, ByVal sItemType As String, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dNet As Double, ByVal dVat As Double, ByVal sComments As String, ByVal sManager As String, ByVal sReasonCode As String, ByVal bLastRow As Boolean) As Boolean
            ' Sixteen entries, one wastage row per request. The proxy holds no state between
            ' calls, so the caller must set bLastRow on the final row itself.
            Dim results() As Object = Me.Invoke("SaveWastageRow", New Object() {sCompanyCode, sLocation, MoveDate, lLineNum, sItemType, lItemCat, lItemNum, dQty, dSize, sUnit, dNet, dVat, sComments, sManager, sReasonCode, bLastRow})
            ' Each row gets back only its own Boolean. The proxy does not gather results across
            ' rows, so a caller that sends many rows must track failures itself.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginSaveWastageRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal MoveDate As Date, ByVal lLineNum As Long, ByVal sItemType As String, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dNet As Double, ByVal dVat As Double, ByVal sComments As String, ByVal sManager As String, ByVal sReasonCode As String, ByVal bLastRow As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sixteen entries in the same order as SaveWastageRow, with bLastRow still last.
            Return Me.BeginInvoke("SaveWastageRow", New Object() {sCompanyCode, sLocation, MoveDate, lLineNum, sItemType, lItemCat, lItemNum, dQty, dSize, sUnit, dNet, dVat, sComments, sManager, sReasonCode, bLastRow}, callback, asyncState)
        End Function

        Public Function EndSaveWastageRow(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' lLineNum and lMakeupPLUNum are adjacent Longs. Swapping them compiles and sends each
        ''' under the other's element name. dQty is a Double and goes last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/MakePLU", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MakePLU(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sMakeupNum As String, ByVal lLineNum As Long, ByVal lMakeupPLUNum As Long, ByVal dQty As Double) As Boolean
            ' sMakeupNum is a String but lMakeupPLUNum is a Long. The two are separate elements
            ' and cannot be swapped without a compile error only because their types differ.
            Dim results() As Object = Me.Invoke("MakePLU", New Object() {sCompanyCode, sLocation, sMakeupNum, lLineNum, lMakeupPLUNum, dQty})
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginMakePLU(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sMakeupNum As String, ByVal lLineNum As Long, ByVal lMakeupPLUNum As Long, ByVal dQty As Double, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("MakePLU", New Object() {sCompanyCode, sLocation, sMakeupNum, lLineNum, lMakeupPLUNum, dQty}, callback, asyncState)
        End Function

        Public Function EndMakePLU(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Each row sends the supplier, order type and both order dates again alongside its line
        ''' data. bUpdateCurrentPrices is written as true or false on every row, so the rows of one
        ''' order can carry different values for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/SaveOrderDetRow", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveOrderDetRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sOrderType As String, ByVal sSupplier As String, ByVal PrevOrderDate As Date, ByVal NewOrderDate As Date, ByVal lLineNum As Long, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal lSuppProdLineNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dPrice As Double, ByVal dVat As Double, ByVal sVatCode As String, ByVal dDiscount As Double, ByVal bUpdateCurrentPrices As Boolean, ByVal sRowComments As String, ByVal sHeaderComments As String, ByVal bLastRow As Boolean) As Boolean
            ' Twenty-one entries, one order line per request. PrevOrderDate and NewOrderDate are
            ' both Date, so swapping them compiles. sHeaderComments is sent again with every row,
            ' because the proxy keeps nothing between calls.
            Dim results() As Object = Me.Invoke("SaveOrderDetRow", New Object() {sCompanyCode, sLocation, sOrderType, sSupplier, PrevOrderDate, NewOrderDate, lLineNum, lItemCat, lItemNum, lSuppProdLineNum, dQty, dSize, sUnit, dPrice, dVat, sVatCode, dDiscount, bUpdateCurrentPrices, sRowComments, sHeaderComments, bLastRow})
            ' A False for one row does not stop the caller from sending the next. Any decision to
            ' stop is made by the caller, not by the proxy.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginSaveOrderDetRow(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal sOrderType As String, ByVal sSupplier As String, ByVal PrevOrderDate As Date, ByVal NewOrderDate As Date, ByVal lLineNum As Long, ByVal lItemCat As Long, ByVal lItemNum As Long, ByVal lSuppProdLineNum As Long, ByVal dQty As Double, ByVal dSize As Double, ByVal sUnit As String, ByVal dPrice As Double, ByVal dVat As Double, ByVal sVatCode As String, ByVal dDiscount As Double, ByVal bUpdateCurrentPrices As Boolean, ByVal sRowComments As String, ByVal sHeaderComments As String, ByVal bLastRow As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveOrderDetRow", New Object() {sCompanyCode, sLocation, sOrderType, sSupplier, PrevOrderDate, NewOrderDate, lLineNum, lItemCat, lItemNum, lSuppProdLineNum, dQty, dSize, sUnit, dPrice, dVat, sVatCode, dDiscount, bUpdateCurrentPrices, sRowComments, sHeaderComments, bLastRow}, callback, asyncState)
        End Function

        Public Function EndSaveOrderDetRow(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Only company and location are sent, as szCompanyCode and szLocation. The reply is read
        ''' as cTimeAttendanceRec(), one record per entry in the returned array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/TaGetLoggedOnRecords", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TaGetLoggedOnRecords(ByVal szCompanyCode As String, ByVal szLocation As String) As cTimeAttendanceRec()
            ' Returns an array of records. TaLogOnLogOff returns a single cTimeAttendanceRec.
            Dim results() As Object = Me.Invoke("TaGetLoggedOnRecords", New Object() {szCompanyCode, szLocation})
            Return CType(results(0),cTimeAttendanceRec())
        End Function

        Public Function BeginTaGetLoggedOnRecords(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TaGetLoggedOnRecords", New Object() {szCompanyCode, szLocation}, callback, asyncState)
        End Function

        Public Function EndTaGetLoggedOnRecords(ByVal asyncResult As System.IAsyncResult) As cTimeAttendanceRec()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cTimeAttendanceRec())
        End Function

        ''' <summary>
        ''' lClerkID is a Long and dRate a Double. szEmployeeID is a String sent alongside the
        ''' numeric lClerkID, and the proxy does not relate the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://server1.vendor.example/TaLogOnLogOff", RequestNamespace:="http://server1.vendor.example/", ResponseNamespace:="http://server1.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TaLogOnLogOff(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date) As cTimeAttendanceRec
            ' eMode is written as the name of its eTAMode member, not as a number. A value cast to
            ' eTAMode that matches no member cannot be serialized, and the call fails before
            ' anything is sent.
            Dim results() As Object = Me.Invoke("TaLogOnLogOff", New Object() {szCompanyCode, szLocation, lClerkID, eMode, lJobCode, szEmployeeID, dRate, dtDateOnOrOff})
            ' dtDateOnOrOff is sent as given, time of day included. The proxy does not substitute
            ' the current time.
            Return CType(results(0),cTimeAttendanceRec)
        End Function

        Public Function BeginTaLogOnLogOff(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same eight entries as TaLogOnLogOff, with eMode fourth.
            Return Me.BeginInvoke("TaLogOnLogOff", New Object() {szCompanyCode, szLocation, lClerkID, eMode, lJobCode, szEmployeeID, dRate, dtDateOnOrOff}, callback, asyncState)
        End Function

        Public Function EndTaLogOnLogOff(ByVal asyncResult As System.IAsyncResult) As cTimeAttendanceRec
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),cTimeAttendanceRec)
        End Function
    End Class
End Namespace
