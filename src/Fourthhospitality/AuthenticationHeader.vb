' Defines two XML-serializable types for a SOAP service: a header that carries a session
' identifier and a record holding an ID, name, value and type. AuthenticationHeader derives from
' SoapHeader, so a client proxy can send it in the SOAP header block, and ExportParameter is a
' plain property bag that XmlSerializer reads and writes through its public properties.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Fourthhospitality

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") stops the designer from opening the class as a component.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.fourthhospitality.com/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://ws.fourthhospitality.com/", IsNullable:=false)>  _
    Public Class AuthenticationHeader
        Inherits System.Web.Services.Protocols.SoapHeader

        ''' <summary>
        ''' Starts as Nothing, and XmlSerializer then leaves the SessionID element out of the
        ''' header.
        ''' </summary>
        Private sessionIDField As String

        Public Property SessionID() As String
            Get
                Return Me.sessionIDField
            End Get
            Set
                Me.sessionIDField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.fourthhospitality.com/")>  _
    Public Class ExportParameter

        ''' <summary>
        ''' An Integer, so it serializes as 0 when never set, unlike the string fields, which stay
        ''' Nothing.
        ''' </summary>
        Private idField As Integer

        Private nameField As String

        Private valueField As String

        Private typeField As String

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property

        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
    End Class

End Namespace
