' Holds one product row for upload to the Warehouse DB, with XmlType setting its XML namespace for
' serialization. m_lMasterProdNum and m_dDeliveryDiscount are separate properties from
' MasterProdNum and DeliveryDiscount, so setting one does not change the other.
Namespace EposDataImport
<System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class cProductRec

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
  End Sub

  Public Property m_lMasterProdNum As Long

  Public Property m_dDeliveryDiscount As Double

  'Fields From Original Table
  Public Property Location As String
  Public Property ProdNum As Long
  Public Property Category As Long
  Public Property Description As String
  Public Property SubCat As Long
  Public Property VatCode As String
  Public Property Sequence As Long
  Public Property InUse As Boolean
  Public Property DontShowInCountSheet As Boolean
  ''' <summary>
  ''' The size is stored as a Double, and its unit text is kept in RUnit.
  ''' </summary>
  Public Property RSize As Double
  Public Property RUnit As String
  ''' <summary>
  ''' This flag and RetailPrice are stored independently, and nothing here links them.
  ''' </summary>
  Public Property OverrideRetailPrice As Boolean
  Public Property RetailPrice As Double
  Public Property MasterProdNum As Long
  Public Property DeliveryDiscount As Double
  Public Property ShelfLife As Long
  Public Property LeadTime As Long
  Public Property BoughtIn As Boolean
  Public Property ActiveDate As Date


End Class
End Namespace
