Imports EposWebServices.KXEpos

''' <summary>
''' Calls the generated KxEPOS proxy directly at the fixture URL. Room-charge state set here
''' persists for the rest of the class.
''' </summary>
Public Class KxTests
    Implements IClassFixture(Of cStandInFixture)

    Private ReadOnly m_objStandIns As cStandInFixture

    Public Sub New(ByVal objStandIns As cStandInFixture)
        m_objStandIns = objStandIns
    End Sub

    Private Function NewKx() As KXEpos.KxEPOS
        ' The service path is appended to the fixture's base URL by hand.
        Return New KXEpos.KxEPOS With {.Url = m_objStandIns.URL & "/WebServices/KxEPOS.asmx", .Timeout = 10000}
    End Function

    <Fact>
    Public Sub OccupantsByRoomNameAndSite()
        Using objKx As KXEpos.KxEPOS = NewKx()
            ' Lower-case a101 still finds the room's single occupant.
            Assert.Equal({"Ann Smith"}, objKx.CheckRoomOccupant("a101", 1, 1).Results.Select(Function(o) o.PersonName))
            Assert.Empty(objKx.CheckRoomOccupant("B202", 1, 1).Results)
            ' A lower-case part of a name matches two people, returned in ID order.
            Assert.Equal({11, 12}, objKx.FindDelegateByName("smith", 1, 1).Results.Select(Function(o) o.PersonID))
            Assert.Equal({11, 12, 13}, objKx.GetCurrentOccupants(1, 1).Results.Select(Function(o) o.PersonID))
            ' Changing the first argument to 2 gives no occupants.
            Assert.Empty(objKx.GetCurrentOccupants(2, 1).Results)
        End Using
    End Sub

    <Fact>
    Public Sub EventsAndSmartCards()
        Using objKx As KXEpos.KxEPOS = NewKx()
            Assert.Equal({"501", "502"}, objKx.GetCurrentEvents(1, 1).Results.Select(Function(e) e.EventID))
            Assert.Equal("Summer School", objKx.CheckEvent(502).EventTitle)
            Assert.Null(objKx.CheckEvent(999))

            ' Card 7001 is unknown until AddSmartCard ties it to event 501. After that it reports
            ' that event's title.
            Assert.Null(objKx.CheckCard(7001))
            Assert.Equal(KxError.NO_ERROR, objKx.AddSmartCard("Dr", "Eve", "Long", "Uni", "Chem", 7001, 501).ErrorCode)
            Assert.Equal("Chemistry Conference", objKx.CheckCard(7001).EventTitle)
            ' Event 999 does not exist, so the card is refused.
            Assert.Equal(KxError.INVALID_EVENT, objKx.AddSmartCard("Dr", "Eve", "Long", "Uni", "Chem", 7002, 999).ErrorCode)
        End Using
    End Sub

    <Fact>
    Public Sub RoomChargeRefusedUntilBarPostingIsEnabled()
        Using objKx As KXEpos.KxEPOS = NewKx()
            ' Account 13 cannot take a bar charge until EnableBarPosting is called for it. After
            ' that, charges add up, 8.50 + 4 = 12.50, and the total is reported in ErrorText with
            ' two decimals.
            Assert.Equal(KxError.CANNOT_POST_FROM_BAR, objKx.AddRoomCharge(13, 2, "BAR", "Drinks", 8.5, Date.Now).ErrorCode)
            Assert.Equal(KxError.NO_ERROR, objKx.EnableBarPosting(13, 2).ErrorCode)
            Assert.Equal("Account total 8.50", objKx.AddRoomCharge(13, 2, "BAR", "Drinks", 8.5, Date.Now).ErrorText)
            Assert.Equal("Account total 12.50", objKx.AddRoomCharge(13, 2, "BAR", "Crisps", 4, Date.Now).ErrorText)
            ' A zero charge is refused, and enabling with 1 instead of 2 is an invalid room
            ' account.
            Assert.Equal(KxError.INVALID_CHARGE, objKx.AddRoomCharge(13, 2, "BAR", "Nothing", 0, Date.Now).ErrorCode)
            Assert.Equal(KxError.INVALID_ROOMACCOUNT, objKx.EnableBarPosting(13, 1).ErrorCode)
        End Using
    End Sub

End Class
