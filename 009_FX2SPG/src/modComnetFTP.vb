' Runs FTP operations through FtpWebRequest: connection check, download, upload, delete, make
' directory, listing, directory existence and size query, plus one connection check through
' FluentFTP. Each request takes its credentials from the shared globals, and each FtpWebRequest
' takes its keep-alive flag; all except delete and make-directory also take the passive-mode flag.
' The Long-returning operations other than size report a status. A positive status is the FTP
' reply code found in the server's reply or error text, a negative one is a local failure, and 0
' means no known outcome. cFtpGetFile first asks cFtpGetFileSize for the size, so it can publish
' progress in gsngGetRate.
Option Strict Off
Option Explicit On

Imports System
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Management
Imports System.Object
Imports Microsoft.VisualBasic
Imports ComnetSocket
Imports System.Environment
Imports VB = Microsoft.VisualBasic
Imports FluentFTP

Module modComnetFTP


    ''' <summary>
    ''' These are the values gintFtpGlobalStatus takes. cFtpGetFile sets it to NG when its request
    ''' fails, and nothing in this module sets it back to OK.
    ''' </summary>
    Public Const cFTP_GLOBAL_STATUS_OK As Int32 = 0
    Public Const cFTP_GLOBAL_STATUS_NG As Int32 = 999

    Public Const cFTP_NONE As Int64 = 0
    ''' <summary>
    ''' The positive codes are FTP reply codes searched for in server text: 226 transfer complete,
    ''' 426 transfer aborted, 550 file unavailable, 530 not logged in, 250 file action done, 257
    ''' path created. The negative codes are local outcomes with no server reply behind them.
    ''' </summary>
    Public Const cFTP_SUCCESS As Int64 = 226
    Public Const cFTP_TIMEOUT As Int64 = -1
    Public Const cFTP_DOWNLOAD_ABORT As Int64 = 426
    Public Const cFTP_NO_FILE As Int64 = 550
    Public Const cFTP_LOGIN_ERROR As Int64 = 530
    Public Const cFTP_DELETE_SUCCESS As Int64 = 250
    Public Const cFTP_DELETE_ERROR As Int64 = -2
    Public Const cFTP_MKDIR_SUCCESS As Int64 = 257
    Public Const cFTP_MKDIR_ERROR As Int64 = -3

    ''' <summary>
    ''' cFtpGetFile returns this when a read from the data stream throws, whatever the exception.
    ''' cFTP_WRITE_TIMEOUT is not returned anywhere in this module.
    ''' </summary>
    Public Const cFTP_READ_TIMEOUT As Int64 = -91
    Public Const cFTP_WRITE_TIMEOUT As Int64 = -92

    Public Const cFTP_USE_BINARY As Boolean = True
    Public Const cFTP_USE_ASCII As Boolean = False

    Public gintFtpGlobalStatus As Int32 = cFTP_GLOBAL_STATUS_OK
    ''' <summary>
    ''' Shared credentials and connection flags are read by the functions below each time a request
    ''' is built.
    ''' </summary>
    Public gstrFtpUser As String = "anonymous"
    Public gstrFtpPassword As String = "anonymous"
    ''' <summary>
    ''' Download progress from 0 to 1, updated by cFtpGetFile after each chunk and set to 1 at the
    ''' end of the stream.
    ''' </summary>
    Public gsngGetRate As Single
    Public gbolFtpKeepAlive As Boolean = False
    Public gbolFtpUsePassive As Boolean = False

    ''' <summary>
    ''' Opens and then closes a FluentFTP connection with a 2000 ms connect timeout. Any exception
    ''' while connecting or disconnecting yields False.
    ''' </summary>
    Public Function cFtpCheckConnectByFluent(strUri As String) As Boolean

        Dim bolResult As Boolean

        Dim FTP As FtpClient = New FtpClient(strUri)
        FTP.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)

        bolResult = True

        FTP.ConnectTimeout = 2000

        Try
            FTP.Connect()
            FTP.Disconnect()
        Catch ex As Exception
            bolResult = False
        End Try

        FTP.Dispose()

        cFtpCheckConnectByFluent = bolResult

    End Function


    '********************************************************************
    '   Check FTP Connection.
    '	Return  :(Boolean) 
    '	Param   :(strUri) FTP Server URI.
    '********************************************************************
    Public Function cFtpCheckConnect(strUri As String) As Boolean

        ' The server counts as reachable only when a detailed directory listing of strUri comes
        ' back and is read to the end within the 30000 ms timeout. Any failure returns False, and
        ' the listing lines are not handed back.
        Dim lngStatus As Long
        Dim strServer() As String
        Dim bolReturn As Boolean

        lngStatus = cFTP_SUCCESS
        bolReturn = True

        Dim req As FtpWebRequest = FtpWebRequest.Create(strUri)
        req.Timeout = 30000

        ' Setting the process-wide default proxy to Nothing also affects every later WebRequest in
        ' the process. Each function here repeats this before giving the request its proxy.
        WebRequest.DefaultWebProxy = Nothing
        req.Proxy = WebRequest.DefaultWebProxy

        req.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        req.Method = WebRequestMethods.Ftp.ListDirectoryDetails
        req.KeepAlive = gbolFtpKeepAlive
        req.UsePassive = gbolFtpUsePassive

        Try

            Dim strTmp As String = ""
            Using res As WebResponse = req.GetResponse()
                Using sr As New StreamReader(res.GetResponseStream())
                    strTmp = sr.ReadToEnd()
                    strServer = Split(strTmp, vbCrLf)
                End Using
            End Using

            strServer = Split(strTmp, vbCrLf)

        Catch ex As Exception

            bolReturn = False

        End Try

        cFtpCheckConnect = bolReturn

    End Function

    '********************************************************************
    '   Protocol FTP Get File.
    '	Return  :(Long) 
    '	Param   :(strUri) Absoluteth Uri of ftp server.
    '	Param   :(strDownloadPath) Download Path.
    ' ***
    Public Function cFtpGetFile(strUri As String, strDownloadPath As String, bolUseBinary As Boolean, Optional intTimeout As Integer = 300) As Long

        Dim lngFileSize As Long
        Dim FtpResponse As Net.FtpWebResponse
        Dim Strm As Stream
        Dim outStrm As FileStream

        Dim messageFTP As String
        Dim readSize As Int32
        Dim readBuffer() As Byte
        Dim status As Int64

        ' The size comes from a separate GetFileSize request. That call returns 0 when it fails,
        ' which makes the progress below jump straight to 1.
        lngFileSize = cFtpGetFileSize(strUri)

        Dim Uri As New System.Uri(strUri)
        Dim FtpRequest As FtpWebRequest = FtpWebRequest.Create(Uri)

        status = cFTP_NONE
        ' The timeout is in milliseconds and covers waiting for the server's response. The
        ' per-read limit on the data stream is set separately from intTimeout.
        FtpRequest.Timeout = 5000

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.DownloadFile
        FtpRequest.KeepAlive = gbolFtpKeepAlive
        FtpRequest.UseBinary = bolUseBinary
        FtpRequest.UsePassive = gbolFtpUsePassive

        FtpResponse = Nothing
        messageFTP = ""

        Try
            FtpResponse = CType(FtpRequest.GetResponse(), System.Net.FtpWebResponse)
        Catch ex As Exception
            messageFTP = ex.Message.ToString()
            ' The error text carries the FTP reply code: 550 gives cFTP_NO_FILE and 530 gives
            ' cFTP_LOGIN_ERROR. Any other failure returns cFTP_NONE (0), with the global status
            ' still set to NG.
            If messageFTP.IndexOf("550") >= 0 Then
                status = cFTP_NO_FILE
            ElseIf messageFTP.IndexOf("530") >= 0 Then
                status = cFTP_LOGIN_ERROR
            End If
            gintFtpGlobalStatus = cFTP_GLOBAL_STATUS_NG
            cFtpGetFile = status
            Exit Function
        End Try

        Dim startDate As DateTime = Now()

        ' This is always true here, because every failure above leaves the function.
        If (status = cFTP_NONE) Then

            Dim totalRead As Int64 = 0
            Strm = FtpResponse.GetResponseStream()
            outStrm = Nothing
            ' An exception from creating or writing the local file closes the streams and the
            ' response, then is rethrown. Only read failures are turned into a status.
            Try
            outStrm = New FileStream(strDownloadPath, FileMode.Create, FileAccess.Write)
            ' ReDim with upper bound 8192 gives 8193 bytes per chunk, which is the chunk size used
            ' in the progress example below.
            ReDim readBuffer(8192)

            ' ReadTimeout is in milliseconds, so the default intTimeout of 300 allows 300000 ms
            ' for a single read before it throws.
            Strm.ReadTimeout = intTimeout * 1000

            Do

                Try
                    startDate = Now()
                    readSize = Strm.Read(readBuffer, 0, readBuffer.Length)
                Catch tex As Exception
                    ' Any read exception, timeout or not, closes everything and returns
                    ' cFTP_READ_TIMEOUT. The partly written local file is left on disk.
                    status = cFTP_READ_TIMEOUT
                    outStrm.Close()
                    Strm.Close()
                    FtpResponse.Close()
                    cFtpGetFile = status
                    Exit Function
                End Try

                ' A zero-byte read marks the end of the stream, so progress is forced to 1 even
                ' when the size was unknown.
                If readSize = 0 Then
                    gsngGetRate = 1
                    Exit Do
                Else
                    outStrm.Write(readBuffer, 0, readSize)
                End If

                totalRead += readSize

                ' Example: lngFileSize 100000 after three chunks gives 24579 / 100000, about 0.246.
                ' When the size is 8192 bytes or less, or unknown (0), progress reports 1 after
                ' the first chunk.
                If lngFileSize > 8192 Then
                    gsngGetRate = totalRead / lngFileSize
                Else
                    gsngGetRate = 1
                End If

                ' startDate is reset before each read, so this compares the time taken by the
                ' latest read and write with intTimeout in seconds. Going over stops the loop with
                ' cFTP_TIMEOUT and skips the reply check below.
                If DateDiff("s", startDate, Now()) > intTimeout Then
                    status = cFTP_TIMEOUT
                    Exit Do
                End If

            Loop

            outStrm.Close()
            Strm.Close()
            Catch
                Strm.Close()
                FtpResponse.Close()
                If outStrm IsNot Nothing Then outStrm.Close()
                Throw
            End Try

            ' The final reply is searched for 226 or 426. A reply containing neither leaves
            ' cFTP_NONE as the result.
            If status = cFTP_NONE Then
                If FtpResponse.StatusDescription.ToString().IndexOf("226") >= 0 Then
                    status = cFTP_SUCCESS
                ElseIf FtpResponse.StatusDescription.ToString().IndexOf("426") >= 0 Then
                    status = cFTP_DOWNLOAD_ABORT
                End If
            End If

        End If

        ' This is reached on success, on timeout and on an unmatched reply alike. The data stream
        ' was already closed inside the Try.
        FtpResponse.Close() 'クローズする

        cFtpGetFile = status

    End Function

    '********************************************************************
    '   Protocol FTP Put File.
    '	Return  :(Long) 
    '	Param   :(strUploadPath) Upload Path.

    '	Param   :(strUri) Absoluteth Uri of ftp server.
    ' ***
    Public Function cFtpPutFile(strUploadPath As String, strUri As String, bolUseBinary As Boolean, Optional intTimeout As Integer = 300) As Long

        ' A missing local file returns the 550 code without touching the network.
        If Not File.Exists(strUploadPath) Then
            cFtpPutFile = cFTP_NO_FILE
            Exit Function
        End If

        Dim Uri As New System.Uri(strUri)
        Dim FtpRequest As FtpWebRequest = FtpWebRequest.Create(Uri)

        Dim status As Int64
        status = cFTP_NONE

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Timeout = 30000

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.UploadFile
        FtpRequest.KeepAlive = gbolFtpKeepAlive
        FtpRequest.UseBinary = bolUseBinary
        FtpRequest.UsePassive = gbolFtpUsePassive
        Dim messageFTP As String = ""
        Dim startDate As DateTime = Now()

        ' GetRequestStream sits outside the Try, so a connect, login or path failure here
        ' propagates as an exception rather than a status.
        Dim strm As Stream = FtpRequest.GetRequestStream()
        Dim infStrm As FileStream = Nothing
        ' A read or write failure closes the local file, aborts the request and rethrows.
        Try
        infStrm = New FileStream(strUploadPath, FileMode.Open, FileAccess.Read)
        Dim readBuffer() As Byte
        ReDim readBuffer(8192)

        Do
            Dim readSize As Int32 = infStrm.Read(readBuffer, 0, readBuffer.Length)

            If readSize = 0 Then
                Exit Do
            Else
                strm.Write(readBuffer, 0, readSize)
            End If

            ' startDate is set once before the upload, so this limits the total upload time to
            ' intTimeout seconds. On timeout the stream is still closed and the reply still read,
            ' but the status stays cFTP_TIMEOUT.
            If DateDiff("s", startDate, Now()) > intTimeout Then
                status = cFTP_TIMEOUT
                Exit Do
            End If
        Loop
        Catch
            If infStrm IsNot Nothing Then infStrm.Close()
            FtpRequest.Abort()
            Throw
        End Try

        infStrm.Close()
        ' Closing the request stream finishes the upload, and only then does GetResponse return
        ' the server's final reply. A failure there also propagates as an exception.
        strm.Close()

        Dim FtpResponse As Net.FtpWebResponse

        FtpResponse = CType(FtpRequest.GetResponse(), System.Net.FtpWebResponse)

        If (status = cFTP_NONE) Then
            ' 226 counts as success and 426 maps to cFTP_DOWNLOAD_ABORT, even for an upload. Any
            ' other reply leaves 0.
            If FtpResponse.StatusDescription.ToString().IndexOf("226") >= 0 Then
                status = cFTP_SUCCESS
            ElseIf FtpResponse.StatusDescription.ToString().IndexOf("426") >= 0 Then
                status = cFTP_DOWNLOAD_ABORT
            End If
        End If

        FtpResponse.Close()

        cFtpPutFile = status

    End Function

    '********************************************************************
    '   Protocol FTP Delete File.
    '	Return  :(Long) 
    '	Param   :(strUri) Absoluteth Uri of ftp server.

    ' ***
    Public Function cFtpDeleteFile(strUri As String) As Long

        ' UsePassive is not set here, so the FtpWebRequest default (passive) applies instead of
        ' gbolFtpUsePassive.
        Dim Uri As New System.Uri(strUri)
        Dim FtpRequest As FtpWebRequest = FtpWebRequest.Create(Uri)

        Dim status As Int64
        Dim messageFTP As String = ""

        status = cFTP_NONE

        FtpRequest.Timeout = 30000

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.DeleteFile
        FtpRequest.KeepAlive = gbolFtpKeepAlive

        Dim FtpResponse As Net.FtpWebResponse = Nothing

        Try
            FtpResponse = CType(FtpRequest.GetResponse(), System.Net.FtpWebResponse)
        Catch ex As Exception
            messageFTP = ex.Message.ToString()
            ' Only a 550 in the error text is kept. Other failures leave FtpResponse as Nothing
            ' and fall through to cFTP_DELETE_ERROR.
            If messageFTP.IndexOf("550") >= 0 Then status = cFTP_NO_FILE
        End Try

        If status = cFTP_NONE Then
            ' 250 is the FTP reply for a completed file action. A response without it also counts
            ' as cFTP_DELETE_ERROR.
            If FtpResponse IsNot Nothing AndAlso FtpResponse.StatusDescription.ToString().IndexOf("250") >= 0 Then
                status = cFTP_DELETE_SUCCESS
            Else
                status = cFTP_DELETE_ERROR
            End If
        End If

        If FtpResponse IsNot Nothing Then FtpResponse.Close()

        cFtpDeleteFile = status

    End Function

    '********************************************************************
    '   Protocol FTP Make Directory.
    '	Return   :(Long) 
    '	Param   :(strUri) Absoluteth Uri of ftp server.

    ' ***
    Public Function cFtpMakeDirectory(strUri As String) As Long

        ' As with delete, passive mode is left at the FtpWebRequest default.
        Dim Uri As New System.Uri(strUri)
        Dim FtpRequest As FtpWebRequest = FtpWebRequest.Create(Uri)

        Dim status As Int64
        Dim messageFTP As String = ""

        status = cFTP_NONE

        FtpRequest.Timeout = 30000

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.MakeDirectory
        FtpRequest.KeepAlive = gbolFtpKeepAlive

        Dim FtpResponse As System.Net.FtpWebResponse = Nothing

        Try
            FtpResponse = CType(FtpRequest.GetResponse(), System.Net.FtpWebResponse)
        Catch ex As Exception
            messageFTP = ex.Message.ToString
            ' A 550 returns cFTP_NO_FILE at once. Any other failure becomes cFTP_MKDIR_ERROR, and
            ' so does a reply without 257, the FTP code for a created path.
            If messageFTP.IndexOf("550") >= 0 Then
                status = cFTP_NO_FILE
                cFtpMakeDirectory = status
                Exit Function
            End If
            status = cFTP_MKDIR_ERROR
        End Try

        If status = cFTP_NONE Then
            If FtpResponse.StatusDescription.ToString().IndexOf("257") >= 0 Then
                status = cFTP_MKDIR_SUCCESS
            Else
                status = cFTP_MKDIR_ERROR
            End If
        Else
            status = cFTP_MKDIR_ERROR
        End If

        If FtpResponse IsNot Nothing Then FtpResponse.Close()

        cFtpMakeDirectory = status

    End Function

    '********************************************************************
    '   Protocol FTP Get Directory.
    '	Return   :(Long) 
    '	Param   :(strUri) Absoluteth Uri of ftp server.

    '	Param   :(strAr) Directory contents.
    '*********************************************************************************
    Public Function cFtpGetDirectory(strUri As String, ByRef strAr() As String) As Long

        ' Returns cFTP_SUCCESS with strAr filled from the name-only listing. Any failure returns
        ' cFTP_TIMEOUT and leaves strAr as the caller passed it.
        Dim lngStatus As Long

        lngStatus = cFTP_SUCCESS

        ' WebRequest.Create returns an FtpWebRequest for ftp URIs, and with Option Strict Off the
        ' assignment is converted implicitly.
        Dim FtpRequest As FtpWebRequest = WebRequest.Create(strUri)

        FtpRequest.Timeout = 30000

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.ListDirectory
        FtpRequest.KeepAlive = gbolFtpKeepAlive
        FtpRequest.UsePassive = gbolFtpUsePassive

        Try
            Dim strTmp As String = ""
            Using res As WebResponse = FtpRequest.GetResponse()
                Using sr As New StreamReader(res.GetResponseStream())
                    strTmp = sr.ReadToEnd()
                    strAr = Split(strTmp, vbCrLf)
                End Using
            End Using

            ' The listing is split on CRLF, so a listing of "a" and "b" each followed by CRLF
            ' gives three elements, the last one empty.
            strAr = Split(strTmp, vbCrLf)

        Catch ex As Exception

            lngStatus = cFTP_TIMEOUT

        End Try

        cFtpGetDirectory = lngStatus

    End Function

    '********************************************************************
    '   Protocol FTP Exist Directory.
    '	Return  :(Boolean) true: already exist.
    '	Param   :(strUri) Absoluteth Uri of ftp server.
    '********************************************************************
    Public Function cFtpExistDirectory(strUri As String) As Long

        Dim i As Int32

        Dim strResultDirectory() As String
        Dim lngStatus As Long
        Dim messageFTP As String = ""

        lngStatus = cFTP_NONE

        ' ex. strUri = ftp://aaa/AB/CDE/FG/
        If strUri.EndsWith("/") Then
            strUri = strUri.Substring(0, strUri.Length - 1)
        End If

        Dim splited As String() = Split(strUri, "/")
        Dim searchFolder As String = splited(splited.Length - 1)

        ' Clearing the last element and joining again rebuilds the parent path. Join keeps the
        ' separator before the emptied element, so the listed URI ends in "CDE/".
        splited(splited.Length - 1) = Nothing

        Dim strOut As String = Join(splited, "/")    ' strOut = ftp://aaa/AB/CDE
        Dim Uri As New System.Uri(strOut)
        Dim FtpRequest As FtpWebRequest = FtpWebRequest.Create(Uri)

        FtpRequest.Timeout = 30000

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.ListDirectory
        FtpRequest.Proxy = Nothing
        FtpRequest.KeepAlive = gbolFtpKeepAlive
        FtpRequest.UsePassive = gbolFtpUsePassive

        Dim FtpResponse As Net.FtpWebResponse = Nothing
        ' The status starts as not found, so a listing with no matching entry returns
        ' cFTP_NO_FILE.
        lngStatus = cFTP_NO_FILE

        Try

            Dim strTmp As String = ""
            Using res As WebResponse = FtpRequest.GetResponse()
                Using sr As New StreamReader(res.GetResponseStream())
                    strTmp = sr.ReadToEnd()
                    strResultDirectory = Split(strTmp, vbCrLf)
                End Using
            End Using

            strResultDirectory = Split(strTmp, vbCrLf)

            For i = 0 To strResultDirectory.Length - 1
                ' Each listing line is compared with the folder name as an exact, case-sensitive
                ' match, and the first hit returns cFTP_SUCCESS.
                If strResultDirectory(i) = searchFolder Then
                    lngStatus = cFTP_SUCCESS
                    Exit For
                End If
            Next
        Catch ex As Exception
            messageFTP = ex.Message.ToString()
            ' Errors are mapped by the reply code in their text: 550 means not found, 530 means
            ' login failure, and anything else gives cFTP_TIMEOUT.
            If messageFTP.IndexOf("550") >= 0 Then
                lngStatus = cFTP_NO_FILE
            ElseIf messageFTP.IndexOf("530") >= 0 Then
                lngStatus = cFTP_LOGIN_ERROR
            Else
                lngStatus = cFTP_TIMEOUT
            End If
        End Try

        cFtpExistDirectory = lngStatus

    End Function

    '********************************************************************
    '   Protocol FTP Get File Size
    '	Return   :(Long) FileSize 
    '	Param   :(strUri) Absoluteth Uri of ftp server.

    ' ***
    Public Function cFtpGetFileSize(strUri As String) As Long

        ' Returns 0 when no response arrives within 5000 ms or the request fails, which is the
        ' same value an empty file gives.
        Dim Uri As New System.Uri(strUri)
        Dim FtpRequest As FtpWebRequest = FtpWebRequest.Create(Uri)

        FtpRequest.Timeout = 5000

        WebRequest.DefaultWebProxy = Nothing
        FtpRequest.Proxy = WebRequest.DefaultWebProxy

        FtpRequest.Credentials = New NetworkCredential(gstrFtpUser, gstrFtpPassword)
        FtpRequest.Method = WebRequestMethods.Ftp.GetFileSize
        FtpRequest.KeepAlive = gbolFtpKeepAlive
        FtpRequest.UsePassive = gbolFtpUsePassive

        Dim FtpResponse As Net.FtpWebResponse = Nothing

        Try
            FtpResponse = CType(FtpRequest.GetResponse(), System.Net.FtpWebResponse)
        Catch ex As Exception
            cFtpGetFileSize = 0
            Exit Function
        End Try

        Dim lngSize As Int64 = 0

        Try
            ' ContentLength carries the size the server reported for the GetFileSize request. A
            ' failure reading it keeps 0.
            lngSize = FtpResponse.ContentLength
        Catch ex As Exception
        End Try

        ' The size and the status line are also printed to the console.
        System.Console.WriteLine(FtpResponse.ContentLength)
        System.Console.WriteLine("{0}: {1}", FtpResponse.StatusCode, FtpResponse.StatusDescription)
        FtpResponse.Close()

        cFtpGetFileSize = lngSize

    End Function


End Module
