Imports EposWebServices.EposDataImport

''' <summary>
''' Stand-in for the data import web service (EposDataImport.asmx), not the real server: the
''' operations that cEPOSDataImportRequests calls, over one company's location, tills, pre-sales
''' bookings, uploaded files, wastage, clockings and sessions held in memory and seeded at start.
''' </summary>
Public Class cDataImportStandIn
    Inherits cStandInBase

    Public Const VERSION As String = "2.0.0 (stand-in)"

    Private Class cBooking
        Public Header As cPreSalesHeader
        Public Lines() As cPreSalesDetail
    End Class

    Private m_lstBookings As New List(Of cBooking)
    Private m_dictFiles As New Dictionary(Of String, List(Of Byte))(StringComparer.OrdinalIgnoreCase)
    Private m_dictWastage As New Dictionary(Of Long, cPosLinkWastageRow())
    Private m_lstClockings As New List(Of cTimeAttendanceRec)
    Private m_lstLoyaltyPostings As New List(Of String)
    Private m_lSessionNo As Long = 41

    Public Sub New()
        AddBooking("B100", "Ann", "Smith", Date.Today.AddHours(19), 4, {New cPreSalesDetail With {.m_eItemType = enumPreSalesItemType.ePlu, .m_lOffset = 12, .m_iQty = 4, .m_dTotalValue = 40}, New cPreSalesDetail With {.m_eItemType = enumPreSalesItemType.ePrePaidMedia, .m_lOffset = 3, .m_iQty = 1, .m_dTotalValue = -20}})
        AddBooking("B101", "Bob", "Jones", Date.Today.AddHours(20), 2, {New cPreSalesDetail With {.m_eItemType = enumPreSalesItemType.ePlu, .m_lOffset = 15, .m_iQty = 2, .m_dTotalValue = 18}})
        AddBooking("B102", "Cara", "Brown", Date.Today.AddDays(1).AddHours(19), 6, {New cPreSalesDetail With {.m_eItemType = enumPreSalesItemType.ePlu, .m_lOffset = 12, .m_iQty = 6, .m_dTotalValue = 60}})
    End Sub

    Private Sub AddBooking(ByVal szRef As String, ByVal szFirst As String, ByVal szLast As String, ByVal dtParty As Date, ByVal iNoInParty As Integer, ByVal arrLines() As cPreSalesDetail)
        m_lstBookings.Add(New cBooking With {.Lines = arrLines, .Header = New cPreSalesHeader With {.m_szLocation = LOCATION, .m_szBookingRef = szRef, .m_szFirstName = szFirst, .m_szLastName = szLast, .m_dtPartyDateTime = dtParty, .m_iNoInParty = iNoInParty, .m_lPriceLevel = 1}})
    End Sub

    ''' <summary>
    ''' Keeps an uploaded file (appended to what was already received unless bReplace), and answers
    ''' from the bytes received: a length that disagrees with the buffer is refused.
    ''' </summary>
    Private Function KeepFile(ByVal szKind As String, ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bReplace As Boolean) As eNumReturnStatus
        Dim szKey As String = szKind & "/" & sLocation & "/" & iTerminalNo & "/" & sFileName
        Dim lstBytes As List(Of Byte) = Nothing

        If Not IsCompany(sCompanyCode) Then Return New eNumReturnStatus With {.m_eErrorCode = eNumErrorStatus.eError, .m_szMessage = "Company " & sCompanyCode & " not found"}
        If Not IsLocation(sLocation) Then Return New eNumReturnStatus With {.m_eErrorCode = eNumErrorStatus.eError, .m_szMessage = "Location " & sLocation & " not found"}
        arrBuff = If(arrBuff, New Byte() {})
        If lDataLength <> arrBuff.Length Then
            Return New eNumReturnStatus With {.m_eErrorCode = eNumErrorStatus.eError, .m_szMessage = sFileName & ": " & arrBuff.Length & " bytes received, " & lDataLength & " expected"}
        End If

        If bReplace OrElse Not m_dictFiles.TryGetValue(szKey, lstBytes) Then
            lstBytes = New List(Of Byte)
            m_dictFiles(szKey) = lstBytes
        End If
        lstBytes.AddRange(arrBuff)
        Return New eNumReturnStatus With {.m_eErrorCode = eNumErrorStatus.eNOError, .m_szMessage = sFileName & ": " & arrBuff.Length & " bytes received, " & lstBytes.Count & " held"}
    End Function

    Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
        Return FillServiceTest(Of cServiceTestResult)(VERSION, szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass)
    End Function

    Public Function SetCompany(ByVal sCompanyCode As String) As COMPANY_RESULT
        If Not IsCompany(sCompanyCode) Then
            Return New COMPANY_RESULT With {.szCompanyCode = sCompanyCode, .eStatus = eNumCompanyResult.eCompanyDoesNotExist, .ErrorMessage = "Company " & sCompanyCode & " does not exist"}
        End If
        Return New COMPANY_RESULT With {.szCompanyCode = COMPANY, .eStatus = eNumCompanyResult.eCompanyOK, .ErrorMessage = "", .szCompanyname = "Demo Company", .bAllowLANREVIALoyalty = True}
    End Function

    Public Function ListPreSales(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal dtBusDate As Date, ByRef objResult As cPreSalesBookingResult, ByVal bNonCompleteOnly As Boolean) As cPreSalesHeader()
        If Not IsCompany(szCompanyCode) Then
            objResult = New cPreSalesBookingResult With {.m_eErrorCode = eNumErrorStatus.eError, .m_szError = "Company " & szCompanyCode & " not found"}
            Return Nothing
        End If
        objResult = New cPreSalesBookingResult With {.m_eErrorCode = eNumErrorStatus.eNOError, .m_szError = ""}
        Return m_lstBookings.Where(Function(b) IsLocation(b.Header.m_szLocation) AndAlso IsLocation(szLocation) AndAlso b.Header.m_dtPartyDateTime.Date = dtBusDate.Date AndAlso Not (bNonCompleteOnly AndAlso b.Header.m_bIsCompleted)).Select(Function(b) b.Header).ToArray()
    End Function

    Public Function GetPreSalesBooking(ByVal szCompanyCode As String, ByVal szBookingRef As String, ByVal bFinalize As Boolean, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByRef objResult As cPreSalesBookingResult) As cPreSalesDetail()
        Dim objBooking As cBooking = m_lstBookings.FirstOrDefault(Function(b) b.Header.m_szBookingRef = szBookingRef AndAlso IsLocation(b.Header.m_szLocation) AndAlso IsLocation(szLocation))

        If Not IsCompany(szCompanyCode) OrElse objBooking Is Nothing Then
            objResult = New cPreSalesBookingResult With {.m_eErrorCode = eNumErrorStatus.eError, .m_szError = "Booking " & szBookingRef & " not found"}
            Return Nothing
        End If
        If objBooking.Header.m_bIsCompleted Then
            objResult = New cPreSalesBookingResult With {.m_eErrorCode = eNumErrorStatus.eError, .m_szError = "Booking " & szBookingRef & " is already completed"}
            Return Nothing
        End If
        If bFinalize Then objBooking.Header.m_bIsCompleted = True
        objResult = New cPreSalesBookingResult With {.m_eErrorCode = eNumErrorStatus.eNOError, .m_szError = "", .m_iDetailsAdded = objBooking.Lines.Length}
        Return objBooking.Lines
    End Function

    Public Function ReceivePosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal lSessionNo As Long) As eNumReturnStatus
        Return KeepFile("sales", sCompanyCode, sLocation, iTerminalNo, sFileName, arrBuff, lDataLength, bDeleteFirst)
    End Function

    Public Function ReceivePosLinkTransaction(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal szInstanceID As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long) As eNumReturnStatus
        Return KeepFile("transaction/" & szInstanceID, sCompanyCode, sLocation, iTerminalNo, sFileName, arrBuff, lDataLength, False)
    End Function

    Public Function ResendSales(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long) As eNumReturnStatus
        ' A resend replaces the sales file sent before under the same name.
        Return KeepFile("sales", sCompanyCode, sLocation, iTerminalNo, sFileName, arrBuff, lDataLength, True)
    End Function

    Public Function ReceivePosLinkJournalv3(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean) As eNumReturnStatus
        Return KeepFile("journal", sCompanyCode, sLocation, iTerminalNo, sFileName, arrBuff, lDataLength, bDeleteFirst)
    End Function

    Public Function AddPosLinkJournalToDatabase(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal sFileName As String, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bDeleteFirst As Boolean, ByVal szPosLinkVer As String, ByVal szInstanceID As String) As cPosLinkJournalResult
        Dim objStatus As eNumReturnStatus = KeepFile("journaldb", sCompanyCode, sLocation, iTerminalNo, sFileName, arrBuff, lDataLength, bDeleteFirst)
        Dim lLines As Long = 0

        ' The records added are the journal's lines.
        If objStatus.m_eErrorCode = eNumErrorStatus.eNOError Then
            lLines = CountLines(arrBuff)
        End If
        Return New cPosLinkJournalResult With {.m_eErrorCode = objStatus.m_eErrorCode, .m_szMessage = objStatus.m_szMessage, .m_lRCountAdjust = lLines}
    End Function

    Public Function SavePosLinkWastage(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal iTerminalNo As Integer, ByVal lWastageNo As Long, ByVal arrRecs() As cPosLinkWastageRow, ByVal iYear As Integer, ByVal iMonth As Integer, ByVal iDay As Integer, ByVal szComments As String) As cPosLinkWastageResult
        If Not IsCompany(sCompanyCode) Then Return New cPosLinkWastageResult With {.m_bError = True, .m_szError = "Company " & sCompanyCode & " not found"}
        If arrRecs Is Nothing OrElse arrRecs.Length = 0 Then Return New cPosLinkWastageResult With {.m_bError = True, .m_szError = "No wastage rows"}

        ' A wastage without a number is given the next one; a known number has its rows replaced.
        If lWastageNo = 0 Then lWastageNo = If(m_dictWastage.Count = 0, 1, m_dictWastage.Keys.Max() + 1)
        m_dictWastage(lWastageNo) = arrRecs
        Return New cPosLinkWastageResult With {.m_lWastageNo = lWastageNo, .m_szError = arrRecs.Length & " rows kept, " & arrRecs.Sum(Function(r) r.m_dTotalVal).ToString("0.00") & " wasted"}
    End Function

    Public Function TaLogOnLogOff(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lClerkID As Long, ByVal eMode As eTAMode, ByVal lJobCode As Long, ByVal szEmployeeID As String, ByVal dRate As Double, ByVal dtDateOnOrOff As Date) As cTimeAttendanceRec
        Dim objOn As cTimeAttendanceRec = m_lstClockings.FirstOrDefault(Function(c) c.m_lClerkID = lClerkID AndAlso IsLocation(c.m_szLocation))

        If Not IsCompany(szCompanyCode) OrElse Not IsLocation(szLocation) Then
            Return New cTimeAttendanceRec With {.m_lClerkID = lClerkID, .m_eCurrentType = eLogonLogOffType.eError, .m_szErrorDesc = "Company or location not found"}
        End If

        Select Case eMode
            Case eTAMode.eLogon
                If objOn IsNot Nothing Then
                    Return New cTimeAttendanceRec With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_dtTimeOn = objOn.m_dtTimeOn, .m_eCurrentType = eLogonLogOffType.eLogedOn, .m_bWasNotClockedOFF = True, .m_bFound = True}
                End If
                objOn = New cTimeAttendanceRec With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_dtTimeOn = dtDateOnOrOff, .m_eCurrentType = eLogonLogOffType.eLogedOn, .m_bUpdated = True, .m_bFound = True, .m_lJobCode = CInt(lJobCode), .m_szEmployeeID = szEmployeeID, .m_dRate = dRate}
                m_lstClockings.Add(objOn)
                Return objOn
            Case eTAMode.eLogoff
                If objOn Is Nothing Then
                    Return New cTimeAttendanceRec With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_eCurrentType = eLogonLogOffType.eError, .m_szErrorDesc = "Clerk " & lClerkID & " is not clocked on"}
                End If
                m_lstClockings.Remove(objOn)
                objOn.m_dtTimeOff = dtDateOnOrOff
                objOn.m_dHoursWorked = Math.Round((dtDateOnOrOff - objOn.m_dtTimeOn).TotalHours, 2)
                objOn.m_eCurrentType = eLogonLogOffType.eLogedOff
                Return objOn
            Case Else
                If objOn IsNot Nothing Then Return objOn
                Return New cTimeAttendanceRec With {.m_szLocation = szLocation, .m_lClerkID = lClerkID, .m_eCurrentType = eLogonLogOffType.eLogedOff, .m_bFound = False}
        End Select
    End Function

    Public Function TaGetLoggedOnRecords(ByVal szCompanyCode As String, ByVal szLocation As String) As cTimeAttendanceRec()
        If Not IsCompany(szCompanyCode) Then Return New cTimeAttendanceRec() {}
        Return m_lstClockings.Where(Function(c) String.Equals(c.m_szLocation, szLocation, StringComparison.OrdinalIgnoreCase)).ToArray()
    End Function

    Public Function HandleLANREVIALoyalty(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szWorldPointsSiteCode As String, ByVal szTransNo As String, ByVal dtDateTime As Date, ByVal szCardNo As String, ByVal dValue As Double, ByVal bIsRefund As Boolean) As cLANREVIAResult
        Dim szKey As String = szWorldPointsSiteCode & "/" & szTransNo & "/" & bIsRefund

        If Not IsCompany(sCompanyCode) Then Return New cLANREVIAResult With {.m_eNumErrorStatus = eNumErrorStatus.eError, .m_szError = "Company " & sCompanyCode & " not found"}
        If String.IsNullOrEmpty(szCardNo) Then Return New cLANREVIAResult With {.m_eNumErrorStatus = eNumErrorStatus.eError, .m_szError = "No card number"}
        If m_lstLoyaltyPostings.Contains(szKey) Then
            Return New cLANREVIAResult With {.m_eNumErrorStatus = eNumErrorStatus.eError, .m_szError = "Transaction " & szTransNo & " already posted"}
        End If
        m_lstLoyaltyPostings.Add(szKey)
        Return New cLANREVIAResult With {.m_eNumErrorStatus = eNumErrorStatus.eNOError, .m_szError = ""}
    End Function

    Public Function EndTheSession(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal szTills As String, ByVal dtBusDate As Date) As EOS_RESULT
        If Not IsCompany(sCompanyCode) OrElse Not IsLocation(sLocation) Then
            Return New EOS_RESULT With {.eError = eNumErrorStatus.eError, .szErrorText = "Company or location not found"}
        End If
        m_lSessionNo += 1
        Return New EOS_RESULT With {.eError = eNumErrorStatus.eNOError, .szErrorText = "", .lSessionNoUsed = m_lSessionNo,
                                    .lUpdatedSessions = If(szTills, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Length}
    End Function

End Class
