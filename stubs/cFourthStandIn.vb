Imports EposWebServices.Fourthhospitality

''' <summary>
''' Plain stand-in for the hospitality API (fhapi.asmx), a third party's sign-in service that is not
''' rebuilt here: Login hands out a session in an AuthenticationHeader, and SubmitSales takes a
''' sales document only under that session's SOAP header, answering the total of its Value elements.
''' </summary>
Public Class cFourthStandIn

    Public Const USER_NAME As String = "fhuser"
    Public Const USER_PASSWORD As String = "fhpass"

    ''' <summary>The SOAP header of the call being served, handed in by the host.</summary>
    Public AuthenticationHeaderValue As AuthenticationHeader

    Private m_lstSessions As New List(Of String)

    Public Function Login(ByVal userName As String, ByVal password As String) As AuthenticationHeader
        If userName <> USER_NAME OrElse password <> USER_PASSWORD Then Return Nothing
        m_lstSessions.Add(Guid.NewGuid().ToString())
        Return New AuthenticationHeader With {.SessionID = m_lstSessions.Last()}
    End Function

    Public Function SubmitSales(ByVal sales As XmlNode) As Double
        Dim dTotal As Double = 0

        If AuthenticationHeaderValue Is Nothing OrElse Not m_lstSessions.Contains(AuthenticationHeaderValue.SessionID) Then
            Throw New UnauthorizedAccessException("No session: log in first")
        End If
        If sales Is Nothing OrElse sales.SelectSingleNode("descendant-or-self::SalesHeader/SalesDate") Is Nothing Then
            Throw New ArgumentException("The sales document has no SalesHeader with a SalesDate")
        End If
        For Each objValue As XmlNode In sales.SelectNodes("descendant::Value")
            dTotal += Double.Parse(objValue.InnerText, Globalization.CultureInfo.InvariantCulture)
        Next
        Return Math.Round(dTotal, 2)
    End Function

End Class
