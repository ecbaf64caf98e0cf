' As with payment types, UnknownShippingMethod is 0 and NotSet is 1; None, at 9, is a separate
' value from both.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmShippingMethod

  UnknownShippingMethod = 0
  NotSet
  SameDay
  OneDay
  TwoDay
  ThreeDay
  LowCost
  Pickup
  Other
  None

End Enum
End Namespace
