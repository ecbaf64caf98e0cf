''' <summary>
''' Drives cFourthAPI through the fixture host, which acts as an HTTP proxy, and checks logon and
''' the sales submission path. SubmitSales reads a sales file from a working folder, sends it, and
''' writes its outcome as a line in FourthXML/LogFile.txt under that folder. For that reason the
''' test builds a throwaway folder with that subfolder first and deletes all of it in Finally. The
''' test asserts that a submit fails before Logon and succeeds after it on the same instance.
''' OpenStreamWriter is also checked on its own: when the log file is held open elsewhere, it picks
''' a numbered name and writes that name back into the variable passed to it.
''' </summary>
Public Class FourthAPITests
    Implements IClassFixture(Of cStandInFixture)

    Private ReadOnly m_objStandIns As cStandInFixture

    Public Sub New(ByVal objStandIns As cStandInFixture)
        m_objStandIns = objStandIns
    End Sub

    ''' <summary>cFourthAPI keeps the service's own address, so it reaches the stand-in through the proxy setting.</summary>
    Private Function NewAPI() As cFourthAPI
        Return New cFourthAPI With {.UseProxy = True, .ProxyServer = "127.0.0.1", .ProxyPort = m_objStandIns.Host.Port}
    End Function

    <Fact>
    Public Sub LogonTakesASession()
        Using objAPI As cFourthAPI = NewAPI()
            ' Each logon uses a new instance, so the refused password is tried without the session
            ' the first logon took.
            Assert.True(objAPI.Logon("fhuser", "fhpass"))
        End Using
        Using objAPI As cFourthAPI = NewAPI()
            Assert.False(objAPI.Logon("fhuser", "wrong"))
        End Using
    End Sub

    <Fact>
    Public Sub SubmitSalesWrapsSendsAndLogsTheResult()
        ' The trailing separator is needed because file and folder names are added to szAppPath by
        ' plain concatenation.
        Dim szAppPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "SubmitSales_" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        Dim szSales As String = szAppPath & "14122026.xml"
        Dim szLog As String

        IO.Directory.CreateDirectory(szAppPath & "FourthXML")
        IO.File.WriteAllLines(szSales, {"<Sale><Item>Beer</Item><Value>3.50</Value></Sale>", "<Sale><Item>Wine</Item><Value>12.25</Value></Sale>"})
        Try
            Using objAPI As cFourthAPI = NewAPI()
                ' A log over 9,000 bytes is started again before the line is written.
                IO.File.WriteAllText(szAppPath & "FourthXML/LogFile.txt", New String("x"c, 9001))
                Assert.False(objAPI.SubmitSales(szAppPath, "LOC1", 2, szSales, "ORG-1", "fhuser", "fhpass"))
                ' Without an earlier Logon on this instance the submit fails. The 9,001-byte log
                ' is started again, so exactly one line, the error, remains.
                Assert.Contains("Exception: Service Err", IO.File.ReadAllLines(szAppPath & "FourthXML/LogFile.txt").Single())

                Assert.True(objAPI.Logon("fhuser", "fhpass"))
                Assert.True(objAPI.SubmitSales(szAppPath, "LOC1", 2, szSales, "ORG-1", "fhuser", "fhpass"))
                szLog = IO.File.ReadAllLines(szAppPath & "FourthXML/LogFile.txt").Last()
                ' The result 15.75 is the sum of the two sale values, 3.50 + 12.25.
                Assert.EndsWith(",LOC1,2,XML Sent OK With Result: 15.75", szLog)
                Assert.False(IO.File.Exists(szAppPath & "14122026.tmp"))
                ' A password containing &, < and > still submits successfully.
                Assert.True(objAPI.SubmitSales(szAppPath, "LOC1", 2, szSales, "ORG-1", "fhuser", "R&D<1>"))

                IO.File.Copy(szSales, szAppPath & "32132026.xml")
                ' The same content under a different all-digit file name is refused.
                Assert.False(objAPI.SubmitSales(szAppPath, "LOC1", 2, szAppPath & "32132026.xml", "ORG-1", "fhuser", "fhpass"))

                ' A file in use is opened again under a numbered name in the same folder.
                Dim szLogName As String = szAppPath & "logs.2026/LogFile.txt"
                IO.Directory.CreateDirectory(szAppPath & "logs.2026")
                Using objInUse As New IO.FileStream(szLogName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
                    Dim objWriter As IO.StreamWriter = objAPI.OpenStreamWriter(szLogName, True, True)
                    objAPI.CloseStreamWriter(objWriter)
                End Using
                ' The first numbered name is (2). It goes before the file's extension, not after
                ' the dot in the folder name, and the variable passed in is updated with it.
                Assert.Equal(szAppPath & "logs.2026/LogFile(2).txt", szLogName)
            End Using
        Finally
            IO.Directory.Delete(szAppPath, True)
        End Try
    End Sub

End Class
