' Apart from ServiceTest and the address lookup, each call first checks the company code through
' the inherited IsCompany and answers an error record, an empty array or False when it fails.
' Cards join the other lists: each one names a customer and a scheme, and AddNewCard picks the
' scheme from the card ranges when none is given, so card 1500 joins Gold and a number outside
' 1000 to 2999 is refused unless a scheme number comes with it. Gaining points takes the floor of
' spend divided by the scheme's AmountSpent times its Points, and only once spend reaches
' MinSpend, so 12.50 on Gold gives 25 points plus any bonus. Using points takes the ceiling of
' cash divided by RedValue, so 1.00 at 0.01 costs 100 points and is refused when the customer
' holds fewer. A gift card debit above the balance is refused unless it is a refund, and a voucher
' is refused once its uses reach its limit or the given date passes its expiry, so OLDXMAS is
' refused from the start.
Imports EposWebServices.LoyaltyWebService

''' <summary>
''' Stand-in for the loyalty web service (LoyaltyWebService.asmx), not the real server: the
''' operations that cLoyaltyRequests calls, over one company's schemes, cards, customers, gift
''' cards, vouchers and post codes held in memory and seeded at start.
''' </summary>
Public Class cLoyaltyStandIn
    Inherits cStandInBase

    Public Const VERSION As String = "1.0.0 (stand-in)"

    Private m_lstSchemes As New List(Of SchemeStruct)
    Private m_lstRanges As New List(Of LoyaltyCardRangeStruct)
    Private m_lstCards As New List(Of SmallCardStruct)
    Private m_lstCustomers As New List(Of CustomerStruct)
    Private m_lstGiftCards As New List(Of GiftCardStruct)
    Private m_lstCodes As New List(Of CodesStruct)
    Private m_lstVouchers As New List(Of cUseVoucherResult)
    Private m_lstTransactions As New List(Of TRANS_HEADER_STRUCT)
    Private m_dictAddresses As New Dictionary(Of String, cAddressResult)

    Public Sub New()
        m_lstSchemes.Add(New SchemeStruct With {.SchemeNo = 1, .Description = "Gold", .SchemeType = "POINTS", .MinSpend = 1, .AmountSpent = 1, .Points = 2, .RedValue = 0.01, .GainPoints = True, .Found = True, .Message = {"Gold member"}})
        m_lstSchemes.Add(New SchemeStruct With {.SchemeNo = 2, .Description = "Silver", .SchemeType = "POINTS", .MinSpend = 5, .AmountSpent = 1, .Points = 1, .RedValue = 0.01, .GainPoints = True, .Found = True, .Message = {"Silver member"}})
        m_lstRanges.Add(New LoyaltyCardRangeStruct With {.SchemeNo = 1, .CardFrom = 1000, .CardTo = 1999})
        m_lstRanges.Add(New LoyaltyCardRangeStruct With {.SchemeNo = 2, .CardFrom = 2000, .CardTo = 2999})

        AddCustomer(1, "Mrs", "Ann", "Smith", "AB1 2CD", "ann@example.com", 500, "1001", 1)
        AddCustomer(2, "Mr", "Bob", "Jones", "AB1 3EF", "bob@example.com", 120, "1002", 1)
        AddCustomer(3, "Ms", "Cara", "Smithson", "ZZ9 9ZZ", "cara@example.com", 0, "2001", 2)

        m_lstGiftCards.Add(New GiftCardStruct With {.CardNo = "500001", .CashBalance = 20, .dtExpireDate = Date.Today.AddYears(1)})
        m_lstGiftCards.Add(New GiftCardStruct With {.CardNo = "500002", .CashBalance = 0, .dtExpireDate = Date.Today.AddYears(1)})

        m_lstCodes.Add(New CodesStruct With {.CodeGroup = "GIFTCARD", .Code = "BDAY", .Translation = "Birthday present", .CodeValue = 1, .InUse = True})
        m_lstCodes.Add(New CodesStruct With {.CodeGroup = "GIFTCARD", .Code = "COMP", .Translation = "Compensation", .CodeValue = 2, .InUse = True})
        m_lstCodes.Add(New CodesStruct With {.CodeGroup = "REFUND", .Code = "DAMAGED", .Translation = "Damaged goods", .CodeValue = 1, .InUse = True})

        m_lstVouchers.Add(New cUseVoucherResult With {.m_lVoucherNo = 1, .m_szVoucherCode = "TENOFF", .m_szDescription = "10.00 off", .m_eVoucherType = eVoucherTypes.eMedia, .m_eVoucherMethod = eVoucherMethods.eStandardVoucher, .m_dRewardValue = 10, .m_dtExpireDate = Date.Today.AddMonths(6), .m_lVoucherCanBeUsed = 1})
        m_lstVouchers.Add(New cUseVoucherResult With {.m_lVoucherNo = 2, .m_szVoucherCode = "OLDXMAS", .m_szDescription = "Last year's offer", .m_eVoucherType = eVoucherTypes.eMedia, .m_eVoucherMethod = eVoucherMethods.eStandardVoucher, .m_dRewardValue = 5, .m_dtExpireDate = Date.Today.AddYears(-1), .m_lVoucherCanBeUsed = 1})

        m_dictAddresses("AB12CD") = New cAddressResult With {.m_szPostCode = "AB1 2CD", .m_dlat = 57.1497, .m_dlng = -2.0943, .m_arrAddress = {"1 High Street", "Old Town", "Aberdeen"}}
        m_dictAddresses("AB13EF") = New cAddressResult With {.m_szPostCode = "AB1 3EF", .m_dlat = 57.1401, .m_dlng = -2.1105, .m_arrAddress = {"2 Low Road", "New Town", "Aberdeen"}}
    End Sub

    Private Sub AddCustomer(ByVal lCustomer As Long, ByVal szTitle As String, ByVal szForename As String, ByVal szSurname As String, ByVal szPostCode As String, ByVal szEmail As String, ByVal lPoints As Long, ByVal szCardNo As String, ByVal lSchemeNo As Long)
        m_lstCustomers.Add(New CustomerStruct With {.Customer = lCustomer, .Title = szTitle, .Forename = szForename, .Surname = szSurname, .PostCode = szPostCode, .Email = szEmail, .LoyaltyPoints = lPoints, .CardNo = szCardNo, .HomeLocation = LOCATION, .Found = True})
        m_lstCards.Add(New SmallCardStruct With {.lID = m_lstCards.Count + 1, .szCardNo = szCardNo, .lSchemeNo = lSchemeNo, .lCustomer = lCustomer})
    End Sub

    Private Function FindCard(ByVal szCardNo As String) As SmallCardStruct
        Return m_lstCards.FirstOrDefault(Function(c) c.szCardNo = szCardNo)
    End Function

    Private Function FindCustomer(ByVal lCustomer As Long) As CustomerStruct
        Return m_lstCustomers.FirstOrDefault(Function(c) c.Customer = lCustomer)
    End Function

    Private Function FindScheme(ByVal lSchemeNo As Long) As SchemeStruct
        Return m_lstSchemes.FirstOrDefault(Function(s) s.SchemeNo = lSchemeNo)
    End Function

    Private Function FindGiftCard(ByVal szCardNo As String) As GiftCardStruct
        Return m_lstGiftCards.FirstOrDefault(Function(g) g.CardNo = szCardNo)
    End Function

    Private Function GiftCardReply(ByVal szCardNo As String, ByVal dBalance As Double, ByVal eCode As eErrorCodes, ByVal szText As String) As GiftCardStruct
        Return New GiftCardStruct With {.CardNo = szCardNo, .CashBalance = dBalance, .eErrorCode = eCode, .szErrorText = szText, .dtExpireDate = If(FindGiftCard(szCardNo)?.dtExpireDate, Date.MinValue)}
    End Function

    Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
        Return FillServiceTest(Of cServiceTestResult)(VERSION, szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass)
    End Function

    Public Function CheckCompanyCode(ByVal sCompanyCode As String) As Boolean
        Return IsCompany(sCompanyCode)
    End Function

    Public Function GetAllSchemeRecords(ByVal sCompanyCode As String) As SmallSchemeReturnStruct
        If Not IsCompany(sCompanyCode) Then Return New SmallSchemeReturnStruct With {.bError = True, .szError = "Invalid company code"}
        Return New SmallSchemeReturnStruct With {.arrSchemes = m_lstSchemes.ToArray()}
    End Function

    Public Function GetAllSchemeCardRanges(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As SmallLoyaltyCardRangeStruct
        If Not IsCompany(sCompanyCode) Then Return New SmallLoyaltyCardRangeStruct With {.bError = True, .szError = "Invalid company code"}
        Return New SmallLoyaltyCardRangeStruct With {.arrCardRanges = m_lstRanges.ToArray()}
    End Function

    Public Function GetAllCardRecordsV2(ByVal sCompanyCode As String, ByVal lAfterID As Long, ByVal lGetCount As Long) As SmallCardReturnStruct
        Dim lstAfter As List(Of SmallCardStruct)

        If Not IsCompany(sCompanyCode) Then Return New SmallCardReturnStruct With {.bError = True, .szError = "Invalid company code", .bEOF = True}
        lstAfter = m_lstCards.Where(Function(c) c.lID > lAfterID).OrderBy(Function(c) c.lID).ToList()
        Return New SmallCardReturnStruct With {.arrCards = lstAfter.Take(CInt(lGetCount)).ToArray(), .bEOF = lstAfter.Count <= lGetCount}
    End Function

    Public Function GetSearchFields(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer) As cSearchOptions()
        If Not IsCompany(szCompanyCode) Then Return New cSearchOptions() {}
        Return {New cSearchOptions With {.m_szFieldName = "Surname", .m_eFormat = eFieldFormat.eString},
                New cSearchOptions With {.m_szFieldName = "PostCode", .m_eFormat = eFieldFormat.eString},
                New cSearchOptions With {.m_szFieldName = "Email", .m_eFormat = eFieldFormat.eString}}
    End Function

    Public Function CustomerSearch(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal arrSearchCriteria() As cSearchOptions) As cCustomerSearchRec()
        Dim lstFound As IEnumerable(Of CustomerStruct) = m_lstCustomers

        If Not IsCompany(szCompanyCode) Then Return New cCustomerSearchRec() {}
        For Each objCriteria As cSearchOptions In If(arrSearchCriteria, New cSearchOptions() {})
            Dim objField As PropertyInfo = GetType(CustomerStruct).GetProperty(objCriteria.m_szFieldName)
            Dim szValue As String = If(objCriteria.m_szSearchVal, "")
            If objField Is Nothing Then Throw New ArgumentException("Unknown search field " & objCriteria.m_szFieldName)
            If szValue.Length > 0 Then
                lstFound = lstFound.Where(Function(c) If(CStr(objField.GetValue(c)), "").IndexOf(szValue, StringComparison.OrdinalIgnoreCase) >= 0).ToList()
            End If
        Next
        Return lstFound.Select(Function(c) New cCustomerSearchRec With {.m_szTitle = c.Title, .m_szForename = c.Forename, .m_szSurname = c.Surname, .m_szPostCode = c.PostCode, .m_szEmail = c.Email, .m_szCardNo = c.CardNo}).ToArray()
    End Function

    Public Function PosLinkGetCardDetailsV3(ByVal sCompanyCode As String, ByVal sCardNo As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal bAllowAddCardIfNotFound As Boolean) As CardStruct
        Dim objCard As SmallCardStruct
        Dim objResult As New CardStruct With {.CardNo = sCardNo, .bCompanyFound = IsCompany(sCompanyCode)}

        If Not objResult.bCompanyFound Then Return objResult
        objCard = FindCard(sCardNo)
        If objCard Is Nothing AndAlso bAllowAddCardIfNotFound Then
            If AddNewCard(sCompanyCode, szLocation, 0, sCardNo, 0, 0, "").szError.Length = 0 Then objCard = FindCard(sCardNo)
        End If
        If objCard Is Nothing Then Return objResult

        objResult.Found = True
        objResult.Enabled = True
        objResult.SchemeNo = objCard.lSchemeNo
        objResult.Customer = objCard.lCustomer
        objResult.SchemeDetails = FindScheme(objCard.lSchemeNo)
        objResult.CustomerDetails = FindCustomer(objCard.lCustomer)
        Return objResult
    End Function

    Public Function PosLinkGainPointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalSpent As Double, ByVal lBonusPoints As Long, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal lSchemeNo As Long, ByVal bOffLineLoyaltyScheme As Boolean, ByVal szLocation As String) As RedeemStruct
        Dim objCard As SmallCardStruct = FindCard(szCardNo)
        Dim objScheme As SchemeStruct
        Dim lPoints As Long

        If Not IsCompany(sCompanyCode) Then Return New RedeemStruct With {.bError = True, .szError = "Invalid company code"}
        If objCard Is Nothing Then Return New RedeemStruct With {.bError = True, .szError = "Card " & szCardNo & " not found"}

        objScheme = FindScheme(objCard.lSchemeNo)
        If dCashTotalSpent >= objScheme.MinSpend Then lPoints = CLng(Math.Floor(dCashTotalSpent / objScheme.AmountSpent * objScheme.Points))
        lPoints += lBonusPoints
        FindCustomer(objCard.lCustomer).LoyaltyPoints += lPoints
        Return New RedeemStruct With {.lPointsGained = lPoints}
    End Function

    Public Function PosLinkUsePointsV3(ByVal sCompanyCode As String, ByVal szCardNo As String, ByVal dCashTotalRedeemed As Double, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer) As RedeemStruct
        Dim objCard As SmallCardStruct = FindCard(szCardNo)
        Dim objCustomer As CustomerStruct
        Dim lPoints As Long

        If Not IsCompany(sCompanyCode) Then Return New RedeemStruct With {.bError = True, .szError = "Invalid company code"}
        If objCard Is Nothing Then Return New RedeemStruct With {.bError = True, .szError = "Card " & szCardNo & " not found"}

        objCustomer = FindCustomer(objCard.lCustomer)
        lPoints = CLng(Math.Ceiling(Math.Round(dCashTotalRedeemed / FindScheme(objCard.lSchemeNo).RedValue, 6)))
        If lPoints > objCustomer.LoyaltyPoints Then
            Return New RedeemStruct With {.bError = True, .szError = "Insufficient points: " & objCustomer.LoyaltyPoints & " held, " & lPoints & " needed"}
        End If
        objCustomer.LoyaltyPoints -= lPoints
        Return New RedeemStruct With {.lPointsUsed = lPoints, .dCashUsed = dCashTotalRedeemed}
    End Function

    Public Function PosLinkAddTransactionDetails(ByVal sCompanyCode As String, ByVal objHeader As TRANS_HEADER_STRUCT, ByVal arrLines() As TRANS_DETAIL_STRUCT, ByVal iBusDay As Integer, ByVal iBusMonth As Integer, ByVal iBusYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer) As Boolean
        If Not IsCompany(sCompanyCode) OrElse objHeader Is Nothing OrElse FindCard(objHeader.CardNo) Is Nothing Then Return False
        m_lstTransactions.Add(objHeader)
        Return True
    End Function

    Public Function GetCodes(ByVal sCompanyCode As String, ByVal szCodeGroup As String) As CodesStruct()
        If Not IsCompany(sCompanyCode) Then Return New CodesStruct() {}
        Return m_lstCodes.Where(Function(c) String.Equals(c.CodeGroup, szCodeGroup, StringComparison.OrdinalIgnoreCase)).ToArray()
    End Function

    Public Function CreditGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToCredit As Double, ByVal lIssueReasonCode As Long, ByVal szLocation As String, ByVal lPluNo As Long, ByVal lClerkNo As Long, ByVal bRefund As Boolean) As GiftCardStruct
        Dim objGift As GiftCardStruct = FindGiftCard(szCardNo)

        If Not IsCompany(sCompanyCode) Then Return GiftCardReply(szCardNo, 0, eErrorCodes.eInvalidCompanyCode, "Invalid company code")
        If objGift Is Nothing Then Return GiftCardReply(szCardNo, 0, eErrorCodes.eCardNotFound, "Gift card not found")
        If dValueToCredit <= 0 Then Return GiftCardReply(szCardNo, objGift.CashBalance, eErrorCodes.eCardCannotBeCredited, "Nothing to credit")

        ' A refunded credit takes the value back off the card.
        objGift.CashBalance = Math.Round(objGift.CashBalance + If(bRefund, -dValueToCredit, dValueToCredit), 2)
        Return GiftCardReply(szCardNo, objGift.CashBalance, eErrorCodes.eNOError, "")
    End Function

    Public Function DebitGiftCardv3(ByVal sCompanyCode As String, ByVal iTillNo As Integer, ByVal szCardNo As String, ByVal dValueToDebit As Double, ByVal szLocationCode As String, ByVal lClerkID As Long, ByVal bRefund As Boolean) As GiftCardStruct
        Dim objGift As GiftCardStruct = FindGiftCard(szCardNo)

        If Not IsCompany(sCompanyCode) Then Return GiftCardReply(szCardNo, 0, eErrorCodes.eInvalidCompanyCode, "Invalid company code")
        If objGift Is Nothing Then Return GiftCardReply(szCardNo, 0, eErrorCodes.eCardNotFound, "Gift card not found")
        If Not bRefund AndAlso dValueToDebit > objGift.CashBalance Then
            Return GiftCardReply(szCardNo, objGift.CashBalance, eErrorCodes.eInsufficientFunds, "Insufficient funds")
        End If

        ' A refunded debit puts the value back on the card.
        objGift.CashBalance = Math.Round(objGift.CashBalance + If(bRefund, dValueToDebit, -dValueToDebit), 2)
        Return GiftCardReply(szCardNo, objGift.CashBalance, eErrorCodes.eNOError, "")
    End Function

    Public Function GetGiftCardDetails(ByVal sCompanyCode As String, ByVal szCardNo As String) As GiftCardStruct
        Dim objGift As GiftCardStruct = FindGiftCard(szCardNo)

        If Not IsCompany(sCompanyCode) Then Return GiftCardReply(szCardNo, 0, eErrorCodes.eInvalidCompanyCode, "Invalid company code")
        If objGift Is Nothing Then Return GiftCardReply(szCardNo, 0, eErrorCodes.eCardNotFound, "Gift card not found")
        Return GiftCardReply(szCardNo, objGift.CashBalance, eErrorCodes.eNOError, "")
    End Function

    Public Function TopUpCash(ByVal sCompanyCode As String, ByVal lCustomer As Long, ByVal dCashVal As Double) As Boolean
        Dim objCustomer As CustomerStruct = FindCustomer(lCustomer)

        If Not IsCompany(sCompanyCode) OrElse objCustomer Is Nothing Then Return False
        objCustomer.CashValue = Math.Round(objCustomer.CashValue + dCashVal, 2)
        Return True
    End Function

    Public Function TopUpCashByCard(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTill As Long, ByVal szCardNo As String, ByVal dCashVal As Double) As RedeemStruct
        Dim objCard As SmallCardStruct = FindCard(szCardNo)

        If Not IsCompany(sCompanyCode) Then Return New RedeemStruct With {.bError = True, .szError = "Invalid company code"}
        If objCard Is Nothing Then Return New RedeemStruct With {.bError = True, .szError = "Card " & szCardNo & " not found"}
        TopUpCash(sCompanyCode, objCard.lCustomer, dCashVal)
        Return New RedeemStruct With {.dCashGained = dCashVal}
    End Function

    Public Function AddNewCard(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lCustomer As Long, ByVal szCardNo As String, ByVal dPLUValue As Double, ByVal lUsedSchemeNo As Long, ByVal szSignUpCode As String) As NewCardAddedStruct
        Dim objResult As New NewCardAddedStruct With {.bCompanyFound = IsCompany(sCompanyCode), .szCardNo = szCardNo, .szError = "", .szOnLineCode = ""}
        Dim lNumber As Long
        Dim objRange As LoyaltyCardRangeStruct

        If Not objResult.bCompanyFound Then
            objResult.szError = "Invalid company code"
            Return objResult
        End If
        If FindCard(szCardNo) IsNot Nothing Then
            objResult.szError = "Card " & szCardNo & " already exists"
            Return objResult
        End If
        Long.TryParse(szCardNo, lNumber)
        objRange = m_lstRanges.FirstOrDefault(Function(r) lNumber >= r.CardFrom AndAlso lNumber <= r.CardTo)
        If lUsedSchemeNo = 0 AndAlso objRange IsNot Nothing Then lUsedSchemeNo = objRange.SchemeNo
        If FindScheme(lUsedSchemeNo) Is Nothing Then
            objResult.szError = "Card " & szCardNo & " is in no scheme"
            Return objResult
        End If

        If FindCustomer(lCustomer) Is Nothing Then
            lCustomer = m_lstCustomers.Max(Function(c) c.Customer) + 1
            m_lstCustomers.Add(New CustomerStruct With {.Customer = lCustomer, .CardNo = szCardNo, .HomeLocation = szLocation, .Found = True})
        End If
        m_lstCards.Add(New SmallCardStruct With {.lID = m_lstCards.Max(Function(c) c.lID) + 1, .szCardNo = szCardNo, .lSchemeNo = lUsedSchemeNo, .lCustomer = lCustomer})

        objResult.SchemeNo = lUsedSchemeNo
        objResult.Customer = lCustomer
        objResult.DateExpired = Date.Today.AddYears(1)
        objResult.SchemeDetails = FindScheme(lUsedSchemeNo)
        objResult.CustomerDetails = FindCustomer(lCustomer)
        objResult.szOnLineCode = szSignUpCode & lCustomer
        objResult.SignUpMessage = {"Welcome to " & objResult.SchemeDetails.Description}
        Return objResult
    End Function

    Public Function UseVoucher(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal lClerkID As Long, ByVal szVoucherCode As String, ByVal iDay As Integer, ByVal iMonth As Integer, ByVal iYear As Integer, ByVal iHour As Integer, ByVal iMinute As Integer, ByVal iSecond As Integer, ByVal lCurrentPriceLevel As Long, ByVal dSaleTotal As Double) As cUseVoucherResult
        Dim objVoucher As cUseVoucherResult = m_lstVouchers.FirstOrDefault(Function(v) String.Equals(v.m_szVoucherCode, szVoucherCode, StringComparison.OrdinalIgnoreCase))
        Dim eCode As eNumUseVoucherErrorCodes = eNumUseVoucherErrorCodes.eNoError

        If Not IsCompany(szCompanyCode) Then
            eCode = eNumUseVoucherErrorCodes.eInvalidCompanyCode
        ElseIf objVoucher Is Nothing Then
            eCode = eNumUseVoucherErrorCodes.eVoucherNotFound
        ElseIf New Date(iYear, iMonth, iDay) > objVoucher.m_dtExpireDate Then
            eCode = eNumUseVoucherErrorCodes.eVoucherExpired
        ElseIf objVoucher.m_lVoucherHasBeenUsed >= objVoucher.m_lVoucherCanBeUsed Then
            eCode = eNumUseVoucherErrorCodes.eVoucherUsageLimitExceed
        Else
            objVoucher.m_lVoucherHasBeenUsed += 1
        End If

        If eCode <> eNumUseVoucherErrorCodes.eNoError Then Return New cUseVoucherResult With {.m_eErrorCode = eCode, .m_szVoucherCode = szVoucherCode}
        objVoucher.m_eErrorCode = eCode
        Return objVoucher
    End Function

    Public Function GetAddressFromPostCode(ByVal szPostCode As String, ByVal bLngLatOnly As Boolean) As cAddressResult
        Dim objAddress As cAddressResult = Nothing

        If Not m_dictAddresses.TryGetValue(If(szPostCode, "").Replace(" ", "").ToUpperInvariant(), objAddress) Then
            Return New cAddressResult With {.m_szPostCode = szPostCode, .m_szStatus = "NOT FOUND"}
        End If
        Return New cAddressResult With {.m_szPostCode = objAddress.m_szPostCode, .m_szStatus = "OK", .m_dlat = objAddress.m_dlat, .m_dlng = objAddress.m_dlng, .m_bLatFound = True, .m_bLngFound = True,
                                        .m_arrAddress = If(bLngLatOnly, New String() {}, objAddress.m_arrAddress)}
    End Function

End Class
