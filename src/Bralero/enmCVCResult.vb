' Outcomes of a code check, numbered explicitly 0 to 5; unlike enmPCAvsResult, NotMatched here is
' 4.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmCVCResult

  Unknown = 0
  Matched = 1
  NotChecked = 2
  NotSupportedByAcquirer = 3
  NotMatched = 4
  CVCFeatureNotEnabledOnServer = 5

End Enum
End Namespace
