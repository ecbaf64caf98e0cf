' NotSet is 0; Purchase through PurchaseWithCashBack take 1 to 4 by position.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmTransactionType

  NotSet = 0
  Purchase
  Refund
  CashAdvance
  PurchaseWithCashBack

End Enum
End Namespace
