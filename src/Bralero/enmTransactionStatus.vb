' Unknown is 0, then ToBeConfirmed (1) and Completed (2) follow in order.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmTransactionStatus

  Unknown = 0
  ToBeConfirmed
  Completed

End Enum

End Namespace
