' Defines five enumerations that XmlSerializer maps to and from types in a single XML namespace,
' so each field typed with one of them can only hold the listed members. The types hold no state
' and call nothing. They only fix the set of values the service and this program agree on.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EposDataImport
    
    ''' <summary>
    ''' Without XmlEnumAttribute each member is written to XML by its exact name, so renaming one
    ''' here makes XmlSerializer throw on a reply that still carries the old name. Integers follow
    ''' declaration order, so eCompanyOK is 0 and eNoAppConfig is 4, and inserting a member shifts
    ''' every later number.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.retailsoft.example/")>  _
    Public Enum eNumCompanyResult
        
        '''<remarks/>
        eCompanyOK
        
        '''<remarks/>
        eCompanyDoesNotExist
        
        '''<remarks/>
        eServiceDisabled
        
        '''<remarks/>
        eDataBaseOpenError
        
        '''<remarks/>
        eNoAppConfig
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.retailsoft.example/")>  _
    Public Enum eTAMode
        
        '''<remarks/>
        eNone
        
        '''<remarks/>
        eLogon
        
        '''<remarks/>
        eLogoff
        
        '''<remarks/>
        eStatusOnly
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.retailsoft.example/")>  _
    Public Enum eLogonLogOffType
        
        '''<remarks/>
        eNONE
        
        '''<remarks/>
        eLogedOn
        
        '''<remarks/>
        eLogedOff
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.retailsoft.example/")>  _
    Public Enum eNumErrorStatus
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eError
    End Enum
    
    '''<remarks/>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://server1.retailsoft.example/")>  _
    Public Enum enumPreSalesItemType
        
        '''<remarks/>
        ePlu
        
        '''<remarks/>
        ePrePaidMedia
    End Enum
End Namespace
