''' <summary>
''' Wraps a loyalty web service proxy for point-of-sale use: card lookups, points gain and
''' redemption, gift card credit and debit, vouchers, code lists and customer search. Each public
''' request first checks its required arguments, then runs a retry loop that calls SetupService on
''' every pass. SetupService builds the proxy URL from the main or backup server, applies the
''' timeout and proxy settings, and then makes the remote call. Success reports InternetBackOnLine,
''' a failed setup reports InternetOffLine, and exceptions go to HandleException, whose bReSend
''' result decides whether another pass runs. A single proxy in m_objService is shared by every
''' call, created lazily by InitService and released by DisposeService or Dispose.
''' </summary>
Public Class cLoyaltyRequests
    Inherits cServiceBase
    Implements IDisposable
    ''' <summary>
    ''' The one proxy shared by every request. InitService creates it on first use and reuses it on
    ''' later calls. DisposeService releases it after a URL setup failure, so the next setup creates
    ''' a fresh instance. Dispose also releases it.
    ''' </summary>
    Private m_objService As LoyaltyWebService.LoyaltyWebService = Nothing
    Private disposedValue As Boolean = False        ' To detect redundant calls

#Region "Private Setup Code"

    ''' <summary>
    ''' Points the proxy at a fixed server, ignoring WebServiceURL and backup mode. LastError is
    ''' cleared first, so a message left from an earlier call does not fail this setup.
    ''' </summary>
    Public Function SetupService_ForTELLERIO() As Boolean
        ' If the proxy cannot be created, this returns before LastError is cleared, so the message
        ' that InitService recorded is kept for the caller.
        If InitService() = False Then Return False
        LastError = String.Empty
        Try
            m_objService.Url = "http://server1.example/LoyaltyWebService/" & ServiceName
        Catch err As Exception
            Me.LastError = "Web Service URL Error" & ControlChars.NewLine & err.Message
        End Try

        ' An empty LastError means the URL assignment succeeded. The timeout and proxy settings
        ' are then applied on every setup, not only the first, so changes to WebServiceTimeout or
        ' the proxy settings take effect on the next call.
        If Me.LastError.Length = 0 Then
            m_objService.Timeout = Me.WebServiceTimeout
            m_objService.Proxy = Me.GetProxyObject
            Return True
        Else
            Me.DisposeService()
            Return False
        End If

    End Function

    ''' <summary>
    ''' Builds the URL from szURL, then "/", then ServiceName, ignoring backup mode. As with
    ''' SetupService_ForTELLERIO, LastError is cleared first.
    ''' </summary>
    Private Function SetupServiceFromURL(ByVal szURL As String) As Boolean
        If InitService() = False Then Return False
        LastError = String.Empty
        Try
            ' For example, if szURL is "X", the proxy URL becomes "X/LoyaltyWebService.asmx", with
            ' ServiceName set in the constructor. The caller must supply the base address without
            ' the service file name.
            m_objService.Url = szURL & "/" & ServiceName
        Catch err As Exception
            Me.LastError = "Web Service URL Error" & ControlChars.NewLine & err.Message
        End Try
        If Me.LastError.Length = 0 Then
            m_objService.Timeout = Me.WebServiceTimeout
            m_objService.Proxy = Me.GetProxyObject
            Return True
        Else
            Me.DisposeService()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Releases the shared proxy and clears the reference, so the next InitService builds a new
    ''' one. It does nothing if no proxy exists, so repeated calls are harmless.
    ''' </summary>
    Public Overrides Sub DisposeService()
        If m_objService IsNot Nothing Then
            m_objService.Dispose()
            m_objService = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Creates the proxy only when none exists and returns True if a proxy is available afterwards.
    ''' When an existing proxy is reused, LastError is not touched.
    ''' </summary>
    Public Overrides Function InitService() As Boolean
        If m_objService Is Nothing Then
            Try
                m_objService = New LoyaltyWebService.LoyaltyWebService
            Catch err As Exception
                ' A failure in the proxy constructor is recorded here. The check below then
                ' returns False, so every caller's setup step fails before any URL is used.
                LastError = err.Message
            End Try
        End If

        'Failed To Setup Web Object?
        If m_objService Is Nothing Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Prepares the shared proxy for one attempt and is called at the start of each retry pass.
    ''' Backup mode is therefore re-evaluated on every pass, and a pass after a switch to backup
    ''' mode targets the backup server. It returns False after disposing the proxy if the URL could
    ''' not be set.
    ''' </summary>
    Private Function SetupService() As Boolean
        Dim szServiceUrl As String
        If Me.InitService = False Then Return False

        LastError = String.Empty
        ' Normal target: WebServiceURL, then "/", then ServiceName. In backup mode this value is
        ' replaced entirely, and the backup address always uses the fixed "/LoyaltyWebService/"
        ' folder rather than any path in WebServiceURL. For example, scheme "S" and domain "D"
        ' give "SD/LoyaltyWebService/LoyaltyWebService.asmx".
        szServiceUrl = Me.WebServiceURL & "/" & Me.ServiceName

        'Are we in backup mode? The backup server takes the main server's scheme.
        If InBackupMode = True Then szServiceUrl = Me.BackupScheme & Me.BackupDomain & "/LoyaltyWebService/" & Me.ServiceName

        Try
            m_objService.Url = szServiceUrl
        Catch err As Exception
            LastError = "Web Service URL Error" & ControlChars.NewLine & err.Message
        End Try

        'If lasterror is set then stop now
        If LastError.Length = 0 Then
            m_objService.Timeout = Me.WebServiceTimeout
            m_objService.Proxy = Me.GetProxyObject
            Return True
        Else
            ' Disposing here means a later setup does not reuse a proxy left in a failed state.
            Me.DisposeService()
            Return False
        End If
    End Function

#End Region

#Region "Utility Functions"

    ''' <summary>
    ''' Normalises a card number before it is sent to the loyalty calls, when
    ''' LoyaltyIgnoreLeadingZeros is set. Only the zeros before the first non-zero character are
    ''' dropped. For example, "00102" becomes "102", "0000" becomes "", and "" stays "".
    ''' </summary>
    Public Function GetCardNo(ByVal szCardNo As String) As String

        ' A Nothing card number becomes "" in both modes, so callers never get Nothing back.
        If szCardNo Is Nothing Then szCardNo = ""
        If Me.LoyaltyIgnoreLeadingZeros = True Then
            Dim szRetval As String = ""
            If szCardNo.Length > 0 Then
                Dim ch As Char
                Dim bStillLeadingZeros As Boolean = True

                ' bStillLeadingZeros turns False at the first non-zero character and never turns
                ' back. Every character from there on is kept, including later zeros.
                For Each ch In szCardNo
                    If ch <> "0" Then
                        bStillLeadingZeros = False
                    End If
                    If bStillLeadingZeros = False Then szRetval = szRetval & ch
                Next
            End If
            Return szRetval
        Else
            Return szCardNo
        End If
    End Function

