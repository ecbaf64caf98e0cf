' Defines passive records for XML serialization: each class holds only public read/write
' properties over private backing fields, with no constructors, validation or computed members.
' XmlSerializer writes each public property as an element named after it and rebuilds objects
' through the implicit parameterless constructor. Property names, their types and the shared
' XmlType namespace therefore form the XML contract. The only nesting is the array of
' cReasonCodesRec held by cTimeAttendanceRec. Values that look related, such as totals and their
' parts or start and end times, are stored independently, so keeping them consistent is left to
' whoever fills a record.
Imports System
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography

Imports eWareNewDataAccess
Imports eWareNewDataAccess.dalCashing
Imports eWareNewDataAccess.dalCashing.clsCoding

Imports eWareNew
Imports eWareNew.Functions
Imports eWareNew.boLookup

Namespace EposDataImport

	''' <summary>
	''' Result record pairing an enum status, message text and an Integer count. The three are set
	''' separately, so the count is not tied to the status and can reach 2,147,483,647.
	''' </summary>
	<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Diagnostics.DebuggerStepThrough()> _
	Public Class cPreSalesBookingResult

		Private m_eErrorCodeField As eNumErrorStatus
		Private m_szErrorField As String
		Private m_iDetailsAddedField As Integer

		''' <summary>
		''' XmlSerializer writes an enum as its member name, so a value with no named member in
		''' eNumErrorStatus makes serialization fail instead of emitting a number.
		''' </summary>
		Public Property m_eErrorCode() As eNumErrorStatus
			Get
				Return Me.m_eErrorCodeField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.m_eErrorCodeField = value
			End Set
		End Property

		Public Property m_szError() As String
			Get
				Return Me.m_szErrorField
			End Get
			Set(ByVal value As String)
				Me.m_szErrorField = value
			End Set
		End Property

		''' <summary>
		''' Plain Integer with no floor, so an error status beside a non-zero count, or a negative
		''' count, passes through exactly as assigned.
		''' </summary>
		Public Property m_iDetailsAdded() As Integer
			Get
				Return Me.m_iDetailsAddedField
			End Get
			Set(ByVal value As Integer)
				Me.m_iDetailsAddedField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Code entry made of a Long number and two strings. It is also the item type of
	''' cTimeAttendanceRec.m_arrJobCodes, so changing its properties changes each item of that array
	''' in the XML too.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
	Public Class cReasonCodesRec

		Private m_lCodeNoField As Long
		Private m_szDescriptionField As String
		Private m_szItemDataField As String

		''' <summary>
		''' Accepts any 64-bit value, including 0 and negatives, and nothing enforces unique numbers
		''' among entries placed in one array.
		''' </summary>
		Public Property m_lCodeNo() As Long
			Get
				Return Me.m_lCodeNoField
			End Get
			Set(ByVal value As Long)
				Me.m_lCodeNoField = value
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

		''' <summary>
		''' A Nothing string is left out of the XML, while an empty string becomes an empty element,
		''' so the two read back differently after a round trip.
		''' </summary>
		Public Property m_szItemData() As String
			Get
				Return Me.m_szItemDataField
			End Get
			Set(ByVal value As String)
				Me.m_szItemDataField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Holds seventeen independent values, including the nested job-code array, five Boolean flags
	''' and two Doubles. Until assigned they stay Nothing, False, 0 or Date.MinValue.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class cTimeAttendanceRec

		Private m_szLocationField As String
		''' <summary>
		''' Kept as a Long while m_szEmployeeID is a String, and nothing here relates the two
		''' identifiers or checks that either is set.
		''' </summary>
		Private m_lClerkIDField As Long
		''' <summary>
		''' Date is a value type, so an unset value stays Date.MinValue and is still written to the
		''' XML rather than omitted like a Nothing string.
		''' </summary>
		Private m_dtTimeOnField As Date
		''' <summary>
		''' There is no order check against m_dtTimeOn: m_dtTimeOff minus m_dtTimeOn gives a
		''' negative TimeSpan when off is earlier, and an unset off time gives a very large negative
		''' one.
		''' </summary>
		Private m_dtTimeOffField As Date
		Private m_bUpdatedField As Boolean
		''' <summary>
		''' Defaults to the enum's underlying value 0 and, like eNumErrorStatus, is written to the
		''' XML by member name.
		''' </summary>
		Private m_eCurrentTypeField As eLogonLogOffType
		Private m_bWasNotClockedOFFField As Boolean
		''' <summary>
		''' m_bFound and m_bCommsError are separate flags, so every combination of the two can be
		''' represented, including both True.
		''' </summary>
		Private m_bFoundField As Boolean
		Private m_bCommsErrorField As Boolean
		''' <summary>
		''' Typed Integer rather than Long, so converting a Long job code above 2,147,483,647 into
		''' it throws OverflowException.
		''' </summary>
		Private m_lJobCodeField As Integer
		Private m_szJobDescriptionField As String
		Private m_szErrorDescField As String
		Private m_arrJobCodesField() As cReasonCodesRec
		Private m_szEmployeeIDField As String
		Private m_dRateField As Double
		''' <summary>
		''' m_dRate and m_dHoursWorked are independent Doubles. Nothing multiplies them or derives
		''' hours from the clock times, so a 09:00 to 17:00 pair can sit beside 7.5 hours.
		''' </summary>
		Private m_dHoursWorkedField As Double
		Private m_bManualEntryField As Boolean

		Public Property m_szLocation() As String
			Get
				Return Me.m_szLocationField
			End Get
			Set(ByVal value As String)
				Me.m_szLocationField = value
			End Set
		End Property

		Public Property m_lClerkID() As Long
			Get
				Return Me.m_lClerkIDField
			End Get
			Set(ByVal value As Long)
				Me.m_lClerkIDField = value
			End Set
		End Property

		Public Property m_dtTimeOn() As Date
			Get
				Return Me.m_dtTimeOnField
			End Get
			Set(ByVal value As Date)
				Me.m_dtTimeOnField = value
			End Set
		End Property

		Public Property m_dtTimeOff() As Date
			Get
				Return Me.m_dtTimeOffField
			End Get
			Set(ByVal value As Date)
				Me.m_dtTimeOffField = value
			End Set
		End Property

		''' <summary>
		''' The setter only stores the flag and does not touch the time or hours fields.
		''' </summary>
		Public Property m_bUpdated() As Boolean
			Get
				Return Me.m_bUpdatedField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bUpdatedField = value
			End Set
		End Property

		Public Property m_eCurrentType() As eLogonLogOffType
			Get
				Return Me.m_eCurrentTypeField
			End Get
			Set(ByVal value As eLogonLogOffType)
				Me.m_eCurrentTypeField = value
			End Set
		End Property

		Public Property m_bWasNotClockedOFF() As Boolean
			Get
				Return Me.m_bWasNotClockedOFFField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bWasNotClockedOFFField = value
			End Set
		End Property

		Public Property m_bFound() As Boolean
			Get
				Return Me.m_bFoundField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bFoundField = value
			End Set
		End Property

		Public Property m_bCommsError() As Boolean
			Get
				Return Me.m_bCommsErrorField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bCommsErrorField = value
			End Set
		End Property

		Public Property m_lJobCode() As Integer
			Get
				Return Me.m_lJobCodeField
			End Get
			Set(ByVal value As Integer)
				Me.m_lJobCodeField = value
			End Set
		End Property

		Public Property m_szJobDescription() As String
			Get
				Return Me.m_szJobDescriptionField
			End Get
			Set(ByVal value As String)
				Me.m_szJobDescriptionField = value
			End Set
		End Property

		Public Property m_szErrorDesc() As String
			Get
				Return Me.m_szErrorDescField
			End Get
			Set(ByVal value As String)
				Me.m_szErrorDescField = value
			End Set
		End Property

		''' <summary>
		''' Serialized as a wrapper element with one cReasonCodesRec child per item. An empty array
		''' gives an empty wrapper, Nothing gives no element, and deserializing builds a new array.
		''' </summary>
		Public Property m_arrJobCodes() As cReasonCodesRec()
			Get
				' Returns the stored array itself, not a copy, so changing an item through the
				' result also changes this record.
				Return Me.m_arrJobCodesField
			End Get
			Set(ByVal value As cReasonCodesRec())
				' Stores the caller's array by reference, so later changes the caller makes to
				' that array show up here too.
				Me.m_arrJobCodesField = value
			End Set
		End Property

		Public Property m_szEmployeeID() As String
			Get
				Return Me.m_szEmployeeIDField
			End Get
			Set(ByVal value As String)
				Me.m_szEmployeeIDField = value
			End Set
		End Property

		Public Property m_dRate() As Double
			Get
				Return Me.m_dRateField
			End Get
			Set(ByVal value As Double)
				Me.m_dRateField = value
			End Set
		End Property

		Public Property m_dHoursWorked() As Double
			Get
				Return Me.m_dHoursWorkedField
			End Get
			Set(ByVal value As Double)
				Me.m_dHoursWorkedField = value
			End Set
		End Property

		''' <summary>
		''' Setting this flag alters no other field, so the time and hours values keep whatever was
		''' assigned.
		''' </summary>
		Public Property m_bManualEntry() As Boolean
			Get
				Return Me.m_bManualEntryField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bManualEntryField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Reports failure with a Boolean rather than the eNumErrorStatus used by the other results, so
	''' it carries only True or False, not a graded status.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
	Public Class cPosLinkWastageResult

		Private m_bErrorField As Boolean
		Private m_szErrorField As String
		''' <summary>
		''' Defaults to 0, so an instance whose number was never set cannot be told apart from one
		''' set to 0.
		''' </summary>
		Private m_lWastageNoField As Long

		Public Property m_bError() As Boolean
			Get
				Return Me.m_bErrorField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bErrorField = value
			End Set
		End Property

		''' <summary>
		''' The message text is independent of m_bError, and an error flag with Nothing text omits
		''' the text element entirely.
		''' </summary>
		Public Property m_szError() As String
			Get
				Return Me.m_szErrorField
			End Get
			Set(ByVal value As String)
				Me.m_szErrorField = value
			End Set
		End Property

		Public Property m_lWastageNo() As Long
			Get
				Return Me.m_lWastageNoField
			End Get
			Set(ByVal value As Long)
				Me.m_lWastageNoField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' One row of fourteen independent properties: text, whole and fractional quantities, and
	''' several Double amounts. None is derived from another inside this class.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
	Public Class cPosLinkWastageRow

		Private m_szTypeField As String
		Private m_lOffsetField As Long
		Private m_lCategoryField As Long
		Private m_szDescField As String
		Private m_lQtyField As Long
		Private m_dWeightField As Double
		Private m_dTotalValField As Double
		Private m_dSizeField As Double
		Private m_szUnitField As String
		Private m_dNettField As Double
		Private m_dVatField As Double
		Private m_szCommentsField As String
		Private m_szManagerField As String
		Private m_lReasonCodeField As Long

		Public Property m_szType() As String
			Get
				Return Me.m_szTypeField
			End Get
			Set(ByVal value As String)
				Me.m_szTypeField = value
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

		Public Property m_lCategory() As Long
			Get
				Return Me.m_lCategoryField
			End Get
			Set(ByVal value As Long)
				Me.m_lCategoryField = value
			End Set
		End Property

		Public Property m_szDesc() As String
			Get
				Return Me.m_szDescField
			End Get
			Set(ByVal value As String)
				Me.m_szDescField = value
			End Set
		End Property

		''' <summary>
		''' Whole numbers only: converting 2.5 into it gives 2 and 3.5 gives 4, since VB rounds
		''' halves to even, so fractional amounts belong in the Double fields.
		''' </summary>
		Public Property m_lQty() As Long
			Get
				Return Me.m_lQtyField
			End Get
			Set(ByVal value As Long)
				Me.m_lQtyField = value
			End Set
		End Property

		Public Property m_dWeight() As Double
			Get
				Return Me.m_dWeightField
			End Get
			Set(ByVal value As Double)
				Me.m_dWeightField = value
			End Set
		End Property

		''' <summary>
		''' Binary floating point, so decimal fractions are approximate: 0.1 + 0.2 gives
		''' 0.30000000000000004, and equality tests on such values need a tolerance.
		''' </summary>
		Public Property m_dTotalVal() As Double
			Get
				Return Me.m_dTotalValField
			End Get
			Set(ByVal value As Double)
				Me.m_dTotalValField = value
			End Set
		End Property

		Public Property m_dSize() As Double
			Get
				Return Me.m_dSizeField
			End Get
			Set(ByVal value As Double)
				Me.m_dSizeField = value
			End Set
		End Property

		Public Property m_szUnit() As String
			Get
				Return Me.m_szUnitField
			End Get
			Set(ByVal value As String)
				Me.m_szUnitField = value
			End Set
		End Property

		''' <summary>
		''' m_dNett, m_dVat and m_dTotalVal are stored as given, and nothing checks that nett plus
		''' vat equals the total, so 10 and 2 beside 15 are accepted.
		''' </summary>
		Public Property m_dNett() As Double
			Get
				Return Me.m_dNettField
			End Get
			Set(ByVal value As Double)
				Me.m_dNettField = value
			End Set
		End Property

		Public Property m_dVat() As Double
			Get
				Return Me.m_dVatField
			End Get
			Set(ByVal value As Double)
				Me.m_dVatField = value
			End Set
		End Property

		''' <summary>
		''' m_szComments and m_szManager are free text with no length limit here, and Nothing omits
		''' the element.
		''' </summary>
		Public Property m_szComments() As String
			Get
				Return Me.m_szCommentsField
			End Get
			Set(ByVal value As String)
				Me.m_szCommentsField = value
			End Set
		End Property

		Public Property m_szManager() As String
			Get
				Return Me.m_szManagerField
			End Get
			Set(ByVal value As String)
				Me.m_szManagerField = value
			End Set
		End Property

		''' <summary>
		''' A plain Long: nothing here links it to the m_lCodeNo of any cReasonCodesRec or checks
		''' that such a code exists.
		''' </summary>
		Public Property m_lReasonCode() As Long
			Get
				Return Me.m_lReasonCodeField
			End Get
			Set(ByVal value As Long)
				Me.m_lReasonCodeField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Holds twenty-nine independent properties: identifying codes, a business date split into day,
	''' month and year, hour bounds, totals, average-time parts and five counters, followed by an
	''' HOUR_ set repeating the measures.
	''' </summary>
	<System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.Diagnostics.DebuggerStepThrough()> _
	Public Class cKVStatRec

		Private m_szCompanyCodeField As String
		Private m_szLocationCodeField As String
		''' <summary>
		''' Only carried as a flag: the class performs no deletion itself, and the value affects no
		''' other property.
		''' </summary>
		Private m_bDeleteAllFirstField As Boolean
		''' <summary>
		''' Day, month and year are separate Integers with no range check, so 31, 2 and any year are
		''' all accepted. Building a Date from such parts throws ArgumentOutOfRangeException.
		''' </summary>
		Private m_iBusDayField As Integer
		Private m_iBusMonthField As Integer
		Private m_iBusYearField As Integer
		Private m_lKVNumberField As Long
		''' <summary>
		''' Any Long is accepted, including 0, and nothing here checks it against the hour bounds.
		''' </summary>
		Private m_lIntervalField As Long
		''' <summary>
		''' There is no order check between m_lStartHour and m_lEndHour, so a start after the end,
		''' or negative values, are kept as given.
		''' </summary>
		Private m_lStartHourField As Long
		Private m_lEndHourField As Long
		Private m_lTotalOrdersField As Long
		Private m_lTotalCompletedField As Long
		''' <summary>
		''' Minutes and seconds are separate Longs that nothing normalizes, so 1 and 90 stay 1 and
		''' 90 rather than becoming 2 and 30.
		''' </summary>
		Private m_lAverageTimeMinsField As Long
		Private m_lAverageTimeSecondsField As Long
		''' <summary>
		''' Five numbered fields rather than an array, so each counter is its own element from
		''' m_lCounter1 to m_lCounter5, and adding another means adding a new property.
		''' </summary>
		Private m_lCounter1Field As Long
		Private m_lCounter2Field As Long
		Private m_lCounter3Field As Long
		Private m_lCounter4Field As Long
		Private m_lCounter5Field As Long
		Private m_lHourOffsetField As Long
		''' <summary>
		''' The HOUR_ fields repeat the names above, but neither set is computed from the other.
		''' Filled separately they can disagree, such as 40 total orders beside an HOUR_ total of
		''' 55.
		''' </summary>
		Private m_lHOUR_TotalOrdersField As Long
		Private m_lHOUR_TotalCompletedField As Long
		Private m_lHOUR_AverageTimeMinsField As Long
		Private m_lHOUR_AverageTimeSecondsField As Long
		Private m_lHOUR_Counter1Field As Long
		Private m_lHOUR_Counter2Field As Long
		Private m_lHOUR_Counter3Field As Long
		Private m_lHOUR_Counter4Field As Long
		Private m_lHOUR_Counter5Field As Long

		Public Property m_szCompanyCode() As String
			Get
				Return Me.m_szCompanyCodeField
			End Get
			Set(ByVal value As String)
				Me.m_szCompanyCodeField = value
			End Set
		End Property

		Public Property m_szLocationCode() As String
			Get
				Return Me.m_szLocationCodeField
			End Get
			Set(ByVal value As String)
				Me.m_szLocationCodeField = value
			End Set
		End Property

		Public Property m_bDeleteAllFirst() As Boolean
			Get
				Return Me.m_bDeleteAllFirstField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bDeleteAllFirstField = value
			End Set
		End Property

		Public Property m_iBusDay() As Integer
			Get
				Return Me.m_iBusDayField
			End Get
			Set(ByVal value As Integer)
				Me.m_iBusDayField = value
			End Set
		End Property

		Public Property m_iBusMonth() As Integer
			Get
				Return Me.m_iBusMonthField
			End Get
			Set(ByVal value As Integer)
				Me.m_iBusMonthField = value
			End Set
		End Property

		Public Property m_iBusYear() As Integer
			Get
				Return Me.m_iBusYearField
			End Get
			Set(ByVal value As Integer)
				Me.m_iBusYearField = value
			End Set
		End Property

		Public Property m_lKVNumber() As Long
			Get
				Return Me.m_lKVNumberField
			End Get
			Set(ByVal value As Long)
				Me.m_lKVNumberField = value
			End Set
		End Property

		Public Property m_lInterval() As Long
			Get
				Return Me.m_lIntervalField
			End Get
			Set(ByVal value As Long)
				Me.m_lIntervalField = value
			End Set
		End Property

		Public Property m_lStartHour() As Long
			Get
				Return Me.m_lStartHourField
			End Get
			Set(ByVal value As Long)
				Me.m_lStartHourField = value
			End Set
		End Property

		Public Property m_lEndHour() As Long
			Get
				Return Me.m_lEndHourField
			End Get
			Set(ByVal value As Long)
				Me.m_lEndHourField = value
			End Set
		End Property

		Public Property m_lTotalOrders() As Long
			Get
				Return Me.m_lTotalOrdersField
			End Get
			Set(ByVal value As Long)
				Me.m_lTotalOrdersField = value
			End Set
		End Property

		Public Property m_lTotalCompleted() As Long
			Get
				Return Me.m_lTotalCompletedField
			End Get
			Set(ByVal value As Long)
				Me.m_lTotalCompletedField = value
			End Set
		End Property

		Public Property m_lAverageTimeMins() As Long
			Get
				Return Me.m_lAverageTimeMinsField
			End Get
			Set(ByVal value As Long)
				Me.m_lAverageTimeMinsField = value
			End Set
		End Property

		Public Property m_lAverageTimeSeconds() As Long
			Get
				Return Me.m_lAverageTimeSecondsField
			End Get
			Set(ByVal value As Long)
				Me.m_lAverageTimeSecondsField = value
			End Set
		End Property

		Public Property m_lCounter1() As Long
			Get
				Return Me.m_lCounter1Field
			End Get
			Set(ByVal value As Long)
				Me.m_lCounter1Field = value
			End Set
		End Property

		Public Property m_lCounter2() As Long
			Get
				Return Me.m_lCounter2Field
			End Get
			Set(ByVal value As Long)
				Me.m_lCounter2Field = value
			End Set
		End Property

		Public Property m_lCounter3() As Long
			Get
				Return Me.m_lCounter3Field
			End Get
			Set(ByVal value As Long)
				Me.m_lCounter3Field = value
			End Set
		End Property

		Public Property m_lCounter4() As Long
			Get
				Return Me.m_lCounter4Field
			End Get
			Set(ByVal value As Long)
				Me.m_lCounter4Field = value
			End Set
		End Property

		Public Property m_lCounter5() As Long
			Get
				Return Me.m_lCounter5Field
			End Get
			Set(ByVal value As Long)
				Me.m_lCounter5Field = value
			End Set
		End Property

		''' <summary>
		''' Any Long, including negatives, and this class does not apply it to the hour bounds or
		''' the HOUR_ values.
		''' </summary>
		Public Property m_lHourOffset() As Long
			Get
				Return Me.m_lHourOffsetField
			End Get
			Set(ByVal value As Long)
				Me.m_lHourOffsetField = value
			End Set
		End Property

		Public Property m_lHOUR_TotalOrders() As Long
			Get
				Return Me.m_lHOUR_TotalOrdersField
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_TotalOrdersField = value
			End Set
		End Property

		Public Property m_lHOUR_TotalCompleted() As Long
			Get
				Return Me.m_lHOUR_TotalCompletedField
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_TotalCompletedField = value
			End Set
		End Property

		Public Property m_lHOUR_AverageTimeMins() As Long
			Get
				Return Me.m_lHOUR_AverageTimeMinsField
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_AverageTimeMinsField = value
			End Set
		End Property

		Public Property m_lHOUR_AverageTimeSeconds() As Long
			Get
				Return Me.m_lHOUR_AverageTimeSecondsField
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_AverageTimeSecondsField = value
			End Set
		End Property

		Public Property m_lHOUR_Counter1() As Long
			Get
				Return Me.m_lHOUR_Counter1Field
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_Counter1Field = value
			End Set
		End Property

		Public Property m_lHOUR_Counter2() As Long
			Get
				Return Me.m_lHOUR_Counter2Field
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_Counter2Field = value
			End Set
		End Property

		Public Property m_lHOUR_Counter3() As Long
			Get
				Return Me.m_lHOUR_Counter3Field
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_Counter3Field = value
			End Set
		End Property

		Public Property m_lHOUR_Counter4() As Long
			Get
				Return Me.m_lHOUR_Counter4Field
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_Counter4Field = value
			End Set
		End Property

		Public Property m_lHOUR_Counter5() As Long
			Get
				Return Me.m_lHOUR_Counter5Field
			End Get
			Set(ByVal value As Long)
				Me.m_lHOUR_Counter5Field = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Twelve properties describing one line. It carries no company, location or order number, so
	''' an instance alone does not say which header record it belongs to.
	''' </summary>
	<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Diagnostics.DebuggerStepThrough()> _
	Public Class cKVStatDetailRec

		Private m_lLineNoField As Long
		''' <summary>
		''' Integer while m_lLineNo beside it is Long, so the two cannot hold the same range of
		''' values.
		''' </summary>
		Private m_lLineTypeField As Integer
		Private m_lOffsetField As Long
		Private m_szDescriptionField As String
		''' <summary>
		''' m_dtDateTimeComplete and m_dCompleteMins are stored separately; the minutes are not
		''' computed from the timestamp, so the two can disagree.
		''' </summary>
		Private m_dtDateTimeCompleteField As Date
		Private m_dCompleteMinsField As Double
		Private m_lKPCategoryField As Long
		''' <summary>
		''' m_bErrorCorrected, m_bRefunded and m_bCondiment are independent flags, so any mix of
		''' them, including all three True, can be represented.
		''' </summary>
		Private m_bErrorCorrectedField As Boolean
		Private m_bRefundedField As Boolean
		Private m_bCondimentField As Boolean
		Private m_lPriceLevelField As Long
		Private m_lQtyField As Long

		Public Property m_lLineNo() As Long
			Get
				Return Me.m_lLineNoField
			End Get
			Set(ByVal value As Long)
				Me.m_lLineNoField = value
			End Set
		End Property

		Public Property m_lLineType() As Integer
			Get
				Return Me.m_lLineTypeField
			End Get
			Set(ByVal value As Integer)
				Me.m_lLineTypeField = value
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

		Public Property m_szDescription() As String
			Get
				Return Me.m_szDescriptionField
			End Get
			Set(ByVal value As String)
				Me.m_szDescriptionField = value
			End Set
		End Property

		Public Property m_dtDateTimeComplete() As Date
			Get
				Return Me.m_dtDateTimeCompleteField
			End Get
			Set(ByVal value As Date)
				Me.m_dtDateTimeCompleteField = value
			End Set
		End Property

		Public Property m_dCompleteMins() As Double
			Get
				Return Me.m_dCompleteMinsField
			End Get
			Set(ByVal value As Double)
				Me.m_dCompleteMinsField = value
			End Set
		End Property

		Public Property m_lKPCategory() As Long
			Get
				Return Me.m_lKPCategoryField
			End Get
			Set(ByVal value As Long)
				Me.m_lKPCategoryField = value
			End Set
		End Property

		Public Property m_bErrorCorrected() As Boolean
			Get
				Return Me.m_bErrorCorrectedField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bErrorCorrectedField = value
			End Set
		End Property

		Public Property m_bRefunded() As Boolean
			Get
				Return Me.m_bRefundedField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bRefundedField = value
			End Set
		End Property

		Public Property m_bCondiment() As Boolean
			Get
				Return Me.m_bCondimentField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bCondimentField = value
			End Set
		End Property

		Public Property m_lPriceLevel() As Long
			Get
				Return Me.m_lPriceLevelField
			End Get
			Set(ByVal value As Long)
				Me.m_lPriceLevelField = value
			End Set
		End Property

		''' <summary>
		''' Long with no sign check, so a negative quantity is stored as given.
		''' </summary>
		Public Property m_lQty() As Long
			Get
				Return Me.m_lQtyField
			End Get
			Set(ByVal value As Long)
				Me.m_lQtyField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Eighteen properties. Several names match cKVStatRec, such as the codes, the business-date
	''' parts and m_lKVNumber, but the classes are unrelated types, so one cannot be passed where
	''' the other is expected.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
	Public Class cKVStatHeaderRec

		Private m_szCompanyCodeField As String
		Private m_szLocationCodeField As String
		''' <summary>
		''' A plain flag like m_bDeleteAllFirst in cKVStatRec: this class deletes nothing, and the
		''' flag changes no other field.
		''' </summary>
		Private m_bIsDeleteField As Boolean
		Private m_iBusDayField As Integer
		Private m_iBusMonthField As Integer
		Private m_iBusYearField As Integer
		Private m_lKVNumberField As Long
		Private m_lOrderNoField As Long
		Private m_lHourSlotField As Long
		''' <summary>
		''' The three Date fields have no order check, and any left unset stays Date.MinValue,
		''' earlier than every real time.
		''' </summary>
		Private m_dtDateTimeInField As Date
		Private m_dtDateTimeCompleteField As Date
		Private m_dtDateTimeFirstOutField As Date
		''' <summary>
		''' Not derived from the Date fields: with m_dtDateTimeIn at 12:00 and m_dtDateTimeFirstOut
		''' at 12:05 the gap is 5 minutes, yet any value stored here is kept as given.
		''' </summary>
		Private m_dFirstOutMinsField As Double
		Private m_lTillNoField As Long
		Private m_szClerkField As String
		Private m_bTrainingField As Boolean
		''' <summary>
		''' Integer while m_lTrackOffset is Long, so values beyond Integer range cannot be placed
		''' here.
		''' </summary>
		Private m_lTrackTypeField As Integer
		Private m_lTrackOffsetField As Long

		Public Property m_szCompanyCode() As String
			Get
				Return Me.m_szCompanyCodeField
			End Get
			Set(ByVal value As String)
				Me.m_szCompanyCodeField = value
			End Set
		End Property

		Public Property m_szLocationCode() As String
			Get
				Return Me.m_szLocationCodeField
			End Get
			Set(ByVal value As String)
				Me.m_szLocationCodeField = value
			End Set
		End Property

		Public Property m_bIsDelete() As Boolean
			Get
				Return Me.m_bIsDeleteField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bIsDeleteField = value
			End Set
		End Property

		Public Property m_iBusDay() As Integer
			Get
				Return Me.m_iBusDayField
			End Get
			Set(ByVal value As Integer)
				Me.m_iBusDayField = value
			End Set
		End Property

		Public Property m_iBusMonth() As Integer
			Get
				Return Me.m_iBusMonthField
			End Get
			Set(ByVal value As Integer)
				Me.m_iBusMonthField = value
			End Set
		End Property

		Public Property m_iBusYear() As Integer
			Get
				Return Me.m_iBusYearField
			End Get
			Set(ByVal value As Integer)
				Me.m_iBusYearField = value
			End Set
		End Property

		Public Property m_lKVNumber() As Long
			Get
				Return Me.m_lKVNumberField
			End Get
			Set(ByVal value As Long)
				Me.m_lKVNumberField = value
			End Set
		End Property

		Public Property m_lOrderNo() As Long
			Get
				Return Me.m_lOrderNoField
			End Get
			Set(ByVal value As Long)
				Me.m_lOrderNoField = value
			End Set
		End Property

		Public Property m_lHourSlot() As Long
			Get
				Return Me.m_lHourSlotField
			End Get
			Set(ByVal value As Long)
				Me.m_lHourSlotField = value
			End Set
		End Property

		Public Property m_dtDateTimeIn() As Date
			Get
				Return Me.m_dtDateTimeInField
			End Get
			Set(ByVal value As Date)
				Me.m_dtDateTimeInField = value
			End Set
		End Property

		Public Property m_dtDateTimeComplete() As Date
			Get
				Return Me.m_dtDateTimeCompleteField
			End Get
			Set(ByVal value As Date)
				Me.m_dtDateTimeCompleteField = value
			End Set
		End Property

		Public Property m_dtDateTimeFirstOut() As Date
			Get
				Return Me.m_dtDateTimeFirstOutField
			End Get
			Set(ByVal value As Date)
				Me.m_dtDateTimeFirstOutField = value
			End Set
		End Property

		Public Property m_dFirstOutMins() As Double
			Get
				Return Me.m_dFirstOutMinsField
			End Get
			Set(ByVal value As Double)
				Me.m_dFirstOutMinsField = value
			End Set
		End Property

		Public Property m_lTillNo() As Long
			Get
				Return Me.m_lTillNoField
			End Get
			Set(ByVal value As Long)
				Me.m_lTillNoField = value
			End Set
		End Property

		Public Property m_szClerk() As String
			Get
				Return Me.m_szClerkField
			End Get
			Set(ByVal value As String)
				Me.m_szClerkField = value
			End Set
		End Property

		Public Property m_bTraining() As Boolean
			Get
				Return Me.m_bTrainingField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bTrainingField = value
			End Set
		End Property

		Public Property m_lTrackType() As Integer
			Get
				Return Me.m_lTrackTypeField
			End Get
			Set(ByVal value As Integer)
				Me.m_lTrackTypeField = value
			End Set
		End Property

		Public Property m_lTrackOffset() As Long
			Get
				Return Me.m_lTrackOffsetField
			End Get
			Set(ByVal value As Long)
				Me.m_lTrackOffsetField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Three Long counters set separately, so no relation between them is enforced. The properties
	''' lack the m_ prefix, so the XML elements are lErrorFiles, lFilesFailed and lFilesDeleted.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class CLEARTEMPFILES_RESULT

		Private lErrorFilesField As Long
		Private lFilesFailedField As Long
		Private lFilesDeletedField As Long

		Public Property lErrorFiles() As Long
			Get
				Return Me.lErrorFilesField
			End Get
			Set(ByVal value As Long)
				Me.lErrorFilesField = value
			End Set
		End Property

		Public Property lFilesFailed() As Long
			Get
				Return Me.lFilesFailedField
			End Get
			Set(ByVal value As Long)
				Me.lFilesFailedField = value
			End Set
		End Property

		Public Property lFilesDeleted() As Long
			Get
				Return Me.lFilesDeletedField
			End Get
			Set(ByVal value As Long)
				Me.lFilesDeletedField = value
			End Set
		End Property

	End Class

	<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Diagnostics.DebuggerStepThrough()> _
	Public Class cProcessErrorFile_Result

	End Class

	''' <summary>
	''' The properties drop the m_ prefix used elsewhere, so the XML element names are eError,
	''' szErrorText, lSessionNoUsed and lUpdatedSessions, and renaming any of them changes the XML.
	''' </summary>
	<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Diagnostics.DebuggerStepThrough()> _
	Public Class EOS_RESULT

		Private eErrorField As eNumErrorStatus
		Private szErrorTextField As String
		Private lSessionNoUsedField As Long
		Private lUpdatedSessionsField As Long

		Public Property eError() As eNumErrorStatus
			Get
				Return Me.eErrorField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.eErrorField = value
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

		Public Property lSessionNoUsed() As Long
			Get
				Return Me.lSessionNoUsedField
			End Get
			Set(ByVal value As Long)
				Me.lSessionNoUsedField = value
			End Set
		End Property

		''' <summary>
		''' An independent Long: the updated-session count is not derived from lSessionNoUsed or
		''' checked against it.
		''' </summary>
		Public Property lUpdatedSessions() As Long
			Get
				Return Me.lUpdatedSessionsField
			End Get
			Set(ByVal value As Long)
				Me.lUpdatedSessionsField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Status-and-text result whose status property is m_eNumErrorStatus rather than m_eErrorCode
	''' as in eNumReturnStatus, so the same kind of data appears under a different element name.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class cLANREVIAResult

		Private m_eNumErrorStatusField As eNumErrorStatus
		Private m_szErrorField As String

		Public Property m_eNumErrorStatus() As eNumErrorStatus
			Get
				Return Me.m_eNumErrorStatusField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.m_eNumErrorStatusField = value
			End Set
		End Property

		Public Property m_szError() As String
			Get
				Return Me.m_szErrorField
			End Get
			Set(ByVal value As String)
				Me.m_szErrorField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Has the same m_eErrorCode and m_szMessage properties as eNumReturnStatus, plus
	''' m_lRCountAdjust, but does not inherit from it, so neither type can stand in for the other.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class cPosLinkJournalResult

		Private m_eErrorCodeField As eNumErrorStatus
		Private m_szMessageField As String
		Private m_lRCountAdjustField As Long

		Public Property m_eErrorCode() As eNumErrorStatus
			Get
				Return Me.m_eErrorCodeField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.m_eErrorCodeField = value
			End Set
		End Property

		Public Property m_szMessage() As String
			Get
				Return Me.m_szMessageField
			End Get
			Set(ByVal value As String)
				Me.m_szMessageField = value
			End Set
		End Property

		''' <summary>
		''' Long with no sign restriction, so negative adjustments are stored as given.
		''' </summary>
		Public Property m_lRCountAdjust() As Long
			Get
				Return Me.m_lRCountAdjustField
			End Get
			Set(ByVal value As Long)
				Me.m_lRCountAdjustField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' A class, so an unassigned variable or property of this type is Nothing rather than an enum
	''' default. Reading m_eErrorCode through it then throws NullReferenceException.
	''' </summary>
	<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class eNumReturnStatus

		Private m_eErrorCodeField As eNumErrorStatus
		Private m_szMessageField As String

		Public Property m_eErrorCode() As eNumErrorStatus
			Get
				Return Me.m_eErrorCodeField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.m_eErrorCodeField = value
			End Set
		End Property

		Public Property m_szMessage() As String
			Get
				Return Me.m_szMessageField
			End Get
			Set(ByVal value As String)
				Me.m_szMessageField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Two string arrays, a count and a message. The arrays are returned and stored by reference,
	''' and either may be Nothing, which the XML omits.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class cOptimaResult

		Private m_arrFilesGotField() As String
		Private m_arrFilesExtractedField() As String
		Private m_lRecordsImportedField As Long
		Private m_szLastErrorField As String

		Public Property m_arrFilesGot() As String()
			Get
				Return Me.m_arrFilesGotField
			End Get
			Set(ByVal value As String())
				Me.m_arrFilesGotField = value
			End Set
		End Property

		Public Property m_arrFilesExtracted() As String()
			Get
				Return Me.m_arrFilesExtractedField
			End Get
			Set(ByVal value As String())
				Me.m_arrFilesExtractedField = value
			End Set
		End Property

		''' <summary>
		''' Not derived from the array lengths: three names in m_arrFilesGot and two in
		''' m_arrFilesExtracted can sit beside any imported count, including 0.
		''' </summary>
		Public Property m_lRecordsImported() As Long
			Get
				Return Me.m_lRecordsImportedField
			End Get
			Set(ByVal value As Long)
				Me.m_lRecordsImportedField = value
			End Set
		End Property

		''' <summary>
		''' Holds one message only, and assigning replaces the previous text rather than appending
		''' to it.
		''' </summary>
		Public Property m_szLastError() As String
			Get
				Return Me.m_szLastErrorField
			End Get
			Set(ByVal value As String)
				Me.m_szLastErrorField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Twelve properties tracking identifiers, two warning flags, two counts and three next-check
	''' times. With no methods, times advance and counts change only through the setters.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
	Public Class cLastFileProcessed

		Private m_szCompanyCodeField As String
		Private m_szLocationField As String
		''' <summary>
		''' Typed Long, so only a numeric till value fits, and converting a non-numeric string into
		''' it throws InvalidCastException.
		''' </summary>
		Private m_szTillField As Long
		Private m_szFileNameField As String
		Private m_bWarningSentField As Boolean
		Private m_bJournalWarningSentField As Boolean
		Private m_lTempFilesCountField As Long
		''' <summary>
		''' m_lTempFilesCount and m_lProcessCount are plain Longs whose setters replace the value,
		''' so a count only grows if the caller reads it, adds to it and writes it back.
		''' </summary>
		Private m_lProcessCountField As Long
		''' <summary>
		''' Until set this stays Date.MinValue, earlier than any real time, so comparing Now against
		''' it finds it already passed. The same holds for the other two next-check times.
		''' </summary>
		Private m_dtNextFileCheckTimeField As Date
		''' <summary>
		''' Free text with no address format check, and Nothing omits it from the XML.
		''' </summary>
		Private m_szRouterIPField As String
		Private m_dtNextJournalClearCheckField As Date
		Private m_dtNextDuplicateFileCheckField As Date

		Public Property m_szCompanyCode() As String
			Get
				Return Me.m_szCompanyCodeField
			End Get
			Set(ByVal value As String)
				Me.m_szCompanyCodeField = value
			End Set
		End Property

		Public Property m_szLocation() As String
			Get
				Return Me.m_szLocationField
			End Get
			Set(ByVal value As String)
				Me.m_szLocationField = value
			End Set
		End Property

		Public Property m_szTill() As Long
			Get
				Return Me.m_szTillField
			End Get
			Set(ByVal value As Long)
				Me.m_szTillField = value
			End Set
		End Property

		Public Property m_szFileName() As String
			Get
				Return Me.m_szFileNameField
			End Get
			Set(ByVal value As String)
				Me.m_szFileNameField = value
			End Set
		End Property

		''' <summary>
		''' m_bWarningSent and m_bJournalWarningSent are separate flags, and setting one leaves the
		''' other unchanged.
		''' </summary>
		Public Property m_bWarningSent() As Boolean
			Get
				Return Me.m_bWarningSentField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bWarningSentField = value
			End Set
		End Property

		Public Property m_bJournalWarningSent() As Boolean
			Get
				Return Me.m_bJournalWarningSentField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bJournalWarningSentField = value
			End Set
		End Property

		Public Property m_lTempFilesCount() As Long
			Get
				Return Me.m_lTempFilesCountField
			End Get
			Set(ByVal value As Long)
				Me.m_lTempFilesCountField = value
			End Set
		End Property

		Public Property m_lProcessCount() As Long
			Get
				Return Me.m_lProcessCountField
			End Get
			Set(ByVal value As Long)
				Me.m_lProcessCountField = value
			End Set
		End Property

		Public Property m_dtNextFileCheckTime() As Date
			Get
				Return Me.m_dtNextFileCheckTimeField
			End Get
			Set(ByVal value As Date)
				Me.m_dtNextFileCheckTimeField = value
			End Set
		End Property

		Public Property m_szRouterIP() As String
			Get
				Return Me.m_szRouterIPField
			End Get
			Set(ByVal value As String)
				Me.m_szRouterIPField = value
			End Set
		End Property

		Public Property m_dtNextJournalClearCheck() As Date
			Get
				Return Me.m_dtNextJournalClearCheckField
			End Get
			Set(ByVal value As Date)
				Me.m_dtNextJournalClearCheckField = value
			End Set
		End Property

		Public Property m_dtNextDuplicateFileCheck() As Date
			Get
				Return Me.m_dtNextDuplicateFileCheckField
			End Get
			Set(ByVal value As Date)
				Me.m_dtNextDuplicateFileCheckField = value
			End Set
		End Property

	End Class

	''' <summary>
	''' Code table entry whose properties use plain names without the m_ prefix, so its XML elements
	''' are CodeGroup, Code, Translation, CodeValue, CodeString and InUse.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code"), _
	 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
	Public Class cCodesRec

		Private codeGroupField As String
		Private codeField As String
		Private translationField As String
		''' <summary>
		''' CodeValue and CodeString are held side by side and both may be set; neither is converted
		''' from or checked against the other.
		''' </summary>
		Private codeValueField As Double
		Private codeStringField As String
		Private inUseField As Boolean

		''' <summary>
		''' CodeGroup and Code are plain strings. Nothing here enforces a unique pair or ignores
		''' case, so values differing only in case are different.
		''' </summary>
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

		Public Property CodeValue() As Double
			Get
				Return Me.codeValueField
			End Get
			Set(ByVal value As Double)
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

		''' <summary>
		''' InUse is False until assigned, so a newly built entry reads as not in use.
		''' </summary>
		Public Property InUse() As Boolean
			Get
				Return Me.inUseField
			End Get
			Set(ByVal value As Boolean)
				Me.inUseField = value
			End Set
		End Property

	End Class

End Namespace
