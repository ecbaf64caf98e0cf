' Every occupant lookup passes through Current, which answers nothing unless both site and area
' are 1, then keeps those who arrived today or earlier and leave after today, so of the four
' seeded occupants Ann Smith, Bob Smithers and Cara Brown are in residence and Dan Gone is not. A
' smart card only maps its number to an event ID, so CheckCard finds an event only after
' AddSmartCard has named one that exists. EnableBarPosting and AddRoomCharge search all occupants,
' not only current ones, and a charge needs an earlier EnableBarPosting for the same person and
' module, refuses zero or less, and adds to that person's running total rounded to two places.
Imports EposWebServices.KXEpos

''' <summary>
''' Plain stand-in for the events system (KxEPOS.asmx), a host program that is not rebuilt here: a
''' few bedroom occupants, events and smart cards of one site held in memory and seeded at start.
''' A room charge is refused until EnableBarPosting allows that person.
''' </summary>
Public Class cKxStandIn

    Public Const SITE_ID As Integer = 1
    Public Const AREA_ID As Integer = 1

    Private m_lstOccupants As New List(Of BedroomOccupant)
    Private m_lstEvents As New List(Of EventAccount)
    Private m_dictCards As New Dictionary(Of Integer, Integer)
    Private m_dictCharges As New Dictionary(Of Integer, Double)

    Public Sub New()
        m_lstEvents.Add(New EventAccount With {.EventID = 501, .EventModuleID = 1, .EventTitle = "Chemistry Conference"})
        m_lstEvents.Add(New EventAccount With {.EventID = 502, .EventModuleID = 2, .EventTitle = "Summer School"})
        AddOccupant(11, "Ann Smith", "A101", m_lstEvents(0), -1, 2)
        AddOccupant(12, "Bob Smithers", "A102", m_lstEvents(0), 0, 3)
        AddOccupant(13, "Cara Brown", "B201", m_lstEvents(1), -2, 1)
        AddOccupant(14, "Dan Gone", "B202", m_lstEvents(1), -5, -1)
    End Sub

    Private Sub AddOccupant(ByVal iPersonID As Integer, ByVal szName As String, ByVal szRoom As String, ByVal objEvent As EventAccount, ByVal iArrival As Integer, ByVal iDeparture As Integer)
        m_lstOccupants.Add(New BedroomOccupant With {.PersonID = iPersonID, .PersonName = szName, .RoomName = szRoom, .EventID = CStr(objEvent.EventID), .EventModuleID = objEvent.EventModuleID, .EventTitle = objEvent.EventTitle,
                                                     .ArrivalDate = Date.Today.AddDays(iArrival), .DepartureDate = Date.Today.AddDays(iDeparture)})
    End Sub

    ''' <summary>The occupants in residence today at a site and area.</summary>
    Private Function Current(ByVal siteID As Integer, ByVal areaID As Integer) As IEnumerable(Of BedroomOccupant)
        If siteID <> SITE_ID OrElse areaID <> AREA_ID Then Return New BedroomOccupant() {}
        Return m_lstOccupants.Where(Function(o) o.ArrivalDate <= Date.Today AndAlso Date.Today < o.DepartureDate)
    End Function

    Private Function Result(ByVal eCode As KxError, ByVal szText As String) As KxResult
        Return New KxResult With {.ErrorNumber = CInt(eCode), .ErrorCode = eCode, .ErrorText = szText}
    End Function

    Public Function CheckRoomOccupant(ByVal roomnumber As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
        Return New BedroomOccupants With {.Results = Current(siteid, areaid).Where(Function(o) String.Equals(o.RoomName, roomnumber, StringComparison.OrdinalIgnoreCase)).ToArray()}
    End Function

    Public Function FindDelegateByName(ByVal name As String, ByVal siteid As Integer, ByVal areaid As Integer) As BedroomOccupants
        Return New BedroomOccupants With {.Results = Current(siteid, areaid).Where(Function(o) o.PersonName.IndexOf(If(name, ""), StringComparison.OrdinalIgnoreCase) >= 0).ToArray()}
    End Function

    Public Function GetCurrentOccupants(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
        Return New BedroomOccupants With {.Results = Current(siteID, areaID).ToArray()}
    End Function

    ''' <summary>One entry for each event that has someone in residence, spanning its occupants' stays.</summary>
    Public Function GetCurrentEvents(ByVal siteID As Integer, ByVal areaID As Integer) As BedroomOccupants
        Return New BedroomOccupants With {.Results = Current(siteID, areaID).GroupBy(Function(o) o.EventID).Select(Function(g) New BedroomOccupant With {
            .EventID = g.Key, .EventModuleID = g.First().EventModuleID, .EventTitle = g.First().EventTitle, .ArrivalDate = g.Min(Function(o) o.ArrivalDate), .DepartureDate = g.Max(Function(o) o.DepartureDate)}).ToArray()}
    End Function

    Public Function CheckEvent(ByVal eventID As Integer) As EventAccount
        Return m_lstEvents.FirstOrDefault(Function(e) e.EventID = eventID)
    End Function

    Public Function AddSmartCard(ByVal title As String, ByVal forename As String, ByVal surname As String, ByVal company As String, ByVal department As String, ByVal cardID As Integer, ByVal eventID As Integer) As KxResult
        If CheckEvent(eventID) Is Nothing Then Return Result(KxError.INVALID_EVENT, "Event " & eventID & " not found")
        m_dictCards(cardID) = eventID
        Return Result(KxError.NO_ERROR, "Card " & cardID & " added for " & Trim(title & " " & forename & " " & surname))
    End Function

    Public Function CheckCard(ByVal cardID As Integer) As EventAccount
        If Not m_dictCards.ContainsKey(cardID) Then Return Nothing
        Return CheckEvent(m_dictCards(cardID))
    End Function

    Public Function EnableBarPosting(ByVal personID As Integer, ByVal eventModuleID As Integer) As KxResult
        Dim objOccupant As BedroomOccupant = m_lstOccupants.FirstOrDefault(Function(o) o.PersonID = personID AndAlso o.EventModuleID = eventModuleID)

        If objOccupant Is Nothing Then Return Result(KxError.INVALID_ROOMACCOUNT, "Person " & personID & " not found on module " & eventModuleID)
        objOccupant.AllowBarPosting = True
        Return Result(KxError.NO_ERROR, "")
    End Function

    Public Function AddRoomCharge(ByVal personid As Integer, ByVal eventmoduleid As Integer, ByVal chargeid As String, ByVal chargedescription As String, ByVal chargeamount As Double, ByVal chargedate As Date) As KxResult
        Dim objOccupant As BedroomOccupant = m_lstOccupants.FirstOrDefault(Function(o) o.PersonID = personid AndAlso o.EventModuleID = eventmoduleid)

        If objOccupant Is Nothing Then Return Result(KxError.INVALID_ROOMACCOUNT, "Person " & personid & " not found on module " & eventmoduleid)
        If Not objOccupant.AllowBarPosting Then Return Result(KxError.CANNOT_POST_FROM_BAR, "Bar posting is not allowed for " & objOccupant.PersonName)
        If chargeamount <= 0 Then Return Result(KxError.INVALID_CHARGE, "A charge must be above zero")
        If Not m_dictCharges.ContainsKey(personid) Then m_dictCharges(personid) = 0
        m_dictCharges(personid) = Math.Round(m_dictCharges(personid) + chargeamount, 2)
        Return Result(KxError.NO_ERROR, "Account total " & m_dictCharges(personid).ToString("0.00", Globalization.CultureInfo.InvariantCulture))
    End Function

End Class
