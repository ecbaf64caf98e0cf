Namespace EposDataImport
''' <summary>
''' Location information to upload to Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class cLocationRec

    ''' <summary>
    ''' XmlSerializer needs this constructor. Each public read/write property is written as an
    ''' element named after it, so renaming a property changes the wire format. The XmlType
    ''' namespace must match on both ends. Elements that do not match are ignored, and their
    ''' properties stay at defaults: 0 for numbers, False for flags, Date.MinValue for dates and
    ''' Nothing for strings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Unique location string
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Location As String

    ''' <summary>
    ''' Location description
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Description As String

    ''' <summary>
    ''' Type of location
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LocationType As String

    ''' <summary>
    ''' Group for location
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LocationGroup As Long

    ''' <summary>
    ''' Type of till
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TillType As String

    ''' <summary>
    ''' Direct or Modem
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TillCommsType As Long

    ''' <summary>
    ''' Com Port
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TillComPort As Long

    ''' <summary>
    ''' Baud Rate
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TillBaudRate As Long

    ''' <summary>
    ''' Modem
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TillModem As Long

    ''' <summary>
    ''' Telephone
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TillTelephone As String

    ''' <summary>
    ''' Full name
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FullName As String

    ''' <summary>
    ''' Address
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Address As String

    ''' <summary>
    ''' Post Code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Postcode As String

    ''' <summary>
    ''' Contact
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Contact As String

    ''' <summary>
    ''' Telephone
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Telephone As String

    ''' <summary>
    ''' Fax
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Fax As String

    ''' <summary>
    ''' Site Reference
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SiteReference As String

    ''' <summary>
    ''' Exclude this location from home locations
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ExcludeFromHomeLocation As Boolean

    ''' <summary>
    ''' Remote Sales URL
    ''' </summary>
    ''' <remarks></remarks>
    Public Property RemoteSalesURL As String

    ''' <summary>
    ''' Merge to location
    ''' </summary>
    ''' <remarks></remarks>
    Public Property MergeToLocation As String

    ''' <summary>
    ''' CostPercent
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CostPercent As Double

    ''' <summary>
    ''' IsPremium
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IsPremium As Boolean

    ''' <summary>
    ''' Purchase Order
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PurchaseOrderReportNum As Long

    ''' <summary>
    ''' Delivery
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DeliveryReportNum As Long

    ''' <summary>
    ''' Return
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ReturnReportNum As Long

    ''' <summary>
    ''' Wastage
    ''' </summary>
    ''' <remarks></remarks>
    Public Property WastageReportNum As Long

    ''' <summary>
    ''' Transfers In
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TransfersInReportNum As Long

    ''' <summary>
    ''' Transfers Out
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TransfersOutReportNum As Long

    ''' <summary>
    ''' Customer Order
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CustomerOrderReportNum As Long

    ''' <summary>
    ''' Stock Link Location
    ''' </summary>
    ''' <remarks></remarks>
    Public Property StockLinkLocation As String

    ''' <summary>
    ''' True to exclude from EOS
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ExcludeFromEOS As Boolean

    ''' <summary>
    ''' Stock Location
    ''' </summary>
    ''' <remarks></remarks>
    Public Property StockLocation As String

    ''' <summary>
    ''' Sales Location
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SalesLocation As String

    ''' <summary>
    ''' Area
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Area As String

    ''' <summary>
    ''' WRBD Layout Number
    ''' </summary>
    ''' <remarks></remarks>
    Public Property WRBDLayoutNum As Long

    ''' <summary>
    ''' Screen Resolution
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ScreenRes As Long

    ''' <summary>
    ''' Log Till Updates
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LogTillUpdates As Boolean

    ''' <summary>
    ''' Update version
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdateVersion As String

    ''' <summary>
    ''' Update hour
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdateHour As Long

    ''' <summary>
    ''' Update date
    ''' </summary>
    ''' <remarks></remarks>
    Public Property UpdateDate As Date

    ''' <summary>
    ''' Pay Code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property PayCode As String

    ''' <summary>
    ''' Longitude
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Longitude As Double

    ''' <summary>
    ''' Lattitude
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Latitude As Double

    ''' <summary>
    ''' Delivery miles
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DeliveryMiles As Double

    ''' <summary>
    ''' Allow Delivery
    ''' </summary>
    ''' <remarks></remarks>
    Public Property AllowWebOrderDelivery As Boolean

    ''' <summary>
    ''' Allow Collection 
    ''' </summary>
    ''' <remarks></remarks>
    Public Property AllowWebOrderCollection As Boolean

    ''' <summary>
    ''' LANREVIA Site Code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LANREVIASiteCode As String

    ''' <summary>
    ''' Last LANREVIACheck
    ''' </summary>
    ''' <remarks></remarks>
    Public Property LastLANREVIACheck As Date

    ''' <summary>
    ''' Path to shop image
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ShopPic As String


    ''' <summary>
    ''' This is one of several Long report numbers. Each one defaults to 0 when the element is
    ''' absent, so 0 here cannot be told apart from a report number that was never sent.
    ''' </summary>
    Public Property CustomerWebOrderReportNum As Long

    ''' <summary>
    ''' This is a Long here, while Area above is a String. The two are separate elements, and
    ''' nothing in this class keeps them in step.
    ''' </summary>
    Public Property ReportingArea As Long

    ''' <summary>
    ''' This is a Long code, not a flag. An omitted value arrives as 0, so any meaning given to 0
    ''' also applies to records that did not send it.
    ''' </summary>
    Public Property DeliveryChargeRule As Long
    ''' <summary>
    ''' MinSpend and DeliveryCharge are Doubles that default to 0 when absent. A location that sends
    ''' neither arrives with no minimum spend and no delivery charge.
    ''' </summary>
    Public Property MinSpend As Double
    Public Property DeliveryCharge As Double

    ''' <summary>
    ''' When this is Nothing, it is left out of the XML and arrives as Nothing. An empty string is
    ''' written as an empty element and arrives as an empty string. The two cases stay distinct.
    ''' </summary>
    Public Property VoucherCode As String
End Class
End Namespace
