Imports EposWebServices.LoyaltyWebService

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
    Public Sub L2_GetCardNoDropsLeadingZerosOnlyWhenAsked()
        Dim objRequests As New cLoyaltyRequests

        Assert.Equal("0001020", objRequests.GetCardNo("0001020"))
        objRequests.LoyaltyIgnoreLeadingZeros = True
        Assert.Equal("1020", objRequests.GetCardNo("0001020"))
        Assert.Equal("", objRequests.GetCardNo("0000"))
        Assert.Equal("", objRequests.GetCardNo(Nothing))
    End Sub

    <Fact>
    Public Sub L1_TestWebServiceAndCheckCompanyCode()
        Using objRequests As cLoyaltyRequests = NewRequests()
            Dim objResult As cServiceTestResult = objRequests.TestWebService(m_objStandIns.URL, "DEMO", "LOC1", 1, "webuser", "webpass")
            Assert.Equal(eNumErrorStatus.eNOError, objResult.m_eCompanyError)
            Assert.True(objResult.m_bWebServiceCredentialsValid)
            Assert.True(objRequests.CheckCompanyCode("DEMO"))
            Assert.False(objRequests.CheckCompanyCode("NOPE"))
        End Using
    End Sub

End Class
