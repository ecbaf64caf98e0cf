Namespace EposDataImport
''' <summary>
''' Sales information to upload to Warehouse DB
''' </summary>
''' <remarks></remarks>
<System.Diagnostics.DebuggerStepThrough(), _
 System.Xml.Serialization.XmlType([Namespace]:="http://server1.example/"), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class cSessionSalesRec

    ''' <summary>
    ''' XmlSerializer needs this constructor. A record sent without SalDate arrives as
    ''' Date.MinValue, and Till and SessionNo arrive as 0, so the receiver cannot tell a missing
    ''' value from zero.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Location value
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Location As String

    ''' <summary>
    ''' Sales date
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SalDate As Date

    ''' <summary>
    ''' Tills used
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Till As Long

    ''' <summary>
    ''' Session number of records uploaded into system DB
    ''' </summary>
    ''' <remarks></remarks>
    Public Property SessionNo As Long
End Class
End Namespace
