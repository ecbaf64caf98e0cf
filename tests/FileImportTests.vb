Imports EposWebServices.FileImportService

''' <summary>
''' Exercises the file-import client through the shared fixture host. Calls go either to the host's
''' URL or, when the client sends to its own built-in address, through the host acting as an HTTP
''' proxy. Uploads, removals and recorded mails persist for the rest of the class.
''' </summary>
Public Class FileImportTests
    Implements IClassFixture(Of cStandInFixture)

    Private ReadOnly m_objStandIns As cStandInFixture

    Public Sub New(ByVal objStandIns As cStandInFixture)
        m_objStandIns = objStandIns
    End Sub

    Private Function NewRequests() As cEPOSFileImportRequests
        Return New cEPOSFileImportRequests With {.WebServiceURL = m_objStandIns.URL, .WebServiceTimeout = 10000}
    End Function

    ''' <summary>Reaches the fixed server address through the proxy setting.</summary>
    Private Function NewFixedAddressRequests() As cEPOSFileImportRequests
        Return New cEPOSFileImportRequests With {.UseProxy = True, .ProxyServer = "127.0.0.1", .ProxyPort = m_objStandIns.Host.Port, .WebServiceTimeout = 10000}
    End Function

    <Fact>
    Public Sub TestWebService()
        ' No WebServiceURL is set here; TestWebService gets the fixture URL as an argument
        ' instead.
        Using objRequests As New cEPOSFileImportRequests With {.WebServiceTimeout = 10000}
            Dim objResult As cServiceTestResult = objRequests.TestWebService(m_objStandIns.URL, "DEMO", "LOC1", 1, "webuser", "webpass")
            Assert.Equal(cFileImportStandIn.VERSION, objResult.m_szVersion)
            Assert.True(objResult.m_bWebServiceCredentialsValid)
            Assert.Equal(eNumErrorStatus.eError, objRequests.TestWebService(m_objStandIns.URL, "NOPE", "LOC1", 1, "webuser", "webpass").m_eCompanyError)
        End Using
    End Sub

    <Fact>
    Public Sub ImportFilesAndReadAnImageBack()
        Using objRequests As cEPOSFileImportRequests = NewRequests()
            Dim arrFile() As Byte = Text.Encoding.ASCII.GetBytes("PLU,1,Beer" & vbCrLf & "PLU,2,Wine" & vbCrLf)
            ' 300 bytes counting from 0 to 255 and then on to 43, so every byte value appears and
            ' any text conversion of the image would break the round trip.
            Dim arrImage() As Byte = Enumerable.Range(0, 300).Select(Function(i) CByte(i Mod 256)).ToArray()

            ' Two CR LF lines give two updated records.
            Assert.Equal(2, objRequests.ImportPosLinkFile("DEMO", "LOC1", 1, arrFile, arrFile.Length, False, 0, "").lUpdated)
            ' A declared length of 5 covers only "PLU,1" of the first line, which is counted as
            ' one error.
            Assert.Equal(1, objRequests.ImportPosLinkFile("DEMO", "LOC1", 1, arrFile, 5, False, 0, "").lErrors)
            Assert.Equal(1, objRequests.ImportPosLinkImageFile("DEMO", "LOC1", 1, arrImage, arrImage.Length, "Images", "logo.bmp").lUpdated)
            ' The image comes back byte for byte from the folder and name it was stored under.
            Assert.Equal(arrImage, objRequests.GetImageFile("DEMO", "logo.bmp", "Images").m_arrData)
            ' A name that was never stored gives m_bError rather than empty data.
            Assert.True(objRequests.GetImageFile("DEMO", "none.bmp", "Images").m_bError)
        End Using
    End Sub

    <Fact>
    Public Sub EmailFileIsSentInBlocksAndPutTogether()
        ' A unique name in the temp folder keeps separate runs apart; the Finally deletes the
        ' file.
        Dim szFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "EmailFile_" & Guid.NewGuid().ToString("N") & ".csv")
        ' 10,940 bytes, that is 2 × 5,120 + 700, so the data does not end on a 5,120-byte
        ' boundary. The (i × 7) Mod 251 pattern means any misplaced piece changes the result.
        Dim arrData() As Byte = Enumerable.Range(0, 5120 * 2 + 700).Select(Function(i) CByte((i * 7) Mod 251)).ToArray()
        ' The host's service object for FileImportService.asmx is read directly to see the mails
        ' it recorded.
        Dim objStandIn As cFileImportStandIn = CType(m_objStandIns.Host.StandIn("FileImportService.asmx"), cFileImportStandIn)

        IO.File.WriteAllBytes(szFile, arrData)
        Try
            Using objRequests As cEPOSFileImportRequests = NewRequests()
                Assert.False(objRequests.EmailFile("DEMO", "LOC1", "Sales report", "See attached", szFile).m_bError)
                ' The recorded attachment equals the file, and its name is the file name without
                ' the folder.
                Assert.Equal(arrData, objStandIn.Mails.Last().Data.ToArray())
                Assert.Equal(IO.Path.GetFileName(szFile), objStandIn.Mails.Last().FileName)

                ' An empty path still sends the mail, which is recorded with no data and marked
                ' complete.
                Assert.False(objRequests.EmailFile("DEMO", "LOC1", "No attachment", "Just text", "").m_bError)
                Assert.Empty(objStandIn.Mails.Last().Data)
                Assert.True(objStandIn.Mails.Last().Complete)

                ' A missing file makes EmailFile return Nothing and set LastError, rather than
                ' throwing.
                Assert.Null(objRequests.EmailFile("DEMO", "LOC1", "Missing", "", szFile & ".none"))
                Assert.StartsWith("File Not Found", objRequests.LastError)
            End Using
        Finally
            IO.File.Delete(szFile)
        End Try
    End Sub

    <Fact>
    Public Sub HeartBeatCountsPendingUpdatesAndGivesTheVersion()
        Using objRequests As cEPOSFileImportRequests = NewRequests()
            ' The terminal reports version 5.1.0. The answer gives error code 0 and one POS update
            ' available, to 5.2.0.
            Dim objBeat As HeartBearResult_Result2 = objRequests.HeartBeat("DEMO", New cEcrInfo With {.m_szCompanyCode = "DEMO", .m_szLocation = "LOC1", .m_lTerminalNo = 2, .m_szCurrentVersion = "5.1.0"})

            Assert.Equal(0, objBeat.lErrorCode)
            Assert.Equal(1, objBeat.lPosUpdatesAvailable)
            Assert.Equal("5.2.0", objBeat.szUpdateToVersion)
            ' LOC9 gives error code 1.
            Assert.Equal(1, objRequests.HeartBeat("DEMO", New cEcrInfo With {.m_szCompanyCode = "DEMO", .m_szLocation = "LOC9", .m_lTerminalNo = 2}).lErrorCode)
        End Using
    End Sub

    <Fact>
    Public Sub UpdatesAreListedFetchedAndRemoved()
        Using objRequests As cEPOSFileImportRequests = NewRequests()
            ' The right credentials list two update files for this terminal.
            Dim objCheck As cCheckForUpdatesResult = objRequests.CheckForUpdates("DEMO", "LOC1", 1, "webuser", "webpass")
            Dim objFile As cGetUpdateFileResult

            Assert.Equal(2, objCheck.m_lUpdatesFound)
            objFile = objRequests.GetUpdateFile("DEMO", "LOC1", 1, "plu.dat", "Update")
            Assert.StartsWith("PLU,1,Beer", Text.Encoding.ASCII.GetString(objFile.m_arrData))
            ' The fetched length matches the size that CheckForUpdates listed for the same file.
            Assert.Equal(objCheck.m_arrFiles.First(Function(f) f.m_szFileName = "plu.dat").m_lFileSize, objFile.m_lFileLength)

            ' Removing plu.dat takes it out of the next listing; removing it again is an error.
            Assert.False(objRequests.RemoveUpdateFile("DEMO", "LOC1", 1, "plu.dat", "Update").m_bError)
            Assert.Equal({"keyboard.dat"}, objRequests.CheckForUpdates("DEMO", "LOC1", 1, "webuser", "webpass").m_arrFiles.Select(Function(f) f.m_szFileName))
            Assert.True(objRequests.RemoveUpdateFile("DEMO", "LOC1", 1, "plu.dat", "Update").m_bError)
            Assert.True(objRequests.CheckForUpdates("DEMO", "LOC1", 1, "webuser", "wrong").m_bError)

            ' The release set for the location matches the version that HeartBeat offered.
            Assert.Equal("5.2.0", objRequests.LocationUpdateToVersion("DEMO", "LOC1").m_szRelease)
        End Using

        Using objRequests As cEPOSFileImportRequests = NewFixedAddressRequests()
            ' Over the fixed address, terminal 0 gets Nothing for the same file.
            Assert.Null(objRequests.GetUpdateFile("DEMO", "LOC1", 0, "plu.dat", "Update"))
            ' The versions come back in ascending order. 5.3.0 is accepted as valid, and 4.0.0,
            ' which is not among them, is not.
            Assert.Equal({"5.1.0", "5.2.0", "5.3.0"}, objRequests.GetPosLinkVersions().Select(Function(r) r.m_szRelease))
            Assert.True(objRequests.PosLinkVersionValid("5.3.0"))
            Assert.False(objRequests.PosLinkVersionValid("4.0.0"))
        End Using
    End Sub

    <Fact>
    Public Sub LicenceServerRefuses()
        Using objRequests As cEPOSFileImportRequests = NewFixedAddressRequests()
            ' Both licence calls go over the fixed address. They are asserted to come back as
            ' errors, with no file data and an empty pay code.
            Dim objLicence As cLicenceFileResult = objRequests.GetLicenceFile(1234)
            Dim objPayment As cPaymentCodeResult = objRequests.GetPaymentCode(1234, "SN-1")

            Assert.True(objLicence.m_bError)
            Assert.Null(objLicence.m_arrData)
            Assert.True(objPayment.m_bError)
            Assert.Equal("", objPayment.m_szPayCode)
        End Using
    End Sub

    <Fact>
    Public Sub SubCategoriesAndProductPages()
        Using objRequests As cEPOSFileImportRequests = NewRequests()
            ' The third argument is the ID to continue after, since the second call passes the
            ' last ID of the first page.
            Dim objFirst As ProductReturnStruct = objRequests.GetProducts("DEMO", "LOC1", 0, 0, 1)
            Dim objNext As ProductReturnStruct = objRequests.GetProducts("DEMO", "LOC1", objFirst.arrProducts.Last().lID, 0, 1)

            ' Subcategories come back in this order; category 9 gives bError.
            Assert.Equal({"Beer", "Wine", "Soft drinks"}, objRequests.GetSubCats("DEMO", "LOC1", 1).arrSubCategories.Select(Function(s) s.szDescription))
            Assert.True(objRequests.GetSubCats("DEMO", "LOC1", 9).bError)

            ' 200 on the first page plus 50 on the last makes 250 products, with bEOF set only on
            ' the last page.
            Assert.Equal(200, objFirst.arrProducts.Length)
            Assert.False(objFirst.bEOF)
            Assert.Equal(50, objNext.arrProducts.Length)
            Assert.True(objNext.bEOF)
            ' Changing the fourth argument to 2 narrows the first page to 100 products.
            Assert.Equal(100, objRequests.GetProducts("DEMO", "LOC1", 0, 2, 1).arrProducts.Length)
        End Using
    End Sub

End Class
