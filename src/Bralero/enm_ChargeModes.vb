' Eleven charge modes numbered 0 to 10 by position, so cm_PerRoom is the default of an unassigned
' field and cm_FunctionSingleCharge is 10.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enm_ChargeModes

  cm_PerRoom
  cm_PerPerson
  cm_PerAdult
  cm_PerChild
  cm_PerInfant
  cm_SingleCharge
  cm_DailyPerRoom
  cm_DailyPerDelegate
  cm_HourlyPerRoom
  cm_HourlyPerDelegate
  cm_FunctionSingleCharge

End Enum
End Namespace
