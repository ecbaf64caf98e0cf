' Selects the key a checkout uses: RoomID 0, Booking_RoomRef 1 or TelExtNo 2.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum epmsbkg_CheckOutMethod

  CheckOutMethod_RoomID
  CheckOutMethod_Booking_RoomRef
  CheckOutMethod_TelExtNo

End Enum
End Namespace
