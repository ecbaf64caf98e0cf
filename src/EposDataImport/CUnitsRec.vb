Namespace EposDataImport
''' <summary>
''' Units information to upload into Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/")> _
Public Class cUnitsRec

    ''' <summary>
    ''' XmlSerializer needs this constructor. m_dUnitFactor defaults to 0 when it is omitted, so a
    ''' unit sent without a factor carries 0, not 1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Units name
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szUnitName As String

    ''' <summary>
    ''' Units type
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szUnitType As String

    ''' <summary>
    ''' Units factor
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_dUnitFactor As Double
End Class
End Namespace
