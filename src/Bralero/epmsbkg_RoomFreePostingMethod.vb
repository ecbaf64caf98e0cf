' Posting key choice numbered like the checkout method: RoomID 0, Booking_RoomRef 1, TelExtNo 2.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum epmsbkg_RoomFreePostingMethod

  PostingMethod_RoomID
  PostingMethod_Booking_RoomRef
  PostingMethod_TelExtNo

End Enum
End Namespace
