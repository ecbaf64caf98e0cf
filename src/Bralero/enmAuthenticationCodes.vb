' Gives each authentication outcome an explicit number from 0 to 13, so the values stay fixed if
' members are reordered. eacNoError (0) and eacSucessfulTransaction (1) are distinct values.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmAuthenticationCodes

  eacNoError = 0
  eacSucessfulTransaction = 1
  eacMissingFields = 2
  eacInvalidFields = 3
  eacInvalidAndMissingFields = 4
  eacGeneralSystemfailure = 5
  eacServerTimeOutNotClientServer = 6
  eacServerTimeOut = 7
  eacExpiredCard = 8
  eacInvalidAccountNumber = 9
  eacMerchantConfigurationProblem = 10
  eacPayerAuthEnrolled = 11
  eacCardHolderNotAuthenticated = 12
  eacUnknownError = 13

End Enum
End Namespace
