' PeriodType_Shift is set to 0 and the rest follow, giving Day 1 through Year 4, the same numbers
' as enm_PeriodTypes.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum epmsfoh_ClosePeriodPeriodType

  PeriodType_Shift = 0
  PeriodType_Day
  PeriodType_Week
  PeriodType_Month
  PeriodType_Year

End Enum
End Namespace
