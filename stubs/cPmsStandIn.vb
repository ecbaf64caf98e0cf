' LogIn is the only way to add a session ID, each other call first answers the refusal from
' BadSession for an ID it has not handed out, and LogOut removes the ID. Only rooms with a booking
' reference count as residents, so of the seeded rooms only 101 and 102 can be found for folio
' information or charged, and each posting takes the next number of one transaction counter shared
' by all rooms, which the folio balance then sums. Availability counts vacant rooms, of which only
' 103 is seeded, less the reservations not cancelled whose stay overlaps the asked dates, so one
' booking for a night fills that night until it is cancelled. The quoted rate is 80 times nights
' times rooms, with at least one of each, so two nights for one room quote 160. Reservations are
' numbered from BK3/1 upward, and closing a period marks the open one of that type closed and
' opens the next, so closing shift S1 opens S2 described as Shift 2.
Imports EposWebServices.Bralero

''' <summary>
''' Plain stand-in for the hotel PMS (rlxsoap.asmx), a whole host program that is not rebuilt here:
''' the operations that a till calls on Bralero.BraleRoWebServicePortal, over one site's rooms,
''' guests, folios, codes, periods, reservations and custom reports held in memory and seeded at
''' start. LogIn hands out the session ID that every other call must carry. ICP_CardTxn stands in
''' for card billing and always declines.
''' </summary>
Public Class cPmsStandIn

    Public Const SITE As String = "SITE1"
    Public Const OPERATOR_CODE As String = "POS"
    Public Const OPERATOR_PASSWORD As String = "secret"
    Public Const ERR_SESSION As Integer = 1001
    Public Const ERR_REFUSED As Integer = 2001
    Public Const NIGHTLY_RATE As Decimal = 80D

    Private Class cRoom
        Public RoomID As String
        Public RoomTypeCode As String
        Public Status As eGEN_RoomStatusItem_Status
        Public HKCode As Integer
        Public BookRef As String
        Public Guest As String()
        Public Arrival As Date
        Public Departure As Date
        Public Items As New List(Of cpmsbkg_RoomFolioItemsAndBalance_Item)
    End Class

    Private Class cReservation
        Public BookRef As String
        Public ProfileRef As String
        Public Arrival As Date
        Public Departure As Date
        Public Cancelled As Boolean
    End Class

    Private m_lstSessions As New List(Of String)
    Private m_lstRooms As New List(Of cRoom)
    Private m_lstAnalCodes As New List(Of cpmscfg_AnalList_AnalItem)
    Private m_lstPayTypes As New List(Of cpmscfg_PayTypeList_PayTypeItem)
    Private m_lstHKCodes As New List(Of cpmscfg_HKCodes_HKItem)
    Private m_lstPeriods As New List(Of cpmsint_GetPeriodListItem)
    Private m_dictProfiles As New Dictionary(Of String, String)
    Private m_lstReservations As New List(Of cReservation)
    Private m_dictLedgers As New Dictionary(Of String, Decimal) From {{"CITY", 0D}}
    Private m_dictZTotals As New Dictionary(Of String, Decimal)
    Private m_dictReports As New Dictionary(Of String, List(Of DataRow))
    Private m_objReportStore As New ReportHistory
    Private m_iTransID As Integer = 0

    Public Sub New()
        m_lstRooms.Add(New cRoom With {.RoomID = "101", .RoomTypeCode = "DBL", .Status = eGEN_RoomStatusItem_Status.Status_Occupied, .BookRef = "BK1/1", .Guest = {"Mrs", "Ann", "Smith"}, .Arrival = Date.Today.AddDays(-1), .Departure = Date.Today.AddDays(2)})
        m_lstRooms.Add(New cRoom With {.RoomID = "102", .RoomTypeCode = "SGL", .Status = eGEN_RoomStatusItem_Status.Status_Occupied, .BookRef = "BK2/1", .Guest = {"Mr", "Bob", "Jones"}, .Arrival = Date.Today, .Departure = Date.Today.AddDays(1)})
        m_lstRooms.Add(New cRoom With {.RoomID = "103", .RoomTypeCode = "DBL", .Status = eGEN_RoomStatusItem_Status.Status_Vacant, .HKCode = 3})
        m_lstRooms.Add(New cRoom With {.RoomID = "104", .RoomTypeCode = "DBL", .Status = eGEN_RoomStatusItem_Status.Status_OutOfService})

        m_lstAnalCodes.Add(New cpmscfg_AnalList_AnalItem With {.AnalCode = "BAR", .Description = "Bar", .GroupCode = "FB", .TaxRule = "S"})
        m_lstAnalCodes.Add(New cpmscfg_AnalList_AnalItem With {.AnalCode = "FOOD", .Description = "Restaurant", .GroupCode = "FB", .TaxRule = "S"})
        m_lstPayTypes.Add(New cpmscfg_PayTypeList_PayTypeItem With {.PayCode = "CASH", .Description = "Cash", .LedgerCode = "GL100"})
        m_lstPayTypes.Add(New cpmscfg_PayTypeList_PayTypeItem With {.PayCode = "CARD", .Description = "Card", .LedgerCode = "GL110", .CreditCardType = "VISA"})
        For Each szCode As String In {"Do nothing", "Freshen", "Partial clean", "Full clean"}
            m_lstHKCodes.Add(New cpmscfg_HKCodes_HKItem With {.iRoomStatusID = m_lstHKCodes.Count, .strDescription = szCode, .strDisplayCode = szCode.Substring(0, 2).ToUpper()})
        Next
        m_lstPeriods.Add(New cpmsint_GetPeriodListItem With {.strKey = "S1", .iPeriodType = enm_PeriodTypes.ppt_EndOfShift, .iPeriodTypeID = 0, .iPeriodID = 1, .strPeriodDescription = "Shift 1", .dtOpenPeriod = Date.Today.AddHours(6), .iStatus = enm_PeriodStatusFlags.psf_Open, .strOperatorCode = OPERATOR_CODE})
        m_lstPeriods.Add(New cpmsint_GetPeriodListItem With {.strKey = "D1", .iPeriodType = enm_PeriodTypes.ppt_EndOfDay, .iPeriodTypeID = 1, .iPeriodID = 1, .strPeriodDescription = "Day 1", .dtOpenPeriod = Date.Today, .iStatus = enm_PeriodStatusFlags.psf_Open, .strOperatorCode = OPERATOR_CODE})
    End Sub

    Private Function OK() As cResponse
        Return New cResponse With {.ExceptionCode = 0, .ExceptionDescription = ""}
    End Function

    Private Function Refused(ByVal szWhy As String) As cResponse
        Return New cResponse With {.ExceptionCode = ERR_REFUSED, .ExceptionDescription = szWhy}
    End Function

    ''' <summary>Nothing for a session that LogIn handed out, else the refusal to send back.</summary>
    Private Function BadSession(ByVal SessionID As String) As cResponse
        If m_lstSessions.Contains(SessionID) Then Return Nothing
        Return New cResponse With {.ExceptionCode = ERR_SESSION, .ExceptionDescription = "Session " & SessionID & " is not logged in"}
    End Function

    Private Function FindRoom(ByVal eMethod As Integer, ByVal szParameter As String) As cRoom
        ' A room is found by its booking's room reference, or else by its ID.
        Return m_lstRooms.FirstOrDefault(Function(r) If(eMethod = epmsbkg_RoomFolioInfoReq_RetrievalMethod.RetrievalMethod_Booking_RoomRef, r.BookRef, r.RoomID) = szParameter)
    End Function

    Private Function FreeRooms(ByVal dtArrival As Date, ByVal dtDeparture As Date) As Integer
        Dim iVacant As Integer = m_lstRooms.Where(Function(r) r.Status = eGEN_RoomStatusItem_Status.Status_Vacant).Count()
        Return iVacant - m_lstReservations.Where(Function(b) Not b.Cancelled AndAlso b.Arrival < dtDeparture AndAlso dtArrival < b.Departure).Count()
    End Function

    Public Function LogIn(ByVal SiteID As String, ByVal InterfaceID As Integer, ByVal OperatorCode As String, ByVal Password As String, ByRef SessionID As String) As cResponse
        If SiteID <> SITE OrElse OperatorCode <> OPERATOR_CODE OrElse Password <> OPERATOR_PASSWORD Then
            SessionID = ""
            Return Refused("Operator " & OperatorCode & " cannot log in to site " & SiteID)
        End If
        SessionID = Guid.NewGuid().ToString("N")
        m_lstSessions.Add(SessionID)
        Return OK()
    End Function

    Public Function LogOut(ByVal SessionID As String) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        m_lstSessions.Remove(SessionID)
        Return OK()
    End Function

    Public Function diag_SessionCount(ByVal SessionID As String, ByRef iResult As Integer) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        iResult = m_lstSessions.Count
        Return OK()
    End Function

    Public Function pmsint_GetRoomStatus(ByVal SessionID As String, ByVal RoomID As String, ByRef GetRoomStatus As cpmsint_GetRoomStatus) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        ' An empty room ID lists every room.
        GetRoomStatus = New cpmsint_GetRoomStatus With {.RoomStatus = m_lstRooms.Where(Function(r) String.IsNullOrEmpty(RoomID) OrElse r.RoomID = RoomID).Select(Function(r) _
            New cpmsint_GetRoomStatus_RoomStatusItem With {.RoomID = r.RoomID, .RoomDescription = "Room " & r.RoomID, .RoomTypeCode = r.RoomTypeCode, .SubGroupCode = "MAIN", .Status = r.Status, .HKStatus = CType(r.HKCode, eGEN_RoomStatusItem_HKStatus)}).ToArray()}
        Return If(GetRoomStatus.RoomStatus.Length = 0, Refused("Room " & RoomID & " not found"), OK())
    End Function

    Public Function pmsbkg_RoomFolioInfo(ByVal SessionID As String, ByVal RetrievalMethod As epmsbkg_RoomFolioInfoReq_RetrievalMethod, ByVal RetrievalParameter As String, ByRef RoomFolioInfo As cpmsbkg_RoomFolioInfo) As cResponse
        Dim objRoom As cRoom = FindRoom(RetrievalMethod, RetrievalParameter)

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objRoom Is Nothing OrElse objRoom.BookRef Is Nothing Then Return Refused("No resident found by " & RetrievalParameter)
        RoomFolioInfo = New cpmsbkg_RoomFolioInfo With {.InterfaceID = 1, .RoomBookRef = objRoom.BookRef, .RoomTypeCode = objRoom.RoomTypeCode, .PackageCode = "BB", .Arrival = objRoom.Arrival, .Departure = objRoom.Departure,
            .RoomFolioItems = {New cpmsbkg_RoomFolioInfo_FolioItem With {.Number = 1, .Salutation = objRoom.Guest(0), .Forename = objRoom.Guest(1), .Surname = objRoom.Guest(2), .PostsAllowed = 1}},
            .RoomShiftAllowanceItems = New cpmsbkg_RoomFolioInfo_ShiftAllowItem() {}}
        Return OK()
    End Function

    Public Function pmsint_GetResidents(ByVal SessionID As String, ByRef GetResidents As cpmsint_GetResidents) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        GetResidents = New cpmsint_GetResidents With {.Residents = m_lstRooms.Where(Function(r) r.BookRef IsNot Nothing).Select(Function(r) _
            New cpmsint_GetResidents_ResidentItem With {.RoomID = r.RoomID, .BookRefRoomRef = r.BookRef, .BookRef = r.BookRef.Split("/"c)(0), .Salutation = r.Guest(0), .Forename = r.Guest(1), .Surname = r.Guest(2), .RoomType = r.RoomTypeCode, .Package = "BB", .Arrival = r.Arrival, .Departure = r.Departure, .Adults = 1}).ToArray()}
        Return OK()
    End Function

    Public Function pmschg_RoomFreePosting(ByVal SessionID As String, ByVal PostingMethod As epmsbkg_RoomFreePostingMethod, ByVal PostingParameter As String, ByVal FolioID As Integer, ByVal AnalCode As String, ByVal Description As String, ByVal Quantity As Integer, ByVal GrossTotal As Decimal, ByVal ShiftNo As Integer) As cResponse
        Dim objRoom As cRoom = FindRoom(PostingMethod, PostingParameter)

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objRoom Is Nothing OrElse objRoom.BookRef Is Nothing Then Return Refused("No resident to charge by " & PostingParameter)
        If Not m_lstAnalCodes.Any(Function(a) a.AnalCode = AnalCode) Then Return Refused("Analysis code " & AnalCode & " not found")
        m_iTransID += 1
        objRoom.Items.Add(New cpmsbkg_RoomFolioItemsAndBalance_Item With {.iTransID = m_iTransID, .strSourceSiteID = SITE, .dtTimestamp = Date.Now, .dtForDate = Date.Today, .strSystemArea = "POS", .strOperatorCode = OPERATOR_CODE,
            .strAnalCode = AnalCode, .strBookRef = objRoom.BookRef, .strRoomID = objRoom.RoomID, .iFolioID = FolioID, .strDescription = Description, .dQuantity = Quantity, .cGrossTotal = GrossTotal,
            .cGrossPerUnit = If(Quantity = 0, GrossTotal, GrossTotal / Quantity), .iParam1 = ShiftNo})
        Return OK()
    End Function

    Public Function pmsbkg_RoomFolioItemsAndBalance(ByVal SessionID As String, ByVal RoomID As String, ByVal FolioID As Integer, ByVal ItemFormat As Integer, ByRef RoomFolioItemsAndBalance As cpmsbkg_RoomFolioItemsAndBalance) As cResponse
        Dim objRoom As cRoom = FindRoom(epmsbkg_RoomFolioInfoReq_RetrievalMethod.RetrievalMethod_RoomID, RoomID)
        Dim arrItems() As cpmsbkg_RoomFolioItemsAndBalance_Item

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objRoom Is Nothing Then Return Refused("Room " & RoomID & " not found")
        ' Folio 0 takes every folio of the room.
        arrItems = objRoom.Items.Where(Function(i) FolioID = 0 OrElse i.iFolioID = FolioID).ToArray()
        RoomFolioItemsAndBalance = New cpmsbkg_RoomFolioItemsAndBalance With {.Items = arrItems, .Balance = arrItems.Sum(Function(i) i.cGrossTotal)}
        Return OK()
    End Function

    Public Function pmschg_LedgerFreePosting(ByVal SessionID As String, ByVal AccountCode As String, ByVal LineItems As cpmschg_LedgerPosting) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If Not m_dictLedgers.ContainsKey(AccountCode) Then Return Refused("Ledger account " & AccountCode & " not found")
        If LineItems Is Nothing OrElse LineItems.LedgerItems Is Nothing OrElse LineItems.LedgerItems.Length = 0 Then Return Refused("No ledger items")
        If LineItems.LedgerItems.Any(Function(l) Not m_lstAnalCodes.Any(Function(a) a.AnalCode = l.AnalCode)) Then Return Refused("A ledger item has an unknown analysis code")
        m_dictLedgers(AccountCode) += LineItems.LedgerItems.Sum(Function(l) l.GrossTotal)
        Return New cResponse With {.ExceptionCode = 0, .ExceptionDescription = "Account " & AccountCode & " balance " & m_dictLedgers(AccountCode).ToString("0.00")}
    End Function

    ''' <summary>Adds a Z posting to the running total of its code, and answers that total.</summary>
    Private Function ZPosting(ByVal szCode As String, ByVal Amount As Decimal) As cResponse
        If Not m_dictZTotals.ContainsKey(szCode) Then m_dictZTotals(szCode) = 0D
        m_dictZTotals(szCode) += Amount
        Return New cResponse With {.ExceptionCode = 0, .ExceptionDescription = szCode & " total " & m_dictZTotals(szCode).ToString("0.00")}
    End Function

    Public Function pmsped_SalesZPostingV2(ByVal SessionID As String, ByVal AnalCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If Not m_lstAnalCodes.Any(Function(a) a.AnalCode = AnalCode) Then Return Refused("Analysis code " & AnalCode & " not found")
        Return ZPosting("Sales " & AnalCode, Amount)
    End Function

    Public Function pmsped_PaymentZPostingV2(ByVal SessionID As String, ByVal PayTypeCode As String, ByVal Amount As Decimal, ByVal Description As String, ByVal UserTag1 As String, ByVal UserTag2 As String) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If Not m_lstPayTypes.Any(Function(p) p.PayCode = PayTypeCode) Then Return Refused("Pay type " & PayTypeCode & " not found")
        Return ZPosting("Payment " & PayTypeCode, Amount)
    End Function

    Public Function pmscfg_AnalList(ByVal SessionID As String, ByRef AnalysisCodeList As cpmscfg_AnalList) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        AnalysisCodeList = New cpmscfg_AnalList With {.AnalCodes = m_lstAnalCodes.ToArray()}
        Return OK()
    End Function

    Public Function pmscfg_PayTypeList(ByVal SessionID As String, ByRef PayTypeList As cpmscfg_PayTypeList) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        PayTypeList = New cpmscfg_PayTypeList With {.PayCodes = m_lstPayTypes.ToArray()}
        Return OK()
    End Function

    Public Function pmscfg_HouseKeepingCodes(ByVal SessionID As String, ByRef HouseKeepingCodes As cpmscfg_HouseKeepingCodes) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        HouseKeepingCodes = New cpmscfg_HouseKeepingCodes With {.HouseKeepingCodes = m_lstHKCodes.ToArray()}
        Return OK()
    End Function

    Public Function pmsbkg_SetHouseKeepingCode(ByVal SessionID As String, ByVal RoomID As String, ByVal HouseKeepingCode As Integer) As cResponse
        Dim objRoom As cRoom = FindRoom(epmsbkg_RoomFolioInfoReq_RetrievalMethod.RetrievalMethod_RoomID, RoomID)

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objRoom Is Nothing Then Return Refused("Room " & RoomID & " not found")
        If Not m_lstHKCodes.Any(Function(h) h.iRoomStatusID = HouseKeepingCode) Then Return Refused("Housekeeping code " & HouseKeepingCode & " not found")
        objRoom.HKCode = HouseKeepingCode
        Return OK()
    End Function

    Public Function pmsavl_CheckAvailability(ByVal SessionID As String, ByVal Sites() As String, ByVal ArrivalDate As Date, ByRef Nights As Integer, ByVal PAXConfigurations() As cPAXConfiguration, ByVal PromotionalCode As String, ByRef Availability As cpmsavl_CheckAvailability) As cResponse
        Dim iRooms As Integer
        Dim iNights As Integer = Math.Max(Nights, 1)

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        iRooms = Math.Max(If(PAXConfigurations, New cPAXConfiguration() {}).Sum(Function(p) p.Rooms), 1)
        Nights = iNights
        Availability = New cpmsavl_CheckAvailability With {.Availability = If(Sites, New String() {}).Select(Function(s) New cpmsavl_CheckAvailability_SiteAvailabilityItem With {
            .SiteID = s, .Available = (s = SITE AndAlso FreeRooms(ArrivalDate.Date, ArrivalDate.Date.AddDays(iNights)) >= iRooms), .Rate = NIGHTLY_RATE * iNights * iRooms}).ToArray()}
        Return OK()
    End Function

    Public Function pmsres_CreateNewProfile(ByVal SessionID As String, ByVal strSalutation As String, ByVal strForename As String, ByVal strSurname As String, ByVal dtDateOfBirth As Date, ByVal strEmail As String, ByVal strGender As String, ByVal strStreetAddress As String, ByVal strAreaAddress As String, ByVal strTown As String, ByVal strPostcode As String, ByVal strCounty As String, ByVal strCountry As String, ByVal strTelNumber As String, ByVal strFaxNumber As String, ByVal strNationality As String, ByVal strLanguage As String, ByVal strPassword As String, ByRef CreateProfile As cpmsres_CreateNewProfile) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If String.IsNullOrEmpty(strSurname) Then Return Refused("A profile needs a surname")
        CreateProfile = New cpmsres_CreateNewProfile With {.ProfileRef = "P" & (m_dictProfiles.Count + 1).ToString("0000")}
        m_dictProfiles(CreateProfile.ProfileRef) = strPassword
        Return OK()
    End Function

    Public Function pmsres_CreateReservation(ByVal SessionID As String, ByVal strProfileRef As String, ByVal dtArrivalDate As Date, ByVal dtDepartureDate As Date, ByVal strPackageCode As String, ByVal strRoomTypeCode As String, ByVal iNumAdults As Integer, ByVal iNumChildren As Integer, ByVal iNumInfants As Integer, ByVal strGuaranteeType As String, ByVal iGuaranteeNumber As String, ByVal dtCardIssue As Date, ByVal dtCardExpiry As Date, ByVal strIssueNumber As String, ByVal strAuthoriseCode As String, ByVal strSecurityNumber As String, ByRef CreateReservation As cpmsres_CreateReservation) As cResponse
        Dim objBooking As cReservation

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If Not m_dictProfiles.ContainsKey(If(strProfileRef, "")) Then Return Refused("Profile " & strProfileRef & " not found")
        If dtDepartureDate.Date <= dtArrivalDate.Date Then Return Refused("Departure must follow arrival")
        If FreeRooms(dtArrivalDate.Date, dtDepartureDate.Date) < 1 Then Return Refused("No room available")
        objBooking = New cReservation With {.BookRef = "BK" & (m_lstReservations.Count + 3) & "/1", .ProfileRef = strProfileRef, .Arrival = dtArrivalDate.Date, .Departure = dtDepartureDate.Date}
        m_lstReservations.Add(objBooking)
        CreateReservation = New cpmsres_CreateReservation With {.BookRefRoomRef = objBooking.BookRef}
        Return OK()
    End Function

    Public Function pmsres_CancelReservation(ByVal SessionID As String, ByVal strBookRef As String, ByVal strProfileRef As String, ByVal strPassword As String, ByRef CancelReservation As cpmsres_CancelReservation) As cResponse
        Dim objBooking As cReservation = m_lstReservations.FirstOrDefault(Function(b) b.BookRef = strBookRef AndAlso b.ProfileRef = strProfileRef AndAlso Not b.Cancelled)

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objBooking Is Nothing Then Return Refused("Booking " & strBookRef & " not found")
        If m_dictProfiles(strProfileRef) <> strPassword Then Return Refused("Password does not match profile " & strProfileRef)
        objBooking.Cancelled = True
        CancelReservation = New cpmsres_CancelReservation With {.CancelReference = "CX" & strBookRef}
        Return OK()
    End Function

    ''' <summary>Card billing is not rebuilt here: a complete request is declined, an incomplete one is sent back with the missing field.</summary>
    Public Function ICP_CardTxn(ByVal SessionID As String, ByVal objICP_CardTxnRequest As cICP_CardTxnRequest, ByRef objICP_CardTxnResponse As cICP_CardTxnResponse) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objICP_CardTxnRequest Is Nothing OrElse objICP_CardTxnRequest.TRecord Is Nothing OrElse String.IsNullOrEmpty(objICP_CardTxnRequest.TRecord.Pan) Then
            objICP_CardTxnResponse = New cICP_CardTxnResponse With {.iValidationCode = enmCardTxnValidationCodes.eacMissingField, .ErrorMsg = "TRecord.Pan is missing", .TransactionResult = enmTransactionResult.Rejected}
        Else
            objICP_CardTxnResponse = New cICP_CardTxnResponse With {.iValidationCode = enmCardTxnValidationCodes.eacNoError, .ResultDateTime = Date.Now, .AuthResult = enmAuthResult.Declined, .AuthResultString = "Declined",
                                                                   .TransactionResult = enmTransactionResult.Rejected, .TransactionResultString = "Rejected", .ErrorMsg = "Card billing is not available from here"}
        End If
        Return OK()
    End Function

    Public Function cusrpt_UploadReport(ByVal SessionID As String, ByVal reportName As String, ByVal comments As String, ByVal reportXML As String, ByRef newVersion As Integer) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If String.IsNullOrEmpty(reportName) OrElse String.IsNullOrEmpty(reportXML) Then Return Refused("A report needs a name and its XML")
        If Not m_dictReports.ContainsKey(reportName) Then m_dictReports(reportName) = New List(Of DataRow)
        newVersion = m_dictReports(reportName).Count + 1
        m_dictReports(reportName).Add(m_objReportStore.History.AddHistoryRow(newVersion, Date.Now, comments))
        Return OK()
    End Function

    Public Function cusrpt_GetLatestAvailableReports(ByVal SessionID As String, ByRef Reports As LatestAvailableReports) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        Reports = New LatestAvailableReports
        For Each objReport As KeyValuePair(Of String, List(Of DataRow)) In m_dictReports
            Dim objLatest As ReportHistory.HistoryRow = CType(objReport.Value.Last(), ReportHistory.HistoryRow)
            Reports.Report.AddReportRow(objReport.Key, SITE, objReport.Key & " (custom report)", objLatest.Version, objLatest.CreationDate, objLatest.Comments)
        Next
        Return OK()
    End Function

    Public Function cusrpt_GetReportHistory(ByVal SessionID As String, ByVal reportName As String, ByVal numberOfVersions As Integer, ByRef reportHistory As ReportHistory) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If Not m_dictReports.ContainsKey(If(reportName, "")) Then Return Refused("Report " & reportName & " not found")
        reportHistory = New ReportHistory
        ' Newest first, up to the number of versions asked for.
        For Each objRow As ReportHistory.HistoryRow In m_dictReports(reportName).AsEnumerable().Reverse().Take(numberOfVersions)
            reportHistory.History.AddHistoryRow(objRow.Version, objRow.CreationDate, objRow.Comments)
        Next
        Return OK()
    End Function

    Public Function pmsint_GetPeriodList(ByVal SessionID As String, ByVal iPeriodID As Integer, ByVal enmPeriodType As Short, ByRef GetPeriodList As cpmsint_GetPeriodList) As cResponse
        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        ' A period ID of 0 lists every period of the type.
        GetPeriodList = New cpmsint_GetPeriodList With {.Periods = m_lstPeriods.Where(Function(p) p.iPeriodType = enmPeriodType AndAlso (iPeriodID = 0 OrElse p.iPeriodID = iPeriodID)).ToArray()}
        Return OK()
    End Function

    Public Function pmsfoh_ClosePeriod(ByVal SessionID As String, ByVal PeriodType As epmsfoh_ClosePeriodPeriodType, ByRef ClosePeriod As cpmsfoh_ClosePeriod) As cResponse
        Dim objOpen As cpmsint_GetPeriodListItem = m_lstPeriods.FirstOrDefault(Function(p) p.iPeriodType = PeriodType AndAlso p.iStatus = enm_PeriodStatusFlags.psf_Open)
        Dim objNew As cpmsint_GetPeriodListItem

        If BadSession(SessionID) IsNot Nothing Then Return BadSession(SessionID)
        If objOpen Is Nothing Then Return Refused("No open period of type " & PeriodType.ToString())
        objOpen.iStatus = enm_PeriodStatusFlags.psf_Closed
        objOpen.dtClosePeriod = Date.Now
        objNew = New cpmsint_GetPeriodListItem With {.strKey = objOpen.strKey.Substring(0, 1) & (objOpen.iPeriodID + 1), .iPeriodType = objOpen.iPeriodType, .iPeriodTypeID = objOpen.iPeriodTypeID, .iPeriodID = objOpen.iPeriodID + 1,
                                                     .strPeriodDescription = objOpen.strPeriodDescription.Split(" "c)(0) & " " & (objOpen.iPeriodID + 1), .dtOpenPeriod = Date.Now, .iStatus = enm_PeriodStatusFlags.psf_Open, .strOperatorCode = OPERATOR_CODE}
        m_lstPeriods.Add(objNew)
        ClosePeriod = New cpmsfoh_ClosePeriod With {.ClosedPeriodID = CInt(objOpen.iPeriodID), .NewPeriodID = CInt(objNew.iPeriodID)}
        Return OK()
    End Function

End Class
