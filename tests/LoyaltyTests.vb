Imports EposWebServices.LoyaltyWebService

''' <summary>
''' Exercises cLoyaltyRequests against the shared fixture host. This includes failover to a backup
''' address and cServiceBase.InterNetCommsOK, which is read through the class rather than an
''' instance, so one value serves every client.
''' </summary>
Public Class LoyaltyTests
    Implements IClassFixture(Of cStandInFixture)

    Private ReadOnly m_objStandIns As cStandInFixture

    Public Sub New(ByVal objStandIns As cStandInFixture)
        m_objStandIns = objStandIns
    End Sub

    Private Function NewRequests() As cLoyaltyRequests
        Return New cLoyaltyRequests With {.WebServiceURL = m_objStandIns.URL, .WebServiceTimeout = 10000}
    End Function

    <Fact>
    Public Sub TestWebServiceAndCheckCompanyCode()
        Using objRequests As cLoyaltyRequests = NewRequests()
            Assert.True(System.Net.ServicePointManager.CertificatePolicy.CheckValidationResult(Nothing, Nothing, Nothing, -2146762487))
            ' An empty company code is refused.
            Assert.False(objRequests.CheckCompanyCode(""))
            Dim objResult As cServiceTestResult = objRequests.TestWebService(m_objStandIns.URL, "DEMO", "LOC1", 1, "webuser", "webpass")
            Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eCompanyError)
            Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eLocationError)
            Assert.True(objResult.m_bWebServiceCredentialsValid)
            Assert.Equal(cLoyaltyStandIn.VERSION, objResult.m_szVersion)

            ' An unknown company and a wrong password both fail their checks in the same answer.
            objResult = objRequests.TestWebService(m_objStandIns.URL, "NOPE", "LOC1", 1, "webuser", "wrong")
            Assert.Equal(eNumErrorStatus.eError, objResult.m_eCompanyError)
            Assert.False(objResult.m_bWebServiceCredentialsValid)

            Assert.True(objRequests.CheckCompanyCode("DEMO"))
            Assert.False(objRequests.CheckCompanyCode("NOPE"))
        End Using
    End Sub

    <Fact>
    Public Sub TestWebServiceAtNoServerAnswersAnError()
        Using objRequests As cLoyaltyRequests = NewRequests()
            ' Nothing listens on a fresh free port. The failure is reported in the company error
            ' fields and clears the shared comms flag.
            Dim objResult As cServiceTestResult = objRequests.TestWebService("http://127.0.0.1:" & cSoapHost.FreePort(), "DEMO", "LOC1", 1, "webuser", "webpass")
            Assert.Equal(eNumErrorStatus.eError, objResult.m_eCompanyError)
            Assert.NotEmpty(objResult.m_szCompanyError)
            Assert.False(cServiceBase.InterNetCommsOK)
        End Using
    End Sub

    <Fact>
    Public Sub GetCardNoDropsLeadingZerosOnlyWhenAsked()
        ' No server is needed, since GetCardNo only reworks the string.
        Dim objRequests As New cLoyaltyRequests

        Assert.Equal("0001020", objRequests.GetCardNo("0001020"))
        objRequests.LoyaltyIgnoreLeadingZeros = True
        ' With the setting on, only the leading zeros go; the inner 0 of 1020 stays.
        Assert.Equal("1020", objRequests.GetCardNo("0001020"))
        ' A code of all zeros and Nothing both become an empty string.
        Assert.Equal("", objRequests.GetCardNo("0000"))
        Assert.Equal("", objRequests.GetCardNo(Nothing))
    End Sub

    <Fact>
    Public Sub SchemesRangesAndCardPages()
        Using objRequests As cLoyaltyRequests = NewRequests()
            Dim objSchemes As SmallSchemeReturnStruct = objRequests.GetAllSchemeRecords("DEMO")
            Dim objRanges As SmallLoyaltyCardRangeStruct = objRequests.GetAllLoyaltyCardRangeRecords("DEMO", "LOC1", 1)
            ' The second argument is the ID to start after. Starting after 1 drops exactly the
            ' first card of the full list.
            Dim objFirst As SmallCardReturnStruct = objRequests.GetAllCardRecords("DEMO", 0)
            Dim objAfter As SmallCardReturnStruct = objRequests.GetAllCardRecords("DEMO", 1)

            Assert.Equal({"Gold", "Silver"}, objSchemes.arrSchemes.Select(Function(s) s.Description))
            ' The first range starts at card 1000.
            Assert.Equal(1000, objRanges.arrCardRanges(0).CardFrom)
            ' The first page already holds every card, so bEOF is set.
            Assert.True(objFirst.bEOF)
            Assert.Equal(objFirst.arrCards.Skip(1).Select(Function(c) c.lID), objAfter.arrCards.Select(Function(c) c.lID))
            Assert.True(objRequests.GetAllSchemeRecords("NOPE").bError)
        End Using
    End Sub

    <Fact>
    Public Sub SearchFieldsAndCustomerSearch()
        Using objRequests As cLoyaltyRequests = NewRequests()
            Dim arrFields() As cSearchOptions = objRequests.GetSearchFields("DEMO", "LOC1", 1)
            ' Single fails the test if either field is missing or listed twice.
            Dim objSurname As cSearchOptions = arrFields.Single(Function(f) f.m_szFieldName = "Surname")
            Dim objPostCode As cSearchOptions = arrFields.Single(Function(f) f.m_szFieldName = "PostCode")

            objSurname.m_szSearchVal = "smith"
            ' The lower-case surname matches two customers.
            Assert.Equal({"Ann", "Cara"}, objRequests.CustomerSearch("DEMO", "LOC1", 1, {objSurname}).Select(Function(c) c.m_szForename))
            objPostCode.m_szSearchVal = "AB1"
            ' Adding a postcode narrows the match to one card, so every criterion given must
            ' match.
            Assert.Equal({"1001"}, objRequests.CustomerSearch("DEMO", "LOC1", 1, {objSurname, objPostCode}).Select(Function(c) c.m_szCardNo))
        End Using
    End Sub

    <Fact>
    Public Sub PointsAreGainedAndUsedNotPastTheBalance()
        Using objRequests As cLoyaltyRequests = NewRequests()
            Dim lBefore As Long
            Dim objRedeem As RedeemStruct

            ' With leading zeros ignored, 001002, 1002 and 0001002 all reach the same card.
            objRequests.LoyaltyIgnoreLeadingZeros = True
            ' Read first, so the final check is relative to whatever earlier calls left on the
            ' card.
            lBefore = objRequests.PosLinkGetCardDetails("DEMO", "LOC1", 1, "001002", 1, 6, 2026, False).CustomerDetails.LoyaltyPoints

            objRedeem = objRequests.PosLinkGainPoints("DEMO", "LOC1", "001002", 12.5, 3, 1, 6, 2026, 0, False)
            ' A spend of 12.5, with 3 as the next argument, earns 28 points.
            Assert.Equal(28, objRedeem.lPointsGained)
            objRedeem = objRequests.PosLinkUsePoints("DEMO", "1002", 1.0, 1, 6, 2026)
            Assert.False(objRedeem.bError)
            ' Using 1.0 takes 100 points, so the balance becomes the start value + 28 − 100.
            Assert.Equal(100, objRedeem.lPointsUsed)
            Assert.Equal(lBefore + 28 - 100, objRequests.PosLinkGetCardDetails("DEMO", "LOC1", 1, "1002", 1, 6, 2026, False).CustomerDetails.LoyaltyPoints)

            objRedeem = objRequests.PosLinkUsePoints("DEMO", "1002", 1000, 1, 6, 2026)
            Assert.True(objRedeem.bError)

            ' The header carries the card number with its leading zeros.
            Assert.True(objRequests.PosLinkAddTransactionDetails("DEMO", New TRANS_HEADER_STRUCT With {.CardNo = "0001002", .Location = "LOC1", .SalValue = 12.5},
                                                                 {New TRANS_DETAIL_STRUCT With {.LineType = eNumTransLineTypes.PLU, .Offset = 7, .Quantity = 1, .SalValue = 12.5}}, 1, 6, 2026, 12, 30))
        End Using
    End Sub

    <Fact>
    Public Sub GiftCardCreditDebitAndCodes()
        Using objRequests As cLoyaltyRequests = NewRequests()
            ' The start balance is read first, so the checks hold however earlier calls left the
            ' card.
            Dim dBalance As Double = objRequests.GetGiftCardDetails("DEMO", "500002").CashBalance
            Dim objGift As GiftCardStruct

            objGift = objRequests.CreditGiftCard("DEMO", "LOC1", 1, "500002", 15, 1, 0, 7, False)
            Assert.Equal(dBalance + 15, objGift.CashBalance)
            objGift = objRequests.DebitGiftCard("DEMO", "LOC1", 1, "500002", 4.5, 7, False)
            ' Crediting 15 and then debiting 4.5 leaves the start balance plus 10.5.
            Assert.Equal(dBalance + 10.5, objGift.CashBalance)
            objGift = objRequests.DebitGiftCard("DEMO", "LOC1", 1, "500002", 1000, 7, False)
            ' A debit of 1000 is refused as insufficient funds and leaves the balance unchanged.
            Assert.Equal(eErrorCodes.eInsufficientFunds, objGift.eErrorCode)
            Assert.Equal(dBalance + 10.5, objRequests.GetGiftCardDetails("DEMO", "500002").CashBalance)
            Assert.Equal(eErrorCodes.eCardNotFound, objRequests.GetGiftCardDetails("DEMO", "999").eErrorCode)

            ' The reason codes come back in this order; GetCodes for REFUND returns only DAMAGED.
            Assert.Equal({"BDAY", "COMP"}, objRequests.GetIssueReasonCodes("DEMO").Select(Function(c) c.Code))
            Assert.Equal({"DAMAGED"}, objRequests.GetCodes("DEMO", "REFUND").Select(Function(c) c.Code))
        End Using
    End Sub

    <Fact>
    Public Sub TopUpCashAndByCard()
        Using objRequests As cLoyaltyRequests = NewRequests()
            Dim dBefore As Double = objRequests.PosLinkGetCardDetails("DEMO", "LOC1", 1, "2001", 1, 6, 2026, False).CustomerDetails.CashValue

            ' TopUpCash with 3 reaches the same card as number 2001. Its 5, plus 2.5 topped up by
            ' card number, raises that card's cash by 7.5.
            Assert.True(objRequests.TopUpCash("DEMO", "LOC1", 1, 3, 5))
            Assert.Equal(2.5, objRequests.TopUpCashByCard("DEMO", "LOC1", 1, "2001", 2.5).dCashGained)
            Assert.Equal(dBefore + 7.5, objRequests.PosLinkGetCardDetails("DEMO", "LOC1", 1, "2001", 1, 6, 2026, False).CustomerDetails.CashValue)
            ' 999 is unknown both as a record number and as a card number.
            Assert.False(objRequests.TopUpCash("DEMO", "LOC1", 1, 999, 5))
            Assert.True(objRequests.TopUpCashByCard("DEMO", "LOC1", 1, "999", 5).bError)
        End Using
    End Sub

    <Fact>
    Public Sub AddNewCardJoinsTheRangeScheme()
        Using objRequests As cLoyaltyRequests = NewRequests()
            ' Only zeros are passed for the scheme, yet the new card is placed in scheme 2.
            Dim objAdded As NewCardAddedStruct = objRequests.AddNewCard("DEMO", "LOC1", 0, "2500", 0, 0, "WEB")
            Dim objCard As CardStruct = objRequests.PosLinkGetCardDetails("DEMO", "LOC1", 1, "2500", 1, 6, 2026, False)

            Assert.Equal("", objAdded.szError)
            Assert.Equal(2, objAdded.SchemeNo)
            Assert.True(objCard.Found)
            ' The card lookup returns the same customer that AddNewCard reported.
            Assert.Equal(objAdded.Customer, objCard.Customer)
            ' Adding the same card number again gives an error text.
            Assert.NotEmpty(objRequests.AddNewCard("DEMO", "LOC1", 0, "2500", 0, 0, "WEB").szError)
            Assert.Equal("No Company Code Setup", objRequests.AddNewCard("", "LOC1", 0, "2501", 0, 0, "WEB").szError)
        End Using
    End Sub

    <Fact>
    Public Sub UseVoucherOnceThenRefused()
        Using objRequests As cLoyaltyRequests = NewRequests()
            ' TENOFF is worth 10 and can be used once; a second use exceeds its limit.
            Dim objVoucher As cUseVoucherResult = objRequests.UseVoucher("DEMO", "LOC1", 1, "TENOFF", 0, 0, 0, 0, 0, 0, 7, 1, 30)

            Assert.Equal(eNumUseVoucherErrorCodes.eNoError, objVoucher.m_eErrorCode)
            Assert.Equal(10, objVoucher.m_dRewardValue)
            Assert.Equal(eNumUseVoucherErrorCodes.eVoucherUsageLimitExceed, objRequests.UseVoucher("DEMO", "LOC1", 1, "TENOFF", 0, 0, 0, 0, 0, 0, 7, 1, 30).m_eErrorCode)
            Assert.Equal(eNumUseVoucherErrorCodes.eVoucherNotFound, objRequests.UseVoucher("DEMO", "LOC1", 1, "NOSUCH", 0, 0, 0, 0, 0, 0, 7, 1, 30).m_eErrorCode)
            ' OLDXMAS is answered as expired, which is distinct from the not-found answer for an
            ' unknown code.
            Assert.Equal(eNumUseVoucherErrorCodes.eVoucherExpired, objRequests.UseVoucher("DEMO", "LOC1", 1, "OLDXMAS", 0, 0, 0, 0, 0, 0, 7, 1, 30).m_eErrorCode)
            Assert.Equal(eNumUseVoucherErrorCodes.eInvalidCompanyCode, objRequests.UseVoucher("", "LOC1", 1, "TENOFF", 0, 0, 0, 0, 0, 0, 7, 1, 30).m_eErrorCode)
        End Using
    End Sub

    <Fact>
    Public Sub GetAddressFromPostCodeThroughTheProxySetting()
        ' No WebServiceURL is set. Requests go to the client's built-in address and reach the
        ' fixture only through the proxy at the host's port.
        Using objRequests As New cLoyaltyRequests With {.UseProxy = True, .ProxyServer = "127.0.0.1", .ProxyPort = m_objStandIns.Host.Port, .WebServiceTimeout = 10000}
            Assert.False(objRequests.CheckCompanyCode(""))
            ' A lower-case postcode with a space is found.
            Dim objAddress As cAddressResult = objRequests.GetAddressFromPostCode("ab1 2cd")

            Assert.Equal("OK", objAddress.m_szStatus)
            Assert.Equal("1 High Street", objAddress.m_arrAddress(0))
            ' An unknown postcode is reported in the status text, not as a failed call.
            Assert.Equal("NOT FOUND", objRequests.GetAddressFromPostCode("XX1 1XX").m_szStatus)
        End Using
    End Sub

    <Fact>
    Public Sub RefusedConnectionFailsOverToTheBackupServer()
        ' The main URL is a free port with nothing listening and the backup is the fixture host,
        ' so the first call is refused and fails over.
        Using objRequests As New cLoyaltyRequests With {.WebServiceURL = "http://127.0.0.1:" & cSoapHost.FreePort(), .BackupDomain = "127.0.0.1:" & m_objStandIns.Host.Port, .WebServiceTimeout = 10000}
            Assert.False(objRequests.InBackupMode)
            ' GetMaxPass is 2 before failover and 1 once in backup mode.
            Assert.Equal(2, objRequests.GetMaxPass)

            Assert.True(objRequests.CheckCompanyCode("DEMO"))
            ' The successful answer came through the backup, which leaves the client in backup
            ' mode.
            Assert.True(objRequests.InBackupMode)
            Assert.Equal(1, objRequests.GetMaxPass)

            ' Assigning BackupDomain again leaves backup mode and restores 2.
            objRequests.BackupDomain = "short"
            Assert.False(objRequests.InBackupMode)
            Assert.Equal(2, objRequests.GetMaxPass)

            ' The backup server is reached over the main server's scheme.
            objRequests.WebServiceURL = "https://127.0.0.1:" & cSoapHost.FreePort()
            objRequests.BackupDomain = "127.0.0.1:" & cSoapHost.FreePort()
            ' Both addresses are now free ports, so the call fails. LastError names the backup URL
            ' it tried, built from the scheme, the domain and /LoyaltyWebService/.
            Assert.False(objRequests.CheckCompanyCode("DEMO"))
            Assert.Contains("https://" & objRequests.BackupDomain & "/LoyaltyWebService/", objRequests.LastError, StringComparison.OrdinalIgnoreCase)
        End Using
    End Sub

    <Fact>
    Public Sub CommsFlagFollowsTheLastCallAndMissingCodesAreRefused()
        Using objRequests As cLoyaltyRequests = NewRequests()
            ' InterNetCommsOK follows the latest call: True after this success, False after the
            ' refused call at a free port.
            Assert.True(objRequests.CheckCompanyCode("DEMO"))
            Assert.True(cServiceBase.InterNetCommsOK)
            objRequests.WebServiceURL = "http://127.0.0.1:" & cSoapHost.FreePort()
            Assert.False(objRequests.CheckCompanyCode("DEMO"))
            Assert.False(cServiceBase.InterNetCommsOK)

            ' The URL still points at nothing, so these fixed messages come from checking the
            ' codes before any request, and each call returns Nothing.
            Assert.Null(objRequests.GetAllSchemeRecords(""))
            Assert.Equal("No Company Code Setup", objRequests.LastError)
            Assert.Null(objRequests.PosLinkGainPoints("DEMO", "", "1001", 10, 0, 1, 6, 2026, 0, False))
            Assert.Equal("No Location Code Setup", objRequests.LastError)
        End Using
    End Sub

End Class
