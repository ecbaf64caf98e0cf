' Calls SOAP document/literal web service operations and defines the response types they are
' deserialized into. Each operation appears three times: a synchronous method that packs its
' arguments, in signature order, into an object array for Invoke, and a Begin/End pair that does
' the same through BeginInvoke and EndInvoke. Every variant casts element 0 of the returned array
' to its response type. Lookups return BedroomOccupants, which is an array of BedroomOccupant plus
' an Error, or EventAccount. Updates return KxResult. The constructor sets a default endpoint in
' Url, and a caller may replace it before making any call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KXEpos

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="KxEPOSSoap", [Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class KxEPOS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Configures the proxy. The base constructor prepares the HTTP and serialization
        ''' machinery, then the endpoint is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Every call reads Url when it runs, so assigning a different address after
            ' construction sends later requests there.
            Me.Url = "http://www.kxonline.co.uk/WebServices/KxEPOS.asmx"
        End Sub

        ''' <summary>
        ''' With the wrapped parameter style, the parameter names become the child element names of
        ''' the request wrapper. Renaming roomnumber, siteid or areaid therefore changes the XML
        ''' sent, and the server may stop recognising it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/CheckRoomOccupant", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckRoomOccupant(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
            ' The string passed to Invoke must match the name of this method, because the method's
            ' SOAP metadata is looked up by that name. The array must follow the parameter order.
            ' A SOAP fault from the server is thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("CheckRoomOccupant", New Object() {roomnumber, siteid, areaid})
            ' Element 0 holds the deserialized return value. If the response has no result element
            ' it is Nothing, and CType passes Nothing through.
            Return CType(results(0),BedroomOccupants)
        End Function

        ''' <summary>
        ''' Sends the same request as CheckRoomOccupant without blocking. Call EndCheckRoomOccupant
        ''' with the returned IAsyncResult to get the answer. The callback may be Nothing, and
        ''' asyncState comes back unchanged as IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginCheckRoomOccupant(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckRoomOccupant", New Object() {roomnumber, siteid, areaid}, callback, asyncState)
        End Function

        Public Function EndCheckRoomOccupant(ByVal asyncResult As System.IAsyncResult) As BedroomOccupants
            ' EndInvoke waits if the call has not finished yet and rethrows any exception the
            ' request raised. It must be called once with the IAsyncResult returned by the
            ' matching Begin method.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BedroomOccupants)
        End Function

        ''' <summary>
        ''' Has the same shape as CheckRoomOccupant, but the first argument is a name instead of a
        ''' room number. Callers must still check the result's Error as well as Results.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/FindDelegateByName", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindDelegateByName(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
            Dim results() As Object = Me.Invoke("FindDelegateByName", New Object() {name, siteid, areaid})
            Return CType(results(0),BedroomOccupants)
        End Function

        Public Function BeginFindDelegateByName(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("FindDelegateByName", New Object() {name, siteid, areaid}, callback, asyncState)
        End Function

        Public Function EndFindDelegateByName(ByVal asyncResult As System.IAsyncResult) As BedroomOccupants
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BedroomOccupants)
        End Function

        ''' <summary>
        ''' Sends six values in this order: person, event module, charge ID, description, amount and
        ''' date. The amount is a Double, so it is serialized as xs:double, and the Date is
        ''' serialized as xs:dateTime. PersonID and EventModuleID from a BedroomOccupant supply the
        ''' first two arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/AddRoomCharge", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddRoomCharge(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date) As KxResult
            ' The array order must match the signature exactly. Swapping chargeid and
            ' chargedescription would still compile, because both are strings, but would send each
            ' value under the other's element name.
            Dim results() As Object = Me.Invoke("AddRoomCharge", New Object() {personid, eventmoduleid, chargeid, chargedescription, chargeamount, chargedate})
            Return CType(results(0),KxResult)
        End Function

        Public Function BeginAddRoomCharge(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Packs the same six values, in the same order, as the synchronous AddRoomCharge.
            Return Me.BeginInvoke("AddRoomCharge", New Object() {personid, eventmoduleid, chargeid, chargedescription, chargeamount, chargedate}, callback, asyncState)
        End Function

        Public Function EndAddRoomCharge(ByVal asyncResult As System.IAsyncResult) As KxResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),KxResult)
        End Function

        ''' <summary>
        ''' These parameters are named personID and eventModuleID, while AddRoomCharge uses personid
        ''' and eventmoduleid. XML element names are case-sensitive, so keep each spelling exactly
        ''' as it is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/EnableBarPosting", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnableBarPosting(ByVal personID As Integer, ByVal eventModuleID As Integer) As KxResult
            ' Takes two integers and returns only a KxResult; no occupant data comes back.
            Dim results() As Object = Me.Invoke("EnableBarPosting", New Object() {personID, eventModuleID})
            Return CType(results(0),KxResult)
        End Function

        Public Function BeginEnableBarPosting(ByVal personID As Integer, ByVal eventModuleID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnableBarPosting", New Object() {personID, eventModuleID}, callback, asyncState)
        End Function

        Public Function EndEnableBarPosting(ByVal asyncResult As System.IAsyncResult) As KxResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),KxResult)
        End Function

        ''' <summary>
        ''' Returns an EventAccount, which carries its own Error member next to the event fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/CheckEvent", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckEvent(ByVal eventID As Integer) As EventAccount
            ' eventID is an Integer here. BedroomOccupant.EventID is a String, so it has to be
            ' converted before it is passed in.
            Dim results() As Object = Me.Invoke("CheckEvent", New Object() {eventID})
            Return CType(results(0),EventAccount)
        End Function

        Public Function BeginCheckEvent(ByVal eventID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckEvent", New Object() {eventID}, callback, asyncState)
        End Function

        Public Function EndCheckEvent(ByVal asyncResult As System.IAsyncResult) As EventAccount
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),EventAccount)
        End Function

        ''' <summary>
        ''' Returns the same BedroomOccupants type as the occupant lookups, so each item exposes
        ''' EventID and EventTitle along with the person and room fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/GetCurrentEvents", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentEvents(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
            Dim results() As Object = Me.Invoke("GetCurrentEvents", New Object() {siteID, areaID})
            Return CType(results(0),BedroomOccupants)
        End Function

        Public Function BeginGetCurrentEvents(ByVal siteID As Integer, ByVal areaID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCurrentEvents", New Object() {siteID, areaID}, callback, asyncState)
        End Function

        Public Function EndGetCurrentEvents(ByVal asyncResult As System.IAsyncResult) As BedroomOccupants
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BedroomOccupants)
        End Function

        ''' <summary>
        ''' Same arguments and return type as GetCurrentEvents; only the operation name sent
        ''' differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/GetCurrentOccupants", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentOccupants(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
            Dim results() As Object = Me.Invoke("GetCurrentOccupants", New Object() {siteID, areaID})
            Return CType(results(0),BedroomOccupants)
        End Function

        Public Function BeginGetCurrentOccupants(ByVal siteID As Integer, ByVal areaID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCurrentOccupants", New Object() {siteID, areaID}, callback, asyncState)
        End Function

        Public Function EndGetCurrentOccupants(ByVal asyncResult As System.IAsyncResult) As BedroomOccupants
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),BedroomOccupants)
        End Function

        ''' <summary>
        ''' Sends seven values: five strings, then cardID and eventID. Any string left as Nothing is
        ''' omitted from the request rather than sent as an empty element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/AddSmartCard", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSmartCard(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer) As KxResult
            ' The two integers come last in the array to match the signature. Reordering them
            ' would swap the card and event numbers in the request without any error.
            Dim results() As Object = Me.Invoke("AddSmartCard", New Object() {title, forename, surname, company, department, cardID, eventID})
            Return CType(results(0),KxResult)
        End Function

        Public Function BeginAddSmartCard(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddSmartCard", New Object() {title, forename, surname, company, department, cardID, eventID}, callback, asyncState)
        End Function

        Public Function EndAddSmartCard(ByVal asyncResult As System.IAsyncResult) As KxResult
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),KxResult)
        End Function

        ''' <summary>
        ''' Looks up by a card number and answers with the same EventAccount shape as CheckEvent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://kxonline.co.uk/webservices/CheckCard", RequestNamespace:="http://kxonline.co.uk/webservices/", ResponseNamespace:="http://kxonline.co.uk/webservices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCard(ByVal cardID As Integer) As EventAccount
            Dim results() As Object = Me.Invoke("CheckCard", New Object() {cardID})
            Return CType(results(0),EventAccount)
        End Function

        Public Function BeginCheckCard(ByVal cardID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckCard", New Object() {cardID}, callback, asyncState)
        End Function

        Public Function EndCheckCard(ByVal asyncResult As System.IAsyncResult) As EventAccount
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),EventAccount)
        End Function
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class BedroomOccupants

        ''' <summary>
        ''' Stays Nothing when the response has no Results element, so check for Nothing before
        ''' iterating.
        ''' </summary>
        Private resultsField() As BedroomOccupant

        ''' <summary>
        ''' Filled from the response's Error element, and Nothing when that element is absent.
        ''' </summary>
        Private errorField As KxResult

        Public Property Results() As BedroomOccupant()
            Get
                Return Me.resultsField
            End Get
            Set
                Me.resultsField = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape Error, which is a Visual Basic keyword. The serialized element name
        ''' is still Error.
        ''' </summary>
        Public Property [Error]() As KxResult
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class BedroomOccupant

        ''' <summary>
        ''' Defaults to 0 when the response has no PersonID element. AddRoomCharge and
        ''' EnableBarPosting take this value as their first argument.
        ''' </summary>
        Private personIDField As Integer

        Private eventModuleIDField As Integer

        ''' <summary>
        ''' Date is a value type, so a missing element leaves Date.MinValue instead of Nothing.
        ''' </summary>
        Private arrivalDateField As Date

        Private departureDateField As Date

        Private personNameField As String

        ''' <summary>
        ''' Defaults to False when the element is absent, so a missing value cannot be told apart
        ''' from an explicit False.
        ''' </summary>
        Private allowBarPostingField As Boolean

        Private roomNameField As String

        ''' <summary>
        ''' Held as a String, unlike EventAccount.EventID, which is an Integer.
        ''' </summary>
        Private eventIDField As String

        Private eventTitleField As String

        Public Property PersonID() As Integer
            Get
                Return Me.personIDField
            End Get
            Set
                Me.personIDField = value
            End Set
        End Property

        Public Property EventModuleID() As Integer
            Get
                Return Me.eventModuleIDField
            End Get
            Set
                Me.eventModuleIDField = value
            End Set
        End Property

        Public Property ArrivalDate() As Date
            Get
                Return Me.arrivalDateField
            End Get
            Set
                Me.arrivalDateField = value
            End Set
        End Property

        Public Property DepartureDate() As Date
            Get
                Return Me.departureDateField
            End Get
            Set
                Me.departureDateField = value
            End Set
        End Property

        Public Property PersonName() As String
            Get
                Return Me.personNameField
            End Get
            Set
                Me.personNameField = value
            End Set
        End Property

        Public Property AllowBarPosting() As Boolean
            Get
                Return Me.allowBarPostingField
            End Get
            Set
                Me.allowBarPostingField = value
            End Set
        End Property

        Public Property RoomName() As String
            Get
                Return Me.roomNameField
            End Get
            Set
                Me.roomNameField = value
            End Set
        End Property

        Public Property EventID() As String
            Get
                Return Me.eventIDField
            End Get
            Set
                Me.eventIDField = value
            End Set
        End Property

        Public Property EventTitle() As String
            Get
                Return Me.eventTitleField
            End Get
            Set
                Me.eventTitleField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class EventAccount

        ''' <summary>
        ''' Integer fields stay 0 when the response omits them, so a result of 0 does not by itself
        ''' show the lookup matched.
        ''' </summary>
        Private eventIDField As Integer

        Private eventModuleIDField As Integer

        Private eventTitleField As String

        ''' <summary>
        ''' Holds the operation's error details inside a successful response. A SOAP fault is thrown
        ''' from the call instead and never reaches this field.
        ''' </summary>
        Private errorField As KxResult

        Public Property EventID() As Integer
            Get
                Return Me.eventIDField
            End Get
            Set
                Me.eventIDField = value
            End Set
        End Property

        Public Property EventModuleID() As Integer
            Get
                Return Me.eventModuleIDField
            End Get
            Set
                Me.eventModuleIDField = value
            End Set
        End Property

        Public Property EventTitle() As String
            Get
                Return Me.eventTitleField
            End Get
            Set
                Me.eventTitleField = value
            End Set
        End Property

        Public Property [Error]() As KxResult
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://kxonline.co.uk/webservices/")>  _
    Public Class KxResult

        ''' <summary>
        ''' Alongside ErrorCode and ErrorText, this is the only outcome the update operations
        ''' return.
        ''' </summary>
        Private errorNumberField As Integer

        ''' <summary>
        ''' Uses the KxError type as declared. What values it allows depends entirely on that type.
        ''' </summary>
        Private errorCodeField As KxError

        Private errorTextField As String

        Public Property ErrorNumber() As Integer
            Get
                Return Me.errorNumberField
            End Get
            Set
                Me.errorNumberField = value
            End Set
        End Property

        Public Property ErrorCode() As KxError
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property

        Public Property ErrorText() As String
            Get
                Return Me.errorTextField
            End Get
            Set
                Me.errorTextField = value
            End Set
        End Property
    End Class

End Namespace
