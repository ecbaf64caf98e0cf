Namespace EposDataImport
''' <summary>
''' Supplier information to upload into Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class cSupplierRec

    ''' <summary>
    ''' XmlSerializer builds the record through this constructor, then sets each property found in
    ''' the XML. m_szSupplier stays Nothing if its element is missing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Supplier
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szSupplier As String

    ''' <summary>
    ''' Description of supplier
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szDescription As String

    ''' <summary>
    ''' Yes/No
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_bInuse As Boolean
End Class
End Namespace
