' Period lengths numbered 0 to 4 by position, matching epmsfoh_ClosePeriodPeriodType member for
' member, from shift to year.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enm_PeriodTypes

  ppt_EndOfShift
  ppt_EndOfDay
  ppt_EndOfWeek
  ppt_EndOfMonth
  ppt_EndOfYear

End Enum
End Namespace
