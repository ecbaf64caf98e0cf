Namespace EposDataImport
''' <summary>
''' Pre Sales Detail information to upload into Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
Public Class cPreSalesDetail

  ''' <summary>
  ''' XmlSerializer needs this constructor. An omitted m_eItemType arrives as the enum's zero value.
  ''' Enum values are written by member name, so renaming a member of enumPreSalesItemType changes
  ''' the XML.
  ''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Type of Item
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_eItemType As enumPreSalesItemType

  ''' <summary>
  ''' Offset
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_lOffset As Long

  ''' <summary>
  ''' Quantity Of Item
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_iQty As Integer

  ''' <summary>
  ''' Total Value of item
  ''' </summary>
  ''' <remarks></remarks>
  Public Property m_dTotalValue As Double
End Class
End Namespace
