' Holds one record for XML serialization under the namespace set on the class attribute: an
' integer ID, three strings, two dates and two arrays of item objects. Each public property reads
' or writes its own private backing field directly, with no checks, so callers may set values in
' any order and get back exactly what they stored. The serializer builds the object through the
' public parameterless constructor and fills the public read/write properties.
Namespace Bralero

    ''' <summary>
    ''' The XmlType attribute fixes the XML namespace of this type, and DebuggerStepThrough makes
    ''' the debugger step over its members.
    ''' </summary>
    <Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RLXSOAP19/RLXSOAP19"), _
     Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfo

        ''' <summary>
        ''' An Integer defaults to 0 until set, so an unset ID can't be told apart from a real zero.
        ''' </summary>
        Private interfaceIDField As Integer

        Private roomBookRefField As String

        Private roomTypeCodeField As String

        Private packageCodeField As String

        ''' <summary>
        ''' Date fields default to DateTime.MinValue when never assigned, and nothing checks that
        ''' Departure falls after Arrival.
        ''' </summary>
        Private arrivalField As Date

        Private departureField As Date

        ''' <summary>
        ''' Arrays start as Nothing, not empty, so callers must handle Nothing before looping.
        ''' </summary>
        Private roomFolioItemsField() As cpmsbkg_RoomFolioInfo_FolioItem

        Private roomShiftAllowanceItemsField() As cpmsbkg_RoomFolioInfo_ShiftAllowItem

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property InterfaceID() As Integer
            Get
                Return Me.interfaceIDField
            End Get
            Set(ByVal value As Integer)
                Me.interfaceIDField = value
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

        ''' <summary>
        ''' The getter returns the stored array itself, so changes to its elements show up in this
        ''' object.
        ''' </summary>
        Public Property RoomFolioItems() As cpmsbkg_RoomFolioInfo_FolioItem()
            Get
                Return Me.roomFolioItemsField
            End Get
            Set(ByVal value As cpmsbkg_RoomFolioInfo_FolioItem())
                Me.roomFolioItemsField = value
            End Set
        End Property

        ''' <summary>
        ''' As with RoomFolioItems, the array is stored and returned by reference and may be
        ''' Nothing.
        ''' </summary>
        Public Property RoomShiftAllowanceItems() As cpmsbkg_RoomFolioInfo_ShiftAllowItem()
            Get
                Return Me.roomShiftAllowanceItemsField
            End Get
            Set(ByVal value As cpmsbkg_RoomFolioInfo_ShiftAllowItem())
                Me.roomShiftAllowanceItemsField = value
            End Set
        End Property
    End Class
End Namespace
