Imports SELVEREN.Library.Registry.ApplicationSetting
Imports SELVEREN.Library.Utilities.Utilities

Namespace Library.Debug
    Public Module ApplicationLog

#Region "ID"
        Public Const ID = "{85353862-DB68-4DDC-8FF2-F9312C81C27E}"
#End Region

#Region "Constants"
        ''' <summary>
        ''' Caps memory use in Truncate. When the buffer reaches 2 × 100000 lines, the oldest 100000
        ''' are dropped, so only the file's tail is kept.
        ''' </summary>
        Private Const MaxLinesToRead As Integer = 100000
#End Region

#Region "Public Sub"

        ''' <summary>
        ''' Write a message to the JS.Library log.
        ''' </summary>
        ''' <param name="message">The message to be written.</param>
        ''' <param name="eventType">The type of the event.</param>
        Public Sub WriteMessage(message As String, Optional eventType As LogEntryType = LogEntryType.InformationEvent, Optional forceWrite As Boolean = False)
            Dim writer As IO.StreamWriter
            Try
                ' The caller's logging flag is read from the registry on every call; forceWrite
                ' bypasses it.
                If Enabled() Or forceWrite Then
                    ' An unrecognised caller yields Nothing here, which GetApplicationLogPath
                    ' turns into the plain file name "ApplicationLog.txt". The directory and
                    ' header are created on first use.
                    Dim logPath As String = GetApplicationLogPath(GetCallingAssembly)
                    If logPath IsNot Nothing Then
                        writer = New IO.StreamWriter(logPath, True)
                        ' A Nothing message writes a blank line, but an empty string still gets a
                        ' timestamp prefix.
                        If message Is Nothing Then
                            writer.WriteLine("")
                        Else
                            ' Timestamps use a 12-hour clock with AM/PM. Aliases such as Note or
                            ' ErrorMessage fall into their base cases, while Unknown gets no tag
                            ' at all.
                            Select Case eventType
                                Case LogEntryType.ErrorEvent : writer.WriteLine("[" & Date.Now.ToString("MM/dd/yyyy hh:mm:ss tt") & " ERROR] " & message)
                                Case LogEntryType.InformationEvent : writer.WriteLine("[" & Date.Now.ToString("MM/dd/yyyy hh:mm:ss tt") & " INFO] " & message)
                                Case LogEntryType.WarningEvent : writer.WriteLine("[" & Date.Now.ToString("MM/dd/yyyy hh:mm:ss tt") & " WARNING] " & message)
                                Case Else : writer.WriteLine("[" & Date.Now.ToString("MM/dd/yyyy hh:mm:ss tt") & "] " & message)
                            End Select
                        End If
                        writer.Close()
                    End If
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Write a exception to the application log.
        ''' </summary>
        ''' <param name="e">The exception information.</param>
        ''' <param name="ID">The unique id of the module where the error occurred.</param>
        ''' <param name="LineID">The id of the line of code that caused the error.</param>
        ''' <param name="message">Optional custom message to be displayed when logging the error.</param> 
        Public Sub WriteException(e As System.Exception, Optional ID As String = Nothing, Optional LineID As String = Nothing,
                                  Optional message As String = Nothing, Optional forceWrite As Boolean = False)
            ' Everything runs inside a Try with an empty Catch, so a logging failure never
            ' surfaces to the code reporting the error.
            Try
                If Enabled() Or forceWrite Then
                    Dim logPath As String = GetApplicationLogPath(GetCallingAssembly)
                    If logPath IsNot Nothing Then
                        Dim writer As IO.StreamWriter = New IO.StreamWriter(logPath, True)
                        Dim StartString As String = Date.Now.ToString("MM/dd/yyyy hh:mm:ss tt")

                        writer.WriteLine("[" & StartString & " EXCEPTION] Error: " & e.Message)
                        ' ID is expected in braced GUID form. Its last character is replaced so
                        ' that, for example, ID "{ABC}" with LineID "82" prints "{ABC-82}".
                        If (ID IsNot Nothing And LineID IsNot Nothing) Then
                            writer.WriteLine("[" & StartString & " EXCEPTION] Id: " & ID.Substring(0, ID.Length - 1) & "-" & LineID & "}")
                        End If
                        If Not String.IsNullOrEmpty(message) Then
                            writer.WriteLine("[" & StartString & " EXCEPTION] Message: " & message)
                        End If
                        ' Frame 0 is this method and frame 1 its direct caller, so these single
                        ' frames name the code two and three levels up. This adds context beyond
                        ' e.StackTrace, which only spans from the throw to the catch.
                        Dim applicationStack = New StackTrace(New StackFrame(2, True))
                        Dim applicationFrame = New StackTrace(New StackFrame(3, True))

                        writer.WriteLine("[" & StartString & " EXCEPTION] --- Application Stack Trace Start ---")
                        writer.WriteLine(e.StackTrace)
                        writer.WriteLine("   " & applicationStack.ToString.Trim)
                        writer.WriteLine("   " & applicationFrame.ToString.Trim)
                        writer.WriteLine("[" & StartString & " EXCEPTION] --- Application Stack Trace End ---")

                        ' A separate registry flag appends the whole current call stack with file
                        ' and line details.
                        If StackDump() = True Then
                            writer.WriteLine("[" & StartString & " EXCEPTION] *** Full System Stack Trace Start ***")
                            Dim fullStack = New StackTrace(True)
                            writer.WriteLine("   " & fullStack.ToString.Trim)
                            writer.WriteLine("[" & StartString & " EXCEPTION] *** Full System Stack Trace End ***")
                        End If
                        writer.Close()
                    End If
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Truncate the JS.Library log file.
        ''' </summary>
        Public Sub Truncate()
            Try
                If Enabled() Then
                    ' The caller is resolved once and reused for both the path and the registry
                    ' lookup.
                    Dim callingAssembly As String = GetCallingAssembly()
                    Dim logPath As String = GetApplicationLogPath(callingAssembly)
                    ' The limit is a line count, not a byte size.
                    Dim sizeLimit As Integer = Load(GetRegistryPath(callingAssembly), RegistryValue.ApplicationLogSizeLimit)
                    Dim logFile As ArrayList = New ArrayList
                    Dim fileReader As IO.StreamReader = New IO.StreamReader(logPath)
                    While fileReader.Peek <> -1
                        logFile.Add(fileReader.ReadLine)
                        If logFile.Count >= 2 * MaxLinesToRead Then logFile.RemoveRange(0, MaxLinesToRead)
                    End While
                    fileReader.Close()

                    ' The file is rewritten only when it is over the limit. The rewrite overwrites
                    ' rather than appends, so the header lines written by InitializeLogFile are
                    ' lost along with the other older lines.
                    If logFile.Count > sizeLimit Then
                        Dim fileWriter As IO.StreamWriter = New IO.StreamWriter(logPath)
                        Dim FirstIndex As Integer = logFile.Count - sizeLimit
                        For index As Integer = FirstIndex To logFile.Count - 1
                            fileWriter.WriteLine(logFile.Item(index))
                        Next
                        fileWriter.Close()
                    End If
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Delete the application log file.
        ''' </summary>
        ''' <returns>Success/Failure boolean</returns>
        Public Function Delete() As Boolean
            Try
                ' The file name comes from the calling assembly's own reflected name rather than
                ' the stack lookup. createLogFile False means a missing directory or file just
                ' yields Nothing and nothing is created.
                Dim applicationNameMy = System.Reflection.Assembly.GetCallingAssembly.GetName.Name
                Dim logPath As String = GetApplicationLogPath(applicationNameMy, False)
                If logPath IsNot Nothing Then
                    IO.File.Delete(logPath)
                End If

                ' Also returns True when there was no file to delete.
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Check if logging is enabled or disabled.
        ''' </summary>
        ''' <returns>True if logging is enabled</returns>
        Public Function Enabled() As Boolean
            Dim ApplicationName As String = GetCallingAssembly()
            Return Load(GetRegistryPath(ApplicationName), RegistryValue.ApplicationLogEnable)
        End Function

        ''' <summary>
        ''' Check if logging of the system stack is enabled or disabled.
        ''' </summary>
        ''' <returns>True if logging of the system stack is enabled</returns>
        Public Function StackDump() As Boolean
            Dim ApplicationName As String = GetCallingAssembly()
            Return Load(GetRegistryPath(ApplicationName), RegistryValue.ApplicationLogSystemStackDump)
        End Function

        ''' <summary>
        ''' Create a test log file.
        ''' </summary>
        Public Sub CreateTestLog()
            Dim applicationNameMy = System.Reflection.Assembly.GetCallingAssembly.GetName.Name
            Dim LogPath As String = GetApplicationLogPath(applicationNameMy, True)
            ' Overwrites the freshly prepared log with 5001 lines (0 To 5000) of 150-character
            ' generated keys, giving Truncate something large to work on.
            InitializeLogFile(LogPath, applicationNameMy, True)
        End Sub

