Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Bralero

    ''' <summary>
    ''' Response wrapper for the arrivals call; it holds only the Arrivals array. The serializer
    ''' matches elements only inside this XML namespace, so the string must equal the service
    ''' schema's namespace exactly. Every class in this file uses the same namespace.
    ''' DebuggerStepThrough makes the debugger step over these accessors. DesignerCategory("code")
    ''' opens the file in code view. The serializer needs a public parameterless constructor, so
    ''' adding a constructor with parameters also needs an explicit empty one.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetArrivals

        Private arrivalsField() As cpmsint_GetArrivals_ArrivalItem

        ''' <summary>
        ''' Stays Nothing when the response has no Arrivals element; an empty element gives a
        ''' zero-length array. Test for Nothing before looping.
        ''' </summary>
        Public Property Arrivals() As cpmsint_GetArrivals_ArrivalItem()
            Get
                Return Me.arrivalsField
            End Get
            Set(ByVal value As cpmsint_GetArrivals_ArrivalItem())
                Me.arrivalsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One room's current state from the room status call. No XmlElement names are given, so each
    ''' property name is also its element name; renaming a property changes the wire contract.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomStatus_RoomStatusItem

        Private roomIDField As String

        Private roomDescriptionField As String

        Private subGroupCodeField As String

        Private roomTypeCodeField As String

        Private statusField As eGEN_RoomStatusItem_Status

        Private hKStatusField As eGEN_RoomStatusItem_HKStatus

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

        ''' <summary>
        ''' The element text must match a member name, or an XmlEnum name, of
        ''' eGEN_RoomStatusItem_Status. Any other value makes deserialization of the whole response
        ''' fail, not just this property.
        ''' </summary>
        Public Property Status() As eGEN_RoomStatusItem_Status
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As eGEN_RoomStatusItem_Status)
                Me.statusField = value
            End Set
        End Property

        ''' <summary>
        ''' Same enum rule as Status: an unrecognised housekeeping value fails the whole response.
        ''' </summary>
        Public Property HKStatus() As eGEN_RoomStatusItem_HKStatus
            Get
                Return Me.hKStatusField
            End Get
            Set(ByVal value As eGEN_RoomStatusItem_HKStatus)
                Me.hKStatusField = value
            End Set
        End Property

        ''' <summary>
        ''' Declared Integer here, while the same idea on cpmsint_GetRoomsByStatusCode_Room, iSmoke,
        ''' is Long. The two cannot be assigned into each other under Option Strict On without a
        ''' conversion.
        ''' </summary>
        Public Property Smoke() As Integer
            Get
                Return Me.smokeField
            End Get
            Set(ByVal value As Integer)
                Me.smokeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for the room status call; RoomStatus is Nothing when the element is missing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomStatus

        Private roomStatusField() As cpmsint_GetRoomStatus_RoomStatusItem

        ''' <summary>
        ''' Check for Nothing before iterating, as with every array property in this file.
        ''' </summary>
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
    ''' One room returned by the rooms-by-status call. The str, i and dt prefixes are part of the
    ''' element names and must stay as written. Long properties map to xs:long, and when an element
    ''' is absent they keep 0, so a missing value and a real 0 look the same.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomsByStatusCode_Room

        Private strRoomIDField As String

        Private iRFlagField As Long

        Private strRoomDescriptionField As String

        Private strSubGroupCodeField As String

        Private strOwnerCodeField As String

        Private strRoomTypeCodeField As String

        ''' <summary>
        ''' A Date cannot be Nothing. If the element is absent this stays Date.MinValue (0001-01-01
        ''' 00:00:00), which must not be read as a real availability date.
        ''' </summary>
        Private dtAvailableFromField As Date

        Private iStatusField As Long

        Private iHKStatusField As Long

        Private strHKCodeField As String

        Private iAAPriorityField As Long

        Private strNextToRoomIDField As String

        Private strTelNo1Field As String

        Private strTelNo2Field As String

        Private strTelNo3Field As String

        Private strTelNo4Field As String

        Private strTag1Field As String

        Private strTag2Field As String

        Private iSmokeField As Long

        Private iPAXField As Long

        Private iRoomIDClassField As Long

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

        ''' <summary>
        ''' Unlike the enum-typed Status on cpmsint_GetRoomStatus_RoomStatusItem, this is a raw
        ''' xs:long. Unknown codes come through without error, and any meaning has to be applied by
        ''' the caller.
        ''' </summary>
        Public Property iStatus() As Long
            Get
                Return Me.iStatusField
            End Get
            Set(ByVal value As Long)
                Me.iStatusField = value
            End Set
        End Property

        ''' <summary>
        ''' A raw number like iStatus, so no check on the value happens when it is read.
        ''' </summary>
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

        ''' <summary>
        ''' Long, unlike the Integer counts elsewhere in this file; the wider type holds values up
        ''' to 9,223,372,036,854,775,807.
        ''' </summary>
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

    ''' <summary>
    ''' Wrapper for the rooms-by-status call; Rooms is Nothing when the element is missing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetRoomsByStatusCode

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
    ''' One guest movement entry. EntryType and Param2 are raw Integers with no enum check. Param1
    ''' is text while Param2 is a number, so the two cannot be swapped without a conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsfoh_GetMovements_MovementItem

        Private transIDField As Integer

        Private entryTypeField As Integer

        Private entryTimeStampField As Date

        Private roomIDField As String

        Private telNo1Field As String

        Private telNo2Field As String

        Private telNo3Field As String

        Private telNo4Field As String

        Private bookRefField As String

        Private roomPickIDField As Integer

        Private folioIDField As Integer

        Private salutationField As String

        Private forenameField As String

        Private surnameField As String

        Private alarmTimeField As String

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

        ''' <summary>
        ''' Read as xs:dateTime. An absent element leaves Date.MinValue.
        ''' </summary>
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

        ''' <summary>
        ''' Kept as a String, so the serializer does not parse it; any time format is whatever the
        ''' service sends, and parsing is up to the caller.
        ''' </summary>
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

    ''' <summary>
    ''' Wrapper for the movements call; MovementData is Nothing when the element is missing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsfoh_GetMovements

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
    ''' Result of closing a period: the ID that was closed and the one that follows. Both are
    ''' Integer, so an absent element reads as 0 rather than Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsfoh_ClosePeriod

        Private closedPeriodIDField As Integer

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
    ''' One ledger line posted to a room. Quantity is xs:double and GrossTotal is xs:decimal. Only
    ''' GrossTotal keeps decimal amounts exact, for example 7.10 stays 7.10.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmschg_LedgerPostingItem

        Private forDateField As Date

        Private analCodeField As String

        Private descriptionField As String

        Private quantityField As Double

        Private grossTotalField As Decimal

        ''' <summary>
        ''' An absent element leaves Date.MinValue rather than Nothing.
        ''' </summary>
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

        ''' <summary>
        ''' Decimal goes out through invariant-culture XML formatting, so the separator is always
        ''' "." whatever the machine's regional settings are.
        ''' </summary>
        Public Property GrossTotal() As Decimal
            Get
                Return Me.grossTotalField
            End Get
            Set(ByVal value As Decimal)
                Me.grossTotalField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Container for the lines of one posting. LedgerItems is Nothing until it is set, and a
    ''' Nothing array is left out of the XML on send.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmschg_LedgerPosting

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
    ''' One company account. HoldStatus is a raw Integer with no enum check. CreditRemaining is
    ''' Decimal, and an absent element reads as 0, the same as a real zero balance.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetCompanyAccounts_CompanyAccountItem

        Private companyRefField As String

        Private companyNameField As String

        Private holdStatusField As Integer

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

    ''' <summary>
    ''' Wrapper for the company accounts call; CompanyAccounts is Nothing when the element is
    ''' missing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetCompanyAccounts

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
    ''' One package option from the availability and rate call. The OR and SH suffixes are part of
    ''' the element names and stay as written. Nothing here ties an average to its total, so each
    ''' value is exactly as the service sent it.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsavl_AvailAndRate_PackageItem

        Private packageCodeField As String

        Private packageNotesField As String

        Private roomTypeCodeField As String

        Private availableToSellField As Integer

        Private arrivalDateTimeField As Date

        Private departureDateTimeField As Date

        Private averageAdultRateField As Decimal

        Private totalAdultChargeField As Decimal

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

        ''' <summary>
        ''' Integer, so an absent element reads as 0, the same as nothing to sell.
        ''' </summary>
        Public Property AvailableToSell() As Integer
            Get
                Return Me.availableToSellField
            End Get
            Set(ByVal value As Integer)
                Me.availableToSellField = value
            End Set
        End Property

        ''' <summary>
        ''' Arrival and departure are separate Dates with no ordering check here. Either one reads
        ''' as Date.MinValue when its element is absent.
        ''' </summary>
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

    ''' <summary>
    ''' Wrapper for the availability call; AvailablePackageItems is Nothing when the element is
    ''' missing.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsavl_AvailAndRate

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
    ''' Result of creating a profile; ProfileRef is Nothing if the response has no such element.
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
    ''' Result of creating a reservation; BookRefRoomRef is a single string, and no split of its
    ''' parts happens in this class.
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
    ''' Result of cancelling a reservation; CancelReference is Nothing if the element is absent.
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
    ''' Guest profile from the profile call. Every field is text except DateOfBirth. A Nothing
    ''' string is left out when serializing, because none of these properties is marked IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsint_GetProfile

        Private salutationField As String

        Private forenameField As String

        Private surnameField As String

        Private dateOfBirthField As Date

        Private emailField As String

        Private genderField As String

        Private streetField As String

        Private areaField As String

        Private townField As String

        Private countyField As String

        Private postcodeField As String

        Private countryField As String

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

        ''' <summary>
        ''' Reads as Date.MinValue when the element is absent, since a Date cannot hold Nothing.
        ''' </summary>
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
    ''' Wrapper for the V2 room folio call. It is declared before its item type, which does not
    ''' matter in Visual Basic. RoomItems is Nothing when the element is missing.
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
    ''' One room's folio details in the V2 shape. The two nested arrays are read on their own, so
    ''' either can be Nothing while the other is filled.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2Item

        Private interfaceIDField As Integer

        Private currentRoomIDField As String

        Private bookRefRoomRefField As String

        Private roomBookRefField As String

        Private roomPickIDField As Integer

        Private roomTypeCodeField As String

        Private packageCodeField As String

        Private arrivalField As Date

        Private departureField As Date

        Private roomFolioItemsField() As cpmsbkg_RoomFolioInfoV2FolioItem

        Private roomShiftAllowanceItemsField() As cpmsbkg_RoomFolioInfoV2ShiftAllowItem

        ''' <summary>
        ''' Integer, so an absent element reads as 0.
        ''' </summary>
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

        ''' <summary>
        ''' Nothing when no folio items are present; check before iterating.
        ''' </summary>
        Public Property RoomFolioItems() As cpmsbkg_RoomFolioInfoV2FolioItem()
            Get
                Return Me.roomFolioItemsField
            End Get
            Set(ByVal value As cpmsbkg_RoomFolioInfoV2FolioItem())
                Me.roomFolioItemsField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing when no shift allowance items are present; check before iterating.
        ''' </summary>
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
    ''' Folio line in the V2 shape. Its string properties have no IsNullable, so a Nothing name is
    ''' left out of the XML instead of being sent as nil, unlike cpmsbkg_RoomFolioInfo_FolioItem.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2FolioItem

        Private surnameField As String

        Private forenameField As String

        Private salutationField As String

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
    ''' Shift allowance in the V2 shape. It has the same members as
    ''' cpmsbkg_RoomFolioInfo_ShiftAllowItem but is a separate type, so Visual Basic will not
    ''' convert between the two; copy the fields one by one.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    <System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class cpmsbkg_RoomFolioInfoV2ShiftAllowItem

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

        ''' <summary>
        ''' Initial is xs:double while Remain is xs:decimal. In Visual Basic an expression mixing
        ''' the two widens to Double, so a result such as Remain - Initial can lose exact decimal
        ''' fractions; 0.1 has no exact Double form.
        ''' </summary>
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
    ''' Shift allowance in the non-V2 shape. It is a separate XML type from the V2 one, even though
    ''' the members match.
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

        ''' <summary>
        ''' Same Double and Decimal mix as the V2 shift allowance item; the results of mixed
        ''' arithmetic are Double.
        ''' </summary>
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
    ''' Folio line in the non-V2 shape. Only its three name strings carry IsNullable; the Integer
    ''' members always serialize and read as 0 when absent.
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
        ''' IsNullable makes a Nothing surname go out as an empty element marked xsi:nil="true"
        ''' instead of being left out, and a nil element reads back as Nothing.
        ''' cpmsbkg_RoomFolioInfoV2FolioItem has no such attribute, so the two folio item types put
        ''' a Nothing name on the wire differently.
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
        ''' Same nil handling as Surname. Without the attribute, a Nothing forename is left out of
        ''' the XML entirely.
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

        ''' <summary>
        ''' Same nil handling as Surname and Forename.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)> _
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
End Namespace
