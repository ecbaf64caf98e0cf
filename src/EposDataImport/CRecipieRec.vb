Namespace EposDataImport
''' <summary>
''' Recipie information to upload to Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class cRecipieRec

    ''' <summary>
    ''' XmlSerializer needs this constructor. m_bInuse defaults to False, so a recipe sent without
    ''' it arrives as not in use rather than unknown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Recipie number
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_lRecipieNo As Long

    ''' <summary>
    ''' Description of recipie
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szDescription As String

    ''' <summary>
    ''' Bar code
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_szBarCode As String

    ''' <summary>
    ''' Yes/No
    ''' </summary>
    ''' <remarks></remarks>
    Public Property m_bInuse As Boolean
End Class
End Namespace
