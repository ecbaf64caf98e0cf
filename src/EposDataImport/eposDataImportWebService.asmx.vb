' Declares one passive result record for XML serialization. Its public read/write properties carry
' a version string, two pairs of enum status and text, and a credentials flag. There is no logic:
' each value is only what the caller assigned, and unassigned values keep their type defaults.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Web.HttpContext

Imports eWareNew.Functions
Imports eWareNewDataAccess
Imports eWareNewDataAccess.dalCashing

Namespace EposDataImport

	''' <summary>
	''' XmlType puts the serialized type in the shared service namespace, and DebuggerStepThrough
	''' makes the debugger step over these accessors. XmlSerializer rebuilds instances through the
	''' implicit parameterless constructor.
	''' </summary>
	<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
	 System.Diagnostics.DebuggerStepThrough(), _
	 System.ComponentModel.DesignerCategory("code")> _
	Public Class cServiceTestResult

		Private m_szVersionField As String
		''' <summary>
		''' Each enum status pairs with the text field below it, but the two are set separately, so
		''' a status can travel with Nothing text.
		''' </summary>
		Private m_eCompanyErrorField As eNumErrorStatus
		Private m_szCompanyErrorField As String
		Private m_eLocationErrorField As eNumErrorStatus
		Private m_szLocationErrorField As String
		''' <summary>
		''' Stays False until assigned, and nothing here derives it from the other fields.
		''' </summary>
		Private m_bWebServiceCredentialsValidField As Boolean

		Public Property m_szVersion() As String
			Get
				Return Me.m_szVersionField
			End Get
			Set(ByVal value As String)
				Me.m_szVersionField = value
			End Set
		End Property

		Public Property m_eCompanyError() As eNumErrorStatus
			Get
				Return Me.m_eCompanyErrorField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.m_eCompanyErrorField = value
			End Set
		End Property

		Public Property m_szCompanyError() As String
			Get
				Return Me.m_szCompanyErrorField
			End Get
			Set(ByVal value As String)
				Me.m_szCompanyErrorField = value
			End Set
		End Property

		Public Property m_eLocationError() As eNumErrorStatus
			Get
				Return Me.m_eLocationErrorField
			End Get
			Set(ByVal value As eNumErrorStatus)
				Me.m_eLocationErrorField = value
			End Set
		End Property

		Public Property m_szLocationError() As String
			Get
				Return Me.m_szLocationErrorField
			End Get
			Set(ByVal value As String)
				Me.m_szLocationErrorField = value
			End Set
		End Property

		Public Property m_bWebServiceCredentialsValid() As Boolean
			Get
				Return Me.m_bWebServiceCredentialsValidField
			End Get
			Set(ByVal value As Boolean)
				Me.m_bWebServiceCredentialsValidField = value
			End Set
		End Property

	End Class

End Namespace
