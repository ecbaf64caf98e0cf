' Check outcomes numbered from Unknown at 0. PartialMatch at 3 shifts the rest, so NotMatched is
' 5, not the 4 it has in enmCVCResult.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmPCAvsResult

  Unknown = 0
  Matched
  NotChecked
  PartialMatch
  NotSupportedByAcquirer
  NotMatched
  AVSFeatureNotEnabledOnServer

End Enum
End Namespace