#End Region

#Region "Private Functions"

        ''' <summary>
        ''' Returns a name only when an exact element of the "&lt;--" separated assembly stack
        ''' matches. The check order gives ElmeRix precedence over CalraVia over DraraZo, and any
        ''' other caller, MilaTor included, yields Nothing.
        ''' </summary>
        Private Function GetCallingAssembly() As String
            Dim assemblyPath As String = Utilities.GetAssemblyStack
            Dim parsedAssembly() As String = assemblyPath.Split(New String() {"<--"}, StringSplitOptions.None)
            Dim AssemblyName As String = Nothing

            If parsedAssembly.Contains("ElmeRix.exe") Then
                AssemblyName = "ElmeRix"
            ElseIf parsedAssembly.Contains("CalraVia.dll") Then
                AssemblyName = "CalraVia"
            ElseIf parsedAssembly.Contains("DraraZo.exe") Then
                AssemblyName = "DraraZo"
            Else
                AssemblyName = Nothing
            End If
            Return AssemblyName
        End Function


        ''' <summary>
        ''' Nothing and unknown names both fall to the MilaTor registry path, so unrecognised
        ''' callers share its logging settings.
        ''' </summary>
        Private Function GetRegistryPath(assemblyName As String) As RegistryPath
            Dim RegPath As RegistryPath = RegistryPath.MilaTor

            Select Case assemblyName
                Case "MilaTor" : RegPath = RegistryPath.MilaTor
                Case "ElmeRix" : RegPath = RegistryPath.ElmeRix
                Case "CalraVia" : RegPath = RegistryPath.CalraVia
                Case "DraraZo" : RegPath = RegistryPath.DraraZo
                Case Else : RegPath = RegistryPath.MilaTor
            End Select

            Return RegPath
        End Function


        ''' <summary>
        ''' Get the path of the log file. If the log file does not exist, create it. Set the attributes of the directory.
        ''' </summary>
        ''' <returns>Path of the log file. NULL if unable to create</returns>
        Private Function GetApplicationLogPath(applicationName As String, Optional createLogFile As Boolean = True, Optional attributes As IO.FileAttributes = IO.FileAttributes.Normal) As String
            Try
                Dim logPath As String = Nothing
                Dim logFilePath As String = Nothing
                Dim logFile As String = Nothing
                Dim logDir As String = "Logs"

                ' The path is built by concatenation, relying on GetTempPath ending with a
                ' separator.
                If My.Computer.FileSystem.DirectoryExists(IO.Path.GetTempPath & "SelmeRo\" & logDir) Then
                    logPath = IO.Path.GetTempPath & "SelmeRo\" & logDir
                ElseIf createLogFile = True Then
                    My.Computer.FileSystem.CreateDirectory(IO.Path.GetTempPath & "SelmeRo\" & logDir)
                    ' Attributes are applied only when the directory is newly created and a
                    ' non-Normal value was requested. An existing directory keeps its attributes.
                    If attributes <> IO.FileAttributes.Normal Then My.Computer.FileSystem.GetDirectoryInfo(IO.Path.GetTempPath & "SelmeRo\" & logDir).Attributes = attributes
                    logPath = IO.Path.GetTempPath & "SelmeRo\" & logDir
                Else
                    Return Nothing
                End If

                ' Example: applicationName "ElmeRix" with ProfileID "7" gives
                ' "ElmeRixApplicationLog_7.txt".
                If ProfileID Is Nothing Then
                    logFile = applicationName & "ApplicationLog.txt"
                Else
                    logFile = applicationName & "ApplicationLog_" & ProfileID & ".txt"
                End If

                logFilePath = logPath & "\" & logFile

                ' In create mode, the header is written if missing. Otherwise, the path is
                ' returned only when the file already exists.
                If createLogFile = True Then
                    If InitializeLogFile(logFilePath, applicationName) = True Then
                        Return logFilePath
                    Else
                        Return Nothing
                    End If
                Else
                    If My.Computer.FileSystem.FileExists(logFilePath) Then
                        Return logFilePath
                    Else
                        Return Nothing
                    End If
                End If

            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' Create the log file if it does not exist.
        ''' </summary>
        ''' <param name="logFile">Path of the log file</param>
        ''' <returns>Success/Failure boolean</returns>
        Private Function InitializeLogFile(logFile As String, applicationName As String, Optional createTestLog As Boolean = False) As Boolean
            Try
                If createTestLog = True Then
                    ' Opens without append, replacing any existing content.
                    Dim logWriter As New IO.StreamWriter(logFile)
                    For index As Integer = 0 To 5000
                        logWriter.WriteLine(Encryption.Encryption.KeyGenerator(150))
                    Next
                    logWriter.Close()
                ElseIf Not IO.File.Exists(logFile) Then
                    Dim logWriter As New IO.StreamWriter(logFile)
                    logWriter.WriteLine(applicationName & " Execution Log - Created on: " & Date.Now.ToString)
                    logWriter.WriteLine("")
                    logWriter.WriteLine("Machine Name: " & Environment.MachineName)
                    logWriter.WriteLine("User Name: " & Environment.UserName)
                    logWriter.WriteLine("System Directory: " & Environment.SystemDirectory)
                    logWriter.WriteLine("OS Version: " & Environment.OSVersion.ToString)
                    logWriter.WriteLine("OS 64bit: " & Environment.Is64BitOperatingSystem.ToString)
                    logWriter.Close()
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

#End Region

#Region "Public Enumerations"
        ''' <summary>
        ''' Alias members share their base values, so WriteMessage's Select Case treats them exactly
        ''' like those bases.
        ''' </summary>
        Public Enum LogEntryType
            InformationEvent = 0
            WarningEvent = 1
            ErrorEvent = 2
            Unknown = 3
            Information = InformationEvent
            Note = InformationEvent
            ErrorMessage = ErrorEvent
            Notice_General = InformationEvent
        End Enum
#End Region

    End Module
End Namespace
