' UnknownPaymentType is 0 and NotSet is 1, so an unassigned field reads as unknown rather than not
' set; Other is 9.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmPaymentTypes

  UnknownPaymentType = 0
  NotSet
  ConsumerCreditCard
  CorporateCreditCard
  DebitCard
  CollectOnDelivery
  ElectronicCheck
  PersonToPerson
  PrivateLabelCreditCard
  Other

End Enum
End Namespace
