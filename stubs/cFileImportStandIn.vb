Imports EposWebServices.FileImportService

''' <summary>
''' Stand-in for the file import and update web service (FileImportService.asmx), not the real
''' server: the operations that cEPOSFileImportRequests calls, over one company's location, tills,
''' releases, pending update files, uploads, images, mails, heartbeats, categories and products
''' held in memory and seeded at start. GetLicenceFile and GetPaymentCode stand in for the licence
''' server, and always refuse.
''' </summary>
Public Class cFileImportStandIn
    Inherits cStandInBase

    Public Const VERSION As String = "3.0.0 (stand-in)"
    Public Const EMAIL_CODE As String = "EMAIL_SERVICE_CODE"

    ''' <summary>A mail that EmailFile has put together, with its attachment if it had one.</summary>
    Public Class cMail
        Public Subject As String
        Public Body As String
        Public FileName As String
        Public Data As List(Of Byte)
        Public Complete As Boolean
    End Class

    Public ReadOnly Mails As New List(Of cMail)

    Private m_lstReleases As New List(Of cPosLinkReleaseResult)
    Private m_szLocationVersion As String = "5.2.0"
    Private m_dictUpdates As New Dictionary(Of String, cFileList)(StringComparer.OrdinalIgnoreCase)
    Private m_dictFiles As New Dictionary(Of String, List(Of Byte))(StringComparer.OrdinalIgnoreCase)
    Private m_dictBeats As New Dictionary(Of Long, cEcrInfo)
    Private m_lstCategories As New List(Of CategoryReturnStruct)
    Private m_lstProducts As New List(Of ProductStruct)

    Public Sub New()
        AddRelease("5.1.0", New Date(2026, 1, 10))
        AddRelease("5.2.0", New Date(2026, 6, 1))
        AddRelease("5.3.0", New Date(2026, 11, 2))

        AddUpdate(1, "Update", "plu.dat", "PLU,1,Beer,3.50" & vbCrLf & "PLU,2,Wine,4.20" & vbCrLf)
        AddUpdate(1, "Update", "keyboard.dat", "KEY,1,1" & vbCrLf)
        AddUpdate(2, "Update", "plu.dat", "PLU,1,Beer,3.50" & vbCrLf)

        m_lstCategories.Add(New CategoryReturnStruct With {.lCategory = 1, .szDescription = "Drinks", .bEOF = True, .arrSubCategories = {
            New SubCatStruct With {.lID = 1, .lCategory = 1, .lSubCatNo = 1, .szDescription = "Beer"},
            New SubCatStruct With {.lID = 2, .lCategory = 1, .lSubCatNo = 2, .szDescription = "Wine"},
            New SubCatStruct With {.lID = 3, .lCategory = 1, .lSubCatNo = 3, .szDescription = "Soft drinks"}}})
        m_lstCategories.Add(New CategoryReturnStruct With {.lCategory = 2, .szDescription = "Food", .bEOF = True, .arrSubCategories = {
            New SubCatStruct With {.lID = 4, .lCategory = 2, .lSubCatNo = 1, .szDescription = "Starters"},
            New SubCatStruct With {.lID = 5, .lCategory = 2, .lSubCatNo = 2, .szDescription = "Mains"}}})

        ' 250 products, so that a list of 200 a page runs to a second page.
        For lID As Long = 1 To 250
            Dim lCategory As Long = If(lID <= 150, 1, 2)
            m_lstProducts.Add(New ProductStruct With {.lID = lID, .lCategory = lCategory, .lSubCat = 1 + lID Mod If(lCategory = 1, 3, 2), .lProductNo = 1000 + lID,
                                                      .szDescription = "Product " & lID, .szStockDescription = "Stock item " & lID, .szSKUnit = "EACH", .dSKSize = 1, .szRUnit = "EACH", .dRSize = 1, .dSKCost = lID / 10})
        Next
    End Sub

    Private Sub AddRelease(ByVal szRelease As String, ByVal dtRelease As Date)
        m_lstReleases.Add(New cPosLinkReleaseResult With {.m_szRelease = szRelease, .m_iDay = dtRelease.Day, .m_iMonth = dtRelease.Month, .m_iYear = dtRelease.Year, .m_iHour = 3, .m_szError = ""})
    End Sub

    Private Sub AddUpdate(ByVal lTillNo As Long, ByVal szFolder As String, ByVal szFileName As String, ByVal szContent As String)
        Dim arrData() As Byte = Text.Encoding.ASCII.GetBytes(szContent)

        Dim szKey As String = UpdateKey(LOCATION, lTillNo, szFolder, szFileName)

        m_dictUpdates(szKey) = New cFileList With {.m_lUpdateID = m_dictUpdates.Count + 1, .m_szUpdateFolder = szFolder, .m_szFileName = szFileName, .m_lFileSize = arrData.Length}
        m_dictFiles(szKey) = New List(Of Byte)(arrData)
    End Sub

    Private Function UpdateKey(ByVal szLocation As String, ByVal lTillNo As Long, ByVal szFolder As String, ByVal szFileName As String) As String
        Return "update/" & szLocation & "/" & lTillNo & "/" & szFolder & "/" & szFileName
    End Function

    Private Function PendingUpdates(ByVal szLocation As String, ByVal lTillNo As Long) As List(Of cFileList)
        Return m_dictUpdates.Where(Function(u) m_dictFiles.ContainsKey(u.Key) AndAlso String.Equals(u.Key, UpdateKey(szLocation, lTillNo, u.Value.m_szUpdateFolder, u.Value.m_szFileName), StringComparison.OrdinalIgnoreCase)).Select(Function(u) u.Value).ToList()
    End Function

    Private Function FileReply(ByVal szKey As String, ByVal szName As String) As cGetUpdateFileResult
        Dim lstBytes As List(Of Byte) = Nothing

        If Not m_dictFiles.TryGetValue(szKey, lstBytes) Then Return New cGetUpdateFileResult With {.m_bError = True, .m_szError = szName & " not found"}
        Return New cGetUpdateFileResult With {.m_arrData = lstBytes.ToArray(), .m_lFileLength = lstBytes.Count, .m_szError = ""}
    End Function

    Public Function ServiceTest(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTerminalNo As Integer, ByVal szWebUser As String, ByVal szWebPass As String) As cServiceTestResult
        Return FillServiceTest(Of cServiceTestResult)(VERSION, szCompanyCode, szLocation, iTerminalNo, szWebUser, szWebPass)
    End Function

    Public Function ImportPosLinkFilev2(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal bIsContinueFile As Boolean, ByVal lOffset As Long, ByVal szOffsetField As String) As Import_Result
        Dim szKey As String = "import/" & sLocation & "/" & lTerminalNo
        Dim lstBytes As List(Of Byte) = Nothing

        If Not IsCompany(sCompanyCode) OrElse Not IsLocation(sLocation) Then Return New Import_Result With {.lErrors = 1, .szLastError = "Company or location not found"}
        arrBuff = If(arrBuff, New Byte() {})
        If lDataLength <> arrBuff.Length Then Return New Import_Result With {.lErrors = 1, .szLastError = arrBuff.Length & " bytes received, " & lDataLength & " expected"}

        ' A continued file is added to what came before; otherwise the import starts again.
        If Not bIsContinueFile OrElse Not m_dictFiles.TryGetValue(szKey, lstBytes) Then
            lstBytes = New List(Of Byte)
            m_dictFiles(szKey) = lstBytes
        End If
        lstBytes.AddRange(arrBuff)
        Return New Import_Result With {.szLastError = "", .lUpdated = CountLines(arrBuff)}
    End Function

    Public Function ImportPosLinkImageFile(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal arrBuff() As Byte, ByVal lDataLength As Long, ByVal szPathFromCompanyPosLink As String, ByVal szFileName As String) As Import_Result
        If Not IsCompany(sCompanyCode) Then Return New Import_Result With {.lErrors = 1, .szLastError = "Company " & sCompanyCode & " not found"}
        arrBuff = If(arrBuff, New Byte() {})
        If lDataLength <> arrBuff.Length Then Return New Import_Result With {.lErrors = 1, .szLastError = arrBuff.Length & " bytes received, " & lDataLength & " expected"}

        m_dictFiles("image/" & szPathFromCompanyPosLink & "/" & szFileName) = New List(Of Byte)(arrBuff)
        Return New Import_Result With {.szLastError = "", .lUpdated = 1}
    End Function

    Public Function GetImageFile(ByVal sCompanyCode As String, ByVal szFileName As String, ByVal szPathFromCompanyPosLink As String) As cGetUpdateFileResult
        If Not IsCompany(sCompanyCode) Then Return New cGetUpdateFileResult With {.m_bError = True, .m_szError = "Company " & sCompanyCode & " not found"}
        Return FileReply("image/" & szPathFromCompanyPosLink & "/" & szFileName, szFileName)
    End Function

    ''' <summary>
    ''' Puts a mail's attachment together from its blocks: each block must start where the last one
    ''' ended, and the last block must bring the whole to the length that was announced.
    ''' </summary>
    Public Function EmailFile(ByVal szPassword As String, ByVal szCompanyCode As String, ByVal szLocation As String, ByVal szSubject As String, ByVal szBody As String, ByVal szFileName As String, ByVal arrBuff() As Byte, ByVal lCompleteDataLen As Long, ByVal lStartBytePos As Long, ByVal bLastBlock As Boolean) As cResult
        Dim objMail As cMail

        If szPassword <> EMAIL_CODE Then Return New cResult With {.m_bError = True, .m_szError = "Mail service refused"}
        If Not IsCompany(szCompanyCode) Then Return New cResult With {.m_bError = True, .m_szError = "Company " & szCompanyCode & " not found"}

        objMail = Mails.LastOrDefault(Function(m) Not m.Complete AndAlso m.FileName = szFileName AndAlso m.Subject = szSubject)
        If lStartBytePos = 0 OrElse objMail Is Nothing Then
            objMail = New cMail With {.Subject = szSubject, .Body = szBody, .FileName = szFileName, .Data = New List(Of Byte)}
            Mails.Add(objMail)
        End If
        If lStartBytePos <> objMail.Data.Count Then
            Mails.Remove(objMail)
            Return New cResult With {.m_bError = True, .m_szError = "Block at " & lStartBytePos & " does not follow " & objMail.Data.Count & " bytes"}
        End If
        objMail.Data.AddRange(If(arrBuff, New Byte() {}))

        If bLastBlock Then
            If objMail.Data.Count <> lCompleteDataLen Then
                Mails.Remove(objMail)
                Return New cResult With {.m_bError = True, .m_szError = objMail.Data.Count & " bytes put together, " & lCompleteDataLen & " announced"}
            End If
            objMail.Complete = True
        End If
        Return New cResult With {.m_szError = ""}
    End Function

    Public Function HeartBeatv2(ByVal objBeatRec As cEcrInfo, ByVal bKVMonitor As Boolean) As HeartBearResult_Result2
        If objBeatRec Is Nothing OrElse Not IsCompany(objBeatRec.m_szCompanyCode) OrElse Not IsLocation(objBeatRec.m_szLocation) Then
            Return New HeartBearResult_Result2 With {.lErrorCode = 1, .szErrorDesc = "Terminal not known"}
        End If
        m_dictBeats(objBeatRec.m_lTerminalNo) = objBeatRec
        Return New HeartBearResult_Result2 With {.szErrorDesc = "", .szUpdateToVersion = m_szLocationVersion,
                                                 .lPosUpdatesAvailable = PendingUpdates(objBeatRec.m_szLocation, objBeatRec.m_lTerminalNo).Count}
    End Function

    Public Function CheckForUpdates(ByVal sCompanyCode As String, ByVal szUserName As String, ByVal szPassword As String, ByVal sLocation As String, ByVal lTerminalNo As Long) As cCheckForUpdatesResult
        Dim lstPending As List(Of cFileList)

        If Not IsCompany(sCompanyCode) OrElse szUserName <> WEB_USER OrElse szPassword <> WEB_PASS Then
            Return New cCheckForUpdatesResult With {.m_bError = True, .m_szError = "Company or credentials not valid"}
        End If
        lstPending = PendingUpdates(sLocation, lTerminalNo)
        Return New cCheckForUpdatesResult With {.m_arrFiles = lstPending.ToArray(), .m_lUpdatesFound = lstPending.Count, .m_szError = ""}
    End Function

    Public Function GetUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult
        If Not IsCompany(sCompanyCode) Then Return New cGetUpdateFileResult With {.m_bError = True, .m_szError = "Company " & sCompanyCode & " not found"}
        Return FileReply(UpdateKey(szLocation, lTillNo, szFolder, szUpdateFile), szUpdateFile)
    End Function

    Public Function RemoveUpdateFileV2(ByVal sCompanyCode As String, ByVal szLocation As String, ByVal lTillNo As Long, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
        If Not IsCompany(sCompanyCode) OrElse Not m_dictFiles.Remove(UpdateKey(szLocation, lTillNo, szFolder, szUpdateFile)) Then
            Return New cRemoveUpdateFileResult With {.m_bError = True, .m_szError = szUpdateFile & " not found"}
        End If
        Return New cRemoveUpdateFileResult With {.m_szError = ""}
    End Function

    Public Function LocationUpdateToVersion(ByVal szCompanyCode As String, ByVal szLocation As String) As cPosLinkReleaseResult
        If Not IsCompany(szCompanyCode) OrElse Not IsLocation(szLocation) Then Return New cPosLinkReleaseResult With {.m_bError = True, .m_szError = "Company or location not found"}
        Return m_lstReleases.First(Function(r) r.m_szRelease = m_szLocationVersion)
    End Function

    Public Function GetPosLinkReleases() As cPosLinkReleaseResult()
        Return m_lstReleases.ToArray()
    End Function

    Public Function PosLinkVersionValid(ByVal szVersion As String) As Boolean
        Return m_lstReleases.Any(Function(r) r.m_szRelease = szVersion)
    End Function

    Public Function GetLicenceFile(ByVal lLicenceNo As Long) As cLicenceFileResult
        Return New cLicenceFileResult With {.m_bError = True, .m_szError = "Licence " & lLicenceNo & " refused: the licence server is not reachable from here"}
    End Function

    Public Function GetPaymentCode(ByVal lLicenceNo As Long, ByVal szSerialNo As String) As cPaymentCodeResult
        Return New cPaymentCodeResult With {.m_bError = True, .m_szError = "Payment code for licence " & lLicenceNo & " refused: the licence server is not reachable from here", .m_szPayCode = ""}
    End Function

    Public Function GetCategory(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lCategory As Long) As CategoryReturnStruct
        Dim objCategory As CategoryReturnStruct = m_lstCategories.FirstOrDefault(Function(c) c.lCategory = lCategory)

        If Not IsCompany(sCompanyCode) Then Return New CategoryReturnStruct With {.bError = True, .szError = "Company " & sCompanyCode & " not found", .bEOF = True}
        If objCategory Is Nothing Then Return New CategoryReturnStruct With {.bError = True, .szError = "Category " & lCategory & " not found", .bEOF = True, .lCategory = lCategory}
        Return objCategory
    End Function

    Public Function GetStockItems(ByVal sCompanyCode As String, ByVal sLocation As String, ByVal lAfterID As Long, ByVal lGetCount As Long, ByVal bInUseOnly As Boolean, ByVal lCategory As Long, ByVal lLevelNum As Long) As ProductReturnStruct
        Dim lstAfter As List(Of ProductStruct)

        If Not IsCompany(sCompanyCode) Then Return New ProductReturnStruct With {.bError = True, .szError = "Company " & sCompanyCode & " not found", .bEOF = True}
        ' Category 0 lists every category.
        lstAfter = m_lstProducts.Where(Function(p) p.lID > lAfterID AndAlso (lCategory = 0 OrElse p.lCategory = lCategory)).OrderBy(Function(p) p.lID).ToList()
        Return New ProductReturnStruct With {.arrProducts = lstAfter.Take(CInt(lGetCount)).ToArray(), .bEOF = lstAfter.Count <= lGetCount, .szError = ""}
    End Function

End Class
