Imports EposWebServices.Bralero

''' <summary>
''' Each test logs in its own session against the one host that the class fixture shares, so any
''' state a test changes (postings, housekeeping codes, bookings, uploaded reports, closed periods)
''' stays for the tests that run after it. Where a result depends on earlier state, the tests read a
''' baseline first, as with the balance before posting or the open period before closing it.
''' </summary>
Public Class PmsTests
    Implements IClassFixture(Of cStandInFixture)

    ''' <summary>
    ''' xUnit creates the fixture once for the whole class and passes the same instance to every
    ''' test's constructor, so all tests hit the same host URL.
    ''' </summary>
    Private ReadOnly m_objStandIns As cStandInFixture

    Public Sub New(ByVal objStandIns As cStandInFixture)
        m_objStandIns = objStandIns
    End Sub

    ''' <summary>The proxy pointed at the stand-in, and a session logged in on it.</summary>
    Private Function LoggedIn(ByRef szSession As String) As BraleRoWebServicePortal
        ' The path is added to the fixture's base address, whose port is chosen when the host
        ' starts. The SOAP client's Timeout is in milliseconds, so a hung call fails after ten
        ' seconds instead of blocking the run.
        Dim objPms As New BraleRoWebServicePortal With {.Url = m_objStandIns.URL & "/rlxsoap112/rlxsoap.asmx", .Timeout = 10000}

        ' LogIn fills szSession through its ByRef argument. The assert makes every caller fail
        ' right here if login is refused, before any later call uses an empty session.
        Assert.Equal(0, objPms.LogIn("SITE1", 1, "POS", "secret", szSession).ExceptionCode)
        Return objPms
    End Function

    <Fact>
    Public Sub SessionLogInCountAndLogOut()
        Dim szSession As String = Nothing
        Dim szOther As String = "none"
        Dim iCount, iAfter As Integer

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            Assert.NotEmpty(szSession)
            Assert.Equal(0, objPms.diag_SessionCount(szSession, iCount).ExceptionCode)
            ' A wrong password must return ERR_REFUSED and also overwrite the output, turning
            ' "none" into "". That shows a failed login clears the session argument rather than
            ' leaving it as it was.
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.LogIn("SITE1", 1, "POS", "wrong", szOther).ExceptionCode)
            Assert.Equal("", szOther)
            Assert.Equal(0, objPms.LogIn("SITE1", 1, "POS", "secret", szOther).ExceptionCode)
            ' The count is read through the first session, so it counts every open session, not
            ' just its own. A second successful login must raise it by exactly one.
            objPms.diag_SessionCount(szSession, iAfter)
            Assert.Equal(iCount + 1, iAfter)

            Assert.Equal(0, objPms.LogOut(szOther).ExceptionCode)
            objPms.diag_SessionCount(szSession, iAfter)
            Assert.Equal(iCount, iAfter)
            Assert.Equal(0, objPms.LogOut(szSession).ExceptionCode)
            ' Once szSession is logged out, any call that uses it is refused with ERR_SESSION. The
            ' error description must contain the rejected session string.
            Dim objRefused As cResponse = objPms.diag_SessionCount(szSession, iCount)
            Assert.Equal(cPmsStandIn.ERR_SESSION, objRefused.ExceptionCode)
            Assert.Contains(szSession, objRefused.ExceptionDescription)
        End Using
    End Sub

    <Fact>
    Public Sub RoomsAndGuests()
        Dim szSession As String = Nothing
        Dim objStatus As cpmsint_GetRoomStatus = Nothing
        Dim objFolio As cpmsbkg_RoomFolioInfo = Nothing
        Dim objResidents As cpmsint_GetResidents = Nothing

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            ' An empty room filter lists all four rooms. Passing "103" narrows the list to that
            ' single room, which is expected to be vacant.
            Assert.Equal(0, objPms.pmsint_GetRoomStatus(szSession, "", objStatus).ExceptionCode)
            Assert.Equal(4, objStatus.RoomStatus.Length)
            objPms.pmsint_GetRoomStatus(szSession, "103", objStatus)
            Assert.Equal(eGEN_RoomStatusItem_Status.Status_Vacant, objStatus.RoomStatus.Single().Status)

            Assert.Equal(0, objPms.pmsbkg_RoomFolioInfo(szSession, epmsbkg_RoomFolioInfoReq_RetrievalMethod.RetrievalMethod_RoomID, "101", objFolio).ExceptionCode)
            Assert.Equal("BK1/1", objFolio.RoomBookRef)
            Assert.Equal("Smith", objFolio.RoomFolioItems(0).Surname)
            Assert.Equal(0, objPms.pmsbkg_RoomFolioInfo(szSession, epmsbkg_RoomFolioInfoReq_RetrievalMethod.RetrievalMethod_Booking_RoomRef, "BK2/1", objFolio).ExceptionCode)
            Assert.Equal("Jones", objFolio.RoomFolioItems(0).Surname)
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmsbkg_RoomFolioInfo(szSession, epmsbkg_RoomFolioInfoReq_RetrievalMethod.RetrievalMethod_RoomID, "103", objFolio).ExceptionCode)

            objPms.pmsint_GetResidents(szSession, objResidents)
            ' Residents come back as rooms 101 and 102 in that order. Vacant room 103 is not in
            ' the list.
            Assert.Equal({"101", "102"}, objResidents.Residents.Select(Function(r) r.RoomID))
        End Using
    End Sub

    <Fact>
    Public Sub RoomPostingShowsInTheFolioBalance()
        Dim szSession As String = Nothing
        Dim objBalance As cpmsbkg_RoomFolioItemsAndBalance = Nothing
        Dim dBefore As Decimal

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            objPms.pmsbkg_RoomFolioItemsAndBalance(szSession, "101", 1, 0, objBalance)
            ' The balance is read first because the shared host may already hold postings on 101
            ' from another test's run.
            dBefore = objBalance.Balance

            Assert.Equal(0, objPms.pmschg_RoomFreePosting(szSession, epmsbkg_RoomFreePostingMethod.PostingMethod_RoomID, "101", 1, "BAR", "2 x Beer", 2, 7.4D, 1).ExceptionCode)
            Assert.Equal(0, objPms.pmschg_RoomFreePosting(szSession, epmsbkg_RoomFreePostingMethod.PostingMethod_Booking_RoomRef, "BK1/1", 1, "FOOD", "Dinner", 1, 25D, 1).ExceptionCode)
            ' The SPA posting of 40 is refused, so it adds nothing. Worked through: the expected
            ' rise is 7.40 for the beer plus 25.00 for dinner, which is 32.40.
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmschg_RoomFreePosting(szSession, epmsbkg_RoomFreePostingMethod.PostingMethod_RoomID, "101", 1, "SPA", "Massage", 1, 40D, 1).ExceptionCode)
            objPms.pmsbkg_RoomFolioItemsAndBalance(szSession, "101", 1, 0, objBalance)
            Assert.Equal(dBefore + 32.4D, objBalance.Balance)
            ' Dinner was posted last, so the folio items must come back in posting order with it
            ' at the end.
            Assert.Equal("Dinner", objBalance.Items.Last().strDescription)

            ' A successful ledger posting reports the account's running balance in
            ' ExceptionDescription, here 12.00 after one 12.00 item. Posting to the unknown
            ' account "NOPE" is refused.
            Assert.Equal("Account CITY balance 12.00", objPms.pmschg_LedgerFreePosting(szSession, "CITY", New cpmschg_LedgerPosting With {.LedgerItems = {New cpmschg_LedgerPostingItem With {.ForDate = Date.Today, .AnalCode = "BAR", .Description = "Function bar", .Quantity = 1, .GrossTotal = 12D}}}).ExceptionDescription)
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmschg_LedgerFreePosting(szSession, "NOPE", New cpmschg_LedgerPosting With {.LedgerItems = {New cpmschg_LedgerPostingItem With {.AnalCode = "BAR", .GrossTotal = 1D}}}).ExceptionCode)
        End Using
    End Sub

    <Fact>
    Public Sub ZPostingsAddUpByCode()
        Dim szSession As String = Nothing

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            ' Z postings add up per code across calls. BAR goes from 100 to 100 + 50.50 = 150.50,
            ' and CARD is totalled apart from the sales codes. The exact strings assume no earlier
            ' BAR or CARD postings on this host.
            Assert.Equal("Sales BAR total 100.00", objPms.pmsped_SalesZPostingV2(szSession, "BAR", 100D, "Z1", "", "").ExceptionDescription)
            Assert.Equal("Sales BAR total 150.50", objPms.pmsped_SalesZPostingV2(szSession, "BAR", 50.5D, "Z2", "", "").ExceptionDescription)
            Assert.Equal("Payment CARD total 150.50", objPms.pmsped_PaymentZPostingV2(szSession, "CARD", 150.5D, "Z2", "", "").ExceptionDescription)
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmsped_PaymentZPostingV2(szSession, "CHEQUE", 1D, "Z2", "", "").ExceptionCode)
        End Using
    End Sub

    <Fact>
    Public Sub CodesAndHousekeeping()
        Dim szSession As String = Nothing
        Dim objAnal As cpmscfg_AnalList = Nothing
        Dim objPay As cpmscfg_PayTypeList = Nothing
        Dim objHK As cpmscfg_HouseKeepingCodes = Nothing
        Dim objStatus As cpmsint_GetRoomStatus = Nothing

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            objPms.pmscfg_AnalList(szSession, objAnal)
            objPms.pmscfg_PayTypeList(szSession, objPay)
            objPms.pmscfg_HouseKeepingCodes(szSession, objHK)
            Assert.Equal({"BAR", "FOOD"}, objAnal.AnalCodes.Select(Function(a) a.AnalCode))
            Assert.Equal({"CASH", "CARD"}, objPay.PayCodes.Select(Function(p) p.PayCode))
            Assert.Equal(4, objHK.HouseKeepingCodes.Length)

            ' Code 1 must show as HKStatus_Freshen on room 101. Code 9 lies outside the
            ' housekeeping codes and is refused.
            Assert.Equal(0, objPms.pmsbkg_SetHouseKeepingCode(szSession, "101", 1).ExceptionCode)
            objPms.pmsint_GetRoomStatus(szSession, "101", objStatus)
            Assert.Equal(eGEN_RoomStatusItem_HKStatus.HKStatus_Freshen, objStatus.RoomStatus.Single().HKStatus)
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmsbkg_SetHouseKeepingCode(szSession, "101", 9).ExceptionCode)
        End Using
    End Sub

    <Fact>
    Public Sub ReservationTakesAvailabilityAndCancellingGivesItBack()
        Dim szSession As String = Nothing
        Dim iNights As Integer = 2
        Dim objAvail As cpmsavl_CheckAvailability = Nothing
        Dim objProfile As cpmsres_CreateNewProfile = Nothing
        Dim objBooking As cpmsres_CreateReservation = Nothing
        Dim objCancel As cpmsres_CancelReservation = Nothing
        ' Arrival is ten days ahead so the dates never fall before today. The later checks use the
        ' arrival day and the day after it.
        Dim dtArrival As Date = Date.Today.AddDays(10)
        Dim arrPax() As cPAXConfiguration = {New cPAXConfiguration With {.Rooms = 1, .Adults = 2}}

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            objPms.pmsavl_CheckAvailability(szSession, {"SITE1"}, dtArrival, iNights, arrPax, "", objAvail)
            Assert.True(objAvail.Availability.Single().Available)
            ' The whole two-night stay for one room with two adults is quoted at 160.
            Assert.Equal(160D, objAvail.Availability.Single().Rate)

            Assert.Equal(0, objPms.pmsres_CreateNewProfile(szSession, "Ms", "Dee", "Green", New Date(1980, 1, 1), "dee@example.com", "F", "1 Road", "", "Town", "AB1 2CD", "", "UK", "", "", "UK", "en", "pw1", objProfile).ExceptionCode)
            ' The stay runs from the arrival date to two days later, the same two nights that
            ' iNights asks about.
            Assert.Equal(0, objPms.pmsres_CreateReservation(szSession, objProfile.ProfileRef, dtArrival, dtArrival.AddDays(2), "BB", "DBL", 2, 0, 0, "", "", Date.MinValue, Date.MinValue, "", "", "", objBooking).ExceptionCode)
            ' A two-night search starting on the second day overlaps the booked second night, so
            ' it must now show as unavailable.
            objPms.pmsavl_CheckAvailability(szSession, {"SITE1"}, dtArrival.AddDays(1), iNights, arrPax, "", objAvail)
            Assert.False(objAvail.Availability.Single().Available)
            ' A second one-night booking on the arrival date is refused because the first booking
            ' has already taken the room.
            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmsres_CreateReservation(szSession, objProfile.ProfileRef, dtArrival, dtArrival.AddDays(1), "BB", "DBL", 1, 0, 0, "", "", Date.MinValue, Date.MinValue, "", "", "", objBooking).ExceptionCode)

            Assert.Equal(cPmsStandIn.ERR_REFUSED, objPms.pmsres_CancelReservation(szSession, objBooking.BookRefRoomRef, objProfile.ProfileRef, "wrong", objCancel).ExceptionCode)
            Assert.Equal(0, objPms.pmsres_CancelReservation(szSession, objBooking.BookRefRoomRef, objProfile.ProfileRef, "pw1", objCancel).ExceptionCode)
            Assert.NotEmpty(objCancel.CancelReference)
            ' After the cancellation the original dates must be available again, which shows that
            ' cancelling gives the room back.
            objPms.pmsavl_CheckAvailability(szSession, {"SITE1"}, dtArrival, iNights, arrPax, "", objAvail)
            Assert.True(objAvail.Availability.Single().Available)
        End Using
    End Sub

    <Fact>
    Public Sub CardPaymentIsDeclined()
        Dim szSession As String = Nothing
        Dim objResponse As cICP_CardTxnResponse = Nothing
        Dim objRequest As New cICP_CardTxnRequest With {.Merchant = New cICP_CardTxnRequest_Merchant With {.GUID = "M1"},
                                                        .TRecord = New cICP_CardTxnRequest_TRecord With {.Pan = "4111111111111111", .ExpiryDate = "1230", .TxnValue = "25.00", .TxnType = enmTransactionType.Purchase}}

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            ' The call itself succeeds with code 0 even though the card is declined. The decline
            ' shows only in TransactionResult and AuthResult on the response.
            Assert.Equal(0, objPms.ICP_CardTxn(szSession, objRequest, objResponse).ExceptionCode)
            Assert.Equal(enmTransactionResult.Rejected, objResponse.TransactionResult)
            Assert.Equal(enmAuthResult.Declined, objResponse.AuthResult)

            ' The same request object is reused with the PAN blanked. A missing field is reported
            ' through iValidationCode, not through ExceptionCode.
            objRequest.TRecord.Pan = ""
            objPms.ICP_CardTxn(szSession, objRequest, objResponse)
            Assert.Equal(enmCardTxnValidationCodes.eacMissingField, objResponse.iValidationCode)
        End Using
    End Sub

    <Fact>
    Public Sub ReportsComeBackInTheTypedDataSets()
        Dim szSession As String = Nothing
        Dim iVersion As Integer
        Dim objLatest As LatestAvailableReports = Nothing
        Dim objHistory As ReportHistory = Nothing

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            ' Versions count up separately for each report name: Occupancy gets 1 and then 2,
            ' while Revenue starts its own count.
            Assert.Equal(0, objPms.cusrpt_UploadReport(szSession, "Occupancy", "first", "<report/>", iVersion).ExceptionCode)
            Assert.Equal(1, iVersion)
            objPms.cusrpt_UploadReport(szSession, "Occupancy", "second", "<report v='2'/>", iVersion)
            Assert.Equal(2, iVersion)
            objPms.cusrpt_UploadReport(szSession, "Revenue", "only", "<report/>", iVersion)

            Assert.Equal(0, objPms.cusrpt_GetLatestAvailableReports(szSession, objLatest).ExceptionCode)
            ' The latest list holds one row per report name, in name order, carrying the newest
            ' version and its comments.
            Assert.Equal({"Occupancy", "Revenue"}, objLatest.Report.Cast(Of LatestAvailableReports.ReportRow)().Select(Function(r) r.ReportName))
            Assert.Equal(2, objLatest.Report(0).Version)
            Assert.Equal("second", objLatest.Report(0).Comments)

            Assert.Equal(0, objPms.cusrpt_GetReportHistory(szSession, "Occupancy", 5, objHistory).ExceptionCode)
            ' History comes newest first and is capped by the limit of 5. History(1) is therefore
            ' version 1, which holds the comment "first".
            Assert.Equal({2, 1}, objHistory.History.Cast(Of ReportHistory.HistoryRow)().Select(Function(h) h.Version))
            Assert.Equal("first", objHistory.History(1).Comments)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingAPeriodOpensTheNext()
        Dim szSession As String = Nothing
        Dim objPeriods As cpmsint_GetPeriodList = Nothing
        Dim objClosed As cpmsfoh_ClosePeriod = Nothing

        Using objPms As BraleRoWebServicePortal = LoggedIn(szSession)
            objPms.pmsint_GetPeriodList(szSession, 0, CShort(enm_PeriodTypes.ppt_EndOfDay), objPeriods)
            ' The open day period is looked up rather than assumed, because another run of this
            ' test on the shared host may already have closed earlier periods.
            Dim objOpen As cpmsint_GetPeriodListItem = objPeriods.Periods.Single(Function(p) p.iStatus = enm_PeriodStatusFlags.psf_Open)

            Assert.Equal(0, objPms.pmsfoh_ClosePeriod(szSession, epmsfoh_ClosePeriodPeriodType.PeriodType_Day, objClosed).ExceptionCode)
            ' Closing the day must close the period that was open and open a new one whose ID is
            ' one higher.
            Assert.Equal(objOpen.iPeriodID, objClosed.ClosedPeriodID)
            Assert.Equal(objOpen.iPeriodID + 1, objClosed.NewPeriodID)

            objPms.pmsint_GetPeriodList(szSession, CInt(objOpen.iPeriodID), CShort(enm_PeriodTypes.ppt_EndOfDay), objPeriods)
            Assert.Equal(enm_PeriodStatusFlags.psf_Closed, objPeriods.Periods.Single().iStatus)
            ' After the day is closed, the end-of-shift period listed with 0 must still be open,
            ' so closing a day period does not close it.
            objPms.pmsint_GetPeriodList(szSession, 0, CShort(enm_PeriodTypes.ppt_EndOfShift), objPeriods)
            Assert.Equal(enm_PeriodStatusFlags.psf_Open, objPeriods.Periods.Single().iStatus)
        End Using
    End Sub

End Class
