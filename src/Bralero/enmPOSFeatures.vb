' Holds one feature at a time, numbered 0 to 5 with no Flags attribute; combining
' MagneticCardReader (1) Or ICCReader (2) would give PINPad (3).
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmPOSFeatures

  NotSet = 0
  MagneticCardReader
  ICCReader
  PINPad
  CardHoldersDevice
  AbleToRetainCards

End Enum

End Namespace
