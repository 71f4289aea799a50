' Collects stateless helpers for a tool driven by "-name=value" command-line arguments: date
' checks, output and temporary file names, code-to-enum mapping, argument building and splitting,
' and console, status and progress output. Date text follows one shared path: a month/day/year
' regex finds a candidate, and DateTime.TryParseExact accepts it only as MM/dd/yyyy or M/d/yyyy in
' the invariant culture. ValidDateRange and GetDisplayDate build on those string checkers and
' converters. BuildArgumentString writes argument pairs that GetArgName and GetArgValue split
' back, and GetValidArgumentList holds the accepted names in lower case. Many methods catch their
' own exceptions, pass them to ApplicationLog.WriteException with the ID constant and a code
' string, and return a fallback value; the module keeps no fields that change.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Globalization
Imports SELVEREN.Library.Debug

Namespace Library.Utilities
Public Module Utilities

    ''' <summary>
    ''' Passed as the source identifier in each ApplicationLog.WriteException call of this module.
    ''' </summary>
    Public Const ID As String = "{B82C1DE6-5556-4BCB-A7A6-10DAB40D0FFC}"

#Region "Form Functions"

    ''' <summary>
    ''' Shows the four parent measures, one per line, in an information box with an OK button; the
    ''' box is modal, so the call returns only once it is closed.
    ''' </summary>
    Public Function CenterChildToParent(ByVal child As Windows.Forms.Form, Optional ByVal parentTop As Integer = 0, Optional ByVal parentLeft As Integer = 0, Optional ByVal parentHeight As Integer = 0, Optional ByVal parentWidth As Integer = 0, Optional ByVal parent As Windows.Forms.Form = Nothing) As Point

        Dim newChildLocation As Point
        Dim messageString As String = Nothing

        messageString = "Parent Top:    " & parentTop & vbCrLf & "Parent Left:   " & parentLeft & vbCrLf & "Parent Height: " & parentHeight & vbCrLf & "Parent Width:  " & parentWidth & vbCrLf

        MessageBox.Show(messageString, "JSSheet", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Return newChildLocation

    End Function

#End Region

#Region "Daily Schedule Functions"

    ''' <summary>
    ''' Takes an MM/dd/yyyy string and returns the next business day after it in the same format, so
    ''' a Thursday gives Friday, a Friday or Saturday gives Monday, and a Sunday gives Monday.
    ''' </summary>
    Public Function GetDisplayDate(ByVal _inputDate As String) As String

        Dim _format As String = "MM/dd/yyyy"
        Dim _inputDateConverted As Date

        Try
            ' ParseExact with the invariant culture accepts only two-digit month and day separated
            ' by slashes, so a single-digit M/d form makes it throw and takes the fallback below.
            _inputDateConverted = DateTime.ParseExact(_inputDate, _format, CultureInfo.InvariantCulture)
        Catch ex As Exception
            ' On any parse failure, Nothing included, the method logs and returns the fixed
            ' fallback day without the business-day shift; CStr renders it in the current
            ' culture's short date format, not in MM/dd/yyyy.
            ApplicationLog.WriteException(ex, ID, "43", Nothing, False)
            Dim currentTime As New Date(1970, 1, 1, 1, 0, 0)
            _inputDateConverted = currentTime
            Return CStr(_inputDateConverted.Date)
        End Try

        'If current day is Friday or Saturday then skip to the next business day (Monday)
        If _inputDateConverted.DayOfWeek = DayOfWeek.Saturday Then
            _inputDateConverted = _inputDateConverted.AddDays(2)
        ElseIf _inputDateConverted.DayOfWeek = DayOfWeek.Friday Then
            _inputDateConverted = _inputDateConverted.AddDays(3)
        Else
            _inputDateConverted = _inputDateConverted.AddDays(1)
        End If

        ' The shifted date is routed through FormatDateStringToUSFormat, which parses it again and
        ' returns it zero-padded, or Nothing if that step fails.
        Return FormatDateStringToUSFormat(_inputDateConverted.ToString("MM/dd/yyyy"))

    End Function

    ''' <summary>
    ''' VB's / divides as Double, so 3 of 8 gives 0.375, which FormatPercent with no decimals shows
    ''' as 38 percent; a zero total does not throw at the division but yields infinity or NaN.
    ''' </summary>
    Public Function PercentComplete(ByVal number As Integer, totalNumber As Integer) As String

        Return FormatPercent(number / totalNumber, 0)

    End Function

#End Region

#Region "Validation Functions"

    ''' <summary>
    ''' Checks formats first, then order and limits, and stops after the first stage that finds a
    ''' problem; errorMessage receives every problem of that stage. Limits are not format-checked: a
    ''' limit that cannot be parsed simply has no value, and the comparisons that use it are
    ''' skipped.
    ''' </summary>
    Public Function ValidDateRange(ByVal dateLatest As String, ByVal dateOldest As String, ByVal dateLatestLimit As String, ByVal dateOldestLimit As String, ByRef errorMessage As String) As Boolean

        'Are dates within range [dateLatestLimit, dateOldestLimit] (disallow future or past)
        'Is latest and oldest valid date format
        'Is latest and oldest valid in relation to each other (oldest is before latest)

        Dim flagError As Boolean = False
        Dim returnMessage As String = Nothing

        Try

            'Make sure dates are in valid formats
            returnMessage = "Invalid date format in arguments:"
            If dateLatest IsNot Nothing Then
                If Not ValidDateString(dateLatest) Then
                    returnMessage = returnMessage & " -dateLatest"
                    flagError = True
                End If
            End If
            ' A missing dateOldest borrows dateLatest, so a single date is checked as a one-day
            ' range; when dateLatest is also Nothing both stay Nothing and every later check that
            ' needs them is skipped.
            If (dateOldest Is Nothing) And (flagError = False) Then
                dateOldest = dateLatest
            End If
            If dateOldest IsNot Nothing Then
                If Not ValidDateString(dateOldest) Then
                    ' Names collect in one message, so two bad dates give "Invalid date format in
                    ' arguments: -dateLatest and -dateOldest".
                    If Not flagError Then
                        returnMessage = returnMessage & " -dateOldest"
                        flagError = True
                    Else
                        returnMessage = returnMessage & " and -dateOldest"
                    End If
                End If
            End If
            If flagError Then
                errorMessage = returnMessage
                Return False
            End If

            'Make sure dates are valid in relation to one another
            Dim latest As Nullable(Of Date)
            Dim oldest As Nullable(Of Date)
            Dim limitLatest As Nullable(Of Date)
            Dim limitOldest As Nullable(Of Date)

            latest = ConvertDateStringToNullableDateTime(dateLatest)
            oldest = ConvertDateStringToNullableDateTime(dateOldest)
            ' Limits that are Nothing or unparsable come back without a value, which switches off
            ' the comparisons that need them.
            limitLatest = ConvertDateStringToNullableDateTime(dateLatestLimit)
            limitOldest = ConvertDateStringToNullableDateTime(dateOldestLimit)

            returnMessage = "Invalid date range:"
            ' Each failed comparison adds its own line after a CR-LF, so several range problems
            ' are reported together in one message.
            If latest.HasValue And oldest.HasValue Then 'oldest is after latest
                If (oldest > latest) Then
                    returnMessage = returnMessage & vbCrLf & " -dateOldest=" & dateOldest & " is more recent then -dateLatest=" & dateLatest
                    flagError = True
                End If
            End If
            ' For the upper limit the oldest date is tested when present and the latest date only
            ' when oldest has no value; for the lower limit it is the other way round, latest
            ' first and oldest as the fallback.
            If oldest.HasValue And limitLatest.HasValue Then 'oldest is after the latest limit
                If (oldest > limitLatest) Then
                    returnMessage = returnMessage & vbCrLf & " -dateOldest=" & dateOldest & " is more recent then date limit: " & dateLatestLimit
                    flagError = True
                End If
            ElseIf latest.HasValue And limitLatest.HasValue Then 'latest is after the latest limit
                If (latest > limitLatest) Then
                    returnMessage = returnMessage & vbCrLf & " -dateLatest=" & dateLatest & " is more recent then date limit: " & dateLatestLimit
                    flagError = True
                End If
            End If
            If latest.HasValue And limitOldest.HasValue Then 'latest is before the oldest limit
                If (latest < limitOldest) Then
                    returnMessage = returnMessage & vbCrLf & " -dateLatest=" & dateLatest & " is older then date limit: " & dateOldestLimit
                    flagError = True
                End If
            ElseIf oldest.HasValue And limitOldest.HasValue Then 'oldest is before the oldest limit
                If (oldest < limitOldest) Then
                    returnMessage = returnMessage & vbCrLf & " -dateOldest=" & dateOldest & " is older then date limit: " & dateOldestLimit
                    flagError = True
                End If
            End If
            If flagError Then
                errorMessage = returnMessage
                Return False
            End If

            ' Clearing the message on success keeps a leftover text from an earlier call from
            ' staying in the caller's variable.
            errorMessage = Nothing
            Return True

        Catch ex As Exception
            ' An unexpected exception returns False but leaves errorMessage as the caller passed
            ' it in.
            ApplicationLog.WriteException(ex, ID, "150", Nothing, False)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Requires at least one character and nothing but ASCII letters, digits and commas, so
    ''' "AB1,CD2" passes while "AB 1", "A-B" and the empty string fail; a Nothing input makes
    ''' Regex.IsMatch throw, which is logged and returns False.
    ''' </summary>
    Public Function ValidSymbolString(ByVal inputString As String) As Boolean

        'Valid characters - A to Z and a to z and numbers 0 to 9 adn comma
        '                   0x41 to 0x5A      0x61 to 0x7A      0x30 to 0x39
        '                   65 to 90          97 to 122

        Try
            If Regex.IsMatch(inputString, "^[A-Za-z0-9,]+$") Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "88", Nothing, False)
            Return False
        End Try

    End Function

