' Unknown, Authorised and Rejected take 0, 1 and 2, so an unassigned result reads Unknown.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmTransactionResult

  Unknown
  Authorised
  Rejected

End Enum
End Namespace
