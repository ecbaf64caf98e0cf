' Defines the data shapes exchanged with a loyalty web service as plain classes that XmlSerializer
' writes to and reads from XML. Every class follows one pattern: private backing fields, public
' read/write properties that return or store the field with no checks, and an empty public
' parameterless constructor the serializer uses to build instances. CardStruct and
' NewCardAddedStruct each nest a SchemeStruct and a CustomerStruct, and cGetAddressResult nests an
' array of cAddressRec, so serializing one of those writes the whole object graph beneath it. No
' class holds shared state or needs its members set in any order.
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace LoyaltyWebService

  ''' <summary>
  ''' Groups a version string, a status and message for the company and another for the location,
  ''' and a credentials flag. The attributes cover every class in this file. DebuggerStepThrough
  ''' makes the debugger step over the accessors. DesignerCategory("code") makes Visual Studio open
  ''' the class as code rather than in a designer. XmlType places the type in the service's XML
  ''' namespace, which must match the namespace the service uses or elements will not line up when
  ''' XML is read.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class cServiceTestResult
    ''' <summary>
    ''' The private ...Field members are never serialized; XmlSerializer reads and writes only the
    ''' public properties, so XML element names follow property names such as m_szVersion, not these
    ''' field names.
    ''' </summary>
    Private m_szVersionField As String
    ''' <summary>
    ''' The status is stored apart from the message string in the next field, and nothing in the
    ''' class keeps the two consistent, so a reader can see a status with a Nothing message or a
    ''' message with a default status.
    ''' </summary>
    Private m_eCompanyErrorField As eNumErrorStatus
    Private m_szCompanyErrorField As String
    Private m_eLocationErrorField As eNumErrorStatus
    Private m_szLocationErrorField As String
    ''' <summary>
    ''' Boolean defaults to False, so XML that omits this element reads the same as XML that says
    ''' False.
    ''' </summary>
    Private m_bWebServiceCredentialsValidField As Boolean

    ''' <summary>
    ''' XmlSerializer creates instances through this public parameterless constructor and then
    ''' assigns the properties one at a time. Removing it, or giving it parameters without keeping a
    ''' parameterless overload, makes the serializer fail for this type. Until assigned, strings
    ''' stay Nothing and Booleans stay False.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The property name is the wire name, including the m_ prefix. Renaming it changes the XML
    ''' element and stops values from matching what the service sends or expects.
    ''' </summary>
    Public Property m_szVersion() As String
      Get
        Return Me.m_szVersionField
      End Get
      Set(value As String)
        Me.m_szVersionField = value
      End Set
    End Property

    Public Property m_eCompanyError() As eNumErrorStatus
      Get
        Return Me.m_eCompanyErrorField
      End Get
      Set(value As eNumErrorStatus)
        Me.m_eCompanyErrorField = value
      End Set
    End Property

    Public Property m_szCompanyError() As String
      Get
        Return Me.m_szCompanyErrorField
      End Get
      Set(value As String)
        Me.m_szCompanyErrorField = value
      End Set
    End Property

    Public Property m_eLocationError() As eNumErrorStatus
      Get
        Return Me.m_eLocationErrorField
      End Get
      Set(value As eNumErrorStatus)
        Me.m_eLocationErrorField = value
      End Set
    End Property

    Public Property m_szLocationError() As String
      Get
        Return Me.m_szLocationErrorField
      End Get
      Set(value As String)
        Me.m_szLocationErrorField = value
      End Set
    End Property

    Public Property m_bWebServiceCredentialsValid() As Boolean
      Get
        Return Me.m_bWebServiceCredentialsValidField
      End Get
      Set(value As Boolean)
        Me.m_bWebServiceCredentialsValidField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Holds one address lookup keyed by postcode: latitude and longitude as Doubles with a separate
  ''' found flag for each, the address as an array of lines, and a free-text status.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class cAddressResult
    Private m_szPostCodeField As String
    ''' <summary>
    ''' Double defaults to 0.0, so an unset latitude cannot be told from a real 0.0. m_bLatFound,
    ''' and m_bLngFound for m_dlng, are kept apart from the numbers, and nothing in the class ties a
    ''' flag to its value.
    ''' </summary>
    Private m_dlatField As Double
    Private m_dlngField As Double
    ''' <summary>
    ''' A String array serializes as a wrapper element with one child per line. When the wrapper is
    ''' missing from received XML, the property stays Nothing, so test for Nothing and for Length 0
    ''' before indexing.
    ''' </summary>
    Private m_arrAddressField() As String
    Private m_szStatusField As String
    Private m_bLatFoundField As Boolean
    Private m_bLngFoundField As Boolean

    ''' <summary>
    ''' Both Doubles start at 0.0, both flags at False, and the array and strings at Nothing.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property m_szPostCode() As String
      Get
        Return Me.m_szPostCodeField
      End Get
      Set(value As String)
        Me.m_szPostCodeField = value
      End Set
    End Property

    Public Property m_dlat() As Double
      Get
        Return Me.m_dlatField
      End Get
      Set(value As Double)
        Me.m_dlatField = value
      End Set
    End Property

    Public Property m_dlng() As Double
      Get
        Return Me.m_dlngField
      End Get
      Set(value As Double)
        Me.m_dlngField = value
      End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored array itself, not a copy, so writing an element through it
    ''' changes this object. The setter also keeps the caller's array by reference.
    ''' </summary>
    Public Property m_arrAddress() As String()
      Get
        Return Me.m_arrAddressField
      End Get
      Set(value As String())
        Me.m_arrAddressField = value
      End Set
    End Property

    Public Property m_szStatus() As String
      Get
        Return Me.m_szStatusField
      End Get
      Set(value As String)
        Me.m_szStatusField = value
      End Set
    End Property

    Public Property m_bLatFound() As Boolean
      Get
        Return Me.m_bLatFoundField
      End Get
      Set(value As Boolean)
        Me.m_bLatFoundField = value
      End Set
    End Property

    Public Property m_bLngFound() As Boolean
      Get
        Return Me.m_bLngFoundField
      End Get
      Set(value As Boolean)
        Me.m_bLngFoundField = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' One address as separate parts (house name and number, street, district, town, county,
  ''' postcode, country and country code) plus a single formatted string. Nothing here builds
  ''' FormattedAddress from the parts, so the two can disagree.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class cAddressRec
    Private formattedAddressField As String
    Private countryField As String
    Private countryCodeField As String
    Private houseNameField As String
    ''' <summary>
    ''' HouseNo is an Integer that defaults to 0, so an address with no number and one never filled
    ''' both read 0. A number with a letter suffix cannot be held in an Integer, and non-numeric
    ''' text in this element makes deserialization fail.
    ''' </summary>
    Private houseNoField As Integer
    Private streetField As String
    Private districtField As String
    Private townField As String
    Private countyField As String
    Private postcodeField As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' FormattedAddress is stored exactly as assigned, with no trimming or line-break handling.
    ''' </summary>
    Public Property FormattedAddress() As String
      Get
        Return Me.formattedAddressField
      End Get
      Set(value As String)
        Me.formattedAddressField = value
      End Set
    End Property

    Public Property Country() As String
      Get
        Return Me.countryField
      End Get
      Set(value As String)
        Me.countryField = value
      End Set
    End Property

    ''' <summary>
    ''' CountryCode and Country are independent strings; setting one does not fill or check the
    ''' other.
    ''' </summary>
    Public Property CountryCode() As String
      Get
        Return Me.countryCodeField
      End Get
      Set(value As String)
        Me.countryCodeField = value
      End Set
    End Property

    Public Property HouseName() As String
      Get
        Return Me.houseNameField
      End Get
      Set(value As String)
        Me.houseNameField = value
      End Set
    End Property

    Public Property HouseNo() As Integer
      Get
        Return Me.houseNoField
      End Get
      Set(value As Integer)
        Me.houseNoField = value
      End Set
    End Property

    Public Property Street() As String
      Get
        Return Me.streetField
      End Get
      Set(value As String)
        Me.streetField = value
      End Set
    End Property

    Public Property District() As String
      Get
        Return Me.districtField
      End Get
      Set(value As String)
        Me.districtField = value
      End Set
    End Property

    Public Property Town() As String
      Get
        Return Me.townField
      End Get
      Set(value As String)
        Me.townField = value
      End Set
    End Property

    Public Property County() As String
      Get
        Return Me.countyField
      End Get
      Set(value As String)
        Me.countyField = value
      End Set
    End Property

    Public Property Postcode() As String
      Get
        Return Me.postcodeField
      End Get
      Set(value As String)
        Me.postcodeField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Wraps an address lookup reply: an array of cAddressRec, a client name, a remaining-lookup
  ''' count, an error message and code, and its own street-to-country-code members. These top-level
  ''' parts and the parts inside each cAddressRec are separate storage, and the class neither copies
  ''' between them nor checks that they agree.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class cGetAddressResult
    ''' <summary>
    ''' Each item serializes as a nested cAddressRec element carrying that class's members. String
    ''' members that are Nothing are left out, while HouseNo is always written, even when 0.
    ''' </summary>
    Private m_arrAddressesField() As cAddressRec
    Private clientNameField As String
    ''' <summary>
    ''' Long maps to a 64-bit xs:long. Its default of 0 looks the same as a real count of zero.
    ''' </summary>
    Private remainingLookupsField As Long
    Private errorMessageField As String
    ''' <summary>
    ''' ErrorCode and ErrorMessage are independent members; neither is derived from the other here.
    ''' </summary>
    Private errorCodeField As eAddressErrorCodes
    Private streetField As String
    Private districtField As String
    Private townField As String
    Private countyField As String
    Private postcodeField As String
    Private countryField As String
    Private countryCodeField As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Nothing when the reply has no wrapper element. Check for Nothing and for Length 0 before
    ''' reading item 0.
    ''' </summary>
    Public Property m_arrAddresses() As cAddressRec()
      Get
        Return Me.m_arrAddressesField
      End Get
      Set(value As cAddressRec())
        Me.m_arrAddressesField = value
      End Set
    End Property

    Public Property ClientName() As String
      Get
        Return Me.clientNameField
      End Get
      Set(value As String)
        Me.clientNameField = value
      End Set
    End Property

    ''' <summary>
    ''' The count is stored as sent and is not decremented anywhere in this class.
    ''' </summary>
    Public Property RemainingLookups() As Long
      Get
        Return Me.remainingLookupsField
      End Get
      Set(value As Long)
        Me.remainingLookupsField = value
      End Set
    End Property

    Public Property ErrorMessage() As String
      Get
        Return Me.errorMessageField
      End Get
      Set(value As String)
        Me.errorMessageField = value
      End Set
    End Property

    Public Property ErrorCode() As eAddressErrorCodes
      Get
        Return Me.errorCodeField
      End Get
      Set(value As eAddressErrorCodes)
        Me.errorCodeField = value
      End Set
    End Property

    Public Property Street() As String
      Get
        Return Me.streetField
      End Get
      Set(value As String)
        Me.streetField = value
      End Set
    End Property

    Public Property District() As String
      Get
        Return Me.districtField
      End Get
      Set(value As String)
        Me.districtField = value
      End Set
    End Property

    Public Property Town() As String
      Get
        Return Me.townField
      End Get
      Set(value As String)
        Me.townField = value
      End Set
    End Property

    Public Property County() As String
      Get
        Return Me.countyField
      End Get
      Set(value As String)
        Me.countyField = value
      End Set
    End Property

    Public Property Postcode() As String
      Get
        Return Me.postcodeField
      End Get
      Set(value As String)
        Me.postcodeField = value
      End Set
    End Property

    Public Property Country() As String
      Get
        Return Me.countryField
      End Get
      Set(value As String)
        Me.countryField = value
      End Set
    End Property

    Public Property CountryCode() As String
      Get
        Return Me.countryCodeField
      End Get
      Set(value As String)
        Me.countryCodeField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Reply shape for a nearest-location query: an error flag with text, a location code and
  ''' description, a distance as a Double, and the location's address lines.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class cNearestStoreResult
    ''' <summary>
    ''' m_bError and m_szError are separate members; the class does not set the flag from the text
    ''' or the reverse.
    ''' </summary>
    Private m_bErrorField As Boolean
    Private m_szErrorField As String
    Private m_szLocationField As String
    Private m_szLocationDescField As String
    ''' <summary>
    ''' m_dMilesApart is a plain Double with no unit conversion here. XmlSerializer writes doubles
    ''' in invariant form, so 2.75 is always sent as 2.75, never 2,75, whatever the machine's
    ''' culture. Its default of 0 cannot be told from a distance of zero.
    ''' </summary>
    Private m_dMilesApartField As Double
    Private m_arrAddressField() As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property m_bError() As Boolean
      Get
        Return Me.m_bErrorField
      End Get
      Set(value As Boolean)
        Me.m_bErrorField = value
      End Set
    End Property

    Public Property m_szError() As String
      Get
        Return Me.m_szErrorField
      End Get
      Set(value As String)
        Me.m_szErrorField = value
      End Set
    End Property

    Public Property m_szLocation() As String
      Get
        Return Me.m_szLocationField
      End Get
      Set(value As String)
        Me.m_szLocationField = value
      End Set
    End Property

    Public Property m_szLocationDesc() As String
      Get
        Return Me.m_szLocationDescField
      End Get
      Set(value As String)
        Me.m_szLocationDescField = value
      End Set
    End Property

    Public Property m_dMilesApart() As Double
      Get
        Return Me.m_dMilesApartField
      End Get
      Set(value As Double)
        Me.m_dMilesApartField = value
      End Set
    End Property

    ''' <summary>
    ''' Same array behaviour as the other String arrays: the stored reference is returned directly,
    ''' and it is Nothing when the element is absent.
    ''' </summary>
    Public Property m_arrAddress() As String()
      Get
        Return Me.m_arrAddressField
      End Get
      Set(value As String())
        Me.m_arrAddressField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' One transaction line: a line type, an offset as Long, and a quantity and value as Doubles.
  ''' Because Quantity and SalValue are binary floating point, summing many lines can drift; for
  ''' example, 0.1 + 0.2 gives 0.30000000000000004. Compare totals after rounding or within a
  ''' tolerance.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class TRANS_DETAIL_STRUCT
    Private lineTypeField As eNumTransLineTypes
    ''' <summary>
    ''' Offset is carried as an xs:long exactly as assigned; this class gives it no meaning and
    ''' checks no range.
    ''' </summary>
    Private offsetField As Long
    Private quantityField As Double
    Private salValueField As Double

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The property type decides which values the XML element accepts, so a value the type does not
    ''' define fails on read.
    ''' </summary>
    Public Property LineType() As eNumTransLineTypes
      Get
        Return Me.lineTypeField
      End Get
      Set(value As eNumTransLineTypes)
        Me.lineTypeField = value
      End Set
    End Property

    Public Property Offset() As Long
      Get
        Return Me.offsetField
      End Get
      Set(value As Long)
        Me.offsetField = value
      End Set
    End Property

    Public Property Quantity() As Double
      Get
        Return Me.quantityField
      End Get
      Set(value As Double)
        Me.quantityField = value
      End Set
    End Property

    Public Property SalValue() As Double
      Get
        Return Me.salValueField
      End Get
      Set(value As Double)
        Me.salValueField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Transaction header: customer number, location, card number, clerk and till numbers, sale
  ''' value, points and cash gained, used and balance, an offline flag and the scheme number used.
  ''' Nothing here computes the balances. PointsBalance and CashBalance are stored as given, not
  ''' derived from the gained and used members, so any arithmetic that should keep them consistent
  ''' belongs to the code that fills the object.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class TRANS_HEADER_STRUCT
    Private customerField As Long
    Private locationField As String
    ''' <summary>
    ''' CardNo is a String while Customer is a Long, so a card number keeps its leading zeros; 00123
    ''' stays five characters.
    ''' </summary>
    Private cardNoField As String
    ''' <summary>
    ''' Clerk and TillNo are Integer (xs:int), narrower than the Long members, so values above
    ''' 2,147,483,647 cannot be stored.
    ''' </summary>
    Private clerkField As Integer
    Private tillNoField As Integer
    Private salValueField As Double
    ''' <summary>
    ''' Points here are Double, while RedeemStruct uses Long for its point members and
    ''' CustomerStruct uses Long for LoyaltyPoints. Converting a Double into a Long with CLng rounds
    ''' half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private pointsGainedField As Double
    Private pointsUsedField As Double
    Private pointsBalanceField As Double
    Private cashGainedField As Double
    Private cashUsedField As Double
    Private cashBalanceField As Double
    ''' <summary>
    ''' OffLineTrans defaults to False, so a header built without setting it reads as an online
    ''' transaction flag of False.
    ''' </summary>
    Private offLineTransField As Boolean
    ''' <summary>
    ''' SchemeNoUsed is a number only; it does not hold or load a SchemeStruct.
    ''' </summary>
    Private schemeNoUsedField As Long

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property Customer() As Long
      Get
        Return Me.customerField
      End Get
      Set(value As Long)
        Me.customerField = value
      End Set
    End Property

    Public Property Location() As String
      Get
        Return Me.locationField
      End Get
      Set(value As String)
        Me.locationField = value
      End Set
    End Property

    Public Property CardNo() As String
      Get
        Return Me.cardNoField
      End Get
      Set(value As String)
        Me.cardNoField = value
      End Set
    End Property

    Public Property Clerk() As Integer
      Get
        Return Me.clerkField
      End Get
      Set(value As Integer)
        Me.clerkField = value
      End Set
    End Property

    Public Property TillNo() As Integer
      Get
        Return Me.tillNoField
      End Get
      Set(value As Integer)
        Me.tillNoField = value
      End Set
    End Property

    Public Property SalValue() As Double
      Get
        Return Me.salValueField
      End Get
      Set(value As Double)
        Me.salValueField = value
      End Set
    End Property

    Public Property PointsGained() As Double
      Get
        Return Me.pointsGainedField
      End Get
      Set(value As Double)
        Me.pointsGainedField = value
      End Set
    End Property

    Public Property PointsUsed() As Double
      Get
        Return Me.pointsUsedField
      End Get
      Set(value As Double)
        Me.pointsUsedField = value
      End Set
    End Property

    Public Property PointsBalance() As Double
      Get
        Return Me.pointsBalanceField
      End Get
      Set(value As Double)
        Me.pointsBalanceField = value
      End Set
    End Property

    Public Property CashGained() As Double
      Get
        Return Me.cashGainedField
      End Get
      Set(value As Double)
        Me.cashGainedField = value
      End Set
    End Property

    Public Property CashUsed() As Double
      Get
        Return Me.cashUsedField
      End Get
      Set(value As Double)
        Me.cashUsedField = value
      End Set
    End Property

    Public Property CashBalance() As Double
      Get
        Return Me.cashBalanceField
      End Get
      Set(value As Double)
        Me.cashBalanceField = value
      End Set
    End Property

    Public Property OffLineTrans() As Boolean
      Get
        Return Me.offLineTransField
      End Get
      Set(value As Boolean)
        Me.offLineTransField = value
      End Set
    End Property

    Public Property SchemeNoUsed() As Long
      Get
        Return Me.schemeNoUsedField
      End Get
      Set(value As Long)
        Me.schemeNoUsedField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' One product entry: a number, a description, a sales group, a single price and an in-use flag.
  ''' InUse defaults to False, so an entry created but not filled reports False.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class PluStruct
    Private pluNoField As Long
    Private descriptionField As String
    Private salesGroupField As Long
    ''' <summary>
    ''' Price1 is a Double stored exactly as assigned; no currency or rounding is applied here.
    ''' </summary>
    Private price1Field As Double
    Private inUseField As Boolean

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property PluNo() As Long
      Get
        Return Me.pluNoField
      End Get
      Set(value As Long)
        Me.pluNoField = value
      End Set
    End Property

    Public Property Description() As String
      Get
        Return Me.descriptionField
      End Get
      Set(value As String)
        Me.descriptionField = value
      End Set
    End Property

    Public Property SalesGroup() As Long
      Get
        Return Me.salesGroupField
      End Get
      Set(value As Long)
        Me.salesGroupField = value
      End Set
    End Property

    Public Property Price1() As Double
      Get
        Return Me.price1Field
      End Get
      Set(value As Double)
        Me.price1Field = value
      End Set
    End Property

    Public Property InUse() As Boolean
      Get
        Return Me.inUseField
      End Get
      Set(value As Boolean)
        Me.inUseField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' A queued reward entry: reward number, customer number, date, processed flag, a Ref number,
  ''' reward name, and a name, four address lines and postcode.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class PendingRewardsStruct
    Private rewardNumberField As Long
    Private customerField As Long
    ''' <summary>
    ''' Date is a value type that defaults to Date.MinValue (1 January, year 1). XmlSerializer
    ''' always writes it as xs:dateTime, so an unset RewardDate is sent as 0001-01-01T00:00:00
    ''' rather than left out.
    ''' </summary>
    Private rewardDateField As Date
    ''' <summary>
    ''' Processed defaults to False and is changed only by whoever assigns it; nothing here flips
    ''' it.
    ''' </summary>
    Private processedField As Boolean
    Private refField As Long
    Private rewardNameField As String
    Private customerNameField As String
    ''' <summary>
    ''' The address is four fixed members, not an array, so any address must fit into Address1 to
    ''' Address4 plus Postcode.
    ''' </summary>
    Private address1Field As String
    Private address2Field As String
    Private address3Field As String
    Private address4Field As String
    Private postcodeField As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property RewardNumber() As Long
      Get
        Return Me.rewardNumberField
      End Get
      Set(value As Long)
        Me.rewardNumberField = value
      End Set
    End Property

    Public Property Customer() As Long
      Get
        Return Me.customerField
      End Get
      Set(value As Long)
        Me.customerField = value
      End Set
    End Property

    Public Property RewardDate() As Date
      Get
        Return Me.rewardDateField
      End Get
      Set(value As Date)
        Me.rewardDateField = value
      End Set
    End Property

    Public Property Processed() As Boolean
      Get
        Return Me.processedField
      End Get
      Set(value As Boolean)
        Me.processedField = value
      End Set
    End Property

    ''' <summary>
    ''' The square brackets only escape the identifier in VB. The property's name, and so its XML
    ''' element name, is Ref.
    ''' </summary>
    Public Property [Ref]() As Long
      Get
        Return Me.refField
      End Get
      Set(value As Long)
        Me.refField = value
      End Set
    End Property

    Public Property RewardName() As String
      Get
        Return Me.rewardNameField
      End Get
      Set(value As String)
        Me.rewardNameField = value
      End Set
    End Property

    Public Property CustomerName() As String
      Get
        Return Me.customerNameField
      End Get
      Set(value As String)
        Me.customerNameField = value
      End Set
    End Property

    Public Property Address1() As String
      Get
        Return Me.address1Field
      End Get
      Set(value As String)
        Me.address1Field = value
      End Set
    End Property

    Public Property Address2() As String
      Get
        Return Me.address2Field
      End Get
      Set(value As String)
        Me.address2Field = value
      End Set
    End Property

    Public Property Address3() As String
      Get
        Return Me.address3Field
      End Get
      Set(value As String)
        Me.address3Field = value
      End Set
    End Property

    Public Property Address4() As String
      Get
        Return Me.address4Field
      End Get
      Set(value As String)
        Me.address4Field = value
      End Set
    End Property

    Public Property Postcode() As String
      Get
        Return Me.postcodeField
      End Get
      Set(value As String)
        Me.postcodeField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Describes a card lookup: company-found and found flags, card number, scheme number, issue,
  ''' expiry and last-used dates, an enabled flag, a customer number, nested SchemeStruct and
  ''' CustomerStruct, an offline-record flag, an activation code and sign-up message lines. The
  ''' nested objects make one CardStruct serialize the full scheme and customer records beneath it.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class CardStruct
    ''' <summary>
    ''' bCompanyFound and Found are two separate flags. Both default to False, and nothing here sets
    ''' one from the other.
    ''' </summary>
    Private bCompanyFoundField As Boolean
    Private cardNoField As String
    ''' <summary>
    ''' SchemeNo repeats a number that SchemeDetails.SchemeNo can also hold, and CustomerDetails has
    ''' its own Customer and CardNo. The class keeps no link between these copies, so they can
    ''' differ.
    ''' </summary>
    Private schemeNoField As Long
    Private dateIssuedField As Date
    ''' <summary>
    ''' All three dates default to Date.MinValue. On an unfilled card, DateExpired &lt; Now is True,
    ''' because MinValue is earlier than any real date.
    ''' </summary>
    Private dateExpiredField As Date
    Private dateLastUsedField As Date
    Private enabledField As Boolean
    Private customerField As Long
    Private foundField As Boolean
    ''' <summary>
    ''' SchemeDetails and CustomerDetails start as Nothing because the constructor does not create
    ''' them, so check for Nothing before reading SchemeDetails.SchemeNo. Once set, the getter
    ''' returns the same object, so changes made through it show up in this card.
    ''' </summary>
    Private schemeDetailsField As SchemeStruct
    Private customerDetailsField As CustomerStruct
    Private offLineRecordField As Boolean
    Private activationCodeField As String
    ''' <summary>
    ''' Message lines arrive as an array wrapper, as with the other String arrays. The array is
    ''' Nothing when the element is absent.
    ''' </summary>
    Private signUpMessageField() As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property bCompanyFound() As Boolean
      Get
        Return Me.bCompanyFoundField
      End Get
      Set(value As Boolean)
        Me.bCompanyFoundField = value
      End Set
    End Property

    Public Property CardNo() As String
      Get
        Return Me.cardNoField
      End Get
      Set(value As String)
        Me.cardNoField = value
      End Set
    End Property

    Public Property SchemeNo() As Long
      Get
        Return Me.schemeNoField
      End Get
      Set(value As Long)
        Me.schemeNoField = value
      End Set
    End Property

    Public Property DateIssued() As Date
      Get
        Return Me.dateIssuedField
      End Get
      Set(value As Date)
        Me.dateIssuedField = value
      End Set
    End Property

    Public Property DateExpired() As Date
      Get
        Return Me.dateExpiredField
      End Get
      Set(value As Date)
        Me.dateExpiredField = value
      End Set
    End Property

    Public Property DateLastUsed() As Date
      Get
        Return Me.dateLastUsedField
      End Get
      Set(value As Date)
        Me.dateLastUsedField = value
      End Set
    End Property

    Public Property Enabled() As Boolean
      Get
        Return Me.enabledField
      End Get
      Set(value As Boolean)
        Me.enabledField = value
      End Set
    End Property

    Public Property Customer() As Long
      Get
        Return Me.customerField
      End Get
      Set(value As Long)
        Me.customerField = value
      End Set
    End Property

    Public Property Found() As Boolean
      Get
        Return Me.foundField
      End Get
      Set(value As Boolean)
        Me.foundField = value
      End Set
    End Property

    Public Property SchemeDetails() As SchemeStruct
      Get
        Return Me.schemeDetailsField
      End Get
      Set(value As SchemeStruct)
        Me.schemeDetailsField = value
      End Set
    End Property

    Public Property CustomerDetails() As CustomerStruct
      Get
        Return Me.customerDetailsField
      End Get
      Set(value As CustomerStruct)
        Me.customerDetailsField = value
      End Set
    End Property

    Public Property OffLineRecord() As Boolean
      Get
        Return Me.offLineRecordField
      End Get
      Set(value As Boolean)
        Me.offLineRecordField = value
      End Set
    End Property

    Public Property ActivationCode() As String
      Get
        Return Me.activationCodeField
      End Get
      Set(value As String)
        Me.activationCodeField = value
      End Set
    End Property

    Public Property SignUpMessage() As String()
      Get
        Return Me.signUpMessageField
      End Get
      Set(value As String())
        Me.signUpMessageField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Holds the settings of one scheme: spend and points values, membership duration and fee, two
  ''' groups of rule, points and change numbers, caps, discounts, a price level, five per-item
  ''' discount percentages, daily cash limits, an adjustment number and a share of the sale allowed
  ''' for redemption. It has only accessors, so no scheme rule is applied in this class.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class SchemeStruct
    Private schemeNoField As Long
    Private descriptionField As String
    Private minSpendField As Double
    Private schemeTypeField As String
    Private amountSpentField As Double
    Private pointsField As Double
    Private memDurationField As Long
    Private memDurationTypeField As String
    Private memDurationFeeField As Double
    Private redValueField As Double
    ''' <summary>
    ''' GainPoints defaults to False, so an unfilled scheme reports False.
    ''' </summary>
    Private gainPointsField As Boolean
    Private messageField() As String
    ''' <summary>
    ''' SchemeRule1, PointsRule1 and SchemeChange1 form one group, mirrored by the ...2 members. A
    ''' third group would need new properties, which would add new element names to the XML.
    ''' </summary>
    Private schemeRule1Field As Long
    Private pointsRule1Field As Double
    Private schemeChange1Field As Long
    Private schemeRule2Field As Long
    Private pointsRule2Field As Double
    Private schemeChange2Field As Long
    ''' <summary>
    ''' Found defaults to False; an instance built but not filled reads as not found.
    ''' </summary>
    Private foundField As Boolean
    Private maxPointsField As Double
    ''' <summary>
    ''' DiscPerc, the ItemNDiscPerc members and PercOfSaleAllowedToRedeem are plain Doubles. The
    ''' class fixes neither whether 10 or 0.10 means ten percent nor any range, so 150 or -5 is
    ''' stored without complaint.
    ''' </summary>
    Private discPercField As Double
    Private discAmountField As Double
    Private priceLevelField As Long
    ''' <summary>
    ''' Five fixed slots rather than an array, each with its own element name from Item1DiscPerc to
    ''' Item5DiscPerc.
    ''' </summary>
    Private item1DiscPercField As Double
    Private item2DiscPercField As Double
    Private item3DiscPercField As Double
    Private item4DiscPercField As Double
    Private item5DiscPercField As Double
    ''' <summary>
    ''' The daily cash members hold money as Doubles. Binary floating point stores most decimal
    ''' fractions only approximately, so 0.1 is held as a nearby value and repeated additions can
    ''' drift in the last digits.
    ''' </summary>
    Private cashDailyToleranceField As Double
    Private cashDailyAllowanceField As Double
    Private maxDailySpendField As Double
    Private adjustmentNoField As Long
    ''' <summary>
    ''' Stored as given; nothing here applies it to a sale value.
    ''' </summary>
    Private percOfSaleAllowedToRedeemField As Double

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property SchemeNo() As Long
      Get
        Return Me.schemeNoField
      End Get
      Set(value As Long)
        Me.schemeNoField = value
      End Set
    End Property

    Public Property Description() As String
      Get
        Return Me.descriptionField
      End Get
      Set(value As String)
        Me.descriptionField = value
      End Set
    End Property

    Public Property MinSpend() As Double
      Get
        Return Me.minSpendField
      End Get
      Set(value As Double)
        Me.minSpendField = value
      End Set
    End Property

    Public Property SchemeType() As String
      Get
        Return Me.schemeTypeField
      End Get
      Set(value As String)
        Me.schemeTypeField = value
      End Set
    End Property

    Public Property AmountSpent() As Double
      Get
        Return Me.amountSpentField
      End Get
      Set(value As Double)
        Me.amountSpentField = value
      End Set
    End Property

    Public Property Points() As Double
      Get
        Return Me.pointsField
      End Get
      Set(value As Double)
        Me.pointsField = value
      End Set
    End Property

    Public Property MemDuration() As Long
      Get
        Return Me.memDurationField
      End Get
      Set(value As Long)
        Me.memDurationField = value
      End Set
    End Property

    Public Property MemDurationType() As String
      Get
        Return Me.memDurationTypeField
      End Get
      Set(value As String)
        Me.memDurationTypeField = value
      End Set
    End Property

    Public Property MemDurationFee() As Double
      Get
        Return Me.memDurationFeeField
      End Get
      Set(value As Double)
        Me.memDurationFeeField = value
      End Set
    End Property

    Public Property RedValue() As Double
      Get
        Return Me.redValueField
      End Get
      Set(value As Double)
        Me.redValueField = value
      End Set
    End Property

    Public Property GainPoints() As Boolean
      Get
        Return Me.gainPointsField
      End Get
      Set(value As Boolean)
        Me.gainPointsField = value
      End Set
    End Property

    Public Property Message() As String()
      Get
        Return Me.messageField
      End Get
      Set(value As String())
        Me.messageField = value
      End Set
    End Property

    Public Property SchemeRule1() As Long
      Get
        Return Me.schemeRule1Field
      End Get
      Set(value As Long)
        Me.schemeRule1Field = value
      End Set
    End Property

    Public Property PointsRule1() As Double
      Get
        Return Me.pointsRule1Field
      End Get
      Set(value As Double)
        Me.pointsRule1Field = value
      End Set
    End Property

    Public Property SchemeChange1() As Long
      Get
        Return Me.schemeChange1Field
      End Get
      Set(value As Long)
        Me.schemeChange1Field = value
      End Set
    End Property

    Public Property SchemeRule2() As Long
      Get
        Return Me.schemeRule2Field
      End Get
      Set(value As Long)
        Me.schemeRule2Field = value
      End Set
    End Property

    Public Property PointsRule2() As Double
      Get
        Return Me.pointsRule2Field
      End Get
      Set(value As Double)
        Me.pointsRule2Field = value
      End Set
    End Property

    Public Property SchemeChange2() As Long
      Get
        Return Me.schemeChange2Field
      End Get
      Set(value As Long)
        Me.schemeChange2Field = value
      End Set
    End Property

    Public Property Found() As Boolean
      Get
        Return Me.foundField
      End Get
      Set(value As Boolean)
        Me.foundField = value
      End Set
    End Property

    Public Property MaxPoints() As Double
      Get
        Return Me.maxPointsField
      End Get
      Set(value As Double)
        Me.maxPointsField = value
      End Set
    End Property

    Public Property DiscPerc() As Double
      Get
        Return Me.discPercField
      End Get
      Set(value As Double)
        Me.discPercField = value
      End Set
    End Property

    Public Property DiscAmount() As Double
      Get
        Return Me.discAmountField
      End Get
      Set(value As Double)
        Me.discAmountField = value
      End Set
    End Property

    Public Property PriceLevel() As Long
      Get
        Return Me.priceLevelField
      End Get
      Set(value As Long)
        Me.priceLevelField = value
      End Set
    End Property

    Public Property Item1DiscPerc() As Double
      Get
        Return Me.item1DiscPercField
      End Get
      Set(value As Double)
        Me.item1DiscPercField = value
      End Set
    End Property

    Public Property Item2DiscPerc() As Double
      Get
        Return Me.item2DiscPercField
      End Get
      Set(value As Double)
        Me.item2DiscPercField = value
      End Set
    End Property

    Public Property Item3DiscPerc() As Double
      Get
        Return Me.item3DiscPercField
      End Get
      Set(value As Double)
        Me.item3DiscPercField = value
      End Set
    End Property

    Public Property Item4DiscPerc() As Double
      Get
        Return Me.item4DiscPercField
      End Get
      Set(value As Double)
        Me.item4DiscPercField = value
      End Set
    End Property

    Public Property Item5DiscPerc() As Double
      Get
        Return Me.item5DiscPercField
      End Get
      Set(value As Double)
        Me.item5DiscPercField = value
      End Set
    End Property

    Public Property CashDailyTolerance() As Double
      Get
        Return Me.cashDailyToleranceField
      End Get
      Set(value As Double)
        Me.cashDailyToleranceField = value
      End Set
    End Property

    Public Property CashDailyAllowance() As Double
      Get
        Return Me.cashDailyAllowanceField
      End Get
      Set(value As Double)
        Me.cashDailyAllowanceField = value
      End Set
    End Property

    Public Property MaxDailySpend() As Double
      Get
        Return Me.maxDailySpendField
      End Get
      Set(value As Double)
        Me.maxDailySpendField = value
      End Set
    End Property

    Public Property AdjustmentNo() As Long
      Get
        Return Me.adjustmentNoField
      End Get
      Set(value As Long)
        Me.adjustmentNoField = value
      End Set
    End Property

    Public Property PercOfSaleAllowedToRedeem() As Double
      Get
        Return Me.percOfSaleAllowedToRedeemField
      End Get
      Set(value As Double)
        Me.percOfSaleAllowedToRedeemField = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' A customer's record: number, name parts, four address lines and postcode, points, birth date,
  ''' contact numbers and email, company name, web password, home location, card number, found and
  ''' subscribed flags, cash value, last-used date, daily credit and debit and today's spend, and a
  ''' picture as bytes with a file name.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class CustomerStruct
    Private customerField As Long
    Private titleField As String
    Private forenameField As String
    Private surnameField As String
    Private address1Field As String
    Private address2Field As String
    Private address3Field As String
    Private address4Field As String
    Private postCodeField As String
    ''' <summary>
    ''' LoyaltyPoints is a whole-number Long. Copying Double points from other members into it
    ''' rounds half to even, as noted for TRANS_HEADER_STRUCT.
    ''' </summary>
    Private loyaltyPointsField As Long
    ''' <summary>
    ''' DateOfBirth defaults to Date.MinValue, so an unfilled record reports a birth date in year 1,
    ''' and an age computed from it is meaningless.
    ''' </summary>
    Private dateOfBirthField As Date
    Private telephoneNoField As String
    Private faxField As String
    Private mobileNoField As String
    Private emailField As String
    Private companyNameField As String
    Private webPasswordField As String
    Private homeLocationField As String
    Private cardNoField As String
    ''' <summary>
    ''' Found and Subscribed both default to False.
    ''' </summary>
    Private foundField As Boolean
    Private subscribedField As Boolean
    Private cashValueField As Double
    Private dateLastUsedField As Date
    ''' <summary>
    ''' The daily credit, debit and spend values are stored separately; TotalSpendToday is not
    ''' computed from the other two here.
    ''' </summary>
    Private dailyCreditValueField As Double
    Private dailyDebitValueField As Double
    Private totalSpendTodayField As Double
    Private arrPicBytesField() As Byte
    Private pictureFileNameField As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property Customer() As Long
      Get
        Return Me.customerField
      End Get
      Set(value As Long)
        Me.customerField = value
      End Set
    End Property

    Public Property Title() As String
      Get
        Return Me.titleField
      End Get
      Set(value As String)
        Me.titleField = value
      End Set
    End Property

    Public Property Forename() As String
      Get
        Return Me.forenameField
      End Get
      Set(value As String)
        Me.forenameField = value
      End Set
    End Property

    Public Property Surname() As String
      Get
        Return Me.surnameField
      End Get
      Set(value As String)
        Me.surnameField = value
      End Set
    End Property

    Public Property Address1() As String
      Get
        Return Me.address1Field
      End Get
      Set(value As String)
        Me.address1Field = value
      End Set
    End Property

    Public Property Address2() As String
      Get
        Return Me.address2Field
      End Get
      Set(value As String)
        Me.address2Field = value
      End Set
    End Property

    Public Property Address3() As String
      Get
        Return Me.address3Field
      End Get
      Set(value As String)
        Me.address3Field = value
      End Set
    End Property

    Public Property Address4() As String
      Get
        Return Me.address4Field
      End Get
      Set(value As String)
        Me.address4Field = value
      End Set
    End Property

    Public Property PostCode() As String
      Get
        Return Me.postCodeField
      End Get
      Set(value As String)
        Me.postCodeField = value
      End Set
    End Property

    Public Property LoyaltyPoints() As Long
      Get
        Return Me.loyaltyPointsField
      End Get
      Set(value As Long)
        Me.loyaltyPointsField = value
      End Set
    End Property

    Public Property DateOfBirth() As Date
      Get
        Return Me.dateOfBirthField
      End Get
      Set(value As Date)
        Me.dateOfBirthField = value
      End Set
    End Property

    Public Property TelephoneNo() As String
      Get
        Return Me.telephoneNoField
      End Get
      Set(value As String)
        Me.telephoneNoField = value
      End Set
    End Property

    Public Property Fax() As String
      Get
        Return Me.faxField
      End Get
      Set(value As String)
        Me.faxField = value
      End Set
    End Property

    Public Property MobileNo() As String
      Get
        Return Me.mobileNoField
      End Get
      Set(value As String)
        Me.mobileNoField = value
      End Set
    End Property

    Public Property Email() As String
      Get
        Return Me.emailField
      End Get
      Set(value As String)
        Me.emailField = value
      End Set
    End Property

    Public Property CompanyName() As String
      Get
        Return Me.companyNameField
      End Get
      Set(value As String)
        Me.companyNameField = value
      End Set
    End Property

    Public Property WebPassword() As String
      Get
        Return Me.webPasswordField
      End Get
      Set(value As String)
        Me.webPasswordField = value
      End Set
    End Property

    Public Property HomeLocation() As String
      Get
        Return Me.homeLocationField
      End Get
      Set(value As String)
        Me.homeLocationField = value
      End Set
    End Property

    Public Property CardNo() As String
      Get
        Return Me.cardNoField
      End Get
      Set(value As String)
        Me.cardNoField = value
      End Set
    End Property

    Public Property Found() As Boolean
      Get
        Return Me.foundField
      End Get
      Set(value As Boolean)
        Me.foundField = value
      End Set
    End Property

    Public Property Subscribed() As Boolean
      Get
        Return Me.subscribedField
      End Get
      Set(value As Boolean)
        Me.subscribedField = value
      End Set
    End Property

    Public Property CashValue() As Double
      Get
        Return Me.cashValueField
      End Get
      Set(value As Double)
        Me.cashValueField = value
      End Set
    End Property

    Public Property DateLastUsed() As Date
      Get
        Return Me.dateLastUsedField
      End Get
      Set(value As Date)
        Me.dateLastUsedField = value
      End Set
    End Property

    Public Property DailyCreditValue() As Double
      Get
        Return Me.dailyCreditValueField
      End Get
      Set(value As Double)
        Me.dailyCreditValueField = value
      End Set
    End Property

    Public Property DailyDebitValue() As Double
      Get
        Return Me.dailyDebitValueField
      End Get
      Set(value As Double)
        Me.dailyDebitValueField = value
      End Set
    End Property

    Public Property TotalSpendToday() As Double
      Get
        Return Me.totalSpendTodayField
      End Get
      Set(value As Double)
        Me.totalSpendTodayField = value
      End Set
    End Property

    ''' <summary>
    ''' DataType base64Binary sends the bytes as base64 text, where every 3 bytes become 4
    ''' characters. A 30,000-byte picture adds 40,000 characters to the message, and a 10-byte array
    ''' becomes 16 characters with padding. A Nothing array is left out of the XML.
    ''' </summary>
    <XmlElement(DataType:="base64Binary")>
    Public Property arrPicBytes() As Byte()
      Get
        Return Me.arrPicBytesField
      End Get
      Set(value As Byte())
        Me.arrPicBytesField = value
      End Set
    End Property

    ''' <summary>
    ''' PictureFileName is independent of arrPicBytes; nothing here checks that the name matches the
    ''' bytes or that either is set.
    ''' </summary>
    Public Property PictureFileName() As String
      Get
        Return Me.pictureFileNameField
      End Get
      Set(value As String)
        Me.pictureFileNameField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Result of a redemption call: an error flag and text, points gained and used as Longs, cash
  ''' gained and used as Doubles, and lines of advert text.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class RedeemStruct
    Private bErrorField As Boolean
    Private szErrorField As String
    ''' <summary>
    ''' Points here are Long while the cash members are Double, so points carry no fractions and
    ''' cash can carry binary rounding.
    ''' </summary>
    Private lPointsGainedField As Long
    Private lPointsUsedField As Long
    Private dCashGainedField As Double
    Private dCashUsedField As Double
    Private arrAdvertTextField() As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property bError() As Boolean
      Get
        Return Me.bErrorField
      End Get
      Set(value As Boolean)
        Me.bErrorField = value
      End Set
    End Property

    Public Property szError() As String
      Get
        Return Me.szErrorField
      End Get
      Set(value As String)
        Me.szErrorField = value
      End Set
    End Property

    Public Property lPointsGained() As Long
      Get
        Return Me.lPointsGainedField
      End Get
      Set(value As Long)
        Me.lPointsGainedField = value
      End Set
    End Property

    Public Property lPointsUsed() As Long
      Get
        Return Me.lPointsUsedField
      End Get
      Set(value As Long)
        Me.lPointsUsedField = value
      End Set
    End Property

    Public Property dCashGained() As Double
      Get
        Return Me.dCashGainedField
      End Get
      Set(value As Double)
        Me.dCashGainedField = value
      End Set
    End Property

    Public Property dCashUsed() As Double
      Get
        Return Me.dCashUsedField
      End Get
      Set(value As Double)
        Me.dCashUsedField = value
      End Set
    End Property

    ''' <summary>
    ''' Same array behaviour as the other String arrays: Nothing when absent, and returned by
    ''' reference.
    ''' </summary>
    Public Property arrAdvertText() As String()
      Get
        Return Me.arrAdvertTextField
      End Get
      Set(value As String())
        Me.arrAdvertTextField = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Reply after adding a card: company-found flag, scheme number, expiry date, customer number, an
  ''' online code, error text, sign-up message lines, nested scheme and customer records, and the
  ''' card number. It overlaps CardStruct in several members but shares no base type with it. The
  ''' serializer will not accept one in place of the other, and values must be copied across member
  ''' by member.
  ''' </summary>
  <DebuggerStepThrough(), DesignerCategory("code"), XmlType([Namespace]:="http://www.loyalty-provider.example/LoyaltyWebService")>
  Public Class NewCardAddedStruct
    Private bCompanyFoundField As Boolean
    Private schemeNoField As Long
    Private dateExpiredField As Date
    Private customerField As Long
    ''' <summary>
    ''' szOnLineCode is a different element from CardStruct.ActivationCode; neither class maps one
    ''' name to the other.
    ''' </summary>
    Private szOnLineCodeField As String
    Private szErrorField As String
    Private signUpMessageField() As String
    Private schemeDetailsField As SchemeStruct
    Private customerDetailsField As CustomerStruct
    Private szCardNoField As String

    <DebuggerNonUserCode()>
    Public Sub New()
    End Sub

    Public Property bCompanyFound() As Boolean
      Get
        Return Me.bCompanyFoundField
      End Get
      Set(value As Boolean)
        Me.bCompanyFoundField = value
      End Set
    End Property

    Public Property SchemeNo() As Long
      Get
        Return Me.schemeNoField
      End Get
      Set(value As Long)
        Me.schemeNoField = value
      End Set
    End Property

    ''' <summary>
    ''' DateExpired defaults to Date.MinValue, as in CardStruct, and is sent as year 1 when not set.
    ''' </summary>
    Public Property DateExpired() As Date
      Get
        Return Me.dateExpiredField
      End Get
      Set(value As Date)
        Me.dateExpiredField = value
      End Set
    End Property

    Public Property Customer() As Long
      Get
        Return Me.customerField
      End Get
      Set(value As Long)
        Me.customerField = value
      End Set
    End Property

    Public Property szOnLineCode() As String
      Get
        Return Me.szOnLineCodeField
      End Get
      Set(value As String)
        Me.szOnLineCodeField = value
      End Set
    End Property

    Public Property szError() As String
      Get
        Return Me.szErrorField
      End Get
      Set(value As String)
        Me.szErrorField = value
      End Set
    End Property

    Public Property SignUpMessage() As String()
      Get
        Return Me.signUpMessageField
      End Get
      Set(value As String())
        Me.signUpMessageField = value
      End Set
    End Property

    ''' <summary>
    ''' SchemeDetails and CustomerDetails start as Nothing and are stored by reference when
    ''' assigned, exactly as in CardStruct.
    ''' </summary>
    Public Property SchemeDetails() As SchemeStruct
      Get
        Return Me.schemeDetailsField
      End Get
      Set(value As SchemeStruct)
        Me.schemeDetailsField = value
      End Set
    End Property

    Public Property CustomerDetails() As CustomerStruct
      Get
        Return Me.customerDetailsField
      End Get
      Set(value As CustomerStruct)
        Me.customerDetailsField = value
      End Set
    End Property

    ''' <summary>
    ''' The sz prefix makes this element name szCardNo, not the CardNo used by CardStruct and
    ''' CustomerStruct, so code copying between them must map the names by hand.
    ''' </summary>
    Public Property szCardNo() As String
      Get
        Return Me.szCardNoField
      End Get
      Set(value As String)
        Me.szCardNoField = value
      End Set
    End Property
  End Class


End Namespace
