''' <summary>
''' What the stand-ins share: the one company, location and web credentials that they are seeded
''' with, and the self-test answer that each service gives in its own result type.
''' </summary>
Public MustInherit Class cStandInBase

    Public Const COMPANY As String = "DEMO"
    Public Const LOCATION As String = "LOC1"
    Public Const WEB_USER As String = "webuser"
    Public Const WEB_PASS As String = "webpass"

    Protected Function IsCompany(ByVal szCompanyCode As String) As Boolean
        Return String.Equals(szCompanyCode, COMPANY, StringComparison.OrdinalIgnoreCase)
    End Function

    Protected Function IsLocation(ByVal szLocation As String) As Boolean
        Return String.Equals(szLocation, LOCATION, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>The lines in an uploaded text file, blank ones left out.</summary>
    Protected Function CountLines(ByVal arrBuff() As Byte) As Integer
        Return Text.Encoding.Default.GetString(arrBuff).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    ''' <summary>
    ''' Fills a service's cServiceTestResult (each proxy has its own type of the same shape): the
    ''' version, the company and location checks (eError is 1 in every eNumErrorStatus), and
    ''' whether the web credentials are valid.
    ''' </summary>
    Protected Function FillServiceTest(Of T As New)(ByVal szVersion As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As T
        Dim objResult As Object = New T

        objResult.m_szVersion = szVersion
        If Not IsCompany(szCompanyCode) Then
            objResult.m_eCompanyError = 1
            objResult.m_szCompanyError = "Company " & szCompanyCode & " not found"
        End If
        If Not IsLocation(szLocation) OrElse iTerminalNo < 1 Then
            objResult.m_eLocationError = 1
            objResult.m_szLocationError = "Location " & szLocation & " terminal " & iTerminalNo & " not found"
        End If
        objResult.m_bWebServiceCredentialsValid = (szWebUser = WEB_USER AndAlso szWebPass = WEB_PASS)
        Return CType(objResult, T)
    End Function

End Class
