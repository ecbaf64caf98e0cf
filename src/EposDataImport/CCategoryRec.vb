Namespace EposDataImport
''' <summary>
''' Class to represent a category record to be uploaded into Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class cCategoryRec

    ''' <summary>
    ''' XmlSerializer needs this constructor. m_lCategory is a 64-bit Long that defaults to 0 when
    ''' absent, and m_szDescription stays Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Category
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_lCategory As Long

    ''' <summary>
    ''' Description of Category
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szDescription As String
End Class
End Namespace
