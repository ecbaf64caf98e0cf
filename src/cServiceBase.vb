Option Explicit On
Option Strict On

Imports System.Text
Imports System.Net.WebProxy
Imports System.Net
Imports System.IO

''' <summary>
''' Shared base for web service callers: holds proxy, timeout and backup-server settings plus
''' retrying file helpers. The internet-comms flag is Shared, so every instance in the process
''' reads the same value.
''' </summary>
Public Class cServiceBase

    Private m_bUseProxy As Boolean = False
    Private m_szProxyServer As String = String.Empty
    Private m_iProxyPort As Integer = 0
    Private m_szProxyUser As String = String.Empty
    Private m_szProxyPass As String = String.Empty
    Private m_szProxyDomain As String = String.Empty
    Private m_szLastError As String = String.Empty

    Private m_iWebServiceTimeOut As Integer = 0

    'Backup stuff
    Private m_bInBackupMode As Boolean = False
    Private m_dtBackupModeStarted As DateTime
    Private m_szLastException As String = String.Empty
    Private m_szBackupDomain As String = String.Empty
    Private m_szWebServiceURL As String = String.Empty
    Private m_bLoyaltyIgnoreLeadingZeros As Boolean

    Private m_szServiceName As String = String.Empty

    ''' <summary>
    ''' Shared across all services, so any instance going offline or back online changes what
    ''' every other instance reads.
    ''' </summary>
    Private Shared m_bInterNetCommsOK As Boolean = False

    Public Property ServiceName() As String
        Get
            Return m_szServiceName
        End Get
        Set(ByVal value As String)
            m_szServiceName = value
        End Set
    End Property

    '******************************************************************************
    'Procedure:     CloseStreamWriter
    'Description:   Closes a stream writer object
    '******************************************************************************  
    Public Sub CloseStreamWriter(ByRef fs As StreamWriter)

        ' Errors on close are swallowed. The caller's variable is always set to Nothing
        ' through ByRef, so it must not be used afterwards.
        If fs IsNot Nothing Then
            Try
                fs.Close()
            Catch ex As Exception
                'do nothing
            End Try
            fs = Nothing
        End If
    End Sub

    '******************************************************************************
    'Procedure:     CloseStreamReader
    'Description:   Closes a stream reader object
    '******************************************************************************
    Public Sub CloseStreamReader(ByRef fs As StreamReader)

        If fs IsNot Nothing Then
            Try
                fs.Close()
            Catch ex As Exception
                'do nothing
            End Try
            fs = Nothing
        End If
    End Sub

    '******************************************************************************
    'Procedure:     OpenFileStreamReader
    'Description:   Opens a streamreader for file retrieving a handle - checks 
    '               that the file exists. Tries the open 5 times with a wait of 
    '               300ms. Returns the handle if open else nothing
    '******************************************************************************
    Public Function OpenFileStreamReader(ByVal szFileName As String) As StreamReader

        Dim sr As StreamReader = Nothing
        Dim iPass As Integer

        If (File.Exists(szFileName)) Then
            iPass = 1
            
            ' Up to 5 attempts, sleeping 300 ms after each failure including the last, so a
            ' file that never opens costs about 1.5 s. Returns Nothing if the file is missing
            ' or never opens.
            Do
                ' Try to create the file 5 times
                Try
                    ' Encoding.Default is the machine's ANSI code page, not UTF-8, so the file
                    ' must have been written with the same encoding to read back correctly.
                    sr = New StreamReader(szFileName, Encoding.Default)
                Catch ex As Exception
                    sr = Nothing
                End Try

                If sr IsNot Nothing Then
                    Exit Do
                Else
                    Threading.Thread.Sleep(300)
                End If

                iPass += 1

            Loop Until iPass > 5

        End If

        Return sr
    End Function

    ''' <summary>
    ''' Returns True when nothing needed deleting: the file is missing, could not be opened
    ''' within the retries, or is no larger than lBytes. Only a size strictly above lBytes calls
    ''' DeleteFile, and its result is returned.
    ''' </summary>
    Public Function DeleteIfFileLargerThan(ByVal szFile As String, ByVal lBytes As Long) As Boolean
        '****************************************************
        ' Check size of log and delete if larger than lBytes
        '****************************************************
        Dim fs As StreamReader = Nothing
        Dim bDelete As Boolean = False
        Dim bFileExists As Boolean = False

        Try
            bFileExists = File.Exists(szFile)
        Catch ex As Exception
            bFileExists = False
        End Try

        If (bFileExists) Then
            fs = OpenFileStreamReader(szFile)

            If fs IsNot Nothing Then
                If fs.BaseStream.Length > lBytes Then
                    bDelete = True
                End If
                ' The reader is closed before deleting, because the open handle would block
                ' the delete.
                CloseStreamReader(fs)
            End If
        End If

        Return If(bDelete = False, True, DeleteFile(szFile))

    End Function

    ''' <summary>
    ''' A Nothing name and a missing file both count as success. Otherwise it makes up to 5
    ''' attempts with 300 ms after each failure, and returns False only if all of them fail.
    ''' </summary>
    Public Function DeleteFile(ByVal szFileName As String) As Boolean
        '****************************************************
        ' Tries to delete a file 5 times (to avoid 
        ' network congestion problems
        '****************************************************

        Dim bOK As Boolean = False
        Dim iPass As Integer

        If (szFileName IsNot Nothing) Then
            If (File.Exists(szFileName)) Then
                ' Try to delete file 5 times
                iPass = 1
                Do
                    Try
                        File.Delete(szFileName)
                        bOK = True
                    Catch Ex As Exception
                        bOK = False
                    End Try

                    If bOK Then
                        Exit Do
                    Else
                        Threading.Thread.Sleep(300)
                    End If

                    iPass += 1

                Loop Until iPass > 5
            Else
                'file doesn't exist, so that counts as deleted
                bOK = True

            End If
        Else
            ' no filename given; just return true for bOK
            bOK = True
        End If

        Return bOK

    End Function

    '******************************************************************************
    'Procedure:     OpenStreamWriter
    'Description:   Open a stream writer based on the given filename. If
    '               bAppendIfExists is false then the current file is deleted
    '               before the new writer is opened such that the return code
    '               reflects this.
    'Parameters:    ByRef - szFileName [String] - Name of file
    '               bAppendIfExists [Boolean] - Flag
    '               bAppendTrys [Boolean] - Do we append (xx) to the end of the filename
    '               if we get an IO error, i.e. file in use from the first attempt
    '               to open the stream?
    '******************************************************************************
    Public Function OpenStreamWriter(ByRef szFileName As String, ByVal bAppendIfExists As Boolean, ByVal bAppendTrys As Boolean) As StreamWriter

        Dim sw As StreamWriter = Nothing
        Dim iPass As Integer
        Dim szThisFile As String = String.Empty
        Dim iIndex As Integer

        ' Try to create the file 5 times
        iPass = 1
        Do
            If iPass = 1 Then
                ' Try with first filename
                szThisFile = szFileName
            Else
                ' File already exists, so extend the pass number onto the filename
                iIndex = -1
                ' A retry uses a new name only when bAppendTrys is set and the file name has an
                ' extension. Otherwise all 5 attempts reuse the same file.
                If bAppendTrys AndAlso System.IO.Path.HasExtension(szFileName) Then
                    iIndex = szFileName.Length - System.IO.Path.GetExtension(szFileName).Length
                End If

                If iIndex <> -1 Then
                    ' Mid is 1-based and takes iIndex characters, i.e. everything before the
                    ' extension. Example: "log.txt" on pass 3 becomes "log(3).txt".
                    szThisFile = Mid(szFileName, 1, iIndex)
                    szThisFile += "(" & iPass & ")"
                    szThisFile += System.IO.Path.GetExtension(szFileName)
                Else
                    szThisFile = szFileName
                End If

            End If

            ' When not appending, any existing file is deleted first. A failed delete is
            ' ignored, and the open below still truncates the file because append is False.
            If Not bAppendIfExists Then
                ' Delete any existing file first
                DeleteFile(szThisFile)
            Else
                Threading.Thread.Sleep(0)
            End If

            Try
                sw = New StreamWriter(szThisFile, bAppendIfExists, Encoding.Default)
            Catch ex As Exception
                sw = Nothing
            End Try

            If sw IsNot Nothing Then
                ' szFileName is changed only on success, so the caller learns which name was
                ' actually opened. On failure it keeps the original name and Nothing is
                ' returned.
                szFileName = szThisFile
                Exit Do
            Else
                Threading.Thread.Sleep(300)
            End If

            iPass += 1

        Loop Until iPass > 5

        Return sw

    End Function

    ''' <summary>
    ''' Same as the overload above, but with a caller-chosen encoding. Nothing falls back to the
    ''' StreamWriter default of UTF-8 rather than Encoding.Default.
    ''' </summary>
    Public Function OpenStreamWriter(ByRef szFileName As String, ByVal bAppendIfExists As Boolean, ByVal bAppendTrys As Boolean, encoding As System.Text.Encoding) As StreamWriter

        Dim sw As StreamWriter = Nothing
        Dim iPass As Integer
        Dim szThisFile As String = String.Empty
        Dim iIndex As Integer

        ' Try to create the file 5 times
        iPass = 1
        Do
            If iPass = 1 Then
                ' Try with first filename
                szThisFile = szFileName
            Else
                ' File already exists, so extend the pass number onto the filename
                iIndex = -1
                If bAppendTrys AndAlso System.IO.Path.HasExtension(szFileName) Then
                    iIndex = szFileName.Length - System.IO.Path.GetExtension(szFileName).Length
                End If

                If iIndex <> -1 Then
                    szThisFile = Mid(szFileName, 1, iIndex)
                    szThisFile += "(" & iPass & ")"
                    szThisFile += System.IO.Path.GetExtension(szFileName)
                Else
                    szThisFile = szFileName
                End If

            End If

            If Not bAppendIfExists Then
                ' Delete any existing file first
                DeleteFile(szThisFile)
            Else
                Threading.Thread.Sleep(0)
            End If

            If encoding Is Nothing Then
                Try
                    sw = New StreamWriter(szThisFile, bAppendIfExists)
                Catch ex As Exception
                    sw = Nothing
                End Try
            Else
                Try
                    sw = New StreamWriter(szThisFile, bAppendIfExists, encoding)
                Catch ex As Exception
                    sw = Nothing
                End Try

            End If


            If sw IsNot Nothing Then
                szFileName = szThisFile
                Exit Do
            Else
                Threading.Thread.Sleep(300)
            End If

            iPass += 1

        Loop Until iPass > 5

        Return sw

    End Function

    '******************************************************************************
    'Procedure:     OpenFileStream
    'Description:   Opens a filestream for file retrieving a handle - checks 
    '               that the file exists. Tries the open 5 times with a wait of 
    '               300ms. Returns the handle if open else nothing
    '******************************************************************************
    Public Function OpenFileStream(ByVal szFileName As String) As FileStream

        Dim fs As FileStream = Nothing
        Dim iPass As Integer

        ' Same retry pattern as OpenFileStreamReader. FileMode.Open never creates the file, so
        ' a file removed between the check and the open just uses up the retries.
        If (File.Exists(szFileName)) Then
            iPass = 1

            Do
                ' Try to create the file 5 times
                Try
                    fs = New FileStream(szFileName, FileMode.Open)
                Catch ex As Exception
                    fs = Nothing
                End Try

                If fs IsNot Nothing Then
                    Exit Do
                Else
                    Threading.Thread.Sleep(300)
                End If

                iPass += 1

            Loop Until iPass > 5

        End If

        Return fs

    End Function

    '******************************************************************************
    'Procedure:     CloseFileStream
    'Description:   Closes a stream object
    '******************************************************************************
    Public Sub CloseFileStream(ByRef fs As FileStream)

        If fs IsNot Nothing Then
            Try
                fs.Close()
            Catch ex As Exception
                'do nothing
            End Try
            fs = Nothing
        End If
    End Sub

    '*****************************************************************************
    ' Procedure : Format Error
    ' Parameters: System exception object
    '       Exception Error 
    '       URL of website , service
    ' Description: Format message to user and log 
    '*****************************************************************************     
    Public Function FormatExceptionError(ByVal ex As Exception, _
        ByVal szURL As String) As String

        Dim stResponse As String

        'Initialise
        stResponse = ex.Message

        'Format the response when the website is unreachable
        If stResponse.ToLower.IndexOf("unable to connect to the remote server") > -1 _
            OrElse stResponse.ToLower.IndexOf("connectfailure") > -1 Then
            stResponse = stResponse & vbCrLf & szURL
        End If

        Return stResponse
    End Function

    '*****************************************************************************
    ' Procedure : Handle Exception from services 
    ' Parameters: System exception object
    '       Exception Error 
    '       URL of website , service
    '       Flag to show connection exception  ie loss 
    '       of internet connection
    ' Description: Format message to user and log 
    '*****************************************************************************     
    Public Sub HandleException(ByVal ex As Exception,
                               ByVal szURL As String,
                               ByRef bConnectException As Boolean)

        'Format error
        Me.LastError = FormatExceptionError(ex, szURL)

        ' Any exception marks comms offline, not only connection failures.
        InternetOffLine()

        ' bConnectException is only ever set to True here, so the caller must reset it before
        ' each call.
        If ex.Message.ToLower.IndexOf("unable to connect") <> -1 _
            OrElse ex.Message.ToLower.IndexOf("connectfailure") <> -1 Then
            'Flags connection  lost during transaction
            bConnectException = True

            ' The start time is recorded only on entering backup, so the one-hour window in
            ' CheckBackupDelay counts from the first failure, not the latest.
            If Not (Me.InBackupMode) Then         'If in backup,  keep using backup

                ' A backup domain shorter than 8 characters is treated as not configured. The
                ' timestamp below is still taken in that case.
                If (BackupDomain.Length >= 8) Then
                    m_bInBackupMode = True
                End If

                m_dtBackupModeStarted = Date.Now
            End If
        End If

        ' LastError ends up as the message, then the URL for connection failures, then the
        ' domain on its own line.
        LastError = LastError & vbCrLf & DomainFromURL(szURL)


    End Sub

    Public ReadOnly Property GetMaxPass() As Integer
        Get

            Dim iMaxPass As Integer

            iMaxPass = 2  'Normally try once primary; then once backup

            If Me.InBackupMode Then
                iMaxPass = 1 'Backup mode limit tries to one on backup
            End If

            Return iMaxPass

        End Get

    End Property

    Public Shared ReadOnly Property InterNetCommsOK() As Boolean
        Get
            Return m_bInterNetCommsOK
        End Get
    End Property

    '*****************************************************************************
    'Procedure : Handle comms no longer operational
    '*****************************************************************************     
    Public Sub InternetOffLine()
        If m_bInterNetCommsOK Then
            m_bInterNetCommsOK = False
        End If
    End Sub

    '*****************************************************************************
    'Procedure : Handle comms back to normal
    '*****************************************************************************     

    Public Sub InternetBackOnLine()
        If Not m_bInterNetCommsOK Then
            m_bInterNetCommsOK = True
        End If
    End Sub

    Public Property LoyaltyIgnoreLeadingZeros() As Boolean
        Get
            Return m_bLoyaltyIgnoreLeadingZeros
        End Get
        Set(ByVal value As Boolean)
            m_bLoyaltyIgnoreLeadingZeros = value
        End Set
    End Property

    '*****************************************************************
    ' add the ability to have web services read from config
    '*****************************************************************
    Public Property WebServiceURL() As String
        Get
            Return m_szWebServiceURL
        End Get
        Set(ByVal value As String)
            m_szWebServiceURL = value
        End Set
    End Property

    Public Property BackupDomain() As String
        Get
            Return m_szBackupDomain
        End Get
        Set(ByVal value As String)
            m_szBackupDomain = value
        End Set
    End Property

    ''' <summary>
    ''' The scheme a backup address is built with: the main server's, so an https main server
    ''' keeps https on its backup.
    ''' </summary>
    Protected ReadOnly Property BackupScheme() As String
        Get
            Return If(InStr(1, WebServiceURL, "https:", CompareMethod.Text) = 1, "Https://", "Http://")
        End Get
    End Property

    Public Property InBackupMode() As Boolean
        Get
            ' Reading this property clears the backup flag whenever BackupDomain is under 8
            ' characters, matching the check in HandleException.
            If BackupDomain.Length < 8 Then
                m_bInBackupMode = False
            End If

            Return m_bInBackupMode
        End Get
        Set(ByVal value As Boolean)
            m_bInBackupMode = value
        End Set
    End Property

    Public Property LastError() As String
        Get
            Return m_szLastError
        End Get
        Set(ByVal value As String)
            m_szLastError = value
        End Set
    End Property

    Public Property WebServiceTimeout() As Integer
        Get
            Return m_iWebServiceTimeOut
        End Get
        Set(ByVal value As Integer)
            m_iWebServiceTimeOut = value
        End Set
    End Property

    Public Property ProxyDomain() As String
        Get
            Return m_szProxyDomain
        End Get
        Set(ByVal value As String)
            m_szProxyDomain = value
        End Set
    End Property

    Public Property ProxyUser() As String
        Get
            Return m_szProxyUser
        End Get
        Set(ByVal value As String)
            m_szProxyUser = value
        End Set
    End Property

    Public Property ProxyPassword() As String
        Get
            Return m_szProxyPass
        End Get
        Set(ByVal value As String)
            m_szProxyPass = value
        End Set
    End Property

    Public Property ProxyPort() As Integer
        Get
            Return m_iProxyPort
        End Get
        Set(ByVal value As Integer)
            m_iProxyPort = value
        End Set
    End Property

    Public Property ProxyServer() As String
        Get
            Return m_szProxyServer
        End Get
        Set(ByVal value As String)
            m_szProxyServer = value
        End Set
    End Property

    Public Property UseProxy() As Boolean
        Get
            Return m_bUseProxy
        End Get
        Set(ByVal value As Boolean)
            m_bUseProxy = value
        End Set
    End Property

    'Configure service
    Public Sub New()
        'Added to prevent errors when web service is called directly from browser
        cHttpsCerts.HandleCert()
    End Sub

    '*****************************************************************************
    'Procedure : CheckBackupDelay
    'Description  : Checks whether or not the delay has been elapsed for going
    '               back to prime web service 
    '*****************************************************************************
    '
    Public Sub CheckBackupDelay()

        ' Backup mode lasts one hour from m_dtBackupModeStarted. After that the primary
        ' service is tried again, and a new failure restarts the hour.
        If m_bInBackupMode _
            AndAlso (Date.Now > m_dtBackupModeStarted.AddHours(1)) Then
            m_bInBackupMode = False
            ' this will be reset when the switch to backup happens

            m_dtBackupModeStarted = Date.Now  'setting date in case CheckBackupDelay is called twice

        End If

    End Sub

    ' Added to get the domain from web service URL
    Public Function DomainFromURL(ByVal szUrl As String) As String

        Dim szDomain As String = String.Empty
        Dim szPostDomain As String = String.Empty
        Dim iIndex As Integer

        If (szUrl IsNot Nothing) Then
            ' URLs of 8 characters or fewer, URLs without "//", and URLs with no "/" after the
            ' host all return an empty string.
            If (szUrl.Length > 8) Then
                '
                ' Remove preceeding domain details apart from https on
                '
                iIndex = szUrl.IndexOf("//")

                If iIndex <> -1 Then
                    szPostDomain = Mid(szUrl, iIndex + 3)

                    iIndex = szPostDomain.IndexOf("/")

                    If iIndex <> -1 Then
                        szDomain = Mid(szPostDomain, 1, iIndex)
                    End If

                End If
            End If

        End If

        Return szDomain
    End Function

    '*****************************************************************************
    'Procedure : Get Proxy Object
    'Description  : Established web proxy call variables if required
    '*****************************************************************************
    ' 
    Public Function GetProxyObject() As Net.WebProxy

        Dim proxyObject As Net.WebProxy = Nothing
        Dim szBase As String
        Dim c As Net.CredentialCache
        Dim objNetCredential As Net.NetworkCredential
        Dim proxyUri As Uri

        ' LastError is cleared on every call, so afterwards it holds only an error from
        ' building this proxy.
        m_szLastError = String.Empty

        ' Returns Nothing when UseProxy is off or when building the proxy fails. The failure
        ' message is left in LastError.
        If UseProxy Then

            Try

                '
                ' Get proxy object
                '
                szBase = "http://" & ProxyServer & ":" & ProxyPort
                proxyUri = New Uri(szBase)
                proxyObject = New Net.WebProxy(proxyUri)

                'Set proxy security settings
                c = New Net.CredentialCache()
                objNetCredential = New Net.NetworkCredential(ProxyUser, ProxyPassword)

                If (ProxyDomain.Length > 0) Then
                    objNetCredential.Domain = ProxyDomain

                End If

                ' Credentials are registered for Basic authentication against the proxy
                ' address only.
                c.Add(proxyUri, "Basic", objNetCredential)
                proxyObject.Credentials = c
                ' Requests to local addresses do not go through the proxy.
                proxyObject.BypassProxyOnLocal = True

            Catch ex As Exception
                m_szLastError = ex.Message
            End Try

        End If

        GetProxyObject = proxyObject

    End Function

    Public Sub New(ByVal szURL As String, ByVal szBackUpDomain As String, ByVal bUseProxy As Boolean, ByVal szProxyServer As String, ByVal iProxyPort As Integer, ByVal szProxyUser As String, ByVal szProxyPassword As String, ByVal szProxyDomain As String)
        WebServiceURL = szURL
        BackupDomain = szBackUpDomain
        ' Registers the process-wide certificate policy, once, on the first instance built by
        ' either constructor.
        cHttpsCerts.HandleCert()
        UseProxy = bUseProxy
        ProxyServer = szProxyServer
        ProxyPort = iProxyPort
        ProxyUser = szProxyUser
        ProxyPassword = szProxyPassword
        ProxyDomain = szProxyDomain
    End Sub

    Public Overridable Sub DisposeService()
    End Sub

    ''' <summary>
    ''' The base returns False. Derived services override this to report their own setup
    ''' result.
    ''' </summary>
    Public Overridable Function InitService() As Boolean
        Return False
    End Function

End Class
