Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.ComponentModel.TypeConverter
Imports System.Drawing
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Reflection.Assembly
Imports SELVEREN.Library.Encryption
Imports SELVEREN.Library.Debug

Namespace Library.Download
    Public Module Download

#Region "ID"
        Public Const ID = "{DE94822B-8FF5-428D-825C-D8EA94A67CB5}"
#End Region

#Region "Public Functions"

        ''' <summary>
        ''' A creation failure is logged under line id "109" and swallowed, so callers learn nothing
        ''' of it.
        ''' </summary>
        Public Sub PrepDownloadDir(dataDirectory As String)
            Try
                If Not Directory.Exists(dataDirectory) Then Directory.CreateDirectory(dataDirectory)
            Catch ex As Exception
                ApplicationLog.WriteException(ex, ID, "109")
            End Try
        End Sub

        ''' <summary>
        ''' Returns 1 on success, 2 for rejected credentials, -1 when a file is unavailable, and -2
        ''' for any other failure. Both files land in tmpDirectory, and totalBytesTransfered
        ''' accumulates across both downloads.
        ''' </summary>
        Public Function DownloadFiles(username As String, password As String, serverAddress As String, indicatorFilename As String,
                                       priceMapFilename As String, tmpDirectory As String, tmpIndicatorFilename As String,
                                       tmpPriceMapFilename As String, ByRef totalBytesTransfered As Integer,
                                       Optional silent As Boolean = False,
                                       Optional ByRef statusBox As TextBox = Nothing) As Integer
            Try
                ' Negative codes are turned into exceptions, so a failure on the indicator file
                ' skips the price-map download.
                CheckForTransferError(FTPDownloadData(username, password, "ftp://" & serverAddress & "/MarketData/" & indicatorFilename, IO.Path.Combine(tmpDirectory, tmpIndicatorFilename), totalBytesTransfered, silent, statusBox))
                CheckForTransferError(FTPDownloadData(username, password, "ftp://" & serverAddress & "/MarketData/" & priceMapFilename, IO.Path.Combine(tmpDirectory, tmpPriceMapFilename), totalBytesTransfered, silent, statusBox))
                Return 1
            Catch ex As Exception
                ' Codes travel through exception messages and back. Example: FTP 550 gives -4,
                ' which becomes "File Unavailable" and returns -1. A 530 gives -2, which becomes
                ' "Invalid Credentials" and returns 2. The failure is logged both here and in
                ' FTPDownloadData.
                Select Case ex.Message
                    Case "Invalid Credentials" : ApplicationLog.WriteException(ex, ID, "82") : Return 2
                    Case "File Unavailable" : ApplicationLog.WriteException(ex, ID, "85") : Return -1
                    Case "Invalid Server Address" : ApplicationLog.WriteException(ex, ID, "88") : Return -2
                    Case "Network Problem" : ApplicationLog.WriteException(ex, ID, "91") : Return -2
                    Case Else : ApplicationLog.WriteException(ex, ID, "94") : Return -2
                End Select
            End Try

        End Function

#End Region

#Region "Private Functions"


        ''' <summary>
        ''' Downloading File from FTP Server
        ''' </summary>
        Private Function FTPDownloadData(ByVal userName As String, ByVal password As String, ByVal remoteFile As String, ByVal localFile As String, ByRef totalBytesTransfered As Integer,
                                         ByVal silent As Boolean, ByRef statusBox As TextBox) As Integer
            Dim request As FtpWebRequest = Nothing
            Dim responseStream As Stream = Nothing
            Dim fs As Stream = Nothing
            ' Data is copied in chunks of at most 1024 bytes.
            Dim buffer() As Byte = New Byte(1023) {}
            Dim cnt As Integer = 0
            Dim totalcnt As Integer = 0
            Try
                request = CType(WebRequest.Create(remoteFile), FtpWebRequest)
                request.Credentials = New NetworkCredential(userName, password)
                request.Method = WebRequestMethods.Ftp.DownloadFile
                ' The request timeout is 3000 milliseconds.
                request.Timeout = 3000
                responseStream = request.GetResponse().GetResponseStream
                ' File.Create replaces any existing local file of that name.
                fs = File.Create(localFile)
                cnt = 1
                ' cnt starts at 1 only to enter the loop. Read returning 0 marks the end of the
                ' stream.
                While cnt >= 1
                    cnt = responseStream.Read(buffer, 0, 1024)
                    If cnt > 0 Then
                        fs.Write(buffer, 0, cnt)
                        totalcnt += cnt
                        totalBytesTransfered += cnt
                        ' The status box shows the running total across all files in this
                        ' DownloadFiles call. Without a box, one dot per chunk goes to the
                        ' console, subject to silent.
                        If statusBox IsNot Nothing Then
                            statusBox.Text = "Downloaded: " & totalBytesTransfered.ToString & " Bytes"
                            statusBox.Refresh()
                        Else
                            Utilities.Utilities.ConsoleWrite(".", silent, ConsoleColor.Gray, Nothing)
                        End If
                    End If
                End While
                ' Returns this file's byte count only. An empty remote file returns 0, which
                ' CheckForTransferError accepts as success.
                Return totalcnt
            Catch ex As Exception
                ' Failures are classified by the exception's message text. Address problems give
                ' -3, FTP reply 530 gives -2, 550 gives -4, and anything else gives -1.
                If ex.Message.Contains("Invalid URL") Then
                    ApplicationLog.WriteException(ex, ID, "185")
                    Return -3
                ElseIf ex.Message.Contains("The remote name could not be resolved") Then
                    ApplicationLog.WriteException(ex, ID, "188")
                    Return -3
                ElseIf ex.Message.Contains("Unable to connect to the remote server") Then
                    ApplicationLog.WriteException(ex, ID, "191")
                    Return -3
                ElseIf ex.Message.Contains("The remote server returned an error: (530)") Then
                    ApplicationLog.WriteException(ex, ID, "194")
                    Return -2
                ElseIf ex.Message.Contains("The remote server returned an error: (550)") Then
                    ApplicationLog.WriteException(ex, ID, "197")
                    Return -4
                Else
                    ApplicationLog.WriteException(ex, ID, "200")
                    Return -1
                End If
            Finally
                ' Streams are closed on both success and failure. A partially written local file
                ' remains on disk after a failure.
                If fs IsNot Nothing Then
                    fs.Close()
                    fs.Dispose()
                End If

                If responseStream IsNot Nothing Then
                    responseStream.Close()
                    responseStream.Dispose()
                End If
                request = Nothing
            End Try

        End Function

        ''' <summary>
        ''' Zero and positive values pass. Negative values outside -4 to -1 match no case and also
        ''' pass without an exception.
        ''' </summary>
        Private Sub CheckForTransferError(errorNumber As Integer)
            If errorNumber < 0 Then
                Select Case errorNumber
                    Case -4 : Throw New Exception("File Unavailable")
                    Case -3 : Throw New Exception("Invalid Server Address")
                    Case -2 : Throw New Exception("Invalid Credentials")
                    Case -1 : Throw New Exception("Network Problem")
                End Select
            End If
        End Sub

#End Region

    End Module
End Namespace
