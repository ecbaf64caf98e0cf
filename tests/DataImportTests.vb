Imports EposWebServices.EposDataImport

''' <summary>
''' Exercises the data-import client against the host in the shared fixture. xUnit gives every test
''' in this class the same cStandInFixture, so anything the host keeps between calls is seen by
''' later tests. That is why several checks compare with a value read earlier in the same test
''' instead of with a fixed number.
''' </summary>
Public Class DataImportTests
    Implements IClassFixture(Of cStandInFixture)

    ''' <summary>
    ''' Supplied by xUnit through the constructor; only its URL and Host are read.
    ''' </summary>
    Private ReadOnly m_objStandIns As cStandInFixture

    Public Sub New(ByVal objStandIns As cStandInFixture)
        m_objStandIns = objStandIns
    End Sub

    Private Function NewRequests() As cEPOSDataImportRequests
        ' Every test disposes its client through Using, so each test works with a fresh client and
        ' client-side settings do not carry over between tests.
        Return New cEPOSDataImportRequests With {.WebServiceURL = m_objStandIns.URL, .WebServiceTimeout = 10000}
    End Function

    <Fact>
    Public Sub TestWebServiceAtAnAddress()
        ' The client's own address is a free port with nothing listening, while TestWebService is
        ' handed the fixture URL. These assertions can only pass if the call goes to the address
        ' it is given.
        Using objRequests As New cEPOSDataImportRequests With {.WebServiceURL = "http://127.0.0.1:" & cSoapHost.FreePort(), .WebServiceTimeout = 10000}
            ' These codes and credentials equal the cStandInBase constants, so FillServiceTest
            ' leaves every error at its default and marks the credentials valid.
            Dim objResult As cServiceTestResult = objRequests.TestWebService(m_objStandIns.URL, 1, "DEMO", "LOC1", "webuser", "webpass")
            Assert.Equal(cDataImportStandIn.VERSION, objResult.m_szVersion)
            Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eCompanyError)
            Assert.True(objResult.m_bWebServiceCredentialsValid)

            ' LOC9 fails IsLocation, so m_eLocationError becomes 1 (eError). The password no
            ' longer matches WEB_PASS, so the credentials flag is False, while the company check
            ' still passes.
            objResult = objRequests.TestWebService(m_objStandIns.URL, 1, "DEMO", "LOC9", "webuser", "nope")
            Assert.Equal(eNumErrorStatus.eError, objResult.m_eLocationError)
            Assert.False(objResult.m_bWebServiceCredentialsValid)
        End Using
    End Sub

    <Fact>
    Public Sub CompanyStatus()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            Assert.Equal(eNumCompanyResult.eCompanyOK, objRequests.CompanyStatus("DEMO").eStatus)
            Assert.Equal(eNumCompanyResult.eCompanyDoesNotExist, objRequests.CompanyStatus("NOPE").eStatus)
        End Using
    End Sub

    <Fact>
    Public Sub PreSalesBookingLeavesTheOpenListOnceFinalised()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            Dim objResult As cPreSalesBookingResult = Nothing
            ' objResult starts as Nothing and is read afterwards, so the call fills it through the
            ' parameter.
            Dim arrHeaders() As cPreSalesHeader = objRequests.GetPreSalesBookings("DEMO", "LOC1", 1, Date.Today, objResult)
            Dim arrLines() As cPreSalesDetail

            Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eErrorCode)
            Assert.Equal({"B100", "B101"}, arrHeaders.Select(Function(h) h.m_szBookingRef))

            ' Fetching the detail for B100 takes it off the open list, as the next request shows;
            ' fetching it again returns Nothing with eError.
            arrLines = objRequests.GetPreSalesBookingDetail("DEMO", "LOC1", 1, 7, "B100", objResult)
            Assert.Equal(2, objResult.m_iDetailsAdded)
            ' The two detail lines together are worth 20.
            Assert.Equal(20, arrLines.Sum(Function(l) l.m_dTotalValue))
            Assert.Equal({"B101"}, objRequests.GetPreSalesBookings("DEMO", "LOC1", 1, Date.Today, objResult).Select(Function(h) h.m_szBookingRef))

            Assert.Null(objRequests.GetPreSalesBookingDetail("DEMO", "LOC1", 1, 7, "B100", objResult))
            Assert.Equal(eNumErrorStatus.eError, objResult.m_eErrorCode)
        End Using
    End Sub

    <Fact>
    Public Sub UploadsAreKeptAndAnsweredFromWhatWasReceived()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            ' 12 characters of text plus CR and LF give the 14 bytes that the messages report.
            Dim arrSales() As Byte = Text.Encoding.ASCII.GetBytes("SALE,1,12.50" & vbCrLf)
            Dim arrJournal() As Byte = Text.Encoding.ASCII.GetBytes("line one" & vbCrLf & "line two" & vbCrLf & "line three" & vbCrLf)

            ' After an upload with the flag True the host holds 14 bytes. The following upload of
            ' the same file with False brings that to 14 + 14 = 28.
            Assert.EndsWith("14 bytes received, 14 held", objRequests.ReceivePosLinkFile("DEMO", "LOC1", 1, 1, 6, 2026, "S0106.txt", arrSales, arrSales.Length, True, 42).m_szMessage)
            Assert.EndsWith("14 bytes received, 28 held", objRequests.ReceivePosLinkFile("DEMO", "LOC1", 1, 1, 6, 2026, "S0106.txt", arrSales, arrSales.Length, False, 42).m_szMessage)
            ' A resend reports 14 held, which is the resent bytes alone rather than 28 + 14.
            Assert.EndsWith("14 held", objRequests.ReSendSales("DEMO", "LOC1", 1, 1, 6, 2026, "S0106.txt", arrSales, arrSales.Length).m_szMessage)
            ' A declared length of 99 against a 14-byte buffer is refused; the true length is
            ' accepted.
            Assert.Equal(eNumErrorStatus.eError, objRequests.ReceivePosLinkTransaction("DEMO", "LOC1", 1, 1, 6, 2026, "T1.txt", arrSales, 99, "INST1").m_eErrorCode)
            Assert.Equal(eNumErrorStatus.eNOError, objRequests.ReceivePosLinkTransaction("DEMO", "LOC1", 1, 1, 6, 2026, "T1.txt", arrSales, arrSales.Length, "INST1").m_eErrorCode)
            Assert.Equal(eNumErrorStatus.eNOError, objRequests.ReceivePosLinkJournal("DEMO", "LOC1", 1, 1, 6, 2026, "J0106.txt", arrJournal, arrJournal.Length, True).m_eErrorCode)
            ' The journal has three lines, each ending in CR LF. The final terminator does not add
            ' an empty fourth line, so the count adjustment is 3.
            Assert.Equal(3, objRequests.ReceivePosLinkDatabaseJournal("DEMO", "LOC1", 1, 1, 6, 2026, "J0106.txt", arrJournal, arrJournal.Length, True, Nothing, Nothing).m_lRCountAdjust)
            ' With the location left empty, the answer is this fixed text rather than a byte
            ' count.
            Assert.Equal("No Location Code Setup", objRequests.ReceivePosLinkFile("DEMO", "", 1, 1, 6, 2026, "S0106.txt", arrSales, arrSales.Length, True, 42).m_szMessage)
        End Using
    End Sub

    <Fact>
    Public Sub AddWastageAssignsTheNextNumber()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            Dim arrRows() As cPosLinkWastageRow = {New cPosLinkWastageRow With {.m_szType = "PLU", .m_lOffset = 12, .m_lQty = 2, .m_dTotalVal = 7.5}}
            ' Passing 0 as the wastage number asks for a new one; a second identical call gets the
            ' number after it.
            Dim objFirst As cPosLinkWastageResult = objRequests.AddWastage("DEMO", "LOC1", 1, 0, 1, 6, 2026, arrRows, "dropped")
            Dim objSecond As cPosLinkWastageResult = objRequests.AddWastage("DEMO", "LOC1", 1, 0, 1, 6, 2026, arrRows, "dropped")

            Assert.False(objFirst.m_bError)
            Assert.Equal(objFirst.m_lWastageNo + 1, objSecond.m_lWastageNo)
            ' Passing an existing number gets that same number back instead of a new one.
            Assert.Equal(objFirst.m_lWastageNo, objRequests.AddWastage("DEMO", "LOC1", 1, objFirst.m_lWastageNo, 1, 6, 2026, arrRows, "").m_lWastageNo)
            ' The message starts with the row count, then the row's 7.5 total written with two
            ' decimals.
            Assert.StartsWith("1 rows kept, 7.50", objFirst.m_szError)
        End Using
    End Sub

    <Fact>
    Public Sub ClockOnAndOffWithHoursWorked()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            ' 09:00 today. Logging off 7.5 hours later, at 16:30, yields 7.5 hours worked.
            Dim dtOn As Date = Date.Today.AddHours(9)
            Dim objRec As cTimeAttendanceRec = objRequests.TaLogonLogoff("DEMO", "LOC1", 55, eTAMode.eLogon, 1, "E55", 9.5, dtOn, True)

            Assert.Equal(eLogonLogOffType.eLogedOn, objRec.m_eCurrentType)
            Assert.Contains(55L, objRequests.GetTaLoggedOnRecords("DEMO", "LOC1").Select(Function(r) r.m_lClerkID))
            ' eStatusOnly reports the current state without logging the clerk on or off.
            Assert.Equal(eLogonLogOffType.eLogedOn, objRequests.TaLogonLogoff("DEMO", "LOC1", 55, eTAMode.eStatusOnly, 1, "E55", 9.5, dtOn, False).m_eCurrentType)

            objRec = objRequests.TaLogonLogoff("DEMO", "LOC1", 55, eTAMode.eLogoff, 1, "E55", 9.5, dtOn.AddHours(7.5), True)
            Assert.Equal(eLogonLogOffType.eLogedOff, objRec.m_eCurrentType)
            Assert.Equal(7.5, objRec.m_dHoursWorked)
            Assert.DoesNotContain(55L, objRequests.GetTaLoggedOnRecords("DEMO", "LOC1").Select(Function(r) r.m_lClerkID))
            ' A second logoff for a clerk who is no longer logged on is answered with eError.
            Assert.Equal(eLogonLogOffType.eError, objRequests.TaLogonLogoff("DEMO", "LOC1", 55, eTAMode.eLogoff, 1, "E55", 9.5, dtOn, True).m_eCurrentType)
        End Using
    End Sub

    <Fact>
    Public Sub ThirdPartyLoyaltyPostedOnce()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            Assert.Equal(eNumErrorStatus.eNOError, objRequests.ProcessLANREVIALoyalty("DEMO", "LOC1", 1, "SITE1", "T900", Date.Now, "C123", False, 12.5).m_eNumErrorStatus)
            ' The same site, transaction and card posted again is refused. The third call differs
            ' only in the Boolean and is accepted.
            Assert.Equal(eNumErrorStatus.eError, objRequests.ProcessLANREVIALoyalty("DEMO", "LOC1", 1, "SITE1", "T900", Date.Now, "C123", False, 12.5).m_eNumErrorStatus)
            Assert.Equal(eNumErrorStatus.eNOError, objRequests.ProcessLANREVIALoyalty("DEMO", "LOC1", 1, "SITE1", "T900", Date.Now, "C123", True, 12.5).m_eNumErrorStatus)
        End Using
    End Sub

    <Fact>
    Public Sub EndTheSessionGivesTheNextNumberAndCountsTills()
        Using objRequests As cEPOSDataImportRequests = NewRequests()
            ' Three tills in the comma list are counted as three updated sessions, and the next
            ' call takes the following session number.
            Dim objFirst As EOS_RESULT = objRequests.EndTheSession("DEMO", "LOC1", "1,2,3", Date.Today)
            Dim objSecond As EOS_RESULT = objRequests.EndTheSession("DEMO", "LOC1", "2", Date.Today)

            Assert.Equal(3, objFirst.lUpdatedSessions)
            Assert.Equal(objFirst.lSessionNoUsed + 1, objSecond.lSessionNoUsed)
            ' An unknown location fails with eError; an empty company code is answered with a
            ' fixed text.
            Assert.Equal(eNumErrorStatus.eError, objRequests.EndTheSession("DEMO", "LOC9", "1", Date.Today).eError)
            Assert.Equal("No Company Code Setup", objRequests.EndTheSession("", "LOC1", "1", Date.Today).szErrorText)
        End Using
    End Sub

End Class
