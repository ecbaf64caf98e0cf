Imports System.IO
Imports EposWebServices.FileImportService

Public Class cEPOSFileImportRequests : Inherits cServiceBase : Implements IDisposable

    ''' <summary>
    ''' Lazily created SOAP client proxy shared by every request method. Each setup function
    ''' rewrites its Url, Timeout and Proxy before a call, and it is set back to Nothing whenever
    ''' setup fails or the object is disposed, so the next InitService builds a fresh one.
    ''' </summary>
    Private m_objService As FileImportService.FileImportService = Nothing


    Public Sub New()
        MyBase.New()
        ' The .asmx file name is appended to whichever base address a setup function chooses, so
        ' all three URL builders end in this same endpoint name.
        ServiceName = "FileImportService.asmx"
    End Sub

    ''' <summary>
    ''' Runs the service's self-test against a caller-supplied base URL rather than the configured
    ''' one, and always returns a result object. A failure comes back as a synthetic result with an
    ''' error status instead of Nothing.
    ''' </summary>
    Public Function TestWebService(ByVal szURL As String,
                                        ByVal szCompanyCode As String,
                                        ByVal szLocation As String,
                                        ByVal iEcrNo As Integer,
                                        ByVal szWebUser As String,
                                        ByVal szWebPass As String) As cServiceTestResult

        Dim objRet As cServiceTestResult = Nothing
        Dim szErr As String = String.Empty
        ' Setup failure leaves its reason in LastError, which becomes the reported message. A call
        ' exception supplies ex.Message instead.
        If SetupServiceWithURL(szURL) Then
            Try
                objRet = m_objService.ServiceTest(szCompanyCode, szLocation, iEcrNo, szWebUser, szWebPass)
                InternetBackOnLine()
            Catch ex As Exception
                szErr = ex.Message
            End Try
        Else
            szErr = LastError
        End If

        ' This path also covers a ServiceTest that returns Nothing without throwing, in which case
        ' szErr is still empty and the synthetic result carries an empty message.
        If objRet Is Nothing Then
            objRet = New FileImportService.cServiceTestResult
            objRet.m_eCompanyError = FileImportService.eNumErrorStatus.eError
            objRet.m_szCompanyError = szErr
            objRet.m_szVersion = String.Empty
            InternetOffLine()
        End If

        Return objRet
    End Function

    ''' <summary>
    ''' Releasing the proxy and clearing the field is what forces InitService to construct a new one
    ''' on the next request.
    ''' </summary>
    Public Overrides Sub DisposeService()
        If Not m_objService Is Nothing Then
            m_objService.Dispose()
            m_objService = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Creates the proxy only if none exists, so repeated setups reuse one instance. Returns False,
    ''' with the constructor's message in LastError, when creation throws.
    ''' </summary>
    Public Overrides Function InitService() As Boolean
        If m_objService Is Nothing Then
            Try
                m_objService = New FileImportService.FileImportService
            Catch ex As Exception
                LastError = ex.Message
            End Try
        End If

        If m_objService Is Nothing Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Points the proxy at a fixed host, ignoring the configured URL and backup mode. The licence,
    ''' payment-code and release-list methods use it, each making a single attempt with no retry
    ''' loop and no backup-delay check.
    ''' </summary>
    Public Function SetupService_ForTELLERIO() As Boolean
        If Not InitService() Then Return False

        ' LastError is cleared first so that its length after the Url assignment shows whether
        ' that assignment threw.
        LastError = String.Empty

        Try

            m_objService.Url = "http://server1.posvendor.example/FileImportService/" + ServiceName

        Catch ex As Exception
            'Bad Url
            LastError = "Web Service URL Error" + vbNewLine + ex.Message
        End Try

        ' Timeout and proxy are applied only after the Url is accepted. Request methods that need
        ' longer uploads raise Timeout afterwards.
        If LastError.Length = 0 Then
            'OK
            m_objService.Timeout = WebServiceTimeout
            m_objService.Proxy = GetProxyObject()
            Return True
        End If

        ' A rejected Url disposes the proxy, so a bad address is not kept on the shared instance
        ' for the next call.
        DisposeService()
        Return False
    End Function

    ''' <summary>
    ''' Same steps as the other setup functions, but the base address comes from the caller. For
    ''' example, a base of "X" gives "X/FileImportService.asmx".
    ''' </summary>
    Private Function SetupServiceWithURL(ByVal szURL As String) As Boolean
        If Not InitService() Then Return False

        LastError = String.Empty

        Try

            m_objService.Url = szURL & "/" & ServiceName

        Catch ex As Exception
            'Bad Url
            LastError = "Web Service URL Error" + vbNewLine + ex.Message
        End Try

        If LastError.Length = 0 Then
            'OK
            m_objService.Timeout = WebServiceTimeout
            m_objService.Proxy = GetProxyObject()
            Return True
        End If

        DisposeService()
        Return False
    End Function

    ''' <summary>
    ''' Builds the normal request address from WebServiceURL plus the endpoint name. When
    ''' InBackupMode is set, it switches to BackupScheme and BackupDomain with a fixed path segment
    ''' in front of the endpoint name. This is rerun at the start of every retry pass, so a change
    ''' in backup mode between passes changes the target.
    ''' </summary>
    Private Function SetupService() As Boolean
        If Not InitService() Then Return False

        LastError = String.Empty

        Dim szURL As String = WebServiceURL & "/" & ServiceName
        If InBackupMode Then
            szURL = BackupScheme & BackupDomain & "/FileImportService/" & ServiceName
        End If

        Try

            m_objService.Url = szURL

        Catch ex As Exception
            'Bad Url
            LastError = "Web Service URL Error" + vbNewLine + ex.Message
        End Try

        If LastError.Length = 0 Then
            'OK
            m_objService.Timeout = WebServiceTimeout
            m_objService.Proxy = GetProxyObject()
            Return True
        End If

        DisposeService()
        Return False
    End Function

    ''' <summary>
    ''' Uploads one buffer of a file. The continuation flag, offset and offset field are passed
    ''' through unchanged, so the caller drives any multi-part sequence. Returns Nothing when the
    ''' company code is empty, setup fails or every pass throws.
    ''' </summary>
    Public Function ImportPosLinkFile(ByVal szCompanyCode As String,
                                            ByVal szLocation As String,
                                            ByVal iEcrNo As Integer,
                                            ByVal arrBuff() As Byte,
                                            ByVal lBufferLen As Long,
                                            ByVal bIsContinueFile As Boolean,
                                            ByVal lOffset As Long,
                                            ByVal szOffsetField As String) As Import_Result

        Dim bRetryPass As Boolean = False
        Dim objRet As Import_Result = Nothing
        Dim iMaxPass, iPass As Integer

        ' Validation failures return before any network work or online/offline reporting.
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        ' Retry loop shared by most request methods. A pass ends the loop unless bRetryPass is
        ' True afterwards. bRetryPass starts False and only HandleException receives it, so a
        ' successful first call or a non-retryable error exits after one pass. A setup failure
        ' reports offline and stops at once.
        For iPass = 1 To iMaxPass
            If SetupService() Then
                ' SOAP client timeouts are in milliseconds, so this guarantees at least three
                ' minutes for the upload while keeping any longer configured value.
                If m_objService.Timeout < 180000 Then m_objService.Timeout = 180000
                Try
                    objRet = m_objService.ImportPosLinkFilev2(szCompanyCode, szLocation, iEcrNo, arrBuff, lBufferLen, bIsContinueFile, lOffset, szOffsetField)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        Return objRet
    End Function



    ''' <summary>
    ''' Emails a message with an optional attachment. The attachment is sent in 5120-byte pieces,
    ''' each call carrying the total length, the start offset and a last-piece flag. There is no
    ''' retry loop: the first exception or error result stops the transfer, and the last result
    ''' received is returned.
    ''' </summary>
    Public Function EmailFile(ByVal szCompanyCode As String,
                                ByVal szLocation As String,
                                ByVal szSubject As String,
                                ByVal szBody As String,
                                ByVal szFileName As String) As cResult

        Dim objFileStream As FileStream
        Dim objRet As cResult = Nothing
        Dim iMaxPass As Integer
        Dim lFileStartPos, lBatchSize As Long
        Dim szShortFileName As String = String.Empty
        objFileStream = Nothing

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        ' An empty file name means a message without an attachment. A name that does not exist on
        ' disk returns Nothing before any request.
        If szFileName.Length > 0 Then
            If System.IO.File.Exists(szFileName) Then
                objFileStream = OpenFileStream(szFileName)
            Else
                LastError = "File Not Found: " + szFileName
                Return objRet
            End If
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        If SetupService() Then
            If m_objService.Timeout < 180000 Then m_objService.Timeout = 180000
            If szFileName.Length > 0 Then
                szShortFileName = System.IO.Path.GetFileName(szFileName)
            End If
            If Not objFileStream Is Nothing Then
                Dim bIsLastCall As Boolean
                lFileStartPos = 0
                ' Chunk size is reset here and shrinks only for the final piece. For example, a
                ' 12000-byte file goes as 5120 at offset 0, 5120 at offset 5120, then 1760 at
                ' offset 10240 with bIsLastCall True.
                lBatchSize = 5120

                ' An existing but empty file never enters this loop, so objRet stays Nothing and
                ' no request is made for it.
                Do While lFileStartPos < objFileStream.Length
                    bIsLastCall = False
                    ' Trims the last piece to the bytes remaining, so FileContent is sized exactly
                    ' and never padded.
                    If lBatchSize > objFileStream.Length - lFileStartPos Then
                        lBatchSize = objFileStream.Length - lFileStartPos
                    End If
                    Dim FileContent(lBatchSize - 1) As Byte
                    objFileStream.Read(FileContent, 0, lBatchSize)
                    ' The flag is set on the piece that reaches or passes the stream length, so
                    ' the service sees exactly one last call per successful transfer.
                    If lFileStartPos + lBatchSize >= objFileStream.Length Then bIsLastCall = True
                    Try
                        objRet = m_objService.EmailFile("EMAIL_SERVICE_CODE", szCompanyCode, szLocation, szSubject, szBody, szShortFileName, FileContent, objFileStream.Length, lFileStartPos, bIsLastCall)
                        ' The offset advances only on success. An error result leaves the loop
                        ' before InternetBackOnLine, and that error result is what the method
                        ' returns.
                        If Not objRet.m_bError Then
                            'Success
                            lFileStartPos += lBatchSize
                        Else
                            'End if Error
                            Exit Do
                        End If
                        InternetBackOnLine()
                    Catch ex As Exception
                        LastError = ex.Message
                        'Failure
                        InternetOffLine()
                        Exit Do
                    End Try
                Loop
            Else
                Try
                    ' The no-attachment case sends no content, zero length and zero offset, and
                    ' marks this single call as the last one.
                    objRet = m_objService.EmailFile("EMAIL_SERVICE_CODE", szCompanyCode, szLocation, szSubject, szBody, szShortFileName, Nothing, 0, 0, True)
                    InternetBackOnLine()
                Catch ex As Exception
                    LastError = ex.Message
                    'Failure
                    InternetOffLine()
                End Try
            End If
        Else
            'Failed To Setup Service
            InternetOffLine()
        End If

        ' Runs on every path after the open, including setup failure and early loop exits, so the
        ' stream is released in each case.
        CloseFileStream(objFileStream)

        Return objRet
    End Function


    ''' <summary>
    ''' Sends one image buffer with its path and name in a single request. It uses the same
    ''' validation and retry pattern as ImportPosLinkFile, including the three-minute minimum
    ''' timeout.
    ''' </summary>
    Public Function ImportPosLinkImageFile(ByVal szCompanyCode As String,
                                            ByVal szLocation As String,
                                            ByVal iEcrNo As Integer,
                                            ByVal arrBuff() As Byte,
                                            ByVal lBufferLen As Long,
                                            ByVal szPathFromCompanyPosLink As String,
                                            ByVal szFileName As String) As Import_Result

        Dim bRetryPass As Boolean = False
        Dim objRet As Import_Result = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                If m_objService.Timeout < 180000 Then m_objService.Timeout = 180000
                Try
                    objRet = m_objService.ImportPosLinkImageFile(szCompanyCode, szLocation, iEcrNo, arrBuff, lBufferLen, szPathFromCompanyPosLink, szFileName)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        Return objRet
    End Function
    ''' <summary>
    ''' The company code is only checked for emptiness and is not sent. The record object alone is
    ''' passed to HeartBeatv2, with the second argument fixed at False. This uses the configured
    ''' timeout without the three-minute minimum.
    ''' </summary>
    Public Function HeartBeat(ByVal szCompanyCode As String, ByVal objBeatRec As FileImportService.cEcrInfo) As HeartBearResult_Result2

        Dim bRetryPass As Boolean = False
        Dim objRet As HeartBearResult_Result2 = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try

                    objRet = m_objService.HeartBeatv2(objBeatRec, False)
                    InternetBackOnLine()

                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        ' Normalises a missing update version to an empty string, so callers can test its length
        ' without a null check. A Nothing result is returned as is.
        If Not objRet Is Nothing Then
            If objRet.szUpdateToVersion Is Nothing Then objRet.szUpdateToVersion = String.Empty
        End If

        Return objRet

    End Function

    ''' <summary>
    ''' Fetches an image file through the standard retry loop. Only the company code is validated,
    ''' and the file and folder names are passed through unchecked.
    ''' </summary>
    Public Function GetImageFile(ByVal szCompanyCode As String, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult

        Dim bRetryPass As Boolean = False
        Dim objRet As cGetUpdateFileResult = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try
                    objRet = m_objService.GetImageFile(szCompanyCode, szUpdateFile, szFolder)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        Return objRet
    End Function
    ''' <summary>
    ''' Single attempt against the fixed host. Any exception is stored in LastError and the method
    ''' returns Nothing.
    ''' </summary>
    Public Function GetLicenceFile(ByVal lLicenceNo As Long) As cLicenceFileResult
        Dim objRet As cLicenceFileResult = Nothing

        If SetupService_ForTELLERIO() Then
            Try
                objRet = m_objService.GetLicenceFile(lLicenceNo)
                InternetBackOnLine()
            Catch ex As Exception
                LastError = ex.Message
                InternetOffLine()
            End Try
        Else
            'Failed To Setup Service
            InternetOffLine()
        End If
        Return objRet
    End Function

    ''' <summary>
    ''' Same single-attempt pattern as GetLicenceFile, using the licence number and serial number.
    ''' </summary>
    Public Function GetPaymentCode(ByVal lLicenceNo As Long, ByVal szSerialNo As String) As cPaymentCodeResult
        Dim objRet As cPaymentCodeResult = Nothing

        If SetupService_ForTELLERIO() Then
            Try
                objRet = m_objService.GetPaymentCode(lLicenceNo, szSerialNo)
                InternetBackOnLine()
            Catch ex As Exception
                LastError = ex.Message
                InternetOffLine()
            End Try
        Else
            'Failed To Setup Service
            InternetOffLine()
        End If
        Return objRet
    End Function


    ''' <summary>
    ''' Both the company and location codes must be non-empty before any request. The company check
    ''' runs first, so it decides LastError when both are empty.
    ''' </summary>
    Public Function LocationUpdateToVersion(ByVal szCompanyCode As String,
                                                ByVal szLocation As String) As cPosLinkReleaseResult

        Dim bRetryPass As Boolean = False
        Dim objRet As cPosLinkReleaseResult = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If
        If szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try
                    objRet = m_objService.LocationUpdateToVersion(szCompanyCode, szLocation)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        Return objRet
    End Function


    ''' <summary>
    ''' Returns Nothing, not an empty array, when setup fails or the call throws.
    ''' </summary>
    Public Function GetPosLinkVersions() As cPosLinkReleaseResult()
        Dim objRet() As cPosLinkReleaseResult = Nothing

        If SetupService_ForTELLERIO() Then
            Try
                objRet = m_objService.GetPosLinkReleases()
                InternetBackOnLine()
            Catch ex As Exception
                LastError = ex.Message
                InternetOffLine()
            End Try
        Else
            'Failed To Setup Service
            InternetOffLine()
        End If
        Return objRet
    End Function

    ''' <summary>
    ''' A False result cannot be told apart from a failed call. LastError is the only sign of a
    ''' failure, and it is left untouched when the service itself answers False.
    ''' </summary>
    Public Function PosLinkVersionValid(ByVal szVersion As String) As Boolean
        Dim bRet As Boolean = False

        If SetupService_ForTELLERIO() Then
            Try
                bRet = m_objService.PosLinkVersionValid(szVersion)
                InternetBackOnLine()
            Catch ex As Exception
                LastError = ex.Message
                InternetOffLine()
            End Try
        Else
            'Failed To Setup Service
            InternetOffLine()
        End If
        Return bRet
    End Function


    ''' <summary>
    ''' Checks run in a fixed order: terminal number, then location, then company. Only the first
    ''' failing check sets LastError, so a till of 0 with an empty company code reports "No Terminal
    ''' Number Setup".
    ''' </summary>
    Public Function GetUpdateFile(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szUpdateFile As String, ByVal szFolder As String) As cGetUpdateFileResult

        Dim bRetryPass As Boolean = False
        Dim objRet As cGetUpdateFileResult = Nothing
        Dim iMaxPass, iPass As Integer

        If iTillNo < 1 Then
            LastError = "No Terminal Number Setup"
            Return objRet
        End If
        If szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objRet
        End If
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try
                    objRet = m_objService.GetUpdateFileV2(szCompanyCode, szLocation, iTillNo, szUpdateFile, szFolder)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        Return objRet
    End Function

    ''' <summary>
    ''' Mirrors GetUpdateFile, with the same check order and retry loop, but calls the removal
    ''' operation.
    ''' </summary>
    Public Function RemoveUpdateFile(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal iTillNo As Integer, ByVal szUpdateFile As String, ByVal szFolder As String) As cRemoveUpdateFileResult
        Dim bRetryPass As Boolean = False
        Dim objRet As cRemoveUpdateFileResult = Nothing
        Dim iMaxPass, iPass As Integer

        If iTillNo < 1 Then
            LastError = "No Terminal Number Setup"
            Return objRet
        End If
        If szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objRet
        End If
        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try

                    objRet = m_objService.RemoveUpdateFileV2(szCompanyCode, szLocation, iTillNo, szUpdateFile, szFolder)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next
        Return objRet
    End Function

    ''' <summary>
    ''' Calls the service's GetCategory operation with the caller's category number, after requiring
    ''' non-empty company and location codes.
    ''' </summary>
    Public Function GetSubCats(ByVal szCompanyCode As String, ByVal szLocation As String, ByVal lCategory As Long) As CategoryReturnStruct
        Dim bRetryPass As Boolean = False
        Dim objRet As CategoryReturnStruct = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If
        If szLocation.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try

                    objRet = m_objService.GetCategory(szCompanyCode, szLocation, lCategory)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next
        Return objRet
    End Function

    ''' <summary>
    ''' Passes the caller's paging start, category and level to GetStockItems. The 200 and True
    ''' between them are fixed in every call.
    ''' </summary>
    Public Function GetProducts(ByVal szCompanyCode As String, ByVal szLocationCode As String, ByVal lAfterID As Long, ByVal lCategory As Long, ByVal lLevelNum As Long) As ProductReturnStruct
        Dim bRetryPass As Boolean = False
        Dim objRet As ProductReturnStruct = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If
        If szLocationCode.Length = 0 Then
            LastError = "No Location Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try
                    objRet = m_objService.GetStockItems(szCompanyCode, szLocationCode, lAfterID, 200, True, lCategory, lLevelNum)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next
        Return objRet
    End Function

    ''' <summary>
    ''' The service expects the user name and password before the location and terminal number, so
    ''' the arguments are reordered in the call below.
    ''' </summary>
    Public Function CheckForUpdates(ByVal szCompanyCode As String, ByVal sLocation As String, ByVal lTerminalNo As Long, ByVal szUserName As String, ByVal szPassword As String) As cCheckForUpdatesResult

        Dim bRetryPass As Boolean = False
        Dim objRet As cCheckForUpdatesResult = Nothing
        Dim iMaxPass, iPass As Integer

        If szCompanyCode.Length = 0 Then
            LastError = "No Company Code Setup"
            Return objRet
        End If

        CheckBackupDelay()

        iMaxPass = GetMaxPass

        For iPass = 1 To iMaxPass
            If SetupService() Then
                Try
                    objRet = m_objService.CheckForUpdates(szCompanyCode, szUserName, szPassword, sLocation, lTerminalNo)
                    InternetBackOnLine()
                Catch ex As Exception
                    HandleException(ex, m_objService.Url, bRetryPass)
                End Try
                If Not bRetryPass Then Exit For
            Else
                'Failed To Setup Service
                InternetOffLine()
                Exit For
            End If
        Next

        Return objRet
    End Function

#Region "IDisposable Support"
    ''' <summary>
    ''' Set after the first Dispose call, so later calls skip the cleanup.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The disposing flag is not consulted; the proxy is released on any first call.
        If Not Me.disposedValue Then
            If Not m_objService Is Nothing Then
                m_objService.Dispose()
                m_objService = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Stops the garbage collector from running a finalizer for this instance once cleanup has
        ' been done explicitly.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
