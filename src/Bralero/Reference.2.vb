Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Bralero
    
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(cICP_PayerAuthResponse)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cICP_ResponseBase
        
        ''' <summary>
        ''' The XmlInclude on this class registers cICP_PayerAuthResponse, so XmlSerializer accepts
        ''' that subtype wherever cICP_ResponseBase is declared and writes it with an xsi:type
        ''' attribute. A further subtype without its own XmlInclude here makes serialization throw
        ''' InvalidOperationException because the type was not expected. DebuggerStepThrough makes
        ''' the debugger step over these accessors instead of into them.
        ''' </summary>
        Private strInvalidFieldsField() As String
        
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
        ''' XmlSerializer writes inherited members before a subclass's own members. In this
        ''' response's XML, strInvalidFields and strMissingFields therefore come ahead of strAcsURL.
        ''' </summary>
        Private strAcsURLField As String
        
        Private strPaReqField As String
        
        Private strRequestedIDField As String
        
        Private strReasonCodeField As String
        
        ''' <summary>
        ''' Enum members are written and read by member name. An incoming value with no matching
        ''' member makes deserialization throw InvalidOperationException instead of storing a
        ''' number. Renaming a member changes the text sent.
        ''' </summary>
        Private iReasonCodeField As enmAuthenticationCodes
        
        ''' <summary>
        ''' The same enum rule applies here: values go by member name, and an unknown name fails the
        ''' whole read.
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
        ''' UnitPrice is a String, so nothing here formats the amount, and the caller's conversion
        ''' decides the text. 2.5D.ToString() gives "2,5" under a culture whose decimal separator is
        ''' a comma. 2.5D.ToString(CultureInfo.InvariantCulture) gives "2.5" under any culture.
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
        ''' This request and its item class are declared in a different XML namespace from every
        ''' other type in this file. The namespace is part of each type's qualified XML name, so
        ''' moving either one under the other namespace changes the names the service receives.
        ''' </summary>
        Private merchantIDField As String
        
        Private accountIDField As String
        
        Private merchantRefField As String
        
        Private cardAccountField As String
        
        ''' <summary>
        ''' Expiry month and year are strings, so "07" keeps its leading zero. A round trip through
        ''' Integer would turn it into "7".
        ''' </summary>
        Private cardExpMonthField As String
        
        Private cardExpYearField As String
        
        Private currencyField As String
        
        Private httpAcceptField As String
        
        Private httpUserAgentField As String
        
        ''' <summary>
        ''' XmlElement("Items") makes this array flat. Each item is written as its own Items element
        ''' directly inside the request, with no wrapper element. An empty array and Nothing both
        ''' write no Items elements, so the two can't be told apart after a round trip.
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
        ''' XmlSerializer uses each public property's name as the element name and ignores the
        ''' private backing fields. Renaming a property changes the XML, while renaming a field does
        ''' not. Value-type members missing from incoming XML keep their default: 0 for Integer and
        ''' Long, 0D for Decimal, 0.0 for Double, and Date.MinValue for Date. A zero read back can't
        ''' be told from an absent element.
        ''' </summary>
        Private iTransIDField As Integer
        
        ''' <summary>
        ''' A String member is left out of the written XML while it is Nothing, and an absent
        ''' element reads back as Nothing. An empty element reads back as "". Code reading these
        ''' members must handle Nothing, not only "".
        ''' </summary>
        Private strSourceSiteIDField As String
        
        Private dtTimestampField As Date
        
        Private dtForDateField As Date
        
        Private iForStayResourceBlockField As Integer
        
        Private strSystemAreaField As String
        
        Private strOperatorCodeField As String
        
        Private iEntryTypeField As Integer
        
        Private iItemTypeField As Integer
        
        Private strAnalCodeField As String
        
        Private strBookRefField As String
        
        Private strProfileRefField As String
        
        Private iRoomPickIDField As Integer
        
        Private iFolioIDField As Integer
        
        ''' <summary>
        ''' iSourceTransID is Long while iTransID is Integer. Copying a source ID into an Integer
        ''' throws OverflowException once it passes Integer.MaxValue, which is 2,147,483,647.
        ''' </summary>
        Private iSourceTransIDField As Long
        
        Private iFolioSplitIDField As Integer
        
        Private strRoomIDField As String
        
        Private strCompanyRefField As String
        
        Private strInvoiceIDField As String
        
        Private strDescriptionField As String
        
        Private strPaymentCodeField As String
        
        Private iCurrencyConvIDField As Integer
        
        Private strTaxRuleField As String
        
        Private cNettPerUnitField As Decimal
        
        Private cGrossPerUnitField As Decimal
        
        ''' <summary>
        ''' dQuantity is a Double while the per-unit and total amounts are Decimal. In VB, Decimal
        ''' times Double yields Double, which brings in binary rounding because 0.1 has no exact
        ''' Double form. Converting with CDec first keeps the product in Decimal: CDec(2.5) * 4.20D
        ''' evaluates to 10.5.
        ''' </summary>
        Private dQuantityField As Double
        
        Private cNettTotalField As Decimal
        
        Private cTaxTotalField As Decimal
        
        Private cGrossTotalField As Decimal
        
        Private strPackageCodeField As String
        
        Private iPackageTagField As Integer
        
        ''' <summary>
        ''' iStatus here is a plain Integer, while the period item's iStatus is an enum. Under
        ''' Option Strict On, neither can be assigned to the other without an explicit conversion.
        ''' </summary>
        Private iStatusField As Integer
        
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
        ''' Items stays Nothing when no items element is present, so check it before reading Length
        ''' or looping. Balance is a plain Decimal and reads as 0D when absent, the same as a real
        ''' zero balance.
        ''' </summary>
        Private itemsField() As cpmsbkg_RoomFolioItemsAndBalance_Item
        
        Private balanceField As Decimal
        
        '''<remarks/>
        Public Property Items() As cpmsbkg_RoomFolioItemsAndBalance_Item()
            Get
                ' The getter returns the stored array itself, not a copy, and the setter keeps the
                ' array it is given. Changing an element afterwards changes this object. The same
                ' holds for every array property in this file.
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
        ''' XmlSerializer needs a public parameterless constructor on every type it handles.
        ''' Declaring a constructor with parameters without also declaring a parameterless one makes
        ''' serialization of this type throw.
        ''' </summary>
        Private payCodeField As String
        
        Private descriptionField As String
        
        Private ledgerCodeField As String
        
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
        ''' With no XmlElement or XmlArray attribute, XmlSerializer writes a PayCodes wrapper
        ''' element holding one child per item. Each child is named after the item class,
        ''' cpmscfg_PayTypeList_PayTypeItem, so renaming that class renames the child elements. A
        ''' missing wrapper leaves PayCodes as Nothing.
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
        ''' TaxRule is free text here, as strTaxRule is on the folio item. Nothing in these types
        ''' checks one against the other.
        ''' </summary>
        Private analCodeField As String
        
        Private descriptionField As String
        
        Private groupCodeField As String
        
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
        ''' iRoomStatusID and iParameter1 read as 0 when their elements are absent. A 0 here can't
        ''' be told from a status actually sent as 0.
        ''' </summary>
        Private iRoomStatusIDField As Integer
        
        Private iParameter1Field As Integer
        
        Private strDescriptionField As String
        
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
        ''' The child elements here take the item class name, cpmscfg_HKCodes_HKItem, and not a name
        ''' built from the property. The item class can't be renamed without changing the XML.
        ''' HouseKeepingCodes is Nothing when the wrapper is absent, so test it before looping.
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
        
        Private strKeyField As String
        
        ''' <summary>
        ''' iPeriodTypeID and iPeriodID are Long. Storing either one in an Integer throws
        ''' OverflowException past 2,147,483,647.
        ''' </summary>
        Private iPeriodTypeIDField As Long
        
        Private strPeriodDescriptionField As String
        
        ''' <summary>
        ''' iPeriodType follows the enum rule: an incoming name with no matching member fails
        ''' deserialization.
        ''' </summary>
        Private iPeriodTypeField As enm_PeriodTypes
        
        Private iPeriodIDField As Long
        
        ''' <summary>
        ''' A Date can't hold a null. An absent dtOpenPeriod or dtClosePeriod reads as
        ''' Date.MinValue, which in VB also compares equal to Nothing for a Date.
        ''' </summary>
        Private dtOpenPeriodField As Date
        
        Private dtClosePeriodField As Date
        
        Private iStatusField As enm_PeriodStatusFlags
        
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
        ''' Periods stays Nothing when the response carries no Periods wrapper element. It becomes
        ''' an empty array when the wrapper is present but empty.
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
        ''' The report arrives as one string, and nothing here parses it. XmlSerializer escapes
        ''' characters such as &lt; and &amp; when writing, so any markup in Data travels as text
        ''' and not as child elements.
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
        ''' Balance reads as 0D both for a zero balance and for an absent element. Arrival and
        ''' Departure carry a time part, so comparing them with a calendar day needs .Date on both
        ''' sides.
        ''' </summary>
        Private balanceField As Decimal
        
        Private packageField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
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
        ''' RoomBalances is Nothing when the wrapper element is absent. Guard it before looping.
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
        ''' Infants, Children and Adults are separate counts with no total member. For 2 adults, 1
        ''' child and 1 infant, the sum of the three is 4. Each count reads as 0 when absent.
        ''' </summary>
        Private depositPaidField As Decimal
        
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' ETA, Arrival and Departure are each a Date, so a missing one reads as Date.MinValue.
        ''' </summary>
        Private eTAField As Date
        
        Private arrivalField As Date
        
        Private departureField As Date
        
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
        ''' Residents is Nothing when the wrapper element is absent. Guard it before looping.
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
        ''' The members match the resident item except that Arrival and Departure are absent. The
        ''' classes are still distinct types, so a departure item can't be passed where a resident
        ''' item is expected without copying its members.
        ''' </summary>
        Private depositPaidField As Decimal
        
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' ETA reads as Date.MinValue when absent, and for a Date that value also equals Nothing in
        ''' VB.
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
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19")>  _
    Partial Public Class cpmsint_GetDepartures
        
        ''' <summary>
        ''' Departures is Nothing when the wrapper element is absent. Guard it before looping.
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
        ''' This item has the same members as the departure item. It is still a distinct type, so
        ''' handling shared with the departure or resident items has to copy members across.
        ''' </summary>
        Private depositPaidField As Decimal
        
        Private depositDueField As Decimal
        
        Private infantsField As Integer
        
        Private childrenField As Integer
        
        Private adultsField As Integer
        
        Private roomTypeField As String
        
        Private packageField As String
        
        Private companyField As String
        
        Private notesField As String
        
        Private bookRefField As String
        
        Private bookRefRoomRefField As String
        
        ''' <summary>
        ''' ETA reads as Date.MinValue when absent, the same as on the other item types.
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
    
End Namespace
