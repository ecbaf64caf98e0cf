Namespace EposDataImport
''' <summary>
''' Pre Sales Header information to upload into Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class cPreSalesHeader

  ''' <summary>
  ''' XmlSerializer creates the header through this constructor. An unset m_dtPartyDateTime travels
  ''' as Date.MinValue. m_bIsCompleted defaults to False, so a header sent without it arrives as not
  ''' completed. m_iNoInParty is a 32-bit Integer, while the level and area fields are 64-bit Long.
  ''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Location of booking
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_szLocation As String

  ''' <summary>
  ''' Reference Number
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_szBookingRef As String

  ''' <summary>
  ''' Customer Firstname
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_szFirstName As String

  ''' <summary>
  ''' Customer Surname
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_szLastName As String

  ''' <summary>
  ''' Party Date and Time
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_dtPartyDateTime As Date

  ''' <summary>
  ''' Numeric value of Price Level
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_lPriceLevel As Long

  ''' <summary>
  ''' Numeric value of Seating Area
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_lSeatingArea As Long

  ''' <summary>
  ''' Number in Party
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_iNoInParty As Integer

  ''' <summary>
  ''' Completed ?
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_bIsCompleted As Boolean
End Class
End Namespace
