' Declares eight enumerations that XmlSerializer binds to types in one XML namespace, covering
' error codes, voucher kinds and methods, transaction line kinds and field formats. Nothing here
' holds state or runs; callers compare returned values against these members. In seven of the
' eight, the first member is a no-error or unknown value with integer 0, so a field never assigned
' reads as that member; eNumTransLineTypes instead defaults to PLU. eNumErrorStatus repeats the
' name and members of the enum in EposDataImport but sits in another VB and XML namespace, so the
' two are distinct types that need an explicit conversion.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LoyaltyWebService
    
    ''' <summary>
    ''' Matching of member names is case-sensitive in XmlSerializer, so eNOError here and eNoError
    ''' in eNumUseVoucherErrorCodes are different names, and a value of one enum cannot be passed
    ''' where another is expected without mapping. Integers follow declaration order, so eNOError is
    ''' 0, eInsufficientFunds is 5 and eCardCannotBeDebited is 8. Inserting a member shifts every
    ''' later integer, which matters to any code that stores or compares the numbers.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eErrorCodes
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eInvalidCompanyCode
        
        '''<remarks/>
        eCardNotFound
        
        '''<remarks/>
        eTableOpenError
        
        '''<remarks/>
        eTableUpdateError
        
        '''<remarks/>
        eInsufficientFunds
        
        '''<remarks/>
        eCardExpired
        
        '''<remarks/>
        eCardCannotBeCredited
        
        '''<remarks/>
        eCardCannotBeDebited
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eVoucherTypes
        
        '''<remarks/>
        eUnknown
        
        '''<remarks/>
        eAdjustment
        
        '''<remarks/>
        eMedia
        
        '''<remarks/>
        ePLU
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eVoucherMethods
        
        '''<remarks/>
        eUnknown
        
        '''<remarks/>
        eStandardVoucher
        
        '''<remarks/>
        eReceiptVoucher
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eNumTransLineTypes
        
        '''<remarks/>
        PLU
        
        '''<remarks/>
        DISCOUNT
        
        '''<remarks/>
        MEDIA
        
        '''<remarks/>
        TOTALLINE
        
        '''<remarks/>
        CHANGELINE
        
        '''<remarks/>
        TRANSACTIONKEY
        
        '''<remarks/>
        MAJORGROUP
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eNumUseVoucherErrorCodes
        
        '''<remarks/>
        eNoError
        
        '''<remarks/>
        eVoucherNotFound
        
        '''<remarks/>
        eVoucherNotInUse
        
        '''<remarks/>
        eVoucherExpired
        
        '''<remarks/>
        eVoucherNotValidForLocation
        
        '''<remarks/>
        eVoucherNotValidOnThisDay
        
        '''<remarks/>
        eVoucherNotValidOnThisTime
        
        '''<remarks/>
        eInvalidCompanyCode
        
        '''<remarks/>
        eVoucherUsageLimitExceed
        
        '''<remarks/>
        eDataBaseError
        
        '''<remarks/>
        eInvalidVoucherReward
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eFieldFormat
        
        '''<remarks/>
        eUnknown
        
        '''<remarks/>
        eString
        
        '''<remarks/>
        eNumeric
        
        '''<remarks/>
        eDate
        
        '''<remarks/>
        eTime
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eNumErrorStatus
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/LoyaltyWebService")>  _
    Public Enum eAddressErrorCodes
        
        '''<remarks/>
        eNoError
        
        '''<remarks/>
        eCompanyError
        
        '''<remarks/>
        eCapScanWebServiceException
        
        '''<remarks/>
        eCapScanResultError
        
        '''<remarks/>
        eToManyLookupsFromIP
    End Enum
End Namespace
