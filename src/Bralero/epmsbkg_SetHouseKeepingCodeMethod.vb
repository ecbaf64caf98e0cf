' Has no Booking_RoomRef option, so TelExtNo is 1 here rather than the 2 it takes in the other
' method enums.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum epmsbkg_SetHouseKeepingCodeMethod

  SetHouseKeepingCodeMethod_RoomID
  SetHouseKeepingCodeMethod_TelExtNo

End Enum
End Namespace
