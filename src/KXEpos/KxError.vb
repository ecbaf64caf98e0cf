' Declares a single enumeration of error codes that XmlSerializer reads and writes by member name
' in its own XML namespace.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KXEpos
    
    ''' <summary>
    ''' NO_ERROR comes first and so is 0, which means a KxError field left unassigned reads as
    ''' NO_ERROR; INVALID_CHARGE, the last, is 8.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://kxonline.co.uk/webservices/")>  _
    Public Enum KxError
        
        '''<remarks/>
        NO_ERROR
        
        '''<remarks/>
        CONNECTION_ERROR
        
        '''<remarks/>
        INVALID_ROOMACCOUNT
        
        '''<remarks/>
        INVALID_EVENT
        
        '''<remarks/>
        CANNOT_POST_FROM_BAR
        
        '''<remarks/>
        NO_OCCUPANTS
        
        '''<remarks/>
        NO_DELEGATESFOUND
        
        '''<remarks/>
        INVALID_CHARGETO
        
        '''<remarks/>
        INVALID_CHARGE
    End Enum
End Namespace
