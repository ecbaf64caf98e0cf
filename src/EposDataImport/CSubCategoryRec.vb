Namespace EposDataImport
''' <summary>
''' Sub category information to upload into Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.ComponentModel.DesignerCategory("code"), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class cSubCategoryRec

    ''' <summary>
    ''' XmlSerializer needs this constructor. Both Long keys default to 0 when their element is
    ''' absent, so a sub category sent without m_lCategory arrives linked to category 0.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Parent Category (Main Department)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_lCategory As Long

    ''' <summary>
    ''' Category (Department)
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_lSubCategory As Long

    ''' <summary>
    ''' Description of Sub Category
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szDescription As String
End Class
End Namespace
