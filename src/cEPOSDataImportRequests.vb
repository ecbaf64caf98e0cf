' Wraps a web service proxy for a point-of-sale data import service so callers get a result object
' or Nothing instead of an exception. Each public call first points one shared proxy at a URL,
' either SetupService, which reads WebServiceURL or the backup domain, or SetupServiceWithURL,
' which takes a URL from the caller. Both create the proxy lazily through InitService and apply
' the base class timeout and proxy settings. Most calls then run CheckBackupDelay and a retry loop
' bounded by GetMaxPass, where HandleException decides whether a failed pass is retried; the
' pre-sales, company and test calls make one attempt. Reachability is reported through
' InternetBackOnLine or InternetOffLine, and errors through LastError or the returned result's
' error fields.
Imports System
Imports System.Web.Services
Imports EposWebServices.EposDataImport

Public Class cEPOSDataImportRequests

    Inherits cServiceBase
    Implements IDisposable

    ''' <summary>
    ''' One proxy serves every call on this instance and keeps its Url, Timeout and Proxy between
    ''' calls. A failed URL setup or a Dispose sets it back to Nothing, so the next setup builds a
    ''' fresh one.
    ''' </summary>
    Private m_objService        As EposDataImport.EPOSDataImport = Nothing

    
    ''' <summary>
    ''' Used only by TestWebService, so the caller's URL wins and backup mode is ignored. On failure
    ''' the proxy is disposed and LastError holds the reason.
    ''' </summary>
    Private Function SetupServiceWithURL(szURL As String) As Boolean

        If InitService() = False Then Return False

        LastError = String.Empty

        Try
            ' The service page is appended with a slash and no trimming, so a base ending in
            ' "/EposDataImport" becomes ".../EposDataImport/EposDataImport.asmx", and a base with
            ' a trailing slash gives a doubled slash.
            m_objService.Url = szURL & "/" & Me.ServiceName
        Catch ex As Exception
            LastError = "Web Service URL Error" & vbNewLine & ex.Message
        End Try

        ' LastError was cleared just before the Url assignment, so an empty value here means that
        ' assignment did not throw.
        If LastError.Length = 0 Then
            m_objService.Timeout = WebServiceTimeout
            m_objService.Proxy = GetProxyObject()
            Return True
        Else
            DisposeService()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Does nothing when no proxy is held, so it can be called repeatedly. The next InitService
    ''' creates a new proxy.
    ''' </summary>
    Public Overrides Sub DisposeService()

        If m_objService Is Nothing = False Then
            m_objService.Dispose()
            m_objService = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Creates the proxy only when none is held and reuses it otherwise. On success it leaves
    ''' LastError untouched, so both setup methods clear LastError after calling it.
    ''' </summary>
    Public Overrides Function InitService() As Boolean

        If m_objService Is Nothing Then
            Try
                m_objService = New EposDataImport.EPOSDataImport
            Catch ex As Exception
                LastError = ex.Message
            End Try
        End If
        If m_objService Is Nothing Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the Url on every call, so a change to InBackupMode, WebServiceURL or BackupDomain
    ''' takes effect on the next pass. It also resets Timeout to WebServiceTimeout, which undoes any
    ''' per-call override left on the shared proxy.
    ''' </summary>
    Private Function SetupService() As Boolean
        If InitService() = False Then Return False

        LastError = String.Empty

        ' With a WebServiceURL ending in "/EposDataImport", this gives
        ' "/EposDataImport/EposDataImport.asmx". The backup form below ends the same way.
        Dim szURL As String = Me.WebServiceURL & "/" & Me.ServiceName
        ' In backup mode the address is built from BackupDomain over WebServiceURL's scheme (http
        ' or https), with the fixed path /EposDataImport/, and the rest of WebServiceURL is ignored.
        If Me.InBackupMode Then szURL = Me.BackupScheme & Me.BackupDomain & "/EposDataImport/" & Me.ServiceName

        Try
            m_objService.Url = szURL
        Catch ex As Exception
            LastError = "Web Service URL Error" & vbNewLine & ex.Message
        End Try

        If LastError.Length = 0 Then
            m_objService.Timeout = WebServiceTimeout
            m_objService.Proxy = GetProxyObject()
            Return True
        Else
            DisposeService()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Makes a single attempt against the supplied URL, without CheckBackupDelay or retries, and
    ''' always returns a result object.
    ''' </summary>
    Public Function TestWebService(szURL As String, iEcrNo As Integer, szCompanyCode As String, szLocation As String, szWebUser As String, szWebPass As String) As EposDataImport.cServiceTestResult
        Dim objResult As EposDataImport.cServiceTestResult = Nothing
        Dim szLastError As String = String.Empty

        If SetupServiceWithURL(szURL) Then
            Try
                objResult = m_objService.ServiceTest(szCompanyCode, szLocation, iEcrNo, szWebUser, szWebPass)
                Me.InternetBackOnLine()
            Catch ex As Exception
                szLastError = ex.Message
            End Try
        Else
            szLastError = LastError
        End If

        ' A Nothing result covers both a failed setup and a thrown call. Either way an error
        ' result is built from the captured message and the connection is marked offline. If
        ' ServiceTest returns Nothing without throwing, the message is empty.
        If objResult Is Nothing Then
            objResult = New EposDataImport.cServiceTestResult
            objResult.m_eCompanyError = EposDataImport.eNumErrorStatus.eError
            objResult.m_szCompanyError = szLastError
            objResult.m_szVersion = String.Empty
            Me.InternetOffLine()
        End If

        Return objResult

    End Function

    ''' <summary>
    ''' objResult is passed by reference straight into ListPreSales so the service can fill it. It
    ''' is replaced with a fresh error object only when setup fails or the call throws. On failure
    ''' the returned array stays Nothing, so callers must read objResult to tell an error from an
    ''' empty list.
    ''' </summary>
    Public Function GetPreSalesBookings(szCompanyCode As String, szLocation As String, iEcrNo As Integer, dtBusinessDate As Date, ByRef objResult As EposDataImport.cPreSalesBookingResult) As EposDataImport.cPreSalesHeader()

        Dim objHeaders() As EposDataImport.cPreSalesHeader = Nothing

        If SetupService() Then

            Try

                objHeaders = m_objService.ListPreSales(szCompanyCode, szLocation, iEcrNo, dtBusinessDate, objResult, True)
                Me.InternetBackOnLine()

            Catch ex As Exception
                objResult = New EposDataImport.cPreSalesBookingResult()
                ' Reading m_objService.Url here is possible because SetupService succeeded, so the
                ' proxy is not Nothing.
                objResult.m_szError = Me.FormatExceptionError(ex, m_objService.Url)
                objResult.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
                Me.InternetOffLine()

            End Try

        Else
            ' A setup failure reports LastError without calling InternetOffLine, unlike the
            ' thrown-call branch above.
            objResult = New EposDataImport.cPreSalesBookingResult()
            objResult.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objResult.m_szError = LastError
        End If

        Return objHeaders

    End Function

    ''' <summary>
    ''' Follows the same single-attempt, by-reference result pattern as GetPreSalesBookings. The
    ''' service takes the booking reference second and the clerk ID after the terminal number, an
    ''' order that differs from this method's parameter list.
    ''' </summary>
    Public Function GetPreSalesBookingDetail(szCompanyCode As String, szLocationCode As String, iEcrNo As Integer, lClerkID As Long, szBookingRef As String, ByRef objResult As EposDataImport.cPreSalesBookingResult) As EposDataImport.cPreSalesDetail()

        Dim objDetail() As EposDataImport.cPreSalesDetail = Nothing

        If SetupService() Then

            Try

                objDetail = m_objService.GetPreSalesBooking(szCompanyCode, szBookingRef, True, szLocationCode, iEcrNo, lClerkID, objResult)
                Me.InternetBackOnLine()

            Catch ex As Exception
                objResult = New EposDataImport.cPreSalesBookingResult()
                objResult.m_szError = Me.FormatExceptionError(ex, m_objService.Url)
                objResult.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
                Me.InternetOffLine()

            End Try

        Else
            objResult = New EposDataImport.cPreSalesBookingResult()
            objResult.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objResult.m_szError = LastError
        End If

        Return objDetail

    End Function

    ''' <summary>
    ''' Before setup, InBackupMode is forced to False, so the Url comes from WebServiceURL. Nothing
    ''' here restores the flag, so later SetupService calls on this instance also use the primary
    ''' address until something sets backup mode again.
    ''' </summary>
    Public Function CompanyStatus(szCompanyCode As String) As EposDataImport.COMPANY_RESULT
        Dim objCurrent As New EposDataImport.COMPANY_RESULT

        objCurrent.ErrorMessage = String.Empty
        objCurrent.szConnStr = String.Empty

        ' Pass this one to the live server for now
        Me.InBackupMode = False

        If SetupService() Then
            Try
                objCurrent = m_objService.SetCompany(szCompanyCode)
                Me.InternetBackOnLine()
            Catch ex As Exception
                ' When SetCompany throws, objCurrent is still the object created at the top of the
                ' method, so szConnStr stays empty and only the status and message are set.
                objCurrent.ErrorMessage = Me.FormatExceptionError(ex, m_objService.Url)
                objCurrent.eStatus = EposDataImport.eNumCompanyResult.eDataBaseOpenError
                Me.InternetOffLine()
            End Try
        Else
            objCurrent.eStatus = EposDataImport.eNumCompanyResult.eDataBaseOpenError
            objCurrent.ErrorMessage = LastError
        End If
        Return objCurrent
    End Function

    ''' <summary>
    ''' lSessionNo and bDeleteFirst are passed through unchanged to ReceivePosLinkFilev2. This
    ''' method is the only retrying call that clears LastError before validating.
    ''' </summary>
    Public Function ReceivePosLinkFile(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, iDay As Integer, iMonth As Integer, iYear As Integer, szFileName As String, arrBuff() As Byte, lDataLen As Long, bDeleteFirst As Boolean, lSessionNo As Long) As EposDataImport.eNumReturnStatus

        Dim objStatus As EposDataImport.eNumReturnStatus = Nothing
        Dim bError As Boolean = False

        ' Clear last error
        LastError = String.Empty

        ' Checking Length requires szCompanyCode and szLocation to be non-Nothing. The location
        ' check runs only when the company check passed, so only the first missing value is
        ' reported.
        If szCompanyCode.Length = 0 Then LastError = "No Company Code Setup"
        If LastError.Length = 0 Then If szLocation.Length = 0 Then LastError = "No Location Code Setup"

        If LastError.Length = 0 Then

            ' Runs once before the loop, not on each pass.
            Call CheckBackupDelay()

            ' Each pass rebuilds the Url through SetupService. For example, with GetMaxPass = 3,
            ' if two passes throw and HandleException sets bError each time, the third pass still
            ' runs; if it succeeds, objStatus is set and Exit For ends the loop.
            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    ' Reset on each pass so a flag left by a previous failure cannot trigger a
                    ' retry after a success.
                    bError = False

                    Try

                        objStatus = m_objService.ReceivePosLinkFilev2(szCompanyCode, szLocation, iTerminalNo, iDay, iMonth, iYear, szFileName, arrBuff, lDataLen, bDeleteFirst, lSessionNo)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        ' bError is handed to HandleException, and only its value afterwards
                        ' decides whether another pass runs.
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    ' Continue For skips the Exit For below. Once the last pass is used, the loop
                    ' ends with objStatus still Nothing.
                    If bError Then Continue For

                Else
                    ' A failed setup is not retried: the connection is marked offline, Exit For
                    ' follows, and LastError already holds the setup message.
                    Me.InternetOffLine()
                End If

                Exit For

            Next

        End If

        ' Covers validation failure, setup failure, exhausted passes and a loop that never ran
        ' because GetMaxPass is below 1. In that last case LastError is empty because it was
        ' cleared above.
        If objStatus Is Nothing Then
            objStatus = New EposDataImport.eNumReturnStatus()
            objStatus.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objStatus.m_szMessage = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' Only the company code is validated; szLocation may be empty. LastError is not cleared first,
    ''' so if the loop body never runs, the fallback carries whatever message LastError already
    ''' held.
    ''' </summary>
    Public Function AddWastage(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, lWastageNo As Long, iDay As Integer, iMonth As Integer, iYear As Integer, arrRecs() As EposDataImport.cPosLinkWastageRow, szComments As String) As EposDataImport.cPosLinkWastageResult

        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.cPosLinkWastageResult = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        ' SavePosLinkWastage takes year, month and day in that order, the reverse
                        ' of this method's parameters.
                        objStatus = m_objService.SavePosLinkWastage(szCompanyCode, szLocation, iTerminalNo, lWastageNo, arrRecs, iYear, iMonth, iDay, szComments)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.cPosLinkWastageResult
            objStatus.m_szError = LastError
            objStatus.m_bError = True
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' No error object exists for this call. Any failure, including validation, returns Nothing,
    ''' and the reason is left in LastError.
    ''' </summary>
    Public Function GetTaLoggedOnRecords(szCompanyCode As String, szLocation As String) As EposDataImport.cTimeAttendanceRec()

        Dim bError As Boolean = False
        Dim objStatus() As EposDataImport.cTimeAttendanceRec = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        ElseIf szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.TaGetLoggedOnRecords(szCompanyCode, szLocation)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        Return objStatus

    End Function

    ''' <summary>
    ''' bShortTimeOut only changes the proxy timeout and is not sent to the service.
    ''' </summary>
    Public Function TaLogonLogoff(szCompanyCode As String, szLocation As String, lClerkID As Long, _
                                  eMode As EposDataImport.eTAMode, lJobCode As Long, szEmployeeID As String, _
                                  dRate As Double, dtDateOnOrOff As Date, bShortTimeOut As Boolean) As EposDataImport.cTimeAttendanceRec

        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.cTimeAttendanceRec = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        ElseIf szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    ' This overrides the WebServiceTimeout that SetupService has just applied. It
                    ' is reapplied on each pass, and because SetupService resets Timeout on the
                    ' next call, the short value does not leak into later calls.
                    If bShortTimeOut Then m_objService.Timeout = 3000

                    bError = False

                    Try

                        objStatus = m_objService.TaLogOnLogOff(szCompanyCode, szLocation, _
                                                                lClerkID, eMode, lJobCode, szEmployeeID, _
                                                                dRate, _
                                                                dtDateOnOrOff)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        ' A failed logon or logoff is signalled by m_eCurrentType being eError, with the message
        ' in m_szErrorDesc.
        If objStatus Is Nothing Then
            objStatus = New EposDataImport.cTimeAttendanceRec
            objStatus.m_eCurrentType = EposDataImport.eLogonLogOffType.eError
            objStatus.m_szErrorDesc = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' Only the company code is validated. The service receives dValue before bRefund, the reverse
    ''' of this method's parameter order.
    ''' </summary>
    Public Function ProcessLANREVIALoyalty(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, szWorldPointsSiteCode As String, szTransNo As String, dtDateTime As Date, szCardNo As String, bRefund As Boolean, dValue As Double) As EposDataImport.cLANREVIAResult
        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.cLANREVIAResult = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.HandleLANREVIALoyalty(szCompanyCode, szLocation, iTerminalNo, szWorldPointsSiteCode, szTransNo, dtDateTime, szCardNo, dValue, bRefund)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.cLANREVIAResult
            objStatus.m_eNumErrorStatus = EposDataImport.eNumErrorStatus.eError
            objStatus.m_szError = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' ReceivePosLinkTransaction takes szInstanceID right after the terminal number, ahead of the
    ''' date parts, unlike this method's parameter order.
    ''' </summary>
    Public Function ReceivePosLinkTransaction(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, iDay As Integer, iMonth As Integer, iYear As Integer, szFileName As String, arrBuff() As Byte, lDataLen As Long, szInstanceID As String) As EposDataImport.eNumReturnStatus

        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.eNumReturnStatus = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.ReceivePosLinkTransaction(szCompanyCode, szLocation, iTerminalNo, szInstanceID, iDay, iMonth, iYear, szFileName, arrBuff, lDataLen)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.eNumReturnStatus()
            objStatus.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objStatus.m_szMessage = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' Follows the same retry and fallback pattern as ReceivePosLinkTransaction, with no instance
    ''' ID passed.
    ''' </summary>
    Public Function ReSendSales(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, iDay As Integer, iMonth As Integer, iYear As Integer, szFileName As String, arrBuff() As Byte, lDataLen As Long) As EposDataImport.eNumReturnStatus

        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.eNumReturnStatus = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.ResendSales(szCompanyCode, szLocation, iTerminalNo, iDay, iMonth, iYear, szFileName, arrBuff, lDataLen)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.eNumReturnStatus()
            objStatus.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objStatus.m_szMessage = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' szTills and dtBusDate are passed through unchanged. A failure is reported through eError and
    ''' szErrorText on the returned EOS_RESULT.
    ''' </summary>
    Public Function EndTheSession(szCompanyCode As String, szLocation As String, szTills As String, dtBusDate As Date) As EposDataImport.EOS_RESULT

        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.EOS_RESULT = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.EndTheSession(szCompanyCode, szLocation, szTills, dtBusDate)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.EOS_RESULT
            objStatus.eError = EposDataImport.eNumErrorStatus.eError
            objStatus.szErrorText = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' Sends the journal through ReceivePosLinkJournalv3, with bDeleteFirst passed through
    ''' unchanged.
    ''' </summary>
    Public Function ReceivePosLinkJournal(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, iDay As Integer, iMonth As Integer, iYear As Integer, szFileName As String, arrBuff() As Byte, lDataLen As Long, bDeleteFirst As Boolean) As EposDataImport.eNumReturnStatus

        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.eNumReturnStatus = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.ReceivePosLinkJournalv3(szCompanyCode, szLocation, iTerminalNo, iDay, iMonth, iYear, szFileName, arrBuff, lDataLen, bDeleteFirst)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.eNumReturnStatus()
            objStatus.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objStatus.m_szMessage = LastError
        End If
        Return objStatus

    End Function

    ''' <summary>
    ''' Unlike the other upload calls, this one returns a journal-specific result and also sends the
    ''' version and instance strings.
    ''' </summary>
    Public Function ReceivePosLinkDatabaseJournal(szCompanyCode As String, szLocation As String, iTerminalNo As Integer, _
                                                  iDay As Integer, iMonth As Integer, iYear As Integer, szFileName As String, _
                                                  arrBuff() As Byte, lDataLen As Long, bDeleteFirst As Boolean, szPosLinkVer As String, szInstanceID As String) As EposDataImport.cPosLinkJournalResult
        Dim bError As Boolean = False
        Dim objStatus As EposDataImport.cPosLinkJournalResult = Nothing

        ' Nothing values are turned into empty strings before they reach the service, so callers
        ' may omit either value.
        If szPosLinkVer Is Nothing Then szPosLinkVer = String.Empty
        If szInstanceID Is Nothing Then szInstanceID = String.Empty

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
        Else

            Call CheckBackupDelay()

            Dim iMax As Integer = Me.GetMaxPass
            For i As Integer = 1 To iMax

                If SetupService() Then

                    bError = False

                    Try

                        objStatus = m_objService.AddPosLinkJournalToDatabase(szCompanyCode, szLocation, iTerminalNo, iDay, iMonth, iYear, szFileName, arrBuff, lDataLen, bDeleteFirst, szPosLinkVer, szInstanceID)
                        Me.InternetBackOnLine()

                    Catch ex As Exception
                        HandleException(ex, m_objService.Url, bError)
                    End Try

                    If bError Then Continue For

                Else
                    Me.InternetOffLine()
                End If

                Exit For

            Next
        End If

        If objStatus Is Nothing Then
            objStatus = New EposDataImport.cPosLinkJournalResult()
            objStatus.m_eErrorCode = EposDataImport.eNumErrorStatus.eError
            objStatus.m_szMessage = LastError
        End If
        Return objStatus

    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Stops a second Dispose from touching the proxy again. It is set even when the proxy was
    ''' already Nothing.
    ''' </summary>
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Both the disposing and finalizer paths release the proxy, since the disposing flag is
        ' not checked.
        If Not Me.disposedValue Then
            If m_objService Is Nothing = False Then
                m_objService.Dispose()
                m_objService = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Tells the garbage collector not to run a finalizer for this object after the proxy has
        ' been released.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' ServiceName is appended to the base URL by both setup methods, so every request targets this
    ''' service page.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.ServiceName = "EposDataImport.asmx"
    End Sub

End Class
