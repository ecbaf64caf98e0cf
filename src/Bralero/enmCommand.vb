' comNotSet is 0 and so is the default of an unassigned field. The XmlType namespace here differs
' from the one the other enums use.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="https://www.commidea.webservices.com")> _
Public Enum enmCommand ' Commands used in this application:

  comNotSet
  comConfirmTransaction
  comReverseRejectTransaction
  comReverseRejectTransactionButKeepInTMIS

End Enum
End Namespace
