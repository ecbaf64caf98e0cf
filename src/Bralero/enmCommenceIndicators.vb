' Explicit values 0 to 3 keep each indicator's number fixed; the zero default is
' eciInternetNOTProtected.
Imports Microsoft.VisualBasic

Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmCommenceIndicators

  eciInternetNOTProtected = 0
  eciSPAProtectedInLocalRegion = 1
  eciVBVProtected = 2
  eciUnsupportedByVBVOrSPA = 3

End Enum
End Namespace
