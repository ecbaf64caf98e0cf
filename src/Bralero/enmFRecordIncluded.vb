' NotSet is 0 and the rest follow as 1 to 3, so NotSet and NotIncluded are different values.
Imports Microsoft.VisualBasic

Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmFRecordIncluded

  NotSet = 0
  IncludedForFraudScreening
  IncludedForPayerAuthenticationOnly
  NotIncluded

End Enum
End Namespace
