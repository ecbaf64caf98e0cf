' Lists the outcomes an authorisation can report, from input and configuration errors through to
' Referred, Declined and Authorised. XmlSerializer writes the type under the namespace set on its
' XmlType attribute. No member has an explicit value, so each takes its position counting from
' zero: UnspecifiedError is 0, and Authorised, the last of 61 members, is 60.
Imports Microsoft.VisualBasic


Namespace Bralero
<System.Xml.Serialization.XmlType(Namespace:="http://tempuri.org/RLXSOAP19/RLXSOAP19")> _
Public Enum enmAuthResult

  ''' <summary>
  ''' Being zero, this is also what an enmAuthResult field holds before anything is assigned to it.
  ''' </summary>
  UnspecifiedError  'Can be transformed to "failure to communicate with bank"
  InvalidTransactionType
  InvalidCardInvalidTrack2
  CardSchemeNotRecognised
  CardSchemeNotAccepted
  InvalidCardNumberLUHNCheck
  InvalidCardNumberLength
  InvalidCardNumberPCD
  ExpiredCard
  CardNotYetValid
  InvalidCardServiceCode
  FileMissingWrongFormat
  FilePermanentlyLocked
  OutOfMemory
  AccountNumberDoesNotExist
  ValueExceedsCeilingLimit
  TransactionCurrencyIsInvalid
  LayAwaysAreNotAllowed
  LayAwayAlreadyStored
  EFTSystemNotConfigured
  InternalErrorBufferTooSmall
  UnknownCommsDeviceType
  ConfigurationFileIsInvalid
  NoValidAccounts
  InvalidChannel
  SystemErrorModuleNotLoaded
  GeneralTransactionError
  TransactionStoreUnavailable
  UnspecifiedError2  'Default transaction error
  UnspecifiedError3  'Exception error
  EFTLibraryNotOpen
  FieldNameErrorsSeeErrorText
  ModifierFieldInvalidOrMissing
  InvalidCardOrInvalidTrack1
  InvalidCardOrInvalidTrack3
  InvalidOrMissingExpiryDate
  InvalidOrMissingIssueNumber
  InvalidOrMissingStartDate
  PurchaseOrRefundValueBadOrMissing
  CashBackValueBadOrMissing
  AuthCodeValueBadOrMissing
  ChequeAccountNumberBadOrMissing
  InvalidChequeSortCode
  InvalidOrMissingChequeNumber
  InvalidOrMissingChequeType
  InvalidEFTSerialNumber
  UnexpectedCPCData
  TransactionAlreadyConfirmedOrRejected
  CopyProtectionFailure
  PostConfirmReversalNotAllowedForPWCBOrCashAdvance
  TransactionDataSuppliedInPostConfRevNotConsistentWithStore
  TransactionAlreadyVoid
  CardOnHotList
  AttemptToConfirmADeclinedTransaction
  EFTBadCV2Invalid
  EFTBadAVSInvalid
  FileCancelledByUser
  UserHasNoPermissionsOnSpecifiedAccount
  ''' <summary>
  ''' Inserting a member above here shifts the numbers of Referred, Declined and Authorised (58, 59
  ''' and 60), though XmlSerializer writes member names, not numbers.
  ''' </summary>
  Referred
  Declined
  Authorised

End Enum

End Namespace
