' Field validation states 0 to 2; eacMissingField is 1 here, while enmAuthenticationCodes uses 2
' for eacMissingFields.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmCardTxnValidationCodes

  eacNoError = 0
  eacMissingField = 1
  eacInvalidField = 2

End Enum
End Namespace
