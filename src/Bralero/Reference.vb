' Declares the data shapes that XmlSerializer maps to and from SOAP messages for room, booking,
' folio, availability, period and card-transaction calls, plus a typed DataSet that holds report
' history rows. The plain classes hold no logic: each private field backs one public property, and
' the serializer reads and writes those properties as child elements named after them, in
' declaration order. Container classes carry arrays of item classes, so a response is walked from
' its root object down through the arrays, for example Sites, then each Site's Products. The card
' request is split into Merchant, TRecord and FRecord parts, and two base classes name their
' subclasses with XmlInclude so that a derived object can travel where the base type is declared.
' ReportHistory differs: its constructor builds a History table with three columns, and InitVars
' must re-cache the table and column references after any read, clone or removal.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Bralero
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class cResponse
        
        ''' <summary>
        ''' Holds a numeric exception code and its text. ExceptionCode is an Integer, so a response
        ''' that omits the element still reads back as 0, and callers cannot tell that apart from a
        ''' code of 0 that was actually sent.
        ''' </summary>
        Private exceptionCodeField As Integer
        
        ''' <summary>
        ''' A missing element leaves this as Nothing, while an empty element gives an empty string.
        ''' A check for "no description" should therefore test both cases, for example with
        ''' String.IsNullOrEmpty.
        ''' </summary>
        Private exceptionDescriptionField As String
        
        Public Property ExceptionCode() As Integer
            Get
                ' XmlSerializer calls this getter when it writes XML. Anything added here changes
                ' the serialized value as well as what callers see.
                Return Me.exceptionCodeField
            End Get
            Set
                ' XmlSerializer calls this setter while it reads a response. A check added here
                ' would run on every incoming message, and an exception thrown here aborts the
                ' whole deserialization, not just this field.
                Me.exceptionCodeField = value
            End Set
        End Property
        
        Public Property ExceptionDescription() As String
            Get
                Return Me.exceptionDescriptionField
            End Get
            Set
                Me.exceptionDescriptionField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://www.commidea.webservices.com"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class cICP_ConfirmTransactionRequest
        
        ''' <summary>
        ''' Confirmation request. Its XmlType attribute binds it to the card service's XML namespace,
        ''' not the RLXSOAP19 one of the PMS types. Changing that string changes the namespace written
        ''' for this type's XML.
        ''' </summary>
        Private resultIDField As Integer
        
        ''' <summary>
        ''' TRecordID and ResultID are value types. A caller who never assigns them still sends
        ''' them, with the value 0.
        ''' </summary>
        Private tRecordIDField As Integer
        
        ''' <summary>
        ''' Enum values are written by member name, not by number. A value cast from an integer that
        ''' matches no named member of enmCommand cannot be written, and the serializer throws,
        ''' unless that enum is a flags type.
        ''' </summary>
        Private commandField As enmCommand
        
        ''' <summary>
        ''' A string left as Nothing is left out of the request XML, while an empty string produces
        ''' an empty element. The receiving service sees these two cases differently.
        ''' </summary>
        Private authCodeField As String
        
        ''' <summary>
        ''' Held as text, so whatever characters the caller sets go out unchanged, with no numeric
        ''' formatting or trimming applied by this class.
        ''' </summary>
        Private eFTSNField As String
        
        ''' <summary>
        ''' Decimal here, while cICP_CardTxnRequest_TRecord carries Gratuity as a String. The
        ''' serializer writes a Decimal in invariant form with a dot and keeps its scale, so 2.5D
        ''' goes out as 2.5 and 2.50D goes out as 2.50.
        ''' </summary>
        Private gratuityField As Decimal
        
        ''' <summary>
        ''' Passed through as plain text. This class enforces no length or format.
        ''' </summary>
        Private tCACCField As String
        
        ''' <summary>
        ''' Set the raw URL here. The serializer escapes characters such as an ampersand into entity
        ''' form when it writes, so a URL that is already escaped would be escaped twice.
        ''' </summary>
        Private returnURLField As String
        
        Public Property ResultID() As Integer
            Get
                Return Me.resultIDField
            End Get
            Set
                ' ResultID is an Integer on this request but a String on
                ' cICP_ConfirmTransactionResponse, so moving a value between the two needs an
                ' explicit conversion in each direction.
                Me.resultIDField = value
            End Set
        End Property
        
        Public Property TRecordID() As Integer
            Get
                Return Me.tRecordIDField
            End Get
            Set
                Me.tRecordIDField = value
            End Set
        End Property
        
        Public Property Command() As enmCommand
            Get
                Return Me.commandField
            End Get
            Set
                Me.commandField = value
            End Set
        End Property
        
        Public Property AuthCode() As String
            Get
                Return Me.authCodeField
            End Get
            Set
                Me.authCodeField = value
            End Set
        End Property
        
        Public Property EFTSN() As String
            Get
                Return Me.eFTSNField
            End Get
            Set
                Me.eFTSNField = value
            End Set
        End Property
        
        Public Property Gratuity() As Decimal
            Get
                Return Me.gratuityField
            End Get
            Set
                ' The setter stores any Decimal as given, including negative or zero amounts.
                ' Nothing in this class rounds the value or checks its range.
                Me.gratuityField = value
            End Set
        End Property
        
        Public Property TCACC() As String
            Get
                Return Me.tCACCField
            End Get
            Set
                Me.tCACCField = value
            End Set
        End Property
        
        Public Property ReturnURL() As String
            Get
                Return Me.returnURLField
            End Get
            Set
                Me.returnURLField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmscfg_GetProductUpSellList_ProductUpSellItem
        
        ''' <summary>
        ''' One upsell product: a code, how it is charged, and a per-unit value. Instances arrive
        ''' inside cpmscfg_GetProductUpSellList_SiteItem.Products, each as a Product element.
        ''' </summary>
        Private productCodeField As String
        
        ''' <summary>
        ''' Read by member name. Element text that matches no name in enm_ChargeModes makes the
        ''' whole deserialization throw, not just this field.
        ''' </summary>
        Private chargeModeField As enm_ChargeModes
        
        ''' <summary>
        ''' A per-unit amount, with any total left to the caller. For example, 3 units at 12.50 give
        ''' 37.50; doing that product in Decimal keeps binary rounding out of it.
        ''' </summary>
        Private valueEachField As Decimal
        
        Public Property ProductCode() As String
            Get
                Return Me.productCodeField
            End Get
            Set
                Me.productCodeField = value
            End Set
        End Property
        
        Public Property ChargeMode() As enm_ChargeModes
            Get
                Return Me.chargeModeField
            End Get
            Set
                Me.chargeModeField = value
            End Set
        End Property
        
        Public Property ValueEach() As Decimal
            Get
                Return Me.valueEachField
            End Get
            Set
                Me.valueEachField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmscfg_GetProductUpSellList_SiteItem
        
        ''' <summary>
        ''' Groups a list of upsell products under one site identifier, which is held as text.
        ''' </summary>
        Private siteIDField As String
        
        ''' <summary>
        ''' This is Nothing when the Products element is absent, and a zero-length array when the
        ''' element is present but empty. Loops over it should test for Nothing first.
        ''' </summary>
        Private productsField() As cpmscfg_GetProductUpSellList_ProductUpSellItem
        
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each entry is written as a Product element inside a Products wrapper. Without this
        ''' attribute the entries would be named after the item type, and documents that use Product
        ''' would no longer bind to this array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Product")>  _
        Public Property Products() As cpmscfg_GetProductUpSellList_ProductUpSellItem()
            Get
                Return Me.productsField
            End Get
            Set
                Me.productsField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmscfg_GetProductUpSellList
        
        ''' <summary>
        ''' Root of a three-level result: Sites holds Site entries, and each Site holds Product
        ''' entries. A price is reached as result.Sites(i).Products(j).ValueEach, with a Nothing
        ''' check needed at each array level.
        ''' </summary>
        Private sitesField() As cpmscfg_GetProductUpSellList_SiteItem
        
        ''' <summary>
        ''' Names each array entry Site instead of the item type name. cpmsavl_CheckAvailability
        ''' also uses the name Site for a different type; this works because item names only need to
        ''' be distinct within one array.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Site")>  _
        Public Property Sites() As cpmscfg_GetProductUpSellList_SiteItem()
            Get
                Return Me.sitesField
            End Get
            Set
                Me.sitesField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmsavl_GetDetailedCheapestRateAvailability
        
        ''' <summary>
        ''' Root of the detailed cheapest-rate result. It holds a list of PaxConfiguration entries,
        ''' each with the occupancy fields inherited from cPAXConfiguration and its own list of Rate
        ''' entries.
        ''' </summary>
        Private paxConfigurationsField() As cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration
        
        ''' <summary>
        ''' The declared item type is already the derived class, so entries are written as plain
        ''' PaxConfiguration elements with no xsi:type attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PaxConfiguration")>  _
        Public Property PaxConfigurations() As cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration()
            Get
                Return Me.paxConfigurationsField
            End Get
            Set
                Me.paxConfigurationsField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration
        Inherits cPAXConfiguration
        
        ''' <summary>
        ''' Inherits Rooms, RoomTypeGroup, Adults and Children. XmlSerializer writes base-class
        ''' members before derived ones, so in each entry the occupancy elements come first and the
        ''' Rates wrapper comes last.
        ''' </summary>
        Private ratesField() As cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem
        
        ''' <summary>
        ''' Each rate line is a Rate element. When Rates is left as Nothing, the wrapper element is
        ''' omitted entirely rather than written empty.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Rate")>  _
        Public Property Rates() As cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem()
            Get
                Return Me.ratesField
            End Get
            Set
                Me.ratesField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem
        
        ''' <summary>
        ''' One Rate entry: the site, room type code and description, package code, a count of
        ''' available rooms, and a price.
        ''' </summary>
        Private siteIDField As String
        
        Private roomTypeCodeField As String
        
        Private roomTypeDescriptionField As String
        
        ''' <summary>
        ''' An absent element reads as 0, which looks the same as none available. An Integer has no
        ''' way to say "not reported".
        ''' </summary>
        Private roomTypeAvailabilityField As Integer
        
        Private packageCodeField As String
        
        ''' <summary>
        ''' Decimal keeps cents exact. Three entries of 79.10 sum to exactly 237.30, whereas a
        ''' Double sum could land a tiny fraction away and fail an equality test.
        ''' </summary>
        Private cheapestRateField As Decimal
        
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set
                Me.roomTypeCodeField = value
            End Set
        End Property
        
        Public Property RoomTypeDescription() As String
            Get
                Return Me.roomTypeDescriptionField
            End Get
            Set
                Me.roomTypeDescriptionField = value
            End Set
        End Property
        
        Public Property RoomTypeAvailability() As Integer
            Get
                Return Me.roomTypeAvailabilityField
            End Get
            Set
                Me.roomTypeAvailabilityField = value
            End Set
        End Property
        
        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set
                Me.packageCodeField = value
            End Set
        End Property
        
        Public Property CheapestRate() As Decimal
            Get
                Return Me.cheapestRateField
            End Get
            Set
                Me.cheapestRateField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration))>  _
    Partial Public Class cPAXConfiguration
        
        ''' <summary>
        ''' Occupancy shape. The XmlInclude on this class registers the PaxConfiguration subclass,
        ''' so a member declared as cPAXConfiguration can carry a subclass instance, which is
        ''' written with an xsi:type naming it. Without the include, serializing such an instance
        ''' through a base-typed reference throws.
        ''' </summary>
        Private roomsField As Integer
        
        ''' <summary>
        ''' Free text. Nothing in this class ties it to a list of room type codes.
        ''' </summary>
        Private roomTypeGroupField As String
        
        ''' <summary>
        ''' Rooms, Adults and Children are Integers. Each is written even when left at 0, and a
        ''' document that omits one reads it back as 0.
        ''' </summary>
        Private adultsField As Integer
        
        ''' <summary>
        ''' Nothing in this class rejects negative counts; the setter stores any Integer it is
        ''' given.
        ''' </summary>
        Private childrenField As Integer
        
        Public Property Rooms() As Integer
            Get
                Return Me.roomsField
            End Get
            Set
                Me.roomsField = value
            End Set
        End Property
        
        Public Property RoomTypeGroup() As String
            Get
                Return Me.roomTypeGroupField
            End Get
            Set
                Me.roomTypeGroupField = value
            End Set
        End Property
        
        Public Property Adults() As Integer
            Get
                Return Me.adultsField
            End Get
            Set
                Me.adultsField = value
            End Set
        End Property
        
        Public Property Children() As Integer
            Get
                Return Me.childrenField
            End Get
            Set
                Me.childrenField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmsavl_CheckAvailability_SiteAvailabilityItem
        
        ''' <summary>
        ''' Per-site answer to an availability check: whether the site is available, and at what
        ''' rate.
        ''' </summary>
        Private siteIDField As String
        
        ''' <summary>
        ''' Written as lowercase true or false. When reading, the serializer also accepts 1 and 0.
        ''' </summary>
        Private availableField As Boolean
        
        ''' <summary>
        ''' Nothing here links Rate to Available. A Rate of 0 on an unavailable site is just the
        ''' default, not a free rate, so read Available first.
        ''' </summary>
        Private rateField As Decimal
        
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        Public Property Available() As Boolean
            Get
                Return Me.availableField
            End Get
            Set
                Me.availableField = value
            End Set
        End Property
        
        Public Property Rate() As Decimal
            Get
                Return Me.rateField
            End Get
            Set
                Me.rateField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cpmsavl_CheckAvailability
        
        ''' <summary>
        ''' Nothing when the response carries no Availability element. Check before indexing,
        ''' because reading Availability(0) on Nothing throws NullReferenceException.
        ''' </summary>
        Private availabilityField() As cpmsavl_CheckAvailability_SiteAvailabilityItem
        
        ''' <summary>
        ''' Entries are Site elements inside an Availability wrapper, bound to the per-site item
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Site")>  _
        Public Property Availability() As cpmsavl_CheckAvailability_SiteAvailabilityItem()
            Get
                Return Me.availabilityField
            End Get
            Set
                Me.availabilityField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CustomReport
        
        ''' <summary>
        ''' A stored report definition: identity fields (name, description, site, version, creation
        ''' date and comments) plus two text payloads, RPX and DataDictionary.
        ''' </summary>
        Private reportNameField As String
        
        Private descriptionField As String
        
        Private siteIDField As String
        
        ''' <summary>
        ''' Integer version. Nothing here increments it or compares it with CreationDate.
        ''' </summary>
        Private versionField As Integer
        
        ''' <summary>
        ''' Written as an XML dateTime. If never set, it holds Date.MinValue and that value is still
        ''' written, because a Date cannot be Nothing.
        ''' </summary>
        Private creationDateField As Date
        
        Private commentsField As String
        
        ''' <summary>
        ''' Carried as a string, so any markup inside is escaped as text rather than nested as
        ''' elements. The receiver gets the same characters back after unescaping.
        ''' </summary>
        Private rPXField As String
        
        ''' <summary>
        ''' Handled the same way as RPX: arbitrary text, escaped on write and restored on read.
        ''' </summary>
        Private dataDictionaryField As String
        
        Public Property ReportName() As String
            Get
                Return Me.reportNameField
            End Get
            Set
                Me.reportNameField = value
            End Set
        End Property
        
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        Public Property SiteID() As String
            Get
                Return Me.siteIDField
            End Get
            Set
                Me.siteIDField = value
            End Set
        End Property
        
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
            End Set
        End Property
        
        Public Property Comments() As String
            Get
                Return Me.commentsField
            End Get
            Set
                Me.commentsField = value
            End Set
        End Property
        
        Public Property RPX() As String
            Get
                Return Me.rPXField
            End Get
            Set
                Me.rPXField = value
            End Set
        End Property
        
        Public Property DataDictionary() As String
            Get
                Return Me.dataDictionaryField
            End Get
            Set
                Me.dataDictionaryField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cICP_CardTxnResponse))>  _
    Partial Public Class cICP_ConfirmTransactionResponse
        
        ''' <summary>
        ''' Declared as Object, so each entry is written with an xsi:type naming its runtime type,
        ''' and only types the serializer can map are allowed. On reading, an entry whose type it
        ''' cannot resolve comes back as an XmlNode array rather than a typed value.
        ''' </summary>
        Private aryValidationErrorsField() As Object
        
        ''' <summary>
        ''' Same shape as the errors list. A response with neither element leaves both properties as
        ''' Nothing, not as empty arrays.
        ''' </summary>
        Private aryValidationWarningsField() As Object
        
        ''' <summary>
        ''' String here, while the request's ResultID is an Integer. Integer.Parse on this text
        ''' throws FormatException when the text is not numeric, so Integer.TryParse is the guarded
        ''' way to carry it back.
        ''' </summary>
        Private resultIDField As String
        
        ''' <summary>
        ''' Identifier text, kept exactly as received.
        ''' </summary>
        Private transactionIDField As String
        
        ''' <summary>
        ''' XmlSerializer writes this with a zone offset for a Local Date, a Z for a UTC Date, and
        ''' no zone for an Unspecified one. On reading, it converts a value with an offset to local
        ''' time, so the Kind of the value decides what goes on the wire.
        ''' </summary>
        Private resultDateTimeField As Date
        
        ''' <summary>
        ''' InvoiceErrorLine and InvoiceErrorField are Integers. "No error" and "an error at
        ''' position 0" both read back as 0, so ErrorMsg is the field that can show that no error
        ''' occurred.
        ''' </summary>
        Private invoiceErrorLineField As Integer
        
        Private invoiceErrorFieldField As Integer
        
        ''' <summary>
        ''' Nothing when the response has no ErrorMsg element, and an empty string when the element
        ''' is empty.
        ''' </summary>
        Private errorMsgField As String
        
        Private merchantNumberField As String
        
        Private tIDField As String
        
        Private schemeNameField As String
        
        ''' <summary>
        ''' Double, unlike the Decimal amounts elsewhere. A value such as 0.1 has no exact binary
        ''' form, so equality tests against it can fail, and comparing it with a Decimal amount
        ''' needs an explicit conversion.
        ''' </summary>
        Private floorLimitField As Double
        
        Private eFTSNField As String
        
        ''' <summary>
        ''' Each result enum has a String twin. The serializer fills the two independently from
        ''' their own elements, so nothing keeps AuthResult and AuthResultString consistent.
        ''' </summary>
        Private authResultField As enmAuthResult
        
        Private authResultStringField As String
        
        Private authCodeField As String
        
        Private authMessageField As String
        
        ''' <summary>
        ''' Same enum-plus-text pairing as AuthResult. Element text outside the enmTransactionStatus
        ''' names makes deserialization fail.
        ''' </summary>
        Private transactionStatusField As enmTransactionStatus
        
        Private transactionStatusStringField As String
        
        ''' <summary>
        ''' Paired with TransactionResultString. The two are set independently from separate
        ''' elements.
        ''' </summary>
        Private transactionResultField As enmTransactionResult
        
        Private transactionResultStringField As String
        
        ''' <summary>
        ''' Returned text with no structure imposed by this class.
        ''' </summary>
        Private merchantDataField As String
        
        ''' <summary>
        ''' PCAVSResult uses enmPCAvsResult, an enum that differs from the one used for
        ''' Ad1AVSResult. Values cannot be compared across the two without mapping them by name.
        ''' </summary>
        Private pCAVSResultField As enmPCAvsResult
        
        Private pCAVSResultStringField As String
        
        ''' <summary>
        ''' enmAd1AvsResult is declared at the end of this document with Unknown as its first
        ''' member, so Unknown has the value 0. An absent Ad1AVSResult element also leaves 0, so
        ''' both cases read as Unknown.
        ''' </summary>
        Private ad1AVSResultField As enmAd1AvsResult
        
        Private ad1AVSResultStringField As String
        
        ''' <summary>
        ''' The CVC result and its text twin, set independently like the other result pairs.
        ''' </summary>
        Private cVCResultField As enmCVCResult
        
        Private cVCResultStringField As String
        
        Public Property aryValidationErrors() As Object()
            Get
                Return Me.aryValidationErrorsField
            End Get
            Set
                Me.aryValidationErrorsField = value
            End Set
        End Property
        
        Public Property aryValidationWarnings() As Object()
            Get
                Return Me.aryValidationWarningsField
            End Get
            Set
                Me.aryValidationWarningsField = value
            End Set
        End Property
        
        Public Property ResultID() As String
            Get
                Return Me.resultIDField
            End Get
            Set
                Me.resultIDField = value
            End Set
        End Property
        
        Public Property TransactionID() As String
            Get
                Return Me.transactionIDField
            End Get
            Set
                Me.transactionIDField = value
            End Set
        End Property
        
        Public Property ResultDateTime() As Date
            Get
                Return Me.resultDateTimeField
            End Get
            Set
                Me.resultDateTimeField = value
            End Set
        End Property
        
        Public Property InvoiceErrorLine() As Integer
            Get
                Return Me.invoiceErrorLineField
            End Get
            Set
                Me.invoiceErrorLineField = value
            End Set
        End Property
        
        Public Property InvoiceErrorField() As Integer
            Get
                Return Me.invoiceErrorFieldField
            End Get
            Set
                Me.invoiceErrorFieldField = value
            End Set
        End Property
        
        Public Property ErrorMsg() As String
            Get
                Return Me.errorMsgField
            End Get
            Set
                Me.errorMsgField = value
            End Set
        End Property
        
        Public Property MerchantNumber() As String
            Get
                Return Me.merchantNumberField
            End Get
            Set
                Me.merchantNumberField = value
            End Set
        End Property
        
        Public Property TID() As String
            Get
                Return Me.tIDField
            End Get
            Set
                Me.tIDField = value
            End Set
        End Property
        
        Public Property SchemeName() As String
            Get
                Return Me.schemeNameField
            End Get
            Set
                Me.schemeNameField = value
            End Set
        End Property
        
        Public Property FloorLimit() As Double
            Get
                Return Me.floorLimitField
            End Get
            Set
                Me.floorLimitField = value
            End Set
        End Property
        
        Public Property EFTSN() As String
            Get
                Return Me.eFTSNField
            End Get
            Set
                Me.eFTSNField = value
            End Set
        End Property
        
        Public Property AuthResult() As enmAuthResult
            Get
                Return Me.authResultField
            End Get
            Set
                Me.authResultField = value
            End Set
        End Property
        
        Public Property AuthResultString() As String
            Get
                Return Me.authResultStringField
            End Get
            Set
                Me.authResultStringField = value
            End Set
        End Property
        
        Public Property AuthCode() As String
            Get
                Return Me.authCodeField
            End Get
            Set
                Me.authCodeField = value
            End Set
        End Property
        
        Public Property AuthMessage() As String
            Get
                Return Me.authMessageField
            End Get
            Set
                Me.authMessageField = value
            End Set
        End Property
        
        Public Property TransactionStatus() As enmTransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set
                Me.transactionStatusField = value
            End Set
        End Property
        
        Public Property TransactionStatusString() As String
            Get
                Return Me.transactionStatusStringField
            End Get
            Set
                Me.transactionStatusStringField = value
            End Set
        End Property
        
        Public Property TransactionResult() As enmTransactionResult
            Get
                Return Me.transactionResultField
            End Get
            Set
                Me.transactionResultField = value
            End Set
        End Property
        
        Public Property TransactionResultString() As String
            Get
                Return Me.transactionResultStringField
            End Get
            Set
                Me.transactionResultStringField = value
            End Set
        End Property
        
        Public Property MerchantData() As String
            Get
                Return Me.merchantDataField
            End Get
            Set
                Me.merchantDataField = value
            End Set
        End Property
        
        Public Property PCAVSResult() As enmPCAvsResult
            Get
                Return Me.pCAVSResultField
            End Get
            Set
                Me.pCAVSResultField = value
            End Set
        End Property
        
        Public Property PCAVSResultString() As String
            Get
                Return Me.pCAVSResultStringField
            End Get
            Set
                Me.pCAVSResultStringField = value
            End Set
        End Property
        
        Public Property Ad1AVSResult() As enmAd1AvsResult
            Get
                Return Me.ad1AVSResultField
            End Get
            Set
                Me.ad1AVSResultField = value
            End Set
        End Property
        
        Public Property Ad1AVSResultString() As String
            Get
                Return Me.ad1AVSResultStringField
            End Get
            Set
                Me.ad1AVSResultStringField = value
            End Set
        End Property
        
        Public Property CVCResult() As enmCVCResult
            Get
                Return Me.cVCResultField
            End Get
            Set
                Me.cVCResultField = value
            End Set
        End Property
        
        Public Property CVCResultString() As String
            Get
                Return Me.cVCResultStringField
            End Get
            Set
                Me.cVCResultStringField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cICP_CardTxnResponse
        Inherits cICP_ConfirmTransactionResponse
        
        ''' <summary>
        ''' Adds one validation code to the confirm-response fields. Because the base class lists
        ''' this type in XmlInclude, a document that marks an element with xsi:type for this type is
        ''' read as this subclass wherever the base type is declared.
        ''' </summary>
        Private iValidationCodeField As enmCardTxnValidationCodes
        
        Public Property iValidationCode() As enmCardTxnValidationCodes
            Get
                Return Me.iValidationCodeField
            End Get
            Set
                Me.iValidationCodeField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cICP_CardTxnRequest_FRecord
        
        ''' <summary>
        ''' Customer, billing, shipping and browser details, sent as the FRecord part of
        ''' cICP_CardTxnRequest. The Booleans here are written whatever their state, so leaving one
        ''' unset sends false rather than leaving it out.
        ''' </summary>
        Private authenticatedField As Boolean
        
        ''' <summary>
        ''' Text passed through as given.
        ''' </summary>
        Private riskField As String
        
        ''' <summary>
        ''' Held as text and sent unchanged. No decoding or validation happens in this class.
        ''' </summary>
        Private pASignedParesField As String
        
        Private billAddress1Field As String
        
        Private billAddress2Field As String
        
        Private billCityField As String
        
        Private billCountryField As String
        
        Private billStateField As String
        
        Private billZipField As String
        
        ''' <summary>
        ''' An enmCardTypes value, written by member name. The pay-type list elsewhere carries
        ''' CreditCardType as a plain String, so relating the two goes through text.
        ''' </summary>
        Private cardTypeField As enmCardTypes
        
        Private customerCookiesAcceptedField As Boolean
        
        Private customerEmailField As String
        
        Private customerFirstNameField As String
        
        ''' <summary>
        ''' Currency as free text. The class does not check it against any code list.
        ''' </summary>
        Private currencyField As String
        
        Private customerLastNameField As String
        
        Private customerGiftWrapField As Boolean
        
        Private customerHostnameField As String
        
        ''' <summary>
        ''' The customer IP address and its Class3 variant are both strings, so any address form
        ''' passes through unchanged, with no parsing.
        ''' </summary>
        Private customerIPAddressField As String
        
        Private customerIPAddressClass3Field As String
        
        ''' <summary>
        ''' Merchant identifier. cICP_PayerAuthRequest declares a MerchantID of its own, so the two
        ''' requests are filled separately.
        ''' </summary>
        Private merchantIDField As String
        
        Private customerPhoneField As String
        
        Private httpBrowserEmailField As String
        
        Private httpBrowserTypeField As String
        
        ''' <summary>
        ''' Merchant reference text, not validated.
        ''' </summary>
        Private merchantRefNumberField As String
        
        ''' <summary>
        ''' Written by enmPaymentTypes member name.
        ''' </summary>
        Private paymentTypeField As enmPaymentTypes
        
        Private returnsAcceptedField As Boolean
        
        Private shipToAddress1Field As String
        
        Private shipToAddress2Field As String
        
        Private shipToCityField As String
        
        Private shipToCountryField As String
        
        ''' <summary>
        ''' Custom1 to Custom5 are interleaved with the ship-to fields. The serializer writes
        ''' properties in the order reflection lists them, which in practice is declaration order,
        ''' so moving a property here changes element order. That matters if the service schema uses
        ''' a sequence.
        ''' </summary>
        Private custom1Field As String
        
        Private shipToStateField As String
        
        Private custom2Field As String
        
        Private shipToZipField As String
        
        Private custom3Field As String
        
        Private shipToPhoneField As String
        
        ''' <summary>
        ''' Written by enmShippingMethod member name.
        ''' </summary>
        Private shippingMethodField As enmShippingMethod
        
        Private custom4Field As String
        
        Private businessNameField As String
        
        ''' <summary>
        ''' A Boolean, not a collection; this class carries no line data.
        ''' </summary>
        Private orderLinesField As Boolean
        
        Private custom5Field As String
        
        Private strategyNameField As String
        
        ''' <summary>
        ''' Request identifier text, and the last element written for this part.
        ''' </summary>
        Private requestIDField As String
        
        Public Property Authenticated() As Boolean
            Get
                Return Me.authenticatedField
            End Get
            Set
                Me.authenticatedField = value
            End Set
        End Property
        
        Public Property Risk() As String
            Get
                Return Me.riskField
            End Get
            Set
                Me.riskField = value
            End Set
        End Property
        
        Public Property PASignedPares() As String
            Get
                Return Me.pASignedParesField
            End Get
            Set
                Me.pASignedParesField = value
            End Set
        End Property
        
        Public Property BillAddress1() As String
            Get
                Return Me.billAddress1Field
            End Get
            Set
                Me.billAddress1Field = value
            End Set
        End Property
        
        Public Property BillAddress2() As String
            Get
                Return Me.billAddress2Field
            End Get
            Set
                Me.billAddress2Field = value
            End Set
        End Property
        
        Public Property BillCity() As String
            Get
                Return Me.billCityField
            End Get
            Set
                Me.billCityField = value
            End Set
        End Property
        
        Public Property BillCountry() As String
            Get
                Return Me.billCountryField
            End Get
            Set
                Me.billCountryField = value
            End Set
        End Property
        
        Public Property BillState() As String
            Get
                Return Me.billStateField
            End Get
            Set
                Me.billStateField = value
            End Set
        End Property
        
        Public Property BillZip() As String
            Get
                Return Me.billZipField
            End Get
            Set
                Me.billZipField = value
            End Set
        End Property
        
        Public Property CardType() As enmCardTypes
            Get
                Return Me.cardTypeField
            End Get
            Set
                Me.cardTypeField = value
            End Set
        End Property
        
        Public Property CustomerCookiesAccepted() As Boolean
            Get
                Return Me.customerCookiesAcceptedField
            End Get
            Set
                Me.customerCookiesAcceptedField = value
            End Set
        End Property
        
        Public Property CustomerEmail() As String
            Get
                Return Me.customerEmailField
            End Get
            Set
                Me.customerEmailField = value
            End Set
        End Property
        
        Public Property CustomerFirstName() As String
            Get
                Return Me.customerFirstNameField
            End Get
            Set
                Me.customerFirstNameField = value
            End Set
        End Property
        
        Public Property Currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        Public Property CustomerLastName() As String
            Get
                Return Me.customerLastNameField
            End Get
            Set
                Me.customerLastNameField = value
            End Set
        End Property
        
        Public Property CustomerGiftWrap() As Boolean
            Get
                Return Me.customerGiftWrapField
            End Get
            Set
                Me.customerGiftWrapField = value
            End Set
        End Property
        
        Public Property CustomerHostname() As String
            Get
                Return Me.customerHostnameField
            End Get
            Set
                Me.customerHostnameField = value
            End Set
        End Property
        
        Public Property CustomerIPAddress() As String
            Get
                Return Me.customerIPAddressField
            End Get
            Set
                Me.customerIPAddressField = value
            End Set
        End Property
        
        Public Property CustomerIPAddressClass3() As String
            Get
                Return Me.customerIPAddressClass3Field
            End Get
            Set
                Me.customerIPAddressClass3Field = value
            End Set
        End Property
        
        Public Property MerchantID() As String
            Get
                Return Me.merchantIDField
            End Get
            Set
                Me.merchantIDField = value
            End Set
        End Property
        
        Public Property CustomerPhone() As String
            Get
                Return Me.customerPhoneField
            End Get
            Set
                Me.customerPhoneField = value
            End Set
        End Property
        
        Public Property HttpBrowserEmail() As String
            Get
                Return Me.httpBrowserEmailField
            End Get
            Set
                Me.httpBrowserEmailField = value
            End Set
        End Property
        
        Public Property HttpBrowserType() As String
            Get
                Return Me.httpBrowserTypeField
            End Get
            Set
                Me.httpBrowserTypeField = value
            End Set
        End Property
        
        Public Property MerchantRefNumber() As String
            Get
                Return Me.merchantRefNumberField
            End Get
            Set
                Me.merchantRefNumberField = value
            End Set
        End Property
        
        Public Property PaymentType() As enmPaymentTypes
            Get
                Return Me.paymentTypeField
            End Get
            Set
                Me.paymentTypeField = value
            End Set
        End Property
        
        Public Property ReturnsAccepted() As Boolean
            Get
                Return Me.returnsAcceptedField
            End Get
            Set
                Me.returnsAcceptedField = value
            End Set
        End Property
        
        Public Property ShipToAddress1() As String
            Get
                Return Me.shipToAddress1Field
            End Get
            Set
                Me.shipToAddress1Field = value
            End Set
        End Property
        
        Public Property ShipToAddress2() As String
            Get
                Return Me.shipToAddress2Field
            End Get
            Set
                Me.shipToAddress2Field = value
            End Set
        End Property
        
        Public Property ShipToCity() As String
            Get
                Return Me.shipToCityField
            End Get
            Set
                Me.shipToCityField = value
            End Set
        End Property
        
        Public Property ShipToCountry() As String
            Get
                Return Me.shipToCountryField
            End Get
            Set
                Me.shipToCountryField = value
            End Set
        End Property
        
        Public Property Custom1() As String
            Get
                Return Me.custom1Field
            End Get
            Set
                Me.custom1Field = value
            End Set
        End Property
        
        Public Property ShipToState() As String
            Get
                Return Me.shipToStateField
            End Get
            Set
                Me.shipToStateField = value
            End Set
        End Property
        
        Public Property Custom2() As String
            Get
                Return Me.custom2Field
            End Get
            Set
                Me.custom2Field = value
            End Set
        End Property
        
        Public Property ShipToZip() As String
            Get
                Return Me.shipToZipField
            End Get
            Set
                Me.shipToZipField = value
            End Set
        End Property
        
        Public Property Custom3() As String
            Get
                Return Me.custom3Field
            End Get
            Set
                Me.custom3Field = value
            End Set
        End Property
        
        Public Property ShipToPhone() As String
            Get
                Return Me.shipToPhoneField
            End Get
            Set
                Me.shipToPhoneField = value
            End Set
        End Property
        
        Public Property ShippingMethod() As enmShippingMethod
            Get
                Return Me.shippingMethodField
            End Get
            Set
                Me.shippingMethodField = value
            End Set
        End Property
        
        Public Property Custom4() As String
            Get
                Return Me.custom4Field
            End Get
            Set
                Me.custom4Field = value
            End Set
        End Property
        
        Public Property BusinessName() As String
            Get
                Return Me.businessNameField
            End Get
            Set
                Me.businessNameField = value
            End Set
        End Property
        
        Public Property OrderLines() As Boolean
            Get
                Return Me.orderLinesField
            End Get
            Set
                Me.orderLinesField = value
            End Set
        End Property
        
        Public Property Custom5() As String
            Get
                Return Me.custom5Field
            End Get
            Set
                Me.custom5Field = value
            End Set
        End Property
        
        Public Property StrategyName() As String
            Get
                Return Me.strategyNameField
            End Get
            Set
                Me.strategyNameField = value
            End Set
        End Property
        
        Public Property RequestID() As String
            Get
                Return Me.requestIDField
            End Get
            Set
                Me.requestIDField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cICP_CardTxnRequest_TRecord
        
        ''' <summary>
        ''' Transaction record: the account, transaction type, a set of mode flags, card data,
        ''' amounts and references. It is sent as the TRecord part of cICP_CardTxnRequest.
        ''' </summary>
        Private accountIDField As String
        
        Private accountNumberField As String
        
        ''' <summary>
        ''' Written by enmTransactionType member name.
        ''' </summary>
        Private txnTypeField As enmTransactionType
        
        ''' <summary>
        ''' Eleven Boolean flags, from Offline to PayerAuth, are written one by one. Nothing here
        ''' rejects a contradictory combination such as Offline and Online both set to True.
        ''' </summary>
        Private offlineField As Boolean
        
        Private onlineField As Boolean
        
        Private cNPField As Boolean
        
        Private authOnlyField As Boolean
        
        Private contAuthField As Boolean
        
        Private reKeyedField As Boolean
        
        Private zeroPreAuthField As Boolean
        
        Private unattendedField As Boolean
        
        Private eComField As Boolean
        
        Private electronCNPField As Boolean
        
        Private payerAuthField As Boolean
        
        ''' <summary>
        ''' The card number is kept as a String, so no digits are lost to numeric conversion and
        ''' leading zeros stay.
        ''' </summary>
        Private panField As String
        
        ''' <summary>
        ''' Track data text, sent unchanged.
        ''' </summary>
        Private track2Field As String
        
        Private cSCField As String
        
        Private aVSField As String
        
        ''' <summary>
        ''' ExpiryDate, Issue and StartDate are strings, so their format, with or without a
        ''' separator, is whatever the caller supplies.
        ''' </summary>
        Private expiryDateField As String
        
        Private issueField As String
        
        Private startDateField As String
        
        ''' <summary>
        ''' Amounts are strings here, so formatting is the caller's choice: 12.5 and 12.50 are
        ''' different strings, and a culture that uses a comma would send 12,50. Formatting with
        ''' CultureInfo.InvariantCulture keeps a dot.
        ''' </summary>
        Private txnValueField As String
        
        ''' <summary>
        ''' Cash-back amount, also carried as text under the same formatting rule.
        ''' </summary>
        Private cashBackField As String
        
        ''' <summary>
        ''' Gratuity is a String here but a Decimal on cICP_ConfirmTransactionRequest. Copying
        ''' between them needs Decimal.ToString or Decimal.Parse with an explicit culture.
        ''' </summary>
        Private gratuityField As String
        
        Private authCodeField As String
        
        ''' <summary>
        ''' Reference text, not validated.
        ''' </summary>
        Private referenceField As String
        
        ''' <summary>
        ''' Written by enmPOSFeatures member name.
        ''' </summary>
        Private pOSFeaturesField As enmPOSFeatures
        
        Private iCCTransCertField As String
        
        ''' <summary>
        ''' IRecord is a plain Boolean, while FRecord below is an enum.
        ''' </summary>
        Private iRecordField As Boolean
        
        ''' <summary>
        ''' This enum value states whether an F record is included, while the F record data itself
        ''' is cICP_CardTxnRequest.FRecord. The two are set separately, and nothing here keeps them
        ''' in step.
        ''' </summary>
        Private fRecordField As enmFRecordIncluded
        
        ''' <summary>
        ''' A Boolean that is written even when false.
        ''' </summary>
        Private fraudServiceField As Boolean
        
        Public Property AccountID() As String
            Get
                Return Me.accountIDField
            End Get
            Set
                Me.accountIDField = value
            End Set
        End Property
        
        Public Property AccountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
            End Set
        End Property
        
        Public Property TxnType() As enmTransactionType
            Get
                Return Me.txnTypeField
            End Get
            Set
                Me.txnTypeField = value
            End Set
        End Property
        
        Public Property Offline() As Boolean
            Get
                Return Me.offlineField
            End Get
            Set
                Me.offlineField = value
            End Set
        End Property
        
        Public Property Online() As Boolean
            Get
                Return Me.onlineField
            End Get
            Set
                Me.onlineField = value
            End Set
        End Property
        
        Public Property CNP() As Boolean
            Get
                Return Me.cNPField
            End Get
            Set
                Me.cNPField = value
            End Set
        End Property
        
        Public Property AuthOnly() As Boolean
            Get
                Return Me.authOnlyField
            End Get
            Set
                Me.authOnlyField = value
            End Set
        End Property
        
        Public Property ContAuth() As Boolean
            Get
                Return Me.contAuthField
            End Get
            Set
                Me.contAuthField = value
            End Set
        End Property
        
        Public Property ReKeyed() As Boolean
            Get
                Return Me.reKeyedField
            End Get
            Set
                Me.reKeyedField = value
            End Set
        End Property
        
        Public Property ZeroPreAuth() As Boolean
            Get
                Return Me.zeroPreAuthField
            End Get
            Set
                Me.zeroPreAuthField = value
            End Set
        End Property
        
        Public Property Unattended() As Boolean
            Get
                Return Me.unattendedField
            End Get
            Set
                Me.unattendedField = value
            End Set
        End Property
        
        Public Property ECom() As Boolean
            Get
                Return Me.eComField
            End Get
            Set
                Me.eComField = value
            End Set
        End Property
        
        Public Property ElectronCNP() As Boolean
            Get
                Return Me.electronCNPField
            End Get
            Set
                Me.electronCNPField = value
            End Set
        End Property
        
        Public Property PayerAuth() As Boolean
            Get
                Return Me.payerAuthField
            End Get
            Set
                Me.payerAuthField = value
            End Set
        End Property
        
        Public Property Pan() As String
            Get
                Return Me.panField
            End Get
            Set
                Me.panField = value
            End Set
        End Property
        
        Public Property Track2() As String
            Get
                Return Me.track2Field
            End Get
            Set
                Me.track2Field = value
            End Set
        End Property
        
        Public Property CSC() As String
            Get
                Return Me.cSCField
            End Get
            Set
                Me.cSCField = value
            End Set
        End Property
        
        Public Property AVS() As String
            Get
                Return Me.aVSField
            End Get
            Set
                Me.aVSField = value
            End Set
        End Property
        
        Public Property ExpiryDate() As String
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
        
        Public Property Issue() As String
            Get
                Return Me.issueField
            End Get
            Set
                Me.issueField = value
            End Set
        End Property
        
        Public Property StartDate() As String
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
            End Set
        End Property
        
        Public Property TxnValue() As String
            Get
                Return Me.txnValueField
            End Get
            Set
                Me.txnValueField = value
            End Set
        End Property
        
        Public Property CashBack() As String
            Get
                Return Me.cashBackField
            End Get
            Set
                Me.cashBackField = value
            End Set
        End Property
        
        Public Property Gratuity() As String
            Get
                Return Me.gratuityField
            End Get
            Set
                Me.gratuityField = value
            End Set
        End Property
        
        Public Property AuthCode() As String
            Get
                Return Me.authCodeField
            End Get
            Set
                Me.authCodeField = value
            End Set
        End Property
        
        Public Property Reference() As String
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
            End Set
        End Property
        
        Public Property POSFeatures() As enmPOSFeatures
            Get
                Return Me.pOSFeaturesField
            End Get
            Set
                Me.pOSFeaturesField = value
            End Set
        End Property
        
        Public Property ICCTransCert() As String
            Get
                Return Me.iCCTransCertField
            End Get
            Set
                Me.iCCTransCertField = value
            End Set
        End Property
        
        Public Property IRecord() As Boolean
            Get
                Return Me.iRecordField
            End Get
            Set
                Me.iRecordField = value
            End Set
        End Property
        
        Public Property FRecord() As enmFRecordIncluded
            Get
                Return Me.fRecordField
            End Get
            Set
                Me.fRecordField = value
            End Set
        End Property
        
        Public Property FraudService() As Boolean
            Get
                Return Me.fraudServiceField
            End Get
            Set
                Me.fraudServiceField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cICP_CardTxnRequest_Merchant
        
        ''' <summary>
        ''' A String, not a System.Guid, so no format check happens and any text is sent.
        ''' </summary>
        Private gUIDField As String
        
        ''' <summary>
        ''' MerchantData text. cICP_ConfirmTransactionResponse also declares a MerchantData string.
        ''' </summary>
        Private merchantDataField As String
        
        ''' <summary>
        ''' Sent as plain text in the XML body. This class applies no masking.
        ''' </summary>
        Private refundPWField As String
        
        ''' <summary>
        ''' Same raw-URL rule as cICP_ConfirmTransactionRequest.ReturnURL: escaping happens when the
        ''' XML is written.
        ''' </summary>
        Private returnURLField As String
        
        Public Property GUID() As String
            Get
                Return Me.gUIDField
            End Get
            Set
                Me.gUIDField = value
            End Set
        End Property
        
        Public Property MerchantData() As String
            Get
                Return Me.merchantDataField
            End Get
            Set
                Me.merchantDataField = value
            End Set
        End Property
        
        Public Property RefundPW() As String
            Get
                Return Me.refundPWField
            End Get
            Set
                Me.refundPWField = value
            End Set
        End Property
        
        Public Property ReturnURL() As String
            Get
                Return Me.returnURLField
            End Get
            Set
                Me.returnURLField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cICP_CardTxnRequest
        
        ''' <summary>
        ''' Root of a card transaction request, made of three parts that are serialized as nested
        ''' elements. A part left as Nothing is omitted from the XML entirely, so the receiver sees
        ''' it as absent rather than empty.
        ''' </summary>
        Private merchantField As cICP_CardTxnRequest_Merchant
        
        ''' <summary>
        ''' The TRecord part holds the transaction data, including its own FRecord enum flag.
        ''' </summary>
        Private tRecordField As cICP_CardTxnRequest_TRecord
        
        ''' <summary>
        ''' Distinct from TRecord.FRecord: that one is an enum flag, and this one is the record
        ''' object.
        ''' </summary>
        Private fRecordField As cICP_CardTxnRequest_FRecord
        
        Public Property Merchant() As cICP_CardTxnRequest_Merchant
            Get
                Return Me.merchantField
            End Get
            Set
                Me.merchantField = value
            End Set
        End Property
        
        Public Property TRecord() As cICP_CardTxnRequest_TRecord
            Get
                Return Me.tRecordField
            End Get
            Set
                Me.tRecordField = value
            End Set
        End Property
        
        Public Property FRecord() As cICP_CardTxnRequest_FRecord
            Get
                Return Me.fRecordField
            End Get
            Set
                Me.fRecordField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(cICP_PayerAuthResponse)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cICP_ResponseBase
        
        ''' <summary>
        ''' Lists of rejected and missing field names. Without XmlArrayItem, the entries are written
        ''' as string elements inside wrappers named after the properties.
        ''' </summary>
        Private strInvalidFieldsField() As String
        
        ''' <summary>
        ''' Nothing when the element is absent, and a zero-length array when the wrapper is empty.
        ''' Test both before reporting that no fields are missing.
        ''' </summary>
        Private strMissingFieldsField() As String
        
        '''<remarks/>
        Public Property strInvalidFields() As String()
            Get
                Return Me.strInvalidFieldsField
            End Get
            Set
                Me.strInvalidFieldsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strMissingFields() As String()
            Get
                Return Me.strMissingFieldsField
            End Get
            Set
                Me.strMissingFieldsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cICP_PayerAuthResponse
        Inherits cICP_ResponseBase
        
        ''' <summary>
        ''' Adds authentication details to the two field lists inherited from cICP_ResponseBase. The
        ''' base class's XmlInclude lets a base-typed member carry this subclass, written with
        ''' xsi:type.
        ''' </summary>
        Private strAcsURLField As String
        
        ''' <summary>
        ''' Text returned by the service and kept as received.
        ''' </summary>
        Private strPaReqField As String
        
        Private strRequestedIDField As String
        
        ''' <summary>
        ''' strReasonCode is text and iReasonCode is an enmAuthenticationCodes value. Each is read
        ''' from its own element, so the two can disagree.
        ''' </summary>
        Private strReasonCodeField As String
        
        Private iReasonCodeField As enmAuthenticationCodes
        
        ''' <summary>
        ''' The type name enmCommenceIndicators is used as it stands. Values are written by member
        ''' name.
        ''' </summary>
        Private iCommerceIndicatorField As enmCommenceIndicators
        
        '''<remarks/>
        Public Property strAcsURL() As String
            Get
                Return Me.strAcsURLField
            End Get
            Set
                Me.strAcsURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPaReq() As String
            Get
                Return Me.strPaReqField
            End Get
            Set
                Me.strPaReqField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strRequestedID() As String
            Get
                Return Me.strRequestedIDField
            End Get
            Set
                Me.strRequestedIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strReasonCode() As String
            Get
                Return Me.strReasonCodeField
            End Get
            Set
                Me.strReasonCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iReasonCode() As enmAuthenticationCodes
            Get
                Return Me.iReasonCodeField
            End Get
            Set
                Me.iReasonCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iCommerceIndicator() As enmCommenceIndicators
            Get
                Return Me.iCommerceIndicatorField
            End Get
            Set
                Me.iCommerceIndicatorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.commidea.webservices.com")>  _
    Partial Public Class cICP_PayerAuthRequest_Item
        
        ''' <summary>
        ''' A unit price held as text, so its number format is whatever the caller writes.
        ''' </summary>
        Private unitPriceField As String
        
        '''<remarks/>
        Public Property UnitPrice() As String
            Get
                Return Me.unitPriceField
            End Get
            Set
                Me.unitPriceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://www.commidea.webservices.com")>  _
    Partial Public Class cICP_PayerAuthRequest
        
        ''' <summary>
        ''' This request and its item class are declared in the card service's XML namespace, not the
        ''' RLXSOAP19 one of the PMS types. The namespace is part of each type's qualified XML name, so
        ''' moving either one under the other namespace changes the names the service receives.
        ''' </summary>
        Private merchantIDField As String
        
        ''' <summary>
        ''' AccountID, MerchantRef and CardAccount are strings passed through unchanged.
        ''' </summary>
        Private accountIDField As String
        
        Private merchantRefField As String
        
        Private cardAccountField As String
        
        ''' <summary>
        ''' Expiry month and year are separate strings, so 7 and 07 are different values on the
        ''' wire; the caller chooses the padding.
        ''' </summary>
        Private cardExpMonthField As String
        
        Private cardExpYearField As String
        
        Private currencyField As String
        
        ''' <summary>
        ''' HttpAccept and HttpUserAgent are plain strings set by the caller. Nothing here reads
        ''' them from a live request.
        ''' </summary>
        Private httpAcceptField As String
        
        Private httpUserAgentField As String
        
        ''' <summary>
        ''' XmlElement on the Items property flattens the array. Each item becomes its own Items
        ''' element directly under the request, with no wrapper: three items give three sibling
        ''' Items elements, and Nothing gives none.
        ''' </summary>
        Private itemsField() As cICP_PayerAuthRequest_Item
        
        '''<remarks/>
        Public Property MerchantID() As String
            Get
                Return Me.merchantIDField
            End Get
            Set
                Me.merchantIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AccountID() As String
            Get
                Return Me.accountIDField
            End Get
            Set
                Me.accountIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MerchantRef() As String
            Get
                Return Me.merchantRefField
            End Get
            Set
                Me.merchantRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CardAccount() As String
            Get
                Return Me.cardAccountField
            End Get
            Set
                Me.cardAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CardExpMonth() As String
            Get
                Return Me.cardExpMonthField
            End Get
            Set
                Me.cardExpMonthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CardExpYear() As String
            Get
                Return Me.cardExpYearField
            End Get
            Set
                Me.cardExpYearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Currency() As String
            Get
                Return Me.currencyField
            End Get
            Set
                Me.currencyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HttpAccept() As String
            Get
                Return Me.httpAcceptField
            End Get
            Set
                Me.httpAcceptField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HttpUserAgent() As String
            Get
                Return Me.httpUserAgentField
            End Get
            Set
                Me.httpUserAgentField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Items")>  _
        Public Property Items() As cICP_PayerAuthRequest_Item()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsbkg_RoomFolioItemsAndBalance_Item
        
        ''' <summary>
        ''' One folio transaction line, with identity, dates, booking and room links, codes and
        ''' amounts. The field order here fixes the element order in the XML.
        ''' </summary>
        Private iTransIDField As Integer
        
        ''' <summary>
        ''' Source site text, read as given.
        ''' </summary>
        Private strSourceSiteIDField As String
        
        ''' <summary>
        ''' Two separate dates, a timestamp and a for-date. Both are value types and read back as
        ''' Date.MinValue when their element is absent.
        ''' </summary>
        Private dtTimestampField As Date
        
        Private dtForDateField As Date
        
        Private iForStayResourceBlockField As Integer
        
        Private strSystemAreaField As String
        
        Private strOperatorCodeField As String
        
        ''' <summary>
        ''' Entry and item types are raw Integers, not enums. Unknown codes read without error, and
        ''' any meaning must be mapped by the caller.
        ''' </summary>
        Private iEntryTypeField As Integer
        
        Private iItemTypeField As Integer
        
        Private strAnalCodeField As String
        
        Private strBookRefField As String
        
        Private strProfileRefField As String
        
        ''' <summary>
        ''' RoomPickID, FolioID and FolioSplitID are Integers, and 0 is also what an absent element
        ''' yields.
        ''' </summary>
        Private iRoomPickIDField As Integer
        
        Private iFolioIDField As Integer
        
        ''' <summary>
        ''' Long, while iTransID is an Integer. CInt on a source ID above 2,147,483,647 throws
        ''' OverflowException, so copying in that direction needs a range check.
        ''' </summary>
        Private iSourceTransIDField As Long
        
        Private iFolioSplitIDField As Integer
        
        Private strRoomIDField As String
        
        Private strCompanyRefField As String
        
        Private strInvoiceIDField As String
        
        Private strDescriptionField As String
        
        Private strPaymentCodeField As String
        
        ''' <summary>
        ''' Integer reference for a currency conversion; 0 when the element is absent.
        ''' </summary>
        Private iCurrencyConvIDField As Integer
        
        Private strTaxRuleField As String
        
        ''' <summary>
        ''' The per-unit amounts are Decimal but dQuantity is a Double, so a product needs CDec
        ''' first. For example, CDec(2.5) times a cNettPerUnit of 40.00 gives 100.00.
        ''' </summary>
        Private cNettPerUnitField As Decimal
        
        Private cGrossPerUnitField As Decimal
        
        ''' <summary>
        ''' A Double quantity allows fractions. In Double, 0.1 plus 0.2 is not exactly 0.3, so
        ''' convert to Decimal before doing money arithmetic.
        ''' </summary>
        Private dQuantityField As Double
        
        ''' <summary>
        ''' Totals arrive as their own fields and are not recomputed here. Nothing checks that
        ''' cGrossTotal equals cNettTotal plus cTaxTotal, for example that 100.00 plus 20.00 matches
        ''' 120.00.
        ''' </summary>
        Private cNettTotalField As Decimal
        
        Private cTaxTotalField As Decimal
        
        Private cGrossTotalField As Decimal
        
        ''' <summary>
        ''' Package code and tag; the tag is an Integer that defaults to 0.
        ''' </summary>
        Private strPackageCodeField As String
        
        Private iPackageTagField As Integer
        
        ''' <summary>
        ''' Raw status number, with no enum mapping.
        ''' </summary>
        Private iStatusField As Integer
        
        ''' <summary>
        ''' iParam1 is an Integer and strParam2 is a String. cpmsfoh_GetMovements_MovementItem has
        ''' the reverse: a String Param1 and an Integer Param2.
        ''' </summary>
        Private iParam1Field As Integer
        
        Private strParam2Field As String
        
        '''<remarks/>
        Public Property iTransID() As Integer
            Get
                Return Me.iTransIDField
            End Get
            Set
                Me.iTransIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strSourceSiteID() As String
            Get
                Return Me.strSourceSiteIDField
            End Get
            Set
                Me.strSourceSiteIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtTimestamp() As Date
            Get
                Return Me.dtTimestampField
            End Get
            Set
                Me.dtTimestampField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtForDate() As Date
            Get
                Return Me.dtForDateField
            End Get
            Set
                Me.dtForDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iForStayResourceBlock() As Integer
            Get
                Return Me.iForStayResourceBlockField
            End Get
            Set
                Me.iForStayResourceBlockField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strSystemArea() As String
            Get
                Return Me.strSystemAreaField
            End Get
            Set
                Me.strSystemAreaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strOperatorCode() As String
            Get
                Return Me.strOperatorCodeField
            End Get
            Set
                Me.strOperatorCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iEntryType() As Integer
            Get
                Return Me.iEntryTypeField
            End Get
            Set
                Me.iEntryTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iItemType() As Integer
            Get
                Return Me.iItemTypeField
            End Get
            Set
                Me.iItemTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strAnalCode() As String
            Get
                Return Me.strAnalCodeField
            End Get
            Set
                Me.strAnalCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strBookRef() As String
            Get
                Return Me.strBookRefField
            End Get
            Set
                Me.strBookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProfileRef() As String
            Get
                Return Me.strProfileRefField
            End Get
            Set
                Me.strProfileRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iRoomPickID() As Integer
            Get
                Return Me.iRoomPickIDField
            End Get
            Set
                Me.iRoomPickIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iFolioID() As Integer
            Get
                Return Me.iFolioIDField
            End Get
            Set
                Me.iFolioIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iSourceTransID() As Long
            Get
                Return Me.iSourceTransIDField
            End Get
            Set
                Me.iSourceTransIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iFolioSplitID() As Integer
            Get
                Return Me.iFolioSplitIDField
            End Get
            Set
                Me.iFolioSplitIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strRoomID() As String
            Get
                Return Me.strRoomIDField
            End Get
            Set
                Me.strRoomIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strCompanyRef() As String
            Get
                Return Me.strCompanyRefField
            End Get
            Set
                Me.strCompanyRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strInvoiceID() As String
            Get
                Return Me.strInvoiceIDField
            End Get
            Set
                Me.strInvoiceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDescription() As String
            Get
                Return Me.strDescriptionField
            End Get
            Set
                Me.strDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPaymentCode() As String
            Get
                Return Me.strPaymentCodeField
            End Get
            Set
                Me.strPaymentCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iCurrencyConvID() As Integer
            Get
                Return Me.iCurrencyConvIDField
            End Get
            Set
                Me.iCurrencyConvIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTaxRule() As String
            Get
                Return Me.strTaxRuleField
            End Get
            Set
                Me.strTaxRuleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cNettPerUnit() As Decimal
            Get
                Return Me.cNettPerUnitField
            End Get
            Set
                Me.cNettPerUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cGrossPerUnit() As Decimal
            Get
                Return Me.cGrossPerUnitField
            End Get
            Set
                Me.cGrossPerUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dQuantity() As Double
            Get
                Return Me.dQuantityField
            End Get
            Set
                Me.dQuantityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cNettTotal() As Decimal
            Get
                Return Me.cNettTotalField
            End Get
            Set
                Me.cNettTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cTaxTotal() As Decimal
            Get
                Return Me.cTaxTotalField
            End Get
            Set
                Me.cTaxTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cGrossTotal() As Decimal
            Get
                Return Me.cGrossTotalField
            End Get
            Set
                Me.cGrossTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPackageCode() As String
            Get
                Return Me.strPackageCodeField
            End Get
            Set
                Me.strPackageCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPackageTag() As Integer
            Get
                Return Me.iPackageTagField
            End Get
            Set
                Me.iPackageTagField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iStatus() As Integer
            Get
                Return Me.iStatusField
            End Get
            Set
                Me.iStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iParam1() As Integer
            Get
                Return Me.iParam1Field
            End Get
            Set
                Me.iParam1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strParam2() As String
            Get
                Return Me.strParam2Field
            End Get
            Set
                Me.strParam2Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsbkg_RoomFolioItemsAndBalance
        
        ''' <summary>
        ''' No XmlArrayItem is set here, so each entry is written inside Items as an element named
        ''' after the item type, cpmsbkg_RoomFolioItemsAndBalance_Item.
        ''' </summary>
        Private itemsField() As cpmsbkg_RoomFolioItemsAndBalance_Item
        
        ''' <summary>
        ''' The balance is sent alongside the items, not summed from them here. A sum of the item
        ''' totals may differ from it, and this class does not reconcile the two.
        ''' </summary>
        Private balanceField As Decimal
        
        '''<remarks/>
        Public Property Items() As cpmsbkg_RoomFolioItemsAndBalance_Item()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Balance() As Decimal
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsdev_HeartBeat
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmscfg_PayTypeList_PayTypeItem
        
        ''' <summary>
        ''' One payment type: code, description, ledger code and card type, all held as strings.
        ''' </summary>
        Private payCodeField As String
        
        Private descriptionField As String
        
        Private ledgerCodeField As String
        
        ''' <summary>
        ''' CreditCardType is text, unlike the enmCardTypes value in cICP_CardTxnRequest_FRecord.
        ''' </summary>
        Private creditCardTypeField As String
        
        '''<remarks/>
        Public Property PayCode() As String
            Get
                Return Me.payCodeField
            End Get
            Set
                Me.payCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LedgerCode() As String
            Get
                Return Me.ledgerCodeField
            End Get
            Set
                Me.ledgerCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreditCardType() As String
            Get
                Return Me.creditCardTypeField
            End Get
            Set
                Me.creditCardTypeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmscfg_PayTypeList
        
        ''' <summary>
        ''' No item name is set, so entries are written as cpmscfg_PayTypeList_PayTypeItem elements
        ''' inside PayCodes.
        ''' </summary>
        Private payCodesField() As cpmscfg_PayTypeList_PayTypeItem
        
        '''<remarks/>
        Public Property PayCodes() As cpmscfg_PayTypeList_PayTypeItem()
            Get
                Return Me.payCodesField
            End Get
            Set
                Me.payCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmscfg_AnalList_AnalItem
        
        ''' <summary>
        ''' One analysis code, with its description, group and tax rule. The folio items and ledger
        ''' posting items in this document carry fields with the same AnalCode name.
        ''' </summary>
        Private analCodeField As String
        
        Private descriptionField As String
        
        Private groupCodeField As String
        
        ''' <summary>
        ''' Tax rule text. The folio items carry a strTaxRule string.
        ''' </summary>
        Private taxRuleField As String
        
        '''<remarks/>
        Public Property AnalCode() As String
            Get
                Return Me.analCodeField
            End Get
            Set
                Me.analCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GroupCode() As String
            Get
                Return Me.groupCodeField
            End Get
            Set
                Me.groupCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TaxRule() As String
            Get
                Return Me.taxRuleField
            End Get
            Set
                Me.taxRuleField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmscfg_AnalList
        
        ''' <summary>
        ''' Entries use the item type name as their element name inside AnalCodes.
        ''' </summary>
        Private analCodesField() As cpmscfg_AnalList_AnalItem
        
        '''<remarks/>
        Public Property AnalCodes() As cpmscfg_AnalList_AnalItem()
            Get
                Return Me.analCodesField
            End Get
            Set
                Me.analCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmscfg_HKCodes_HKItem
        
        ''' <summary>
        ''' One housekeeping code: a numeric room-status ID, a numeric parameter and two texts.
        ''' </summary>
        Private iRoomStatusIDField As Integer
        
        ''' <summary>
        ''' Integer parameter; 0 when the element is absent.
        ''' </summary>
        Private iParameter1Field As Integer
        
        Private strDescriptionField As String
        
        ''' <summary>
        ''' Display code text, kept separate from the longer description.
        ''' </summary>
        Private strDisplayCodeField As String
        
        '''<remarks/>
        Public Property iRoomStatusID() As Integer
            Get
                Return Me.iRoomStatusIDField
            End Get
            Set
                Me.iRoomStatusIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iParameter1() As Integer
            Get
                Return Me.iParameter1Field
            End Get
            Set
                Me.iParameter1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDescription() As String
            Get
                Return Me.strDescriptionField
            End Get
            Set
                Me.strDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDisplayCode() As String
            Get
                Return Me.strDisplayCodeField
            End Get
            Set
                Me.strDisplayCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmscfg_HouseKeepingCodes
        
        ''' <summary>
        ''' The array's item type, cpmscfg_HKCodes_HKItem, has a name that differs from this class's
        ''' name, so entries are written under that item type name inside HouseKeepingCodes.
        ''' </summary>
        Private houseKeepingCodesField() As cpmscfg_HKCodes_HKItem
        
        '''<remarks/>
        Public Property HouseKeepingCodes() As cpmscfg_HKCodes_HKItem()
            Get
                Return Me.houseKeepingCodesField
            End Get
            Set
                Me.houseKeepingCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetPeriodListItem
        
        ''' <summary>
        ''' One accounting period: key, type ID and type, period ID, open and close times, status
        ''' flags and operator.
        ''' </summary>
        Private strKeyField As String
        
        ''' <summary>
        ''' iPeriodTypeID is a Long while iPeriodType is an enum. They are read from different
        ''' elements and need not agree.
        ''' </summary>
        Private iPeriodTypeIDField As Long
        
        Private strPeriodDescriptionField As String
        
        Private iPeriodTypeField As enm_PeriodTypes
        
        ''' <summary>
        ''' A Long period ID, while cpmsfoh_ClosePeriod returns period IDs as Integers. CInt on a
        ''' value above 2,147,483,647 here would throw OverflowException, so widen the Integer
        ''' rather than narrowing this value.
        ''' </summary>
        Private iPeriodIDField As Long
        
        ''' <summary>
        ''' Open and close are Dates. A period with no close time reads back as Date.MinValue,
        ''' because a Date cannot be Nothing.
        ''' </summary>
        Private dtOpenPeriodField As Date
        
        Private dtClosePeriodField As Date
        
        ''' <summary>
        ''' If enm_PeriodStatusFlags is marked as a flags enum, combined values are written as
        ''' space-separated member names. Otherwise, only single named values can be written.
        ''' </summary>
        Private iStatusField As enm_PeriodStatusFlags
        
        ''' <summary>
        ''' Operator code text.
        ''' </summary>
        Private strOperatorCodeField As String
        
        '''<remarks/>
        Public Property strKey() As String
            Get
                Return Me.strKeyField
            End Get
            Set
                Me.strKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPeriodTypeID() As Long
            Get
                Return Me.iPeriodTypeIDField
            End Get
            Set
                Me.iPeriodTypeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strPeriodDescription() As String
            Get
                Return Me.strPeriodDescriptionField
            End Get
            Set
                Me.strPeriodDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPeriodType() As enm_PeriodTypes
            Get
                Return Me.iPeriodTypeField
            End Get
            Set
                Me.iPeriodTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iPeriodID() As Long
            Get
                Return Me.iPeriodIDField
            End Get
            Set
                Me.iPeriodIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtOpenPeriod() As Date
            Get
                Return Me.dtOpenPeriodField
            End Get
            Set
                Me.dtOpenPeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dtClosePeriod() As Date
            Get
                Return Me.dtClosePeriodField
            End Get
            Set
                Me.dtClosePeriodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iStatus() As enm_PeriodStatusFlags
            Get
                Return Me.iStatusField
            End Get
            Set
                Me.iStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strOperatorCode() As String
            Get
                Return Me.strOperatorCodeField
            End Get
            Set
                Me.strOperatorCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetPeriodList
        
        ''' <summary>
        ''' Entries are written as cpmsint_GetPeriodListItem elements inside Periods.
        ''' </summary>
        Private periodsField() As cpmsint_GetPeriodListItem
        
        '''<remarks/>
        Public Property Periods() As cpmsint_GetPeriodListItem()
            Get
                Return Me.periodsField
            End Get
            Set
                Me.periodsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetFinancialReport
        
        ''' <summary>
        ''' The report body as one string. Markup inside is escaped on write and restored on read,
        ''' so it arrives as text, not as nested XML.
        ''' </summary>
        Private dataField As String
        
        '''<remarks/>
        Public Property Data() As String
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetRoomBalances_RoomBalanceItem
        
        ''' <summary>
        ''' One room's balance, with package, booking references, stay dates, surname and room.
        ''' </summary>
        Private balanceField As Decimal
        
        Private packageField As String
        
        Private bookRefField As String
        
        ''' <summary>
        ''' BookRef and BookRefRoomRef are separate strings. cpmsres_CreateReservation returns a
        ''' field with the same BookRefRoomRef name.
        ''' </summary>
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' Arrival and Departure are Dates. The whole days between them are (Departure.Date -
        ''' Arrival.Date).Days, which ignores the time parts.
        ''' </summary>
        Private arrivalField As Date
        
        Private departureField As Date
        
        Private surnameField As String
        
        Private roomIDField As String
        
        '''<remarks/>
        Public Property Balance() As Decimal
            Get
                Return Me.balanceField
            End Get
            Set
                Me.balanceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set
                Me.arrivalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set
                Me.departureField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetRoomBalances
        
        ''' <summary>
        ''' Entries use the item type name inside RoomBalances.
        ''' </summary>
        Private roomBalancesField() As cpmsint_GetRoomBalances_RoomBalanceItem
        
        '''<remarks/>
        Public Property RoomBalances() As cpmsint_GetRoomBalances_RoomBalanceItem()
            Get
                Return Me.roomBalancesField
            End Get
            Set
                Me.roomBalancesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetResidents_ResidentItem
        
        ''' <summary>
        ''' One in-house resident. DepositDue and DepositPaid are separate Decimals, and an
        ''' outstanding figure, such as 150.00 minus 50.00 giving 100.00, is left to the caller.
        ''' </summary>
        Private depositPaidField As Decimal
        
        Private depositDueField As Decimal
        
        ''' <summary>
        ''' Infants, Children and Adults are Integers, so a party total is their sum; for example 0
        ''' + 1 + 2 gives 3.
        ''' </summary>
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        Private adultsField As Integer
        
        ''' <summary>
        ''' Room type, package and company are codes or names held as text.
        ''' </summary>
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        ''' <summary>
        ''' Notes text is escaped like any other string, so line breaks and markup characters
        ''' survive the round trip.
        ''' </summary>
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' ETA is a Date, so an unknown arrival time reads as Date.MinValue rather than Nothing.
        ''' </summary>
        Private eTAField As Date
        
        ''' <summary>
        ''' This item declares Arrival and Departure. The arrival and departure item classes in this
        ''' document do not.
        ''' </summary>
        Private arrivalField As Date
        
        Private departureField As Date
        
        ''' <summary>
        ''' Salutation, surname and forename are separate strings, and a part left as Nothing is
        ''' omitted from the XML.
        ''' </summary>
        Private salutationField As String
        
        Private surnameField As String
        
        Private forenameField As String
        
        Private roomIDField As String
        
        '''<remarks/>
        Public Property DepositPaid() As Decimal
            Get
                Return Me.depositPaidField
            End Get
            Set
                Me.depositPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepositDue() As Decimal
            Get
                Return Me.depositDueField
            End Get
            Set
                Me.depositDueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Infants() As Integer
            Get
                Return Me.infantsField
            End Get
            Set
                Me.infantsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Children() As Integer
            Get
                Return Me.childrenField
            End Get
            Set
                Me.childrenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adults() As Integer
            Get
                Return Me.adultsField
            End Get
            Set
                Me.adultsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomType() As String
            Get
                Return Me.roomTypeField
            End Get
            Set
                Me.roomTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set
                Me.arrivalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set
                Me.departureField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetResidents
        
        ''' <summary>
        ''' Entries use the item type name cpmsint_GetResidents_ResidentItem inside Residents.
        ''' </summary>
        Private residentsField() As cpmsint_GetResidents_ResidentItem
        
        '''<remarks/>
        Public Property Residents() As cpmsint_GetResidents_ResidentItem()
            Get
                Return Me.residentsField
            End Get
            Set
                Me.residentsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetDepartures_DepartureItem
        
        ''' <summary>
        ''' One departing booking line. Its fields match the resident item except that no Arrival or
        ''' Departure date is declared.
        ''' </summary>
        Private depositPaidField As Decimal
        
        Private depositDueField As Decimal
        
        ''' <summary>
        ''' Party counts default to 0 when their elements are missing, so 0 adults may mean "not
        ''' sent".
        ''' </summary>
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        Private adultsField As Integer
        
        ''' <summary>
        ''' Room type, package, company and notes are text, passed through unchanged.
        ''' </summary>
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' ETA is a Date, as on the resident item, and Date.MinValue shows that none was received.
        ''' </summary>
        Private eTAField As Date
        
        Private salutationField As String
        
        Private surnameField As String
        
        Private forenameField As String
        
        ''' <summary>
        ''' Room ID as text; the last element in this item.
        ''' </summary>
        Private roomIDField As String
        
        '''<remarks/>
        Public Property DepositPaid() As Decimal
            Get
                Return Me.depositPaidField
            End Get
            Set
                Me.depositPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepositDue() As Decimal
            Get
                Return Me.depositDueField
            End Get
            Set
                Me.depositDueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Infants() As Integer
            Get
                Return Me.infantsField
            End Get
            Set
                Me.infantsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Children() As Integer
            Get
                Return Me.childrenField
            End Get
            Set
                Me.childrenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adults() As Integer
            Get
                Return Me.adultsField
            End Get
            Set
                Me.adultsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomType() As String
            Get
                Return Me.roomTypeField
            End Get
            Set
                Me.roomTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetDepartures
        
        ''' <summary>
        ''' Entries use the item type name inside Departures.
        ''' </summary>
        Private departuresField() As cpmsint_GetDepartures_DepartureItem
        
        '''<remarks/>
        Public Property Departures() As cpmsint_GetDepartures_DepartureItem()
            Get
                Return Me.departuresField
            End Get
            Set
                Me.departuresField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetArrivals_ArrivalItem
        
        ''' <summary>
        ''' One arriving booking line, with the same fields in the same order as the departure item.
        ''' The two are still distinct XML types, so one cannot be passed where the other is
        ''' expected.
        ''' </summary>
        Private depositPaidField As Decimal
        
        ''' <summary>
        ''' Due and paid deposits are held separately: a due of 80.00 with 80.00 paid leaves 0.00
        ''' outstanding, but this class does no subtraction.
        ''' </summary>
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        ''' <summary>
        ''' Booking and room references as text.
        ''' </summary>
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' ETA as a Date, defaulting to Date.MinValue.
        ''' </summary>
        Private eTAField As Date
        
        Private salutationField As String
        
        Private surnameField As String
        
        Private forenameField As String
        
        Private roomIDField As String
        
        '''<remarks/>
        Public Property DepositPaid() As Decimal
            Get
                Return Me.depositPaidField
            End Get
            Set
                Me.depositPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DepositDue() As Decimal
            Get
                Return Me.depositDueField
            End Get
            Set
                Me.depositDueField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Infants() As Integer
            Get
                Return Me.infantsField
            End Get
            Set
                Me.infantsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Children() As Integer
            Get
                Return Me.childrenField
            End Get
            Set
                Me.childrenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adults() As Integer
            Get
                Return Me.adultsField
            End Get
            Set
                Me.adultsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomType() As String
            Get
                Return Me.roomTypeField
            End Get
            Set
                Me.roomTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Package() As String
            Get
                Return Me.packageField
            End Get
            Set
                Me.packageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Company() As String
            Get
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Notes() As String
            Get
                Return Me.notesField
            End Get
            Set
                Me.notesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set
                Me.bookRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set
                Me.bookRefRoomRefField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set
                Me.salutationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set
                Me.surnameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set
                Me.forenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set
                Me.roomIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response wrapper for the arrivals call; it holds only the Arrivals array. The serializer
    ''' matches elements only inside this XML namespace, so the string must equal the service
    ''' schema's namespace exactly. Every PMS class uses the same namespace.
    ''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code")
    ''' opens the file in code view. The serializer needs a public parameterless constructor, so
    ''' adding a constructor with parameters also needs an explicit empty one.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetArrivals

        ''' <summary>
        ''' Nothing when the response carries no Arrivals element; an empty wrapper gives a
        ''' zero-length array.
        ''' </summary>
        Private arrivalsField() As cpmsint_GetArrivals_ArrivalItem

        Public Property Arrivals() As cpmsint_GetArrivals_ArrivalItem()
            Get
                ' The Set blocks in this class declare their parameter explicitly, where the
                ' Partial classes above use the implicit value parameter. The effect is the same.
                Return Me.arrivalsField
            End Get
            Set(ByVal value As cpmsint_GetArrivals_ArrivalItem())
                Me.arrivalsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Room status row. Status and HKStatus are the enums declared at the end of this document and
    ''' are read by member name. Status_Vacant reads as 2 because it is the third member of
    ''' eGEN_RoomStatusItem_Status. Reordering the enum members changes these numbers, not the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomStatus_RoomStatusItem

        ''' <summary>
        ''' Room identifier, description, subgroup and room type code are held as text.
        ''' </summary>
        Private roomIDField As String

        Private roomDescriptionField As String

        Private subGroupCodeField As String

        Private roomTypeCodeField As String

        ''' <summary>
        ''' Text that matches no eGEN_RoomStatusItem_Status name makes deserialization throw.
        ''' </summary>
        Private statusField As eGEN_RoomStatusItem_Status

        ''' <summary>
        ''' Four housekeeping states, from HKStatus_DoNothing as 0 up to HKStatus_FullClean as 3. An
        ''' absent element leaves 0, which reads as HKStatus_DoNothing.
        ''' </summary>
        Private hKStatusField As eGEN_RoomStatusItem_HKStatus

        ''' <summary>
        ''' An Integer, not a Boolean, so values other than 0 and 1 pass through unchanged.
        ''' </summary>
        Private smokeField As Integer

        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set(ByVal value As String)
                Me.roomIDField = value
            End Set
        End Property

        Public Property RoomDescription() As String
            Get
                Return Me.roomDescriptionField
            End Get
            Set(ByVal value As String)
                Me.roomDescriptionField = value
            End Set
        End Property

        Public Property SubGroupCode() As String
            Get
                Return Me.subGroupCodeField
            End Get
            Set(ByVal value As String)
                Me.subGroupCodeField = value
            End Set
        End Property

        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set(ByVal value As String)
                Me.roomTypeCodeField = value
            End Set
        End Property

        Public Property Status() As eGEN_RoomStatusItem_Status
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As eGEN_RoomStatusItem_Status)
                Me.statusField = value
            End Set
        End Property

        Public Property HKStatus() As eGEN_RoomStatusItem_HKStatus
            Get
                Return Me.hKStatusField
            End Get
            Set(ByVal value As eGEN_RoomStatusItem_HKStatus)
                Me.hKStatusField = value
            End Set
        End Property

        Public Property Smoke() As Integer
            Get
                Return Me.smokeField
            End Get
            Set(ByVal value As Integer)
                Me.smokeField = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomStatus

        ''' <summary>
        ''' Array of status rows, whose item element name is the item type name.
        ''' </summary>
        Private roomStatusField() As cpmsint_GetRoomStatus_RoomStatusItem

        Public Property RoomStatus() As cpmsint_GetRoomStatus_RoomStatusItem()
            Get
                Return Me.roomStatusField
            End Get
            Set(ByVal value As cpmsint_GetRoomStatus_RoomStatusItem())
                Me.roomStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Room record whose numeric fields are Longs rather than enums. iStatus reads a number, so an
    ''' element holding 2 gives 2, while member-name text such as Status_Vacant would fail to parse.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomsByStatusCode_Room

        Private strRoomIDField As String

        ''' <summary>
        ''' Long flag value, stored as received.
        ''' </summary>
        Private iRFlagField As Long

        Private strRoomDescriptionField As String

        Private strSubGroupCodeField As String

        Private strOwnerCodeField As String

        Private strRoomTypeCodeField As String

        ''' <summary>
        ''' The date from which the room is available; Date.MinValue when the element is absent.
        ''' </summary>
        Private dtAvailableFromField As Date

        ''' <summary>
        ''' iStatus and iHKStatus are Long numbers. Converting them to the room-status enums is a
        ''' cast, and a number outside an enum's range gives an enum value that has no name.
        ''' </summary>
        Private iStatusField As Long

        Private iHKStatusField As Long

        ''' <summary>
        ''' The strHKCode text sits beside the numeric iHKStatus, and both come from separate
        ''' elements.
        ''' </summary>
        Private strHKCodeField As String

        ''' <summary>
        ''' Long priority value.
        ''' </summary>
        Private iAAPriorityField As Long

        ''' <summary>
        ''' The ID of another room, as text. Nothing here checks that the room exists.
        ''' </summary>
        Private strNextToRoomIDField As String

        ''' <summary>
        ''' Four telephone numbers, held as separate strings.
        ''' </summary>
        Private strTelNo1Field As String

        Private strTelNo2Field As String

        Private strTelNo3Field As String

        Private strTelNo4Field As String

        ''' <summary>
        ''' Two tag strings, passed through.
        ''' </summary>
        Private strTag1Field As String

        Private strTag2Field As String

        ''' <summary>
        ''' iSmoke is a Long, while RoomStatusItem.Smoke is an Integer.
        ''' </summary>
        Private iSmokeField As Long

        ''' <summary>
        ''' iPAX is a Long count.
        ''' </summary>
        Private iPAXField As Long

        Private iRoomIDClassField As Long

        ''' <summary>
        ''' iParam2 is declared before strNotes and iParam1, so the XML carries iParam2 first. Keep
        ''' this order if the service expects it.
        ''' </summary>
        Private iParam2Field As Long

        Private strNotesField As String

        Private iParam1Field As Long

        Public Property strRoomID() As String
            Get
                Return Me.strRoomIDField
            End Get
            Set(ByVal value As String)
                Me.strRoomIDField = value
            End Set
        End Property

        Public Property iRFlag() As Long
            Get
                Return Me.iRFlagField
            End Get
            Set(ByVal value As Long)
                Me.iRFlagField = value
            End Set
        End Property

        Public Property strRoomDescription() As String
            Get
                Return Me.strRoomDescriptionField
            End Get
            Set(ByVal value As String)
                Me.strRoomDescriptionField = value
            End Set
        End Property

        Public Property strSubGroupCode() As String
            Get
                Return Me.strSubGroupCodeField
            End Get
            Set(ByVal value As String)
                Me.strSubGroupCodeField = value
            End Set
        End Property

        Public Property strOwnerCode() As String
            Get
                Return Me.strOwnerCodeField
            End Get
            Set(ByVal value As String)
                Me.strOwnerCodeField = value
            End Set
        End Property

        Public Property strRoomTypeCode() As String
            Get
                Return Me.strRoomTypeCodeField
            End Get
            Set(ByVal value As String)
                Me.strRoomTypeCodeField = value
            End Set
        End Property

        Public Property dtAvailableFrom() As Date
            Get
                Return Me.dtAvailableFromField
            End Get
            Set(ByVal value As Date)
                Me.dtAvailableFromField = value
            End Set
        End Property

        Public Property iStatus() As Long
            Get
                Return Me.iStatusField
            End Get
            Set(ByVal value As Long)
                Me.iStatusField = value
            End Set
        End Property

        Public Property iHKStatus() As Long
            Get
                Return Me.iHKStatusField
            End Get
            Set(ByVal value As Long)
                Me.iHKStatusField = value
            End Set
        End Property

        Public Property strHKCode() As String
            Get
                Return Me.strHKCodeField
            End Get
            Set(ByVal value As String)
                Me.strHKCodeField = value
            End Set
        End Property

        Public Property iAAPriority() As Long
            Get
                Return Me.iAAPriorityField
            End Get
            Set(ByVal value As Long)
                Me.iAAPriorityField = value
            End Set
        End Property

        Public Property strNextToRoomID() As String
            Get
                Return Me.strNextToRoomIDField
            End Get
            Set(ByVal value As String)
                Me.strNextToRoomIDField = value
            End Set
        End Property

        Public Property strTelNo1() As String
            Get
                Return Me.strTelNo1Field
            End Get
            Set(ByVal value As String)
                Me.strTelNo1Field = value
            End Set
        End Property

        Public Property strTelNo2() As String
            Get
                Return Me.strTelNo2Field
            End Get
            Set(ByVal value As String)
                Me.strTelNo2Field = value
            End Set
        End Property

        Public Property strTelNo3() As String
            Get
                Return Me.strTelNo3Field
            End Get
            Set(ByVal value As String)
                Me.strTelNo3Field = value
            End Set
        End Property

        Public Property strTelNo4() As String
            Get
                Return Me.strTelNo4Field
            End Get
            Set(ByVal value As String)
                Me.strTelNo4Field = value
            End Set
        End Property

        Public Property strTag1() As String
            Get
                Return Me.strTag1Field
            End Get
            Set(ByVal value As String)
                Me.strTag1Field = value
            End Set
        End Property

        Public Property strTag2() As String
            Get
                Return Me.strTag2Field
            End Get
            Set(ByVal value As String)
                Me.strTag2Field = value
            End Set
        End Property

        Public Property iSmoke() As Long
            Get
                Return Me.iSmokeField
            End Get
            Set(ByVal value As Long)
                Me.iSmokeField = value
            End Set
        End Property

        Public Property iPAX() As Long
            Get
                Return Me.iPAXField
            End Get
            Set(ByVal value As Long)
                Me.iPAXField = value
            End Set
        End Property

        Public Property iRoomIDClass() As Long
            Get
                Return Me.iRoomIDClassField
            End Get
            Set(ByVal value As Long)
                Me.iRoomIDClassField = value
            End Set
        End Property

        Public Property iParam2() As Long
            Get
                Return Me.iParam2Field
            End Get
            Set(ByVal value As Long)
                Me.iParam2Field = value
            End Set
        End Property

        Public Property strNotes() As String
            Get
                Return Me.strNotesField
            End Get
            Set(ByVal value As String)
                Me.strNotesField = value
            End Set
        End Property

        Public Property iParam1() As Long
            Get
                Return Me.iParam1Field
            End Get
            Set(ByVal value As Long)
                Me.iParam1Field = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomsByStatusCode

        ''' <summary>
        ''' The Rooms array, with entries named after cpmsint_GetRoomsByStatusCode_Room.
        ''' </summary>
        Private roomsField() As cpmsint_GetRoomsByStatusCode_Room

        Public Property Rooms() As cpmsint_GetRoomsByStatusCode_Room()
            Get
                Return Me.roomsField
            End Get
            Set(ByVal value As cpmsint_GetRoomsByStatusCode_Room())
                Me.roomsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One movement entry: transaction and entry type, timestamp, room and phones, booking and
    ''' folio links, guest name, alarm time and two parameters.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsfoh_GetMovements_MovementItem

        ''' <summary>
        ''' TransID and EntryType are Integers, with 0 when absent.
        ''' </summary>
        Private transIDField As Integer

        Private entryTypeField As Integer

        ''' <summary>
        ''' EntryTimeStamp is a Date and goes through the serializer's Kind handling: a UTC value is
        ''' written with a Z, and a value read with an offset is converted to local time.
        ''' </summary>
        Private entryTimeStampField As Date

        Private roomIDField As String

        ''' <summary>
        ''' TelNo1 to TelNo4 are separate strings.
        ''' </summary>
        Private telNo1Field As String

        Private telNo2Field As String

        Private telNo3Field As String

        Private telNo4Field As String

        Private bookRefField As String

        ''' <summary>
        ''' RoomPickID and FolioID are Integers, matching the Integer types on the folio item line.
        ''' </summary>
        Private roomPickIDField As Integer

        Private folioIDField As Integer

        Private salutationField As String

        Private forenameField As String

        Private surnameField As String

        ''' <summary>
        ''' AlarmTime is a String, not a Date, so its format is passed through unparsed.
        ''' </summary>
        Private alarmTimeField As String

        ''' <summary>
        ''' Param1 is a String and Param2 is an Integer.
        ''' </summary>
        Private param1Field As String

        Private param2Field As Integer

        Public Property TransID() As Integer
            Get
                Return Me.transIDField
            End Get
            Set(ByVal value As Integer)
                Me.transIDField = value
            End Set
        End Property

        Public Property EntryType() As Integer
            Get
                Return Me.entryTypeField
            End Get
            Set(ByVal value As Integer)
                Me.entryTypeField = value
            End Set
        End Property

        Public Property EntryTimeStamp() As Date
            Get
                Return Me.entryTimeStampField
            End Get
            Set(ByVal value As Date)
                Me.entryTimeStampField = value
            End Set
        End Property

        Public Property RoomID() As String
            Get
                Return Me.roomIDField
            End Get
            Set(ByVal value As String)
                Me.roomIDField = value
            End Set
        End Property

        Public Property TelNo1() As String
            Get
                Return Me.telNo1Field
            End Get
            Set(ByVal value As String)
                Me.telNo1Field = value
            End Set
        End Property

        Public Property TelNo2() As String
            Get
                Return Me.telNo2Field
            End Get
            Set(ByVal value As String)
                Me.telNo2Field = value
            End Set
        End Property

        Public Property TelNo3() As String
            Get
                Return Me.telNo3Field
            End Get
            Set(ByVal value As String)
                Me.telNo3Field = value
            End Set
        End Property

        Public Property TelNo4() As String
            Get
                Return Me.telNo4Field
            End Get
            Set(ByVal value As String)
                Me.telNo4Field = value
            End Set
        End Property

        Public Property BookRef() As String
            Get
                Return Me.bookRefField
            End Get
            Set(ByVal value As String)
                Me.bookRefField = value
            End Set
        End Property

        Public Property RoomPickID() As Integer
            Get
                Return Me.roomPickIDField
            End Get
            Set(ByVal value As Integer)
                Me.roomPickIDField = value
            End Set
        End Property

        Public Property FolioID() As Integer
            Get
                Return Me.folioIDField
            End Get
            Set(ByVal value As Integer)
                Me.folioIDField = value
            End Set
        End Property

        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set(ByVal value As String)
                Me.salutationField = value
            End Set
        End Property

        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set(ByVal value As String)
                Me.forenameField = value
            End Set
        End Property

        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set(ByVal value As String)
                Me.surnameField = value
            End Set
        End Property

        Public Property AlarmTime() As String
            Get
                Return Me.alarmTimeField
            End Get
            Set(ByVal value As String)
                Me.alarmTimeField = value
            End Set
        End Property

        Public Property Param1() As String
            Get
                Return Me.param1Field
            End Get
            Set(ByVal value As String)
                Me.param1Field = value
            End Set
        End Property

        Public Property Param2() As Integer
            Get
                Return Me.param2Field
            End Get
            Set(ByVal value As Integer)
                Me.param2Field = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsfoh_GetMovements

        ''' <summary>
        ''' MovementData array; its entries are named after the item type.
        ''' </summary>
        Private movementDataField() As cpmsfoh_GetMovements_MovementItem

        Public Property MovementData() As cpmsfoh_GetMovements_MovementItem()
            Get
                Return Me.movementDataField
            End Get
            Set(ByVal value As cpmsfoh_GetMovements_MovementItem())
                Me.movementDataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result of closing a period: the ID of the closed period and the ID of the new one, both
    ''' Integers.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsfoh_ClosePeriod

        Private closedPeriodIDField As Integer

        ''' <summary>
        ''' When comparing with cpmsint_GetPeriodListItem.iPeriodID, widen this Integer to Long
        ''' rather than narrowing the Long.
        ''' </summary>
        Private newPeriodIDField As Integer

        Public Property ClosedPeriodID() As Integer
            Get
                Return Me.closedPeriodIDField
            End Get
            Set(ByVal value As Integer)
                Me.closedPeriodIDField = value
            End Set
        End Property

        Public Property NewPeriodID() As Integer
            Get
                Return Me.newPeriodIDField
            End Get
            Set(ByVal value As Integer)
                Me.newPeriodIDField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One ledger posting line, with date, analysis code, description, quantity and gross total. No
    ''' unit price is carried: GrossTotal / CDec(Quantity) turns 90.00 over 3 into 30.00, and a
    ''' Quantity of 0 throws DivideByZeroException.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmschg_LedgerPostingItem

        Private forDateField As Date

        Private analCodeField As String

        Private descriptionField As String

        ''' <summary>
        ''' A Double quantity; convert it before combining with the Decimal total.
        ''' </summary>
        Private quantityField As Double

        ''' <summary>
        ''' Decimal gross total, exact to the cent.
        ''' </summary>
        Private grossTotalField As Decimal

        Public Property ForDate() As Date
            Get
                Return Me.forDateField
            End Get
            Set(ByVal value As Date)
                Me.forDateField = value
            End Set
        End Property

        Public Property AnalCode() As String
            Get
                Return Me.analCodeField
            End Get
            Set(ByVal value As String)
                Me.analCodeField = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
            End Set
        End Property

        Public Property Quantity() As Double
            Get
                Return Me.quantityField
            End Get
            Set(ByVal value As Double)
                Me.quantityField = value
            End Set
        End Property

        Public Property GrossTotal() As Decimal
            Get
                Return Me.grossTotalField
            End Get
            Set(ByVal value As Decimal)
                Me.grossTotalField = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmschg_LedgerPosting

        ''' <summary>
        ''' The LedgerItems array, with entries named after the item type.
        ''' </summary>
        Private ledgerItemsField() As cpmschg_LedgerPostingItem

        Public Property LedgerItems() As cpmschg_LedgerPostingItem()
            Get
                Return Me.ledgerItemsField
            End Get
            Set(ByVal value As cpmschg_LedgerPostingItem())
                Me.ledgerItemsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One company account: reference, name, hold status and remaining credit.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetCompanyAccounts_CompanyAccountItem

        Private companyRefField As String

        Private companyNameField As String

        ''' <summary>
        ''' HoldStatus is a raw Integer code.
        ''' </summary>
        Private holdStatusField As Integer

        ''' <summary>
        ''' A Decimal; negative values are not rejected.
        ''' </summary>
        Private creditRemainingField As Decimal

        Public Property CompanyRef() As String
            Get
                Return Me.companyRefField
            End Get
            Set(ByVal value As String)
                Me.companyRefField = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set(ByVal value As String)
                Me.companyNameField = value
            End Set
        End Property

        Public Property HoldStatus() As Integer
            Get
                Return Me.holdStatusField
            End Get
            Set(ByVal value As Integer)
                Me.holdStatusField = value
            End Set
        End Property

        Public Property CreditRemaining() As Decimal
            Get
                Return Me.creditRemainingField
            End Get
            Set(ByVal value As Decimal)
                Me.creditRemainingField = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetCompanyAccounts

        ''' <summary>
        ''' The CompanyAccounts array, with entries named after the item type.
        ''' </summary>
        Private companyAccountsField() As cpmsint_GetCompanyAccounts_CompanyAccountItem

        Public Property CompanyAccounts() As cpmsint_GetCompanyAccounts_CompanyAccountItem()
            Get
                Return Me.companyAccountsField
            End Get
            Set(ByVal value As cpmsint_GetCompanyAccounts_CompanyAccountItem())
                Me.companyAccountsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One package offer: package and room type codes, notes, a count available to sell, stay
    ''' times, and average and total charges for adults and two child categories. Averages and
    ''' totals are sent separately, and nothing here derives one from the other.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsavl_AvailAndRate_PackageItem

        Private packageCodeField As String

        Private packageNotesField As String

        Private roomTypeCodeField As String

        ''' <summary>
        ''' AvailableToSell is an Integer, 0 when absent.
        ''' </summary>
        Private availableToSellField As Integer

        ''' <summary>
        ''' Arrival and departure carry the time of day. Whole calendar days between them are
        ''' (DepartureDateTime.Date - ArrivalDateTime.Date).Days.
        ''' </summary>
        Private arrivalDateTimeField As Date

        Private departureDateTimeField As Date

        ''' <summary>
        ''' Adult average rate and total charge, both Decimal.
        ''' </summary>
        Private averageAdultRateField As Decimal

        Private totalAdultChargeField As Decimal

        ''' <summary>
        ''' The OR and SH pairs are kept as stated, each one an average and a total.
        ''' </summary>
        Private averageChildRateORField As Decimal

        Private totalChildChargeORField As Decimal

        Private averageChildRateSHField As Decimal

        Private totalChildChargeSHField As Decimal

        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set(ByVal value As String)
                Me.packageCodeField = value
            End Set
        End Property

        Public Property PackageNotes() As String
            Get
                Return Me.packageNotesField
            End Get
            Set(ByVal value As String)
                Me.packageNotesField = value
            End Set
        End Property

        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set(ByVal value As String)
                Me.roomTypeCodeField = value
            End Set
        End Property

        Public Property AvailableToSell() As Integer
            Get
                Return Me.availableToSellField
            End Get
            Set(ByVal value As Integer)
                Me.availableToSellField = value
            End Set
        End Property

        Public Property ArrivalDateTime() As Date
            Get
                Return Me.arrivalDateTimeField
            End Get
            Set(ByVal value As Date)
                Me.arrivalDateTimeField = value
            End Set
        End Property

        Public Property DepartureDateTime() As Date
            Get
                Return Me.departureDateTimeField
            End Get
            Set(ByVal value As Date)
                Me.departureDateTimeField = value
            End Set
        End Property

        Public Property AverageAdultRate() As Decimal
            Get
                Return Me.averageAdultRateField
            End Get
            Set(ByVal value As Decimal)
                Me.averageAdultRateField = value
            End Set
        End Property

        Public Property TotalAdultCharge() As Decimal
            Get
                Return Me.totalAdultChargeField
            End Get
            Set(ByVal value As Decimal)
                Me.totalAdultChargeField = value
            End Set
        End Property

        Public Property AverageChildRateOR() As Decimal
            Get
                Return Me.averageChildRateORField
            End Get
            Set(ByVal value As Decimal)
                Me.averageChildRateORField = value
            End Set
        End Property

        Public Property TotalChildChargeOR() As Decimal
            Get
                Return Me.totalChildChargeORField
            End Get
            Set(ByVal value As Decimal)
                Me.totalChildChargeORField = value
            End Set
        End Property

        Public Property AverageChildRateSH() As Decimal
            Get
                Return Me.averageChildRateSHField
            End Get
            Set(ByVal value As Decimal)
                Me.averageChildRateSHField = value
            End Set
        End Property

        Public Property TotalChildChargeSH() As Decimal
            Get
                Return Me.totalChildChargeSHField
            End Get
            Set(ByVal value As Decimal)
                Me.totalChildChargeSHField = value
            End Set
        End Property
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsavl_AvailAndRate

        ''' <summary>
        ''' The AvailablePackageItems array, with entries named after the item type.
        ''' </summary>
        Private availablePackageItemsField() As cpmsavl_AvailAndRate_PackageItem

        Public Property AvailablePackageItems() As cpmsavl_AvailAndRate_PackageItem()
            Get
                Return Me.availablePackageItemsField
            End Get
            Set(ByVal value As cpmsavl_AvailAndRate_PackageItem())
                Me.availablePackageItemsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns the reference of a created profile as a String.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsres_CreateNewProfile

        Private profileRefField As String

        Public Property ProfileRef() As String
            Get
                Return Me.profileRefField
            End Get
            Set(ByVal value As String)
                Me.profileRefField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns one BookRefRoomRef string. The room balance, resident and folio info items carry
    ''' fields with the same name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsres_CreateReservation

        Private bookRefRoomRefField As String

        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set(ByVal value As String)
                Me.bookRefRoomRefField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns a cancellation reference as text.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsres_CancelReservation

        Private cancelReferenceField As String

        Public Property CancelReference() As String
            Get
                Return Me.cancelReferenceField
            End Get
            Set(ByVal value As String)
                Me.cancelReferenceField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Profile details held as strings, plus a DateOfBirth Date.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetProfile

        Private salutationField As String

        Private forenameField As String

        Private surnameField As String

        ''' <summary>
        ''' DateOfBirth is a Date, so an unknown birth date reads back as Date.MinValue. Test for
        ''' that value rather than for Nothing.
        ''' </summary>
        Private dateOfBirthField As Date

        Private emailField As String

        ''' <summary>
        ''' Gender is free text, not an enum, so any value passes.
        ''' </summary>
        Private genderField As String

        ''' <summary>
        ''' Street, area, town, county, postcode and country are separate strings, and each one left
        ''' as Nothing is omitted.
        ''' </summary>
        Private streetField As String

        Private areaField As String

        Private townField As String

        Private countyField As String

        Private postcodeField As String

        Private countryField As String

        ''' <summary>
        ''' Telephone and fax numbers as text.
        ''' </summary>
        Private telephoneNoField As String

        Private faxNoField As String

        Private nationalityField As String

        Private languageField As String

        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set(ByVal value As String)
                Me.salutationField = value
            End Set
        End Property

        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set(ByVal value As String)
                Me.forenameField = value
            End Set
        End Property

        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set(ByVal value As String)
                Me.surnameField = value
            End Set
        End Property

        Public Property DateOfBirth() As Date
            Get
                Return Me.dateOfBirthField
            End Get
            Set(ByVal value As Date)
                Me.dateOfBirthField = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set(ByVal value As String)
                Me.genderField = value
            End Set
        End Property

        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set(ByVal value As String)
                Me.streetField = value
            End Set
        End Property

        Public Property Area() As String
            Get
                Return Me.areaField
            End Get
            Set(ByVal value As String)
                Me.areaField = value
            End Set
        End Property

        Public Property Town() As String
            Get
                Return Me.townField
            End Get
            Set(ByVal value As String)
                Me.townField = value
            End Set
        End Property

        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set(ByVal value As String)
                Me.countyField = value
            End Set
        End Property

        Public Property Postcode() As String
            Get
                Return Me.postcodeField
            End Get
            Set(ByVal value As String)
                Me.postcodeField = value
            End Set
        End Property

        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
            End Set
        End Property

        Public Property TelephoneNo() As String
            Get
                Return Me.telephoneNoField
            End Get
            Set(ByVal value As String)
                Me.telephoneNoField = value
            End Set
        End Property

        Public Property FaxNo() As String
            Get
                Return Me.faxNoField
            End Get
            Set(ByVal value As String)
                Me.faxNoField = value
            End Set
        End Property

        Public Property Nationality() As String
            Get
                Return Me.nationalityField
            End Get
            Set(ByVal value As String)
                Me.nationalityField = value
            End Set
        End Property

        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set(ByVal value As String)
                Me.languageField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Root of the V2 folio info: a RoomItems array of cpmsbkg_RoomFolioInfoV2Item.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2All

        Private roomItemsField() As cpmsbkg_RoomFolioInfoV2Item

        Public Property RoomItems() As cpmsbkg_RoomFolioInfoV2Item()
            Get
                Return Me.roomItemsField
            End Get
            Set(ByVal value As cpmsbkg_RoomFolioInfoV2Item())
                Me.roomItemsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One room line with nested arrays. An example path is
    ''' all.RoomItems(0).RoomFolioItems(1).Surname, with a Nothing check needed at each array level.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2Item

        ''' <summary>
        ''' InterfaceID is an Integer, 0 when absent.
        ''' </summary>
        Private interfaceIDField As Integer

        ''' <summary>
        ''' The current room ID, as text.
        ''' </summary>
        Private currentRoomIDField As String

        ''' <summary>
        ''' BookRefRoomRef and RoomBookRef are separate strings, read from separate elements.
        ''' </summary>
        Private bookRefRoomRefField As String

        Private roomBookRefField As String

        Private roomPickIDField As Integer

        Private roomTypeCodeField As String

        Private packageCodeField As String

        ''' <summary>
        ''' Arrival and Departure are Dates, defaulting to Date.MinValue.
        ''' </summary>
        Private arrivalField As Date

        Private departureField As Date

        ''' <summary>
        ''' Both arrays lack XmlArrayItem, so their entries are named after the item types.
        ''' </summary>
        Private roomFolioItemsField() As cpmsbkg_RoomFolioInfoV2FolioItem

        Private roomShiftAllowanceItemsField() As cpmsbkg_RoomFolioInfoV2ShiftAllowItem

        Public Property InterfaceID() As Integer
            Get
                Return Me.interfaceIDField
            End Get
            Set(ByVal value As Integer)
                Me.interfaceIDField = value
            End Set
        End Property

        Public Property CurrentRoomID() As String
            Get
                Return Me.currentRoomIDField
            End Get
            Set(ByVal value As String)
                Me.currentRoomIDField = value
            End Set
        End Property

        Public Property BookRefRoomRef() As String
            Get
                Return Me.bookRefRoomRefField
            End Get
            Set(ByVal value As String)
                Me.bookRefRoomRefField = value
            End Set
        End Property

        Public Property RoomBookRef() As String
            Get
                Return Me.roomBookRefField
            End Get
            Set(ByVal value As String)
                Me.roomBookRefField = value
            End Set
        End Property

        Public Property RoomPickID() As Integer
            Get
                Return Me.roomPickIDField
            End Get
            Set(ByVal value As Integer)
                Me.roomPickIDField = value
            End Set
        End Property

        Public Property RoomTypeCode() As String
            Get
                Return Me.roomTypeCodeField
            End Get
            Set(ByVal value As String)
                Me.roomTypeCodeField = value
            End Set
        End Property

        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set(ByVal value As String)
                Me.packageCodeField = value
            End Set
        End Property

        Public Property Arrival() As Date
            Get
                Return Me.arrivalField
            End Get
            Set(ByVal value As Date)
                Me.arrivalField = value
            End Set
        End Property

        Public Property Departure() As Date
            Get
                Return Me.departureField
            End Get
            Set(ByVal value As Date)
                Me.departureField = value
            End Set
        End Property

        Public Property RoomFolioItems() As cpmsbkg_RoomFolioInfoV2FolioItem()
            Get
                Return Me.roomFolioItemsField
            End Get
            Set(ByVal value As cpmsbkg_RoomFolioInfoV2FolioItem())
                Me.roomFolioItemsField = value
            End Set
        End Property

        Public Property RoomShiftAllowanceItems() As cpmsbkg_RoomFolioInfoV2ShiftAllowItem()
            Get
                Return Me.roomShiftAllowanceItemsField
            End Get
            Set(ByVal value As cpmsbkg_RoomFolioInfoV2ShiftAllowItem())
                Me.roomShiftAllowanceItemsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One folio holder line, with a name and three Integers. Unlike
    ''' cpmsbkg_RoomFolioInfo_FolioItem, its strings are not nullable, so a name left as Nothing is
    ''' omitted instead of being written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2FolioItem

        Private surnameField As String

        Private forenameField As String

        Private salutationField As String

        ''' <summary>
        ''' TypeOfPerson, PostsAllowed and Number are raw Integers.
        ''' </summary>
        Private typeOfPersonField As Integer

        Private postsAllowedField As Integer

        Private numberField As Integer

        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set(ByVal value As String)
                Me.surnameField = value
            End Set
        End Property

        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set(ByVal value As String)
                Me.forenameField = value
            End Set
        End Property

        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set(ByVal value As String)
                Me.salutationField = value
            End Set
        End Property

        Public Property TypeOfPerson() As Integer
            Get
                Return Me.typeOfPersonField
            End Get
            Set(ByVal value As Integer)
                Me.typeOfPersonField = value
            End Set
        End Property

        Public Property PostsAllowed() As Integer
            Get
                Return Me.postsAllowedField
            End Get
            Set(ByVal value As Integer)
                Me.postsAllowedField = value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As Integer)
                Me.numberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shift-allowance line: Remain is a Decimal, Initial is a Double, and InUse and Number are
    ''' Integers. Working out an amount used needs a conversion: an Initial of 50.0 and a Remain of
    ''' 20.00 give CDec(Initial) - Remain = 30.00.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2ShiftAllowItem

        Private remainField As Decimal

        Private initialField As Double

        ''' <summary>
        ''' InUse and Number are Integers, 0 when absent.
        ''' </summary>
        Private inUseField As Integer

        Private numberField As Integer

        Public Property Remain() As Decimal
            Get
                Return Me.remainField
            End Get
            Set(ByVal value As Decimal)
                Me.remainField = value
            End Set
        End Property

        Public Property Initial() As Double
            Get
                Return Me.initialField
            End Get
            Set(ByVal value As Double)
                Me.initialField = value
            End Set
        End Property

        Public Property InUse() As Integer
            Get
                Return Me.inUseField
            End Get
            Set(ByVal value As Integer)
                Me.inUseField = value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As Integer)
                Me.numberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same four members as the V2 allowance item, but a distinct type, so values must be copied
    ''' field by field between them.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfo_ShiftAllowItem

        Private remainField As Decimal

        Private initialField As Double

        Private inUseField As Integer

        Private numberField As Integer

        Public Property Remain() As Decimal
            Get
                Return Me.remainField
            End Get
            Set(ByVal value As Decimal)
                Me.remainField = value
            End Set
        End Property

        Public Property Initial() As Double
            Get
                Return Me.initialField
            End Get
            Set(ByVal value As Double)
                Me.initialField = value
            End Set
        End Property

        Public Property InUse() As Integer
            Get
                Return Me.inUseField
            End Get
            Set(ByVal value As Integer)
                Me.inUseField = value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As Integer)
                Me.numberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Folio holder line whose name strings are nullable.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfo_FolioItem

        Private surnameField As String

        Private forenameField As String

        Private salutationField As String

        Private typeOfPersonField As Integer

        Private postsAllowedField As Integer

        Private numberField As Integer

        ''' <summary>
        ''' IsNullable writes a Surname of Nothing as an empty element carrying xsi:nil true,
        ''' instead of leaving it out, and reads xsi:nil back as Nothing. An empty string still
        ''' writes a plain empty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property Surname() As String
            Get
                Return Me.surnameField
            End Get
            Set(ByVal value As String)
                Me.surnameField = value
            End Set
        End Property

        ''' <summary>
        ''' Forename gets the same nullable handling.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property Forename() As String
            Get
                Return Me.forenameField
            End Get
            Set(ByVal value As String)
                Me.forenameField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
        Public Property Salutation() As String
            Get
                Return Me.salutationField
            End Get
            Set(ByVal value As String)
                Me.salutationField = value
            End Set
        End Property

        ''' <summary>
        ''' The Integer members are not marked nullable, so they are always written, as 0 when
        ''' unset.
        ''' </summary>
        Public Property TypeOfPerson() As Integer
            Get
                Return Me.typeOfPersonField
            End Get
            Set(ByVal value As Integer)
                Me.typeOfPersonField = value
            End Set
        End Property

        Public Property PostsAllowed() As Integer
            Get
                Return Me.postsAllowedField
            End Get
            Set(ByVal value As Integer)
                Me.postsAllowedField = value
            End Set
        End Property

        Public Property Number() As Integer
            Get
                Return Me.numberField
            End Get
            Set(ByVal value As Integer)
                Me.numberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Typed DataSet with one History table of Version, CreationDate and Comments.
    ''' XmlSchemaProvider makes XmlSerializer call GetTypedDataSetSchema to describe this type, and
    ''' XmlRoot makes ReportHistory the root element name.
    ''' </summary>
    <System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
     System.Xml.Serialization.XmlRootAttribute("ReportHistory"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReportHistory
        Inherits DataSet
        
        ''' <summary>
        ''' Cached reference to the History table in Tables. It goes stale whenever that collection
        ''' changes, so InitVars refreshes it after reads, clones and removals.
        ''' </summary>
        Private tableHistory As HistoryDataTable
        
        ''' <summary>
        ''' Starts as IncludeSchema, so written XML carries the inline schema unless a caller
        ''' switches to ExcludeSchema.
        ''' </summary>
        Private _schemaSerializationMode As SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
        
        ''' <summary>
        ''' Constructor order: BeginInit defers initialization, InitClass adds the table, the
        ''' handlers are attached, and EndInit completes. DebuggerNonUserCode lets Just My Code step
        ''' over these members.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.BeginInit
            Me.InitClass
            ' Attached after InitClass, so the initial Add of the History table never reaches the
            ' handler. SchemaChanged reacts only to removals.
            Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            ' InitClass creates no relations, but relation removals are routed to the same
            ' handler.
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Returns the cached table. Once History has been removed from Tables, the handler's
        ''' InitVars call has set the cache to Nothing, so this returns Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property History() As HistoryDataTable
            Get
                Return Me.tableHistory
            End Get
        End Property
        
        ''' <summary>
        ''' Backed by the private field rather than by the base class, which is why Clone copies it
        ''' by hand.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Property SchemaSerializationMode() As SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set
                Me._schemaSerializationMode = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows hides the base property for code typed as ReportHistory. Both properties return
        ''' the same collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shadows ReadOnly Property Tables() As DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shadows ReadOnly Property Relations() As DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property
        
        ''' <summary>
        ''' Repeats the constructor's table setup without attaching the collection handlers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The base clone builds the copy. InitVars re-reads the History table from the clone's own
        ''' Tables so that its cache points at the clone's table, and the schema mode is copied
        ''' because it lives in this class's field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As DataSet
            Dim cln As ReportHistory = CType(MyBase.Clone,ReportHistory)
            cln.InitVars
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function
        
        ''' <summary>
        ''' Returning False keeps designers and code generators from persisting Tables, which
        ''' InitClass rebuilds anyway.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Same for Relations: nothing is persisted, and the relations come from setup code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Runs when the set is read through IXmlSerializable. With an inline schema it rebuilds
        ''' from a scratch DataSet; otherwise it reads straight into the existing typed table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
            ' DetermineSchemaSerializationMode inspects the incoming XML to see whether an inline
            ' schema comes before the data.
            If (Me.DetermineSchemaSerializationMode(reader) = SchemaSerializationMode.IncludeSchema) Then
                ' Reset clears the tables and relations, so the History table built by the
                ' constructor is discarded and tableHistory is stale until InitVars runs below.
                Me.Reset
                ' A plain DataSet reads the schema and data first, so the typed table can be
                ' rebuilt from what arrived.
                Dim ds As DataSet = New DataSet
                ds.ReadXml(reader)
                If (Not (ds.Tables("History")) Is Nothing) Then
                    ' The copy constructor takes only table-level settings, not columns or rows.
                    ' The Merge below fills those in.
                    MyBase.Tables.Add(New HistoryDataTable(ds.Tables("History")))
                End If
                ' Dataset-level settings are taken from the incoming document, so the rebuilt set
                ' matches it.
                MyBase.DataSetName = ds.DataSetName
                MyBase.Prefix = ds.Prefix
                MyBase.Namespace = ds.Namespace
                MyBase.Locale = ds.Locale
                MyBase.CaseSensitive = ds.CaseSensitive
                ' EnforceConstraints is copied before Merge, so the incoming document's setting
                ' applies while rows are merged.
                MyBase.EnforceConstraints = ds.EnforceConstraints
                ' Merge runs with preserveChanges False and MissingSchemaAction.Add, so columns
                ' missing on the typed table are created from the scratch set and the rows are
                ' copied in. For example, when History arrives with Version, CreationDate and
                ' Comments, all three columns are created on the empty typed table.
                Me.Merge(ds, false, System.Data.MissingSchemaAction.Add)
                ' Re-caches the table and its columns now that Merge has created them.
                Me.InitVars
            Else
                ' Without an inline schema, the data goes into the existing History table, and
                ' InitVars then re-caches the references.
                Me.ReadXml(reader)
                Me.InitVars
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
            ' Writes this set's schema to memory and parses it back as an XmlSchema object.
            Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream
            Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
            ' The rewind is required. Reading from the end position would see an empty document,
            ' and XmlSchema.Read would fail.
            stream.Position = 0
            Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
        End Function
        
        ''' <summary>
        ''' Shorthand for InitVars(True).
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars()
            Me.InitVars(true)
        End Sub
        
        ''' <summary>
        ''' With initTable False, only the table reference is refreshed; with True, the table's
        ''' column references are re-read as well.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            ' CType requires the History table to be a HistoryDataTable; a plain DataTable named
            ' History would throw InvalidCastException. A missing table yields Nothing.
            Me.tableHistory = CType(MyBase.Tables("History"),HistoryDataTable)
            If (initTable = true) Then
                If (Not (Me.tableHistory) Is Nothing) Then
                    ' Column references are looked up by name, so a renamed column leaves its
                    ' field as Nothing.
                    Me.tableHistory.InitVars
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Defines the set: its name, an empty prefix, the namespace, the en-GB locale, constraints
        ''' on, schema included, and one History table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            MyBase.DataSetName = "ReportHistory"
            MyBase.Prefix = ""
            MyBase.Namespace = "http://tempuri.org/ReportHistory.xsd"
            ' en-GB decides culture-sensitive string comparison, sorting and case rules in this
            ' set and in any table without a locale of its own.
            MyBase.Locale = New System.Globalization.CultureInfo("en-GB")
            MyBase.EnforceConstraints = true
            Me.SchemaSerializationMode = SchemaSerializationMode.IncludeSchema
            ' The table sets no locale or namespace of its own, so it follows the set's settings.
            Me.tableHistory = New HistoryDataTable
            MyBase.Tables.Add(Me.tableHistory)
        End Sub
        
        ''' <summary>
        ''' A private ShouldSerialize method, found by name through reflection. Returning False
        ''' keeps designers from persisting the History property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Function ShouldSerializeHistory() As Boolean
            Return false
        End Function
        
        ''' <summary>
        ''' Only Remove actions are handled. Without this, the cache would keep pointing at a table
        ''' that is no longer in the set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars
            End If
        End Sub
        
        ''' <summary>
        ''' Describes ReportHistory to XmlSerializer as a sequence holding any element in the set's
        ''' namespace. It also adds the full set schema to xs, unless a schema with matching bytes
        ''' is already registered there.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' A fresh instance supplies the namespace and schema, so no caller state is involved.
            Dim ds As ReportHistory = New ReportHistory
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
            Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            ' The schema compared below is this set's schema, as produced by
            ' GetSchemaSerializable.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas already registered under the same target namespace are compared.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                Try 
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' s1 is written once; s2 is rewritten for each candidate.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                        ' SetLength(0) empties s2, so a shorter schema does not keep bytes from
                        ' the previous candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' When the lengths differ, the byte scan is skipped.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Scans from the start, stopping after the first unequal pair of bytes
                            ' or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is taken as a match, and the type is returned
                            ' without adding the schema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' No match was found, so this schema is added before returning.
            xs.Add(dsSchema)
            Return type
        End Function
        
        '''<summary>
        '''Represents the strongly named DataTable class.
        '''</summary>
        <System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
        Public Class HistoryDataTable
            Inherits DataTable
            Implements System.Collections.IEnumerable
            
            ''' <summary>
            ''' Cached column references, set by InitClass and refreshed by InitVars. HistoryRow
            ''' reads and writes cells through them.
            ''' </summary>
            Private columnVersion As DataColumn
            
            Private columnCreationDate As DataColumn
            
            Private columnComments As DataColumn
            
            ''' <summary>
            ''' Sets the table name before InitClass, so the columns are added to a table that is
            ''' already named History.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
                Me.TableName = "History"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            ''' <summary>
            ''' Used when rebuilding from read XML. It copies the name, prefix and capacity, and
            ''' copies CaseSensitive, Locale and Namespace only where the source table differs from
            ''' its DataSet, leaving them inherited otherwise. Columns and rows are not copied.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal table As DataTable)
                MyBase.New
                Me.TableName = table.TableName
                ' Example: with the source set's CaseSensitive False and the source table's True,
                ' only then does this table set True explicitly.
                If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                    Me.CaseSensitive = table.CaseSensitive
                End If
                If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                    Me.Locale = table.Locale
                End If
                If (table.Namespace <> table.DataSet.Namespace) Then
                    Me.Namespace = table.Namespace
                End If
                Me.Prefix = table.Prefix
                Me.MinimumCapacity = table.MinimumCapacity
            End Sub
            
            ''' <summary>
            ''' Read-only accessors for the cached columns.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property VersionColumn() As DataColumn
                Get
                    Return Me.columnVersion
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CreationDateColumn() As DataColumn
                Get
                    Return Me.columnCreationDate
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property CommentsColumn() As DataColumn
                Get
                    Return Me.columnComments
                End Get
            End Property
            
            ''' <summary>
            ''' The number of rows in Rows, including rows marked Deleted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property
            
            ''' <summary>
            ''' Indexes into Rows and casts the result. The cast holds because NewRowFromBuilder
            ''' makes every row a HistoryRow. An index outside 0 to Count - 1 throws
            ''' IndexOutOfRangeException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Default ReadOnly Property Item(ByVal index As Integer) As HistoryRow
                Get
                    Return CType(Me.Rows(index),HistoryRow)
                End Get
            End Property
            
            ''' <summary>
            ''' Typed events, raised from the overridden On methods below after the base events have
            ''' fired.
            ''' </summary>
            Public Event HistoryRowChanging As HistoryRowChangeEventHandler
            
            Public Event HistoryRowChanged As HistoryRowChangeEventHandler
            
            Public Event HistoryRowDeleting As HistoryRowChangeEventHandler
            
            Public Event HistoryRowDeleted As HistoryRowChangeEventHandler
            
            ''' <summary>
            ''' The row must be a detached row of this table, such as one from NewHistoryRow. A row
            ''' that already belongs to a table makes Rows.Add throw ArgumentException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Sub AddHistoryRow(ByVal row As HistoryRow)
                Me.Rows.Add(row)
            End Sub
            
            ''' <summary>
            ''' Builds, fills and adds a row in one call, and returns it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overloads Function AddHistoryRow(ByVal Version As Integer, ByVal CreationDate As Date, ByVal Comments As String) As HistoryRow
                Dim rowHistoryRow As HistoryRow = CType(Me.NewRow,HistoryRow)
                ' The array order must match the column order set in InitClass: Version,
                ' CreationDate, Comments. For example, AddHistoryRow(3, d, s) puts 3 in Version
                ' and s in Comments.
                Dim columnValuesArray() As Object = New Object() {Version, CreationDate, Comments}
                rowHistoryRow.ItemArray = columnValuesArray
                Me.Rows.Add(rowHistoryRow)
                Return rowHistoryRow
            End Function
            
            ''' <summary>
            ''' Enumerates Rows, so For Each over the table yields the rows as Object; cast each one
            ''' to HistoryRow.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overridable Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function
            
            ''' <summary>
            ''' The base clone copies the structure, and InitVars re-caches the columns on the copy.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Overrides Function Clone() As DataTable
                Dim cln As HistoryDataTable = CType(MyBase.Clone,HistoryDataTable)
                cln.InitVars
                Return cln
            End Function
            
            ''' <summary>
            ''' Lets the base class create copies of this typed class instead of a plain DataTable.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function CreateInstance() As DataTable
                Return New HistoryDataTable
            End Function
            
            ''' <summary>
            ''' Looks the columns up by name. It is called after any operation that may have
            ''' replaced them.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub InitVars()
                Me.columnVersion = MyBase.Columns("Version")
                Me.columnCreationDate = MyBase.Columns("CreationDate")
                Me.columnComments = MyBase.Columns("Comments")
            End Sub
            
            ''' <summary>
            ''' Adds three element-mapped columns in this order. The order fixes the ItemArray
            ''' positions and the XML element order.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Private Sub InitClass()
                Me.columnVersion = New DataColumn("Version", GetType(Integer), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnVersion)
                Me.columnCreationDate = New DataColumn("CreationDate", GetType(Date), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCreationDate)
                Me.columnComments = New DataColumn("Comments", GetType(String), Nothing, System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnComments)
                ' CreationDate rejects DBNull, so HistoryRow has no IsCreationDateNull or
                ' SetCreationDateNull pair.
                Me.columnCreationDate.AllowDBNull = false
            End Sub
            
            ''' <summary>
            ''' Returns a detached HistoryRow; add it with AddHistoryRow(row).
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function NewHistoryRow() As HistoryRow
                Return CType(Me.NewRow,HistoryRow)
            End Function
            
            ''' <summary>
            ''' Makes NewRow produce HistoryRow objects, which is what the casts in this class rely
            ''' on.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New HistoryRow(builder)
            End Function
            
            ''' <summary>
            ''' Reports HistoryRow to the base table as the row type.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Function GetRowType() As System.Type
                Return GetType(HistoryRow)
            End Function
            
            ''' <summary>
            ''' The base handlers run first, and the typed event is raised only when it has a
            ''' subscriber.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                ' HistoryRowChangedEvent is the hidden field that VB creates for the event.
                ' Testing it avoids building event args when nothing is listening.
                If (Not (Me.HistoryRowChangedEvent) Is Nothing) Then
                    RaiseEvent HistoryRowChanged(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Same pattern for the changing event, which is raised before a change is committed.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                If (Not (Me.HistoryRowChangingEvent) Is Nothing) Then
                    RaiseEvent HistoryRowChanging(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' The deleted event fires after a row has been marked deleted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                If (Not (Me.HistoryRowDeletedEvent) Is Nothing) Then
                    RaiseEvent HistoryRowDeleted(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' The deleting event fires before the row is marked deleted.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                If (Not (Me.HistoryRowDeletingEvent) Is Nothing) Then
                    RaiseEvent HistoryRowDeleting(Me, New HistoryRowChangeEvent(CType(e.Row,HistoryRow), e.Action))
                End If
            End Sub
            
            ''' <summary>
            ''' Rows.Remove detaches the row at once instead of marking it Deleted, so no deleted
            ''' version remains for change tracking.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub RemoveHistoryRow(ByVal row As HistoryRow)
                Me.Rows.Remove(row)
            End Sub
            
            ''' <summary>
            ''' Describes this table to XmlSerializer as schema elements and one diffgram element,
            ''' with fixed namespace and table type attributes. It registers the set schema the same
            ''' way GetTypedDataSetSchema does.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
                Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType
                Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence
                Dim ds As ReportHistory = New ReportHistory
                Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Allows zero or more elements from the XML Schema namespace, for an inline
                ' schema.
                any1.Namespace = "http://www.w3.org/2001/XMLSchema"
                any1.MinOccurs = New Decimal(0)
                ' Decimal.MaxValue is how XmlSchemaParticle expresses unbounded.
                any1.MaxOccurs = Decimal.MaxValue
                ' Lax means content is validated where a schema is known and otherwise accepted as
                ' is.
                any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any1)
                Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny
                ' Exactly one element from the diffgram namespace, which is where the rows travel.
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
                any2.MinOccurs = New Decimal(1)
                any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
                sequence.Items.Add(any2)
                Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                ' Two fixed attributes tie the type to the set's namespace and, by name, to
                ' HistoryDataTable.
                attribute1.Name = "namespace"
                attribute1.FixedValue = ds.Namespace
                type.Attributes.Add(attribute1)
                Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute
                attribute2.Name = "tableTypeName"
                attribute2.FixedValue = "HistoryDataTable"
                type.Attributes.Add(attribute2)
                type.Particle = sequence
                ' From here the registration matches GetTypedDataSetSchema: compare the bytes with
                ' any schema under the same namespace, and add this one only when none matches.
                Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
                If xs.Contains(dsSchema.TargetNamespace) Then
                    Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream
                    Try 
                        Dim schema As System.Xml.Schema.XmlSchema = Nothing
                        dsSchema.Write(s1)
                        Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                        Do While schemas.MoveNext
                            schema = CType(schemas.Current,System.Xml.Schema.XmlSchema)
                            s2.SetLength(0)
                            schema.Write(s2)
                            If (s1.Length = s2.Length) Then
                                s1.Position = 0
                                s2.Position = 0
                                
                                Do While ((s1.Position <> s1.Length)  _
                                            AndAlso (s1.ReadByte = s2.ReadByte))
                                    
                                    
                                Loop
                                If (s1.Position = s1.Length) Then
                                    Return type
                                End If
                            End If
                            
                        Loop
                    Finally
                        If (Not (s1) Is Nothing) Then
                            s1.Close
                        End If
                        If (Not (s2) Is Nothing) Then
                            s2.Close
                        End If
                    End Try
                End If
                xs.Add(dsSchema)
                Return type
            End Function
        End Class
        
        '''<summary>
        '''Represents strongly named DataRow class.
        '''</summary>
        Public Class HistoryRow
            Inherits DataRow
            
            ''' <summary>
            ''' The row's table as a HistoryDataTable, cast once so the accessors can reach the
            ''' cached columns.
            ''' </summary>
            Private tableHistory As HistoryDataTable
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Friend Sub New(ByVal rb As DataRowBuilder)
                MyBase.New(rb)
                ' The cast holds because rows of this type are built by
                ' HistoryDataTable.NewRowFromBuilder.
                Me.tableHistory = CType(Me.Table,HistoryDataTable)
            End Sub
            
            ''' <summary>
            ''' Version may hold DBNull, so test IsVersionNull before reading it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Version() As Integer
                Get
                    Try 
                        ' Casting DBNull to Integer throws InvalidCastException, which is
                        ' rewrapped as a StrongTypingException that names the column.
                        Return CType(Me(Me.tableHistory.VersionColumn),Integer)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Version' in table 'History' is DBNull.", e)
                    End Try
                End Get
                Set
                    ' Writes through the cached column, and the table's row events fire as they do
                    ' for any cell change.
                    Me(Me.tableHistory.VersionColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' There is no try block here: CreationDate disallows DBNull, so this row has no null
            ''' accessor pair for it.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property CreationDate() As Date
                Get
                    Return CType(Me(Me.tableHistory.CreationDateColumn),Date)
                End Get
                Set
                    Me(Me.tableHistory.CreationDateColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' Comments follows the Version pattern: reading DBNull throws StrongTypingException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Property Comments() As String
                Get
                    Try 
                        Return CType(Me(Me.tableHistory.CommentsColumn),String)
                    Catch e As InvalidCastException
                        Throw New StrongTypingException("The value for column 'Comments' in table 'History' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tableHistory.CommentsColumn) = value
                End Set
            End Property
            
            ''' <summary>
            ''' The null checks compare against DBNull, not Nothing.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsVersionNull() As Boolean
                Return Me.IsNull(Me.tableHistory.VersionColumn)
            End Function
            
            ''' <summary>
            ''' Storing DBNull is allowed for Version, because AllowDBNull is set to False only on
            ''' CreationDate.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetVersionNull()
                Me(Me.tableHistory.VersionColumn) = System.Convert.DBNull
            End Sub
            
            ''' <summary>
            ''' Test this before reading Comments to avoid the StrongTypingException.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Function IsCommentsNull() As Boolean
                Return Me.IsNull(Me.tableHistory.CommentsColumn)
            End Function
            
            ''' <summary>
            ''' Stores DBNull in Comments, which the Comments column accepts.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub SetCommentsNull()
                Me(Me.tableHistory.CommentsColumn) = System.Convert.DBNull
            End Sub
        End Class
        
        '''<summary>
        '''Row event argument class
        '''</summary>
        Public Class HistoryRowChangeEvent
            Inherits EventArgs
            
            ''' <summary>
            ''' The row and action are captured at construction and exposed read-only.
            ''' </summary>
            Private eventRow As HistoryRow
            
            Private eventAction As DataRowAction
            
            ''' <summary>
            ''' Built by the On overrides in HistoryDataTable, from the base event args.
            ''' </summary>
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New(ByVal row As HistoryRow, ByVal action As DataRowAction)
                MyBase.New
                Me.eventRow = row
                Me.eventAction = action
            End Sub
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Row() As HistoryRow
                Get
                    Return Me.eventRow
                End Get
            End Property
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public ReadOnly Property Action() As DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' The signature shared by the four typed row events.
        ''' </summary>
        Public Delegate Sub HistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As HistoryRowChangeEvent)
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Enum eGEN_RoomStatusItem_Status
        
        '''<remarks/>
        Status_OutOfService
        
        '''<remarks/>
        Status_Occupied
        
        '''<remarks/>
        Status_Vacant
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Enum eGEN_RoomStatusItem_HKStatus
        
        '''<remarks/>
        HKStatus_DoNothing
        
        '''<remarks/>
        HKStatus_Freshen
        
        '''<remarks/>
        HKStatus_PartialClean
        
        '''<remarks/>
        HKStatus_FullClean
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Public Enum enmAd1AvsResult
        
        '''<remarks/>
        Unknown
        
        '''<remarks/>
        Matched
        
        '''<remarks/>
        NotChecked
        
        '''<remarks/>
        PartialMatch
        
        '''<remarks/>
        NotSupportedByAcquirer
        
        '''<remarks/>
        NotMatched
        
        '''<remarks/>
        AVSFeatureNotEnabledOnServer
    End Enum
End Namespace