#End Region

#Region "Date Functions"

    ''' <summary>
    ''' Accepts text containing a month/day/year run that parses exactly as MM/dd/yyyy or M/d/yyyy
    ''' with slashes and a four-digit year; text around the run is ignored because only the regex
    ''' match is parsed.
    ''' </summary>
    Public Function ValidDateString(ByVal inputString As String) As Boolean

        Dim parsedDate As New DateTime
        Dim newValue As String = Nothing

        Try

            If inputString IsNot Nothing Then

                'If Not input String uses separator char from current culture, then return false
                If Not CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator = "/" Then
                    If inputString.Contains(CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator) Then
                        Return False
                    End If
                End If

                ' The regex also allows dashes, spaces, dots and two-digit years, but such matches
                ' then fail both exact parses; a four-digit year must begin with 19 or 20, since
                ' otherwise the closing word boundary cannot be met and nothing matches.
                Dim _regex As String = "\b(0?[1-9]|1[012])[- /.](0?[1-9]|[12][0-9]|3[01])[- /.](19|20)?[0-9]{2}\b"
                Dim _match As Match = Regex.Match(inputString, _regex)
                ' With no match, _match.ToString() is an empty string and both parses fail; the
                ' second format admits single-digit month and day, and day 31 in a 30-day month is
                ' refused by the parser.
                If DateTime.TryParseExact(_match.ToString(), "MM/dd/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    Return True
                ElseIf DateTime.TryParseExact(_match.ToString(), "M/d/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If

        Catch Ex As Exception
            ApplicationLog.WriteException(Ex, ID, "93", Nothing, False)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the date found in the text as zero-padded MM/dd/yyyy, so a month written as 3 comes
    ''' back as "03", or Nothing when no accepted date is found or an exception is logged.
    ''' </summary>
    Public Function FormatDateStringToUSFormat(ByVal inputString As String) As String

        Dim parsedDate As New DateTime
        Dim newValue As String = Nothing

        Try

            newValue = SELVEREN.Library.Internalization.International.ConvertInternationalDateSeparatorToUS(inputString)

            If inputString IsNot Nothing Then
                Dim _regex As String = "\b(0?[1-9]|1[012])[- /.](0?[1-9]|[12][0-9]|3[01])[- /.](19|20)?[0-9]{2}\b"
                Dim _match As Match = Regex.Match(newValue, _regex)
                If DateTime.TryParseExact(_match.ToString(), "MM/dd/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    newValue = parsedDate.ToString("MM/dd/yyyy")
                ElseIf DateTime.TryParseExact(inputString, "M/d/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    newValue = parsedDate.ToString("MM/dd/yyyy")
                Else
                    newValue = Nothing
                End If
            Else
                newValue = Nothing
            End If

            ' Every result, Nothing included, goes through the same separator conversion again
            ' before it is returned.
            newValue = SELVEREN.Library.Internalization.International.ConvertInternationalDateSeparatorToUS(newValue)

            Return newValue

        Catch Ex As Exception
            ApplicationLog.WriteException(Ex, ID, "113", Nothing, False)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Parses like ValidDateString but returns the DateTime itself, or a Nullable with no value
    ''' when the input is Nothing, holds no accepted date, or raises an exception; ValidDateRange
    ''' relies on that empty case to skip comparisons.
    ''' </summary>
    Public Function ConvertDateStringToNullableDateTime(ByVal inputString As String) As Nullable(Of DateTime)

        Dim currentValue As Nullable(Of DateTime)
        Dim parsedDate As New DateTime
        Dim newValue As String = Nothing

        ' This conversion sits before the Try, so anything it throws reaches the caller without
        ' being logged here.
        newValue = SELVEREN.Library.Internalization.International.ConvertInternationalDateSeparatorToUS(inputString)

        Try

            If inputString IsNot Nothing Then
                Dim _regex As String = "\b(0?[1-9]|1[012])[- /.](0?[1-9]|[12][0-9]|3[01])[- /.](19|20)?[0-9]{2}\b"
                Dim _match As Match = Regex.Match(newValue, _regex)
                ' Unlike ValidDateString there is no culture-separator precheck; the regex runs on
                ' the converted text and both exact parses use the match.
                If DateTime.TryParseExact(_match.ToString(), "MM/dd/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    currentValue = parsedDate
                ElseIf DateTime.TryParseExact(_match.ToString(), "M/d/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, parsedDate) Then
                    currentValue = parsedDate
                Else
                    Return currentValue
                End If
            Else
                Return currentValue
            End If

        Catch Ex As Exception
            ApplicationLog.WriteException(Ex, ID, "136", Nothing, False)
            Return currentValue
        End Try

        Return currentValue

    End Function

    ''' <summary>
    ''' Returns the text between the first pair of "###" markers; the lazy .*? stops at the nearest
    ''' closing marker, so "###A###B###" gives "A". No match leaves group 1 empty and so returns an
    ''' empty string, as does Nothing.
    ''' </summary>
    Public Function GetContractMonth(ByVal inputString As String) As String

        Dim contractMonth As String = ""

        Try

            If inputString IsNot Nothing Then
                Dim _regex As String = "###(.*?)###"
                Dim _match As Match = Regex.Match(inputString, _regex)
                contractMonth = _match.Groups(1).ToString()
            End If

            Return contractMonth

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "303", Nothing, False)
            Return ""
        End Try

    End Function

#End Region

#Region "File and Directory Functions"

    ''' <summary>
    ''' Deletes the directory with all its contents; a directory that does not exist counts as
    ''' success, so False means only that an exception was logged.
    ''' </summary>
    Public Function RemoveDirectory(ByVal dirToRemove As String) As Boolean

        Try
            If Directory.Exists(dirToRemove) Then
                Directory.Delete(dirToRemove, True)
            End If
            Return True
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "150", Nothing, False)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' A missing file also returns True; False follows only a logged exception, as File.Delete
    ''' raises for a read-only or locked file.
    ''' </summary>
    Public Function RemoveFile(ByVal fileToRemove As String) As Boolean

        Try
            If IO.File.Exists(fileToRemove) Then
                IO.File.Delete(fileToRemove)
            End If
            Return True
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "164", Nothing, False)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Nothing gives False without calling File.Exists, and File.Exists itself returns False for a
    ''' directory or a path it cannot check.
    ''' </summary>
    Public Function FileExists(ByVal fileToCheck As String) As Boolean

        Try
            If fileToCheck IsNot Nothing Then

                If IO.File.Exists(fileToCheck) Then
                    Return True
                Else
                    Return False
                End If

            End If

            Return False

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "284", Nothing, False)
            Return False
        End Try

    End Function

#End Region

#Region "Boolean Functions"

    ''' <summary>
    ''' Integer.TryParse uses the current culture and allows surrounding whitespace and a sign, so "
    ''' -42 " passes while "12.0" and anything beyond the Int32 range fail.
    ''' </summary>
    Public Function IsInteger(ByVal value As String) As Boolean
        If String.IsNullOrEmpty(value) Then Return False
        Dim number As Integer = 0
        Return Integer.TryParse(value, number)
    End Function

    ''' <summary>
    ''' Only "true" and "false" in any letter case pass; surrounding spaces fail, and a Nothing
    ''' value throws because there is no Try here.
    ''' </summary>
    Public Function IsBoolean(ByVal value As String) As Boolean
        If (value.ToLower = "true") Or (value.ToLower = "false") Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "State and Stack Reflection Function"

    ''' <summary>
    ''' Lists the module name of each stack frame, innermost first, joined by "&lt;--"; the trailing
    ''' separator is cut, then the first entry, which is this method's own frame. Frames in Lib.dll,
    ''' Lib.dll and App.exe give "Lib.dll&lt;--Lib.dll&lt;--App.exe&lt;--" and finally
    ''' "Lib.dll&lt;--App.exe".
    ''' </summary>
    Public Function GetAssemblyStack() As String

        Dim trace As New StackTrace()
        Dim frame As StackFrame = Nothing
        Dim stackString As String = Nothing

        For Each frame In trace.GetFrames()
            stackString += frame.GetMethod.DeclaringType.Assembly.ManifestModule.Name & "<--"
        Next

        stackString = stackString.Substring(0, stackString.LastIndexOf("<--"))
        stackString = stackString.Substring(stackString.IndexOf("<--") + 3)

        Return stackString

    End Function

    ''' <summary>
    ''' Same trimming as GetAssemblyStack but with method names, so a call from Log inside Main
    ''' turns "GetMethodStack&lt;--Log&lt;--Main&lt;--" into "Log&lt;--Main".
    ''' </summary>
    Public Function GetMethodStack() As String

        Dim trace As New StackTrace()
        Dim frame As StackFrame = Nothing
        Dim stackString As String = Nothing

        For Each frame In trace.GetFrames()
            stackString += frame.GetMethod.Name & "<--"
        Next

        stackString = stackString.Substring(0, stackString.LastIndexOf("<--"))
        stackString = stackString.Substring(stackString.IndexOf("<--") + 3)

        Return stackString

    End Function

#End Region

#Region "Filename Functions"

    ''' <summary>
    ''' Builds a CSV name from profile, set, the local time to the millisecond and the file type,
    ''' each trimmed: profile "P1", set "S2" and type "raw" give
    ''' "JSData_P1_S2_&lt;MMddyyyy_HHmmss_fff&gt;_raw.csv". Two calls in the same millisecond with
    ''' the same inputs give the same name.
    ''' </summary>
    Public Function CreateTmpFilename(ByVal setID As String, ByVal profileID As String, ByVal fileType As String) As String

        ' In VB a string compared with = Nothing also matches "", so Nothing and empty inputs both
        ' become "" and the Trim calls below cannot fail on Nothing.
        If setID = Nothing Then setID = ""
        If profileID = Nothing Then profileID = ""
        If fileType = Nothing Then fileType = ""

        Dim tmpFilename As String = Nothing

        If profileID Is Nothing Then
            tmpFilename = "JSData_" & setID.Trim & "_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff") & "_" & fileType.Trim & ".csv"
        Else
            tmpFilename = "JSData_" & profileID.Trim & "_" & setID.Trim & "_" & DateTime.Now.ToString("MMddyyyy_HHmmss_fff") & "_" & fileType.Trim & ".csv"
        End If

        Return tmpFilename

    End Function

    ''' <summary>
    ''' Uses no timestamp, so the same set and type always give the same name: set "S2" with type
    ''' "x" gives "JSData_S2_x.csv", and an empty set with no type gives "JSData_server.csv".
    ''' </summary>
    Public Function CreateServerFilename(ByVal setID As String, ByVal fileType As String) As String

        ' Because = Nothing also matches "", an empty fileType falls back to "server" as well.
        If fileType = Nothing Then fileType = "server"

        Dim serverFile As String = Nothing

        If (setID = Nothing) Or (setID = "") Then
            serverFile = "JSData_" & fileType.Trim & ".csv"
        Else
            serverFile = "JSData_" & setID.Trim & "_" & fileType.Trim & ".csv"
        End If

        Return serverFile

    End Function

#End Region

#Region "Console Formatting Functions"

    ''' <summary>
    ''' The colour is changed even when silent is True, and the Finally block puts the previous
    ''' colour back in every case, so a failed write does not leave the console recoloured.
    ''' </summary>
    Public Sub ConsoleWriteLine(ByVal message As String, Optional ByVal silent As Boolean = False, Optional ByVal color As ConsoleColor = ConsoleColor.Gray, Optional ByVal prefix As String = "> ")

        Dim currentForegroundColor = Console.ForegroundColor

        Try
            Console.ForegroundColor = color
            If silent = False Then
                Console.WriteLine(prefix & message)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "240", Nothing, False)
        Finally
            Console.ForegroundColor = currentForegroundColor
        End Try

    End Sub

    ''' <summary>
    ''' Works like ConsoleWriteLine but without a line break and with no default prefix;
    ''' concatenating a Nothing prefix adds nothing, so the message prints as given.
    ''' </summary>
    Public Sub ConsoleWrite(ByVal message As String, Optional ByVal silent As Boolean = False, Optional ByVal color As ConsoleColor = ConsoleColor.Gray, Optional ByVal prefix As String = Nothing)

        Dim currentForegroundColor = Console.ForegroundColor

        Try
            Console.ForegroundColor = color
            If silent = False Then
                Console.Write(prefix & message)
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "257", Nothing, False)
        Finally
            Console.ForegroundColor = currentForegroundColor
        End Try

    End Sub

#End Region

#Region "Conversion Functions"

    ''' <summary>
    ''' Hex gives upper-case digits without padding, so each channel below 16 is padded to two
    ''' characters: R 10, G 255, B 0 become "A", "FF", "0" and then "#0AFF00". The alpha channel is
    ''' dropped.
    ''' </summary>
    Public Function GetHexFromColor(ByVal colorObj As Color) As String

        Dim _r As String = Hex(colorObj.R)
        Dim _g As String = Hex(colorObj.G)
        Dim _b As String = Hex(colorObj.B)

        'Make sure hex string has all 3 values (if hex value is less then 16 then hex string is only 1 char)
        If _r.Length = 1 Then
            _r = "0" & _r
        End If
        If _g.Length = 1 Then
            _g = "0" & _g
        End If
        If _b.Length = 1 Then
            _b = "0" & _b
        End If

        Return "#" & _r & _g & _b

    End Function

    ''' <summary>
    ''' Each argument is one channel in base 16, so "FF", "80", "0" give 255, 128, 0. Text that is
    ''' not hex, or a value above FF refused by Color.FromArgb, is logged and falls through to
    ''' Return Nothing, which yields the default empty Color instead of an exception.
    ''' </summary>
    Public Function GetColorFromHex(ByVal R As String, ByVal G As String, ByVal B As String) As Color

        Try

            Dim _r As Integer = Convert.ToInt32(R, 16)
            Dim _g As Integer = Convert.ToInt32(G, 16)
            Dim _b As Integer = Convert.ToInt32(B, 16)

            Return Color.FromArgb(_r, _g, _b)

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "285", Nothing, False)
        End Try

        Return Nothing

    End Function

    Public Function GetBooleanString(ByVal value As Boolean) As String

        If value Then
            Return "True"
        Else
            Return "False"
        End If

    End Function

#End Region

#Region "Enum Conversion Functions"

    ''' <summary>
    ''' Matches exact strings only, so " 2", "02" and Nothing all fall to V000; GetViewString maps
    ''' back, turning "11" into V011 and again into "11".
    ''' </summary>
    Public Function GetViewEnum(ByVal view As String) As GlobalDefine.OutputView

        Select Case view
            Case "1"
                Return GlobalDefine.OutputView.V001
            Case "2"
                Return GlobalDefine.OutputView.V002
            Case "3"
                Return GlobalDefine.OutputView.V003
            Case "4"
                Return GlobalDefine.OutputView.V004
            Case "5"
                Return GlobalDefine.OutputView.V005
            Case "11"
                Return GlobalDefine.OutputView.V011
            Case "21"
                Return GlobalDefine.OutputView.V021
            Case "31"
                Return GlobalDefine.OutputView.V031
            Case Else
                Return GlobalDefine.OutputView.V000
        End Select

    End Function

    ''' <summary>
    ''' V000 and any value not listed map to "0"; BuildArgumentString never asks for that case
    ''' because it skips V000.
    ''' </summary>
    Public Function GetViewString(ByVal view As GlobalDefine.OutputView) As String

        Select Case view
            Case GlobalDefine.OutputView.V001
                Return "1"
            Case GlobalDefine.OutputView.V002
                Return "2"
            Case GlobalDefine.OutputView.V003
                Return "3"
            Case GlobalDefine.OutputView.V004
                Return "4"
            Case GlobalDefine.OutputView.V005
                Return "5"
            Case GlobalDefine.OutputView.V011
                Return "11"
            Case GlobalDefine.OutputView.V021
                Return "21"
            Case GlobalDefine.OutputView.V031
                Return "31"
            Case Else
                Return "0"
        End Select

    End Function

    ''' <summary>
    ''' Same mapping as GetViewEnum over the style codes, with S000 for anything unlisted.
    ''' </summary>
    Public Function GetStyleEnum(ByVal style As String) As GlobalDefine.OutputStyle

        Select Case style
            Case "1"
                Return GlobalDefine.OutputStyle.S001
            Case "2"
                Return GlobalDefine.OutputStyle.S002
            Case "3"
                Return GlobalDefine.OutputStyle.S003
            Case "4"
                Return GlobalDefine.OutputStyle.S004
            Case "5"
                Return GlobalDefine.OutputStyle.S005
            Case "11"
                Return GlobalDefine.OutputStyle.S011
            Case "21"
                Return GlobalDefine.OutputStyle.S021
            Case "31"
                Return GlobalDefine.OutputStyle.S031
            Case Else
                Return GlobalDefine.OutputStyle.S000
        End Select

    End Function

    ''' <summary>
    ''' Inverse of GetStyleEnum; S000 and unlisted values give "0".
    ''' </summary>
    Public Function GetStyleString(ByVal style As GlobalDefine.OutputStyle) As String

        Select Case style
            Case GlobalDefine.OutputStyle.S001
                Return "1"
            Case GlobalDefine.OutputStyle.S002
                Return "2"
            Case GlobalDefine.OutputStyle.S003
                Return "3"
            Case GlobalDefine.OutputStyle.S004
                Return "4"
            Case GlobalDefine.OutputStyle.S005
                Return "5"
            Case GlobalDefine.OutputStyle.S011
                Return "11"
            Case GlobalDefine.OutputStyle.S021
                Return "21"
            Case GlobalDefine.OutputStyle.S031
                Return "31"
            Case Else
                Return "0"
        End Select

    End Function

    ''' <summary>
    ''' Each listed view uses the style with the same code, so view "21" defaults to style "21"; any
    ''' other view, "0" included, gets "0".
    ''' </summary>
    Public Function GetDefaultStyle(ByVal view As String) As String

        Select Case view
            Case "1"
                Return "1"
            Case "2"
                Return "2"
            Case "3"
                Return "3"
            Case "4"
                Return "4"
            Case "5"
                Return "5"
            Case "11"
                Return "11"
            Case "21"
                Return "21"
            Case "31"
                Return "31"
            Case Else
                Return "0"
        End Select

    End Function

    ''' <summary>
    ''' Each listed view code has its own fixed title, upper-cased at run time; unlisted codes get
    ''' an empty string.
    ''' </summary>
    Public Function GetDefaultTitle(ByVal view As String) As String

        Select Case view
            Case "1"
                Return "SelmeRo Trader Sheet Essential".ToUpper
            Case "2"
                Return "SelmeRo Trader Sheet Complete".ToUpper
            Case "3"
                Return "SelmeRo Trader Sheet Complete Whole".ToUpper
            Case "4"
                Return "SelmeRo Trader Sheet Complete Decimal".ToUpper
            Case "5"
                Return "SelmeRo Analyst Sheet Complete Decimal".ToUpper
            Case "11"
                Return "SelmeRo System Integration Overlay".ToUpper
            Case "21"
                Return "SelmeRo TT Integration Overlay".ToUpper
            Case "31"
                Return "SelmeRo CQG Integration Overlay".ToUpper
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Combines both code strings into one label: V011 with S002 gives "View=11, Style=2".
    ''' </summary>
    Public Function GetExcelViewStyleID(ByVal view As GlobalDefine.OutputView, ByVal style As GlobalDefine.OutputStyle) As String
        Return "View=" & GetViewString(view) & ", Style=" & GetStyleString(style)
    End Function

#End Region

#Region "JSShell Auto Configure Functions"

    ''' <summary>
    ''' The concatenation always holds at least a separator and a dot, so the Substring calls cannot
    ''' fail on empty parts; a Nothing part joins as an empty string, so a Nothing directory leaves
    ''' a leading separator.
    ''' </summary>
    Public Function BuildOutputFilename(ByVal argOutputDirectory As String, ByVal argOutputFilename As String, ByVal argOutputExtension As String) As String

        'Form full output filename path
        Dim returnString As String = Nothing
        Try
            ' Parts are joined with the directory separator ("\" on Windows) and doubled "\" are
            ' then collapsed, but for the first character, which keeps the "\\" of a network
            ' share. Directory "C:\out\", name "report" and extension ".csv" become
            ' "C:\out\report.csv". Any ".." in the parts is reduced to "." as well.
            returnString = argOutputDirectory & IO.Path.DirectorySeparatorChar & argOutputFilename & "." & argOutputExtension
            ' Replace makes one pass over non-overlapping pairs, so three backslashes in a row
            ' still leave two.
            returnString = returnString.Substring(0, 1) & returnString.Substring(1).Replace("\\", "\")
            returnString = returnString.Replace("..", ".")
            Return returnString
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "733", Nothing, False)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Writes only the arguments that differ from their defaults, each as "-name=value " in a fixed
    ''' order, then trims the last space: V002 with dateLatest "x" gives "-outputView=2
    ''' -dateLatest=x". Values are not quoted, and GetArgName and GetArgValue split such pairs back.
    ''' </summary>
    Public Function BuildArgumentString(Optional ByVal outputView As GlobalDefine.OutputView = GlobalDefine.OutputView.V000,
                                        Optional ByVal outputStyle As GlobalDefine.OutputStyle = GlobalDefine.OutputStyle.S000,
                                        Optional ByVal outputSet As String = Nothing,
                                        Optional ByVal dateLatest As String = Nothing,
                                        Optional ByVal dateOldest As String = Nothing,
                                        Optional ByVal dateRange As String = Nothing,
                                        Optional ByVal symbolShow As String = Nothing,
                                        Optional ByVal symbolHide As String = Nothing) As String

        Dim argumentString As String = ""

        If outputView <> GlobalDefine.OutputView.V000 Then argumentString += "-outputView=" & Utilities.GetViewString(outputView) & " "
        If outputStyle <> GlobalDefine.OutputStyle.S000 Then argumentString += "-outputStyle=" & Utilities.GetStyleString(outputStyle) & " "
        ' The set is left out when it is Nothing, equals GlobalDefine.DefaultOutputSet or
        ' "Default", or starts with "0" or "F"; AndAlso keeps Substring from running on Nothing.
        If (outputSet IsNot Nothing And outputSet <> GlobalDefine.DefaultOutputSet And outputSet <> "Default") AndAlso (outputSet.Substring(0, 1) <> "0" And outputSet.Substring(0, 1) <> "F") Then
            argumentString += "-outputSet=" & outputSet & " "
        End If
        If dateLatest IsNot Nothing Then argumentString += "-dateLatest=" & dateLatest & " "
        If dateOldest IsNot Nothing Then argumentString += "-dateOldest=" & dateOldest & " "
        If dateRange IsNot Nothing Then argumentString += "-dateRange=" & dateRange & " "
        If symbolShow IsNot Nothing Then argumentString += "-symbolShow=" & symbolShow & " "
        If symbolHide IsNot Nothing Then argumentString += "-symbolHide=" & symbolHide & " "

        Return argumentString.Trim

    End Function

    ''' <summary>
    ''' Pads with zeros up to numberOfDigits, at the end by default or at the front when endOfNumber
    ''' is False: "5" with 3 gives "500" or "005". Longer input comes back unchanged, never cut, and
    ''' a Nothing number throws at Length.
    ''' </summary>
    Public Function AddZerosToNumber(ByVal number As String, ByVal numberOfDigits As Integer, Optional ByVal endOfNumber As Boolean = True) As String

        Dim newNumber As String = number
        Dim numberOfZerosNeeded As Integer = 0

        numberOfZerosNeeded = numberOfDigits - number.Length

        If numberOfZerosNeeded > 0 Then
            For i = 0 To (numberOfZerosNeeded - 1)
                If endOfNumber Then
                    newNumber = newNumber & "0"
                Else
                    newNumber = "0" & newNumber
                End If
            Next i
        End If

        Return newNumber

    End Function

    ''' <summary>
    ''' Returns the trimmed text before the first "=", with a "-" added if missing and its letter
    ''' case kept: "outputView=2" gives "-outputView". An empty name makes Substring throw, which is
    ''' logged and returns Nothing.
    ''' </summary>
    Public Function GetArgName(argument As String) As String

        Try

            Dim argumentSplit As String() = argument.Split("="c)
            Dim argumentName As String = argumentSplit(0).Trim
            If argumentName.Substring(0, 1) = "-" Then
                Return argumentName
            Else
                Return "-" & argumentName
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "792", Nothing, False)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the trimmed text between the first and second "=" with every double quote removed:
    ''' "a=b=c" gives "b", "-x=" gives an empty string, and an argument with no "=" gives Nothing.
    ''' </summary>
    Public Function GetArgValue(argument As String) As String

        Try
            Dim argumentSplit As String() = argument.Split("="c)
            If argumentSplit.Count > 1 Then
                If argumentSplit(1) IsNot Nothing Then
                    Return argumentSplit(1).Replace("""", "").Trim
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "808", Nothing, False)
            Return Nothing
        End Try

    End Function

#End Region

#Region "Function to Update Progress"

    ''' <summary>
    ''' Acts only when argSilent is True and a bar is given; the percentage is capped at 100 and
    ''' floored for display, so step 3 of 8 shows 37%. The bar must span at least 0 to 100, since a
    ''' value outside its range makes the assignment throw and nothing here catches it.
    ''' </summary>
    Public Sub ProgressUpdate(ByVal currentStep As Integer, ByVal totalSteps As Integer, ByVal argSilent As Boolean, ByRef progressBar As ProgressBar, ByRef progressPercent As TextBox)

        Dim percent As Double = Nothing

        If argSilent And progressBar IsNot Nothing Then
            percent = ((currentStep / totalSteps) * 100)
            If percent > 100 Then
                percent = 100
            End If
            progressBar.Value = CInt(Math.Floor(percent))
            If progressPercent IsNot Nothing Then
                progressPercent.Text = Math.Floor(percent) & "%"
            End If
            progressBar.Refresh()
            ' DoEvents lets the form repaint and handle pending messages while the caller keeps
            ' working on the UI thread.
            Application.DoEvents()
        End If

    End Sub

#End Region

#Region "Function to Support Dictionary Objects"

#Region "Function to check for the existence of a key"

    ''' <summary>
    ''' Compares keys after ToLower in a linear scan, so lookups ignore case whatever comparer the
    ''' dictionary was built with; a Nothing key throws.
    ''' </summary>
    Public Function DictionaryContains(ByRef dictionary As Dictionary(Of String, String), ByVal key As String) As Boolean

        For Each item In dictionary
            If item.Key.ToLower = key.ToLower Then
                Return True
            End If
        Next

        Return False

    End Function

#End Region

#Region "Function to update dictionary value for a particular key"

    ''' <summary>
    ''' Changes the value of the first key that matches case-insensitively and returns at once, so
    ''' the loop never moves on over the changed dictionary, which its enumerator could reject; a
    ''' missing key is not added and gives False.
    ''' </summary>
    Public Function DictionaryUpdate(ByRef dictionary As Dictionary(Of String, String), ByVal key As String, ByVal value As String) As Boolean

        For Each item In dictionary
            If item.Key.ToLower = key.ToLower Then
                dictionary(item.Key) = value
                Return True
            End If
        Next

        Return False

    End Function

#End Region

#Region "Function to return a dictionary value for a particular key"

    ''' <summary>
    ''' Returns the value of the first case-insensitive match, or Nothing when there is none, which
    ''' looks the same as a stored Nothing value.
    ''' </summary>
    Public Function DictionaryValue(ByRef dictionary As Dictionary(Of String, String), ByVal key As String) As String

        For Each item In dictionary
            If item.Key.ToLower = key.ToLower Then
                Return item.Value
            End If
        Next

        Return Nothing

    End Function

#End Region

#End Region

#Region "Validate Application Properties"

    ''' <summary>
    ''' The Select has only Case Else, so applicationName does not change the result; accepted view
    ''' codes are "2" to "5", "11", "21" and "31", so "1" and "0" fail here even though GetViewEnum
    ''' maps them.
    ''' </summary>
    Public Function ValidView(applicationName As GlobalDefine.ApplicationName, viewID As String) As Boolean

        Select Case applicationName
            Case Else
                If (viewID = "2") Or (viewID = "3") Or (viewID = "4") Or (viewID = "5") Or (viewID = "11") Or (viewID = "21") Or (viewID = "31") Then
                    Return True
                End If
        End Select

        Return False

    End Function

    ''' <summary>
    ''' Accepts every style code GetStyleEnum knows, "0" and "1" included.
    ''' </summary>
    Public Function ValidStyle(applicationName As GlobalDefine.ApplicationName, styleID As String) As Boolean

        Select Case applicationName
            Case Else
                If (styleID = "0") Or (styleID = "1") Or (styleID = "2") Or (styleID = "3") Or (styleID = "4") Or (styleID = "5") Or (styleID = "11") Or (styleID = "21") Or (styleID = "31") Then
                    Return True
                End If
        End Select

        Return False

    End Function

    ''' <summary>
    ''' The comparison is exact, so "Excel" fails here although GetOutputFileExtension lower-cases
    ''' its input first.
    ''' </summary>
    Public Function ValidType(typeName As String) As Boolean

        Select Case typeName
            Case "excel", "xml", "json", "csv"
                Return True
            Case Else
                Return False
        End Select

    End Function

#End Region

#Region "Valid Arguments List Functions"
    ''' <summary>
    ''' Entries are lower-cased as they are added, so a name such as one from GetArgName must be
    ''' lower-cased before it is looked up; the program name appears with and without a leading "-"
    ''' and ".exe".
    ''' </summary>
    Public Function GetValidArgumentList() As List(Of String)
        Dim arguments As New List(Of String)
        arguments.Add("JSGet".ToLower)
        arguments.Add("JSGet.exe".ToLower)
        arguments.Add("-JSGet".ToLower)
        arguments.Add("-JSGet.exe".ToLower)
        arguments.Add("-help")
        arguments.Add("-pause")
        arguments.Add("-about")
        arguments.Add("-silent")
        arguments.Add("-overwrite")
        arguments.Add("-indent")
        arguments.Add("-credentialShow".ToLower)
        arguments.Add("-credentialSet".ToLower)
        arguments.Add("-credentialClear".ToLower)
        arguments.Add("-jsData".ToLower)
        arguments.Add("-jsTest".ToLower)
        arguments.Add("-dateLatest".ToLower)
        arguments.Add("-dateOldest".ToLower)
        arguments.Add("-dateRange".ToLower)
        arguments.Add("-delimiter")
        arguments.Add("-symbolHide".ToLower)
        arguments.Add("-symbolShow".ToLower)
        arguments.Add("-outputSet".ToLower)
        arguments.Add("-outputStyle".ToLower)
        arguments.Add("-outputView".ToLower)
        arguments.Add("-outputType".ToLower)
        arguments.Add("-outputFilename".ToLower)
        arguments.Add("-outputDirectory".ToLower)
        arguments.Add("-outputExcelSheet".ToLower)
        Return arguments
    End Function
#End Region

#Region "JSGet Specific Output File Functions"

    ''' <summary>
    ''' Only the first placeholder found is replaced, checked in the order HOMEPATH, DOCUMENTS,
    ''' APPDATA, JSDIR, and every occurrence of it is replaced. Any other placeholder stays literal.
    ''' %JSDIR% becomes the Documents folder plus its SelmeRo folder. A Nothing path throws into the catch,
    ''' and Nothing comes back.
    ''' </summary>
    Public Function ExpendPath(ByVal originalPath As String) As String

        Try
            ' Contains and Replace are case-sensitive, so a placeholder written in lower case
            ' stays as written.
            If originalPath.Contains("%HOMEPATH%") Then
                Return originalPath.Replace("%HOMEPATH%", Environment.GetFolderPath(Environment.SpecialFolder.UserProfile))
            End If
            If originalPath.Contains("%DOCUMENTS%") Then
                Return originalPath.Replace("%DOCUMENTS%", Environment.GetFolderPath(Environment.SpecialFolder.Personal))
            End If
            If originalPath.Contains("%APPDATA%") Then
                Return originalPath.Replace("%APPDATA%", System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData))
            End If
            If originalPath.Contains("%JSDIR%") Then
                Return originalPath.Replace("%JSDIR%", Environment.GetFolderPath(Environment.SpecialFolder.Personal) & IO.Path.DirectorySeparatorChar & "SelmeRo")
            End If
            Return originalPath
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "991", Nothing, False)
            Return originalPath
        End Try

    End Function

    ''' <summary>
    ''' Builds the path exactly as BuildOutputFilename does; the extension is expected without a
    ''' dot, as GetOutputFileExtension returns it, because the dot is added here. On an exception it
    ''' also prints an error line naming the extension.
    ''' </summary>
    Public Function GetOutputFile(ByVal argOutputDirectory As String, ByVal argOutputFilename As String, ByVal argOutputExtension As String) As String

        'Form full output filename path
        Dim returnString As String = Nothing
        Try
            returnString = argOutputDirectory & IO.Path.DirectorySeparatorChar & argOutputFilename & "." & argOutputExtension
            returnString = returnString.Substring(0, 1) & returnString.Substring(1).Replace("\\", "\")
            returnString = returnString.Replace("..", ".")
            Return returnString
        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1016", Nothing, False)
            Console.WriteLine("Error: Forming output path (" & argOutputExtension & ")")
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Matching ignores case and any unknown type becomes "txt"; a Nothing type throws at ToLower,
    ''' which nothing here catches.
    ''' </summary>
    Public Function GetOutputFileExtension(ByVal outputType As String) As String

        Select Case outputType.ToLower
            Case "excel"
                Return "xlsx"
            Case "xml"
                Return "xml"
            Case "json"
                Return "json"
            Case "csv"
                Return "csv"
            Case Else
                Return "txt"
        End Select

    End Function

#End Region

#Region "Status Window in the Main Window"

    ''' <summary>
    ''' With a text box the message replaces its whole text and the box repaints at once, and
    ''' errorFlag and silent then have no effect; without one the message goes to the console,
    ''' prefixed "Error: " when errorFlag is set. True comes back even when silent suppresses the
    ''' output.
    ''' </summary>
    Public Function StatusWrite(ByVal message As String,
                                Optional ByVal errorFlag As Boolean = False,
                                Optional ByRef statusBox As TextBox = Nothing,
                                Optional silent As Boolean = False) As Boolean

        Try

            If statusBox IsNot Nothing Then
                statusBox.Text = message
                statusBox.Refresh()
            Else
                If errorFlag Then
                    Utilities.ConsoleWriteLine("Error: " & message, silent)
                Else
                    Utilities.ConsoleWriteLine(message, silent)
                End If
            End If

            Return True

        Catch ex As Exception
            ApplicationLog.WriteException(ex, ID, "1095", Nothing, False)
            Return False
        End Try

    End Function

#End Region

End Module
End Namespace
