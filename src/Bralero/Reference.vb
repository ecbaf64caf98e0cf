Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Bralero
    
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class cResponse
        
        ''' <summary>
        ''' Exception result from the service. ExceptionCode is a plain Integer with no Specified
        ''' flag. A response with no ExceptionCode element therefore reads back as 0, the same as
        ''' one that sends 0.
        ''' </summary>
        Private exceptionCodeField As Integer
        
        Private exceptionDescriptionField As String
        
        Public Property ExceptionCode() As Integer
            Get
                Return Me.exceptionCodeField
            End Get
            Set
                Me.exceptionCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the element is absent.
        ''' </summary>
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
        ''' Confirmation request. Its XmlType attribute binds it to a different XML namespace from
        ''' every other type in this file. Changing that string changes the namespace written for
        ''' this type's XML.
        ''' </summary>
        Private resultIDField As Integer
        
        ''' <summary>
        ''' Written as 0 when never set, and it reads back as 0 when absent.
        ''' </summary>
        Private tRecordIDField As Integer
        
        Private commandField As enmCommand
        
        Private authCodeField As String
        
        Private eFTSNField As String
        
        Private gratuityField As Decimal
        
        Private tCACCField As String
        
        Private returnURLField As String
        
        ''' <summary>
        ''' This is an Integer here, but cICP_ConfirmTransactionResponse.ResultID is a String.
        ''' Moving a result from a response into this request needs an explicit parse, and that
        ''' parse fails on empty or non-numeric text.
        ''' </summary>
        Public Property ResultID() As Integer
            Get
                Return Me.resultIDField
            End Get
            Set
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
        
        ''' <summary>
        ''' Unmatched enum text throws during deserialization. An unset value is written as the
        ''' member with value 0.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is a Decimal, unlike the String Gratuity on cICP_CardTxnRequest_TRecord. It reads
        ''' as 0 when the element is absent, and 0 is still written when it is left unset.
        ''' </summary>
        Public Property Gratuity() As Decimal
            Get
                Return Me.gratuityField
            End Get
            Set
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
        ''' One upsell product. ValueEach reads as 0 when absent, so a missing price and a zero
        ''' price look the same.
        ''' </summary>
        Private productCodeField As String
        
        Private chargeModeField As enm_ChargeModes
        
        Private valueEachField As Decimal
        
        Public Property ProductCode() As String
            Get
                Return Me.productCodeField
            End Get
            Set
                Me.productCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unmatched enum text throws during deserialization. An absent element leaves 0.
        ''' </summary>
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
        ''' Upsell products for one site, identified by SiteID text.
        ''' </summary>
        Private siteIDField As String
        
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
        ''' Each entry is written as a &lt;Product&gt; element inside a &lt;Products&gt; wrapper,
        ''' and renaming the property renames the wrapper. The property is Nothing when the wrapper
        ''' is absent, so check it before looping. The getter returns the stored array itself, so
        ''' changing an element changes this object.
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
        
        Private sitesField() As cpmscfg_GetProductUpSellList_SiteItem
        
        ''' <summary>
        ''' Entries are &lt;Site&gt; elements inside &lt;Sites&gt;. The property is Nothing when the
        ''' wrapper is absent, and the getter returns the stored array itself.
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
        ''' Each entry carries the guest configuration fields together with its own Rates.
        ''' </summary>
        Private paxConfigurationsField() As cpmsavl_GetDetailedCheapestRateAvailability_PaxConfiguration
        
        ''' <summary>
        ''' Entries are &lt;PaxConfiguration&gt; elements declared as the subclass itself. The
        ''' property is Nothing when the wrapper is absent.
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
        ''' Adds Rates to the inherited Rooms, RoomTypeGroup, Adults and Children. The inherited
        ''' elements are written before Rates.
        ''' </summary>
        Private ratesField() As cpmsavl_GetDetailedCheapestRateAvailability_SiteAvailabilityDetailedItem
        
        ''' <summary>
        ''' Entries are &lt;Rate&gt; elements inside &lt;Rates&gt;. The property is Nothing when the
        ''' wrapper is absent, so a configuration with no Rates element and one with an empty list
        ''' need separate handling.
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
        ''' One room type at one site. RoomTypeAvailability and CheapestRate read as 0 when absent,
        ''' so a missing figure looks the same as no rooms or a zero rate.
        ''' </summary>
        Private siteIDField As String
        
        Private roomTypeCodeField As String
        
        Private roomTypeDescriptionField As String
        
        Private roomTypeAvailabilityField As Integer
        
        Private packageCodeField As String
        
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
        ''' Base guest configuration holding rooms, room type group, adults and children. The
        ''' XmlInclude on this class names the availability subclass, so the serializer can write or
        ''' read that subclass where this type is declared and tags it with xsi:type. Without the
        ''' include, serializing a subclass instance through a member typed as this class throws
        ''' InvalidOperationException.
        ''' </summary>
        Private roomsField As Integer
        
        Private roomTypeGroupField As String
        
        Private adultsField As Integer
        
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
        ''' One site's availability result. Available reads as False and Rate as 0 when their
        ''' elements are absent.
        ''' </summary>
        Private siteIDField As String
        
        Private availableField As Boolean
        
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
        ''' One entry per site returned by the availability check.
        ''' </summary>
        Private availabilityField() As cpmsavl_CheckAvailability_SiteAvailabilityItem
        
        ''' <summary>
        ''' Entries are &lt;Site&gt; elements, the same item name the upsell list uses for a
        ''' different type. The wrapper here is named Availability. The property is Nothing when the
        ''' wrapper is absent.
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
        ''' Stored custom report. Version reads as 0 and CreationDate as Date.MinValue when their
        ''' elements are absent. RPX and DataDictionary are carried as plain text.
        ''' </summary>
        Private reportNameField As String
        
        Private descriptionField As String
        
        Private siteIDField As String
        
        Private versionField As Integer
        
        Private creationDateField As Date
        
        Private commentsField As String
        
        Private rPXField As String
        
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
        
        ''' <summary>
        ''' Written even when left at 0, because it has no Specified flag.
        ''' </summary>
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
        ''' Base card transaction response. The XmlInclude above lets a cICP_CardTxnResponse be
        ''' written or read where this type is declared. The Integer, Double, Date and enum members
        ''' have no Specified companions. So an element missing from the response reads back as 0,
        ''' 0.0, Date.MinValue or the enum's zero value, and looks the same as one sent with that
        ''' value.
        ''' </summary>
        Private aryValidationErrorsField() As Object
        
        Private aryValidationWarningsField() As Object
        
        Private resultIDField As String
        
        Private transactionIDField As String
        
        Private resultDateTimeField As Date
        
        Private invoiceErrorLineField As Integer
        
        Private invoiceErrorFieldField As Integer
        
        Private errorMsgField As String
        
        Private merchantNumberField As String
        
        Private tIDField As String
        
        Private schemeNameField As String
        
        Private floorLimitField As Double
        
        Private eFTSNField As String
        
        Private authResultField As enmAuthResult
        
        Private authResultStringField As String
        
        Private authCodeField As String
        
        Private authMessageField As String
        
        Private transactionStatusField As enmTransactionStatus
        
        Private transactionStatusStringField As String
        
        Private transactionResultField As enmTransactionResult
        
        Private transactionResultStringField As String
        
        Private merchantDataField As String
        
        Private pCAVSResultField As enmPCAvsResult
        
        Private pCAVSResultStringField As String
        
        Private ad1AVSResultField As enmAd1AvsResult
        
        Private ad1AVSResultStringField As String
        
        Private cVCResultField As enmCVCResult
        
        Private cVCResultStringField As String
        
        ''' <summary>
        ''' Items are typed as Object, so each one is written with an xsi:type, and only types known
        ''' to the serializer can be sent. Items read back have to be type-tested before use. The
        ''' property is Nothing when the element is absent.
        ''' </summary>
        Public Property aryValidationErrors() As Object()
            Get
                Return Me.aryValidationErrorsField
            End Get
            Set
                Me.aryValidationErrorsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same handling as aryValidationErrors: items are Object and need a type test, and the
        ''' property is Nothing when the element is absent.
        ''' </summary>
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
        
        ''' <summary>
        ''' Reads as Date.MinValue when the element is absent. The value is written as xs:dateTime,
        ''' and its Kind decides whether an offset is included.
        ''' </summary>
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
        
        ''' <summary>
        ''' This is a Double rather than a Decimal, so decimal fractions are approximate. For
        ''' example, 0.1 + 0.2 gives 0.30000000000000004. Round or convert it before comparing it
        ''' with Decimal amounts.
        ''' </summary>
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
        
        ''' <summary>
        ''' Read from enum text. Text that matches no member of enmAuthResult makes deserialization
        ''' of the whole response throw. An absent element leaves the underlying value 0.
        ''' </summary>
        Public Property AuthResult() As enmAuthResult
            Get
                Return Me.authResultField
            End Get
            Set
                Me.authResultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is set separately from AuthResult and is never derived from it. The two can
        ''' disagree, so code deciding on an outcome should read one of them consistently.
        ''' </summary>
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
        
        ''' <summary>
        ''' Unmatched enum text throws during deserialization, the same as AuthResult. An absent
        ''' element leaves 0.
        ''' </summary>
        Public Property TransactionStatus() As enmTransactionStatus
            Get
                Return Me.transactionStatusField
            End Get
            Set
                Me.transactionStatusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with TransactionStatus but set independently of it. Nothing keeps the two in
        ''' step.
        ''' </summary>
        Public Property TransactionStatusString() As String
            Get
                Return Me.transactionStatusStringField
            End Get
            Set
                Me.transactionStatusStringField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unmatched enum text throws during deserialization. An absent element leaves 0.
        ''' </summary>
        Public Property TransactionResult() As enmTransactionResult
            Get
                Return Me.transactionResultField
            End Get
            Set
                Me.transactionResultField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with TransactionResult but set independently of it. Nothing keeps the two in
        ''' step.
        ''' </summary>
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
        
        ''' <summary>
        ''' Paired with PCAVSResult but set independently of it.
        ''' </summary>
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
        
        ''' <summary>
        ''' Paired with Ad1AVSResult but set independently of it.
        ''' </summary>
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
        
        ''' <summary>
        ''' Paired with CVCResult but set independently of it.
        ''' </summary>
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
        ''' Adds iValidationCode to every member it inherits. It can stand in for
        ''' cICP_ConfirmTransactionResponse because the base names it in an XmlInclude.
        ''' </summary>
        Private iValidationCodeField As enmCardTxnValidationCodes
        
        ''' <summary>
        ''' Unmatched enum text throws during deserialization. An absent element leaves 0.
        ''' </summary>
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
        ''' Fraud-screening details for the card request. Booleans read as False, and CardType,
        ''' PaymentType and ShippingMethod read as their zero value, when absent. String members
        ''' left Nothing are omitted from the XML.
        ''' </summary>
        Private authenticatedField As Boolean
        
        Private riskField As String
        
        Private pASignedParesField As String
        
        Private billAddress1Field As String
        
        Private billAddress2Field As String
        
        Private billCityField As String
        
        Private billCountryField As String
        
        Private billStateField As String
        
        Private billZipField As String
        
        Private cardTypeField As enmCardTypes
        
        Private customerCookiesAcceptedField As Boolean
        
        Private customerEmailField As String
        
        Private customerFirstNameField As String
        
        Private currencyField As String
        
        Private customerLastNameField As String
        
        Private customerGiftWrapField As Boolean
        
        Private customerHostnameField As String
        
        Private customerIPAddressField As String
        
        Private customerIPAddressClass3Field As String
        
        Private merchantIDField As String
        
        Private customerPhoneField As String
        
        Private httpBrowserEmailField As String
        
        Private httpBrowserTypeField As String
        
        Private merchantRefNumberField As String
        
        Private paymentTypeField As enmPaymentTypes
        
        Private returnsAcceptedField As Boolean
        
        Private shipToAddress1Field As String
        
        Private shipToAddress2Field As String
        
        Private shipToCityField As String
        
        Private shipToCountryField As String
        
        Private custom1Field As String
        
        Private shipToStateField As String
        
        Private custom2Field As String
        
        Private shipToZipField As String
        
        Private custom3Field As String
        
        Private shipToPhoneField As String
        
        Private shippingMethodField As enmShippingMethod
        
        Private custom4Field As String
        
        Private businessNameField As String
        
        Private orderLinesField As Boolean
        
        Private custom5Field As String
        
        Private strategyNameField As String
        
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
        
        ''' <summary>
        ''' Written even when unset, as the member with value 0.
        ''' </summary>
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
        ''' Core card transaction record. ExpiryDate, StartDate and the amount fields are text, so
        ''' the caller sets their format. Each Boolean flag is written even when left at False,
        ''' because it has no Specified companion.
        ''' </summary>
        Private accountIDField As String
        
        Private accountNumberField As String
        
        Private txnTypeField As enmTransactionType
        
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
        
        Private panField As String
        
        Private track2Field As String
        
        Private cSCField As String
        
        Private aVSField As String
        
        Private expiryDateField As String
        
        Private issueField As String
        
        Private startDateField As String
        
        Private txnValueField As String
        
        Private cashBackField As String
        
        Private gratuityField As String
        
        Private authCodeField As String
        
        Private referenceField As String
        
        Private pOSFeaturesField As enmPOSFeatures
        
        Private iCCTransCertField As String
        
        Private iRecordField As Boolean
        
        Private fRecordField As enmFRecordIncluded
        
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
        
        ''' <summary>
        ''' Unmatched enum text throws during deserialization. An unset value is written as the
        ''' member with value 0.
        ''' </summary>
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
        
        ''' <summary>
        ''' The amount is carried as text and written to the XML exactly as set; nothing here checks
        ''' its format. Decimal.ToString() follows the current culture, so 12.5 can come out as
        ''' "12,5". ToString(CultureInfo.InvariantCulture) gives "12.5".
        ''' </summary>
        Public Property TxnValue() As String
            Get
                Return Me.txnValueField
            End Get
            Set
                Me.txnValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text in the same way as TxnValue, so the same culture rule applies when converting from
        ''' a number.
        ''' </summary>
        Public Property CashBack() As String
            Get
                Return Me.cashBackField
            End Get
            Set
                Me.cashBackField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a String here but a Decimal on cICP_ConfirmTransactionRequest.Gratuity.
        ''' Converting between the two goes through text and is culture-sensitive in the same way as
        ''' TxnValue.
        ''' </summary>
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
        
        ''' <summary>
        ''' Written even when unset, as the member with value 0.
        ''' </summary>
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
        
        ''' <summary>
        ''' This enum flag is held apart from cICP_CardTxnRequest.FRecord. Assigning or clearing
        ''' that object does not change this value, so the caller has to keep the two consistent.
        ''' </summary>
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
        ''' Merchant part of the card request. Members left Nothing are omitted from the XML.
        ''' </summary>
        Private gUIDField As String
        
        Private merchantDataField As String
        
        Private refundPWField As String
        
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
        ''' Card transaction request built from three parts. Each part stays Nothing until it is
        ''' assigned. The serializer leaves a Nothing part out of the XML rather than writing an
        ''' empty element.
        ''' </summary>
        Private merchantField As cICP_CardTxnRequest_Merchant
        
        Private tRecordField As cICP_CardTxnRequest_TRecord
        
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
    
End Namespace
