Namespace EposDataImport
''' <summary>
''' Class to hold information about the importing of External data to
''' the Warehouse DB.
''' </summary>
''' <remarks></remarks>
<System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
Public Class cImportResult

    ''' <summary>
    ''' XmlSerializer needs this constructor. Fields left unset go out as defaults: m_lRecords reads
    ''' 0, and m_szError is left out of the XML when it is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Import status
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_eNumErrorStatus As eNumErrorStatus

    ''' <summary>
    ''' ImportError text
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szError As String

    ''' <summary>
    ''' Number of record imported
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_lRecords As Long
End Class
End Namespace
