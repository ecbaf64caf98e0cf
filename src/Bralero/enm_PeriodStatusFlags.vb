' No Flags attribute is set, so the members are the plain values 0 to 2, with psf_Open as the
' default.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enm_PeriodStatusFlags

  psf_Open
  psf_Closing
  psf_Closed

End Enum
End Namespace
