' Carries one company's settings, as looked up from the Warehouse DB, back to the caller as a
' plain data object. It holds the company code, a lookup status and error text, connection strings
' for the main and journal databases, VAT codes, and mail, FTP export and scheduling settings. The
' XmlType attribute gives it an XML namespace for serialization. Every property starts at its
' type's default value until the code that fills the object sets it.
Namespace EposDataImport
''' <summary>
''' Class to represent the result of information from the Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
Public Class COMPANY_RESULT

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to create the object before it
    ''' fills in the properties.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Company code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property szCompanyCode As String

    ''' <summary>
    ''' Error status
    ''' </summary>
    ''' <remarks></remarks>
    Public Property eStatus As eNumCompanyResult

    ''' <summary>
    ''' SQL Database connection string
    ''' </summary>
    ''' <remarks></remarks>
    Public Property szConnStr As String

    ''' <summary>
    ''' Error message
    ''' </summary>
    ''' <remarks></remarks>
    Public Property ErrorMessage As String

    ''' <summary>
    ''' Nothing in this class sets or reads these cache fields, so their meaning depends on whatever
    ''' code fills the object.
    ''' </summary>
    Public Property CacheExpire As Date

    Public Property GotFromCache As Boolean

    ''' <summary>
    ''' A Long count of days; zero is also its value when it is never set.
    ''' </summary>
    Public Property RemoveJournalAfterDays As Long

    ''' <summary>
    ''' Arrray of VAT codes used by LANREVIA Stores
    ''' </summary>
    ''' <remarks></remarks>
    Public Property arrVatCodes As cCodesRec()

    Public Property bAllowLANREVIALoyalty As Boolean
    Public Property bAllowFishBowlExport As Boolean
    Public Property szLANREVIAFtpServer As String
    Public Property szLANREVIAFtpUser As String
    Public Property szLANREVIAFtpPass As String
    Public Property bLANREVIAFtpPasv As Boolean

    ''' <summary>
    ''' This is a separate connection string from szConnStr, so code that uses the journal database
    ''' reads this one instead.
    ''' </summary>
    Public Property szJournalDBConnStr As String


    Public Property szMailDomain As String
    Public Property szCompanyname As String
    Public Property szMailServer As String
    Public Property szMailUserName As String
    Public Property szMailPassword As String

    Public Property szFishbowlFTPServer As String
    Public Property szFishbowlFTPUserID As String
    Public Property szFishbowlFTPPassword As String
    Public Property bFishbowlFTPPassiveMode As Boolean
    Public Property bAllowOpenTableExport As Boolean
    Public Property szOpenTableExportPath As String

    Public Property bAllowOptimaExport As Boolean
    Public Property szOptimaFTPServer As String
    Public Property szOptimaFTPUserID As String
    Public Property szOptimaFTPPassword As String
    ''' <summary>
    ''' Despite the sz prefix, this is a Boolean like the other passive-mode flags.
    ''' </summary>
    Public Property szOptimaFTPPassiveMode As Boolean
    ''' <summary>
    ''' Hours are held as Long with no range check, so any value passes through unchanged.
    ''' </summary>
    Public Property lOptimaExportHour As Long
    Public Property lOptimaImportHour As Long

    Public Property lPLUCostCalcHour As Long
    Public Property lLANREVIAExportHour As Long

End Class
End Namespace
