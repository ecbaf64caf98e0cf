Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Fourthhospitality
    
    ''' <summary>
    ''' Client proxy for a remote SOAP web service over HTTP, which exposes each remote operation as
    ''' a blocking method plus a Begin/End pair for asynchronous use. Every method puts its
    ''' arguments into an object array in the order the method declares them. It passes that array,
    ''' with its own method name as a string, to the base class's Invoke or BeginInvoke. The base
    ''' class serializes a document/literal wrapped request, posts it to Url, and returns the
    ''' deserialized reply, whose first element each method casts to its declared return type. The
    ''' only shared state is AuthenticationHeaderValue: each method tagged with SoapHeaderAttribute
    ''' sends that property's value as a SOAP header, and Login and GetClientDetails are the two
    ''' operations without that tag. Login returns a value of the same type as that property, so the
    ''' header for later calls can come from it, but the class never stores Login's result itself.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="fhAPISoap", [Namespace]:="http://ws.fourthhospitality.com/"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class fhAPI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backing store for AuthenticationHeaderValue. It starts as Nothing and, within this
        ''' class, is changed only through the property. One instance therefore carries a single
        ''' header value across every tagged call until the caller replaces it.
        ''' </summary>
        Private authenticationHeaderValueField As AuthenticationHeader
        
        ''' <summary>
        ''' Sets the endpoint once the base constructor has run. Url stays writable, so a caller can
        ''' point an instance elsewhere before calling, and every later Invoke or BeginInvoke posts
        ''' to whatever Url holds at that moment.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = "http://ws.fourthhospitality.com/fhapi.asmx"
        End Sub
        
        ''' <summary>
        ''' The property must keep this exact name because each SoapHeaderAttribute in the class
        ''' refers to it by the string "AuthenticationHeaderValue". The framework finds the member
        ''' by reflection, so renaming the property without changing every one of those strings
        ''' breaks the header binding for all tagged operations.
        ''' </summary>
        Public Property AuthenticationHeaderValue() As AuthenticationHeader
            Get
                Return Me.authenticationHeaderValueField
            End Get
            Set
                Me.authenticationHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Login has no SoapHeaderAttribute, so it sends no header and can run before
        ''' AuthenticationHeaderValue is set. Invoke looks this method up by the name "Login" to
        ''' read its SOAP attributes and maps the array entries to its parameters by position. In
        ''' Wrapped style each parameter becomes a child element named after it, so renaming
        ''' userName or password changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/Login", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal userName As String, ByVal password As String) As AuthenticationHeader
            ' Invoke returns the reply's return value first, followed by any out parameters. This
            ' operation has none, so index 0 is the only entry. A SOAP fault from the service
            ' comes out of Invoke as a thrown SoapException, not as a Nothing result.
            Dim results() As Object = Me.Invoke("Login", New Object() {userName, password})
            Return CType(results(0),AuthenticationHeader)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. BeginInvoke uses the attributes of the
        ''' synchronous Login method, found through the "Login" string, which is why the Begin and
        ''' End methods carry no attributes of their own. The callback runs when the call completes,
        ''' and asyncState comes back to the caller as the returned IAsyncResult's AsyncState.
        ''' </summary>
        Public Function BeginLogin(ByVal userName As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Login", New Object() {userName, password}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Needs the IAsyncResult that BeginLogin returned on this same instance. EndInvoke waits
        ''' for completion, rethrows any fault or transport error raised by the call, and then
        ''' yields the same result array that Invoke would.
        ''' </summary>
        Public Function EndLogin(ByVal asyncResult As System.IAsyncResult) As AuthenticationHeader
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),AuthenticationHeader)
        End Function
        
        ''' <summary>
        ''' SetPassword carries the header, so the request includes whatever
        ''' AuthenticationHeaderValue holds when the call is made. The array order is newPassword,
        ''' then oldPassword, matching the parameter list. Both are String, so swapping the entries
        ''' still compiles and runs but sends each value under the other element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SetPassword", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function SetPassword(ByVal newPassword As String, ByVal oldPassword As String) As Boolean
            Dim results() As Object = Me.Invoke("SetPassword", New Object() {newPassword, oldPassword})
            ' Under VB conversion rules CType turns a Nothing result into False, so a missing
            ' return value and an explicit false reply look the same to the caller.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This asynchronous form inherits SetPassword's header and binding attributes, because
        ''' BeginInvoke resolves the operation through the string "SetPassword".
        ''' </summary>
        Public Function BeginSetPassword(ByVal newPassword As String, ByVal oldPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SetPassword", New Object() {newPassword, oldPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' As with the blocking form, a Nothing result here converts to False.
        ''' </summary>
        Public Function EndSetPassword(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' GetSessionID takes no arguments, so the request body is just the empty wrapper element.
        ''' Apart from the SOAP action, the only input it sends is the authentication header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetSessionID", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function GetSessionID() As String
            ' New Object(-1) {} builds a zero-length array: an upper bound of -1 means no
            ' elements, which matches a method with no parameters.
            Dim results() As Object = Me.Invoke("GetSessionID", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Uses the same empty-array pattern as the blocking call; only the callback and asyncState
        ''' differ.
        ''' </summary>
        Public Function BeginGetSessionID(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSessionID", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetSessionID(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Here SoapHeaderAttribute is listed before SoapDocumentMethodAttribute. Attribute order
        ''' has no effect, so this behaves exactly like the operations that list them the other way
        ''' round.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetCustomExports", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetCustomExports() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCustomExports", New Object(-1) {})
            ' DataSet is a reference type, so a missing return value casts to Nothing instead of
            ' raising an error. Callers reading Tables from the result have to handle that case.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetCustomExports(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCustomExports", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetCustomExports(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The return-side XmlArrayItemAttribute(IsNullable:=false) tells the serializer that the
        ''' result is a sequence of ExportParameter item elements, none of them nil. The array is
        ''' built from those repeated child elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetCustomExportParameters", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function GetCustomExportParameters(ByVal ExportID As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ExportParameter()
            ' ExportID is boxed into the array as an Integer and serialized as an int element
            ' named ExportID. An Integer can never be Nothing, so an unset ID is sent as 0.
            Dim results() As Object = Me.Invoke("GetCustomExportParameters", New Object() {ExportID})
            Return CType(results(0),ExportParameter())
        End Function
        
        ''' <summary>
        ''' BeginInvoke finds the attributes through the "GetCustomExportParameters" string,
        ''' including the return-side XmlArrayItemAttribute, so EndGetCustomExportParameters gets
        ''' the same typed array as the blocking call.
        ''' </summary>
        Public Function BeginGetCustomExportParameters(ByVal ExportID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCustomExportParameters", New Object() {ExportID}, callback, asyncState)
        End Function
        
        Public Function EndGetCustomExportParameters(ByVal asyncResult As System.IAsyncResult) As ExportParameter()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),ExportParameter())
        End Function
        
        ''' <summary>
        ''' ExecuteCustomExport takes an array of the same ExportParameter type that
        ''' GetCustomExportParameters returns, so a caller can fill in that array and send it back
        ''' here. The parameter-side IsNullable:=false means no item in Parameters is written as a
        ''' nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/ExecuteCustomExport", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function ExecuteCustomExport(ByVal ExportID As Integer, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal Parameters() As ExportParameter) As System.Data.DataSet
            ' The array holds two entries, ExportID then the whole Parameters array as one object.
            ' Invoke matches them to the method's two parameters, so Parameters is serialized as a
            ' single wrapped list, not spread across several arguments.
            Dim results() As Object = Me.Invoke("ExecuteCustomExport", New Object() {ExportID, Parameters})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The Begin form has no XmlArrayItemAttribute on Parameters of its own. Serialization
        ''' follows the attributes declared on ExecuteCustomExport, which BeginInvoke looks up by
        ''' name, so both forms send the same XML.
        ''' </summary>
        Public Function BeginExecuteCustomExport(ByVal ExportID As Integer, ByVal Parameters() As ExportParameter, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ExecuteCustomExport", New Object() {ExportID, Parameters}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Waits for the export started by BeginExecuteCustomExport and casts the first reply
        ''' element to DataSet. That cast gives Nothing when the reply has no value.
        ''' </summary>
        Public Function EndExecuteCustomExport(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Takes no input and returns a DataSet through the same zero-length-array call shape as
        ''' GetSessionID.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetAllUnits", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetAllUnits() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAllUnits", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetAllUnits(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetAllUnits", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetAllUnits(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' UnitID goes out as an int element named UnitID. Because Integer is a value type, passing
        ''' Nothing under Option Strict Off sends 0, not an absent element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetSites", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSites(ByVal UnitID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSites", New Object() {UnitID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The single UnitID is placed ahead of the callback arguments. Only the first array is
        ''' serialized, and callback and asyncState stay on the client.
        ''' </summary>
        Public Function BeginGetSites(ByVal UnitID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSites", New Object() {UnitID}, callback, asyncState)
        End Function
        
        Public Function EndGetSites(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Keyed by SiteID alone, whereas GetMenuItems and the two sales queries take UnitID,
        ''' SiteID and MenuGroupID together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetStockPeriodDates", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetStockPeriodDates(ByVal SiteID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetStockPeriodDates", New Object() {SiteID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same single-integer pattern as BeginGetSites, keyed here by SiteID.
        ''' </summary>
        Public Function BeginGetStockPeriodDates(ByVal SiteID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetStockPeriodDates", New Object() {SiteID}, callback, asyncState)
        End Function
        
        Public Function EndGetStockPeriodDates(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' A parameterless header-bearing query. Like the other DataSet results, its value is
        ''' rebuilt from the schema and data carried in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetMenuGroups", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function GetMenuGroups() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetMenuGroups", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetMenuGroups(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMenuGroups", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetMenuGroups(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The four values go into the array as UnitID, SiteID, MenuGroupID, then the flag,
        ''' matching the declaration. Three of them are Integer, so transposing two IDs still
        ''' compiles and runs but sends each number under the wrong element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetMenuItems", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function GetMenuItems(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean) As System.Data.DataSet
            ' The Boolean flag travels as a boolean element named
            ' OnlyMenuItemsChangedSinceLastExport, next to the three int elements.
            Dim results() As Object = Me.Invoke("GetMenuItems", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetMenuItems(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMenuItems", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport}, callback, asyncState)
        End Function
        
        Public Function EndGetMenuItems(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetSalesDetailed sends StartDate and EndDate as xs:dateTime values, so the time-of-day
        ''' part of each Date goes with it. The array has seven entries in declaration order, ending
        ''' with PLUNumber and ImportGroup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetSalesDetailed", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetSalesDetailed(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PLUNumber As Integer, ByVal ImportGroup As String) As System.Data.DataSet
            ' PLUNumber sits between EndDate and ImportGroup in the array. Moving it would shift
            ' ImportGroup's string into an int slot, and the cast would fail when the request is
            ' serialized.
            Dim results() As Object = Me.Invoke("GetSalesDetailed", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, PLUNumber, ImportGroup})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The asynchronous form repeats the same seven-entry array, so any change to the argument
        ''' list must be made in both places.
        ''' </summary>
        Public Function BeginGetSalesDetailed(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal PLUNumber As Integer, ByVal ImportGroup As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSalesDetailed", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, PLUNumber, ImportGroup}, callback, asyncState)
        End Function
        
        Public Function EndGetSalesDetailed(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetSalesSummary takes the same arguments as GetSalesDetailed without PLUNumber, so its
        ''' array holds six entries instead of seven.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetSalesSummary", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function GetSalesSummary(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ImportGroup As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSalesSummary", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, ImportGroup})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This array must stay in the same six-entry order as in GetSalesSummary, since
        ''' BeginInvoke maps entries to that method's parameters by position.
        ''' </summary>
        Public Function BeginGetSalesSummary(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal ImportGroup As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSalesSummary", New Object() {UnitID, SiteID, MenuGroupID, StartDate, EndDate, ImportGroup}, callback, asyncState)
        End Function
        
        Public Function EndGetSalesSummary(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' A parameterless header-bearing query returning a DataSet, with the same call shape as
        ''' GetMenuGroups.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetEPOSScreens", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetEPOSScreens() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetEPOSScreens", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetEPOSScreens(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetEPOSScreens", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetEPOSScreens(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetEmployeeData identifies the location by a String LocationCode instead of an integer
        ''' ID like the other lookups. ShowFormerEmployees is sent as a boolean element beside it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetEmployeeData", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetEmployeeData(ByVal LocationCode As String, ByVal ShowFormerEmployees As Boolean) As System.Data.DataSet
            ' Two entries in declaration order: the code string, then the flag.
            Dim results() As Object = Me.Invoke("GetEmployeeData", New Object() {LocationCode, ShowFormerEmployees})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetEmployeeData(ByVal LocationCode As String, ByVal ShowFormerEmployees As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetEmployeeData", New Object() {LocationCode, ShowFormerEmployees}, callback, asyncState)
        End Function
        
        Public Function EndGetEmployeeData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same four inputs as GetMenuItems, but the reply is cast to String instead of DataSet.
        ''' The caller gets plain text to interpret itself, and a missing value casts to Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetMenuItemsWithEPOSScreenInformation", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetMenuItemsWithEPOSScreenInformation(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean) As String
            Dim results() As Object = Me.Invoke("GetMenuItemsWithEPOSScreenInformation", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Uses the same four-entry array as BeginGetMenuItems. The two methods differ only in the
        ''' operation name passed to BeginInvoke and the type
        ''' EndGetMenuItemsWithEPOSScreenInformation casts to.
        ''' </summary>
        Public Function BeginGetMenuItemsWithEPOSScreenInformation(ByVal UnitID As Integer, ByVal SiteID As Integer, ByVal MenuGroupID As Integer, ByVal OnlyMenuItemsChangedSinceLastExport As Boolean, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetMenuItemsWithEPOSScreenInformation", New Object() {UnitID, SiteID, MenuGroupID, OnlyMenuItemsChangedSinceLastExport}, callback, asyncState)
        End Function
        
        Public Function EndGetMenuItemsWithEPOSScreenInformation(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' SubmitSales passes a caller-built XmlNode through as raw XML inside the sales element
        ''' instead of mapping a typed object, so this class never checks the node's shape. The
        ''' reply is a Double.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SubmitSales", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function SubmitSales(ByVal sales As System.Xml.XmlNode) As Double
            Dim results() As Object = Me.Invoke("SubmitSales", New Object() {sales})
            ' A Nothing reply converts to 0.0 under VB rules, which is indistinguishable from a
            ' genuine zero.
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' The XmlNode is passed by reference into the array. If the caller changes that node
        ''' before the request is actually written, the sent content can reflect the change.
        ''' </summary>
        Public Function BeginSubmitSales(ByVal sales As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitSales", New Object() {sales}, callback, asyncState)
        End Function
        
        Public Function EndSubmitSales(ByVal asyncResult As System.IAsyncResult) As Double
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' Same raw-XmlNode input as SubmitSales, but the reply is a DataSet, so an absent result
        ''' comes back as Nothing instead of zero.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SubmitProducts", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function SubmitProducts(ByVal products As System.Xml.XmlNode) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SubmitProducts", New Object() {products})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginSubmitProducts(ByVal products As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitProducts", New Object() {products}, callback, asyncState)
        End Function
        
        Public Function EndSubmitProducts(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Raw-XML upload like SubmitProducts, with a DataSet reply. Its only parameter is
        ''' serialized as an element named stockOnHand.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SubmitStockOnHand", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function SubmitStockOnHand(ByVal stockOnHand As System.Xml.XmlNode) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SubmitStockOnHand", New Object() {stockOnHand})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginSubmitStockOnHand(ByVal stockOnHand As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitStockOnHand", New Object() {stockOnHand}, callback, asyncState)
        End Function
        
        Public Function EndSubmitStockOnHand(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' SubmitTandA sends an XmlNode and gets an Integer back. As with the other value-type
        ''' results, a missing reply casts to 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SubmitTandA", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function SubmitTandA(ByVal tAndADocument As System.Xml.XmlNode) As Integer
            Dim results() As Object = Me.Invoke("SubmitTandA", New Object() {tAndADocument})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginSubmitTandA(ByVal tAndADocument As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitTandA", New Object() {tAndADocument}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke rethrows any failure from the call, so the Integer returned here always comes
        ''' from a completed reply, with 0 standing in for a missing value.
        ''' </summary>
        Public Function EndSubmitTandA(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Raw-XML upload returning an Integer. Its parameter element is named data, the same name
        ''' SubmitData uses, but the two are separate operations with their own SOAP actions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SubmitCMSData", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function SubmitCMSData(ByVal data As System.Xml.XmlNode) As Integer
            Dim results() As Object = Me.Invoke("SubmitCMSData", New Object() {data})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginSubmitCMSData(ByVal data As System.Xml.XmlNode, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitCMSData", New Object() {data}, callback, asyncState)
        End Function
        
        Public Function EndSubmitCMSData(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' SubmitData is the only upload that sends an extra value with the XML. ImportTypeID goes
        ''' out as an int element after the data element, in the order of the array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/SubmitData", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SubmitData(ByVal data As System.Xml.XmlNode, ByVal ImportTypeID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("SubmitData", New Object() {data, ImportTypeID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The two entries keep the order data, ImportTypeID. BeginInvoke maps them to SubmitData's
        ''' parameters by position, not by type.
        ''' </summary>
        Public Function BeginSubmitData(ByVal data As System.Xml.XmlNode, ByVal ImportTypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SubmitData", New Object() {data, ImportTypeID}, callback, asyncState)
        End Function
        
        Public Function EndSubmitData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' A parameterless header-bearing query returning a DataSet, with the same call shape as
        ''' GetAllUnits.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetImportTypes", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationHeaderValue")> _
        Public Function GetImportTypes() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetImportTypes", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetImportTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetImportTypes", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetImportTypes(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' GetClientDetails is the second operation without SoapHeaderAttribute. Username, Password
        ''' and GroupCode travel in the request body as string elements, and
        ''' AuthenticationHeaderValue plays no part in this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.fourthhospitality.com/GetClientDetails", RequestNamespace:="http://ws.fourthhospitality.com/", ResponseNamespace:="http://ws.fourthhospitality.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetClientDetails(ByVal Username As String, ByVal Password As String, ByVal GroupCode As String) As System.Data.DataSet
            ' Three string entries in declaration order, so transposing them compiles but sends
            ' each value under the wrong element name.
            Dim results() As Object = Me.Invoke("GetClientDetails", New Object() {Username, Password, GroupCode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetClientDetails(ByVal Username As String, ByVal Password As String, ByVal GroupCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetClientDetails", New Object() {Username, Password, GroupCode}, callback, asyncState)
        End Function
        
        Public Function EndGetClientDetails(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Casts the first reply element to DataSet. Nothing is possible when the reply has no
            ' value, and faults surface as exceptions from EndInvoke.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
    
End Namespace
