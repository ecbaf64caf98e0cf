' Defines data-only classes that carry customer search, card, card-range, code, gift-card, mail
' and voucher values as XML in the LoyaltyWebService namespace. Each class pairs private backing
' fields with public read/write properties whose getters return the field and whose setters store
' the value unchanged, with no validation or conversion. An XML serializer reads and writes the
' public properties, so each property name becomes an element name under the namespace set by the
' class's XmlType attribute. Several result classes share one shape: a Boolean error flag, an
' error text and an array of row objects, such as SmallCardReturnStruct holding SmallCardStruct
' rows and SmallLoyaltyCardRangeStruct holding LoyaltyCardRangeStruct rows.
Option Strict On
Option Explicit On


Namespace LoyaltyWebService
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
    Partial Public Class cCustomerSearchRec
        ''' <summary>
        ''' The DebuggerStepThrough attribute on each class makes the debugger step over these
        ''' property bodies instead of into them, and DesignerCategory("code") makes Visual Studio
        ''' open the class in the code editor rather than a designer. Backing fields hold values
        ''' exactly as set. A string field never assigned stays Nothing, so the serializer writes no
        ''' element for it, and reading a document without that element leaves it Nothing.
        ''' </summary>
        Private m_szTitleField As String
        Private m_szForenameField As String
        Private m_szSurnameField As String
        Private m_szAddress1Field As String
        Private m_szAddress2Field As String
        Private m_szAddress3Field As String
        Private m_szAddress4Field As String
        Private m_szPostCodeField As String
        ''' <summary>
        ''' Date is a value type, so this field can't be Nothing. If never set it holds
        ''' Date.MinValue, midnight on 1 January of year 1, and that value is still serialized,
        ''' appearing as 0001-01-01T00:00:00 rather than as a missing element.
        ''' </summary>
        Private m_dtDateOfBirthField As Date
        Private m_szTelephoneNoField As String
        Private m_szMobileNoField As String
        Private m_szEmailField As String
        Private m_szCompanyNameField As String
        Private m_szCardNoField As String


        ''' <summary>
        ''' Property names, m_ prefix included, are the XML element names. Renaming any of these
        ''' changes the message format, and a peer expecting the old name will no longer find the
        ''' value.
        ''' </summary>
        Public Property m_szTitle() As String
            Get
                Return Me.m_szTitleField
            End Get
            Set(ByVal value As String)
                ' Both Nothing and an empty string are accepted here, and they serialize
                ' differently: Nothing writes no element, while an empty string writes an empty
                ' element.
                Me.m_szTitleField = value
            End Set
        End Property
        Public Property m_szForename() As String
            Get
                Return Me.m_szForenameField
            End Get
            Set(ByVal value As String)
                Me.m_szForenameField = value
            End Set
        End Property
        Public Property m_szSurname() As String
            Get
                Return Me.m_szSurnameField
            End Get
            Set(ByVal value As String)
                Me.m_szSurnameField = value
            End Set
        End Property
        Public Property m_szAddress1() As String
            Get
                Return Me.m_szAddress1Field
            End Get
            Set(ByVal value As String)
                Me.m_szAddress1Field = value
            End Set
        End Property
        Public Property m_szAddress2() As String
            Get
                Return Me.m_szAddress2Field
            End Get
            Set(ByVal value As String)
                Me.m_szAddress2Field = value
            End Set
        End Property
        Public Property m_szAddress3() As String
            Get
                Return Me.m_szAddress3Field
            End Get
            Set(ByVal value As String)
                Me.m_szAddress3Field = value
            End Set
        End Property
        Public Property m_szAddress4() As String
            Get
                Return Me.m_szAddress4Field
            End Get
            Set(ByVal value As String)
                Me.m_szAddress4Field = value
            End Set
        End Property
        Public Property m_szPostCode() As String
            Get
                Return Me.m_szPostCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szPostCodeField = value
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing to this Date property stores Date.MinValue rather than clearing it,
        ''' because VB converts Nothing to the default value of a value type.
        ''' </summary>
        Public Property m_dtDateOfBirth() As Date
            Get
                Return Me.m_dtDateOfBirthField
            End Get
            Set(ByVal value As Date)
                Me.m_dtDateOfBirthField = value
            End Set
        End Property
        Public Property m_szTelephoneNo() As String
            Get
                Return Me.m_szTelephoneNoField
            End Get
            Set(ByVal value As String)
                Me.m_szTelephoneNoField = value
            End Set
        End Property
        Public Property m_szMobileNo() As String
            Get
                Return Me.m_szMobileNoField
            End Get
            Set(ByVal value As String)
                Me.m_szMobileNoField = value
            End Set
        End Property
        Public Property m_szEmail() As String
            Get
                Return Me.m_szEmailField
            End Get
            Set(ByVal value As String)
                Me.m_szEmailField = value
            End Set
        End Property
        Public Property m_szCompanyName() As String
            Get
                Return Me.m_szCompanyNameField
            End Get
            Set(ByVal value As String)
                Me.m_szCompanyNameField = value
            End Set
        End Property
        ''' <summary>
        ''' The card number is kept as a String, so leading zeros and non-digit characters survive a
        ''' round trip. The Long card numbers in LoyaltyCardRangeStruct do not keep them.
        ''' </summary>
        Public Property m_szCardNo() As String
            Get
                Return Me.m_szCardNoField
            End Get
            Set(ByVal value As String)
                Me.m_szCardNoField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class cSearchOptions
        ''' <summary>
        ''' Four independent values: two strings, an eFieldFormat value and the Integer m_iDP. This
        ''' class stores them without interpreting any of them.
        ''' </summary>
        Private m_szFieldNameField As String
        Private m_szSearchValField As String
        ''' <summary>
        ''' An enum field that is never set holds zero, the default for every enum, whether or not
        ''' eFieldFormat names a member with that value.
        ''' </summary>
        Private m_eFormatField As eFieldFormat
        ''' <summary>
        ''' Defaults to 0 and accepts any Integer, negative values included. Nothing in this class
        ''' limits its range.
        ''' </summary>
        Private m_iDPField As Integer
        Public Property m_szFieldName() As String
            Get
                Return Me.m_szFieldNameField
            End Get
            Set(ByVal value As String)
                Me.m_szFieldNameField = value
            End Set
        End Property
        Public Property m_szSearchVal() As String
            Get
                Return Me.m_szSearchValField
            End Get
            Set(ByVal value As String)
                Me.m_szSearchValField = value
            End Set
        End Property
        ''' <summary>
        ''' The serializer writes enum values by member name rather than by number. Renaming a
        ''' member of eFieldFormat therefore changes the XML even though this property is unchanged.
        ''' </summary>
        Public Property m_eFormat() As eFieldFormat
            Get
                Return Me.m_eFormatField
            End Get
            Set(ByVal value As eFieldFormat)
                Me.m_eFormatField = value
            End Set
        End Property
        Public Property m_iDP() As Integer
            Get
                Return Me.m_iDPField
            End Get
            Set(ByVal value As Integer)
                Me.m_iDPField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class LoyaltyCardRangeStruct

        ''' <summary>
        ''' VB's Long is System.Int64, so values up to 9,223,372,036,854,775,807 fit. A number with
        ''' leading zeros loses them, though: 000123 is held as 123.
        ''' </summary>
        Private schemeNoField As Long

        Private cardFromField As Long

        Private cardToField As Long
        Public Property SchemeNo() As Long
            Get
                Return Me.schemeNoField
            End Get
            Set(ByVal value As Long)
                Me.schemeNoField = value
            End Set
        End Property
        ''' <summary>
        ''' CardFrom and CardTo are stored independently, so an instance with CardFrom greater than
        ''' CardTo can exist. Code that tests whether a number lies in the range has to decide how
        ''' to treat that case.
        ''' </summary>
        Public Property CardFrom() As Long
            Get
                Return Me.cardFromField
            End Get
            Set(ByVal value As Long)
                Me.cardFromField = value
            End Set
        End Property
        Public Property CardTo() As Long
            Get
                Return Me.cardToField
            End Get
            Set(ByVal value As Long)
                Me.cardToField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class SmallLoyaltyCardRangeStruct
        Private bErrorField As Boolean
        Private szErrorField As String
        ''' <summary>
        ''' Arrays are reference types, so the getter hands out the stored array itself. A caller
        ''' writing into its elements changes this object, and the setter keeps whatever array it is
        ''' given without copying it.
        ''' </summary>
        Private arrCardRangesField() As LoyaltyCardRangeStruct


        ''' <summary>
        ''' A new instance starts with bError False and both szError and arrCardRanges Nothing. A
        ''' reader must check arrCardRanges for Nothing before taking its Length or looping over it.
        ''' </summary>
        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.bErrorField = value
            End Set
        End Property
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set(ByVal value As String)
                Me.szErrorField = value
            End Set
        End Property
        ''' <summary>
        ''' IsNullable:=False makes the serializer skip Nothing entries instead of writing them as
        ''' nil elements. An array such as {a, Nothing, b} therefore comes back from a round trip
        ''' with two items, not three.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property arrCardRanges() As LoyaltyCardRangeStruct()
            Get
                Return Me.arrCardRangesField
            End Get
            Set(ByVal value() As LoyaltyCardRangeStruct)
                Me.arrCardRangesField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class SmallSchemeReturnStruct
        Private bErrorField As Boolean
        Private szErrorField As String
        ''' <summary>
        ''' Holds the SchemeStruct array reference as given. As with arrCardRanges, the getter
        ''' returns that same array rather than a copy.
        ''' </summary>
        Private arrSchemesField() As SchemeStruct

        ''' <summary>
        ''' Same shape as SmallLoyaltyCardRangeStruct. The flag, the text and the array are set
        ''' separately and nothing ties them together, so a result can hold bError True and a
        ''' non-empty array at once.
        ''' </summary>
        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.bErrorField = value
            End Set
        End Property
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set(ByVal value As String)
                Me.szErrorField = value
            End Set
        End Property
        ''' <summary>
        ''' Same rule as arrCardRanges: Nothing items are left out when written, so the count of
        ''' items can shrink across a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property arrSchemes() As SchemeStruct()
            Get
                Return Me.arrSchemesField
            End Get
            Set(ByVal value() As SchemeStruct)
                Me.arrSchemesField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class SmallCardStruct

        ''' <summary>
        ''' Here the card number is a String, while lID, lSchemeNo and lCustomer are Long. Comparing
        ''' a card number with the Long bounds in LoyaltyCardRangeStruct needs an explicit
        ''' conversion, because Option Strict rejects implicit String-to-Long narrowing.
        ''' </summary>
        Private lIDField As Long

        Private szCardNoField As String

        Private lSchemeNoField As Long

        Private lCustomerField As Long
        ''' <summary>
        ''' Every Long here defaults to 0 when not set. After deserialization, a 0 can't be told
        ''' apart from a value the sender never supplied.
        ''' </summary>
        Public Property lID() As Long
            Get
                Return Me.lIDField
            End Get
            Set(ByVal value As Long)
                Me.lIDField = value
            End Set
        End Property
        Public Property szCardNo() As String
            Get
                Return Me.szCardNoField
            End Get
            Set(ByVal value As String)
                Me.szCardNoField = value
            End Set
        End Property
        Public Property lSchemeNo() As Long
            Get
                Return Me.lSchemeNoField
            End Get
            Set(ByVal value As Long)
                Me.lSchemeNoField = value
            End Set
        End Property
        Public Property lCustomer() As Long
            Get
                Return Me.lCustomerField
            End Get
            Set(ByVal value As Long)
                Me.lCustomerField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class SmallCardReturnStruct
        Private bErrorField As Boolean
        Private szErrorField As String
        ''' <summary>
        ''' bEOF is a third Boolean, independent of bError. It defaults to False and has no effect
        ''' on anything inside this class.
        ''' </summary>
        Private bEOFField As Boolean
        Private arrCardsField() As SmallCardStruct
        Public Property bError() As Boolean
            Get
                Return Me.bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.bErrorField = value
            End Set
        End Property
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set(ByVal value As String)
                Me.szErrorField = value
            End Set
        End Property
        Public Property bEOF() As Boolean
            Get
                Return Me.bEOFField
            End Get
            Set(ByVal value As Boolean)
                Me.bEOFField = value
            End Set
        End Property
        ''' <summary>
        ''' No element name is given, so each item is written under its type name, SmallCardStruct,
        ''' inside a wrapper element named arrCards. Renaming either the class or the property
        ''' changes the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)> _
        Public Property arrCards() As SmallCardStruct()
            Get
                Return Me.arrCardsField
            End Get
            Set(ByVal value() As SmallCardStruct)
                Me.arrCardsField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class CodesStruct

        ''' <summary>
        ''' CodeValue (a Long) and CodeString (a String) are stored side by side with no link
        ''' between them. Nothing here keeps the two consistent with each other or with Code and
        ''' Translation.
        ''' </summary>
        Private codeGroupField As String

        Private codeField As String

        Private translationField As String

        Private codeValueField As Long

        Private codeStringField As String

        ''' <summary>
        ''' Defaults to False, so a row read from XML without an InUse element reads as not in use.
        ''' </summary>
        Private inUseField As Boolean
        Public Property CodeGroup() As String
            Get
                Return Me.codeGroupField
            End Get
            Set(ByVal value As String)
                Me.codeGroupField = value
            End Set
        End Property
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
            End Set
        End Property
        Public Property Translation() As String
            Get
                Return Me.translationField
            End Get
            Set(ByVal value As String)
                Me.translationField = value
            End Set
        End Property
        Public Property CodeValue() As Long
            Get
                Return Me.codeValueField
            End Get
            Set(ByVal value As Long)
                Me.codeValueField = value
            End Set
        End Property
        Public Property CodeString() As String
            Get
                Return Me.codeStringField
            End Get
            Set(ByVal value As String)
                Me.codeStringField = value
            End Set
        End Property
        Public Property InUse() As Boolean
            Get
                Return Me.inUseField
            End Get
            Set(ByVal value As Boolean)
                Me.inUseField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class GiftCardStructv2

        ''' <summary>
        ''' Holds a superset of the GiftCardStruct fields but is a separate class, not a subclass. A
        ''' GiftCardStruct can't be passed where a GiftCardStructv2 is expected, so copying between
        ''' them is done property by property.
        ''' </summary>
        Private cardNoField As String

        ''' <summary>
        ''' Balances and amounts are Double, which is binary floating point, so values like 0.10 are
        ''' not held exactly. Adding 0.1 three times gives 0.30000000000000004, so compare with a
        ''' tolerance or round before display.
        ''' </summary>
        Private cashBalanceField As Double

        Private eErrorCodeField As eErrorCodes

        ''' <summary>
        ''' Named szError here but szErrorText in GiftCardStruct, so the two classes write their
        ''' error text under different element names.
        ''' </summary>
        Private szErrorField As String

        ''' <summary>
        ''' Each Date in this class that is left unset holds Date.MinValue. If the sender does not
        ''' set dtDateLastUsed, for example, readers see 0001-01-01 rather than an empty value.
        ''' </summary>
        Private dtDateLastUsedField As Date

        Private dtDateLastCreditedField As Date

        Private dtDateIssuedField As Date

        Private dLastUsedValueField As Double

        Private dLastCreditValueField As Double

        Private dTotalCreditValueField As Double

        Private dTotalDebitValueField As Double

        Private lIssueReasonCodeField As Long

        Private szLocationField As String

        Private lPluNoField As Long

        Private lClerkIDField As Long

        Private szLastUsedLocationField As String

        Private dtExpireDateField As Date

        ''' <summary>
        ''' The counts are independent of the running totals. Nothing in this class derives
        ''' dTotalDebitValue from lDebitCount or checks one against the other.
        ''' </summary>
        Private lDebitCountField As Long

        Private lCreditCountField As Long
        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set(ByVal value As String)
                Me.cardNoField = value
            End Set
        End Property
        Public Property CashBalance() As Double
            Get
                Return Me.cashBalanceField
            End Get
            Set(ByVal value As Double)
                Me.cashBalanceField = value
            End Set
        End Property
        ''' <summary>
        ''' Typed as eErrorCodes, the same enum GiftCardStruct uses, so both classes report status
        ''' through one set of codes even though their error text elements differ in name.
        ''' </summary>
        Public Property eErrorCode() As eErrorCodes
            Get
                Return Me.eErrorCodeField
            End Get
            Set(ByVal value As eErrorCodes)
                Me.eErrorCodeField = value
            End Set
        End Property
        Public Property szError() As String
            Get
                Return Me.szErrorField
            End Get
            Set(ByVal value As String)
                Me.szErrorField = value
            End Set
        End Property
        Public Property dtDateLastUsed() As Date
            Get
                Return Me.dtDateLastUsedField
            End Get
            Set(ByVal value As Date)
                Me.dtDateLastUsedField = value
            End Set
        End Property
        Public Property dtDateLastCredited() As Date
            Get
                Return Me.dtDateLastCreditedField
            End Get
            Set(ByVal value As Date)
                Me.dtDateLastCreditedField = value
            End Set
        End Property
        Public Property dtDateIssued() As Date
            Get
                Return Me.dtDateIssuedField
            End Get
            Set(ByVal value As Date)
                Me.dtDateIssuedField = value
            End Set
        End Property
        Public Property dLastUsedValue() As Double
            Get
                Return Me.dLastUsedValueField
            End Get
            Set(ByVal value As Double)
                Me.dLastUsedValueField = value
            End Set
        End Property
        Public Property dLastCreditValue() As Double
            Get
                Return Me.dLastCreditValueField
            End Get
            Set(ByVal value As Double)
                Me.dLastCreditValueField = value
            End Set
        End Property
        Public Property dTotalCreditValue() As Double
            Get
                Return Me.dTotalCreditValueField
            End Get
            Set(ByVal value As Double)
                Me.dTotalCreditValueField = value
            End Set
        End Property
        Public Property dTotalDebitValue() As Double
            Get
                Return Me.dTotalDebitValueField
            End Get
            Set(ByVal value As Double)
                Me.dTotalDebitValueField = value
            End Set
        End Property
        Public Property lIssueReasonCode() As Long
            Get
                Return Me.lIssueReasonCodeField
            End Get
            Set(ByVal value As Long)
                Me.lIssueReasonCodeField = value
            End Set
        End Property
        Public Property szLocation() As String
            Get
                Return Me.szLocationField
            End Get
            Set(ByVal value As String)
                Me.szLocationField = value
            End Set
        End Property
        Public Property lPluNo() As Long
            Get
                Return Me.lPluNoField
            End Get
            Set(ByVal value As Long)
                Me.lPluNoField = value
            End Set
        End Property
        Public Property lClerkID() As Long
            Get
                Return Me.lClerkIDField
            End Get
            Set(ByVal value As Long)
                Me.lClerkIDField = value
            End Set
        End Property
        Public Property szLastUsedLocation() As String
            Get
                Return Me.szLastUsedLocationField
            End Get
            Set(ByVal value As String)
                Me.szLastUsedLocationField = value
            End Set
        End Property
        Public Property dtExpireDate() As Date
            Get
                Return Me.dtExpireDateField
            End Get
            Set(ByVal value As Date)
                Me.dtExpireDateField = value
            End Set
        End Property
        Public Property lDebitCount() As Long
            Get
                Return Me.lDebitCountField
            End Get
            Set(ByVal value As Long)
                Me.lDebitCountField = value
            End Set
        End Property
        Public Property lCreditCount() As Long
            Get
                Return Me.lCreditCountField
            End Get
            Set(ByVal value As Long)
                Me.lCreditCountField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class GiftCardStruct

        ''' <summary>
        ''' CardNo, CashBalance, eErrorCode and dtExpireDate have the same names and types as in
        ''' GiftCardStructv2, so those four map across by name. The error text does not, because its
        ''' property name differs.
        ''' </summary>
        Private cardNoField As String

        Private cashBalanceField As Double

        Private eErrorCodeField As eErrorCodes

        Private szErrorTextField As String

        ''' <summary>
        ''' Unset, this holds Date.MinValue like the other Date fields, and it is serialized as that
        ''' value, not omitted.
        ''' </summary>
        Private dtExpireDateField As Date
        Public Property CardNo() As String
            Get
                Return Me.cardNoField
            End Get
            Set(ByVal value As String)
                Me.cardNoField = value
            End Set
        End Property
        Public Property CashBalance() As Double
            Get
                Return Me.cashBalanceField
            End Get
            Set(ByVal value As Double)
                Me.cashBalanceField = value
            End Set
        End Property
        Public Property eErrorCode() As eErrorCodes
            Get
                Return Me.eErrorCodeField
            End Get
            Set(ByVal value As eErrorCodes)
                Me.eErrorCodeField = value
            End Set
        End Property
        Public Property szErrorText() As String
            Get
                Return Me.szErrorTextField
            End Get
            Set(ByVal value As String)
                Me.szErrorTextField = value
            End Set
        End Property
        Public Property dtExpireDate() As Date
            Get
                Return Me.dtExpireDateField
            End Get
            Set(ByVal value As Date)
                Me.dtExpireDateField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class cMailResult
        ''' <summary>
        ''' Only an error flag and the last error text. A new instance reads as success, with
        ''' m_bError False and m_szLastError Nothing, until something sets them.
        ''' </summary>
        Private m_bErrorField As Boolean
        Private m_szLastErrorField As String
        Public Property m_bError() As Boolean
            Get
                Return Me.m_bErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.m_bErrorField = value
            End Set
        End Property
        Public Property m_szLastError() As String
            Get
                Return Me.m_szLastErrorField
            End Get
            Set(ByVal value As String)
                Me.m_szLastErrorField = value
            End Set
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlType([Namespace]:="http://www.loyalty-service.example/LoyaltyWebService")> _
Partial Public Class cUseVoucherResult
        ''' <summary>
        ''' Typed as eNumUseVoucherErrorCodes, a different enum from the eErrorCodes used by the
        ''' gift card classes. Under Option Strict, a value of one can't be assigned to the other
        ''' without an explicit conversion, because conversion between enum types is narrowing.
        ''' </summary>
        Private m_eErrorCodeField As eNumUseVoucherErrorCodes
        Private m_lVoucherNoField As Long
        Private m_szVoucherCodeField As String
        Private m_szDescriptionField As String
        Private m_eVoucherTypeField As eVoucherTypes
        Private m_eVoucherMethodField As eVoucherMethods
        ''' <summary>
        ''' m_lOffset is a Long and m_dRewardValue a Double. Both default to 0, and this class does
        ''' not relate either one to m_eVoucherType or m_eVoucherMethod.
        ''' </summary>
        Private m_lOffsetField As Long
        Private m_dRewardValueField As Double
        Private m_dtExpireDateField As Date
        ''' <summary>
        ''' These two are Long, not Boolean, so the XML carries numbers, and any Long value is
        ''' accepted, not just 0 and 1.
        ''' </summary>
        Private m_lVoucherHasBeenUsedField As Long
        Private m_lVoucherCanBeUsedField As Long
        ''' <summary>
        ''' m_lPriceLevel and m_lAllowedOnPriceLevel are kept as separate Long values. This class
        ''' never compares them, so matching a price level against the allowed one is left to
        ''' whoever reads the result.
        ''' </summary>
        Private m_lPriceLevelField As Long
        Private m_lAllowedOnPriceLevelField As Long
        Public Property m_eErrorCode() As eNumUseVoucherErrorCodes
            Get
                Return Me.m_eErrorCodeField
            End Get
            Set(ByVal value As eNumUseVoucherErrorCodes)
                Me.m_eErrorCodeField = value
            End Set
        End Property
        Public Property m_lVoucherNo() As Long
            Get
                Return Me.m_lVoucherNoField
            End Get
            Set(ByVal value As Long)
                Me.m_lVoucherNoField = value
            End Set
        End Property
        Public Property m_szVoucherCode() As String
            Get
                Return Me.m_szVoucherCodeField
            End Get
            Set(ByVal value As String)
                Me.m_szVoucherCodeField = value
            End Set
        End Property
        Public Property m_szDescription() As String
            Get
                Return Me.m_szDescriptionField
            End Get
            Set(ByVal value As String)
                Me.m_szDescriptionField = value
            End Set
        End Property
        Public Property m_eVoucherType() As eVoucherTypes
            Get
                Return Me.m_eVoucherTypeField
            End Get
            Set(ByVal value As eVoucherTypes)
                Me.m_eVoucherTypeField = value
            End Set
        End Property
        Public Property m_eVoucherMethod() As eVoucherMethods
            Get
                Return Me.m_eVoucherMethodField
            End Get
            Set(ByVal value As eVoucherMethods)
                Me.m_eVoucherMethodField = value
            End Set
        End Property
        Public Property m_lOffset() As Long
            Get
                Return Me.m_lOffsetField
            End Get
            Set(ByVal value As Long)
                Me.m_lOffsetField = value
            End Set
        End Property
        Public Property m_dRewardValue() As Double
            Get
                Return Me.m_dRewardValueField
            End Get
            Set(ByVal value As Double)
                Me.m_dRewardValueField = value
            End Set
        End Property
        Public Property m_dtExpireDate() As Date
            Get
                Return Me.m_dtExpireDateField
            End Get
            Set(ByVal value As Date)
                Me.m_dtExpireDateField = value
            End Set
        End Property
        Public Property m_lVoucherHasBeenUsed() As Long
            Get
                Return Me.m_lVoucherHasBeenUsedField
            End Get
            Set(ByVal value As Long)
                Me.m_lVoucherHasBeenUsedField = value
            End Set
        End Property
        Public Property m_lVoucherCanBeUsed() As Long
            Get
                Return Me.m_lVoucherCanBeUsedField
            End Get
            Set(ByVal value As Long)
                Me.m_lVoucherCanBeUsedField = value
            End Set
        End Property

        ''' <summary>
        ''' Like every setter in this class, this one stores the given Long without a range check,
        ''' and an unset value serializes as 0 rather than being omitted.
        ''' </summary>
        Public Property m_lPriceLevel() As Long
            Get
                Return Me.m_lPriceLevelField
            End Get
            Set(ByVal value As Long)
                Me.m_lPriceLevelField = value
            End Set
        End Property

        Public Property m_lAllowedOnPriceLevel() As Long
            Get
                Return Me.m_lAllowedOnPriceLevelField
            End Get
            Set(ByVal value As Long)
                Me.m_lAllowedOnPriceLevelField = value
            End Set
        End Property
    End Class
End Namespace
