' Describes the records exchanged with a web service as plain classes that XmlSerializer turns
' into and out of XML. Product and subcategory records travel inside two reply wrappers, each
' pairing an error flag, an error message and an end flag with an array of records. A third small
' class carries only an error flag and message, and two enums carry status codes. Every class
' keeps its state in private fields behind read/write properties with no checks, so whatever the
' serializer reads is kept as it is.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace FileImportService

    ''' <summary>
    ''' XmlType places this class's elements in the service namespace. XmlSerializer uses each
    ''' property name as its element name, so renaming a property changes the XML and stops it
    ''' matching the service. DebuggerStepThrough makes the debugger step over the accessors, and
    ''' the designer category keeps the class opening as code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/FileImportService")>  _
    Public Class ProductStruct

        ''' <summary>
        ''' Each backing field starts at its type's default (0, 0.0 or Nothing). An element missing
        ''' from the XML therefore leaves that default in place rather than raising an error.
        ''' </summary>
        Private lIDField As Long

        Private lCategoryField As Long

        Private lProductNoField As Long

        Private szDescriptionField As String

        Private szStockDescriptionField As String

        Private szSKUnitField As String

        ''' <summary>
        ''' Double fields map to xs:double, so a size such as 2.5 goes over the wire as the text 2.5
        ''' and comes back with the same value.
        ''' </summary>
        Private dSKSizeField As Double

        Private szRUnitField As String

        Private dRSizeField As Double

        Private dSKCostField As Double

        Private lSubCatField As Long

        ''' <summary>
        ''' Long is a 64-bit integer mapped to xs:long, so values up to 9,223,372,036,854,775,807
        ''' fit on both sides without overflow.
        ''' </summary>
        Public Property lID() As Long
            Get
                Return Me.lIDField
            End Get
            Set
                Me.lIDField = value
            End Set
        End Property

        Public Property lCategory() As Long
            Get
                Return Me.lCategoryField
            End Get
            Set
                Me.lCategoryField = value
            End Set
        End Property

        Public Property lProductNo() As Long
            Get
                Return Me.lProductNoField
            End Get
            Set
                Me.lProductNoField = value
            End Set
        End Property

        Public Property szDescription() As String
            Get
                Return Me.szDescriptionField
            End Get
            Set
                Me.szDescriptionField = value
            End Set
        End Property

        Public Property szStockDescription() As String
            Get
                Return Me.szStockDescriptionField
            End Get
            Set
                Me.szStockDescriptionField = value
            End Set
        End Property

        Public Property szSKUnit() As String
            Get
                Return Me.szSKUnitField
            End Get
            Set
                Me.szSKUnitField = value
            End Set
        End Property

        Public Property dSKSize() As Double
            Get
                Return Me.dSKSizeField
            End Get
            Set
                Me.dSKSizeField = value
            End Set
        End Property

        Public Property szRUnit() As String
            Get
                Return Me.szRUnitField
            End Get
            Set
                Me.szRUnitField = value
            End Set
        End Property

        Public Property dRSize() As Double
            Get
                Return Me.dRSizeField
            End Get
            Set
                Me.dRSizeField = value
            End Set
        End Property

        Public Property dSKCost() As Double
            Get
                Return Me.dSKCostField
            End Get
            Set
                Me.dSKCostField = value
            End Set
        End Property

        Public Property lSubCat() As Long
            Get
                Return Me.lSubCatField
            End Get
            Set
                Me.lSubCatField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply wrapper for product lists. Nothing in the class links the flags to the array, so
    ''' arrProducts can hold data while bError is True, and callers decide how to read the pair.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/FileImportService"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ProductReturnStruct

        Private bErrorField As Boolean

        Private szErrorField As String

        Private bEOFField As Boolean

        ''' <summary>
        ''' This field stays Nothing until it is assigned or filled by the serializer. An empty
        ''' wrapper element in the reply gives a zero-length array, while a missing one leaves
        ''' Nothing, so code that loops over the array has to allow for both.
        ''' </summary>
        Private arrProductsField() As ProductStruct

        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set
                Me.bErrorField = value
            End Set
        End Property

        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set
                Me.szErrorField = value
            End Set
        End Property

        Public Property bEOF() As Boolean
            Get
                Return Me.bEOFField
            End Get
            Set
                Me.bEOFField = value
            End Set
        End Property

        ''' <summary>
        ''' Because IsNullable is False, Nothing entries inside the array produce no element at all.
        ''' For example, an array of three with one Nothing serializes as two ProductStruct items,
        ''' and the receiving side sees a shorter list.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property arrProducts() As ProductStruct()
            Get
                Return Me.arrProductsField
            End Get
            Set
                Me.arrProductsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Subcategory record, carried in CategoryReturnStruct.arrSubCategories and serialized by the
    ''' same property-to-element rule as ProductStruct.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/FileImportService")>  _
    Public Class SubCatStruct

        Private lIDField As Long

        Private lCategoryField As Long

        Private lSubCatNoField As Long

        Private szDescriptionField As String

        Public Property lID() As Long
            Get
                Return Me.lIDField
            End Get
            Set
                Me.lIDField = value
            End Set
        End Property

        Public Property lCategory() As Long
            Get
                Return Me.lCategoryField
            End Get
            Set
                Me.lCategoryField = value
            End Set
        End Property

        Public Property lSubCatNo() As Long
            Get
                Return Me.lSubCatNoField
            End Get
            Set
                Me.lSubCatNoField = value
            End Set
        End Property

        Public Property szDescription() As String
            Get
                Return Me.szDescriptionField
            End Get
            Set
                Me.szDescriptionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply wrapper for one category. Besides the error and end flags, it carries the category's
    ''' own lCategory and szDescription and then its subcategories. The attributes are listed in a
    ''' different order than on the other classes, which has no effect.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/FileImportService"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CategoryReturnStruct

        Private bErrorField As Boolean

        Private szErrorField As String

        Private bEOFField As Boolean

        Private lCategoryField As Long

        Private szDescriptionField As String

        ''' <summary>
        ''' Like arrProductsField, this stays Nothing unless the reply contains the wrapper element.
        ''' </summary>
        Private arrSubCategoriesField() As SubCatStruct

        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set
                Me.bErrorField = value
            End Set
        End Property

        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set
                Me.szErrorField = value
            End Set
        End Property

        Public Property bEOF() As Boolean
            Get
                Return Me.bEOFField
            End Get
            Set
                Me.bEOFField = value
            End Set
        End Property

        Public Property lCategory() As Long
            Get
                Return Me.lCategoryField
            End Get
            Set
                Me.lCategoryField = value
            End Set
        End Property

        Public Property szDescription() As String
            Get
                Return Me.szDescriptionField
            End Get
            Set
                Me.szDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' The same rule as on arrProducts applies here: Nothing entries in the array are dropped
        ''' from the XML instead of being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property arrSubCategories() As SubCatStruct()
            Get
                Return Me.arrSubCategoriesField
            End Get
            Set
                Me.arrSubCategoriesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Smallest result shape, holding only an error flag and message. The m_ prefixes on its
    ''' properties are also its XML element names, so renaming one would break matching with the
    ''' service's messages.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/FileImportService"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class cResult

        ''' <summary>
        ''' Defaults to False and Nothing, so an empty result element reads as no error with no
        ''' message.
        ''' </summary>
        Private m_bErrorField As Boolean

        Private m_szErrorField As String

        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set
                Me.m_bErrorField = value
            End Set
        End Property

        Public Property m_szError() As String
            Get
                Return Me.m_szErrorField
            End Get
            Set
                Me.m_szErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Enum values serialize as their member names, so eDataBaseOpenError is written as that text
    ''' rather than a number, and renaming a member changes the XML. eCompanyOK comes first and is
    ''' therefore 0, which makes it the value of any unset field of this type.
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
