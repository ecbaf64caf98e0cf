Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService
    
    ''' <summary>
    ''' The member names are the values sent over the wire. Keep their spelling exactly as the
    ''' service uses it, or deserializing a reply will fail.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/FileImportService")>  _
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
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.retailsoft.example/FileImportService")>  _
    Public Enum eNumErrorStatus
        
        '''<remarks/>
        eNOError
        
        '''<remarks/>
        eError
    End Enum
End Namespace
