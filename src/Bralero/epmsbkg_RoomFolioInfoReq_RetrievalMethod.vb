' Same three keys, in the same order and with the same numbers 0 to 2, as the checkout and posting
' method enums.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum epmsbkg_RoomFolioInfoReq_RetrievalMethod

  RetrievalMethod_RoomID
  RetrievalMethod_Booking_RoomRef
  RetrievalMethod_TelExtNo

End Enum
End Namespace
