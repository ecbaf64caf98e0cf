Imports System.IO
Imports EposWebServices.Fourthhospitality
Imports System.Net.Security

Public Class cFourthAPI : Inherits cServiceBase : Implements IDisposable

    ''' <summary>
    ''' Client proxy for the remote sales API. It is created lazily, and after Logon it carries the
    ''' authentication header.
    ''' </summary>
    Private m_objService As Fourthhospitality.fhAPI = Nothing
    ''' <summary>
    ''' Holds the message of the last failure in Logon or SubmitSales. SubmitSales also clears it
    ''' and uses its emptiness as its success flag.
    ''' </summary>
    Private m_szLastException As String = String.Empty
    ''' <summary>
    ''' Token returned by Login. Nothing means not logged on, or that attaching the token failed.
    ''' </summary>
    Private m_objLoginToken As AuthenticationHeader = Nothing

    ''' <summary>
    ''' Exposes the last recorded exception message, which callers see after a False result from
    ''' Logon or SubmitSales.
    ''' </summary>
    ReadOnly Property GetLastException() As String
        Get
            Return m_szLastException
        End Get
    End Property

    ''' <summary>
    ''' Discarding the proxy also discards the authentication header set by Logon.
    ''' </summary>
    Public Overrides Sub DisposeService()
        If Not m_objService Is Nothing Then
            m_objService.Dispose()
            m_objService = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Creates the proxy only once, storing the constructor's error in LastError, the base-class
    ''' property, not in m_szLastException.
    ''' </summary>
    Public Overrides Function InitService() As Boolean
        If m_objService Is Nothing Then
            Try
                m_objService = New Fourthhospitality.fhAPI()
            Catch ex As Exception
                LastError = ex.Message
            End Try
        End If

        If m_objService Is Nothing Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' No URL is set here, so the proxy's own default address is used. SubmitSales calls this again
    ''' before sending, which reapplies timeout and proxy but keeps the header already attached.
    ''' </summary>
    Public Function SetupService() As Boolean
        If Not InitService() Then Return False

        ' Timeout is in milliseconds, so this is 160 seconds.
        m_objService.Timeout = 160000
        m_objService.Proxy = GetProxyObject()

        Return True
    End Function

    ''' <summary>
    ''' Returns True only when a token was obtained and attached to the proxy. An exception at
    ''' either step clears the token and records the message.
    ''' </summary>
    Public Function Logon(ByVal szUserName As String, ByVal szPassword As String) As Boolean
        If SetupService() Then

            Try
                m_objLoginToken = m_objService.Login(szUserName, szPassword)
            Catch ex As Exception
                m_objLoginToken = Nothing
                m_szLastException = ex.Message
            End Try

            If Not m_objLoginToken Is Nothing Then
                Try
                    ' The header lives on the current proxy object, so it is lost if
                    ' DisposeService or Dispose releases that proxy.
                    m_objService.AuthenticationHeaderValue = m_objLoginToken
                Catch ex As Exception
                    m_objLoginToken = Nothing
                    m_szLastException = ex.Message
                End Try
            End If

            If Not m_objLoginToken Is Nothing Then
                Return True
            End If
        End If
        Return False

    End Function


    ''' <summary>
    ''' Wraps a sales file in an XML envelope and submits it. The envelope holds credentials, a date
    ''' taken from the file name, the location and the till number as revenue centre. The source
    ''' file's lines are copied in unchanged, and the result is written to a temp file, loaded and
    ''' sent. Every outcome appends one log line, and True means both the load and the submit
    ''' succeeded.
    ''' </summary>
    Public Function SubmitSales(ByVal szAppPath As String,
                                    ByVal szLocation As String,
                                    ByVal iEcrNo As Integer,
                                    ByVal szFileName As String,
                                    ByVal szFourthGUID As String,
                                    ByVal szFourthUserName As String,
                                    ByVal szFourthPassword As String) As Boolean

        Dim objWriter, objLogWriter As StreamWriter
        Dim bRetVal As Boolean = False
        Dim dblResult As Double = 0
        Dim objSalesDate As DateTime = Nothing
        Dim szLine, szTempFileName, szFormattedDate As String
        Dim szFileNameShort As String = String.Empty
        Dim objReader As StreamReader = Nothing
        Dim szLogName As String
        szFileNameShort = Path.GetFileNameWithoutExtension(szFileName)
        szTempFileName = szAppPath & szFileNameShort & ".tmp"
        Dim szFileContent As String
        Dim iDay, iMonth, iYear As Integer
        Dim szLogLine As String = String.Empty
        bRetVal = False

        ' Log lines start with the current time, location and till, followed later by the outcome
        ' text.
        szLogLine = Now & "," & szLocation & "," & iEcrNo & ","

        ' The file name without extension must begin with two day digits and two month digits,
        ' with the year filling the rest.
        iDay = CInt(Mid(szFileNameShort, 1, 2))
        iMonth = CInt(Mid(szFileNameShort, 3, 2))
        iYear = CInt(Mid(szFileNameShort, 5))
        ' Only the date construction is guarded here, so an impossible day or month returns False
        ' without writing a log line or a temp file.
        Try
            objSalesDate = New DateTime(iYear, iMonth, iDay)
        Catch ex As Exception
            Return False
        End Try

        ' Rebuilt as zero-padded day/month/year with slashes.
        szFormattedDate = objSalesDate.Day.ToString.PadLeft(2, "0"c) & "/" & objSalesDate.Month.ToString.PadLeft(2, "0"c) & "/" & objSalesDate.Year

        objWriter = OpenStreamWriter(szTempFileName, False, False)
        If Not objWriter Is Nothing Then
            objReader = OpenFileStreamReader(szFileName)
            If Not objReader Is Nothing Then
                szFileContent = String.Empty
                ' Text values are passed through SecurityElement.Escape so characters such as &
                ' and < cannot break the envelope. The till number and the formatted date are
                ' inserted as they are.
                szFileContent = szFileContent & "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " ?>" & vbNewLine
                szFileContent = szFileContent & "<FourthHeader>" & vbNewLine
                szFileContent = szFileContent & vbTab & "<OrganisationHeader>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & "<OrganisationID>" & System.Security.SecurityElement.Escape(szFourthGUID) & "</OrganisationID>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & "<UserName>" & System.Security.SecurityElement.Escape(szFourthUserName) & "</UserName>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & "<Password>" & System.Security.SecurityElement.Escape(szFourthPassword) & "</Password>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & "<SalesHeader>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & vbTab & "<SalesDate>" & szFormattedDate & "</SalesDate>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & vbTab & "<Location>" & System.Security.SecurityElement.Escape(szLocation) & "</Location>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & vbTab & "<RevenueCentre>" & iEcrNo & "</RevenueCentre>" & vbNewLine
                szFileContent = szFileContent & vbTab & vbTab & vbTab & "<ActionIfDataExists>1</ActionIfDataExists>" & vbNewLine
                objWriter.Write(szFileContent)
                ' Copies the source file line by line between the opening and closing tags. Its
                ' content must already be well-formed XML elements, or the load below fails.
                Do
                    szLine = objReader.ReadLine()
                    If szLine Is Nothing Then Exit Do
                    objWriter.WriteLine(szLine)
                Loop
                szFileContent = String.Empty
                szFileContent = szFileContent & vbTab & vbTab & "</SalesHeader>" & vbNewLine
                szFileContent = szFileContent & vbTab & "</OrganisationHeader>" & vbNewLine
                szFileContent = szFileContent & "</FourthHeader>" & vbNewLine
                objWriter.Write(szFileContent)
                ' Both files are closed before the load, so the temp file is complete on disk when
                ' the XML document reads it.
                CloseStreamReader(objReader)
                CloseStreamWriter(objWriter)

                If SetupService() Then
                    m_szLastException = String.Empty
                    Dim xmlDoc As New Xml.XmlDocument
                    ' With no resolver, the loaded document cannot fetch external DTDs or
                    ' entities.
                    xmlDoc.XmlResolver = Nothing
                    Try
                        xmlDoc.Load(szTempFileName)
                    Catch ex As Exception
                        m_szLastException = "XML Load Err: " & ex.Message
                    End Try
                    ' The submit is attempted only when the load left no error message.
                    If m_szLastException.Length = 0 Then
                        Try
                            dblResult = m_objService.SubmitSales(xmlDoc) 'Send document
                        Catch ex As Exception
                            m_szLastException = "Service Err: " & ex.Message
                        End Try
                    End If

                    ' The numeric service result is only logged. Success is judged by the absence
                    ' of an exception message.
                    If m_szLastException.Length = 0 Then
                        bRetVal = True
                        szLogLine = szLogLine & "XML Sent OK With Result: " & dblResult
                    Else
                        szLogLine = szLogLine & "Exception: " & m_szLastException
                    End If

                Else
                    szLogLine = szLogLine & "Failed To Setup Web Service"
                End If
            Else
                ' The reader failed, so the already-open writer is closed here. That lets the temp
                ' file be deleted below.
                CloseStreamWriter(objWriter)
                szLogLine = szLogLine & "Failed To Open XML File: " & szFileName
            End If
        Else
            szLogLine = szLogLine & "Failed To Open Temp File: " & szTempFileName
        End If

        ' The temp file is removed on every path that reaches this point, whether or not the send
        ' succeeded.
        DeleteFile(szTempFileName)

        szLogName = szAppPath & "FourthXML\LogFile.txt"
        ' Keeps the log bounded by deleting it once DeleteIfFileLargerThan finds it over 9000,
        ' before the new line is appended.
        DeleteIfFileLargerThan(szLogName, 9000)
        'And Finally Log It
        objLogWriter = OpenStreamWriter(szLogName, True, False)
        ' A log that cannot be opened is skipped silently and does not change the return value.
        If Not objLogWriter Is Nothing Then
            objLogWriter.WriteLine(szLogLine)
            CloseStreamWriter(objLogWriter)
        End If

        Return bRetVal

    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The disposing flag is ignored; the first call releases the proxy and later calls do
        ' nothing.
        If Not Me.disposedValue Then
            If Not m_objService Is Nothing Then
                m_objService.Dispose()
                m_objService = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs the cleanup and then tells the garbage collector not to finalize this instance.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