#End Region

    ''' <summary>
    ''' Fetches all scheme records for a company through the same retry loop that every request
    ''' below uses. It returns Nothing when the company code is empty, when setup fails, or when
    ''' every attempt throws. LastError or the base class's exception handling then holds the
    ''' reason.
    ''' </summary>
    Public Function GetAllSchemeRecords(ByVal szCompanyCode As String) As LoyaltyWebService.SmallSchemeReturnStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.SmallSchemeReturnStruct = Nothing

        bReSend = False
        ' Unlike the other requests, this one runs the backup delay check before validating the
        ' company code, so it happens even when the request is rejected.
        Me.CheckBackupDelay()

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If

        ' The number of passes comes from the base class. If GetMaxPass returns 0 or less, the
        ' loop body never runs and the method returns Nothing.
        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            ' Setup runs on every pass, so a URL change made by the base class between passes is
            ' picked up before the call is repeated.
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.GetAllSchemeRecords(szCompanyCode)
                    InternetBackOnLine()
                Catch err As Exception
                    ' The URL is passed so the failure can be tied to the server that was tried.
                    ' bReSend is read after this call to decide whether another pass runs.
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                ' The empty Then branch lets the loop continue to the next pass. Any other result
                ' ends the loop, including a successful call.
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                ' A setup failure is treated as loss of connection and ends the loop at once, with
                ' no further passes.
                InternetOffLine()
                Exit For
            End If

        Next
        ' This holds the value from the last call that completed without throwing, or Nothing if
        ' no call did.
        Return objReturn
    End Function

    ''' <summary>
    ''' Same validate-then-retry flow as GetAllSchemeRecords, passing the location and terminal
    ''' number through to GetAllSchemeCardRanges on the service.
    ''' </summary>
    Public Function GetAllLoyaltyCardRangeRecords(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iEcrNo As Integer) As LoyaltyWebService.SmallLoyaltyCardRangeStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.SmallLoyaltyCardRangeStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.GetAllSchemeCardRanges(szCompanyCode, szLocation, iEcrNo)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next

        Return objReturn
    End Function

    ''' <summary>
    ''' Sends the caller's search criteria array unchanged. It returns Nothing, not an empty array,
    ''' when the company code is empty or no attempt succeeds.
    ''' </summary>
    Public Function CustomerSearch(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iEcrNo As Integer, ByVal arrSeachCriteria() As LoyaltyWebService.cSearchOptions) As LoyaltyWebService.cCustomerSearchRec()
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn() As LoyaltyWebService.cCustomerSearchRec = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.CustomerSearch(szCompanyCode, szLocation, iEcrNo, arrSeachCriteria)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next

        Return objReturn
    End Function

    ''' <summary>
    ''' Fetches card records after lAfterID, so a caller can request successive batches by passing
    ''' the last ID it received.
    ''' </summary>
    Public Function GetAllCardRecords(ByVal szCompanyCode As String, ByVal lAfterID As Long) As LoyaltyWebService.SmallCardReturnStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.SmallCardReturnStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    ' The service's GetAllCardRecordsV2 is called with a fixed 200 as its third
                    ' argument.
                    objReturn = m_objService.GetAllCardRecordsV2(szCompanyCode, lAfterID, 200)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Retrieves the search options for a location and terminal, in the same cSearchOptions form
    ''' that CustomerSearch accepts as criteria.
    ''' </summary>
    Public Function GetSearchFields(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iEcrNo As Integer) As LoyaltyWebService.cSearchOptions()
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn() As LoyaltyWebService.cSearchOptions = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.GetSearchFields(szCompanyCode, szLocation, iEcrNo)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Redeems value against a loyalty card for the given day, month and year. It returns a
    ''' RedeemStruct, or Nothing on validation or connection failure.
    ''' </summary>
    Public Function PosLinkUsePoints(ByVal szCompanyCode As String, ByVal szCardNo As String, ByVal dValue As Double, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer) As LoyaltyWebService.RedeemStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.RedeemStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        ' The card number is normalised once, before the loop, so every retry sends the same
        ' value.
        szCardNo = Me.GetCardNo(szCardNo)
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.PosLinkUsePointsV3(szCompanyCode, szCardNo, dValue, iDay, iMonth, iYear)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Posts a transaction header and its lines. It returns False both when the service reports
    ''' False and when no attempt completes, so LastError is the way to tell these apart.
    ''' </summary>
    Public Function PosLinkAddTransactionDetails(ByVal szCompanyCode As String, ByVal objHeader As LoyaltyWebService.TRANS_HEADER_STRUCT, ByVal arrLines() As LoyaltyWebService.TRANS_DETAIL_STRUCT, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim bReturn As Boolean = False

        bReSend = False

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return bReturn
        End If

        ' Only the card number inside the header is normalised. The line records are sent as
        ' given.
        objHeader.CardNo = Me.GetCardNo(objHeader.CardNo)
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService() = True Then
                Try
                    ' The date and time parts are passed straight through, and no defaulting is
                    ' applied here as UseVoucher does.
                    bReturn = m_objService.PosLinkAddTransactionDetails(szCompanyCode, objHeader, arrLines, iDay, iMonth, iYear, iHour, iMinute)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return bReturn
    End Function

    ''' <summary>
    ''' Awards points for a spend plus bonus points. The offline scheme number and type are
    ''' forwarded to the service unchanged.
    ''' </summary>
    Public Function PosLinkGainPoints(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal lOfflineSchemeNo As Long, ByVal bOffLineSchemeType As Boolean) As LoyaltyWebService.RedeemStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.RedeemStruct = Nothing

        bReSend = False

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        ' Both the company and the location code are required. The company check runs first, so
        ' its message wins when both are empty.
        If szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objReturn
        End If

        Me.CheckBackupDelay()
        ' Here the card number is normalised after the backup delay check, but still before any
        ' pass runs.
        szCardNo = Me.GetCardNo(szCardNo)
        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.PosLinkGainPointsV3(szCompanyCode, szCardNo, dCashTotalSpent, lBonusPoints, iDay, iMonth, iYear, lOfflineSchemeNo, bOffLineSchemeType, szLocation)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Returns the reason codes of type "GIFTCARD" through the same call that GetCodes uses.
    ''' </summary>
    Public Function GetIssueReasonCodes(ByVal szCompanyCode As String) As LoyaltyWebService.CodesStruct()
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        ' Starts as a one-element array rather than Nothing. When the company code is empty, or no
        ' attempt succeeds, the caller gets that array with its single slot at the type's default.
        Dim objReturn() As LoyaltyWebService.CodesStruct = New LoyaltyWebService.CodesStruct(0) {}

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.GetCodes(szCompanyCode, "GIFTCARD")
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If
        Next
        Return objReturn
    End Function
    ''' <summary>
    ''' General form of GetIssueReasonCodes, with the code type chosen by the caller. It has the
    ''' same one-element default result.
    ''' </summary>
    Public Function GetCodes(ByVal szCompanyCode As String, ByVal szType As String) As LoyaltyWebService.CodesStruct()
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn() As LoyaltyWebService.CodesStruct = New LoyaltyWebService.CodesStruct(0) {}

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.GetCodes(szCompanyCode, szType)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If
        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Credits a gift card and returns the updated GiftCardStruct. The card number is sent without
    ''' GetCardNo, so the leading-zero setting does not apply to gift cards.
    ''' </summary>
    Public Function CreditGiftCard(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iEcrNo As Integer, ByVal szCardNo As String, ByVal dTotalGiftTopUpVal As Double, ByVal lIssueReasonCode As Long, ByVal lPluNo As Long, ByVal lClerkID As Long, ByVal bRefund As Boolean) As LoyaltyWebService.GiftCardStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.GiftCardStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    ' The service takes the terminal number before the card number and the
                    ' location after the reason code. This order differs from this method's own
                    ' parameter order.
                    objReturn = m_objService.CreditGiftCardv3(szCompanyCode, iEcrNo, szCardNo, dTotalGiftTopUpVal, lIssueReasonCode, szLocation, lPluNo, lClerkID, bRefund)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Tops up a customer's balance by customer number and returns the service's Boolean result.
    ''' Only the terminal number is validated here.
    ''' </summary>
    Public Function TopUpCash(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lCustomer As Long, ByVal dTotalLoyaltyTopUpVal As Double) As Boolean
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim bReturn As Boolean = False

        bReSend = False
        ' A terminal number below 1 is rejected. For example, 0 sets "No Terminal Number Setup"
        ' and returns False without contacting the service.
        If iTillNo < 1 Then
            LastError = "No Terminal Number Setup"
            Return bReturn
        End If
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    ' The location and terminal number are checked above but are not sent in this
                    ' call.
                    bReturn = m_objService.TopUpCash(szCompanyCode, lCustomer, dTotalLoyaltyTopUpVal)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return bReturn
    End Function

    ''' <summary>
    ''' Card-based top-up. The company code, location and terminal number are each required, and
    ''' they are checked in that order, so the first missing value sets LastError.
    ''' </summary>
    Public Function TopUpCashByCard(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dTotalLoyaltyTopUpVal As Double) As LoyaltyWebService.RedeemStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.RedeemStruct = Nothing

        bReSend = False

        ' Each failed check returns Nothing, and no service call is attempted.
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        If szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objReturn
        End If
        If iTillNo < 1 Then
            LastError = "No Terminal Number Setup"
            Return objReturn
        End If

        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.TopUpCashByCard(szCompanyCode, szLocation, iTillNo, szCardNo, dTotalLoyaltyTopUpVal)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Debits a gift card. The company and location are required, while the terminal number is
    ''' forwarded without a range check. As with CreditGiftCard, the card number is not normalised.
    ''' </summary>
    Public Function DebitGiftCard(ByVal szCompanyCode As String, ByVal szLocationCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValue As Double, ByVal lClerkID As Long, ByVal bRefund As Boolean) As LoyaltyWebService.GiftCardStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.GiftCardStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        If szLocationCode.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objReturn
        End If

        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.DebitGiftCardv3(szCompanyCode, iTillNo, szCardNo, dValue, szLocationCode, lClerkID, bRefund)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Looks up an address for a postcode with a single attempt. There is no backup delay check and
    ''' no retry loop.
    ''' </summary>
    Public Function GetAddressFromPostCode(ByVal szPostCode As String) As LoyaltyWebService.cAddressResult
        Dim objReturn As LoyaltyWebService.cAddressResult = Nothing

        ' Uses the fixed-server setup, so WebServiceURL and backup mode have no effect on this
        ' request.
        If Me.SetupService_ForTELLERIO() = True Then
            Try
                objReturn = m_objService.GetAddressFromPostCode(szPostCode, False)
                InternetBackOnLine()
            Catch err As Exception
                ' The exception message goes straight into LastError, and the connection is marked
                ' offline. HandleException is not used here, so no resend is possible.
                LastError = err.Message
                InternetOffLine()
            End Try
        Else
            InternetOffLine()
        End If

        Return objReturn
    End Function

    ''' <summary>
    ''' Registers a new card. Unlike most requests, it never returns Nothing: every failure path
    ''' yields a filled-in NewCardAddedStruct whose szError explains the problem.
    ''' </summary>
    Public Function AddNewCard(ByVal szCompanyCode As String, ByVal szLocationCode As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPluValue As Double, ByVal lSchemeNoUsed As Long, ByVal szSignUpCode As String) As LoyaltyWebService.NewCardAddedStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.NewCardAddedStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            ' objReturn is still Nothing at this point, so the fallback is always built here, and
            ' szError takes the "No Company Code Setup" message just set.
            If objReturn Is Nothing Then
                objReturn = New LoyaltyWebService.NewCardAddedStruct
                objReturn.SignUpMessage = New String(5) {}
                objReturn.bCompanyFound = False
                objReturn.szOnLineCode = ""
                If Me.LastError.Length > 0 Then
                    objReturn.szError = Me.LastError
                Else
                    objReturn.szError = "Cant Connect To WebService"
                End If
            End If
            Return objReturn
        End If

        ' The card number is normalised so that a new card is stored in the same form that later
        ' lookups through GetCardNo will send.
        szCardNo = Me.GetCardNo(szCardNo)
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.AddNewCard(szCompanyCode, szLocationCode, lCustomer, szCardNo, dPluValue, lSchemeNoUsed, szSignUpCode)
                    Me.InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next

        ' Reached when setup failed or every attempt threw. szError uses LastError when it has
        ' text, otherwise a generic connection message.
        If objReturn Is Nothing Then
            objReturn = New LoyaltyWebService.NewCardAddedStruct
            ' Six empty message slots (upper bound 5), so callers can index the array without a
            ' null check on the array itself.
            objReturn.SignUpMessage = New String(5) {}
            objReturn.bCompanyFound = False
            objReturn.szOnLineCode = ""
            If Me.LastError.Length > 0 Then
                objReturn.szError = Me.LastError
            Else
                objReturn.szError = "Cant Connect To WebService"
            End If
        End If

        Return objReturn
    End Function

    ''' <summary>
    ''' Redeems a voucher at a terminal. An empty company code returns a result carrying
    ''' eInvalidCompanyCode instead of Nothing, while a failed connection still returns Nothing.
    ''' </summary>
    Public Function UseVoucher(ByVal szCompanyCode As String, ByVal szLocationCode As String, ByVal iEcrNo As Integer, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lClerkID As Long, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double) As LoyaltyWebService.cUseVoucherResult
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.cUseVoucherResult = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            objReturn = New LoyaltyWebService.cUseVoucherResult
            objReturn.m_eErrorCode = LoyaltyWebService.eNumUseVoucherErrorCodes.eInvalidCompanyCode
            Return objReturn
        End If

        ' A day of 0 means "now". All six date and time parts are replaced with the current local
        ' time, even if the caller supplied a month or hour. Any non-zero day keeps the caller's
        ' values unchanged.
        If iDay = 0 Then
            iDay = Date.Now.Day
            iMonth = Date.Now.Month
            iYear = Date.Now.Year

            iHour = Date.Now.Hour
            iMinute = Date.Now.Minute
            iSecond = Date.Now.Second
        End If

        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.UseVoucher(szCompanyCode, szLocationCode, iEcrNo, lClerkID, szVoucherCode, iDay, iMonth, iYear, iHour, iMinute, iSecond, lCurrentPriceLevel, dSaleTotal)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If
        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Looks up a loyalty card. bAutoAddLoyaltyIfCardNotFound is passed through to the service,
    ''' which decides whether a missing card is created.
    ''' </summary>
    Public Function PosLinkGetCardDetails(ByVal szCompanyCode As String, ByVal szLocationCode As String, ByVal iEcrNo As Integer, ByVal szCardNo As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal bAutoAddLoyaltyIfCardNotFound As Boolean) As LoyaltyWebService.CardStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.CardStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If
        ' The same normalisation is applied here as in AddNewCard, so a card added with leading
        ' zeros stripped can be found again.
        szCardNo = Me.GetCardNo(szCardNo)
        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.PosLinkGetCardDetailsV3(szCompanyCode, szCardNo, szLocationCode, iEcrNo, iDay, iMonth, iYear, bAutoAddLoyaltyIfCardNotFound)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If

        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Fetches gift card details with the card number as given. Only the company code is validated.
    ''' </summary>
    Public Function GetGiftCardDetails(ByVal szCompanyCode As String, ByVal szCardNo As String) As LoyaltyWebService.GiftCardStruct
        Dim bReSend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim objReturn As LoyaltyWebService.GiftCardStruct = Nothing

        bReSend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objReturn
        End If

        Me.CheckBackupDelay()

        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    objReturn = m_objService.GetGiftCardDetails(szCompanyCode, szCardNo)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bReSend)
                End Try
                If bReSend = True Then
                Else
                    Exit For
                End If
            Else
                InternetOffLine()
                Exit For
            End If
        Next
        Return objReturn
    End Function

    ''' <summary>
    ''' Tests a service at an address the caller supplies, ignoring the configured URL and backup
    ''' mode. It makes one attempt with no backup delay check.
    ''' </summary>
    Public Function TestWebService(ByVal szURL As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iEcrNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As LoyaltyWebService.cServiceTestResult
        Dim objReturn As LoyaltyWebService.cServiceTestResult = Nothing
        Dim szError As String = ""

        ' Setup here builds the URL from szURL plus ServiceName, so szURL should be the folder
        ' that holds the service.
        If Me.SetupServiceFromURL(szURL) = True Then
            Try
                objReturn = m_objService.ServiceTest(szCompanyCode, szLocation, iEcrNo, szWebUser, szWebPass)
                InternetBackOnLine()
            Catch err As Exception
                ' A call failure is kept locally and not written to LastError, so the base class's
                ' exception handling is not involved.
                szError = err.Message
            End Try
        Else
            szError = LastError
        End If

        ' A result is always returned. When the setup itself failed, the reason comes from
        ' LastError.
        If objReturn Is Nothing Then
            objReturn = New LoyaltyWebService.cServiceTestResult
            objReturn.m_eCompanyError = LoyaltyWebService.eNumErrorStatus.eError
            objReturn.m_szCompanyError = szError
            objReturn.m_szVersion = ""
            InternetOffLine()
        End If

        Return objReturn
    End Function

    ''' <summary>
    ''' Asks the service whether the company code is valid. False covers both a rejected code and a
    ''' request that never completed, and LastError distinguishes them.
    ''' </summary>
    Public Function CheckCompanyCode(ByVal szCompanyCode As String) As Boolean
        Dim bResend As Boolean = False
        Dim iMaxPass As Integer
        Dim iPass As Integer
        Dim bReturn As Boolean = False

        bResend = False
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return bReturn
        End If

        Me.CheckBackupDelay()
        iMaxPass = Me.GetMaxPass
        For iPass = 1 To iMaxPass
            If Me.SetupService = True Then
                Try
                    ' A successful call marks the connection back online whatever the Boolean
                    ' answer is.
                    bReturn = m_objService.CheckCompanyCode(szCompanyCode)
                    InternetBackOnLine()
                Catch err As Exception
                    Me.HandleException(err, m_objService.Url, bResend)
                End Try

                If bResend = True Then
                Else
                    Exit For
                End If
            Else
                Me.InternetOffLine()
                Exit For
            End If
        Next

        Return bReturn
    End Function

#Region "IDisposable Support"
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The proxy is released at most once. Later calls find disposedValue set and do nothing,
        ' whatever the value of disposing.
        If Not Me.disposedValue Then
            If m_objService IsNot Nothing Then
                m_objService.Dispose()
                m_objService = Nothing
            End If
        End If
        ' Set unconditionally, so the object counts as disposed even if no proxy was ever created.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releases the proxy, then tells the runtime that no finalizer work remains for this
        ' object.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' The base class is initialised first, then ServiceName is set. The three setup methods append
    ''' ServiceName to their base addresses, so it must be set before any request runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' For example, a WebServiceURL of "X" makes SetupService target
        ' "X/LoyaltyWebService.asmx".
        Me.ServiceName = "LoyaltyWebService.asmx"
    End Sub
End Class
