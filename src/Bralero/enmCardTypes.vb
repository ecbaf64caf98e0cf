' Names the card scheme, numbered by position from NotSet at 0 to UnknownCard at 21, so an
' unassigned field reads NotSet rather than UnknownCard.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmCardTypes

  NotSet
  Visa
  MasterCard
  AmericanExpress
  Discover
  DinersClub
  CarteBlanche
  JCB
  Optima
  BenificialPrivateLabel
  EnRoute
  MBNA
  JAL
  SwitchMaestro
  BillMeLater
  Solo
  VisaElectron
  Dankort
  Laser
  CarteBleue
  CartaSi
  UnknownCard

End Enum
End Namespace
